''' <summary>
''' Shows an information step before web submission. Continue hides this form, hides the main panel
''' and disables the main menu while the export form runs modally, then restores both and closes.
''' Cancel just closes the form.
''' </summary>
Public Class frmExportWebServiceInfo

    Private Sub frmExportWebServiceInfo_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        btnContinue.Focus()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        Me.Hide()
        My.Forms.frmExportWebService.StartPosition = FormStartPosition.CenterParent
        My.Forms.frmMain.panelMain.Visible = False
        My.Forms.frmMain.menuMain.Enabled = False
        My.Forms.frmExportWebService.ShowDialog(Me)
        My.Forms.frmMain.panelMain.Visible = True
        My.Forms.frmMain.menuMain.Enabled = True
        Me.Close()
    End Sub

End Class
