<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImport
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
        Me.grpImportOptions = New System.Windows.Forms.GroupBox()
        Me.grpCurSub = New System.Windows.Forms.GroupBox()
        Me.lblRespIDCap = New System.Windows.Forms.Label()
        Me.lblAgencyCap = New System.Windows.Forms.Label()
        Me.lblYearCap = New System.Windows.Forms.Label()
        Me.lblNameCap = New System.Windows.Forms.Label()
        Me.lblRespID = New System.Windows.Forms.Label()
        Me.lblAgency = New System.Windows.Forms.Label()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.grpTgtFile = New System.Windows.Forms.GroupBox()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.grpAuditTrail = New System.Windows.Forms.GroupBox()
        Me.chkPrtAuditTrail = New System.Windows.Forms.CheckBox()
        Me.btnBegin = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.grpImportOptions.SuspendLayout()
        Me.grpCurSub.SuspendLayout()
        Me.grpTgtFile.SuspendLayout()
        Me.grpAuditTrail.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpImportOptions
        '
        Me.grpImportOptions.Controls.Add(Me.grpCurSub)
        Me.grpImportOptions.Controls.Add(Me.grpTgtFile)
        Me.grpImportOptions.Controls.Add(Me.grpAuditTrail)
        Me.grpImportOptions.Location = New System.Drawing.Point(12, 12)
        Me.grpImportOptions.Name = "grpImportOptions"
        Me.grpImportOptions.Size = New System.Drawing.Size(331, 436)
        Me.grpImportOptions.TabIndex = 0
        Me.grpImportOptions.TabStop = False
        Me.grpImportOptions.Text = "Import Options"
        '
        'grpCurSub
        '
        Me.grpCurSub.Controls.Add(Me.lblRespIDCap)
        Me.grpCurSub.Controls.Add(Me.lblAgencyCap)
        Me.grpCurSub.Controls.Add(Me.lblYearCap)
        Me.grpCurSub.Controls.Add(Me.lblNameCap)
        Me.grpCurSub.Controls.Add(Me.lblRespID)
        Me.grpCurSub.Controls.Add(Me.lblAgency)
        Me.grpCurSub.Controls.Add(Me.lblYear)
        Me.grpCurSub.Controls.Add(Me.lblName)
        Me.grpCurSub.Location = New System.Drawing.Point(12, 19)
        Me.grpCurSub.Name = "grpCurSub"
        Me.grpCurSub.Size = New System.Drawing.Size(304, 122)
        Me.grpCurSub.TabIndex = 0
        Me.grpCurSub.TabStop = False
        Me.grpCurSub.Text = "Current Submission"
        '
        'lblRespIDCap
        '
        Me.lblRespIDCap.AutoSize = True
        Me.lblRespIDCap.Location = New System.Drawing.Point(12, 22)
        Me.lblRespIDCap.Name = "lblRespIDCap"
        Me.lblRespIDCap.Text = "Respondent ID:"
        '
        'lblAgencyCap
        '
        Me.lblAgencyCap.AutoSize = True
        Me.lblAgencyCap.Location = New System.Drawing.Point(12, 46)
        Me.lblAgencyCap.Name = "lblAgencyCap"
        Me.lblAgencyCap.Text = "Agency:"
        '
        'lblYearCap
        '
        Me.lblYearCap.AutoSize = True
        Me.lblYearCap.Location = New System.Drawing.Point(12, 70)
        Me.lblYearCap.Name = "lblYearCap"
        Me.lblYearCap.Text = "Year:"
        '
        'lblNameCap
        '
        Me.lblNameCap.AutoSize = True
        Me.lblNameCap.Location = New System.Drawing.Point(12, 94)
        Me.lblNameCap.Name = "lblNameCap"
        Me.lblNameCap.Text = "Name:"
        '
        'lblRespID
        '
        Me.lblRespID.AutoSize = True
        Me.lblRespID.Location = New System.Drawing.Point(100, 22)
        Me.lblRespID.Name = "lblRespID"
        '
        'lblAgency
        '
        Me.lblAgency.AutoSize = True
        Me.lblAgency.Location = New System.Drawing.Point(100, 46)
        Me.lblAgency.Name = "lblAgency"
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Location = New System.Drawing.Point(100, 70)
        Me.lblYear.Name = "lblYear"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(100, 94)
        Me.lblName.Name = "lblName"
        '
        'grpTgtFile
        '
        Me.grpTgtFile.Controls.Add(Me.txtFile)
        Me.grpTgtFile.Controls.Add(Me.btnBrowse)
        Me.grpTgtFile.Location = New System.Drawing.Point(12, 144)
        Me.grpTgtFile.Name = "grpTgtFile"
        Me.grpTgtFile.Size = New System.Drawing.Size(304, 58)
        Me.grpTgtFile.TabIndex = 1
        Me.grpTgtFile.TabStop = False
        Me.grpTgtFile.Text = "Source File"
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(6, 24)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(210, 20)
        Me.txtFile.TabIndex = 0
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(222, 22)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(76, 23)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "B&rowse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'grpAuditTrail
        '
        Me.grpAuditTrail.Controls.Add(Me.chkPrtAuditTrail)
        Me.grpAuditTrail.Location = New System.Drawing.Point(12, 372)
        Me.grpAuditTrail.Name = "grpAuditTrail"
        Me.grpAuditTrail.Size = New System.Drawing.Size(151, 58)
        Me.grpAuditTrail.TabIndex = 2
        Me.grpAuditTrail.TabStop = False
        Me.grpAuditTrail.Text = "Audit Trail"
        '
        'chkPrtAuditTrail
        '
        Me.chkPrtAuditTrail.AutoSize = True
        Me.chkPrtAuditTrail.Location = New System.Drawing.Point(6, 24)
        Me.chkPrtAuditTrail.Name = "chkPrtAuditTrail"
        Me.chkPrtAuditTrail.TabIndex = 0
        Me.chkPrtAuditTrail.Text = "Print Audit Trail"
        Me.chkPrtAuditTrail.UseVisualStyleBackColor = True
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(360, 20)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(91, 41)
        Me.btnBegin.TabIndex = 1
        Me.btnBegin.Text = "&Begin"
        Me.btnBegin.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(360, 71)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(91, 41)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(360, 122)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(91, 41)
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'frmImport
        '
        Me.ClientSize = New System.Drawing.Size(468, 451)
        Me.Controls.Add(Me.grpImportOptions)
        Me.Controls.Add(Me.btnBegin)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import"
        Me.grpImportOptions.ResumeLayout(False)
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.grpTgtFile.ResumeLayout(False)
        Me.grpTgtFile.PerformLayout()
        Me.grpAuditTrail.ResumeLayout(False)
        Me.grpAuditTrail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents grpImportOptions As System.Windows.Forms.GroupBox
    Protected WithEvents grpCurSub As System.Windows.Forms.GroupBox
    Friend WithEvents lblRespIDCap As System.Windows.Forms.Label
    Friend WithEvents lblAgencyCap As System.Windows.Forms.Label
    Friend WithEvents lblYearCap As System.Windows.Forms.Label
    Friend WithEvents lblNameCap As System.Windows.Forms.Label
    Protected WithEvents lblRespID As System.Windows.Forms.Label
    Protected WithEvents lblAgency As System.Windows.Forms.Label
    Protected WithEvents lblYear As System.Windows.Forms.Label
    Protected WithEvents lblName As System.Windows.Forms.Label
    Protected WithEvents grpTgtFile As System.Windows.Forms.GroupBox
    Protected WithEvents txtFile As System.Windows.Forms.TextBox
    Protected WithEvents btnBrowse As System.Windows.Forms.Button
    Protected WithEvents grpAuditTrail As System.Windows.Forms.GroupBox
    Protected WithEvents chkPrtAuditTrail As System.Windows.Forms.CheckBox
    Protected WithEvents btnBegin As System.Windows.Forms.Button
    Protected WithEvents btnCancel As System.Windows.Forms.Button
    Protected WithEvents btnHelp As System.Windows.Forms.Button
End Class
