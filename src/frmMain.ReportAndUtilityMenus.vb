' Menu and button handlers on the main form that open report dialogs, utility dialogs, help topics
' and outside programs. The loan-delete and new-transmittal handlers follow one pattern: save the
' current classDESApp.mode into tempMode, set a new mode, call openChild, then show a child form
' without blocking. The utility handlers hide panelMain, and sometimes disable menuMain, around a
' modal ShowDialog call, then restore them once it returns. Four report handlers stop early
' through branchError when classDESApp.blnBranch is set. The help items all open CRADES.chm from
' the startup folder at different topics.
Imports System
Imports System.Data.SqlServerCe
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports COMMON

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves nine delete menu items. The clicked item's Name chooses the numeric
    ''' loanType read by frmLoan. The codes do not follow menu order: for example, miHomeDelete
    ''' gives 4 and miVehicleDelete gives 5. The Delete mode and openChild are set up before frmLoan
    ''' is shown, so the form opens already in delete mode.
    ''' </summary>
    Private Sub miLoan_Delete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miVehicleDelete.Click, miOtherUnsecDelete.Click, miOtherLinesDelete.Click, miMiscDelete.Click, miHomeDelete.Click, miFarmDelete.Click, miCreditDelete.Click, miBusDelete.Click, miOtherSecDel.Click
        tempMode = classDESApp.mode
        classDESApp.mode = classDESApp.UserMode.Delete
        openChild()

        ' sender is typed Object, so reading .Name is late-bound and only compiles with Option
        ' Strict Off. A sender whose Name matches no case leaves loanType at whatever value it
        ' held before.
        Select Case sender.Name
            Case "miBusDelete"
                loanType = 1
            Case "miFarmDelete"
                loanType = 2
            Case "miOtherLinesDelete"
                loanType = 3
            Case "miMiscDelete"
                loanType = 9
            Case "miVehicleDelete"
                loanType = 5
            Case "miHomeDelete"
                loanType = 4
            Case "miCreditDelete"
                loanType = 6
            Case "miOtherSecDel"
                loanType = 7
            Case "miOtherUnsecDelete"
                loanType = 8
        End Select
        frmLoan.Show()
    End Sub


    ''' <summary>
    ''' If the user confirms the printer that is already the default, nothing changes. Otherwise the
    ''' chosen printer becomes the system default through SetDefaultPrinter.
    ''' </summary>
    Private Sub miPrintSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrintSetup.Click
        Dim PrinterName As String

        If printSetup.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If printSetup.PrinterSettings.IsDefaultPrinter Then
                Exit Sub
            End If
            PrinterName = printSetup.PrinterSettings.PrinterName
            ' Only TypeLoadException is swallowed, so that failure leaves the default printer as
            ' it was and shows no message. Any other exception still reaches the caller.
            Try : SetDefaultPrinter(PrinterName) : Catch ex As TypeLoadException : End Try
        End If

    End Sub


    ''' <summary>
    ''' Each report form is shown modally, so the main form cannot be used until the report dialog
    ''' closes.
    ''' </summary>
    Private Sub btnErrorRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miErrorRpt.Click, btnErrorRpt.Click
        frmErrReport.ShowDialog()
    End Sub


    Private Sub btnDataRpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miDataListingRpt.Click, btnDataRpt.Click
        frmDataListingReport.ShowDialog()
    End Sub


    Private Sub btnIRS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miIRS.Click, btnIRS.Click
        frmIRSreport.ShowDialog()

    End Sub

    Private Sub btnSubListRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubListRpt.Click, miSubListRpt.Click
        frmSubListingRpt.ShowDialog()
    End Sub


    Private Sub btnCompSumReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompSumReport.Click, miCompSumRpt.Click
        frmCompositeSummary.ShowDialog()
    End Sub


    Private Sub btnAsmtRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsmtRpt.Click, miInVsOutRpt.Click
        ' Branch installations cannot open this report. branchError runs and the handler returns
        ' before the dialog is created. The tract, borrower and revenue reports below use the same
        ' guard.
        If classDESApp.blnBranch Then
            branchError()
            Exit Sub
        End If
        frmInVsOutAA.ShowDialog()
    End Sub


    Private Sub btnTractIncomeReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTractIncomeReport.Click, miTractRpt.Click
        If classDESApp.blnBranch Then
            branchError()
            Exit Sub
        End If
        frmTractIncome.ShowDialog()

    End Sub


    Private Sub btnBorrowerReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrowerReport.Click, miBorrowerRpt.Click
        If classDESApp.blnBranch Then
            branchError()
            Exit Sub
        End If
        frmBorrowerIncome.ShowDialog()
    End Sub


    Private Sub btnRevenueRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevenueRpt.Click, miBusFarmRpt.Click
        If classDESApp.blnBranch Then
            branchError()
            Exit Sub
        End If
        frmRevenueReport.ShowDialog()
    End Sub


    Private Sub btnSubStatusRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubStatusRpt.Click, miSubStatusRpt.Click
        ' The user must confirm first because this report can take a long time on a large
        ' submission. Cancel returns to the main form without opening the report.
        If MessageBox.Show("The Submission Status report summarizes the records stored on the" & _
        Environment.NewLine + "database." & Environment.NewLine + Environment.NewLine + "The time required to generate this report may vary depending upon the" & _
        Environment.NewLine + "size of your submission.  If you do not want to generate this report, click" & _
        Environment.NewLine + "on the Cancel button to return to the Front Page.", _
             "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then

            frmSubStatusRpt.ShowDialog()
        End If

    End Sub


    Private Sub CopyAssessmentAreaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAssessmentAreaToolStripMenuItem.Click
        ' ShowDialog blocks, so the panel stays hidden for as long as the copy dialog is open. It
        ' comes back however the dialog is closed.
        panelMain.Visible = False

        frmCopyAA.ShowDialog()

        panelMain.Visible = True

    End Sub

    Private Sub BatchMSAMDChangeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchMSAMDChangeToolStripMenuItem.Click
        ' A new form instance is made for each click, so no values carry over from an earlier
        ' batch run.
        Dim batchMSA As New frmBatchMsa

        panelMain.Visible = False

        batchMSA.ShowDialog()

        panelMain.Visible = True
    End Sub

    Private Sub MoveLoanRecordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveLoanRecordsToolStripMenuItem.Click
        ' A move needs a second transmittal to receive the records. With exactly one submission
        ' the user is told so and nothing opens.
        If classDESApp.GetSubmissionList.Count = 1 Then
            MsgBox("Cannot move LAR records.  There is only one transmittal.")
            Exit Sub
        End If
        panelMain.Visible = False

        frmMoveLar.ShowDialog()

        panelMain.Visible = True
    End Sub

    Private Sub AboutCRAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutCRAToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub miNewSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNewSub.Click

        ' Add mode is set before the new-transmittal dialog appears. Any result other than OK
        ' restores the panel and opens no child form. OK goes on to open frmTransmittal without
        ' blocking.
        tempMode = classDESApp.mode
        classDESApp.mode = classDESApp.UserMode.Add
        panelMain.Visible = False
        If frmDialogNewTransmittal.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            panelMain.Visible = True
            Exit Sub
        End If

        openChild()
        frmTransmittal.Show()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click, btnHelp.Click

        ' The help file path comes from the startup folder, so CRADES.chm must sit next to the
        ' executable. The other help items open topics inside that same file.
        Help.ShowHelp(Me, Application.StartupPath + "\CRADES.chm", HelpNavigator.TableOfContents)
    End Sub

    Private Sub HowToUseHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToUseHelpToolStripMenuItem.Click
        Help.ShowHelp(Me, Application.StartupPath + "\CRADES.chm", HelpNavigator.Topic, "CRADES\Using_Help.htm")

    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        frmImportOptions.ShowDialog()
    End Sub

    Private Sub miImportBranch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miImportBranch.Click
        frmExportCRA.StartPosition = FormStartPosition.CenterParent
        ' Both the panel and the main menu are turned off while the import dialog runs with this
        ' form as owner. This stops menu commands from starting during an import. Both come back
        ' after the dialog closes.
        panelMain.Visible = False
        menuMain.Enabled = False
        frmImportBranch.ShowDialog(Me)
        panelMain.Visible = True
        menuMain.Enabled = True
    End Sub

    Private Sub EncryptionUtilityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncryptionUtilityToolStripMenuItem.Click
        ' The program is started by file name only, so the name is resolved against the current
        ' working directory and the system search path rather than the startup folder.
        System.Diagnostics.Process.Start("Encryption Utility.exe")
    End Sub

    Private Sub QAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QAToolStripMenuItem.Click
        Help.ShowHelp(Me, Application.StartupPath + "\CRADES.chm", HelpNavigator.Topic, "CRADES\Questions.htm")
    End Sub

    Private Sub ProcessFlowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessFlowToolStripMenuItem.Click
        Help.ShowHelp(Me, Application.StartupPath + "\CRADES.chm", HelpNavigator.Topic, "CRADES\Process_Flow.htm")
    End Sub

    Private Sub WhereToMailSubmissionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhereToMailSubmissionsToolStripMenuItem.Click
        Help.ShowHelp(Me, Application.StartupPath + "\CRADES.chm", HelpNavigator.Topic, "CRADES\Where_to_mail_submission_s__.htm")
    End Sub

    Private Sub BackupMaintenanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupMaintenanceToolStripMenuItem.Click
        ' A new maintenance form is created on every click, so each opening starts from a fresh
        ' state.
        Dim BackupMaint As New frmBackupMaintenance
        BackupMaint.ShowDialog()
    End Sub

    Private Sub panelMain_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panelMain.Paint

    End Sub


    Private Sub ViewErrorLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewErrorLogToolStripMenuItem.Click
        ' The application directory is written through classSubmission.LogError before the log
        ' file is checked.
        Call classSubmission.LogError("PATH = " & _
                My.Application.Info.DirectoryPath.ToString)
        ' error.log is looked for in the startup folder. If it is missing, a warning appears and
        ' the handler stops. Otherwise the file opens in Notepad as a separate process.
        If File.Exists(Application.StartupPath + "/error.log") = False Then
            MessageBox.Show("There is no error log to view at this time.", _
                            "W A R N I N G", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End If
        Call System.Diagnostics.Process.Start("notepad.exe", Application.StartupPath + "/error.log")
    End Sub

End Class
