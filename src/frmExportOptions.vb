''' <summary>
''' A dialog that lets the user pick an export route and then opens the matching export form
''' modally. Load enables a different set of options depending on COMMON.classDESApp.blnBranch and
''' preselects one of them. The OK handler branches on whichever option is checked and closes this
''' form once the chosen export dialog returns.
''' </summary>
Public Class frmExportOptions
    Private Sub frmExportOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When blnBranch is False, optHome is disabled and optWebService is preselected. Otherwise
        ' only optHome of these four is enabled and optOther is preselected, so the default choice
        ' is never a disabled option.
        If COMMON.classDESApp.blnBranch = False Then
            optCRA.Enabled = True
            optEmail.Enabled = True
            optWebService.Enabled = True
            optHome.Enabled = False
            optWebService.Checked = True
        Else
            optCRA.Enabled = False
            optEmail.Enabled = False
            optWebService.Enabled = False
            optHome.Enabled = True
            optOther.Checked = True
        End If
    End Sub

    Private Sub frmExportOptions_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus is set on Shown because a control cannot take focus before its form is visible.
        btnOk.Focus()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim blnBalancing As Boolean

        ' blnBalancing stays False, so each branch hides frmMain's panel and disables its menu
        ' during the modal export, then makes them visible and enabled again whatever their
        ' earlier state.
        blnBalancing = False

        ' Only the first Case whose option is checked runs. If none is checked, nothing happens
        ' and this form stays open.
        Select Case True
            Case optCRA.Checked
                'Export for Federal Reserve Board
                Me.Hide()
                frmExportCRA.StartPosition = FormStartPosition.CenterParent
                frmMain.panelMain.Visible = blnBalancing
                frmMain.menuMain.Enabled = blnBalancing
                frmExportCRA.ShowDialog(Me)
                frmMain.panelMain.Visible = Not blnBalancing
                frmMain.menuMain.Enabled = Not blnBalancing
                Me.Close()
            Case optEmail.Checked
                'Export to Federal Reserve Board via Email
                Me.Hide()
                frmExportInternet.StartPosition = FormStartPosition.CenterParent
                frmMain.panelMain.Visible = blnBalancing
                frmMain.menuMain.Enabled = blnBalancing
                frmExportInternet.ShowDialog(Me)
                frmMain.panelMain.Visible = Not blnBalancing
                frmMain.menuMain.Enabled = Not blnBalancing
                Me.Close()
            Case optOther.Checked
                'Export for Other Purposes
                Me.Hide()
                frmExportOther.StartPosition = FormStartPosition.CenterParent
                frmMain.panelMain.Visible = blnBalancing
                frmMain.menuMain.Enabled = blnBalancing
                frmExportOther.ShowDialog(Me)
                frmMain.panelMain.Visible = Not blnBalancing
                frmMain.menuMain.Enabled = Not blnBalancing
                Me.Close()
            Case optHome.Checked
                'Export to Home Office - Multi-Branch Banks
                Me.Hide()
                frmExportHome.StartPosition = FormStartPosition.CenterParent
                frmMain.panelMain.Visible = blnBalancing
                frmMain.menuMain.Enabled = blnBalancing
                frmExportHome.ShowDialog(Me)
                frmMain.panelMain.Visible = Not blnBalancing
                frmMain.menuMain.Enabled = Not blnBalancing
                Me.Close()
            Case optWebService.Checked
                'Submit to Federal Reserve Board via Web Service
                frmExportWebServiceInfo.ShowDialog()
                Me.Close()
        End Select
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the exporting topic from the help file in the application's startup folder.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Exporting.htm")
    End Sub

End Class
