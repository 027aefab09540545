<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindLoan
    Inherits COMMON.frmFind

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

    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpFind.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtLoanNumber
        '
        Me.txtLoanNumber.Location = New System.Drawing.Point(107, 25)
        Me.txtLoanNumber.Size = New System.Drawing.Size(175, 20)
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(401, 106)
        '
        'btnFrontPage
        '
        Me.btnFrontPage.Location = New System.Drawing.Point(401, 61)
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(401, 15)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CRADES.chm"
        '
        'frmFindLoan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(499, 183)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmFindLoan"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.grpFind.ResumeLayout(False)
        Me.grpFind.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
