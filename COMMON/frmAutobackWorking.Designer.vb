<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutobackWorking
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
        Me.lblWorking = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblWorking
        '
        Me.lblWorking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWorking.Name = "lblWorking"
        Me.lblWorking.TabIndex = 0
        Me.lblWorking.Text = "Backing up the submission.  Please wait..."
        Me.lblWorking.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAutobackWorking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 80)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblWorking)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmAutobackWorking"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Automatic Backup"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWorking As System.Windows.Forms.Label
End Class
