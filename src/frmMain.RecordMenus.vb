' Routes the main form's buttons and menu items to the child forms that edit assessment areas, the
' transmittal and submission, community development and consortium records, and the regular loan
' categories, and to the export, import and batch edit dialogs. Record handlers share state on the
' form: the global mode (adding, updating or deleting), tempMode, and loanType. Each sets these
' before calling openChild and showing the child, so the values are in place when the child form
' opens. Modal dialogs usually hide panelMain and disable menuMain until ShowDialog returns.
' blnBranch limits which features a branch site can reach.
Imports System.IO
Imports System.data.SqlServerCe
Imports COMMON.COMMON
Imports COMMON.classDESApp
Imports COMMON.classDESApp.UserMode
Imports COMMON.Extensions
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.Viewer.Win


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Picks the hint from the hovered control's Name, read by late binding on the Object sender. A
    ''' sender whose name matches no case keeps the previous text, but txtInfo is still made
    ''' visible.
    ''' </summary>
    Private Sub btnMouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.MouseEnter, btnAssessment.MouseEnter, btnTransmittal.MouseEnter, btnMotor.MouseEnter, btnMisc.MouseEnter, btnHome.MouseEnter, btnCredit.MouseEnter, btnUnsecured.MouseEnter, btnSecured.MouseEnter, btnOther.MouseEnter, btnBusiness.MouseEnter, btnFarm.MouseEnter, btnCommunity.MouseEnter, btnConsortium.MouseEnter, btnImport.MouseEnter, btnBatchEdit.MouseEnter, btnAsmtRpt.MouseEnter, btnBorrowerReport.MouseEnter, btnCompSumReport.MouseEnter, btnDataRpt.MouseEnter, btnErrorRpt.MouseEnter, btnHelp.MouseEnter, btnIRS.MouseEnter, btnRevenueRpt.MouseEnter, btnSubListRpt.MouseEnter, btnSubStatusRpt.MouseEnter, btnTractIncomeReport.MouseEnter, btnExit.MouseEnter
        Dim btntag = sender.Name
        Select Case btntag
            Case "btnAsmtRpt"
                Me.txtInfo.Text = "Print the Inside/Outside of Assessment Area Report"
            Case "btnAssessment"
                Me.txtInfo.Text = "Work with Assessment Areas"
            Case "btnBusiness"
                Me.txtInfo.Text = "Work with Small Business Loans"
            Case "btnBatchEdit"
                Me.txtInfo.Text = "Edit the submission for errors and/or warnings"
            Case "btnBorrowerReport"
                Me.txtInfo.Text = "Print the Borrower Income Report"
            Case "btnCommunity"
                Me.txtInfo.Text = "Work with the Community Development record"
            Case "btnCompSumReport"
                Me.txtInfo.Text = "Print the Composite Summary Report"
            Case "btnConsortium"
                Me.txtInfo.Text = "Work with the Third Party/Consortium record"
            Case "btnCredit"
                Me.txtInfo.Text = "Work with Credit Card Consumer Loans"
            Case "btnDataRpt"
                Me.txtInfo.Text = "Print the Data Listing Report"
            Case "btnErrorRpt"
                Me.txtInfo.Text = "Print the Error Report"
            Case "btnExit"
                Me.txtInfo.Text = "Exit the CRA System"
            Case "btnExport"
                Me.txtInfo.Text = "Submit or Export CRA data to the Federal Reserve Board or for other purposes"
            Case "btnFarm"
                Me.txtInfo.Text = "Work with Small Farm Loans"
            Case "btnHelp"
                Me.txtInfo.Text = "Display CRA help information"
            Case "btnHome"
                Me.txtInfo.Text = "Work with Home Equity Consumer Loans"
            Case "btnImport"
                Me.txtInfo.Text = "Import CRA data from external sources"
            Case "btnIRS"
                Me.txtInfo.Text = "Print the Institution Register Summary Report"
            Case "btnMisc"
                Me.txtInfo.Text = "Work with Miscellaneous Loans"
            Case "btnMotor"
                Me.txtInfo.Text = "Work with Motor Vehicle Consumer Loans"
            Case "btnOther"
                Me.txtInfo.Text = "Work with Other Lines/Loans for Small Business Purposes"
            Case "btnRevenueRpt"
                Me.txtInfo.Text = "Print the Business/Farm Revenue Report"
            Case "btnSecured"
                Me.txtInfo.Text = "Work with Other Secured Consumer Loans"
            Case "btnSubListRpt"
                Me.txtInfo.Text = "Print the Submission Listing Report"
            Case "btnSubStatusRpt"
                Me.txtInfo.Text = "Print the Submission Status Report"
            Case "btnTractIncomeReport"
                Me.txtInfo.Text = "Print the Tract Income Report"
            Case "btnTransmittal"
                Me.txtInfo.Text = "Work with the current submission's Transmittal Sheet or create a new submission"
            Case "btnUnsecured"
                Me.txtInfo.Text = "Work with Other Unsecured Consumer Loans"
        End Select

        ' The hint is shown only after its text is set. btnMouseLeave undoes both steps, so the
        ' box is visible only while the pointer is over one of the listed buttons.
        txtInfo.Visible = True

    End Sub

    Private Sub btnMouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.MouseLeave, btnAssessment.MouseLeave, btnTransmittal.MouseLeave, btnMotor.MouseLeave, btnMisc.MouseLeave, btnHome.MouseLeave, btnCredit.MouseLeave, btnUnsecured.MouseLeave, btnSecured.MouseLeave, btnOther.MouseLeave, btnBusiness.MouseLeave, btnFarm.MouseLeave, btnCommunity.MouseLeave, btnConsortium.MouseLeave, btnImport.MouseLeave, btnBatchEdit.MouseLeave, btnAsmtRpt.MouseLeave, btnBorrowerReport.MouseLeave, btnCompSumReport.MouseLeave, btnDataRpt.MouseLeave, btnErrorRpt.MouseLeave, btnHelp.MouseLeave, btnIRS.MouseLeave, btnRevenueRpt.MouseLeave, btnSubListRpt.MouseLeave, btnSubStatusRpt.MouseLeave, btnTractIncomeReport.MouseLeave, btnExit.MouseLeave
        ' The text is cleared as well as hidden, so a stale hint cannot appear if txtInfo is shown
        ' some other way.
        Me.txtInfo.Text = ""
        txtInfo.Visible = False
    End Sub


    ''' <summary>
    ''' The button and the menu item share this handler. ShowDialog blocks, so panelMain comes back
    ''' only after the batch edit dialog closes.
    ''' </summary>
    Private Sub btnBatchEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatchEdit.Click, miBatchEdit.Click

        Me.panelMain.Visible = False

        frmBatchEdit.ShowDialog()

        Me.panelMain.Visible = True

    End Sub

    Private Sub btnAssessment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssessment.Click

        ' A branch site gets branchError and returns before openChild, so the assessment area form
        ' never opens. The button leaves mode alone and uses whatever the option buttons last set.
        If blnBranch Then
            Call branchError()
            Exit Sub

        End If

        Call openChild()

        frmAA.Show()

    End Sub

    Private Sub miAsmtAreaAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAsmtAreaAdd.Click

        ' The mode in effect before the menu choice is kept in tempMode, then replaced with adding
        ' for the child form. The update and delete items below follow the same pattern.
        Me.tempMode = mode
        mode = adding

        Call openChild()

        frmAA.Show()

    End Sub

    Private Sub miAsmtAreaUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAsmtAreaUpdate.Click

        Me.tempMode = mode
        mode = updating

        Call openChild()

        frmAA.Show()

    End Sub

    Private Sub miAsmtAreaDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAsmtAreaDelete.Click

        Me.tempMode = mode
        mode = deleting

        Call openChild()

        frmAA.Show()

    End Sub

    ''' <summary>
    ''' One handler serves all three radio buttons and runs for the button being unchecked too; the
    ''' mode comes from whichever one is checked at that moment. If none is checked, mode stays as
    ''' it was. Unlike the menu handlers, tempMode is set equal to mode here, so after a radio
    ''' choice the two agree.
    ''' </summary>
    Private Sub optAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDelete.CheckedChanged, optUpdate.CheckedChanged, optAdd.CheckedChanged
        If Me.optAdd.Checked = True Then
            mode = adding
        ElseIf Me.optUpdate.Checked = True Then
            mode = updating
        ElseIf Me.optDelete.Checked = True Then
            mode = deleting

        End If

        Me.tempMode = mode


    End Sub

    Private Sub Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click, miExit.Click
        Me.Close()
    End Sub

    Private Sub miConfigOpts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miConfigOpts.Click

        ' The options dialog is modal, so the menu states below are set only after it closes,
        ' based on blnBranch at that point.
        Dim frmconfig As New COMMON.frmConfigOptions

        frmconfig.Text = "CRA " & frmconfig.Text

        frmconfig.ShowDialog()

        ' Head office: export, assessment area, community development, consortium and the
        ' area-based reports are enabled, and home-office export is disabled. The title names the
        ' full system.
        If Not blnBranch Then
            miExportPostal.Enabled = True
            miExportEmail.Enabled = True
            miWebService.Enabled = True
            miHomeOffice.Enabled = False
            miAsmtArea.Enabled = True
            miCommDevLoans.Enabled = True
            miConsortiumLoans.Enabled = True
            miInVsOutRpt.Enabled = True
            miTractRpt.Enabled = True
            miBorrowerRpt.Enabled = True
            miBusFarmRpt.Enabled = True
            miImportExternal.Enabled = True
            miImportBranch.Enabled = True
            Me.Text = "CRA Data Entry System"
        Else

            ' Branch site: the same items are reversed, except miImportExternal, which stays
            ' enabled in both modes, and miImportBranch, which is enabled only for head office.
            miExportPostal.Enabled = False
            miExportEmail.Enabled = False
            miWebService.Enabled = False
            miHomeOffice.Enabled = True
            miAsmtArea.Enabled = False
            miCommDevLoans.Enabled = False
            miConsortiumLoans.Enabled = False
            miInVsOutRpt.Enabled = False
            miTractRpt.Enabled = False
            miBorrowerRpt.Enabled = False
            miBusFarmRpt.Enabled = False
            miImportExternal.Enabled = True
            miImportBranch.Enabled = False
            Me.Text = "CRA Branch Site Data Entry System"
        End If
    End Sub

    Private Sub miOtherPurposes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miOtherPurposes.Click
        ' ShowDialog(Me) makes the main form the owner, so CenterParent centres the dialog on it.
        ' The panel is hidden and the menu disabled so nothing else can be started until the
        ' dialog returns.
        frmExportOther.StartPosition = FormStartPosition.CenterParent
        Me.panelMain.Visible = False
        Me.menuMain.Enabled = False
        frmExportOther.ShowDialog(Me)
        Me.panelMain.Visible = True
        Me.menuMain.Enabled = True
    End Sub

    Private Sub miExportPostal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExportPostal.Click
        frmExportCRA.StartPosition = FormStartPosition.CenterParent

        Me.panelMain.Visible = False
        Me.menuMain.Enabled = False
        frmExportCRA.ShowDialog(Me)
        Me.panelMain.Visible = True
        Me.menuMain.Enabled = True

    End Sub

    ''' <summary>
    ''' Home-office export for branch sites, shown modally with the main panel hidden and the menu
    ''' disabled until it closes.
    ''' </summary>
    Private Sub miHomeOffice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miHomeOffice.Click

        frmExportCRA.StartPosition = FormStartPosition.CenterParent

        Me.panelMain.Visible = False
        Me.menuMain.Enabled = False
        frmExportHome.ShowDialog(Me)
        Me.panelMain.Visible = True
        Me.menuMain.Enabled = True

    End Sub

    ''' <summary>
    ''' Internet export, with the same hide-and-disable pattern around the modal dialog.
    ''' </summary>
    Private Sub miExportEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExportEmail.Click
        frmExportCRA.StartPosition = FormStartPosition.CenterParent

        Me.panelMain.Visible = False
        Me.menuMain.Enabled = False
        frmExportInternet.ShowDialog(Me)
        Me.panelMain.Visible = True
        Me.menuMain.Enabled = True

    End Sub

    ''' <summary>
    ''' The web service information dialog is modal but leaves panelMain and menuMain as they are.
    ''' </summary>
    Private Sub miWebService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miWebService.Click
        frmExportCRA.StartPosition = FormStartPosition.CenterParent

        frmExportWebServiceInfo.ShowDialog(Me)
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' A branch site gets the export options dialog and returns. Otherwise the submission
        ' checklist dialog is shown.
        If blnBranch Then
            frmExportOptions.ShowDialog(Me)
            Exit Sub

        End If
        frmExportSubChklst.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' External import, with the panel hidden and the menu disabled while the modal dialog runs.
    ''' </summary>
    Private Sub miImportExternal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miImportExternal.Click
        frmExportCRA.StartPosition = FormStartPosition.CenterParent

        Me.panelMain.Visible = False
        Me.menuMain.Enabled = False
        frmImportExternal.ShowDialog(Me)
        Me.panelMain.Visible = True
        Me.menuMain.Enabled = True
    End Sub

    ''' <summary>
    ''' What happens depends on the shared mode. Adding asks whether to start a new submission,
    ''' offering a backup first if the current one changed. Updating opens the transmittal form
    ''' directly. Deleting confirms and then checks that the data file is gone.
    ''' </summary>
    Private Sub btnTransmittal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransmittal.Click

        Dim strFile As String


        If mode = adding Then
            'if you are going to add a sub determine if you want to add transmittal
            'if not go to transmittal screen else start with new submission instructions

            Me.panelMain.Visible = False

            ' Cancelling this dialog skips the backup and the transmittal form, and only restores
            ' panelMain.
            If frmDialogNewTransmittal.ShowDialog() = DialogResult.OK Then

                If subChanged Then
                    If MessageBox.Show("Before continuing with this process, the submission that was just" & System.Environment.NewLine & _
                        "modified should be backed up.  The time required to back up may" & System.Environment.NewLine & _
                        "vary depending on the size of the submission.  Click OK to perform" & System.Environment.NewLine & _
                        "the backup.  If you don't want to perform the back up at this time," & System.Environment.NewLine & _
                        "click Cancel.", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.OK Then

                        ' The backup file name is RID, agencyCode and year joined by hyphens. For
                        ' example, RID 42 with agency code 3 gives "42-3-" followed by the year.
                        strFile = submission.Transmittal.RID & "-" & submission.Transmittal.agencyCode & "-" & submission.Transmittal.year

                        ' When strAutoBack is "NB", the backup dialog is skipped, but subChanged
                        ' is still cleared below because the user clicked OK.
                        If strAutoBack <> "NB" Then
                            Dim frmBack As New COMMON.frmAutobackWorking
                            frmBack.selectFile = strFile
                            'forces frmAutoBackWorking to display in the centre of the main form
                            frmBack.StartPosition = FormStartPosition.CenterParent
                            frmBack.ShowDialog(Me)
                        End If

                        ' subChanged is cleared only when the warning was accepted. If the user
                        ' cancels, it stays True and the warning appears again next time.
                        subChanged = False
                    End If
                End If

                ' The transmittal form opens whether or not the backup was accepted.
                Call openChild()

                frmTransmittal.Show()

            Else
                Me.panelMain.Visible = True
            End If

        ElseIf mode = updating Then
            ' Update mode needs no confirmation or backup, so the form opens directly.
            Call openChild()

            frmTransmittal.Show()

        ElseIf mode = deleting Then
            Me.panelMain.Visible = False

            ' The file name comes from the loaded submission before the delete dialog runs. It is
            ' needed afterwards to check for the data file.
            strFile = submission.Transmittal.RID & "-" & submission.Transmittal.agencyCode & "-" & submission.Transmittal.year

            If frmDeleteSubmission.ShowDialog() = DialogResult.OK Then


                ' Success is judged only by the .sdf file no longer existing under the relative
                ' data folder, which resolves against the current working directory.
                If Not File.Exists("data/" & strFile & ".sdf") Then
                    ' subChanged is cleared so no backup is offered for a submission that no
                    ' longer exists. The submission is then unloaded before another can be chosen.
                    subChanged = False
                    'code to unload current submission before getting another
                    submission.UnloadSubmission()

                    If MessageBox.Show("Submission was deleted successfully." & System.Environment.NewLine & System.Environment.NewLine & _
                       "Click OK to open another submission or Cancel to exit the system.", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.OK Then

                        ' OK opens the submission manager centred on this form. Cancel closes the
                        ' main form.
                        frmSubmissionManager.StartPosition = FormStartPosition.CenterParent
                        frmSubmissionManager.ShowDialog(Me)
                    Else
                        Me.Close()

                    End If

                Else
                    ' If the file is still there after the dialog returned OK, the delete is
                    ' reported as failed and the application's main form closes.
                    MessageBox.Show("Error in delete", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()

                End If

            Else : Me.panelMain.Visible = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' The menu path saves the old mode in tempMode and opens the transmittal form in update mode,
    ''' skipping the button's mode checks.
    ''' </summary>
    Private Sub miUpdateTransmittal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miUpdateTransmittal.Click

        Me.tempMode = mode
        mode = updating

        Call openChild()

        frmTransmittal.Show()

    End Sub

    ''' <summary>
    ''' Repeats the deleting branch of btnTransmittal_Click, but also forces mode to deleting first.
    ''' Both copies must stay in step if the delete flow changes.
    ''' </summary>
    Private Sub miDeleteSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDeleteSub.Click

        Dim strFile As String

        Me.tempMode = mode
        mode = deleting

        Me.panelMain.Visible = False

        ' The name is built from the still-loaded submission, before frmDeleteSubmission runs.
        strFile = submission.Transmittal.RID & "-" & submission.Transmittal.agencyCode & "-" & submission.Transmittal.year

        If frmDeleteSubmission.ShowDialog() = DialogResult.OK Then

            ' Deletion counts as successful only if data/<name>.sdf is gone after OK.
            If Not File.Exists("data/" & strFile & ".sdf") Then
                subChanged = False
                'code to unload current submission before getting another
                submission.UnloadSubmission()

                If MessageBox.Show("Submission was deleted successfully." & System.Environment.NewLine & System.Environment.NewLine & _
                   "Click OK to open another submission or Cancel to exit the system.", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.OK Then

                    frmSubmissionManager.StartPosition = FormStartPosition.CenterParent
                    frmSubmissionManager.ShowDialog(Me)
                Else
                    Me.Close()

                End If

            Else
                ' The file still exists, so the delete is reported as failed and the main form
                ' closes.
                MessageBox.Show("Error in delete", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()

            End If

        Else : Me.panelMain.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Branch sites are refused before anything opens. loanType is 10 for btnCommunity and 11 for
    ''' any other sender, which here can only be btnConsortium. It is set after openChild but before
    ''' Show, so frmCDloan sees the right type.
    ''' </summary>
    Private Sub commLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommunity.Click, btnConsortium.Click
        If blnBranch Then
            Call branchError()
            Exit Sub

        End If
        Call openChild()
        If sender.name = "btnCommunity" Then
            loanType = 10
        Else : loanType = 11

        End If

        frmCDloan.Show()

    End Sub

    ''' <summary>
    ''' Unlike the buttons, these menu handlers do not check blnBranch. In branch mode their parent
    ''' menus are disabled by miConfigOpts_Click. The name test gives 10 for community development
    ''' and 11 for consortium.
    ''' </summary>
    Private Sub miCompositeAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCommDevAdd.Click, miConsortiumAdd.Click

        Me.tempMode = mode
        mode = adding

        Call openChild()

        If sender.name = "miCommDevAdd" Then
            loanType = 10
        Else : loanType = 11

        End If

        frmCDloan.Show()


    End Sub

    Private Sub miCompositeUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCommDevUpdate.Click, miConsortiumUpdate.Click

        ' Same as the add handler, but with mode set to updating. The previous mode is kept in
        ' tempMode.
        Me.tempMode = mode
        mode = updating

        Call openChild()

        If sender.name = "miCommDevUpdate" Then
            loanType = 10
        Else : loanType = 11

        End If

        frmCDloan.Show()
    End Sub

    Private Sub miCommDevDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCommDevDelete.Click, miConsortiumDelete.Click

        ' Same as the add handler, but with mode set to deleting. Both the community development
        ' and consortium delete items come here.
        Me.tempMode = mode
        mode = deleting

        Call openChild()

        If sender.name = "miCommDevDelete" Then
            loanType = 10
        Else : loanType = 11

        End If

        frmCDloan.Show()
    End Sub

    Private Sub regLoan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btnBusiness.Click, btnFarm.Click, btnOther.Click, _
                                    btnMisc.Click, btnMotor.Click, btnHome.Click, _
                                    btnCredit.Click, btnSecured.Click, btnUnsecured.Click

        Call openChild()

        ' The codes do not follow button order; for example, btnMisc is 9 while btnHome is 4.
        ' These mappings must match the menu handlers below.
        Select Case sender.name
            Case "btnBusiness"
                loanType = 1
            Case "btnFarm"
                loanType = 2
            Case "btnOther"
                loanType = 3
            Case "btnMisc"
                loanType = 9
            Case "btnMotor"
                loanType = 5
            Case "btnHome"
                loanType = 4
            Case "btnCredit"
                loanType = 6
            Case "btnSecured"
                loanType = 7
            Case "btnUnsecured"
                loanType = 8
        End Select

        frmLoan.Show()

    End Sub

    ''' <summary>
    ''' Menu equivalent of regLoan_Click for adding. It saves the old mode in tempMode, forces
    ''' adding, and uses the same loanType codes keyed on the menu item names.
    ''' </summary>
    Private Sub miLoan_Add(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles _
                            miBusAdd.Click, _
                            miFarmAdd.Click, _
                            miOtherLinesAdd.Click, _
                            miMiscAdd.Click, _
                            miVehicleAdd.Click, _
                            miHomeAdd.Click, _
                            miCreditAdd.Click, _
                            miOtherSecAdd.Click, _
                            miOtherUnsecAdd.Click

        Me.tempMode = mode
        mode = adding

        Call openChild()

        ' Each menu name maps to the same code as its button, for example miHomeAdd to 4 and
        ' miMiscAdd to 9.
        Select Case sender.name
            Case "miBusAdd"
                loanType = 1
            Case "miFarmAdd"
                loanType = 2
            Case "miOtherLinesAdd"
                loanType = 3
            Case "miMiscAdd"
                loanType = 9
            Case "miVehicleAdd"
                loanType = 5
            Case "miHomeAdd"
                loanType = 4
            Case "miCreditAdd"
                loanType = 6
            Case "miOtherSecAdd"
                loanType = 7
            Case "miOtherUnsecAdd"
                loanType = 8
        End Select

        frmLoan.Show()
    End Sub

    ''' <summary>
    ''' Update counterpart of miLoan_Add. The same mapping applies with mode set to updating before
    ''' frmLoan is shown.
    ''' </summary>
    Private Sub miLoan_Update(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles _
                            miBusUpdate.Click, _
                            miFarmUpdate.Click, _
                            miOtherLinesUpdate.Click, _
                            miMiscUpdate.Click, _
                            miVehicleUpdate.Click, _
                            miHomeUpdate.Click, _
                            miCreditUpdate.Click, _
                            miOtherSecUpdate.Click, _
                            miOtherUnsecUpdate.Click

        Me.tempMode = mode
        mode = updating

        Call openChild()

        ' Any name not listed leaves loanType at its previous value, so frmLoan would open with
        ' the last loan type used.
        Select Case sender.name
            Case "miBusUpdate"
                loanType = 1
            Case "miFarmUpdate"
                loanType = 2
            Case "miOtherLinesUpdate"
                loanType = 3
            Case "miMiscUpdate"
                loanType = 9
            Case "miVehicleUpdate"
                loanType = 5
            Case "miHomeUpdate"
                loanType = 4
            Case "miCreditUpdate"
                loanType = 6
            Case "miOtherSecUpdate"
                loanType = 7
            Case "miOtherUnsecUpdate"
                loanType = 8
        End Select

        frmLoan.Show()
    End Sub



End Class
