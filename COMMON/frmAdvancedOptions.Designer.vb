<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdvancedOptions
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
        Me.grpAddFile = New System.Windows.Forms.GroupBox
        Me.lblAddFile = New System.Windows.Forms.Label
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dlgFile = New System.Windows.Forms.OpenFileDialog
        Me.grpAddFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpAddFile
        '
        Me.grpAddFile.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblAddFile, Me.txtFile, Me.btnBrowse})
        Me.grpAddFile.Location = New System.Drawing.Point(12, 12)
        Me.grpAddFile.Name = "grpAddFile"
        Me.grpAddFile.Size = New System.Drawing.Size(420, 85)
        Me.grpAddFile.TabIndex = 0
        Me.grpAddFile.TabStop = False
        Me.grpAddFile.Text = "Add a Submission File"
        '
        'lblAddFile
        '
        Me.lblAddFile.Location = New System.Drawing.Point(10, 18)
        Me.lblAddFile.Name = "lblAddFile"
        Me.lblAddFile.Size = New System.Drawing.Size(400, 28)
        Me.lblAddFile.Text = "Copies a submission file (RID-agency-year.sdf), for instance one kept from another" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "computer, into the submission list."
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(10, 52)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(355, 20)
        Me.txtFile.TabIndex = 0
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(371, 51)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(35, 22)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "..."
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(276, 107)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 28)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(357, 107)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'dlgFile
        '
        Me.dlgFile.Filter = "Submission files (*.sdf)|*.sdf"
        '
        'frmAdvancedOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(444, 147)
        Me.Controls.Add(Me.grpAddFile)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdvancedOptions"
        Me.ShowInTaskbar = False
        Me.Text = "Advanced Options"
        Me.grpAddFile.ResumeLayout(False)
        Me.grpAddFile.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpAddFile As System.Windows.Forms.GroupBox
    Friend WithEvents lblAddFile As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dlgFile As System.Windows.Forms.OpenFileDialog
End Class
