<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransmittal
    Inherits COMMON.frmTransmittal

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransmittal))
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.grpRespAddress.SuspendLayout()
        Me.grpContactInfo.SuspendLayout()
        Me.grpRespInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'ddlAgencyCode
        '
        Me.ddlAgencyCode.DisplayMember = "Display"
        Me.ddlAgencyCode.ValueMember = "Id"
        '
        'lblStatus
        '
        Me.lblStatus.Text = "New"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CRADES.chm"
        '
        'frmTransmittal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(700, 445)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmTransmittal"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.grpRespAddress.ResumeLayout(False)
        Me.grpRespAddress.PerformLayout()
        Me.grpContactInfo.ResumeLayout(False)
        Me.grpContactInfo.PerformLayout()
        Me.grpRespInfo.ResumeLayout(False)
        Me.grpRespInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
