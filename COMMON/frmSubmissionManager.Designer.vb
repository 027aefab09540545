<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubmissionManager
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
        Me.lbSubmissions = New System.Windows.Forms.ListBox
        Me.lblSelectedInstName = New System.Windows.Forms.Label
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnAdvanced = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbSubmissions
        '
        Me.lbSubmissions.Location = New System.Drawing.Point(12, 23)
        Me.lbSubmissions.Name = "lbSubmissions"
        Me.lbSubmissions.Size = New System.Drawing.Size(151, 173)
        Me.lbSubmissions.Sorted = True
        Me.lbSubmissions.TabIndex = 0
        '
        'lblSelectedInstName
        '
        Me.lblSelectedInstName.Location = New System.Drawing.Point(12, 200)
        Me.lblSelectedInstName.Name = "lblSelectedInstName"
        Me.lblSelectedInstName.Size = New System.Drawing.Size(151, 28)
        Me.lblSelectedInstName.TabIndex = 8
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(170, 23)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(70, 25)
        Me.btnNew.TabIndex = 1
        Me.btnNew.Text = "&New"
        '
        'btnOpen
        '
        Me.btnOpen.Enabled = False
        Me.btnOpen.Location = New System.Drawing.Point(170, 52)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(70, 25)
        Me.btnOpen.TabIndex = 2
        Me.btnOpen.Text = "&Open"
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.Location = New System.Drawing.Point(170, 81)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(70, 25)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(170, 110)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(70, 25)
        Me.btnImport.TabIndex = 4
        Me.btnImport.Text = "&Import"
        '
        'btnAdvanced
        '
        Me.btnAdvanced.Location = New System.Drawing.Point(170, 139)
        Me.btnAdvanced.Name = "btnAdvanced"
        Me.btnAdvanced.Size = New System.Drawing.Size(70, 25)
        Me.btnAdvanced.TabIndex = 5
        Me.btnAdvanced.Text = "&Advanced"
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(170, 168)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(70, 25)
        Me.btnHelp.TabIndex = 6
        Me.btnHelp.Text = "&Help"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(170, 197)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(70, 25)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "E&xit"
        '
        'frmSubmissionManager
        '
        ' AutoScaleDimensions are set by the program's designer for this form: setting them here too
        ' would scale the controls twice where the font differs from the designer's.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(252, 280)
        Me.Controls.Add(Me.lbSubmissions)
        Me.Controls.Add(Me.lblSelectedInstName)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnAdvanced)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSubmissionManager"
        Me.ShowInTaskbar = False
        Me.Text = "Submission Manager"
        Me.ResumeLayout(False)

    End Sub
    Protected Friend WithEvents lbSubmissions As System.Windows.Forms.ListBox
    Protected Friend WithEvents lblSelectedInstName As System.Windows.Forms.Label
    Protected Friend WithEvents btnNew As System.Windows.Forms.Button
    Protected Friend WithEvents btnOpen As System.Windows.Forms.Button
    Protected Friend WithEvents btnDelete As System.Windows.Forms.Button
    Protected Friend WithEvents btnImport As System.Windows.Forms.Button
    Protected Friend WithEvents btnAdvanced As System.Windows.Forms.Button
    Protected Friend WithEvents btnHelp As System.Windows.Forms.Button
    Protected Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
