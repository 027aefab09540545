<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataListingReport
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
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSetup = New System.Windows.Forms.Button
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnPreview = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.grpValues = New System.Windows.Forms.GroupBox
        Me.lblEndDate = New System.Windows.Forms.Label
        Me.lblBeginDate = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtEnd = New System.Windows.Forms.TextBox
        Me.txtBegin = New System.Windows.Forms.TextBox
        Me.grpSelectBy = New System.Windows.Forms.GroupBox
        Me.optLoanRange = New System.Windows.Forms.RadioButton
        Me.optDateRange = New System.Windows.Forms.RadioButton
        Me.optAll = New System.Windows.Forms.RadioButton
        Me.grpSort = New System.Windows.Forms.GroupBox
        Me.optActionDate = New System.Windows.Forms.RadioButton
        Me.optPropLocation = New System.Windows.Forms.RadioButton
        Me.optLoanNumber = New System.Windows.Forms.RadioButton
        Me.optAsEntered = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblRecordType = New System.Windows.Forms.Label
        Me.btnSelect = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnCancelReport = New System.Windows.Forms.Button
        Me.lblProgress = New System.Windows.Forms.Label
        Me.prgReport = New System.Windows.Forms.ProgressBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblDescText = New System.Windows.Forms.Label
        Me.printSetup = New System.Windows.Forms.PrintDialog
        Me.bgWorker = New System.ComponentModel.BackgroundWorker
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpValues.SuspendLayout()
        Me.grpSelectBy.SuspendLayout()
        Me.grpSort.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(467, 232)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(93, 38)
        Me.btnHelp.TabIndex = 14
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(467, 188)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 38)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSetup
        '
        Me.btnSetup.Location = New System.Drawing.Point(467, 144)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(93, 38)
        Me.btnSetup.TabIndex = 12
        Me.btnSetup.Text = "Printer S&etup"
        Me.btnSetup.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Enabled = False
        Me.btnExport.Location = New System.Drawing.Point(467, 100)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(93, 38)
        Me.btnExport.TabIndex = 11
        Me.btnExport.Text = "Expor&t Report"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Enabled = False
        Me.btnPreview.Location = New System.Drawing.Point(467, 56)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(93, 38)
        Me.btnPreview.TabIndex = 10
        Me.btnPreview.Text = "P&review"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Enabled = False
        Me.btnPrint.Location = New System.Drawing.Point(467, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(93, 38)
        Me.btnPrint.TabIndex = 9
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(457, 267)
        Me.Panel1.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.grpValues)
        Me.GroupBox1.Controls.Add(Me.grpSelectBy)
        Me.GroupBox1.Controls.Add(Me.grpSort)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(443, 256)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data Listing Report Options"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(306, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "* The options listed below only apply to micro data loan records."
        '
        'grpValues
        '
        Me.grpValues.Controls.Add(Me.lblEndDate)
        Me.grpValues.Controls.Add(Me.lblBeginDate)
        Me.grpValues.Controls.Add(Me.Label2)
        Me.grpValues.Controls.Add(Me.Label1)
        Me.grpValues.Controls.Add(Me.txtEnd)
        Me.grpValues.Controls.Add(Me.txtBegin)
        Me.grpValues.Location = New System.Drawing.Point(55, 180)
        Me.grpValues.Name = "grpValues"
        Me.grpValues.Size = New System.Drawing.Size(338, 70)
        Me.grpValues.TabIndex = 3
        Me.grpValues.TabStop = False
        Me.grpValues.Text = "Values"
        Me.grpValues.Visible = False
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndDate.Location = New System.Drawing.Point(251, 46)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(73, 13)
        Me.lblEndDate.TabIndex = 5
        Me.lblEndDate.Text = "(mm/dd/ccyy)"
        '
        'lblBeginDate
        '
        Me.lblBeginDate.AutoSize = True
        Me.lblBeginDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeginDate.Location = New System.Drawing.Point(252, 23)
        Me.lblBeginDate.Name = "lblBeginDate"
        Me.lblBeginDate.Size = New System.Drawing.Size(73, 13)
        Me.lblBeginDate.TabIndex = 4
        Me.lblBeginDate.Text = "(mm/dd/ccyy)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "End Value"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Begin Value"
        '
        'txtEnd
        '
        Me.txtEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnd.Location = New System.Drawing.Point(73, 43)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Size = New System.Drawing.Size(172, 20)
        Me.txtEnd.TabIndex = 1
        '
        'txtBegin
        '
        Me.txtBegin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBegin.Location = New System.Drawing.Point(73, 16)
        Me.txtBegin.Name = "txtBegin"
        Me.txtBegin.Size = New System.Drawing.Size(172, 20)
        Me.txtBegin.TabIndex = 0
        '
        'grpSelectBy
        '
        Me.grpSelectBy.Controls.Add(Me.optLoanRange)
        Me.grpSelectBy.Controls.Add(Me.optDateRange)
        Me.grpSelectBy.Controls.Add(Me.optAll)
        Me.grpSelectBy.Location = New System.Drawing.Point(225, 88)
        Me.grpSelectBy.Name = "grpSelectBy"
        Me.grpSelectBy.Size = New System.Drawing.Size(168, 91)
        Me.grpSelectBy.TabIndex = 2
        Me.grpSelectBy.TabStop = False
        Me.grpSelectBy.Text = "Select Loan Records By"
        '
        'optLoanRange
        '
        Me.optLoanRange.AutoSize = True
        Me.optLoanRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoanRange.Location = New System.Drawing.Point(7, 52)
        Me.optLoanRange.Name = "optLoanRange"
        Me.optLoanRange.Size = New System.Drawing.Size(124, 17)
        Me.optLoanRange.TabIndex = 2
        Me.optLoanRange.Text = "Loan Number Range"
        Me.optLoanRange.UseVisualStyleBackColor = True
        '
        'optDateRange
        '
        Me.optDateRange.AutoSize = True
        Me.optDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDateRange.Location = New System.Drawing.Point(7, 35)
        Me.optDateRange.Name = "optDateRange"
        Me.optDateRange.Size = New System.Drawing.Size(150, 17)
        Me.optDateRange.TabIndex = 1
        Me.optDateRange.Text = "Action Taken Date Range"
        Me.optDateRange.UseVisualStyleBackColor = True
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Checked = True
        Me.optAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAll.Location = New System.Drawing.Point(7, 18)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(36, 17)
        Me.optAll.TabIndex = 0
        Me.optAll.TabStop = True
        Me.optAll.Text = "All"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'grpSort
        '
        Me.grpSort.Controls.Add(Me.optActionDate)
        Me.grpSort.Controls.Add(Me.optPropLocation)
        Me.grpSort.Controls.Add(Me.optLoanNumber)
        Me.grpSort.Controls.Add(Me.optAsEntered)
        Me.grpSort.Location = New System.Drawing.Point(55, 88)
        Me.grpSort.Name = "grpSort"
        Me.grpSort.Size = New System.Drawing.Size(164, 91)
        Me.grpSort.TabIndex = 1
        Me.grpSort.TabStop = False
        Me.grpSort.Text = "Sort Order"
        '
        'optActionDate
        '
        Me.optActionDate.AutoSize = True
        Me.optActionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optActionDate.Location = New System.Drawing.Point(14, 69)
        Me.optActionDate.Name = "optActionDate"
        Me.optActionDate.Size = New System.Drawing.Size(115, 17)
        Me.optActionDate.TabIndex = 3
        Me.optActionDate.Text = "Action Taken Date"
        Me.optActionDate.UseVisualStyleBackColor = True
        '
        'optPropLocation
        '
        Me.optPropLocation.AutoSize = True
        Me.optPropLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPropLocation.Location = New System.Drawing.Point(14, 52)
        Me.optPropLocation.Name = "optPropLocation"
        Me.optPropLocation.Size = New System.Drawing.Size(108, 17)
        Me.optPropLocation.TabIndex = 2
        Me.optPropLocation.Text = "Property Location"
        Me.optPropLocation.UseVisualStyleBackColor = True
        '
        'optLoanNumber
        '
        Me.optLoanNumber.AutoSize = True
        Me.optLoanNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoanNumber.Location = New System.Drawing.Point(14, 35)
        Me.optLoanNumber.Name = "optLoanNumber"
        Me.optLoanNumber.Size = New System.Drawing.Size(89, 17)
        Me.optLoanNumber.TabIndex = 1
        Me.optLoanNumber.Text = "Loan Number"
        Me.optLoanNumber.UseVisualStyleBackColor = True
        '
        'optAsEntered
        '
        Me.optAsEntered.AutoSize = True
        Me.optAsEntered.Checked = True
        Me.optAsEntered.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAsEntered.Location = New System.Drawing.Point(14, 18)
        Me.optAsEntered.Name = "optAsEntered"
        Me.optAsEntered.Size = New System.Drawing.Size(77, 17)
        Me.optAsEntered.TabIndex = 0
        Me.optAsEntered.TabStop = True
        Me.optAsEntered.Text = "As Entered"
        Me.optAsEntered.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblRecordType)
        Me.GroupBox2.Controls.Add(Me.btnSelect)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(430, 46)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select Record Type(s)"
        '
        'lblRecordType
        '
        Me.lblRecordType.AutoSize = True
        Me.lblRecordType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecordType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordType.Location = New System.Drawing.Point(87, 20)
        Me.lblRecordType.MinimumSize = New System.Drawing.Size(335, 18)
        Me.lblRecordType.Name = "lblRecordType"
        Me.lblRecordType.Size = New System.Drawing.Size(335, 18)
        Me.lblRecordType.TabIndex = 1
        Me.lblRecordType.Text = "<NONE SELECTED>"
        '
        'btnSelect
        '
        Me.btnSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.Location = New System.Drawing.Point(7, 17)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 0
        Me.btnSelect.Text = "&Select"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.btnCancelReport)
        Me.Panel2.Controls.Add(Me.lblProgress)
        Me.Panel2.Controls.Add(Me.prgReport)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lblDescText)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(4, 277)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(457, 120)
        Me.Panel2.TabIndex = 16
        '
        'btnCancelReport
        '
        Me.btnCancelReport.Location = New System.Drawing.Point(165, 73)
        Me.btnCancelReport.Name = "btnCancelReport"
        Me.btnCancelReport.Size = New System.Drawing.Size(122, 23)
        Me.btnCancelReport.TabIndex = 4
        Me.btnCancelReport.Text = "Cancel Report"
        Me.btnCancelReport.UseVisualStyleBackColor = True
        Me.btnCancelReport.Visible = False
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(218, 49)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(21, 13)
        Me.lblProgress.TabIndex = 3
        Me.lblProgress.Text = "0%"
        Me.lblProgress.Visible = False
        '
        'prgReport
        '
        Me.prgReport.Location = New System.Drawing.Point(8, 44)
        Me.prgReport.Name = "prgReport"
        Me.prgReport.Size = New System.Drawing.Size(437, 23)
        Me.prgReport.TabIndex = 2
        Me.prgReport.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(-1, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Description:"
        '
        'lblDescText
        '
        Me.lblDescText.AutoSize = True
        Me.lblDescText.Location = New System.Drawing.Point(58, 4)
        Me.lblDescText.Name = "lblDescText"
        Me.lblDescText.Size = New System.Drawing.Size(39, 13)
        Me.lblDescText.TabIndex = 0
        Me.lblDescText.Text = "Label1"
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
        'frmDataListingReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 409)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSetup)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmDataListingReport"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Data Listing Report"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpValues.ResumeLayout(False)
        Me.grpValues.PerformLayout()
        Me.grpSelectBy.ResumeLayout(False)
        Me.grpSelectBy.PerformLayout()
        Me.grpSort.ResumeLayout(False)
        Me.grpSort.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpValues As System.Windows.Forms.GroupBox
    Friend WithEvents grpSelectBy As System.Windows.Forms.GroupBox
    Friend WithEvents grpSort As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblRecordType As System.Windows.Forms.Label
    Friend WithEvents lblDescText As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEnd As System.Windows.Forms.TextBox
    Friend WithEvents txtBegin As System.Windows.Forms.TextBox
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblBeginDate As System.Windows.Forms.Label
    Friend WithEvents optLoanRange As System.Windows.Forms.RadioButton
    Friend WithEvents optDateRange As System.Windows.Forms.RadioButton
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents optActionDate As System.Windows.Forms.RadioButton
    Friend WithEvents optPropLocation As System.Windows.Forms.RadioButton
    Friend WithEvents optLoanNumber As System.Windows.Forms.RadioButton
    Friend WithEvents optAsEntered As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents printSetup As System.Windows.Forms.PrintDialog
    Friend WithEvents prgReport As System.Windows.Forms.ProgressBar
    Friend WithEvents btnCancelReport As System.Windows.Forms.Button
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents bgWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
