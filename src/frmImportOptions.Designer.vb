<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportOptions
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
        Me.btnOk = New System.Windows.Forms.Button
        Me.grpImOpts = New System.Windows.Forms.GroupBox
        Me.optBranch = New System.Windows.Forms.RadioButton
        Me.optExternal = New System.Windows.Forms.RadioButton
        Me.grpImOpts.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(184, 153)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(118, 42)
        Me.btnHelp.TabIndex = 7
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(184, 90)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(118, 42)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(184, 29)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(118, 42)
        Me.btnOk.TabIndex = 5
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'grpImOpts
        '
        Me.grpImOpts.Controls.Add(Me.optBranch)
        Me.grpImOpts.Controls.Add(Me.optExternal)
        Me.grpImOpts.Location = New System.Drawing.Point(11, 13)
        Me.grpImOpts.Name = "grpImOpts"
        Me.grpImOpts.Size = New System.Drawing.Size(153, 119)
        Me.grpImOpts.TabIndex = 4
        Me.grpImOpts.TabStop = False
        Me.grpImOpts.Text = "Select import option..."
        '
        'optBranch
        '
        Me.optBranch.AutoSize = True
        Me.optBranch.Location = New System.Drawing.Point(19, 77)
        Me.optBranch.Name = "optBranch"
        Me.optBranch.Size = New System.Drawing.Size(106, 17)
        Me.optBranch.TabIndex = 1
        Me.optBranch.Text = "From Branch Site"
        Me.optBranch.UseVisualStyleBackColor = True
        '
        'optExternal
        '
        Me.optExternal.AutoSize = True
        Me.optExternal.Checked = True
        Me.optExternal.Location = New System.Drawing.Point(19, 41)
        Me.optExternal.Name = "optExternal"
        Me.optExternal.Size = New System.Drawing.Size(108, 17)
        Me.optExternal.TabIndex = 0
        Me.optExternal.TabStop = True
        Me.optExternal.Text = "From External File"
        Me.optExternal.UseVisualStyleBackColor = True
        '
        'frmImportOptions
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(304, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.grpImOpts)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import Options"
        Me.grpImOpts.ResumeLayout(False)
        Me.grpImOpts.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents grpImOpts As System.Windows.Forms.GroupBox
    Friend WithEvents optBranch As System.Windows.Forms.RadioButton
    Friend WithEvents optExternal As System.Windows.Forms.RadioButton
End Class
