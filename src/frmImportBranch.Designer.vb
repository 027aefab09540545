<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportBranch
    Inherits COMMON.frmImport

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
        Me.grpTgtFile.SuspendLayout()
        Me.grpAuditTrail.SuspendLayout()
        Me.grpImportOptions.SuspendLayout()
        Me.grpCurSub.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpImportOptions
        '
        Me.grpImportOptions.AutoSize = True
        Me.grpImportOptions.Size = New System.Drawing.Size(331, 436)
        '
        'grpCurSub
        '
        Me.grpCurSub.AutoSize = True
        Me.grpCurSub.Size = New System.Drawing.Size(304, 122)
        '
        'frmImportBranch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(468, 451)
        Me.Name = "frmImportBranch"
        Me.Text = "Import from Branch Site"
        Me.grpTgtFile.ResumeLayout(False)
        Me.grpTgtFile.PerformLayout()
        Me.grpAuditTrail.ResumeLayout(False)
        Me.grpAuditTrail.PerformLayout()
        Me.grpImportOptions.ResumeLayout(False)
        Me.grpImportOptions.PerformLayout()
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
