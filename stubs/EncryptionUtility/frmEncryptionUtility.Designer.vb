<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEncryptionUtility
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
        Me.lblStandIn = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblStandIn
        '
        Me.lblStandIn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStandIn.Name = "lblStandIn"
        Me.lblStandIn.TabIndex = 0
        Me.lblStandIn.Text = "This is a stand-in for the Encryption Utility, a separate Windows program that is not available here."
        Me.lblStandIn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmEncryptionUtility
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 120)
        Me.Controls.Add(Me.lblStandIn)
        Me.Name = "frmEncryptionUtility"
        Me.Text = "Encryption Utility"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStandIn As System.Windows.Forms.Label
End Class
