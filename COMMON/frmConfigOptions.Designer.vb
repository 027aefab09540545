<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigOptions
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
        Me.grpSite = New System.Windows.Forms.GroupBox
        Me.rbHomeOffice = New System.Windows.Forms.RadioButton
        Me.rbBranch = New System.Windows.Forms.RadioButton
        Me.lblBranchPrefix = New System.Windows.Forms.Label
        Me.txtBranchPrefix = New System.Windows.Forms.TextBox
        Me.grpBackup = New System.Windows.Forms.GroupBox
        Me.chkAutoBack = New System.Windows.Forms.CheckBox
        Me.lblAutobackDir = New System.Windows.Forms.Label
        Me.txtAutobackDir = New System.Windows.Forms.TextBox
        Me.btnAutobackDir = New System.Windows.Forms.Button
        Me.grpFolders = New System.Windows.Forms.GroupBox
        Me.lblImExDir = New System.Windows.Forms.Label
        Me.txtImExDir = New System.Windows.Forms.TextBox
        Me.btnImExDir = New System.Windows.Forms.Button
        Me.lblEncSubDir = New System.Windows.Forms.Label
        Me.txtEncSubDir = New System.Windows.Forms.TextBox
        Me.btnEncSubDir = New System.Windows.Forms.Button
        Me.grpDataEntry = New System.Windows.Forms.GroupBox
        Me.chkWarnBeforeSave = New System.Windows.Forms.CheckBox
        Me.chkEditBeforeSave = New System.Windows.Forms.CheckBox
        Me.chkSaveIncomplete = New System.Windows.Forms.CheckBox
        Me.chkDispLocNames = New System.Windows.Forms.CheckBox
        Me.chkAutoTab = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.grpSite.SuspendLayout()
        Me.grpBackup.SuspendLayout()
        Me.grpFolders.SuspendLayout()
        Me.grpDataEntry.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSite
        '
        Me.grpSite.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbHomeOffice, Me.rbBranch, Me.lblBranchPrefix, Me.txtBranchPrefix})
        Me.grpSite.Location = New System.Drawing.Point(12, 12)
        Me.grpSite.Name = "grpSite"
        Me.grpSite.Size = New System.Drawing.Size(446, 75)
        Me.grpSite.TabIndex = 0
        Me.grpSite.TabStop = False
        Me.grpSite.Text = "Site"
        '
        'rbHomeOffice
        '
        Me.rbHomeOffice.AutoSize = True
        Me.rbHomeOffice.Location = New System.Drawing.Point(15, 20)
        Me.rbHomeOffice.Name = "rbHomeOffice"
        Me.rbHomeOffice.TabIndex = 0
        Me.rbHomeOffice.Text = "&Home office"
        '
        'rbBranch
        '
        Me.rbBranch.AutoSize = True
        Me.rbBranch.Location = New System.Drawing.Point(15, 45)
        Me.rbBranch.Name = "rbBranch"
        Me.rbBranch.TabIndex = 1
        Me.rbBranch.Text = "&Branch site"
        '
        'lblBranchPrefix
        '
        Me.lblBranchPrefix.AutoSize = True
        Me.lblBranchPrefix.Location = New System.Drawing.Point(200, 47)
        Me.lblBranchPrefix.Name = "lblBranchPrefix"
        Me.lblBranchPrefix.Text = "Branch ID prefix"
        '
        'txtBranchPrefix
        '
        Me.txtBranchPrefix.Location = New System.Drawing.Point(300, 44)
        Me.txtBranchPrefix.MaxLength = 4
        Me.txtBranchPrefix.Name = "txtBranchPrefix"
        Me.txtBranchPrefix.Size = New System.Drawing.Size(80, 20)
        Me.txtBranchPrefix.TabIndex = 2
        '
        'grpBackup
        '
        Me.grpBackup.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkAutoBack, Me.lblAutobackDir, Me.txtAutobackDir, Me.btnAutobackDir})
        Me.grpBackup.Location = New System.Drawing.Point(12, 93)
        Me.grpBackup.Name = "grpBackup"
        Me.grpBackup.Size = New System.Drawing.Size(446, 75)
        Me.grpBackup.TabIndex = 1
        Me.grpBackup.TabStop = False
        Me.grpBackup.Text = "Backup"
        '
        'chkAutoBack
        '
        Me.chkAutoBack.AutoSize = True
        Me.chkAutoBack.Location = New System.Drawing.Point(15, 20)
        Me.chkAutoBack.Name = "chkAutoBack"
        Me.chkAutoBack.TabIndex = 0
        Me.chkAutoBack.Text = "Back up a changed submission &automatically"
        '
        'lblAutobackDir
        '
        Me.lblAutobackDir.AutoSize = True
        Me.lblAutobackDir.Location = New System.Drawing.Point(15, 48)
        Me.lblAutobackDir.Name = "lblAutobackDir"
        Me.lblAutobackDir.Text = "Backup folder"
        '
        'txtAutobackDir
        '
        Me.txtAutobackDir.Location = New System.Drawing.Point(130, 45)
        Me.txtAutobackDir.Name = "txtAutobackDir"
        Me.txtAutobackDir.Size = New System.Drawing.Size(260, 20)
        Me.txtAutobackDir.TabIndex = 1
        '
        'btnAutobackDir
        '
        Me.btnAutobackDir.Location = New System.Drawing.Point(396, 44)
        Me.btnAutobackDir.Name = "btnAutobackDir"
        Me.btnAutobackDir.Size = New System.Drawing.Size(35, 22)
        Me.btnAutobackDir.TabIndex = 2
        Me.btnAutobackDir.Text = "..."
        '
        'grpFolders
        '
        Me.grpFolders.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblImExDir, Me.txtImExDir, Me.btnImExDir, Me.lblEncSubDir, Me.txtEncSubDir, Me.btnEncSubDir})
        Me.grpFolders.Location = New System.Drawing.Point(12, 174)
        Me.grpFolders.Name = "grpFolders"
        Me.grpFolders.Size = New System.Drawing.Size(446, 75)
        Me.grpFolders.TabIndex = 2
        Me.grpFolders.TabStop = False
        Me.grpFolders.Text = "Export and Import"
        '
        'lblImExDir
        '
        Me.lblImExDir.AutoSize = True
        Me.lblImExDir.Location = New System.Drawing.Point(15, 23)
        Me.lblImExDir.Name = "lblImExDir"
        Me.lblImExDir.Text = "Import/export folder"
        '
        'txtImExDir
        '
        Me.txtImExDir.Location = New System.Drawing.Point(130, 20)
        Me.txtImExDir.Name = "txtImExDir"
        Me.txtImExDir.Size = New System.Drawing.Size(260, 20)
        Me.txtImExDir.TabIndex = 0
        '
        'btnImExDir
        '
        Me.btnImExDir.Location = New System.Drawing.Point(396, 19)
        Me.btnImExDir.Name = "btnImExDir"
        Me.btnImExDir.Size = New System.Drawing.Size(35, 22)
        Me.btnImExDir.TabIndex = 1
        Me.btnImExDir.Text = "..."
        '
        'lblEncSubDir
        '
        Me.lblEncSubDir.AutoSize = True
        Me.lblEncSubDir.Location = New System.Drawing.Point(15, 48)
        Me.lblEncSubDir.Name = "lblEncSubDir"
        Me.lblEncSubDir.Text = "Submission folder"
        '
        'txtEncSubDir
        '
        Me.txtEncSubDir.Location = New System.Drawing.Point(130, 45)
        Me.txtEncSubDir.Name = "txtEncSubDir"
        Me.txtEncSubDir.Size = New System.Drawing.Size(260, 20)
        Me.txtEncSubDir.TabIndex = 2
        '
        'btnEncSubDir
        '
        Me.btnEncSubDir.Location = New System.Drawing.Point(396, 44)
        Me.btnEncSubDir.Name = "btnEncSubDir"
        Me.btnEncSubDir.Size = New System.Drawing.Size(35, 22)
        Me.btnEncSubDir.TabIndex = 3
        Me.btnEncSubDir.Text = "..."
        '
        'grpDataEntry
        '
        Me.grpDataEntry.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkWarnBeforeSave, Me.chkEditBeforeSave, Me.chkSaveIncomplete, Me.chkDispLocNames, Me.chkAutoTab})
        Me.grpDataEntry.Location = New System.Drawing.Point(12, 255)
        Me.grpDataEntry.Name = "grpDataEntry"
        Me.grpDataEntry.Size = New System.Drawing.Size(446, 140)
        Me.grpDataEntry.TabIndex = 3
        Me.grpDataEntry.TabStop = False
        Me.grpDataEntry.Text = "Data Entry"
        '
        'chkWarnBeforeSave
        '
        Me.chkWarnBeforeSave.AutoSize = True
        Me.chkWarnBeforeSave.Location = New System.Drawing.Point(15, 20)
        Me.chkWarnBeforeSave.Name = "chkWarnBeforeSave"
        Me.chkWarnBeforeSave.TabIndex = 0
        Me.chkWarnBeforeSave.Text = "&Warn before storing a record"
        '
        'chkEditBeforeSave
        '
        Me.chkEditBeforeSave.AutoSize = True
        Me.chkEditBeforeSave.Location = New System.Drawing.Point(15, 43)
        Me.chkEditBeforeSave.Name = "chkEditBeforeSave"
        Me.chkEditBeforeSave.TabIndex = 1
        Me.chkEditBeforeSave.Text = "&Edit a record before storing it"
        '
        'chkSaveIncomplete
        '
        Me.chkSaveIncomplete.AutoSize = True
        Me.chkSaveIncomplete.Location = New System.Drawing.Point(15, 66)
        Me.chkSaveIncomplete.Name = "chkSaveIncomplete"
        Me.chkSaveIncomplete.TabIndex = 2
        Me.chkSaveIncomplete.Text = "&Store records that are incomplete or contain errors"
        '
        'chkDispLocNames
        '
        Me.chkDispLocNames.AutoSize = True
        Me.chkDispLocNames.Location = New System.Drawing.Point(15, 89)
        Me.chkDispLocNames.Name = "chkDispLocNames"
        Me.chkDispLocNames.TabIndex = 3
        Me.chkDispLocNames.Text = "&Display location names"
        '
        'chkAutoTab
        '
        Me.chkAutoTab.AutoSize = True
        Me.chkAutoTab.Location = New System.Drawing.Point(15, 112)
        Me.chkAutoTab.Name = "chkAutoTab"
        Me.chkAutoTab.TabIndex = 4
        Me.chkAutoTab.Text = "Move to the next field when a field is &full"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(302, 405)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 28)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(383, 405)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        '
        'frmConfigOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(470, 445)
        Me.Controls.Add(Me.grpSite)
        Me.Controls.Add(Me.grpBackup)
        Me.Controls.Add(Me.grpFolders)
        Me.Controls.Add(Me.grpDataEntry)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfigOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuration Options"
        Me.grpSite.ResumeLayout(False)
        Me.grpSite.PerformLayout()
        Me.grpBackup.ResumeLayout(False)
        Me.grpBackup.PerformLayout()
        Me.grpFolders.ResumeLayout(False)
        Me.grpFolders.PerformLayout()
        Me.grpDataEntry.ResumeLayout(False)
        Me.grpDataEntry.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpSite As System.Windows.Forms.GroupBox
    Friend WithEvents rbHomeOffice As System.Windows.Forms.RadioButton
    Friend WithEvents rbBranch As System.Windows.Forms.RadioButton
    Friend WithEvents lblBranchPrefix As System.Windows.Forms.Label
    Friend WithEvents txtBranchPrefix As System.Windows.Forms.TextBox
    Friend WithEvents grpBackup As System.Windows.Forms.GroupBox
    Friend WithEvents chkAutoBack As System.Windows.Forms.CheckBox
    Friend WithEvents lblAutobackDir As System.Windows.Forms.Label
    Friend WithEvents txtAutobackDir As System.Windows.Forms.TextBox
    Friend WithEvents btnAutobackDir As System.Windows.Forms.Button
    Friend WithEvents grpFolders As System.Windows.Forms.GroupBox
    Friend WithEvents lblImExDir As System.Windows.Forms.Label
    Friend WithEvents txtImExDir As System.Windows.Forms.TextBox
    Friend WithEvents btnImExDir As System.Windows.Forms.Button
    Friend WithEvents lblEncSubDir As System.Windows.Forms.Label
    Friend WithEvents txtEncSubDir As System.Windows.Forms.TextBox
    Friend WithEvents btnEncSubDir As System.Windows.Forms.Button
    Friend WithEvents grpDataEntry As System.Windows.Forms.GroupBox
    Friend WithEvents chkWarnBeforeSave As System.Windows.Forms.CheckBox
    Friend WithEvents chkEditBeforeSave As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveIncomplete As System.Windows.Forms.CheckBox
    Friend WithEvents chkDispLocNames As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoTab As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dlgFolder As System.Windows.Forms.FolderBrowserDialog
End Class
