Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.miUtilities = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveLoanRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyAssessmentAreaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.EncryptionUtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackupMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.miConfigOpts = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewErrorLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBatchEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miMiscUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miMiscDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.miMiscAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblYearTxt = New System.Windows.Forms.Label()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.lblAgencyTxt = New System.Windows.Forms.Label()
        Me.miOtherUnsecUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblAgency = New System.Windows.Forms.Label()
        Me.lblRIDTxt = New System.Windows.Forms.Label()
        Me.lblNameTxt = New System.Windows.Forms.Label()
        Me.miOtherLinesUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOtherLinesDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miMisc = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOtherLinesAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOtherUnsecDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherOptionalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOtherLines = New System.Windows.Forms.ToolStripMenuItem()
        Me.miReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.miErrorRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDataListingRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.miIRS = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCompSumRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSubListRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.miInVsOutRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTractRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBorrowerRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBusFarmRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.miSubStatusRpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToUseHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.WhereToMailSubmissionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessFlowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutCRAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlInstInfo = New System.Windows.Forms.Panel()
        Me.panelLoanInfo = New System.Windows.Forms.Panel()
        Me.lblRecNum = New System.Windows.Forms.Label()
        Me.lblRecord = New System.Windows.Forms.Label()
        Me.lblSort = New System.Windows.Forms.Label()
        Me.lblSortOrder = New System.Windows.Forms.Label()
        Me.lblRID = New System.Windows.Forms.Label()
        Me.miOtherUnsecAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAsmtAreaDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.miBusLoans = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBusAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBusUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBusDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAsmtAreaUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.miAsmtArea = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAsmtAreaAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFarmAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFarmUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFarmDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFarmLoans = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDeleteSub = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.miWebService = New System.Windows.Forms.ToolStripMenuItem()
        Me.miExportPostal = New System.Windows.Forms.ToolStripMenuItem()
        Me.miExportEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOtherPurposes = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHomeOffice = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOpenSub = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuMain = New System.Windows.Forms.MenuStrip()
        Me.miFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.miNewSub = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImportExternal = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImportBranch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miPrintSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.miExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miUpdateTransmittal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.miCommDevLoans = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCommDevAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCommDevUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCommDevDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miConsortiumLoans = New System.Windows.Forms.ToolStripMenuItem()
        Me.miConsortiumAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miConsortiumUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miConsortiumDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.miConsumerLoans = New System.Windows.Forms.ToolStripMenuItem()
        Me.miVehicle = New System.Windows.Forms.ToolStripMenuItem()
        Me.miVehicleAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miVehicleUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miVehicleDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCredit = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCreditAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCreditUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCreditDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHomeAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHomeUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHomeDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOtherSec = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOtherSecAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOtherSecUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOtherSecDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOtherUnsec = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchMSAMDChangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelMain = New System.Windows.Forms.Panel()
        Me.txtInfo = New System.Windows.Forms.TextBox()
        Me.grpImport = New System.Windows.Forms.GroupBox()
        Me.btnBatchEdit = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.grpHelp = New System.Windows.Forms.GroupBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.grpLoans = New System.Windows.Forms.GroupBox()
        Me.lblOptional = New System.Windows.Forms.Label()
        Me.btnUnsecured = New System.Windows.Forms.Button()
        Me.btnSecured = New System.Windows.Forms.Button()
        Me.btnCredit = New System.Windows.Forms.Button()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.btnMotor = New System.Windows.Forms.Button()
        Me.lblConsumerLoans = New System.Windows.Forms.Label()
        Me.btnAssessment = New System.Windows.Forms.Button()
        Me.btnTransmittal = New System.Windows.Forms.Button()
        Me.lblSubmission = New System.Windows.Forms.Label()
        Me.btnMisc = New System.Windows.Forms.Button()
        Me.btnOther = New System.Windows.Forms.Button()
        Me.btnConsortium = New System.Windows.Forms.Button()
        Me.btnCommunity = New System.Windows.Forms.Button()
        Me.btnFarm = New System.Windows.Forms.Button()
        Me.lblLoans = New System.Windows.Forms.Label()
        Me.btnBusiness = New System.Windows.Forms.Button()
        Me.grpUseMode = New System.Windows.Forms.GroupBox()
        Me.optDelete = New System.Windows.Forms.RadioButton()
        Me.optUpdate = New System.Windows.Forms.RadioButton()
        Me.optAdd = New System.Windows.Forms.RadioButton()
        Me.grpReports = New System.Windows.Forms.GroupBox()
        Me.btnRevenueRpt = New System.Windows.Forms.Button()
        Me.btnSubStatusRpt = New System.Windows.Forms.Button()
        Me.btnBorrowerReport = New System.Windows.Forms.Button()
        Me.btnTractIncomeReport = New System.Windows.Forms.Button()
        Me.btnAsmtRpt = New System.Windows.Forms.Button()
        Me.btnCompSumReport = New System.Windows.Forms.Button()
        Me.btnSubListRpt = New System.Windows.Forms.Button()
        Me.btnDataRpt = New System.Windows.Forms.Button()
        Me.btnErrorRpt = New System.Windows.Forms.Button()
        Me.lblReports = New System.Windows.Forms.Label()
        Me.btnIRS = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.printSetup = New System.Windows.Forms.PrintDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.pnlInstInfo.SuspendLayout()
        Me.panelLoanInfo.SuspendLayout()
        Me.menuMain.SuspendLayout()
        Me.panelMain.SuspendLayout()
        Me.grpImport.SuspendLayout()
        Me.grpHelp.SuspendLayout()
        Me.grpLoans.SuspendLayout()
        Me.grpUseMode.SuspendLayout()
        Me.grpReports.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'miUtilities
        '
        Me.miUtilities.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveLoanRecordsToolStripMenuItem, Me.CopyAssessmentAreaToolStripMenuItem, Me.ToolStripSeparator9, Me.EncryptionUtilityToolStripMenuItem, Me.ToolStripSeparator11, Me.BackupMaintenanceToolStripMenuItem, Me.ToolStripSeparator12, Me.miConfigOpts, Me.ViewErrorLogToolStripMenuItem})
        Me.miUtilities.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.miUtilities.Name = "miUtilities"
        Me.miUtilities.Size = New System.Drawing.Size(52, 20)
        Me.miUtilities.Text = "&Utilities"
        '
        'MoveLoanRecordsToolStripMenuItem
        '
        Me.MoveLoanRecordsToolStripMenuItem.Name = "MoveLoanRecordsToolStripMenuItem"
        Me.MoveLoanRecordsToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.MoveLoanRecordsToolStripMenuItem.Text = "&Move Loan Records"
        '
        'CopyAssessmentAreaToolStripMenuItem
        '
        Me.CopyAssessmentAreaToolStripMenuItem.Name = "CopyAssessmentAreaToolStripMenuItem"
        Me.CopyAssessmentAreaToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CopyAssessmentAreaToolStripMenuItem.Text = "Copy &Assessment Area"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(197, 6)
        '
        'EncryptionUtilityToolStripMenuItem
        '
        Me.EncryptionUtilityToolStripMenuItem.Name = "EncryptionUtilityToolStripMenuItem"
        Me.EncryptionUtilityToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.EncryptionUtilityToolStripMenuItem.Text = "&Encryption Utility"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(197, 6)
        '
        'BackupMaintenanceToolStripMenuItem
        '
        Me.BackupMaintenanceToolStripMenuItem.Name = "BackupMaintenanceToolStripMenuItem"
        Me.BackupMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.BackupMaintenanceToolStripMenuItem.Text = "&Backup and Restore"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(197, 6)
        '
        'miConfigOpts
        '
        Me.miConfigOpts.Name = "miConfigOpts"
        Me.miConfigOpts.Size = New System.Drawing.Size(200, 22)
        Me.miConfigOpts.Text = "&CRA Configuration Options"
        '
        'ViewErrorLogToolStripMenuItem
        '
        Me.ViewErrorLogToolStripMenuItem.Name = "ViewErrorLogToolStripMenuItem"
        Me.ViewErrorLogToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ViewErrorLogToolStripMenuItem.Text = "View Error Log"
        '
        'miBatchEdit
        '
        Me.miBatchEdit.Name = "miBatchEdit"
        Me.miBatchEdit.Size = New System.Drawing.Size(262, 22)
        Me.miBatchEdit.Text = "Batch &Edit"
        '
        'miMiscUpdate
        '
        Me.miMiscUpdate.Name = "miMiscUpdate"
        Me.miMiscUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miMiscUpdate.Text = "&Update"
        '
        'miMiscDelete
        '
        Me.miMiscDelete.Name = "miMiscDelete"
        Me.miMiscDelete.Size = New System.Drawing.Size(109, 22)
        Me.miMiscDelete.Text = "&Delete"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(259, 6)
        '
        'miMiscAdd
        '
        Me.miMiscAdd.Name = "miMiscAdd"
        Me.miMiscAdd.Size = New System.Drawing.Size(109, 22)
        Me.miMiscAdd.Text = "&Add"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(219, 6)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(96, 13)
        Me.lblName.TabIndex = 6
        Me.lblName.Text = "Respondent Name"
        '
        'lblYearTxt
        '
        Me.lblYearTxt.AutoSize = True
        Me.lblYearTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYearTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYearTxt.Location = New System.Drawing.Point(139, 21)
        Me.lblYearTxt.MinimumSize = New System.Drawing.Size(50, 2)
        Me.lblYearTxt.Name = "lblYearTxt"
        Me.lblYearTxt.Size = New System.Drawing.Size(50, 15)
        Me.lblYearTxt.TabIndex = 5
        Me.lblYearTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.Location = New System.Drawing.Point(150, 6)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(29, 13)
        Me.lblYear.TabIndex = 4
        Me.lblYear.Text = "Year"
        '
        'lblAgencyTxt
        '
        Me.lblAgencyTxt.AutoSize = True
        Me.lblAgencyTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAgencyTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgencyTxt.Location = New System.Drawing.Point(94, 21)
        Me.lblAgencyTxt.MinimumSize = New System.Drawing.Size(40, 2)
        Me.lblAgencyTxt.Name = "lblAgencyTxt"
        Me.lblAgencyTxt.Size = New System.Drawing.Size(40, 15)
        Me.lblAgencyTxt.TabIndex = 3
        Me.lblAgencyTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'miOtherUnsecUpdate
        '
        Me.miOtherUnsecUpdate.Name = "miOtherUnsecUpdate"
        Me.miOtherUnsecUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miOtherUnsecUpdate.Text = "&Update"
        '
        'lblAgency
        '
        Me.lblAgency.AutoSize = True
        Me.lblAgency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgency.Location = New System.Drawing.Point(93, 6)
        Me.lblAgency.Name = "lblAgency"
        Me.lblAgency.Size = New System.Drawing.Size(43, 13)
        Me.lblAgency.TabIndex = 2
        Me.lblAgency.Text = "Agency"
        '
        'lblRIDTxt
        '
        Me.lblRIDTxt.AutoSize = True
        Me.lblRIDTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRIDTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRIDTxt.Location = New System.Drawing.Point(4, 21)
        Me.lblRIDTxt.MinimumSize = New System.Drawing.Size(85, 2)
        Me.lblRIDTxt.Name = "lblRIDTxt"
        Me.lblRIDTxt.Size = New System.Drawing.Size(85, 15)
        Me.lblRIDTxt.TabIndex = 1
        Me.lblRIDTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNameTxt
        '
        Me.lblNameTxt.AutoSize = True
        Me.lblNameTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNameTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameTxt.Location = New System.Drawing.Point(194, 21)
        Me.lblNameTxt.MinimumSize = New System.Drawing.Size(150, 2)
        Me.lblNameTxt.Name = "lblNameTxt"
        Me.lblNameTxt.Size = New System.Drawing.Size(150, 15)
        Me.lblNameTxt.TabIndex = 7
        Me.lblNameTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'miOtherLinesUpdate
        '
        Me.miOtherLinesUpdate.Name = "miOtherLinesUpdate"
        Me.miOtherLinesUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miOtherLinesUpdate.Text = "&Update"
        '
        'miOtherLinesDelete
        '
        Me.miOtherLinesDelete.Name = "miOtherLinesDelete"
        Me.miOtherLinesDelete.Size = New System.Drawing.Size(109, 22)
        Me.miOtherLinesDelete.Text = "&Delete"
        '
        'miMisc
        '
        Me.miMisc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miMiscAdd, Me.miMiscUpdate, Me.miMiscDelete})
        Me.miMisc.Name = "miMisc"
        Me.miMisc.Size = New System.Drawing.Size(297, 22)
        Me.miMisc.Text = "Other &Miscellaneous Loan Data"
        '
        'miOtherLinesAdd
        '
        Me.miOtherLinesAdd.Name = "miOtherLinesAdd"
        Me.miOtherLinesAdd.Size = New System.Drawing.Size(109, 22)
        Me.miOtherLinesAdd.Text = "&Add"
        '
        'miOtherUnsecDelete
        '
        Me.miOtherUnsecDelete.Name = "miOtherUnsecDelete"
        Me.miOtherUnsecDelete.Size = New System.Drawing.Size(109, 22)
        Me.miOtherUnsecDelete.Text = "&Delete"
        '
        'OtherOptionalToolStripMenuItem
        '
        Me.OtherOptionalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miOtherLines, Me.miMisc})
        Me.OtherOptionalToolStripMenuItem.Name = "OtherOptionalToolStripMenuItem"
        Me.OtherOptionalToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.OtherOptionalToolStripMenuItem.Text = "&Other (Optional)"
        '
        'miOtherLines
        '
        Me.miOtherLines.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miOtherLinesAdd, Me.miOtherLinesUpdate, Me.miOtherLinesDelete})
        Me.miOtherLines.Name = "miOtherLines"
        Me.miOtherLines.Size = New System.Drawing.Size(297, 22)
        Me.miOtherLines.Text = "&Other Lines/Loans for Small Business Purposes"
        '
        'miReports
        '
        Me.miReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miErrorRpt, Me.miDataListingRpt, Me.ToolStripSeparator13, Me.miIRS, Me.miCompSumRpt, Me.miSubListRpt, Me.ToolStripSeparator14, Me.miInVsOutRpt, Me.miTractRpt, Me.miBorrowerRpt, Me.miBusFarmRpt, Me.ToolStripSeparator15, Me.miSubStatusRpt})
        Me.miReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.miReports.Name = "miReports"
        Me.miReports.Size = New System.Drawing.Size(56, 20)
        Me.miReports.Text = "&Reports"
        '
        'miErrorRpt
        '
        Me.miErrorRpt.Name = "miErrorRpt"
        Me.miErrorRpt.Size = New System.Drawing.Size(207, 22)
        Me.miErrorRpt.Text = "&Error Report"
        '
        'miDataListingRpt
        '
        Me.miDataListingRpt.Name = "miDataListingRpt"
        Me.miDataListingRpt.Size = New System.Drawing.Size(207, 22)
        Me.miDataListingRpt.Text = "&Data Listing Report"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(204, 6)
        '
        'miIRS
        '
        Me.miIRS.Name = "miIRS"
        Me.miIRS.Size = New System.Drawing.Size(207, 22)
        Me.miIRS.Text = "&Institution Register Summary"
        '
        'miCompSumRpt
        '
        Me.miCompSumRpt.Name = "miCompSumRpt"
        Me.miCompSumRpt.Size = New System.Drawing.Size(207, 22)
        Me.miCompSumRpt.Text = "&Composite Summary"
        '
        'miSubListRpt
        '
        Me.miSubListRpt.Name = "miSubListRpt"
        Me.miSubListRpt.Size = New System.Drawing.Size(207, 22)
        Me.miSubListRpt.Text = "Submission &Listing Report"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(204, 6)
        '
        'miInVsOutRpt
        '
        Me.miInVsOutRpt.Name = "miInVsOutRpt"
        Me.miInVsOutRpt.Size = New System.Drawing.Size(207, 22)
        Me.miInVsOutRpt.Text = "Inside/Outside &Asmt Area"
        '
        'miTractRpt
        '
        Me.miTractRpt.Name = "miTractRpt"
        Me.miTractRpt.Size = New System.Drawing.Size(207, 22)
        Me.miTractRpt.Text = "&Tract Income"
        '
        'miBorrowerRpt
        '
        Me.miBorrowerRpt.Name = "miBorrowerRpt"
        Me.miBorrowerRpt.Size = New System.Drawing.Size(207, 22)
        Me.miBorrowerRpt.Text = "&Borrower Income"
        '
        'miBusFarmRpt
        '
        Me.miBusFarmRpt.Name = "miBusFarmRpt"
        Me.miBusFarmRpt.Size = New System.Drawing.Size(207, 22)
        Me.miBusFarmRpt.Text = "Business/Farm &Revenue"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(204, 6)
        '
        'miSubStatusRpt
        '
        Me.miSubStatusRpt.Name = "miSubStatusRpt"
        Me.miSubStatusRpt.Size = New System.Drawing.Size(207, 22)
        Me.miSubStatusRpt.Text = "&Submission Status..."
        '
        'HowToUseHelpToolStripMenuItem
        '
        Me.HowToUseHelpToolStripMenuItem.Name = "HowToUseHelpToolStripMenuItem"
        Me.HowToUseHelpToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.HowToUseHelpToolStripMenuItem.Text = "&How to use help"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(201, 6)
        '
        'WhereToMailSubmissionsToolStripMenuItem
        '
        Me.WhereToMailSubmissionsToolStripMenuItem.Name = "WhereToMailSubmissionsToolStripMenuItem"
        Me.WhereToMailSubmissionsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.WhereToMailSubmissionsToolStripMenuItem.Text = "&Where to mail submission(s)"
        '
        'miHelp
        '
        Me.miHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.HowToUseHelpToolStripMenuItem, Me.ToolStripSeparator16, Me.WhereToMailSubmissionsToolStripMenuItem, Me.QAToolStripMenuItem, Me.ProcessFlowToolStripMenuItem, Me.ToolStripSeparator17, Me.AboutCRAToolStripMenuItem})
        Me.miHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.miHelp.Name = "miHelp"
        Me.miHelp.Size = New System.Drawing.Size(41, 20)
        Me.miHelp.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'QAToolStripMenuItem
        '
        Me.QAToolStripMenuItem.Name = "QAToolStripMenuItem"
        Me.QAToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.QAToolStripMenuItem.Text = "&Q && A"
        '
        'ProcessFlowToolStripMenuItem
        '
        Me.ProcessFlowToolStripMenuItem.Name = "ProcessFlowToolStripMenuItem"
        Me.ProcessFlowToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ProcessFlowToolStripMenuItem.Text = "Process &Flow"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(201, 6)
        '
        'AboutCRAToolStripMenuItem
        '
        Me.AboutCRAToolStripMenuItem.Name = "AboutCRAToolStripMenuItem"
        Me.AboutCRAToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AboutCRAToolStripMenuItem.Text = "&About CRA"
        '
        'pnlInstInfo
        '
        Me.pnlInstInfo.BackColor = System.Drawing.Color.LightGray
        Me.pnlInstInfo.Controls.Add(Me.panelLoanInfo)
        Me.pnlInstInfo.Controls.Add(Me.lblNameTxt)
        Me.pnlInstInfo.Controls.Add(Me.lblName)
        Me.pnlInstInfo.Controls.Add(Me.lblYearTxt)
        Me.pnlInstInfo.Controls.Add(Me.lblYear)
        Me.pnlInstInfo.Controls.Add(Me.lblAgencyTxt)
        Me.pnlInstInfo.Controls.Add(Me.lblAgency)
        Me.pnlInstInfo.Controls.Add(Me.lblRIDTxt)
        Me.pnlInstInfo.Controls.Add(Me.lblRID)
        Me.pnlInstInfo.Location = New System.Drawing.Point(0, 412)
        Me.pnlInstInfo.Name = "pnlInstInfo"
        Me.pnlInstInfo.Size = New System.Drawing.Size(632, 42)
        Me.pnlInstInfo.TabIndex = 10
        '
        'panelLoanInfo
        '
        Me.panelLoanInfo.Controls.Add(Me.lblRecNum)
        Me.panelLoanInfo.Controls.Add(Me.lblRecord)
        Me.panelLoanInfo.Controls.Add(Me.lblSort)
        Me.panelLoanInfo.Controls.Add(Me.lblSortOrder)
        Me.panelLoanInfo.Location = New System.Drawing.Point(422, 3)
        Me.panelLoanInfo.Name = "panelLoanInfo"
        Me.panelLoanInfo.Size = New System.Drawing.Size(207, 39)
        Me.panelLoanInfo.TabIndex = 8
        Me.panelLoanInfo.Visible = False
        '
        'lblRecNum
        '
        Me.lblRecNum.AutoSize = True
        Me.lblRecNum.Location = New System.Drawing.Point(143, 3)
        Me.lblRecNum.Name = "lblRecNum"
        Me.lblRecNum.Size = New System.Drawing.Size(52, 13)
        Me.lblRecNum.TabIndex = 3
        Me.lblRecNum.Text = "Record #"
        '
        'lblRecord
        '
        Me.lblRecord.AutoSize = True
        Me.lblRecord.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRecord.Location = New System.Drawing.Point(142, 18)
        Me.lblRecord.MinimumSize = New System.Drawing.Size(55, 15)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(55, 15)
        Me.lblRecord.TabIndex = 2
        Me.lblRecord.Text = "Label1"
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSort
        '
        Me.lblSort.AutoSize = True
        Me.lblSort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSort.Location = New System.Drawing.Point(8, 18)
        Me.lblSort.MinimumSize = New System.Drawing.Size(128, 15)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(128, 15)
        Me.lblSort.TabIndex = 1
        Me.lblSort.Text = "label"
        Me.lblSort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSortOrder
        '
        Me.lblSortOrder.AutoSize = True
        Me.lblSortOrder.Location = New System.Drawing.Point(49, 3)
        Me.lblSortOrder.Name = "lblSortOrder"
        Me.lblSortOrder.Size = New System.Drawing.Size(41, 13)
        Me.lblSortOrder.TabIndex = 0
        Me.lblSortOrder.Text = "Sort By"
        '
        'lblRID
        '
        Me.lblRID.AutoSize = True
        Me.lblRID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRID.Location = New System.Drawing.Point(8, 6)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Size = New System.Drawing.Size(79, 13)
        Me.lblRID.TabIndex = 0
        Me.lblRID.Text = "Respondent ID"
        '
        'miOtherUnsecAdd
        '
        Me.miOtherUnsecAdd.Name = "miOtherUnsecAdd"
        Me.miOtherUnsecAdd.Size = New System.Drawing.Size(109, 22)
        Me.miOtherUnsecAdd.Text = "&Add"
        '
        'miAsmtAreaDelete
        '
        Me.miAsmtAreaDelete.Name = "miAsmtAreaDelete"
        Me.miAsmtAreaDelete.Size = New System.Drawing.Size(109, 22)
        Me.miAsmtAreaDelete.Text = "&Delete"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(259, 6)
        '
        'miBusLoans
        '
        Me.miBusLoans.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miBusAdd, Me.miBusUpdate, Me.miBusDelete})
        Me.miBusLoans.Name = "miBusLoans"
        Me.miBusLoans.Size = New System.Drawing.Size(262, 22)
        Me.miBusLoans.Text = "Small &Business Loans"
        '
        'miBusAdd
        '
        Me.miBusAdd.Name = "miBusAdd"
        Me.miBusAdd.Size = New System.Drawing.Size(109, 22)
        Me.miBusAdd.Text = "&Add"
        '
        'miBusUpdate
        '
        Me.miBusUpdate.Name = "miBusUpdate"
        Me.miBusUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miBusUpdate.Text = "&Update"
        '
        'miBusDelete
        '
        Me.miBusDelete.Name = "miBusDelete"
        Me.miBusDelete.Size = New System.Drawing.Size(109, 22)
        Me.miBusDelete.Text = "&Delete"
        '
        'miAsmtAreaUpdate
        '
        Me.miAsmtAreaUpdate.Name = "miAsmtAreaUpdate"
        Me.miAsmtAreaUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miAsmtAreaUpdate.Text = "&Update"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(259, 6)
        '
        'miAsmtArea
        '
        Me.miAsmtArea.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miAsmtAreaAdd, Me.miAsmtAreaUpdate, Me.miAsmtAreaDelete})
        Me.miAsmtArea.Name = "miAsmtArea"
        Me.miAsmtArea.Size = New System.Drawing.Size(262, 22)
        Me.miAsmtArea.Text = "&Assessment Area"
        '
        'miAsmtAreaAdd
        '
        Me.miAsmtAreaAdd.Name = "miAsmtAreaAdd"
        Me.miAsmtAreaAdd.Size = New System.Drawing.Size(109, 22)
        Me.miAsmtAreaAdd.Text = "&Add"
        '
        'miFarmAdd
        '
        Me.miFarmAdd.Name = "miFarmAdd"
        Me.miFarmAdd.Size = New System.Drawing.Size(109, 22)
        Me.miFarmAdd.Text = "&Add"
        '
        'miFarmUpdate
        '
        Me.miFarmUpdate.Name = "miFarmUpdate"
        Me.miFarmUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miFarmUpdate.Text = "&Update"
        '
        'miFarmDelete
        '
        Me.miFarmDelete.Name = "miFarmDelete"
        Me.miFarmDelete.Size = New System.Drawing.Size(109, 22)
        Me.miFarmDelete.Text = "&Delete"
        '
        'miFarmLoans
        '
        Me.miFarmLoans.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFarmAdd, Me.miFarmUpdate, Me.miFarmDelete})
        Me.miFarmLoans.Name = "miFarmLoans"
        Me.miFarmLoans.Size = New System.Drawing.Size(262, 22)
        Me.miFarmLoans.Text = "Small &Farm Loans"
        '
        'miDeleteSub
        '
        Me.miDeleteSub.Name = "miDeleteSub"
        Me.miDeleteSub.Size = New System.Drawing.Size(161, 22)
        Me.miDeleteSub.Text = "&Delete Submission"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(158, 6)
        '
        'miExport
        '
        Me.miExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miWebService, Me.miExportPostal, Me.miExportEmail, Me.miOtherPurposes, Me.miHomeOffice})
        Me.miExport.Name = "miExport"
        Me.miExport.Size = New System.Drawing.Size(161, 22)
        Me.miExport.Text = "Submit or &Export"
        '
        'miWebService
        '
        Me.miWebService.Name = "miWebService"
        Me.miWebService.Size = New System.Drawing.Size(316, 22)
        Me.miWebService.Text = "Submission via &Web"
        '
        'miExportPostal
        '
        Me.miExportPostal.Name = "miExportPostal"
        Me.miExportPostal.Size = New System.Drawing.Size(316, 22)
        Me.miExportPostal.Text = "Export to Fe&deral Reserve Board via Postal Service"
        '
        'miExportEmail
        '
        Me.miExportEmail.Name = "miExportEmail"
        Me.miExportEmail.Size = New System.Drawing.Size(316, 22)
        Me.miExportEmail.Text = "Export to Federal Reserve Board Via Internet &E-mail"
        '
        'miOtherPurposes
        '
        Me.miOtherPurposes.Name = "miOtherPurposes"
        Me.miOtherPurposes.Size = New System.Drawing.Size(316, 22)
        Me.miOtherPurposes.Text = "Export for &Other Purposes"
        '
        'miHomeOffice
        '
        Me.miHomeOffice.Name = "miHomeOffice"
        Me.miHomeOffice.Size = New System.Drawing.Size(316, 22)
        Me.miHomeOffice.Text = "Export to &Home Office"
        '
        'miOpenSub
        '
        Me.miOpenSub.Name = "miOpenSub"
        Me.miOpenSub.Size = New System.Drawing.Size(161, 22)
        Me.miOpenSub.Text = "&Open Submission"
        '
        'menuMain
        '
        Me.menuMain.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFile, Me.miEdit, Me.miUtilities, Me.miReports, Me.miHelp})
        Me.menuMain.Location = New System.Drawing.Point(0, 0)
        Me.menuMain.Name = "menuMain"
        Me.menuMain.Size = New System.Drawing.Size(632, 24)
        Me.menuMain.TabIndex = 9
        Me.menuMain.Text = "MenuStrip1"
        '
        'miFile
        '
        Me.miFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miNewSub, Me.miOpenSub, Me.miDeleteSub, Me.ToolStripSeparator1, Me.miExport, Me.miImport, Me.ToolStripSeparator2, Me.miPrintSetup, Me.ToolStripSeparator3, Me.miExit})
        Me.miFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.miFile.Name = "miFile"
        Me.miFile.Size = New System.Drawing.Size(35, 20)
        Me.miFile.Text = "&File"
        '
        'miNewSub
        '
        Me.miNewSub.Name = "miNewSub"
        Me.miNewSub.Size = New System.Drawing.Size(161, 22)
        Me.miNewSub.Text = "Create Submissio&n"
        '
        'miImport
        '
        Me.miImport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miImportExternal, Me.miImportBranch})
        Me.miImport.Name = "miImport"
        Me.miImport.Size = New System.Drawing.Size(161, 22)
        Me.miImport.Text = "&Import"
        '
        'miImportExternal
        '
        Me.miImportExternal.Name = "miImportExternal"
        Me.miImportExternal.Size = New System.Drawing.Size(157, 22)
        Me.miImportExternal.Text = "From &External File"
        '
        'miImportBranch
        '
        Me.miImportBranch.Name = "miImportBranch"
        Me.miImportBranch.Size = New System.Drawing.Size(157, 22)
        Me.miImportBranch.Text = "From &Branch Site"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(158, 6)
        '
        'miPrintSetup
        '
        Me.miPrintSetup.Name = "miPrintSetup"
        Me.miPrintSetup.Size = New System.Drawing.Size(161, 22)
        Me.miPrintSetup.Text = "&Printer Setup"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(158, 6)
        '
        'miExit
        '
        Me.miExit.Name = "miExit"
        Me.miExit.Size = New System.Drawing.Size(161, 22)
        Me.miExit.Text = "E&xit"
        '
        'miEdit
        '
        Me.miEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miUpdateTransmittal, Me.ToolStripSeparator4, Me.miAsmtArea, Me.ToolStripSeparator5, Me.miBusLoans, Me.miFarmLoans, Me.ToolStripSeparator6, Me.miCommDevLoans, Me.miConsortiumLoans, Me.ToolStripSeparator7, Me.miConsumerLoans, Me.OtherOptionalToolStripMenuItem, Me.ToolStripSeparator8, Me.miBatchEdit, Me.BatchMSAMDChangeToolStripMenuItem})
        Me.miEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.miEdit.Name = "miEdit"
        Me.miEdit.Size = New System.Drawing.Size(37, 20)
        Me.miEdit.Text = "&Edit"
        '
        'miUpdateTransmittal
        '
        Me.miUpdateTransmittal.Name = "miUpdateTransmittal"
        Me.miUpdateTransmittal.Size = New System.Drawing.Size(262, 22)
        Me.miUpdateTransmittal.Text = "&Transmittal Update"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(259, 6)
        '
        'miCommDevLoans
        '
        Me.miCommDevLoans.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miCommDevAdd, Me.miCommDevUpdate, Me.miCommDevDelete})
        Me.miCommDevLoans.Name = "miCommDevLoans"
        Me.miCommDevLoans.Size = New System.Drawing.Size(262, 22)
        Me.miCommDevLoans.Text = "Co&mmunity Development Loans"
        '
        'miCommDevAdd
        '
        Me.miCommDevAdd.Name = "miCommDevAdd"
        Me.miCommDevAdd.Size = New System.Drawing.Size(109, 22)
        Me.miCommDevAdd.Text = "&Add"
        '
        'miCommDevUpdate
        '
        Me.miCommDevUpdate.Name = "miCommDevUpdate"
        Me.miCommDevUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miCommDevUpdate.Text = "&Update"
        '
        'miCommDevDelete
        '
        Me.miCommDevDelete.Name = "miCommDevDelete"
        Me.miCommDevDelete.Size = New System.Drawing.Size(109, 22)
        Me.miCommDevDelete.Text = "&Delete"
        '
        'miConsortiumLoans
        '
        Me.miConsortiumLoans.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miConsortiumAdd, Me.miConsortiumUpdate, Me.miConsortiumDelete})
        Me.miConsortiumLoans.Name = "miConsortiumLoans"
        Me.miConsortiumLoans.Size = New System.Drawing.Size(262, 22)
        Me.miConsortiumLoans.Text = "Consortium/Third &Party Loans (Optional)"
        '
        'miConsortiumAdd
        '
        Me.miConsortiumAdd.Name = "miConsortiumAdd"
        Me.miConsortiumAdd.Size = New System.Drawing.Size(109, 22)
        Me.miConsortiumAdd.Text = "&Add"
        '
        'miConsortiumUpdate
        '
        Me.miConsortiumUpdate.Name = "miConsortiumUpdate"
        Me.miConsortiumUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miConsortiumUpdate.Text = "&Update"
        '
        'miConsortiumDelete
        '
        Me.miConsortiumDelete.Name = "miConsortiumDelete"
        Me.miConsortiumDelete.Size = New System.Drawing.Size(109, 22)
        Me.miConsortiumDelete.Text = "&Delete"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(259, 6)
        '
        'miConsumerLoans
        '
        Me.miConsumerLoans.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miVehicle, Me.miCredit, Me.miHome, Me.miOtherSec, Me.miOtherUnsec})
        Me.miConsumerLoans.Name = "miConsumerLoans"
        Me.miConsumerLoans.Size = New System.Drawing.Size(262, 22)
        Me.miConsumerLoans.Text = "&Consumer (Optional)"
        '
        'miVehicle
        '
        Me.miVehicle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miVehicleAdd, Me.miVehicleUpdate, Me.miVehicleDelete})
        Me.miVehicle.Name = "miVehicle"
        Me.miVehicle.Size = New System.Drawing.Size(155, 22)
        Me.miVehicle.Text = "Motor &Vehicle"
        '
        'miVehicleAdd
        '
        Me.miVehicleAdd.Name = "miVehicleAdd"
        Me.miVehicleAdd.Size = New System.Drawing.Size(109, 22)
        Me.miVehicleAdd.Text = "&Add"
        '
        'miVehicleUpdate
        '
        Me.miVehicleUpdate.Name = "miVehicleUpdate"
        Me.miVehicleUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miVehicleUpdate.Text = "&Update"
        '
        'miVehicleDelete
        '
        Me.miVehicleDelete.Name = "miVehicleDelete"
        Me.miVehicleDelete.Size = New System.Drawing.Size(109, 22)
        Me.miVehicleDelete.Text = "&Delete"
        '
        'miCredit
        '
        Me.miCredit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miCreditAdd, Me.miCreditUpdate, Me.miCreditDelete})
        Me.miCredit.Name = "miCredit"
        Me.miCredit.Size = New System.Drawing.Size(155, 22)
        Me.miCredit.Text = "&Credit Card"
        '
        'miCreditAdd
        '
        Me.miCreditAdd.Name = "miCreditAdd"
        Me.miCreditAdd.Size = New System.Drawing.Size(109, 22)
        Me.miCreditAdd.Text = "&Add"
        '
        'miCreditUpdate
        '
        Me.miCreditUpdate.Name = "miCreditUpdate"
        Me.miCreditUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miCreditUpdate.Text = "&Update"
        '
        'miCreditDelete
        '
        Me.miCreditDelete.Name = "miCreditDelete"
        Me.miCreditDelete.Size = New System.Drawing.Size(109, 22)
        Me.miCreditDelete.Text = "&Delete"
        '
        'miHome
        '
        Me.miHome.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miHomeAdd, Me.miHomeUpdate, Me.miHomeDelete})
        Me.miHome.Name = "miHome"
        Me.miHome.Size = New System.Drawing.Size(155, 22)
        Me.miHome.Text = "&Home Equity"
        '
        'miHomeAdd
        '
        Me.miHomeAdd.Name = "miHomeAdd"
        Me.miHomeAdd.Size = New System.Drawing.Size(109, 22)
        Me.miHomeAdd.Text = "&Add"
        '
        'miHomeUpdate
        '
        Me.miHomeUpdate.Name = "miHomeUpdate"
        Me.miHomeUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miHomeUpdate.Text = "&Update"
        '
        'miHomeDelete
        '
        Me.miHomeDelete.Name = "miHomeDelete"
        Me.miHomeDelete.Size = New System.Drawing.Size(109, 22)
        Me.miHomeDelete.Text = "&Delete"
        '
        'miOtherSec
        '
        Me.miOtherSec.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miOtherSecAdd, Me.miOtherSecUpdate, Me.miOtherSecDel})
        Me.miOtherSec.Name = "miOtherSec"
        Me.miOtherSec.Size = New System.Drawing.Size(155, 22)
        Me.miOtherSec.Text = "Other &Secured"
        '
        'miOtherSecAdd
        '
        Me.miOtherSecAdd.Name = "miOtherSecAdd"
        Me.miOtherSecAdd.Size = New System.Drawing.Size(109, 22)
        Me.miOtherSecAdd.Text = "&Add"
        '
        'miOtherSecUpdate
        '
        Me.miOtherSecUpdate.Name = "miOtherSecUpdate"
        Me.miOtherSecUpdate.Size = New System.Drawing.Size(109, 22)
        Me.miOtherSecUpdate.Text = "&Update"
        '
        'miOtherSecDel
        '
        Me.miOtherSecDel.Name = "miOtherSecDel"
        Me.miOtherSecDel.Size = New System.Drawing.Size(109, 22)
        Me.miOtherSecDel.Text = "&Delete"
        '
        'miOtherUnsec
        '
        Me.miOtherUnsec.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miOtherUnsecAdd, Me.miOtherUnsecUpdate, Me.miOtherUnsecDelete})
        Me.miOtherUnsec.Name = "miOtherUnsec"
        Me.miOtherUnsec.Size = New System.Drawing.Size(155, 22)
        Me.miOtherUnsec.Text = "Other &Unsecured"
        '
        'BatchMSAMDChangeToolStripMenuItem
        '
        Me.BatchMSAMDChangeToolStripMenuItem.Name = "BatchMSAMDChangeToolStripMenuItem"
        Me.BatchMSAMDChangeToolStripMenuItem.Size = New System.Drawing.Size(262, 22)
        Me.BatchMSAMDChangeToolStripMenuItem.Text = "Batch MSA/M&D Change"
        '
        'panelMain
        '
        Me.panelMain.BackColor = System.Drawing.Color.Transparent
        Me.panelMain.Controls.Add(Me.txtInfo)
        Me.panelMain.Controls.Add(Me.grpImport)
        Me.panelMain.Controls.Add(Me.grpHelp)
        Me.panelMain.Controls.Add(Me.grpLoans)
        Me.panelMain.Controls.Add(Me.grpReports)
        Me.panelMain.Controls.Add(Me.PictureBox2)
        Me.panelMain.Controls.Add(Me.PictureBox1)
        Me.panelMain.Location = New System.Drawing.Point(0, 25)
        Me.panelMain.Name = "panelMain"
        Me.panelMain.Size = New System.Drawing.Size(633, 389)
        Me.panelMain.TabIndex = 12
        '
        'txtInfo
        '
        Me.txtInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo.Location = New System.Drawing.Point(4, 361)
        Me.txtInfo.MaximumSize = New System.Drawing.Size(624, 26)
        Me.txtInfo.MinimumSize = New System.Drawing.Size(622, 26)
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.ReadOnly = True
        Me.txtInfo.Size = New System.Drawing.Size(624, 26)
        Me.txtInfo.TabIndex = 8
        Me.txtInfo.TabStop = False
        Me.txtInfo.Visible = False
        '
        'grpImport
        '
        Me.grpImport.BackColor = System.Drawing.Color.White
        Me.grpImport.Controls.Add(Me.btnBatchEdit)
        Me.grpImport.Controls.Add(Me.btnExport)
        Me.grpImport.Controls.Add(Me.btnImport)
        Me.grpImport.Location = New System.Drawing.Point(4, 270)
        Me.grpImport.Name = "grpImport"
        Me.grpImport.Size = New System.Drawing.Size(164, 80)
        Me.grpImport.TabIndex = 6
        Me.grpImport.TabStop = False
        '
        'btnBatchEdit
        '
        Me.btnBatchEdit.FlatAppearance.BorderSize = 0
        Me.btnBatchEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBatchEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBatchEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnBatchEdit.Image = My.Resources.Resources.bullet
        Me.btnBatchEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBatchEdit.Location = New System.Drawing.Point(6, 51)
        Me.btnBatchEdit.Name = "btnBatchEdit"
        Me.btnBatchEdit.Size = New System.Drawing.Size(95, 25)
        Me.btnBatchEdit.TabIndex = 20
        Me.btnBatchEdit.Text = " Batch Edit"
        Me.btnBatchEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBatchEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBatchEdit.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.FlatAppearance.BorderSize = 0
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnExport.Image = My.Resources.Resources.bullet
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(6, 29)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(147, 26)
        Me.btnExport.TabIndex = 19
        Me.btnExport.Text = " Submit or Export..."
        Me.btnExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.FlatAppearance.BorderSize = 0
        Me.btnImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnImport.Image = My.Resources.Resources.bullet
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(6, 7)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(79, 28)
        Me.btnImport.TabIndex = 18
        Me.btnImport.Text = " Import..."
        Me.btnImport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'grpHelp
        '
        Me.grpHelp.BackColor = System.Drawing.Color.White
        Me.grpHelp.Controls.Add(Me.btnHelp)
        Me.grpHelp.Controls.Add(Me.btnExit)
        Me.grpHelp.Location = New System.Drawing.Point(174, 270)
        Me.grpHelp.Name = "grpHelp"
        Me.grpHelp.Size = New System.Drawing.Size(87, 80)
        Me.grpHelp.TabIndex = 7
        Me.grpHelp.TabStop = False
        '
        'btnHelp
        '
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnHelp.Image = My.Resources.Resources.bullet
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.Location = New System.Drawing.Point(8, 41)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(70, 29)
        Me.btnHelp.TabIndex = 22
        Me.btnHelp.Text = " Help"
        Me.btnHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnExit.Image = My.Resources.Resources.bullet
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(8, 16)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(55, 32)
        Me.btnExit.TabIndex = 21
        Me.btnExit.Text = " Exit"
        Me.btnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'grpLoans
        '
        Me.grpLoans.BackColor = System.Drawing.Color.White
        Me.grpLoans.Controls.Add(Me.lblOptional)
        Me.grpLoans.Controls.Add(Me.btnUnsecured)
        Me.grpLoans.Controls.Add(Me.btnSecured)
        Me.grpLoans.Controls.Add(Me.btnCredit)
        Me.grpLoans.Controls.Add(Me.btnHome)
        Me.grpLoans.Controls.Add(Me.btnMotor)
        Me.grpLoans.Controls.Add(Me.lblConsumerLoans)
        Me.grpLoans.Controls.Add(Me.btnAssessment)
        Me.grpLoans.Controls.Add(Me.btnTransmittal)
        Me.grpLoans.Controls.Add(Me.lblSubmission)
        Me.grpLoans.Controls.Add(Me.btnMisc)
        Me.grpLoans.Controls.Add(Me.btnOther)
        Me.grpLoans.Controls.Add(Me.btnConsortium)
        Me.grpLoans.Controls.Add(Me.btnCommunity)
        Me.grpLoans.Controls.Add(Me.btnFarm)
        Me.grpLoans.Controls.Add(Me.lblLoans)
        Me.grpLoans.Controls.Add(Me.btnBusiness)
        Me.grpLoans.Controls.Add(Me.grpUseMode)
        Me.grpLoans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLoans.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpLoans.Location = New System.Drawing.Point(4, 2)
        Me.grpLoans.Name = "grpLoans"
        Me.grpLoans.Size = New System.Drawing.Size(402, 268)
        Me.grpLoans.TabIndex = 4
        Me.grpLoans.TabStop = False
        '
        'lblOptional
        '
        Me.lblOptional.AutoSize = True
        Me.lblOptional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptional.ForeColor = System.Drawing.Color.Teal
        Me.lblOptional.Location = New System.Drawing.Point(280, 252)
        Me.lblOptional.Name = "lblOptional"
        Me.lblOptional.Size = New System.Drawing.Size(116, 13)
        Me.lblOptional.TabIndex = 17
        Me.lblOptional.Text = "* denotes optional data"
        '
        'btnUnsecured
        '
        Me.btnUnsecured.FlatAppearance.BorderSize = 0
        Me.btnUnsecured.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUnsecured.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnsecured.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnUnsecured.Image = My.Resources.Resources.bullet
        Me.btnUnsecured.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUnsecured.Location = New System.Drawing.Point(234, 189)
        Me.btnUnsecured.Name = "btnUnsecured"
        Me.btnUnsecured.Size = New System.Drawing.Size(146, 31)
        Me.btnUnsecured.TabIndex = 16
        Me.btnUnsecured.Text = " Other - Unsecured*"
        Me.btnUnsecured.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUnsecured.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnUnsecured.UseVisualStyleBackColor = True
        '
        'btnSecured
        '
        Me.btnSecured.FlatAppearance.BorderSize = 0
        Me.btnSecured.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSecured.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSecured.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSecured.Image = My.Resources.Resources.bullet
        Me.btnSecured.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSecured.Location = New System.Drawing.Point(234, 162)
        Me.btnSecured.Name = "btnSecured"
        Me.btnSecured.Size = New System.Drawing.Size(137, 26)
        Me.btnSecured.TabIndex = 15
        Me.btnSecured.Text = " Other - Secured*"
        Me.btnSecured.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSecured.UseVisualStyleBackColor = True
        '
        'btnCredit
        '
        Me.btnCredit.FlatAppearance.BorderSize = 0
        Me.btnCredit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCredit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCredit.Image = My.Resources.Resources.bullet
        Me.btnCredit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCredit.Location = New System.Drawing.Point(234, 134)
        Me.btnCredit.Name = "btnCredit"
        Me.btnCredit.Size = New System.Drawing.Size(106, 26)
        Me.btnCredit.TabIndex = 14
        Me.btnCredit.Text = " Credit Card*"
        Me.btnCredit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCredit.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.FlatAppearance.BorderSize = 0
        Me.btnHome.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnHome.Image = My.Resources.Resources.bullet
        Me.btnHome.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHome.Location = New System.Drawing.Point(234, 232)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(117, 26)
        Me.btnHome.TabIndex = 13
        Me.btnHome.Text = " Home Equity*"
        Me.btnHome.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnHome.UseVisualStyleBackColor = True
        Me.btnHome.Visible = False
        '
        'btnMotor
        '
        Me.btnMotor.FlatAppearance.BorderSize = 0
        Me.btnMotor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMotor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMotor.Image = My.Resources.Resources.bullet
        Me.btnMotor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMotor.Location = New System.Drawing.Point(234, 107)
        Me.btnMotor.Name = "btnMotor"
        Me.btnMotor.Size = New System.Drawing.Size(126, 26)
        Me.btnMotor.TabIndex = 12
        Me.btnMotor.Text = " Motor Vehicle*"
        Me.btnMotor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMotor.UseVisualStyleBackColor = True
        '
        'lblConsumerLoans
        '
        Me.lblConsumerLoans.AutoSize = True
        Me.lblConsumerLoans.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsumerLoans.ForeColor = System.Drawing.Color.Teal
        Me.lblConsumerLoans.Location = New System.Drawing.Point(231, 87)
        Me.lblConsumerLoans.Name = "lblConsumerLoans"
        Me.lblConsumerLoans.Size = New System.Drawing.Size(129, 17)
        Me.lblConsumerLoans.TabIndex = 11
        Me.lblConsumerLoans.Text = "Consumer Loans" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnAssessment
        '
        Me.btnAssessment.FlatAppearance.BorderSize = 0
        Me.btnAssessment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAssessment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssessment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAssessment.Image = My.Resources.Resources.bullet
        Me.btnAssessment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAssessment.Location = New System.Drawing.Point(234, 55)
        Me.btnAssessment.Name = "btnAssessment"
        Me.btnAssessment.Size = New System.Drawing.Size(146, 26)
        Me.btnAssessment.TabIndex = 10
        Me.btnAssessment.Text = " Assessment Area"
        Me.btnAssessment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAssessment.UseVisualStyleBackColor = True
        '
        'btnTransmittal
        '
        Me.btnTransmittal.FlatAppearance.BorderSize = 0
        Me.btnTransmittal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTransmittal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransmittal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnTransmittal.Image = My.Resources.Resources.bullet
        Me.btnTransmittal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTransmittal.Location = New System.Drawing.Point(234, 32)
        Me.btnTransmittal.Name = "btnTransmittal"
        Me.btnTransmittal.Size = New System.Drawing.Size(137, 26)
        Me.btnTransmittal.TabIndex = 9
        Me.btnTransmittal.Text = " Transmittal Sheet"
        Me.btnTransmittal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTransmittal.UseVisualStyleBackColor = True
        '
        'lblSubmission
        '
        Me.lblSubmission.AutoSize = True
        Me.lblSubmission.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubmission.ForeColor = System.Drawing.Color.Teal
        Me.lblSubmission.Location = New System.Drawing.Point(231, 13)
        Me.lblSubmission.Name = "lblSubmission"
        Me.lblSubmission.Size = New System.Drawing.Size(90, 17)
        Me.lblSubmission.TabIndex = 8
        Me.lblSubmission.Text = "Submission"
        '
        'btnMisc
        '
        Me.btnMisc.FlatAppearance.BorderSize = 0
        Me.btnMisc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMisc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMisc.Image = My.Resources.Resources.bullet
        Me.btnMisc.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnMisc.Location = New System.Drawing.Point(11, 222)
        Me.btnMisc.Name = "btnMisc"
        Me.btnMisc.Size = New System.Drawing.Size(198, 40)
        Me.btnMisc.TabIndex = 7
        Me.btnMisc.Text = " Other Miscellaneous " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Loan Data*"
        Me.btnMisc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnMisc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMisc.UseVisualStyleBackColor = True
        '
        'btnOther
        '
        Me.btnOther.FlatAppearance.BorderSize = 0
        Me.btnOther.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOther.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOther.Image = My.Resources.Resources.bullet
        Me.btnOther.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnOther.Location = New System.Drawing.Point(11, 182)
        Me.btnOther.Name = "btnOther"
        Me.btnOther.Size = New System.Drawing.Size(198, 40)
        Me.btnOther.TabIndex = 6
        Me.btnOther.Text = " Other Lines/Loans for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Small Business Purposes*"
        Me.btnOther.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnOther.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOther.UseVisualStyleBackColor = True
        '
        'btnConsortium
        '
        Me.btnConsortium.FlatAppearance.BorderSize = 0
        Me.btnConsortium.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConsortium.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsortium.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnConsortium.Image = My.Resources.Resources.bullet
        Me.btnConsortium.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsortium.Location = New System.Drawing.Point(11, 156)
        Me.btnConsortium.Name = "btnConsortium"
        Me.btnConsortium.Size = New System.Drawing.Size(174, 26)
        Me.btnConsortium.TabIndex = 5
        Me.btnConsortium.Text = " Consortium/Third Party*"
        Me.btnConsortium.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnConsortium.UseVisualStyleBackColor = True
        '
        'btnCommunity
        '
        Me.btnCommunity.FlatAppearance.BorderSize = 0
        Me.btnCommunity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCommunity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCommunity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCommunity.Image = My.Resources.Resources.bullet
        Me.btnCommunity.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCommunity.Location = New System.Drawing.Point(11, 130)
        Me.btnCommunity.Name = "btnCommunity"
        Me.btnCommunity.Size = New System.Drawing.Size(189, 26)
        Me.btnCommunity.TabIndex = 4
        Me.btnCommunity.Text = " Community Development"
        Me.btnCommunity.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCommunity.UseVisualStyleBackColor = True
        '
        'btnFarm
        '
        Me.btnFarm.FlatAppearance.BorderSize = 0
        Me.btnFarm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFarm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnFarm.Image = My.Resources.Resources.bullet
        Me.btnFarm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFarm.Location = New System.Drawing.Point(11, 104)
        Me.btnFarm.Name = "btnFarm"
        Me.btnFarm.Size = New System.Drawing.Size(102, 26)
        Me.btnFarm.TabIndex = 3
        Me.btnFarm.Text = " Small Farm"
        Me.btnFarm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFarm.UseVisualStyleBackColor = True
        '
        'lblLoans
        '
        Me.lblLoans.AutoSize = True
        Me.lblLoans.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoans.ForeColor = System.Drawing.Color.Teal
        Me.lblLoans.Location = New System.Drawing.Point(8, 61)
        Me.lblLoans.Name = "lblLoans"
        Me.lblLoans.Size = New System.Drawing.Size(52, 17)
        Me.lblLoans.TabIndex = 2
        Me.lblLoans.Text = "Loans"
        '
        'btnBusiness
        '
        Me.btnBusiness.FlatAppearance.BorderSize = 0
        Me.btnBusiness.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBusiness.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBusiness.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnBusiness.Image = My.Resources.Resources.bullet
        Me.btnBusiness.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBusiness.Location = New System.Drawing.Point(11, 78)
        Me.btnBusiness.Name = "btnBusiness"
        Me.btnBusiness.Size = New System.Drawing.Size(130, 26)
        Me.btnBusiness.TabIndex = 1
        Me.btnBusiness.Text = " Small Business"
        Me.btnBusiness.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBusiness.UseVisualStyleBackColor = True
        '
        'grpUseMode
        '
        Me.grpUseMode.Controls.Add(Me.optDelete)
        Me.grpUseMode.Controls.Add(Me.optUpdate)
        Me.grpUseMode.Controls.Add(Me.optAdd)
        Me.grpUseMode.ForeColor = System.Drawing.Color.Teal
        Me.grpUseMode.Location = New System.Drawing.Point(11, 8)
        Me.grpUseMode.Name = "grpUseMode"
        Me.grpUseMode.Size = New System.Drawing.Size(178, 41)
        Me.grpUseMode.TabIndex = 0
        Me.grpUseMode.TabStop = False
        Me.grpUseMode.Text = "Use Mode..."
        '
        'optDelete
        '
        Me.optDelete.AutoSize = True
        Me.optDelete.ForeColor = System.Drawing.Color.Black
        Me.optDelete.Location = New System.Drawing.Point(116, 20)
        Me.optDelete.Name = "optDelete"
        Me.optDelete.Size = New System.Drawing.Size(56, 17)
        Me.optDelete.TabIndex = 3
        Me.optDelete.Text = "Delete"
        Me.optDelete.UseVisualStyleBackColor = True
        '
        'optUpdate
        '
        Me.optUpdate.AutoSize = True
        Me.optUpdate.ForeColor = System.Drawing.Color.Black
        Me.optUpdate.Location = New System.Drawing.Point(56, 20)
        Me.optUpdate.Name = "optUpdate"
        Me.optUpdate.Size = New System.Drawing.Size(60, 17)
        Me.optUpdate.TabIndex = 1
        Me.optUpdate.Text = "Update"
        Me.optUpdate.UseVisualStyleBackColor = True
        '
        'optAdd
        '
        Me.optAdd.AutoSize = True
        Me.optAdd.Checked = True
        Me.optAdd.ForeColor = System.Drawing.Color.Black
        Me.optAdd.Location = New System.Drawing.Point(6, 20)
        Me.optAdd.Name = "optAdd"
        Me.optAdd.Size = New System.Drawing.Size(44, 17)
        Me.optAdd.TabIndex = 0
        Me.optAdd.TabStop = True
        Me.optAdd.Text = "Add"
        Me.optAdd.UseVisualStyleBackColor = True
        '
        'grpReports
        '
        Me.grpReports.BackColor = System.Drawing.Color.White
        Me.grpReports.Controls.Add(Me.btnRevenueRpt)
        Me.grpReports.Controls.Add(Me.btnSubStatusRpt)
        Me.grpReports.Controls.Add(Me.btnBorrowerReport)
        Me.grpReports.Controls.Add(Me.btnTractIncomeReport)
        Me.grpReports.Controls.Add(Me.btnAsmtRpt)
        Me.grpReports.Controls.Add(Me.btnCompSumReport)
        Me.grpReports.Controls.Add(Me.btnSubListRpt)
        Me.grpReports.Controls.Add(Me.btnDataRpt)
        Me.grpReports.Controls.Add(Me.btnErrorRpt)
        Me.grpReports.Controls.Add(Me.lblReports)
        Me.grpReports.Controls.Add(Me.btnIRS)
        Me.grpReports.Location = New System.Drawing.Point(414, 2)
        Me.grpReports.Name = "grpReports"
        Me.grpReports.Size = New System.Drawing.Size(214, 268)
        Me.grpReports.TabIndex = 5
        Me.grpReports.TabStop = False
        '
        'btnRevenueRpt
        '
        Me.btnRevenueRpt.FlatAppearance.BorderSize = 0
        Me.btnRevenueRpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRevenueRpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRevenueRpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRevenueRpt.Image = My.Resources.Resources.bullet
        Me.btnRevenueRpt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRevenueRpt.Location = New System.Drawing.Point(5, 213)
        Me.btnRevenueRpt.Name = "btnRevenueRpt"
        Me.btnRevenueRpt.Size = New System.Drawing.Size(188, 26)
        Me.btnRevenueRpt.TabIndex = 28
        Me.btnRevenueRpt.Text = " Business/Farm Revenue"
        Me.btnRevenueRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRevenueRpt.UseVisualStyleBackColor = True
        '
        'btnSubStatusRpt
        '
        Me.btnSubStatusRpt.FlatAppearance.BorderSize = 0
        Me.btnSubStatusRpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubStatusRpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubStatusRpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSubStatusRpt.Image = My.Resources.Resources.bullet
        Me.btnSubStatusRpt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubStatusRpt.Location = New System.Drawing.Point(5, 236)
        Me.btnSubStatusRpt.Name = "btnSubStatusRpt"
        Me.btnSubStatusRpt.Size = New System.Drawing.Size(188, 26)
        Me.btnSubStatusRpt.TabIndex = 27
        Me.btnSubStatusRpt.Text = " Submission Status Report"
        Me.btnSubStatusRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSubStatusRpt.UseVisualStyleBackColor = True
        '
        'btnBorrowerReport
        '
        Me.btnBorrowerReport.FlatAppearance.BorderSize = 0
        Me.btnBorrowerReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBorrowerReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrowerReport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnBorrowerReport.Image = My.Resources.Resources.bullet
        Me.btnBorrowerReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBorrowerReport.Location = New System.Drawing.Point(5, 190)
        Me.btnBorrowerReport.Name = "btnBorrowerReport"
        Me.btnBorrowerReport.Size = New System.Drawing.Size(135, 26)
        Me.btnBorrowerReport.TabIndex = 26
        Me.btnBorrowerReport.Text = " Borrower Income"
        Me.btnBorrowerReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBorrowerReport.UseVisualStyleBackColor = True
        '
        'btnTractIncomeReport
        '
        Me.btnTractIncomeReport.FlatAppearance.BorderSize = 0
        Me.btnTractIncomeReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTractIncomeReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTractIncomeReport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnTractIncomeReport.Image = My.Resources.Resources.bullet
        Me.btnTractIncomeReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTractIncomeReport.Location = New System.Drawing.Point(5, 167)
        Me.btnTractIncomeReport.Name = "btnTractIncomeReport"
        Me.btnTractIncomeReport.Size = New System.Drawing.Size(116, 26)
        Me.btnTractIncomeReport.TabIndex = 25
        Me.btnTractIncomeReport.Text = " Tract Income"
        Me.btnTractIncomeReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTractIncomeReport.UseVisualStyleBackColor = True
        '
        'btnAsmtRpt
        '
        Me.btnAsmtRpt.FlatAppearance.BorderSize = 0
        Me.btnAsmtRpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAsmtRpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAsmtRpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAsmtRpt.Image = My.Resources.Resources.bullet
        Me.btnAsmtRpt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAsmtRpt.Location = New System.Drawing.Point(5, 142)
        Me.btnAsmtRpt.Name = "btnAsmtRpt"
        Me.btnAsmtRpt.Size = New System.Drawing.Size(188, 26)
        Me.btnAsmtRpt.TabIndex = 24
        Me.btnAsmtRpt.Text = " Inside/Outside Asmt Area"
        Me.btnAsmtRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAsmtRpt.UseVisualStyleBackColor = True
        '
        'btnCompSumReport
        '
        Me.btnCompSumReport.FlatAppearance.BorderSize = 0
        Me.btnCompSumReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCompSumReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompSumReport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCompSumReport.Image = My.Resources.Resources.bullet
        Me.btnCompSumReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCompSumReport.Location = New System.Drawing.Point(5, 117)
        Me.btnCompSumReport.Name = "btnCompSumReport"
        Me.btnCompSumReport.Size = New System.Drawing.Size(203, 26)
        Me.btnCompSumReport.TabIndex = 23
        Me.btnCompSumReport.Text = " Composite Summary Report"
        Me.btnCompSumReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCompSumReport.UseVisualStyleBackColor = True
        '
        'btnSubListRpt
        '
        Me.btnSubListRpt.FlatAppearance.BorderSize = 0
        Me.btnSubListRpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubListRpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubListRpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSubListRpt.Image = My.Resources.Resources.bullet
        Me.btnSubListRpt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubListRpt.Location = New System.Drawing.Point(5, 92)
        Me.btnSubListRpt.Name = "btnSubListRpt"
        Me.btnSubListRpt.Size = New System.Drawing.Size(188, 26)
        Me.btnSubListRpt.TabIndex = 22
        Me.btnSubListRpt.Text = " Submission Listing Report"
        Me.btnSubListRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSubListRpt.UseVisualStyleBackColor = True
        '
        'btnDataRpt
        '
        Me.btnDataRpt.FlatAppearance.BorderSize = 0
        Me.btnDataRpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDataRpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDataRpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDataRpt.Image = My.Resources.Resources.bullet
        Me.btnDataRpt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataRpt.Location = New System.Drawing.Point(5, 44)
        Me.btnDataRpt.Name = "btnDataRpt"
        Me.btnDataRpt.Size = New System.Drawing.Size(147, 26)
        Me.btnDataRpt.TabIndex = 20
        Me.btnDataRpt.Text = " Data Listing Report"
        Me.btnDataRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDataRpt.UseVisualStyleBackColor = True
        '
        'btnErrorRpt
        '
        Me.btnErrorRpt.FlatAppearance.BorderSize = 0
        Me.btnErrorRpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnErrorRpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnErrorRpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnErrorRpt.Image = My.Resources.Resources.bullet
        Me.btnErrorRpt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnErrorRpt.Location = New System.Drawing.Point(5, 22)
        Me.btnErrorRpt.Name = "btnErrorRpt"
        Me.btnErrorRpt.Size = New System.Drawing.Size(108, 26)
        Me.btnErrorRpt.TabIndex = 19
        Me.btnErrorRpt.Text = " Error Report"
        Me.btnErrorRpt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnErrorRpt.UseVisualStyleBackColor = True
        '
        'lblReports
        '
        Me.lblReports.AutoSize = True
        Me.lblReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReports.ForeColor = System.Drawing.Color.Teal
        Me.lblReports.Location = New System.Drawing.Point(4, 7)
        Me.lblReports.Name = "lblReports"
        Me.lblReports.Size = New System.Drawing.Size(65, 17)
        Me.lblReports.TabIndex = 18
        Me.lblReports.Text = "Reports"
        '
        'btnIRS
        '
        Me.btnIRS.FlatAppearance.BorderSize = 0
        Me.btnIRS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIRS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnIRS.Image = My.Resources.Resources.bullet
        Me.btnIRS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIRS.Location = New System.Drawing.Point(5, 68)
        Me.btnIRS.Name = "btnIRS"
        Me.btnIRS.Size = New System.Drawing.Size(201, 26)
        Me.btnIRS.TabIndex = 21
        Me.btnIRS.Text = " Institution Register Summary"
        Me.btnIRS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnIRS.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(3, 353)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(221, 34)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = My.Resources.Resources.cra_bg
        Me.PictureBox1.Location = New System.Drawing.Point(379, 276)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(254, 110)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'printSetup
        '
        Me.printSetup.AllowPrintToFile = False
        Me.printSetup.AllowSelection = True
        Me.printSetup.UseEXDialog = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CRADES.chm"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.panelMain)
        Me.Controls.Add(Me.pnlInstInfo)
        Me.Controls.Add(Me.menuMain)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.menuMain
        Me.Name = "frmMain"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CRA Data Entry Software 2012"
        Me.pnlInstInfo.ResumeLayout(False)
        Me.pnlInstInfo.PerformLayout()
        Me.panelLoanInfo.ResumeLayout(False)
        Me.panelLoanInfo.PerformLayout()
        Me.menuMain.ResumeLayout(False)
        Me.menuMain.PerformLayout()
        Me.panelMain.ResumeLayout(False)
        Me.panelMain.PerformLayout()
        Me.grpImport.ResumeLayout(False)
        Me.grpHelp.ResumeLayout(False)
        Me.grpLoans.ResumeLayout(False)
        Me.grpLoans.PerformLayout()
        Me.grpUseMode.ResumeLayout(False)
        Me.grpUseMode.PerformLayout()
        Me.grpReports.ResumeLayout(False)
        Me.grpReports.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
