' Lets the user choose between an external import and a branch import, then opens the matching
' import dialog modally over this form. The branch choice can be picked only when
' classDESApp.blnBranch is False. When a submission transmittal is already loaded, the main
' window's panel is hidden and its menu disabled while the chosen dialog is open. Both are
' restored when the dialog returns, and the options form then closes itself.
Imports COMMON
Public Class frmImportOptions

    Private Sub frmImportOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The branch option is enabled only when classDESApp.blnBranch is False.
        If classDESApp.blnBranch = False Then
            optBranch.Enabled = True
        Else
            optBranch.Enabled = False
        End If

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        If classDESApp.submission.Transmittal Is Nothing Then
            ' Select Case True runs the first case whose option is checked. If neither option is
            ' checked, nothing runs and this form stays open.
            Select Case True
                Case optExternal.Checked
                    frmExportCRA.StartPosition = FormStartPosition.CenterParent
                    frmImportExternal.ShowDialog(Me)
                    Me.Close()
                Case optBranch.Checked
                    frmExportCRA.StartPosition = FormStartPosition.CenterParent
                    frmImportBranch.ShowDialog(Me)
                    Me.Close()
            End Select
        Else
            ' With a transmittal loaded, the main panel and menu stay unavailable until ShowDialog
            ' returns, and are then re-enabled before this form closes.
            Select Case True
                Case optExternal.Checked
                    frmExportCRA.StartPosition = FormStartPosition.CenterParent
                    frmMain.panelMain.Visible = False
                    frmMain.menuMain.Enabled = False
                    frmImportExternal.ShowDialog(Me)
                    frmMain.panelMain.Visible = True
                    frmMain.menuMain.Enabled = True
                    Me.Close()
                Case optBranch.Checked
                    frmExportCRA.StartPosition = FormStartPosition.CenterParent
                    frmMain.panelMain.Visible = False
                    frmMain.menuMain.Enabled = False
                    frmImportBranch.ShowDialog(Me)
                    frmMain.panelMain.Visible = True
                    frmMain.menuMain.Enabled = True
                    Me.Close()
            End Select
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        ' Opens the Importing topic of CRADES.chm, which is looked up in the application's startup
        ' folder.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Importing.htm")

    End Sub
End Class
