' Builds error reports for the record types a user picks, then previews, prints or exports them as
' PDF. The choice is made in frmRecordType, whose SelectedType list drives which buttons are
' enabled and is passed to a BackgroundWorker. On the worker thread, generateReport walks that
' list and calls prepareLegend and prepareData to build report objects, reporting progress as it
' goes. RunWorkerCompleted receives the finished list on the UI thread, and the isPreview and
' isExport flags set by the clicked button decide whether each report is shown, exported through
' exportData or printed. Progress is shared state: the click handler sets numberToCompute to the
' number of steps the worker will count and resets highestPercentageReached, and the helpers
' advance the ByRef counter x to match that total.
Imports System.IO
Imports COMMON
Imports GrapeCity.ActiveReports

Public Class frmErrReport
    ''' <summary>
    ''' Record-type names offered for selection. Load fills the list once and passes it to
    ''' frmRecordType, and btnSelect compares its Count with the selection to decide whether every
    ''' type was chosen.
    ''' </summary>
    Dim recordTypes As New List(Of String)
    ''' <summary>
    ''' Set inside prepareData from the message option. It appears in the report header and also
    ''' chooses between the grouped message table and the raw edit-number table.
    ''' </summary>
    Dim selectedType As String
    Dim selectedRecord As String
    ''' <summary>
    ''' Set in prepareData from optEntry and printed in the header after selectedType.
    ''' </summary>
    Dim selectedSort As String
    ''' <summary>
    ''' Total progress steps the worker will count for the current run, set by the click handler
    ''' before RunWorkerAsync; each percentage is x divided by this value, times 100.
    ''' </summary>
    Dim numberToCompute As Integer = 0
    ''' <summary>
    ''' Largest percentage already reported. It is reset to 0 for each run, so ReportProgress is
    ''' called only when the value rises and the bar never moves backward or repeats.
    ''' </summary>
    Dim highestPercentageReached As Integer = 0
    ''' <summary>
    ''' isPreview and isExport together pick the output mode read in RunWorkerCompleted: preview,
    ''' export, or print when both are False.
    ''' </summary>
    Dim isPreview As Boolean = False
    Dim isExport As Boolean = False
    Dim dl As DialogResult
    ''' <summary>
    ''' Windows spooler call that makes the named printer the system default; Auto lets the runtime
    ''' choose the ANSI or Unicode entry point.
    ''' </summary>
    Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" (ByVal name As String) As Boolean

    ''' <summary>
    ''' Restores the main panel that Load hid and disposes the default frmRecordType instance, so
    ''' opening this form again starts with a fresh selection form.
    ''' </summary>
    Private Sub frmErrReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmMain.panelMain.Visible = True
        Me.Dispose()
        frmRecordType.Dispose()
    End Sub

    ''' <summary>
    ''' Hides the main panel while this form is open and builds the record-type list that the
    ''' selection dialog offers.
    ''' </summary>
    Private Sub frmErrReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.panelMain.Visible = False

        lblDescText.Text = "This report provides edit numbers and error messages of all edits" & Environment.NewLine & _
                           "associated with records by record type." & Environment.NewLine & Environment.NewLine & _
                           "The time required to generate this report may vary depending" & Environment.NewLine & _
                           "upon the size of your submission.  If you do not want to generate" & Environment.NewLine & _
                           "this report, click on the Cancel button to return to the Front Page." & Environment.NewLine & Environment.NewLine & _
                           "To view a sample of this report and/or for additional information" & Environment.NewLine & _
                           "click on the Help button."

        ' In branch mode the list leaves out Assessment Area and the two composite types, giving 9
        ' entries instead of 12; btnSelect's all-selected test depends on this count.
        If classDESApp.blnBranch = True Then
            recordTypes.Add("Transmittal Sheet")
            recordTypes.Add("Small Business")
            recordTypes.Add("Small Farm")
            recordTypes.Add("Other Lines/Loans for Small Business")
            recordTypes.Add("Motor Vehicle")
            recordTypes.Add("Credit Card")
            recordTypes.Add("Other Secured Consumer")
            recordTypes.Add("Other Unsecured Consumer")
            recordTypes.Add("Other Miscellaneous Loan Data")

        Else

            recordTypes.Add("Transmittal Sheet")
            recordTypes.Add("Assessment Area")
            recordTypes.Add("Small Business")
            recordTypes.Add("Small Farm")
            recordTypes.Add("Other Lines/Loans for Small Business")
            recordTypes.Add("Motor Vehicle")
            recordTypes.Add("Credit Card")
            recordTypes.Add("Other Secured Consumer")
            recordTypes.Add("Other Unsecured Consumer")
            recordTypes.Add("Other Miscellaneous Loan Data")
            recordTypes.Add("Community Development Composite")
            recordTypes.Add("Consortium/Third Party Composite")

        End If
        ' Hands this list to the selection form as its set of choices.
        frmRecordType.RecordType = recordTypes
    End Sub

    ''' <summary>
    ''' btnSelect sets this label after the dialog closes with OK, so a text change is the signal to
    ''' re-enable output: any text other than the none marker turns on Print, Preview and Export.
    ''' </summary>
    Private Sub lblRecordType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecordType.TextChanged
        If lblRecordType.Text <> "<NONE SELECTED>" Then
            btnPrint.Enabled = True
            btnPreview.Enabled = True
            btnExport.Enabled = True
        Else
            btnPrint.Enabled = False
            btnPreview.Enabled = False
            btnExport.Enabled = False
        End If
        'print preview needs to be disabled if more than 1 record type is selected
        If frmRecordType.SelectedType.Count > 1 Then
            btnPreview.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The legend checkbox matters only with the number-and-legend option, so it is shown only
    ''' while that option is checked; the step totals and generateReport test both controls
    ''' together.
    ''' </summary>
    Private Sub optErrNumAndLeg_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optErrNumAndLeg.CheckedChanged
        If optErrNumAndLeg.Checked = True Then
            chkLegend.Visible = True
        Else
            chkLegend.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The begin and end date boxes in grpValues are read only when the action-taken range is
    ''' chosen, so the group is shown only then.
    ''' </summary>
    Private Sub optActionTaken_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optActionTaken.CheckedChanged
        If optActionTaken.Checked Then
            grpValues.Visible = True
        Else
            grpValues.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Does the same cleanup as FormClosing: restores the main panel and disposes both this form
    ''' and the default selection form.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        frmMain.panelMain.Visible = True
        Me.Dispose()
        frmRecordType.Dispose()
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Shows the selection dialog modally and reads its DialogResult afterward; a close without
        ' OK leaves the label and buttons as they were.
        frmRecordType.ShowDialog()

        'overrides if some selection has been made
        If frmRecordType.DialogResult = DialogResult.OK Then
            ' All are selected when the count is that of the list built in Load, branch or not.
            If frmRecordType.SelectedType.Count = recordTypes.Count Then
                ' Setting this text raises lblRecordType_TextChanged, which enables or disables
                ' the output buttons; for example, picking 3 of 12 types gives "3 SELECTED" with
                ' Preview turned off.
                lblRecordType.Text = "<ALL SELECTED>"
            ElseIf frmRecordType.SelectedType.Count = 0 Then
                lblRecordType.Text = "<NONE SELECTED>"
            Else
                lblRecordType.Text = frmRecordType.SelectedType.Count & " SELECTED"
            End If

            'print preview needs to be disabled if more than 1 record type is selected
            If frmRecordType.SelectedType.Count > 1 Then
                ' The message only informs the user; the Preview button is actually disabled in
                ' lblRecordType_TextChanged.
                MessageBox.Show("'Preview' is disabled when you select more than one record type.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Preview can be clicked only with a single type selected, so its step total is fixed: 1
    ''' opening step, 1 legend step when requested, 2 for prepareData and 1 closing step, giving 4
    ''' or 5.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' IsBusy guards against a second click while a run is in progress, since calling
        ' RunWorkerAsync on a busy worker throws.
        If Not bgWorker.IsBusy Then
            Cursor.Current = Cursors.WaitCursor
            lblDescription.Visible = False
            lblDescText.Visible = False
            btnCancelReport.Visible = True
            prgReport.Visible = True
            lblProgress.Visible = True

            ' Worked example with 4 steps: progress reads 25% after the opening step, 50% after
            ' the data fetch, 75% when prepareData ends and 100% at the close; with the legend's
            ' fifth step it reads 20, 40, 60, 80, 100.
            If optErrNumAndLeg.Checked = True And chkLegend.Checked Then '+1 for legend
                numberToCompute = 5
            Else
                numberToCompute = 4
            End If

            ' Reset before starting; otherwise a previous run's 100% would suppress every progress
            ' report of this run.
            highestPercentageReached = 0
            isPreview = True
            isExport = False
            ' The selection list itself is passed as the argument and is cast back to List(Of
            ' String) in DoWork.
            bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
        End If

    End Sub
    ''' <summary>
    ''' Print may cover many types, so its step total grows with the number selected.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If Not bgWorker.IsBusy Then
            Cursor.Current = Cursors.WaitCursor
            lblDescription.Visible = False
            lblDescText.Visible = False
            btnCancelReport.Visible = True
            prgReport.Visible = True
            lblProgress.Visible = True

            If optErrNumAndLeg.Checked = True And chkLegend.Checked Then '+1 for legend
                ' Two fixed steps (opening and closing in generateReport), plus 3 per type with a
                ' legend (legend or its placeholder step, plus two in prepareData) or 2 per type
                ' without. For 3 types without a legend the total is 8, and the first step shows
                ' CInt(12.5) = 12 because CInt rounds halves to even.
                numberToCompute = (2 + (frmRecordType.SelectedType.Count * 3))
            Else
                numberToCompute = (2 + (frmRecordType.SelectedType.Count * 2))
            End If

            highestPercentageReached = 0
            isPreview = False
            isExport = False
            bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
        End If
    End Sub

    ''' <summary>
    ''' Same setup as Print except for the mode flags, so the two step totals must stay identical.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If Not bgWorker.IsBusy Then
            Cursor.Current = Cursors.WaitCursor
            lblDescription.Visible = False
            lblDescText.Visible = False
            btnCancelReport.Visible = True
            prgReport.Visible = True
            lblProgress.Visible = True

            If optErrNumAndLeg.Checked = True And chkLegend.Checked Then '+1 for legend
                numberToCompute = (2 + (frmRecordType.SelectedType.Count * 3))
            Else
                numberToCompute = (2 + (frmRecordType.SelectedType.Count * 2))
            End If

            highestPercentageReached = 0
            isPreview = False
            isExport = True
            bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
        End If
    End Sub
    ''' <summary>
    ''' Only requests cancellation. The worker sees CancellationPending at its next check in
    ''' generateReport, prepareLegend or prepareData and returns Nothing, and RunWorkerCompleted
    ''' then finds Cancelled set.
    ''' </summary>
    Private Sub btnCancelReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelReport.Click
        bgWorker.CancelAsync()
    End Sub

    ''' <summary>
    ''' Opens the compiled help file next to the executable at the error report topic.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Error_Report.htm")
    End Sub

    ''' <summary>
    ''' When the user picks a printer other than the current default, it becomes the Windows
    ''' default, so the choice outlasts this dialog.
    ''' </summary>
    Private Sub btnSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        If printSetup.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Not printSetup.PrinterSettings.IsDefaultPrinter Then
                ' A TypeLoadException from the native declaration is swallowed, leaving the
                ' default printer unchanged.
                Try : SetDefaultPrinter(printSetup.PrinterSettings.PrinterName) : Catch ex As TypeLoadException : End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread; builds the report list and hands it to RunWorkerCompleted through
    ''' e.Result.
    ''' </summary>
    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' e is passed along so the helpers can set Cancel themselves when they stop early.
        e.Result = generateReport(CType(e.Argument, List(Of String)), worker, e)
        ' A cancel request that arrives after the last check inside generateReport is still
        ' honoured here, so RunWorkerCompleted reports cancellation instead of using the list.
        If worker.CancellationPending Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the progress bar and label can be updated directly with the 0 to
    ''' 100 values computed against numberToCompute.
    ''' </summary>
    Private Sub bgWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        prgReport.Value = e.ProgressPercentage
        lblProgress.Text = e.ProgressPercentage.ToString & "%"
    End Sub

    ''' <summary>
    ''' The order of checks matters: reading e.Result after a cancelled or failed run throws, so
    ''' Cancelled and Error are tested before the list is used.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        Cursor.Current = Cursors.WaitCursor
        ' Cancellation and errors both restore the description panel so the user can start again.
        If e.Cancelled Then
            MessageBox.Show("The Report has been cancelled by the user." & Environment.NewLine & "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnCancelReport.Visible = False
            prgReport.Visible = False
            lblProgress.Visible = False
            lblDescription.Visible = True
            lblDescText.Visible = True

        ElseIf e.Error IsNot Nothing Then ' Check error
            MessageBox.Show(String.Format("An error occurred: {0}", e.Error.Message))
            btnCancelReport.Visible = False
            prgReport.Visible = False
            lblProgress.Visible = False
            lblDescription.Visible = True
            lblDescText.Visible = True
        Else
            ' The list is Nothing when generateReport returned early. It can also be missing a
            ' type, because prepareData returns Nothing for an invalid date range and such results
            ' are not added.
            Dim report As New List(Of Object)
            report = CType(e.Result, List(Of Object))

            If report IsNot Nothing Then
                ' Items are late-bound Objects holding either rptLegend or rptErrorReport, which
                ' is why Document, Run and the export members are resolved at runtime.
                For Each item In report
                    If isPreview Then
                        ' Each report opens in its own modal viewer titled with the document name,
                        ' and that viewer is disposed before the next item.
                        Dim pReport As New frmReportViewer
                        pReport.Text = item.Document.Name
                        pReport.rpt = CType(item, SectionReport)
                        pReport.ShowDialog()
                        pReport.Dispose()
                    ElseIf isExport Then
                        ' The report must be run to produce its document pages before exportData
                        ' writes that document to PDF.
                        item.Run()
                        Call exportData(item)
                    Else
                        'print
                        Dim prpt As New SectionReport
                        ' Running the report builds its pages from the bound data before its
                        ' document is sent to the printer.
                        prpt = CType(item, SectionReport)
                        prpt.Run()
                        GrapeCity.ActiveReports.PrintExtension.Print(prpt.Document, False, False)
                    End If
                Next

                'message for printing only, not exporting or previewing
                If isPreview = False And isExport = False Then
                    ' Shown once after the whole list has printed, not once per report.
                    MessageBox.Show("The Error Report(s) have printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' If we got here then the report was completed successfully!
            Cursor.Current = Cursors.Arrow
            btnCancelReport.Visible = False
            prgReport.Visible = False
            lblProgress.Visible = False
            lblDescription.Visible = True
            lblDescText.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Walks the selected types in order, producing a legend report where requested and an error
    ''' report per type, so that on a full run x ends equal to numberToCompute. It returns Nothing
    ''' when cancelled at one of its checks.
    ''' </summary>
    Private Function generateReport(ByVal selItem As List(Of String), ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As List(Of Object)
        Dim rptToRun As New Object
        Dim reportList As New List(Of Object)
        Dim x As Integer = 0
        Dim percentComplete As Integer

        ' Before any type is processed, the opening step is counted; it is one of the two fixed
        ' steps in the totals set by the click handlers.
        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else
            'track progress for first page (transmittal info)
            x = x + 1
            percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100)

            ' This compare-and-report pattern follows every counted step in this class so that
            ' only rising percentages are sent.
            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If

            ' Tracks whether the shared legend for the loan-level types has been built, so only
            ' the first such type gets it.
            Dim bolLegendDone As Boolean = False
            For i = 0 To selItem.Count - 1
                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                Else
                    If optErrNumAndLeg.Checked = True And chkLegend.Checked Then '+1 for legend
                        Select Case selItem(i)
                            ' These four types have their own edit lists in prepareLegend, so each
                            ' gets a separate legend report.
                            Case "Transmittal Sheet", "Assessment Area", "Community Development Composite", "Consortium/Third Party Composite"
                                rptToRun = prepareLegend(selItem(i), worker, e, x, percentComplete)
                                reportList.Add(rptToRun)
                            Case Else
                                If bolLegendDone = False Then
                                    ' The first other type produces the shared legend built from
                                    ' the generic edit list; its name becomes the legend's type
                                    ' label and its export file prefix.
                                    rptToRun = prepareLegend(selItem(i), worker, e, x, percentComplete)
                                    reportList.Add(rptToRun)
                                    bolLegendDone = True
                                Else
                                    'track progress for first page (transmittal info)
                                    x = x + 1
                                    ' Later loan-level types skip the legend but still count its
                                    ' step, keeping x in line with the 3-per-type total used for
                                    ' legend runs.
                                    percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100)

                                    If percentComplete > highestPercentageReached Then
                                        highestPercentageReached = percentComplete
                                        worker.ReportProgress(percentComplete)
                                    End If
                                End If
                        End Select
                    End If

                    ' x and percentComplete are passed ByRef so the counting done inside
                    ' prepareData carries on here.
                    rptToRun = prepareData(selItem(i), worker, e, x, percentComplete)
                    ' Nothing comes back on cancellation or an invalid date range, and such
                    ' results are left out of the list.
                    If rptToRun IsNot Nothing Then
                        reportList.Add(rptToRun)
                    End If
                End If
            Next

            'track progress for last page processing (not printing)
            x = x + 1
            ' Closing step; once all reports are built, x equals numberToCompute and the bar
            ' reaches 100.
            percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100)

            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If
            Return reportList
        End If

    End Function

    ''' <summary>
    ''' Builds a legend report listing edit number, a type letter and description for one record
    ''' type, then counts one progress step. Fixed code lists per type go to the classLoanEdits
    ''' lookups, whose first two columns are read as number and description.
    ''' </summary>
    Private Function prepareLegend(ByVal reportType As String, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs, ByRef x As Integer, ByRef percentComplete As Integer) As rptLegend
        Dim dt As DataTable
        Dim dtLegend As DataTable
        Dim rptLeg As New rptLegend


        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else
            dt = New DataTable("Legend")
            dtLegend = New DataTable("ReportLegend")

            dt.Columns.Add("EditNumber")
            dt.Columns.Add("Description")

            ' dtLegend is the table bound to the legend report, with the type letter placed
            ' between number and description.
            dtLegend.Columns.Add("EditNumber")
            dtLegend.Columns.Add("EditType")
            dtLegend.Columns.Add("Description")

            Select Case reportType
                Case "Transmittal Sheet"
                    dt = classLoanEdits.TransmittalLookUp("S007 V100 V105 V110 V115 V120 V130 V135 V140 V145 L9021 L9050 Q034")
                Case "Assessment Area"
                    dt = classLoanEdits.AAEditLookup("V800, V801, V802, V805, V810, V815, V817, V820, V825, V830, V835, V840, V842, V843, V845, V847, V850, V852, V855, V857")
                Case "Community Development Composite"
                    dt = classLoanEdits.CommDevEditLookup("V600, V615, V620, V625, V627, V630, V635, V640, V642, V645, V650, V652, V655, V660, V662, V665, V667, Q600, Q605, Q610, Q615, Q620, Q625, Q630, Q635")
                Case "Consortium/Third Party Composite"
                    dt = classLoanEdits.ConsortEditLookup("V700, V705, V710, V715, V717, V720, V725, V727, V730, V735, Q700, Q705, Q710, Q715")
                Case Else
                    ' Any loan-level type falls through to this generic list, so they all share
                    ' one legend.
                    dt = classLoanEdits.EditLookup("V900, V902, V905, V910, V915, V920, V925, V930, V935, V940, V945, V947, V950, V955, V960, V965, V970, V975, Q900, Q905")
            End Select

            ' The first letter of the edit number picks the type column: numbers starting with Q
            ' get W, all others get E.
            For Each row As DataRow In dt.Rows
                If row(0).ToString.Substring(0, 1) = "Q" Then
                    dtLegend.Rows.Add(row(0), "W", row(1))
                Else
                    dtLegend.Rows.Add(row(0), "E", row(1))
                End If
            Next

            ' The header names the activity year from the loaded submission and the record type.
            rptLeg.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & "ERROR REPORT LEGEND" & Environment.NewLine & "For " & classDESApp.submission.Transmittal.year & " Activity Year" & Environment.NewLine & reportType
            rptLeg.DataSource = dtLegend
            rptLeg.DataMember = dtLegend.TableName
            ' lblType carries the record type so that exportData can map it to a file prefix.
            rptLeg.lblType.Text = reportType

            'track progress for first page (transmittal info)
            x = x + 1
            percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100)

            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If

            Return rptLeg
        End If

    End Function

    ''' <summary>
    ''' Builds one error report for a record type. It reads the option controls, validates the
    ''' optional date range and fetches edits through classReport.getLoanEdits. It then reshapes
    ''' them into grouped messages or trimmed number lists, fills the header and binds the data. Two
    ''' progress steps are counted, one after the fetch and one at the end.
    ''' </summary>
    Private Function prepareData(ByVal reportType As String, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs, ByRef x As Integer, ByRef percentComplete As Integer) As rptErrorReport
        Dim dl As DialogResult

        Dim classRpt As New classReport
        Dim rptErr As New rptErrorReport

        Dim ds As DataSet
        Dim dt As DataTable
        Dim dtCodes As DataTable
        Dim dtSort As DataTable
        Dim SelectedDataList As String
        Dim strLines As String
        Dim RptMsgSumm As String
        Dim selOrder As classReport.selectedOrder
        Dim selEditType As classReport.selectedEditType
        Dim selRange As classReport.selectRange


        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else

            If e.Cancel = False Then
                ds = New DataSet
                dt = New DataTable("ErrorList")
                dtCodes = New DataTable("EditList")
                dtSort = New DataTable("DisplayedList")
                SelectedDataList = ""

                dt.Columns.Add("LoanNumber")
                dt.Columns.Add("EditCodes")

                dtCodes.Columns.Add("LoanNumber")
                dtCodes.Columns.Add("EditCodes")

                dtSort.Columns.Add("LoanNumber")
                dtSort.Columns.Add("EditCodes")

                ' The sort choice sets both the header text and the order passed to the query:
                ' Entry Order when optEntry is checked, loan number otherwise.
                If optEntry.Checked Then
                    selectedSort = "Entry Order"
                    selOrder = classReport.selectedOrder.EntryOrder

                Else
                    selectedSort = "Loan Number Order"
                    selOrder = classReport.selectedOrder.LoanNumber

                End If

                If optErrMessages.Checked Then
                    selectedType = "Error Messages"
                Else
                    selectedType = "Error Numbers and Legend"
                End If

                ' Validity only, quality only or all edits; the same value later picks the extra
                ' header line.
                If optValidity.Checked Then
                    selEditType = classReport.selectedEditType.ValidityOnly
                ElseIf optQuality.Checked Then
                    selEditType = classReport.selectedEditType.QualityOnly
                Else
                    selEditType = classReport.selectedEditType.All
                End If

                Dim dtBegDate As Date
                Dim dtEndDate As Date

                ' With the action-taken range, both dates must parse and the begin date must not
                ' be later than the end date; otherwise a warning is shown and this type yields no
                ' report.
                If optActionTaken.Checked Then
                    selRange = classReport.selectRange.ActionTaken

                    Dim bBegDate As Boolean = False
                    Dim bEndDate As Boolean = False

                    ' The text box values are fetched through Invoke so that control text is read
                    ' on the UI thread rather than the worker thread.
                    Dim strBegDate As String = CStr(Me.Invoke(New Func(Of String)(Function() txtBeginDate.Text)))
                    Dim strEndDate As String = CStr(Me.Invoke(New Func(Of String)(Function() txtEndDate.Text)))

                    bBegDate = IsDate(strBegDate)
                    bEndDate = IsDate(strEndDate)

                    If bBegDate = False Then
                        dl = MessageBox.Show("This is not a valid date.  Please reenter the begin date.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If

                    If bEndDate = False Then
                        dl = MessageBox.Show("This is not a valid date.  Please reenter the end date.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If

                    ' An eight-character mm/dd/yy entry has already been expanded to 20yy when its
                    ' box lost focus, so CDate sees a four-digit year.
                    dtBegDate = CDate(strBegDate)
                    dtEndDate = CDate(strEndDate)

                    ' Equal dates pass, so a single-day range is accepted.
                    If dtBegDate > dtEndDate Then
                        dl = MessageBox.Show("This is not a valid date.  End date is earlier than begin date.  Please reenter the end date.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return Nothing
                    End If
                Else
                    ' With no range, dtBegDate and dtEndDate keep Date's default value when passed
                    ' to the query.
                    selRange = classReport.selectRange.All
                End If

                'get loanedits from database
                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                End If

                If e.Cancel = False Then
                    ' ds is read below as a table whose column 0 holds the loan or area number and
                    ' whose column 1 holds the edit codes string.
                    ds = classRpt.getLoanEdits(reportType, selEditType, selOrder, selRange, dtBegDate, dtEndDate)
                End If

                'track progress for first page (transmittal info)
                x = x + 1
                ' First of prepareData's two steps, counted once the data has been fetched.
                percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100)

                If percentComplete > highestPercentageReached Then
                    highestPercentageReached = percentComplete
                    worker.ReportProgress(percentComplete)
                End If

                'compile report
                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                End If

                If e.Cancel = False Then
                    ' Message mode expands each row's codes into one row per edit in dtCodes, then
                    ' folds consecutive rows with the same number into a single dtSort row.
                    If selectedType = "Error Messages" Then
                        For r = 0 To ds.Tables(0).Rows.Count - 1
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            Else
                                If e.Cancel = False Then
                                    ' Transmittal and Assessment Area codes are looked up as
                                    ' stored; the other types drop the last two characters of the
                                    ' codes string first.
                                    Select Case reportType
                                        Case "Transmittal Sheet"
                                            dt = classLoanEdits.TransmittalLookUp(ds.Tables(0).Rows(r).Item(1).ToString)
                                        Case "Assessment Area"
                                            dt = classLoanEdits.AAEditLookup(ds.Tables(0).Rows(r).Item(1).ToString)
                                        Case "Community Development Composite"
                                            dt = classLoanEdits.CommDevEditLookup(ds.Tables(0).Rows(r).Item(1).ToString.Remove(ds.Tables(0).Rows(r).Item(1).ToString.Length - 2))
                                        Case "Consortium/Third Party Composite"
                                            dt = classLoanEdits.ConsortEditLookup(ds.Tables(0).Rows(r).Item(1).ToString.Remove(ds.Tables(0).Rows(r).Item(1).ToString.Length - 2))
                                        Case Else
                                            dt = classLoanEdits.EditLookup(ds.Tables(0).Rows(r).Item(1).ToString.Remove(ds.Tables(0).Rows(r).Item(1).ToString.Length - 2))
                                    End Select

                                    ' Each returned edit becomes "number - description" against
                                    ' the source row's number, so one loan with three edits gives
                                    ' three dtCodes rows.
                                    For y = 0 To dt.Rows.Count - 1
                                        dtCodes.Rows.Add(ds.Tables(0).Rows(r).Item(0), dt.Rows(y).Item(0).ToString & " - " & dt.Rows(y).Item(1).ToString)
                                    Next
                                End If
                            End If
                        Next

                        ' Grouping merges only adjacent rows with the same number; a number that
                        ' appears in two separate runs yields two dtSort rows.
                        For i = 0 To dtCodes.Rows.Count - 1
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            Else
                                If e.Cancel = False Then
                                    ' Trace for rows A:e1, A:e2, B:e3. At i=0 the next row
                                    ' matches, so the list starts with e1. At i=1, e2 is appended.
                                    ' At i=2 the number changes, so A is written with e1 and e2 on
                                    ' two lines and the list restarts with e3. The final add below
                                    ' then writes B.
                                    If i > 0 Then
                                        If dtCodes.Rows(i).Item(0).ToString = dtCodes.Rows(i - 1).Item(0).ToString Then
                                            If SelectedDataList.Length > 0 Then
                                                SelectedDataList = SelectedDataList & Environment.NewLine & dtCodes.Rows(i).Item(1).ToString
                                            Else
                                                SelectedDataList = dtCodes.Rows(i).Item(1).ToString
                                            End If
                                        Else
                                            ' At i=1, a change of number means row 0 was already
                                            ' written by the i=0 branch, so the list only
                                            ' restarts; from i=2 on, the finished group for the
                                            ' previous number is written first.
                                            If i > 1 Then
                                                dtSort.Rows.Add(dtCodes.Rows(i - 1).Item(0).ToString, SelectedDataList)
                                                SelectedDataList = dtCodes.Rows(i).Item(1).ToString
                                            Else
                                                SelectedDataList = dtCodes.Rows(i).Item(1).ToString
                                            End If
                                        End If
                                    Else
                                        ' Row 0 either opens a group, when row 1 shares its
                                        ' number, or is written at once as a group of one.
                                        If dtCodes.Rows.Count > 1 Then
                                            If dtCodes.Rows(i).Item(0) = dtCodes.Rows(i + 1).Item(0) Then
                                                SelectedDataList = dtCodes.Rows(i).Item(1).ToString
                                            Else
                                                dtSort.Rows.Add(dtCodes.Rows(i).Item(0).ToString, dtCodes.Rows(i).Item(1).ToString)
                                            End If
                                        Else
                                            dtSort.Rows.Add(dtCodes.Rows(i).Item(0).ToString, dtCodes.Rows(i).Item(1).ToString)
                                        End If
                                    End If
                                End If
                            End If
                        Next

                        ' Writes the last open group; a single dtCodes row was already written at
                        ' i=0, hence the count test.
                        If dtCodes.Rows.Count > 1 Then
                            dtSort.Rows.Add(dtCodes.Rows(dtCodes.Rows.Count - 1).Item(0).ToString, SelectedDataList)
                        End If
                    Else
                        If worker.CancellationPending Then
                            e.Cancel = True
                            Return Nothing
                        Else
                            If e.Cancel = False Then
                                ' Number mode keeps one row per record and only tidies the codes
                                ' string in place.
                                If reportType = "Assessment Area" Then
                                    For Each drow As DataRow In ds.Tables(0).Rows
                                        drow.Item(1) = drow.Item(1).ToString.TrimEnd(" "c)
                                        ' For Assessment Area, each semicolon in the codes string
                                        ' becomes the text "Row ".
                                        drow.Item(1) = drow.Item(1).ToString.Replace(";", "Row ")
                                        drow.Item(1) = drow.Item(1).ToString.Remove(drow.Item(1).ToString.Length - 1)
                                    Next
                                Else
                                    For Each drow As DataRow In ds.Tables(0).Rows
                                        drow.Item(1) = drow.Item(1).ToString.TrimEnd(" "c)
                                        ' After trailing spaces are trimmed, the last remaining
                                        ' character is removed from the codes string.
                                        drow.Item(1) = drow.Item(1).ToString.Remove(drow.Item(1).ToString.Length - 1)
                                    Next
                                End If

                                ' Commits the edited values so the dataset is bound as unchanged
                                ' rows.
                                ds.AcceptChanges()
                            End If
                        End If
                    End If
                End If


                'report headers
                If reportType = "Assessment Area" Then
                    ' Assessment Area records are identified by area number, all others by loan
                    ' number.
                    rptErr.lblNumberTxt.Text = "Assessment Area Number"
                Else
                    rptErr.lblNumberTxt.Text = "Loan Number"
                End If

                If selectedType = "Error Messages" Then
                    rptErr.lblErrLabel.Text = "Error Number(s) and Message"
                Else
                    rptErr.lblErrLabel.Text = "Error Number(s)"
                End If

                'print message summary
                Select Case selEditType
                    ' Only the filtered edit types add a line under the header; All adds nothing.
                    Case classReport.selectedEditType.QualityOnly
                        strLines = "(Quality Messages Only)"
                    Case classReport.selectedEditType.ValidityOnly
                        strLines = "(Validity Messages Only)"
                    Case Else
                        strLines = ""
                End Select

                'Agency addition.
                Select Case classDESApp.submission.Transmittal.agencyCode
                    ' Agency codes 1 to 4 map to short labels; any other value prints "Invalid
                    ' Agency Code".
                    Case 1
                        RptMsgSumm = "OCC"
                    Case 2
                        RptMsgSumm = "FRS"
                    Case 3
                        RptMsgSumm = "FDIC"
                    Case 4
                        RptMsgSumm = "OTS"
                    Case Else
                        RptMsgSumm = "Invalid Agency Code"
                End Select


                ' Date and time come from the local clock when the report is built.
                rptErr.lblDate.Text = Now.ToShortDateString
                rptErr.lblTime.Text = Now.ToShortTimeString
                rptErr.lblRID.Text = classDESApp.submission.Transmittal.RID
                rptErr.lblAgency.Text = RptMsgSumm
                rptErr.lblYear.Text = classDESApp.submission.Transmittal.year
                rptErr.lblInstName.Text = classDESApp.submission.Transmittal.institutionName
                rptErr.lblInstAddress.Text = classDESApp.submission.Transmittal.streetAddress
                rptErr.lblInstCityStateZip.Text = classDESApp.submission.Transmittal.city & ", " & classDESApp.submission.Transmittal.state & "  " & classDESApp.submission.Transmittal.zipCode
                ' For Small Business with error messages in entry order, the header reads the two
                ' title lines, then "Small Business", then "(Error Messages / Entry Order)".
                rptErr.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & "ERROR REPORT" & Environment.NewLine & reportType & Environment.NewLine & "(" & selectedType & " / " & selectedSort & ")"

                If strLines.Length > 0 Then
                    rptErr.lblHeader.Text = rptErr.lblHeader.Text & Environment.NewLine & strLines
                End If

                ' The summary count is of grouped records in message mode and of raw rows
                ' otherwise, so it counts records rather than individual edits.
                Dim numRowsCount As Integer
                If selectedType = "Error Messages" Then
                    numRowsCount = dtSort.Rows.Count
                Else
                    numRowsCount = ds.Tables(0).Rows.Count
                End If

                rptErr.lblType.Text = reportType
                rptErr.txtSummary.Text = numRowsCount & " ERRONEOUS AND/OR INCOMPLETE RECORD(S) FOUND FOR THIS SUBMISSION" & Environment.NewLine & "PERFORM A BATCH EDIT AND CORRECT, IF NECESSARY"
                rptErr.txtEOF.Text = "*** End of Error Report"

                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                End If

                If e.Cancel = False Then
                    Select Case reportType
                        Case "Transmittal Sheet"
                            ' A Transmittal with no rows shows a fixed no-errors line instead of
                            ' binding data.
                            If (selectedType = "Error Messages" AndAlso dtSort.Rows.Count > 0) OrElse (selectedType <> "Error Messages" AndAlso ds.Tables(0).Rows.Count > 0) Then
                                If selectedType = "Error Messages" Then
                                    ' The first row's number is replaced by the word Transmittal
                                    ' before binding.
                                    dtSort.Rows(0).Item(0) = "Transmittal"
                                    dtSort.AcceptChanges()

                                    rptErr.DataSource = dtSort
                                    rptErr.DataMember = dtSort.TableName
                                Else
                                    ds.Tables(0).Rows(0).Item(0) = "Transmittal"
                                    ds.AcceptChanges()

                                    rptErr.DataSource = ds
                                    rptErr.DataMember = ds.Tables(0).TableName
                                End If
                            Else
                                rptErr.txtNumber.Text = "Transmittal"
                                rptErr.txtMessage.Text = "Transmittal does not contain errors."
                            End If
                        ' For the composite types the first row's number is replaced with the type
                        ' name; with no rows, the number and message fields are blanked.
                        Case "Community Development Composite", "Consortium/Third Party Composite"
                            If selectedType = "Error Messages" Then
                                If dtSort.Rows.Count > 0 Then
                                    dtSort.Rows(0).Item(0) = reportType
                                    dtSort.AcceptChanges()

                                    rptErr.DataSource = dtSort
                                    rptErr.DataMember = dtSort.TableName
                                Else
                                    rptErr.txtNumber.Text = ""
                                    rptErr.txtMessage.Text = ""
                                End If
                            Else
                                If ds.Tables(0).Rows.Count > 0 Then
                                    ds.Tables(0).Rows(0).Item(0) = reportType
                                    ds.AcceptChanges()

                                    rptErr.DataSource = ds
                                    rptErr.DataMember = ds.Tables(0).TableName
                                Else
                                    rptErr.txtNumber.Text = ""
                                    rptErr.txtMessage.Text = ""
                                End If
                            End If
                        ' Assessment Area rows are bound unchanged, keeping their area numbers.
                        Case "Assessment Area"
                            If selectedType = "Error Messages" Then
                                If dtSort.Rows.Count > 0 Then
                                    rptErr.DataSource = dtSort
                                    rptErr.DataMember = dtSort.TableName
                                Else
                                    rptErr.txtNumber.Text = ""
                                    rptErr.txtMessage.Text = ""
                                End If
                            Else
                                If ds.Tables(0).Rows.Count > 0 Then
                                    rptErr.DataSource = ds
                                    rptErr.DataMember = ds.Tables(0).TableName
                                Else
                                    rptErr.txtNumber.Text = ""
                                    rptErr.txtMessage.Text = ""
                                End If
                            End If
                        Case Else
                            If selectedType = "Error Messages" Then
                                ' For loan-level types in message mode, dtSort is bound even when
                                ' it is empty.
                                rptErr.DataSource = dtSort
                                rptErr.DataMember = dtSort.TableName
                            Else
                                If ds.Tables(0).Rows.Count > 0 Then
                                    rptErr.DataSource = ds
                                    rptErr.DataMember = ds.Tables(0).TableName
                                Else
                                    rptErr.txtNumber.Text = ""
                                    rptErr.txtMessage.Text = ""
                                End If
                            End If
                    End Select
                End If
            End If

        End If

        'track progress for last page processing (not printing)
        x = x + 1
        ' Second prepareData step, counted once the report is set up; the early Return paths above
        ' skip it.
        percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100)

        If percentComplete > highestPercentageReached Then
            highestPercentageReached = percentComplete
            worker.ReportProgress(percentComplete)
        End If

        Return rptErr

    End Function

    ''' <summary>
    ''' Writes one run report to a PDF under PDFReports in the current directory and tells the user
    ''' where it went; any exception is shown in an error box instead of being passed on.
    ''' </summary>
    Private Sub exportData(ByVal exList As Object)
        Dim FullPath As String
        Dim reportType As String

        Try

            ' The type label set on the report maps to a short file prefix; any unlisted text
            ' becomes REPORT.
            Select Case exList.lblType.Text
                Case "Transmittal Sheet"
                    reportType = "TS"
                Case "Assessment Area"
                    reportType = "AA"
                Case "Community Development Composite"
                    reportType = "CDC"
                Case "Consortium/Third Party Composite"
                    reportType = "CTC"
                Case "Small Business"
                    reportType = "SB"
                Case "Small Farm"
                    reportType = "SF"
                Case "Other Lines/Loans for Small Business"
                    reportType = "OtherSB"
                Case "Home Equity"
                    reportType = "HE"
                Case "Motor Vehicle"
                    reportType = "MV"
                Case "Credit Card"
                    reportType = "CC"
                Case "Other Secured Consumer"
                    reportType = "OSC"
                Case "Other Unsecured Consumer"
                    reportType = "OUC"
                Case "Other Miscellaneous Loan Data"
                    reportType = "MISC"
                Case "Legend"
                    reportType = "LEGEND"
                Case Else
                    reportType = "REPORT"
            End Select
            ' A legend carries its record type in lblType too, so LEGEND is appended to tell it
            ' apart; for example, a Small Business legend starts with SBLEGEND.
            If TypeOf exList Is rptLegend Then reportType &= "LEGEND"

            ' Appends ErrorRpt and a timestamp of two-digit month, two-digit day, four-digit year,
            ' then two-digit 24-hour hour and minute, so two exports of the same type within one
            ' minute get the same name.
            reportType += "ErrorRpt" & Now.Month.ToString.PadLeft(2, "0"c) & Now.Day.ToString.PadLeft(2, "0"c) & Now.Year & Now.Hour.ToString.PadLeft(2, "0"c) & Now.Minute.ToString.PadLeft(2, "0"c) & ".pdf"

            FullPath = Environment.CurrentDirectory & "/PDFReports/" & reportType

            ' Creates the folder on the first export.
            If Directory.Exists(Environment.CurrentDirectory & "/PDFReports") = False Then
                Directory.CreateDirectory(Environment.CurrentDirectory & "/PDFReports")
            End If

            If Not exList Is Nothing Then

                'export object
                If exList.PdfExport1 Is Nothing Then exList.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()
                ' Creates a PdfExport object when the report has none, then exports the already
                ' run document to the full path.
                exList.PdfExport1.Export(exList.Document, FullPath)

            Else
                Cursor.Current = Cursors.Arrow
                MessageBox.Show("An error occurred during export.  Please try again later.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Call classSubmission.LogError(DateTime.Now.ToShortDateString & " exporting of datalisting report failed for " & exList)

                Exit Sub

            End If

            ' The success message appears once per exported report, so a multi-type export shows
            ' one box per file.
            Cursor.Current = Cursors.Arrow
            MessageBox.Show("Error report exported successfully." & Environment.NewLine & "The PDF file is located at" & Environment.NewLine & FullPath, "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' Any failure, including an unresolved late-bound member or a write error, ends here,
            ' and the loop in RunWorkerCompleted moves on to the next report.
            MessageBox.Show(ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    ''' <summary>
    ''' An 8-character entry in the form mm/dd/yy has "20" inserted at index 6 to form
    ''' mm/dd/20yy. Two-digit years therefore always land in the 2000s.
    ''' </summary>
    Private Sub txtBeginDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBeginDate.LostFocus
        If txtBeginDate.Text.Length = 8 AndAlso txtBeginDate.Text.Substring(5, 1) = "/" Then
            Dim fourDigitDate As String = txtBeginDate.Text.Insert(6, "20")
            txtBeginDate.Text = fourDigitDate
        End If
    End Sub

    ''' <summary>
    ''' Applies the same two-digit-year expansion as the begin date box, so both dates reach IsDate
    ''' in prepareData in mm/dd/yyyy form.
    ''' </summary>
    Private Sub txtEndDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndDate.LostFocus
        If txtEndDate.Text.Length = 8 AndAlso txtEndDate.Text.Substring(5, 1) = "/" Then
            Dim fourDigitDate As String = txtEndDate.Text.Insert(6, "20")
            txtEndDate.Text = fourDigitDate
        End If
    End Sub
End Class
