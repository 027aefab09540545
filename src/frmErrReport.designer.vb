<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmErrReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpOptions = New System.Windows.Forms.GroupBox()
        Me.grpValues = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEndDate = New System.Windows.Forms.MaskedTextBox()
        Me.txtBeginDate = New System.Windows.Forms.MaskedTextBox()
        Me.grpDateRange = New System.Windows.Forms.GroupBox()
        Me.optActionTaken = New System.Windows.Forms.RadioButton()
        Me.optAllDates = New System.Windows.Forms.RadioButton()
        Me.grpSort = New System.Windows.Forms.GroupBox()
        Me.optLoanNum = New System.Windows.Forms.RadioButton()
        Me.optEntry = New System.Windows.Forms.RadioButton()
        Me.grpMessageType = New System.Windows.Forms.GroupBox()
        Me.optQuality = New System.Windows.Forms.RadioButton()
        Me.optValidity = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.grpReportType = New System.Windows.Forms.GroupBox()
        Me.chkLegend = New System.Windows.Forms.CheckBox()
        Me.optErrNumAndLeg = New System.Windows.Forms.RadioButton()
        Me.optErrMessages = New System.Windows.Forms.RadioButton()
        Me.grpType = New System.Windows.Forms.GroupBox()
        Me.lblRecordType = New System.Windows.Forms.Label()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.pnlDescription = New System.Windows.Forms.Panel()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.btnCancelReport = New System.Windows.Forms.Button()
        Me.prgReport = New System.Windows.Forms.ProgressBar()
        Me.lblDescText = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnSetup = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.printSetup = New System.Windows.Forms.PrintDialog()
        Me.bgWorker = New System.ComponentModel.BackgroundWorker()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpOptions.SuspendLayout()
        Me.grpValues.SuspendLayout()
        Me.grpDateRange.SuspendLayout()
        Me.grpSort.SuspendLayout()
        Me.grpMessageType.SuspendLayout()
        Me.grpReportType.SuspendLayout()
        Me.grpType.SuspendLayout()
        Me.pnlDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpOptions
        '
        Me.grpOptions.Controls.Add(Me.grpValues)
        Me.grpOptions.Controls.Add(Me.grpDateRange)
        Me.grpOptions.Controls.Add(Me.grpSort)
        Me.grpOptions.Controls.Add(Me.grpMessageType)
        Me.grpOptions.Controls.Add(Me.grpReportType)
        Me.grpOptions.Controls.Add(Me.grpType)
        Me.grpOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOptions.Location = New System.Drawing.Point(13, 13)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Size = New System.Drawing.Size(376, 266)
        Me.grpOptions.TabIndex = 0
        Me.grpOptions.TabStop = False
        Me.grpOptions.Text = "Error Report Options"
        '
        'grpValues
        '
        Me.grpValues.Controls.Add(Me.Label4)
        Me.grpValues.Controls.Add(Me.Label3)
        Me.grpValues.Controls.Add(Me.Label2)
        Me.grpValues.Controls.Add(Me.Label1)
        Me.grpValues.Controls.Add(Me.txtEndDate)
        Me.grpValues.Controls.Add(Me.txtBeginDate)
        Me.grpValues.Location = New System.Drawing.Point(7, 202)
        Me.grpValues.Name = "grpValues"
        Me.grpValues.Size = New System.Drawing.Size(363, 58)
        Me.grpValues.TabIndex = 4
        Me.grpValues.TabStop = False
        Me.grpValues.Text = "Values"
        Me.grpValues.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(217, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "(mm/dd/ccyy)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(217, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "(mm/dd/ccyy)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(82, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "End Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(74, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Begin Date"
        '
        'txtEndDate
        '
        Me.txtEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndDate.Location = New System.Drawing.Point(140, 33)
        Me.txtEndDate.Mask = "00/00/0000"
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(71, 20)
        Me.txtEndDate.TabIndex = 3
        Me.txtEndDate.ValidatingType = GetType(Date)
        '
        'txtBeginDate
        '
        Me.txtBeginDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeginDate.Location = New System.Drawing.Point(140, 12)
        Me.txtBeginDate.Mask = "00/00/0000"
        Me.txtBeginDate.Name = "txtBeginDate"
        Me.txtBeginDate.Size = New System.Drawing.Size(71, 20)
        Me.txtBeginDate.TabIndex = 2
        Me.txtBeginDate.ValidatingType = GetType(Date)
        '
        'grpDateRange
        '
        Me.grpDateRange.Controls.Add(Me.optActionTaken)
        Me.grpDateRange.Controls.Add(Me.optAllDates)
        Me.grpDateRange.Location = New System.Drawing.Point(188, 141)
        Me.grpDateRange.Name = "grpDateRange"
        Me.grpDateRange.Size = New System.Drawing.Size(182, 60)
        Me.grpDateRange.TabIndex = 3
        Me.grpDateRange.TabStop = False
        Me.grpDateRange.Text = "Date Range"
        '
        'optActionTaken
        '
        Me.optActionTaken.AutoSize = True
        Me.optActionTaken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optActionTaken.Location = New System.Drawing.Point(7, 37)
        Me.optActionTaken.Name = "optActionTaken"
        Me.optActionTaken.Size = New System.Drawing.Size(150, 17)
        Me.optActionTaken.TabIndex = 1
        Me.optActionTaken.Text = "Action Taken Date Range"
        Me.optActionTaken.UseVisualStyleBackColor = True
        '
        'optAllDates
        '
        Me.optAllDates.AutoSize = True
        Me.optAllDates.Checked = True
        Me.optAllDates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAllDates.Location = New System.Drawing.Point(7, 20)
        Me.optAllDates.Name = "optAllDates"
        Me.optAllDates.Size = New System.Drawing.Size(36, 17)
        Me.optAllDates.TabIndex = 0
        Me.optAllDates.TabStop = True
        Me.optAllDates.Text = "All"
        Me.optAllDates.UseVisualStyleBackColor = True
        '
        'grpSort
        '
        Me.grpSort.Controls.Add(Me.optLoanNum)
        Me.grpSort.Controls.Add(Me.optEntry)
        Me.grpSort.Location = New System.Drawing.Point(7, 141)
        Me.grpSort.Name = "grpSort"
        Me.grpSort.Size = New System.Drawing.Size(175, 60)
        Me.grpSort.TabIndex = 2
        Me.grpSort.TabStop = False
        Me.grpSort.Text = "Sort Order"
        '
        'optLoanNum
        '
        Me.optLoanNum.AutoSize = True
        Me.optLoanNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoanNum.Location = New System.Drawing.Point(7, 37)
        Me.optLoanNum.Name = "optLoanNum"
        Me.optLoanNum.Size = New System.Drawing.Size(118, 17)
        Me.optLoanNum.TabIndex = 1
        Me.optLoanNum.Text = "Loan Number Order"
        Me.optLoanNum.UseVisualStyleBackColor = True
        '
        'optEntry
        '
        Me.optEntry.AutoSize = True
        Me.optEntry.Checked = True
        Me.optEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEntry.Location = New System.Drawing.Point(7, 20)
        Me.optEntry.Name = "optEntry"
        Me.optEntry.Size = New System.Drawing.Size(78, 17)
        Me.optEntry.TabIndex = 0
        Me.optEntry.TabStop = True
        Me.optEntry.Text = "Entry Order"
        Me.optEntry.UseVisualStyleBackColor = True
        '
        'grpMessageType
        '
        Me.grpMessageType.Controls.Add(Me.optQuality)
        Me.grpMessageType.Controls.Add(Me.optValidity)
        Me.grpMessageType.Controls.Add(Me.optAll)
        Me.grpMessageType.Location = New System.Drawing.Point(188, 64)
        Me.grpMessageType.Name = "grpMessageType"
        Me.grpMessageType.Size = New System.Drawing.Size(182, 77)
        Me.grpMessageType.TabIndex = 2
        Me.grpMessageType.TabStop = False
        Me.grpMessageType.Text = "Message Type"
        '
        'optQuality
        '
        Me.optQuality.AutoSize = True
        Me.optQuality.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optQuality.Location = New System.Drawing.Point(7, 54)
        Me.optQuality.Name = "optQuality"
        Me.optQuality.Size = New System.Drawing.Size(81, 17)
        Me.optQuality.TabIndex = 2
        Me.optQuality.Text = "Quality Only"
        Me.optQuality.UseVisualStyleBackColor = True
        '
        'optValidity
        '
        Me.optValidity.AutoSize = True
        Me.optValidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optValidity.Location = New System.Drawing.Point(7, 37)
        Me.optValidity.Name = "optValidity"
        Me.optValidity.Size = New System.Drawing.Size(82, 17)
        Me.optValidity.TabIndex = 1
        Me.optValidity.Text = "Validity Only"
        Me.optValidity.UseVisualStyleBackColor = True
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Checked = True
        Me.optAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAll.Location = New System.Drawing.Point(7, 20)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(36, 17)
        Me.optAll.TabIndex = 0
        Me.optAll.TabStop = True
        Me.optAll.Text = "All"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'grpReportType
        '
        Me.grpReportType.Controls.Add(Me.chkLegend)
        Me.grpReportType.Controls.Add(Me.optErrNumAndLeg)
        Me.grpReportType.Controls.Add(Me.optErrMessages)
        Me.grpReportType.Location = New System.Drawing.Point(7, 64)
        Me.grpReportType.Name = "grpReportType"
        Me.grpReportType.Size = New System.Drawing.Size(175, 77)
        Me.grpReportType.TabIndex = 1
        Me.grpReportType.TabStop = False
        Me.grpReportType.Text = "Report Type"
        '
        'chkLegend
        '
        Me.chkLegend.AutoSize = True
        Me.chkLegend.Checked = True
        Me.chkLegend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLegend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLegend.Location = New System.Drawing.Point(27, 54)
        Me.chkLegend.Name = "chkLegend"
        Me.chkLegend.Size = New System.Drawing.Size(133, 17)
        Me.chkLegend.TabIndex = 2
        Me.chkLegend.Text = "also print legend report"
        Me.chkLegend.UseVisualStyleBackColor = True
        Me.chkLegend.Visible = False
        '
        'optErrNumAndLeg
        '
        Me.optErrNumAndLeg.AutoSize = True
        Me.optErrNumAndLeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optErrNumAndLeg.Location = New System.Drawing.Point(7, 37)
        Me.optErrNumAndLeg.Name = "optErrNumAndLeg"
        Me.optErrNumAndLeg.Size = New System.Drawing.Size(152, 17)
        Me.optErrNumAndLeg.TabIndex = 1
        Me.optErrNumAndLeg.Text = "Error Numbers and Legend"
        Me.optErrNumAndLeg.UseVisualStyleBackColor = True
        '
        'optErrMessages
        '
        Me.optErrMessages.AutoSize = True
        Me.optErrMessages.Checked = True
        Me.optErrMessages.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optErrMessages.Location = New System.Drawing.Point(7, 20)
        Me.optErrMessages.Name = "optErrMessages"
        Me.optErrMessages.Size = New System.Drawing.Size(98, 17)
        Me.optErrMessages.TabIndex = 0
        Me.optErrMessages.TabStop = True
        Me.optErrMessages.Text = "Error Messages"
        Me.optErrMessages.UseVisualStyleBackColor = True
        '
        'grpType
        '
        Me.grpType.Controls.Add(Me.lblRecordType)
        Me.grpType.Controls.Add(Me.btnSelect)
        Me.grpType.Location = New System.Drawing.Point(7, 15)
        Me.grpType.Name = "grpType"
        Me.grpType.Size = New System.Drawing.Size(363, 47)
        Me.grpType.TabIndex = 0
        Me.grpType.TabStop = False
        Me.grpType.Text = "Select Record Type(s)"
        '
        'lblRecordType
        '
        Me.lblRecordType.AutoSize = True
        Me.lblRecordType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecordType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordType.Location = New System.Drawing.Point(87, 17)
        Me.lblRecordType.MaximumSize = New System.Drawing.Size(270, 20)
        Me.lblRecordType.MinimumSize = New System.Drawing.Size(270, 20)
        Me.lblRecordType.Name = "lblRecordType"
        Me.lblRecordType.Size = New System.Drawing.Size(270, 20)
        Me.lblRecordType.TabIndex = 1
        Me.lblRecordType.Text = "<NONE SELECTED>"
        Me.lblRecordType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSelect
        '
        Me.btnSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.Location = New System.Drawing.Point(6, 15)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 0
        Me.btnSelect.Text = "&Select"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'pnlOptions
        '
        Me.pnlOptions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlOptions.Location = New System.Drawing.Point(5, 7)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(393, 277)
        Me.pnlOptions.TabIndex = 1
        '
        'pnlDescription
        '
        Me.pnlDescription.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDescription.Controls.Add(Me.lblProgress)
        Me.pnlDescription.Controls.Add(Me.btnCancelReport)
        Me.pnlDescription.Controls.Add(Me.prgReport)
        Me.pnlDescription.Controls.Add(Me.lblDescText)
        Me.pnlDescription.Controls.Add(Me.lblDescription)
        Me.pnlDescription.Location = New System.Drawing.Point(5, 290)
        Me.pnlDescription.Name = "pnlDescription"
        Me.pnlDescription.Size = New System.Drawing.Size(393, 134)
        Me.pnlDescription.TabIndex = 2
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(188, 43)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(21, 13)
        Me.lblProgress.TabIndex = 4
        Me.lblProgress.Text = "0%"
        Me.lblProgress.Visible = False
        '
        'btnCancelReport
        '
        Me.btnCancelReport.Location = New System.Drawing.Point(153, 67)
        Me.btnCancelReport.Name = "btnCancelReport"
        Me.btnCancelReport.Size = New System.Drawing.Size(90, 23)
        Me.btnCancelReport.TabIndex = 3
        Me.btnCancelReport.Text = "Cancel Report"
        Me.btnCancelReport.UseVisualStyleBackColor = True
        Me.btnCancelReport.Visible = False
        '
        'prgReport
        '
        Me.prgReport.Location = New System.Drawing.Point(8, 38)
        Me.prgReport.Name = "prgReport"
        Me.prgReport.Size = New System.Drawing.Size(373, 23)
        Me.prgReport.TabIndex = 2
        Me.prgReport.Visible = False
        '
        'lblDescText
        '
        Me.lblDescText.AutoSize = True
        Me.lblDescText.Location = New System.Drawing.Point(70, 4)
        Me.lblDescText.Name = "lblDescText"
        Me.lblDescText.Size = New System.Drawing.Size(34, 13)
        Me.lblDescText.TabIndex = 1
        Me.lblDescText.Text = "[Text]"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(6, 4)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(63, 13)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "Description:"
        '
        'btnPrint
        '
        Me.btnPrint.Enabled = False
        Me.btnPrint.Location = New System.Drawing.Point(405, 7)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(93, 38)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Enabled = False
        Me.btnPreview.Location = New System.Drawing.Point(405, 51)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(93, 38)
        Me.btnPreview.TabIndex = 4
        Me.btnPreview.Text = "P&review"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnSetup
        '
        Me.btnSetup.Location = New System.Drawing.Point(405, 139)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(93, 38)
        Me.btnSetup.TabIndex = 6
        Me.btnSetup.Text = "Printer S&etup"
        Me.btnSetup.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Enabled = False
        Me.btnExport.Location = New System.Drawing.Point(405, 95)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(93, 38)
        Me.btnExport.TabIndex = 5
        Me.btnExport.Text = "Expor&t Report"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(405, 227)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(93, 38)
        Me.btnHelp.TabIndex = 8
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(405, 183)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 38)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'printSetup
        '
        Me.printSetup.AllowPrintToFile = False
        Me.printSetup.AllowSelection = True
        Me.printSetup.UseEXDialog = True
        '
        'bgWorker
        '
        Me.bgWorker.WorkerReportsProgress = True
        Me.bgWorker.WorkerSupportsCancellation = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CRADES.chm"
        '
        'frmErrReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 429)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSetup)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.pnlDescription)
        Me.Controls.Add(Me.grpOptions)
        Me.Controls.Add(Me.pnlOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmErrReport"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Error Report"
        Me.grpOptions.ResumeLayout(False)
        Me.grpValues.ResumeLayout(False)
        Me.grpValues.PerformLayout()
        Me.grpDateRange.ResumeLayout(False)
        Me.grpDateRange.PerformLayout()
        Me.grpSort.ResumeLayout(False)
        Me.grpSort.PerformLayout()
        Me.grpMessageType.ResumeLayout(False)
        Me.grpMessageType.PerformLayout()
        Me.grpReportType.ResumeLayout(False)
        Me.grpReportType.PerformLayout()
        Me.grpType.ResumeLayout(False)
        Me.grpType.PerformLayout()
        Me.pnlDescription.ResumeLayout(False)
        Me.pnlDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpOptions As System.Windows.Forms.GroupBox
    Friend WithEvents grpReportType As System.Windows.Forms.GroupBox
    Friend WithEvents grpType As System.Windows.Forms.GroupBox
    Friend WithEvents lblRecordType As System.Windows.Forms.Label
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents grpSort As System.Windows.Forms.GroupBox
    Friend WithEvents optLoanNum As System.Windows.Forms.RadioButton
    Friend WithEvents optEntry As System.Windows.Forms.RadioButton
    Friend WithEvents grpMessageType As System.Windows.Forms.GroupBox
    Friend WithEvents optQuality As System.Windows.Forms.RadioButton
    Friend WithEvents optValidity As System.Windows.Forms.RadioButton
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents optErrNumAndLeg As System.Windows.Forms.RadioButton
    Friend WithEvents optErrMessages As System.Windows.Forms.RadioButton
    Friend WithEvents grpDateRange As System.Windows.Forms.GroupBox
    Friend WithEvents optActionTaken As System.Windows.Forms.RadioButton
    Friend WithEvents optAllDates As System.Windows.Forms.RadioButton
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents pnlDescription As System.Windows.Forms.Panel
    Friend WithEvents lblDescText As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents printSetup As System.Windows.Forms.PrintDialog
    Friend WithEvents chkLegend As System.Windows.Forms.CheckBox
    Friend WithEvents grpValues As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEndDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtBeginDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents btnCancelReport As System.Windows.Forms.Button
    Friend WithEvents prgReport As System.Windows.Forms.ProgressBar
    Friend WithEvents bgWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
