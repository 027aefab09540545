' Builds one report per chosen loan record type. Each report counts and totals loans in three
' amount bands (up to 100, over 100 and under 250, 250 and up) and three revenue categories for
' each assessment area, and the reports are then previewed or printed. Print and Preview check the
' assessment-area data, set numberToCompute and isPreview, and start bgWorker with the selected
' types. bgWorker_DoWork calls report, which calls generateReport once per type off the UI thread,
' and bgWorker_RunWorkerCompleted shows or prints the results. Those fields and
' highestPercentageReached are shared with the worker, so they are set before RunWorkerAsync, and
' the IsBusy checks block a second run.
Option Explicit On
''' <summary>
''' Works through the default instances frmMain and frmRecordType. It hides frmMain.panelMain while
''' it is open and shows it again on close and on cancel. It reads the user's choice back from
''' frmRecordType.SelectedType both in the button handlers and when starting the worker.
''' </summary>
Public Class frmRevenueReport
    ''' <summary>
    ''' Win32 call that makes the named printer the Windows default for the current user. Auto lets
    ''' the runtime pick the ANSI or Unicode entry point of winspool.drv. The Boolean success result
    ''' is not examined by btnSetup_Click, the only caller here.
    ''' </summary>
    Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" (ByVal name As String) As Boolean
    ''' <summary>
    ''' The record-type names offered to frmRecordType, filled once per load. Its Count is also the
    ''' figure btnSelect_Click compares against to show "&lt;ALL SELECTED&gt;", so adding or
    ''' removing a type here changes that test as well as the choices offered.
    ''' </summary>
    Dim recordTypes As New List(Of String)
    ''' <summary>
    ''' Number of progress steps the current run is expected to take, used as the divisor for every
    ''' percentage sent to ReportProgress. report takes one step and generateReport takes two per
    ''' record type. For example, one type and no summary gives three steps, reported as 33, 67 and
    ''' 100 percent.
    ''' </summary>
    Dim numberToCompute As Integer = 0
    ''' <summary>
    ''' Largest percentage already reported in this run. Progress is sent only when a new value
    ''' exceeds it, so the bar never moves backwards even if a later step rounds to the same figure.
    ''' Both start handlers reset it to 0 before calling RunWorkerAsync.
    ''' </summary>
    Dim highestPercentageReached As Integer = 0
    ''' <summary>
    ''' Decides the outcome in bgWorker_RunWorkerCompleted: True shows each report in a viewer,
    ''' False runs and prints it. The button that starts the run sets it, and it is read only after
    ''' the worker has finished, so it must not change while a run is active.
    ''' </summary>
    Dim isPreview As Boolean = False
    Dim dl As DialogResult

#Region "Form Code"

    ''' <summary>
    ''' Restores the main form's panel that Load hid, then releases this form and the shared
    ''' record-type form together. Closing the window by its frame button therefore leaves the
    ''' application in the same state as pressing Cancel.
    ''' </summary>
    Private Sub frmRevenueReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmMain.panelMain.Visible = True
        Me.Dispose()
        frmRecordType.Dispose()
    End Sub

    ''' <summary>
    ''' Hides the main panel while this form is in use. It hands the record-type list to
    ''' frmRecordType before the user can open the picker with btnSelect, so the picker always has
    ''' its choices ready.
    ''' </summary>
    Private Sub frmRevenueReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.panelMain.Visible = False

        lblDesc.Text = "This report calculates the number and amount, and with their respective" & Environment.NewLine _
                        & "percentages, of small business and small farm loans by Loan Amount.  The" & Environment.NewLine _
                        & "report is created for each of your assessment area(s).  For those institutions" & Environment.NewLine _
                        & "with more than one defined assessment area, a summary report for all" & Environment.NewLine _
                        & "combined assessment areas by loan type can also be created.  This report" & Environment.NewLine _
                        & "will be produced for each loan type selected for which data has been" & Environment.NewLine _
                        & "entered." & Environment.NewLine & Environment.NewLine _
                        & "This report has been designed to assist you in measuring borrower" & Environment.NewLine _
                        & "characteristics under the performance criteria of the Lending Test in the" & Environment.NewLine _
                        & "CRA regulation."
        ' The selected entries reach report through frmRecordType.SelectedType and are used as
        ' rptType. There they become the third header line and the argument of getRevDataByAA, and
        ' btnPreview_Click passes the first one to getLoanCount. Changing this wording therefore
        ' changes both the printed title and what those calls receive.
        recordTypes.Add("Small Business")
        recordTypes.Add("Small Farm")
        recordTypes.Add("Other Lines/Loans for Small Business")
        ' Assigned on every load, so frmRecordType has the list before btnSelect_Click first shows
        ' it. Load also adds the three names again on each load, into the same list instance this
        ' form holds.
        frmRecordType.RecordType = recordTypes

    End Sub

    ''' <summary>
    ''' Opens the record-type picker modally and summarises the choice in lblSelected. That label's
    ''' TextChanged handler then enables or disables Print and Preview, so the label text also acts
    ''' as the switch for the button states.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        frmRecordType.ShowDialog()
        ' Only an OK close updates the label. Cancelling the picker leaves the previous text, the
        ' selection count shown and the button states as they were.
        If frmRecordType.DialogResult = Windows.Forms.DialogResult.OK Then
            ' With the three types added in Load: a count of 3 shows "<ALL SELECTED>", 0 shows
            ' "<NONE SELECTED>", and 1 or 2 shows the number, such as "2 SELECTED".
            If frmRecordType.SelectedType.Count = recordTypes.Count Then
                lblSelected.Text = "<ALL SELECTED>"
            ElseIf frmRecordType.SelectedType.Count = 0 Then
                lblSelected.Text = "<NONE SELECTED>"
            Else
                lblSelected.Text = CType(frmRecordType.SelectedType.Count, String) & " " _
                & "SELECTED"
            End If
            ' Warns when more than one type is chosen. This matches lblSelected_TextChanged, which
            ' disables Preview in that case because btnPreview_Click looks only at the first
            ' selected type and sizes its progress for a single report.
            If frmRecordType.SelectedType.Count > 1 Then
                MessageBox.Show("'Preview' is disabled when you select more than one record type.", _
                        "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks the assessment-area data, sizes the progress count for every selected type and starts
    ''' a printing run on bgWorker. The reports themselves are built in report and generateReport
    ''' and printed in bgWorker_RunWorkerCompleted once the worker ends.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Ignores the click while a run is active. RunWorkerAsync throws when the worker is busy,
        ' and starting again would also overwrite numberToCompute, highestPercentageReached and
        ' isPreview, which the running worker and its completion handler still read.
        If bgWorker.IsBusy Then
            Return
        End If

        Dim dsAA As New DataSet
        Dim dsRev As New DataSet
        Dim cReport As New classReport

        isPreview = False
        ' Two checks with different data. getAllAAData tells whether any assessment area exists at
        ' all. getCompleteAAData, kept in dsAA, holds the areas its complete-and-error-free test
        ' accepts. An empty result from either ends the click with its own message.
        dsAA = cReport.getCompleteAAData
        If cReport.getAllAAData.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("There must be at least one assessment area to run this report." _
                            & Environment.NewLine _
                            & "There is no assessment area for this submission.  Click OK" _
                            & Environment.NewLine _
                            & "to return to the Front Page.", "M E S S A G E", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' btnCancel_Click disposes this form, so Exit Sub must follow at once. No code after
            ' it may touch this form's controls or fields.
            btnCancel_Click(sender, e)
            Exit Sub
        End If
        ' Reached only when at least one area exists, so this message covers the case where areas
        ' exist but none passed the completeness test.
        If dsAA.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("There must be at least one complete and error free assessment area to" _
                            & Environment.NewLine _
                            & "run this report.  Update the assessment area that is incomplete or" _
                            & Environment.NewLine _
                            & "contains error(s) in order to run this report." & Environment.NewLine _
                            & "Click OK to return to the Front Page.", "M E S S A G E", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnCancel_Click(sender, e)
            Exit Sub
        End If

        ' Only the first row of the complete-area data is tested: column 3 holding "2" marks the
        ' military personnel case that stops the report. The comparison is late-bound between an
        ' Object and a String, so a numeric 2 in that column also matches.
        If dsAA.Tables(0).Rows(0).Item(3) = "2" Then
            'check for military personnel assessment area
            'reports cannot be produced for such assessment areas, since no loans are located
            'to an aa
            MessageBox.Show("The Assessment Area has been designated as a military personnel" _
               & Environment.NewLine _
               & "assessment area.  This report cannot be printed.  Click OK to return to the" _
                            & Environment.NewLine & _
               "Front Page", "M E S S A G E", _
               MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnCancel_Click(sender, e)
            Exit Sub
        End If

        ' Progress steps are one from report plus two per type from generateReport. For 2 types
        ' with no summary that is 1 + 2*2 = 5 steps, reported as 20, 40, 60, 80 and 100 percent.
        ' Both summary choices use 3 + 2n instead. With 2 types the divisor is then 7 while still
        ' only 5 steps report, so the last value sent is CInt(5/7*100) = 71.
        If optNoSumRpt.Checked = True Then
            numberToCompute = (1 + ((frmRecordType.SelectedType.Count * 2)))
        ElseIf optSumRptAfterRpt.Checked = True Then
            numberToCompute = (3 + ((frmRecordType.SelectedType.Count * 2)))
        Else
            numberToCompute = (3 + ((frmRecordType.SelectedType.Count * 2)))
        End If
        ' Reset before each run so that the first step of a new run is not held back by the
        ' maximum the previous run reached.
        highestPercentageReached = 0
        ' The selected-type list becomes e.Argument in bgWorker_DoWork. The list object itself is
        ' handed over, not a copy, so the worker reads the same list frmRecordType holds.
        bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
    End Sub

    ''' <summary>
    ''' Same checks as btnPrint_Click, but for a single record type. It also confirms that the first
    ''' selected type has loans before starting. It switches the description area to the progress
    ''' bar and the cancel button first, so the user sees the run begin.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If bgWorker.IsBusy Then
            Exit Sub
        End If
        ' Swaps the description for the progress controls. Each path that does not start the
        ' worker either puts them back below or disposes the form through btnCancel_Click.
        Label2.Visible = False
        lblDesc.Visible = False
        prgReport.Visible = True
        btnCancelReport.Visible = True
        isPreview = True

        Dim dsAA As New DataSet
        Dim dsRev As New DataSet
        Dim cReport As New classReport

        dsAA = cReport.getCompleteAAData
        If cReport.getAllAAData.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("There must be at least one assessment area to run this report." _
                            & Environment.NewLine _
                            & "There is no assessment area for this submission.  Click OK" _
                            & Environment.NewLine _
                            & "to return to the Front Page.", "M E S S A G E", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnCancel_Click(sender, e)
            Exit Sub
        End If

        ' Same rule as in btnPrint_Click: areas exist, but none passed the completeness test
        ' behind getCompleteAAData.
        If dsAA.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("There must be at least one complete and error free assessment area to" _
                            & Environment.NewLine _
                            & "run this report.  Update the assessment area that is incomplete or" _
                            & Environment.NewLine _
                            & "contains error(s) in order to run this report." & Environment.NewLine _
                            & "Click OK to return to the Front Page.", "M E S S A G E", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnCancel_Click(sender, e)
            Exit Sub
        End If

        ' First-row military personnel test, identical to the one in btnPrint_Click, so both
        ' buttons refuse the same data.
        If dsAA.Tables(0).Rows(0).Item(3) = "2" Then
            'check for military personnel assessment area
            'reports cannot be produced for such assessment areas, since no loans are located
            'to an aa
            MessageBox.Show("The Assessment Area has been designated as a military personnel" _
               & Environment.NewLine _
               & "assessment area.  This report cannot be printed.  Click OK to return to the" _
                            & Environment.NewLine & _
               "Front Page", "M E S S A G E", _
               MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnCancel_Click(sender, e)
            Exit Sub
        End If
        ' Preview is disabled for more than one selected type, so Item(0) is the selection being
        ' previewed. When it has no loans the run is not started at all, and the message below
        ' replaces an empty report.
        If cReport.getLoanCount(frmRecordType.SelectedType.Item(0)) > 0 Then
            If optNoSumRpt.Checked = True Then
                ' One type gives 1 + 2 = 3 steps, so a divisor of 3 reports 33, 67 and 100.
                ' Summary-after-report uses a divisor of 5, and the same three steps then report
                ' 20, 40 and 60.
                numberToCompute = 3
            ElseIf optSumRptAfterRpt.Checked = True Then
                numberToCompute = 5
            Else
                numberToCompute = 3
            End If
            highestPercentageReached = 0
            bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
        Else
            MessageBox.Show("There are no records for the selected loan type(s).  The report was" _
            & Environment.NewLine & _
            "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' No worker was started, so the progress controls are restored here rather than in
            ' bgWorker_RunWorkerCompleted.
            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label2.Visible = True
            lblDesc.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a printer and, if it is not already the default, makes it the Windows
    ''' default printer. printSetup's settings are not stored or read anywhere else in this form, so
    ''' the system default is the only thing this button changes.
    ''' </summary>
    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        If printSetup.ShowDialog = DialogResult.OK Then
            If printSetup.PrinterSettings.IsDefaultPrinter Then
                Exit Sub
            Else
                Dim nPrinterName As String
                nPrinterName = printSetup.PrinterSettings.PrinterName
                ' Only a TypeLoadException is caught here. That covers a missing winspool.drv or
                ' entry point, since DllNotFoundException and EntryPointNotFoundException both
                ' derive from it. Other exceptions reach the caller.
                Try : SetDefaultPrinter(nPrinterName) : Catch ex As TypeLoadException : End Try
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shared exit path, also used by the failed checks in btnPrint_Click and btnPreview_Click. It
    ''' re-shows the main panel and disposes the record-type form and this form, so callers must
    ''' return straight after it.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        frmMain.panelMain.Visible = True
        frmRecordType.Dispose()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the compiled help file expected beside the executable, at the topic for this report.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Business_Farm_Loans_within_Assessment_Area_s_.htm")
    End Sub

    ''' <summary>
    ''' Keeps Print and Preview in step with lblSelected. Both are off for "&lt;NONE SELECTED&gt;"
    ''' and on otherwise, then Preview alone is switched off again when more than one type is
    ''' selected. The order matters: the second test must come after the first so it is not
    ''' overwritten.
    ''' </summary>
    Private Sub lblSelected_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSelected.TextChanged
        If lblSelected.Text = "<NONE SELECTED>" Then
            btnPrint.Enabled = False
            btnPreview.Enabled = False
        Else
            btnPrint.Enabled = True
            btnPreview.Enabled = True
        End If
        ' Reads the live selection count rather than the label text, so "<ALL SELECTED>" with
        ' three types also disables Preview.
        If frmRecordType.SelectedType.Count > 1 Then
            btnPreview.Enabled = False
        End If

    End Sub

#End Region

#Region " Private Classes and Functions"

    ''' <summary>
    ''' Runs on the worker thread. It takes one progress step, loads the complete assessment-area
    ''' data once, then builds a report per selected type with generateReport and collects the
    ''' results that are not Nothing. It returns Nothing when it sees a cancellation, and
    ''' bgWorker_DoWork stores that as e.Result.
    ''' </summary>
    Private Function report(ByVal reportTypes As List(Of String), _
                            ByVal worker As System.ComponentModel.BackgroundWorker, _
                            ByVal e As System.ComponentModel.DoWorkEventArgs) As List(Of rptRevenue)

        Dim dsAA As New DataSet
        Dim cReport As New classReport
        Dim myReports As New List(Of rptRevenue)
        Dim i As Integer = 0

        'Abort the operation if the user has canceled.
        'Note that a call to CancelAsync may have set 
        'CancellationPending to true just after the
        'last invocation of this method exits, so this 
        'code must appear before the call to ReportProgress,
        'below. 
        If worker.CancellationPending Then
            ' Setting e.Cancel marks the run as cancelled for RunWorkerCompleted, and returning at
            ' once keeps any half-built reports from being handed back.
            e.Cancel = True
            Return Nothing
        End If

        If e.Cancel = False Then
            ' i is the step counter for the whole run. It is passed ByRef into generateReport,
            ' which advances it twice per type, so all types share one count.
            i += 1
            ' Progress is i divided by numberToCompute as a percentage. With 5 steps, i = 1 gives
            ' 20. CInt rounds to the nearest whole number with ties to even, so 1 of 3 gives 33
            ' and 2 of 3 gives 67.
            Dim pctComplete As Integer = CInt((CSng(i) / CSng(numberToCompute)) * 100)
            If pctComplete > highestPercentageReached Then
                highestPercentageReached = pctComplete
                worker.ReportProgress(pctComplete)
            End If
            ' Fetched here on the worker thread and passed to every type's report, so all types in
            ' one run are tallied against the same set of complete areas.
            dsAA = cReport.getCompleteAAData

            ' Types are processed in the order of the selection list, and the reports are added,
            ' previewed or printed in that same order.
            For n As Integer = 0 To reportTypes.Count - 1

                'Abort the operation if the user has canceled.
                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                End If

                If e.Cancel = False Then
                    Dim newRpt As New rptRevenue
                    ' i comes back advanced by two steps, so the next type continues the progress
                    ' count where this one stopped.
                    newRpt = generateReport(reportTypes(n), dsAA, i, pctComplete, bgWorker, e)
                    ' A Nothing result, from missing revenue data or a cancellation, is left out
                    ' of the list. The list can therefore be shorter than the selection, or empty,
                    ' but never holds Nothing.
                    If Not newRpt Is Nothing Then
                        myReports.Add(newRpt)
                    End If
                End If
            Next
        End If
        ' Reached after all types. bgWorker_DoWork still rechecks CancellationPending afterwards,
        ' so a list returned here can still end as a cancelled run.
        Return myReports
    End Function

    ''' <summary>
    ''' Builds one rptRevenue for rptType. It fills the header labels from the submission's
    ''' transmittal and gets this type's loan rows from getRevDataByAA. It tallies them per
    ''' assessment area into dtTab2 according to the chosen summary option, then binds dtTab2 to the
    ''' report. x is the run's step counter and is advanced twice. It returns Nothing on
    ''' cancellation or when getRevDataByAA returns Nothing.
    ''' </summary>
    Private Function generateReport(ByVal rptType As String, ByVal dsAA As DataSet, ByRef x As Integer, ByRef percentComplete As Integer, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As rptRevenue
        Dim rpt As New rptRevenue
        ' dtTab2 is the table bound to the report. dtRevTab receives this type's loan rows from
        ' getRevDataByAA before any counting starts.
        Dim dtTab2 As New DataTable
        Dim dtRevTab As New DataTable
        Dim cReport As New classReport
        Dim summaryO As classReport.summaryOption

        'fill the header columns
        dtTab2.Columns.Add("AANumber")
        ' dtTab2 gets 49 columns added by name only, which makes each a String column, so every
        ' count, amount and fraction is stored as text. Each of the four Rows.Add calls below
        ' passes 49 values in exactly this order. Adding, removing or moving a column means
        ' changing all four calls.
        dtTab2.Columns.Add("LoansLT100K")
        dtTab2.Columns.Add("LoansGE100K")
        dtTab2.Columns.Add("LoansGT250K")
        dtTab2.Columns.Add("TotalLoanCount")

        dtTab2.Columns.Add("LoansLT100KPerc")
        dtTab2.Columns.Add("LoansGE100KPerc")
        dtTab2.Columns.Add("LoansGT250KPerc")
        dtTab2.Columns.Add("TotalLoanCountPerc")

        ' In every Rows.Add, the RevLE1M columns receive the revenue category 1 values, that is
        ' rows whose Item(2) is 1.
        dtTab2.Columns.Add("RevLE1M_LT100K")
        dtTab2.Columns.Add("RevLE1M_GE100K")
        dtTab2.Columns.Add("RevLE1M_GT250K")
        dtTab2.Columns.Add("RevLE1M_Total")

        ' The RevGT1M columns receive the revenue category 2 values, and the NoRev columns further
        ' down receive category 3.
        dtTab2.Columns.Add("RevGT1M_LT100K")
        dtTab2.Columns.Add("RevGT1M_GE100K")
        dtTab2.Columns.Add("RevGT1M_GT250K")
        dtTab2.Columns.Add("RevGT1M_Total")

        ' Percentage columns exist for all loans and for category 1 only. Categories 2 and 3 have
        ' counts and amounts but no percentage columns.
        dtTab2.Columns.Add("RevLE1M_LT100KPerc")
        dtTab2.Columns.Add("RevLE1M_GE100KPerc")
        dtTab2.Columns.Add("RevLE1M_GT250KPerc")
        dtTab2.Columns.Add("RevLE1M_TotalPerc")

        dtTab2.Columns.Add("NoRev_LT100K")
        dtTab2.Columns.Add("NoRev_GE100K")
        dtTab2.Columns.Add("NoRev_GT250K")
        dtTab2.Columns.Add("NoRev_Total")

        ' The Amt columns repeat the same layout with summed loan amounts in place of loan counts,
        ' in the same order of bands, totals and shares.
        dtTab2.Columns.Add("AmtLoansLT100K")
        dtTab2.Columns.Add("AmtLoansGE100K")
        dtTab2.Columns.Add("AmtLoansGT250K")
        dtTab2.Columns.Add("AmtTotalLoanCount")

        dtTab2.Columns.Add("AmtLoansLT100KPerc")
        dtTab2.Columns.Add("AmtLoansGE100KPerc")
        dtTab2.Columns.Add("AmtLoansGT250KPerc")
        dtTab2.Columns.Add("AmtTotalLoanCountPerc")

        dtTab2.Columns.Add("AmtRevLE1M_LT100K")
        dtTab2.Columns.Add("AmtRevLE1M_GE100K")
        dtTab2.Columns.Add("AmtRevLE1M_GT250K")
        dtTab2.Columns.Add("AmtRevLE1M_Total")

        dtTab2.Columns.Add("AmtRevGT1M_LT100K")
        dtTab2.Columns.Add("AmtRevGT1M_GE100K")
        dtTab2.Columns.Add("AmtRevGT1M_GT250K")
        dtTab2.Columns.Add("AmtRevGT1M_Total")

        dtTab2.Columns.Add("AmtRevLE1M_LT100KPerc")
        dtTab2.Columns.Add("AmtRevLE1M_GE100KPerc")
        dtTab2.Columns.Add("AmtRevLE1M_GT250KPerc")
        dtTab2.Columns.Add("AmtRevLE1M_TotalPerc")

        dtTab2.Columns.Add("AmtNoRev_LT100K")
        dtTab2.Columns.Add("AmtNoRev_GE100K")
        dtTab2.Columns.Add("AmtNoRev_GT250K")
        dtTab2.Columns.Add("AmtNoRev_Total")

        'number of loans by loan amount, all revenue categories
        Dim loansLT100K As Integer = 0
        ' Counters for the three bands the tests below use. LT100K takes amounts up to and
        ' including 100, GEEQ100KLT250K takes 101 through 249, and GE250K takes 250 and above.
        Dim loansGEEQ100KLT250K As Integer = 0
        Dim loansGE250K As Integer = 0
        Dim totalLoanCount As Integer = 0

        ' Shares are held as fractions between 0 and 1, rounded to two places, not multiplied by
        ' 100. For example, 3 of 7 loans is held as 0.43.
        Dim loansLT100KPerc As Double = 0
        Dim loansGEEQ100KLT250KPerc As Double = 0
        Dim loansGE250KPerc As Double = 0
        Dim totalLoanCountPerc As Double = 0

        'number of loans, revenue category 1
        Dim revCat1LT100K As Integer = 0
        Dim revCat1GEEQ100KLT250K As Integer = 0
        Dim revCat1GE250K As Integer = 0
        Dim revCat1Tot As Integer = 0

        Dim revCat1LT100KPerc As Double = 0
        Dim revCat1GEEQ100KLT250KPerc As Double = 0
        Dim revCat1GE250KPerc As Double = 0
        Dim revCat1TotPerc As Double = 0

        'number of loans, revenue category 2
        Dim revCat2LT100K As Integer = 0
        ' Category 2 keeps counts and a total only. No shares are computed for it, which matches
        ' the missing RevGT1M percentage columns.
        Dim revCat2GEEQ100KLT250K As Integer = 0
        Dim revCat2GE250K As Integer = 0
        Dim revCat2Tot As Integer = 0

        'amount of loans by loan amount, all revenue categories
        Dim AmtLoansLT100K As Integer = 0
        ' Amounts are Integer and summed with +=. A total beyond Integer.MaxValue raises an
        ' OverflowException in the worker, which reaches bgWorker_RunWorkerCompleted as e.Error.
        Dim AmtLoansGEEQ100KLT250K As Integer = 0
        Dim AmtLoansGE250K As Integer = 0
        Dim AmtTotalLoans As Integer = 0

        Dim AmtLoansLT100KPerc As Double = 0
        Dim AmtLoansGEEQ100KLT250KPerc As Double = 0
        Dim AmtLoansGE250KPerc As Double = 0
        Dim AmtTotalLoansPerc As Double = 0

        'amount of loans, revenue category 1
        Dim AmtRevCat1LT100K As Integer = 0
        Dim AmtRevCat1GEEQ100KLT250K As Integer = 0
        Dim AmtRevCat1GE250K As Integer = 0
        Dim AmtRevCat1Tot As Integer = 0

        Dim AmtRevCat1LT100KPerc As Double = 0
        Dim AmtRevCat1GEEQ100KLT250KPerc As Double = 0
        Dim AmtRevCat1GE250KPerc As Double = 0
        Dim AmtRevCat1TotPerc As Double = 0

        'amount of loans, revenue category 2
        Dim AmtRevCat2LT100K As Integer = 0
        Dim AmtRevCat2GEEQ100KLT250K As Integer = 0
        Dim AmtRevCat2GE250K As Integer = 0
        Dim AmtRevCat2Tot As Integer = 0

        'number and amount of loans with no revenue reported
        Dim noRevLT100K As Integer = 0
        ' Category 3 loans land in these counters as well as in the all-loans counters. They do
        ' not touch the category 1 or category 2 counters.
        Dim noRevGEEQ100KLT250K As Integer = 0
        Dim noRevGE250K As Integer = 0
        Dim noRevTot As Integer = 0
        Dim AmtNoRevLT100K As Integer = 0
        Dim AmtNoRevGEEQ100KLT250K As Integer = 0
        Dim AmtNoRevGE250K As Integer = 0
        Dim AmtNoRevTot As Integer = 0

        Dim dsAllAAs As New DataSet
        ' The full assessment-area list decides which areas get a row, not just the complete
        ' areas. An area with no matching loan rows still gets a row of zeros in the per-area
        ' modes.
        dsAllAAs = cReport.getAllAAData

        'Abort the operation if the user has canceled.
        'Note that a call to CancelAsync may have set 
        'CancellationPending to true just after the
        'last invocation of this method exits, so this 
        'code must appear before the call to ReportProgress,
        'below. 
        If worker.CancellationPending Then
            ' Checked before the first ReportProgress of this type, so a cancellation asked for
            ' between types stops here without advancing the bar.
            e.Cancel = True
            Return Nothing
        End If

        If e.Cancel = False Then
            ' First of this type's two progress steps. The second is taken just before the report
            ' is returned.
            x += 1
            percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100)
            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If

            Dim agency As String

            ' Maps the transmittal's agency code to the name printed on the report. Any code other
            ' than 1 to 4 prints "Invalid Agency Code" rather than failing.
            Select Case COMMON.classDESApp.submission.Transmittal.agencyCode
                Case "1"
                    agency = "OCC"
                Case "2"
                    agency = "FRS"
                Case "3"
                    agency = "FDIC"
                Case "4"
                    agency = "OTS"
                Case Else
                    agency = "Invalid Agency Code"
            End Select

            ' Header labels come from the submission's transmittal, so every report in a run shows
            ' the same institution details.
            rpt.lblAddress.Text = COMMON.classDESApp.submission.Transmittal.streetAddress
            rpt.lblAgency.Text = agency
            rpt.lblCityStateZip.Text = COMMON.classDESApp.submission.Transmittal.city & ", " & _
                                        COMMON.classDESApp.submission.Transmittal.state & "  " & _
                                        COMMON.classDESApp.submission.Transmittal.zipCode
            ' Date and time are taken when this type's report is built, so reports in one run can
            ' show slightly different times.
            rpt.lblDate.Text = Now.ToShortDateString
            ' The third header line is the record-type string itself, which tells the reports of
            ' one run apart.
            rpt.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & _
            "Distribution of Business/Farm Loans within Assessment Area(s)" & Environment.NewLine & _
            rptType

            rpt.lblName.Text = COMMON.classDESApp.submission.Transmittal.institutionName
            rpt.lblRID.Text = COMMON.classDESApp.submission.Transmittal.RID
            rpt.lblTime.Text = Now.ToShortTimeString
            rpt.lblYear.Text = COMMON.classDESApp.submission.Transmittal.year

            'Abort the operation if the user has canceled.
            If worker.CancellationPending Then
                e.Cancel = True
                Return Nothing
            End If
            If e.Cancel = False Then
                ' Loan rows for this type across the areas in dsAA. Below, each row is read as
                ' Item(0) for the area number, Item(1) for the amount or "NA", and Item(2) for the
                ' revenue category 1, 2 or 3.
                dtRevTab = cReport.getRevDataByAA(dsAA, rptType)
            End If


            ' Nothing from getRevDataByAA ends this type with no report. report drops it, and when
            ' a print run yields no reports at all the completion handler shows the no-records
            ' message.
            If dtRevTab Is Nothing Then
                Return Nothing
            End If

            'Abort the operation if the user has canceled.
            If worker.CancellationPending Then
                e.Cancel = True
                Return Nothing
            End If
            If e.Cancel = False Then
                ' The option buttons are read here rather than passed in, so the option checked
                ' when each type is built is the one used.
                If optNoSumRpt.Checked Then
                    summaryO = classReport.summaryOption.NoSummary
                ElseIf optSumRptAfterRpt.Checked Then
                    summaryO = classReport.summaryOption.SummaryAfterReport
                Else
                    summaryO = classReport.summaryOption.SummaryOnly
                End If
            End If

            'Abort the operation if the user has canceled.
            If worker.CancellationPending Then
                e.Cancel = True
                Return Nothing
            End If
            If e.Cancel = False Then
                ' Three layouts. NoSummary writes one row per area. SummaryAfterReport writes
                ' those rows plus a totals row. SummaryOnly writes a single totals row. Each case
                ' sets rpt.MaxPages to the number of rows it writes.
                Select Case summaryO
                    Case classReport.summaryOption.NoSummary
                        ' One output row per assessment area. The inner loop rescans all of
                        ' dtRevTab for each area, so the work grows with the number of areas times
                        ' the number of loan rows.
                        For Each aaNumr As DataRow In dsAllAAs.Tables(0).Rows
                            'Abort the operation if the user has canceled.
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            End If
                            If e.Cancel = False Then
                                ' Every counter and share is set back to zero for each area, so
                                ' one area's figures do not carry into the next row.
                                loansLT100K = 0   'Reset the variables
                                loansGEEQ100KLT250K = 0
                                loansGE250K = 0
                                totalLoanCount = 0
                                loansLT100KPerc = 0
                                loansGEEQ100KLT250KPerc = 0
                                loansGE250KPerc = 0
                                totalLoanCountPerc = 0

                                revCat1LT100K = 0
                                revCat1GEEQ100KLT250K = 0
                                revCat1GE250K = 0
                                revCat1Tot = 0
                                revCat1LT100KPerc = 0
                                revCat1GEEQ100KLT250KPerc = 0
                                revCat1GE250KPerc = 0
                                revCat1TotPerc = 0

                                revCat2LT100K = 0
                                revCat2GEEQ100KLT250K = 0
                                revCat2GE250K = 0
                                revCat2Tot = 0

                                AmtLoansLT100K = 0
                                AmtLoansGEEQ100KLT250K = 0
                                AmtLoansGE250K = 0
                                AmtTotalLoans = 0
                                AmtLoansLT100KPerc = 0
                                AmtLoansGEEQ100KLT250KPerc = 0
                                AmtLoansGE250KPerc = 0
                                AmtTotalLoansPerc = 0

                                AmtRevCat1LT100K = 0
                                AmtRevCat1GEEQ100KLT250K = 0
                                AmtRevCat1GE250K = 0
                                AmtRevCat1Tot = 0
                                AmtRevCat1LT100KPerc = 0
                                AmtRevCat1GEEQ100KLT250KPerc = 0
                                AmtRevCat1GE250KPerc = 0
                                AmtRevCat1TotPerc = 0

                                AmtRevCat2LT100K = 0
                                AmtRevCat2GEEQ100KLT250K = 0
                                AmtRevCat2GE250K = 0
                                AmtRevCat2Tot = 0

                                noRevLT100K = 0
                                noRevGEEQ100KLT250K = 0
                                noRevGE250K = 0
                                noRevTot = 0
                                AmtNoRevLT100K = 0
                                AmtNoRevGEEQ100KLT250K = 0
                                AmtNoRevGE250K = 0
                                AmtNoRevTot = 0

                                ' Rows for other areas are skipped by the area-number test, so
                                ' each loan row is counted under the area whose number it carries.
                                For Each drv As DataRow In dtRevTab.Rows
                                    'Abort the operation if the user has canceled.
                                    If worker.CancellationPending Then
                                        e.Cancel = True
                                        Return Nothing
                                    End If
                                    If e.Cancel = False Then
                                        ' Matches a loan row to the current area by comparing the
                                        ' first column of each, late-bound as Objects.
                                        If aaNumr.Item(0) = drv.Item(0) Then
                                            Dim amount As Integer
                                            ' "NA" amounts count as 0, so such a loan is still
                                            ' counted and falls into the up-to-100 band while
                                            ' adding nothing to the amount totals. Any other
                                            ' non-numeric text makes CInt throw, which reaches
                                            ' bgWorker_RunWorkerCompleted as e.Error.
                                            If drv.Item(1) = "NA" Then
                                                amount = 0
                                            Else
                                                amount = CInt(drv.Item(1))
                                            End If
                                            'base on rev category, count all other fields
                                            totalLoanCount += 1                 'all categories
                                            ' Counted for every matching row before the category
                                            ' test, so a row whose category is not 1, 2 or 3 adds
                                            ' to the totals without entering any band.
                                            AmtTotalLoans += amount             'all categories
                                            'Abort the operation if the user has canceled.
                                            If worker.CancellationPending Then
                                                e.Cancel = True
                                                Return Nothing
                                            End If
                                            If e.Cancel = False Then
                                                ' Category 1 fills the all-loans and category 1
                                                ' counters. Category 2 fills the all-loans and
                                                ' category 2 counters. Category 3 fills the
                                                ' all-loans and no-revenue counters.
                                                Select Case drv.Item(2)
                                                    Case 1
                                                        ' Band tests on the raw amount: 100 goes to the
                                                        ' first band, 101 and 249 to the middle band, and
                                                        ' 250 to the last.
                                                        If amount <= 100 Then       'less than 100K
                                                            loansLT100K += 1
                                                            revCat1LT100K += 1
                                                            revCat1Tot += 1
                                                            AmtLoansLT100K += amount
                                                            AmtRevCat1LT100K += amount
                                                            AmtRevCat1Tot += amount
                                                        ElseIf amount > 100 And amount < 250 Then   'between 100 and 250
                                                            loansGEEQ100KLT250K += 1
                                                            revCat1GEEQ100KLT250K += 1
                                                            revCat1Tot += 1
                                                            AmtLoansGEEQ100KLT250K += amount
                                                            AmtRevCat1GEEQ100KLT250K += amount
                                                            AmtRevCat1Tot += amount
                                                        Else    'more than 250
                                                            loansGE250K += 1
                                                            revCat1GE250K += 1
                                                            revCat1Tot += 1
                                                            AmtLoansGE250K += amount
                                                            AmtRevCat1GE250K += amount
                                                            AmtRevCat1Tot += amount
                                                        End If
                                                    Case 2
                                                        If amount <= 100 Then       'less than 100K
                                                            loansLT100K += 1
                                                            revCat2LT100K += 1
                                                            revCat2Tot += 1
                                                            AmtLoansLT100K += amount
                                                            AmtRevCat2LT100K += amount
                                                            AmtRevCat2Tot += amount
                                                        ElseIf amount > 100 And amount < 250 Then   'between 100 and 250
                                                            loansGEEQ100KLT250K += 1
                                                            revCat2GEEQ100KLT250K += 1
                                                            revCat2Tot += 1
                                                            AmtLoansGEEQ100KLT250K += amount
                                                            AmtRevCat2GEEQ100KLT250K += amount
                                                            AmtRevCat2Tot += amount
                                                        Else    'more than 250
                                                            loansGE250K += 1
                                                            revCat2GE250K += 1
                                                            revCat2Tot += 1
                                                            AmtLoansGE250K += amount
                                                            AmtRevCat2GE250K += amount
                                                            AmtRevCat2Tot += amount
                                                        End If
                                                    ' The no-revenue branch keeps a count and an amount
                                                    ' per band plus totals, with no category total of
                                                    ' its own beyond noRevTot.
                                                    Case 3
                                                        If amount <= 100 Then       'less than 100K
                                                            loansLT100K += 1
                                                            AmtLoansLT100K += amount
                                                            noRevLT100K += 1
                                                            AmtNoRevLT100K += amount
                                                            noRevTot += 1
                                                            AmtNoRevTot += amount
                                                        ElseIf amount > 100 And amount < 250 Then   'between 100 and 250
                                                            loansGEEQ100KLT250K += 1
                                                            AmtLoansGEEQ100KLT250K += amount
                                                            noRevGEEQ100KLT250K += 1
                                                            AmtNoRevGEEQ100KLT250K += amount
                                                            noRevTot += 1
                                                            AmtNoRevTot += amount
                                                        Else    'more than 250
                                                            loansGE250K += 1
                                                            AmtLoansGE250K += amount
                                                            noRevGE250K += 1
                                                            AmtNoRevGE250K += amount
                                                            noRevTot += 1
                                                            AmtNoRevTot += amount
                                                        End If 'end of amount check
                                                End Select
                                            End If
                                            'Abort the operation if the user has canceled.
                                            If worker.CancellationPending Then
                                                e.Cancel = True
                                                Return Nothing
                                            End If
                                            If e.Cancel = False Then
                                                ' Shares are recomputed after every matching row, so
                                                ' the values left after the last row are the ones
                                                ' written. If no row matches, they stay at the zero
                                                ' set by the reset. Integer / Integer gives a Double
                                                ' in VB, so 2 of 3 loans yields 0.67, not 0.
                                                If totalLoanCount = 0 Then
                                                    loansLT100KPerc = 0
                                                    loansGEEQ100KLT250KPerc = 0
                                                    loansGE250KPerc = 0
                                                Else
                                                    loansLT100KPerc = Math.Round(loansLT100K / totalLoanCount, 2)
                                                    loansGEEQ100KLT250KPerc = Math.Round(loansGEEQ100KLT250K / totalLoanCount, 2)
                                                    loansGE250KPerc = Math.Round(loansGE250K / totalLoanCount, 2)
                                                End If
                                                ' The total share is the sum of the rounded parts,
                                                ' so it can differ from 1. Three bands holding one
                                                ' loan each give 0.33 + 0.33 + 0.33, about 0.99.
                                                totalLoanCountPerc = loansLT100KPerc + loansGEEQ100KLT250KPerc + loansGE250KPerc

                                                ' Category 1 shares are fractions of category 1's
                                                ' own total, not of all loans. For example, 1 of 4
                                                ' category 1 loans in the first band is 0.25,
                                                ' however many loans there are overall.
                                                If revCat1Tot = 0 Then
                                                    revCat1LT100KPerc = 0
                                                    revCat1GEEQ100KLT250KPerc = 0
                                                    revCat1GE250KPerc = 0
                                                Else
                                                    revCat1LT100KPerc = Math.Round(revCat1LT100K / revCat1Tot, 2)
                                                    revCat1GEEQ100KLT250KPerc = Math.Round(revCat1GEEQ100KLT250K / revCat1Tot, 2)
                                                    revCat1GE250KPerc = Math.Round(revCat1GE250K / revCat1Tot, 2)
                                                End If
                                                revCat1TotPerc = revCat1LT100KPerc + revCat1GEEQ100KLT250KPerc + revCat1GE250KPerc

                                                ' Amount shares use summed amounts. AmtTotalLoans is
                                                ' 0 when every matching amount is "NA" or 0, and the
                                                ' zero branch keeps 0/0 from producing NaN.
                                                If AmtTotalLoans = 0 Then
                                                    AmtLoansLT100KPerc = 0
                                                    AmtLoansGEEQ100KLT250KPerc = 0
                                                    AmtLoansGE250KPerc = 0
                                                Else
                                                    AmtLoansLT100KPerc = Math.Round(AmtLoansLT100K / AmtTotalLoans, 2)
                                                    AmtLoansGEEQ100KLT250KPerc = Math.Round(AmtLoansGEEQ100KLT250K / AmtTotalLoans, 2)
                                                    AmtLoansGE250KPerc = Math.Round(AmtLoansGE250K / AmtTotalLoans, 2)
                                                End If
                                                AmtTotalLoansPerc = AmtLoansLT100KPerc + AmtLoansGEEQ100KLT250KPerc + AmtLoansGE250KPerc

                                                If AmtRevCat1Tot = 0 Then
                                                    AmtRevCat1LT100KPerc = 0
                                                    AmtRevCat1GEEQ100KLT250KPerc = 0
                                                    AmtRevCat1GE250KPerc = 0
                                                Else
                                                    AmtRevCat1LT100KPerc = Math.Round(AmtRevCat1LT100K / AmtRevCat1Tot, 2)
                                                    AmtRevCat1GEEQ100KLT250KPerc = Math.Round(AmtRevCat1GEEQ100KLT250K / AmtRevCat1Tot, 2)
                                                    AmtRevCat1GE250KPerc = Math.Round(AmtRevCat1GE250K / AmtRevCat1Tot, 2)
                                                End If
                                                AmtRevCat1TotPerc = AmtRevCat1LT100KPerc + AmtRevCat1GEEQ100KLT250KPerc + AmtRevCat1GE250KPerc
                                            End If
                                        End If
                                    End If
                                Next
                                'Abort the operation if the user has canceled.
                                If worker.CancellationPending Then
                                    e.Cancel = True
                                    Return Nothing
                                End If
                                If e.Cancel = False Then
                                    ' Writes this area's row in dtTab2's column order. The first
                                    ' value is the area number taken from the full area list.
                                    dtTab2.Rows.Add(aaNumr.Item(0), loansLT100K, loansGEEQ100KLT250K, _
                                                    loansGE250K, totalLoanCount, loansLT100KPerc, loansGEEQ100KLT250KPerc, _
                                                    loansGE250KPerc, totalLoanCountPerc, revCat1LT100K, revCat1GEEQ100KLT250K, _
                                                    revCat1GE250K, revCat1Tot, revCat2LT100K, revCat2GEEQ100KLT250K, _
                                                    revCat2GE250K, revCat2Tot, _
                                                    revCat1LT100KPerc, revCat1GEEQ100KLT250KPerc, revCat1GE250KPerc, _
                                                    revCat1TotPerc, noRevLT100K, noRevGEEQ100KLT250K, _
                                                    noRevGE250K, noRevTot, _
                                                    AmtLoansLT100K, AmtLoansGEEQ100KLT250K, AmtLoansGE250K, _
                                                    AmtTotalLoans, AmtLoansLT100KPerc, AmtLoansGEEQ100KLT250KPerc, _
                                                    AmtLoansGE250KPerc, AmtTotalLoansPerc, AmtRevCat1LT100K, _
                                                    AmtRevCat1GEEQ100KLT250K, AmtRevCat1GE250K, AmtRevCat1Tot, _
                                                    AmtRevCat2LT100K, AmtRevCat2GEEQ100KLT250K, _
                                                    AmtRevCat2GE250K, AmtRevCat2Tot, AmtRevCat1LT100KPerc, _
                                                    AmtRevCat1GEEQ100KLT250KPerc, AmtRevCat1GE250KPerc, AmtRevCat1TotPerc, _
                                                    AmtNoRevLT100K, AmtNoRevGEEQ100KLT250K, _
                                                    AmtNoRevGE250K, AmtNoRevTot)
                                End If
                            End If
                        Next
                        ' One page per assessment area, matching the rows written above.
                        rpt.MaxPages = dsAllAAs.Tables(0).Rows.Count

                    ' Same per-area rows as NoSummary, plus running sums of each area's counts and
                    ' amounts, from which a final "Assessment Summary" row is built.
                    Case classReport.summaryOption.SummaryAfterReport
                        'Abort the operation if the user has canceled.
                        If worker.CancellationPending Then
                            e.Cancel = True
                            Return Nothing
                        End If
                        If e.Cancel = False Then
                            ' Totals across areas. Only counts and amounts are summed; the summary
                            ' shares are worked out afresh from these totals after the loop.
                            Dim sumLoansLT100K As Integer = 0
                            Dim sumLoansGEEQ100KLT250K As Integer = 0
                            Dim sumLoansGE250K As Integer = 0
                            Dim sumTotalLoanCount As Integer = 0
                            Dim sumLoansLT100KPerc As Double = 0
                            Dim sumLoansGEEQ100KLT250KPerc As Double = 0
                            Dim sumLoansGE250KPerc As Double = 0
                            Dim sumTotalLoanCountPerc As Double = 0

                            Dim sumRevCat1LT100K As Integer = 0
                            Dim sumRevCat1GEEQ100KLT250K As Integer = 0
                            Dim sumRevCat1GE250K As Integer = 0
                            Dim sumRevCat1Tot As Integer = 0
                            Dim sumRevCat1LT100KPerc As Double = 0
                            Dim sumRevCat1GEEQ100KLT250KPerc As Double = 0
                            Dim sumRevCat1GE250KPerc As Double = 0
                            Dim sumRevCat1TotPerc As Double = 0

                            Dim sumRevCat2LT100K As Integer = 0
                            Dim sumRevCat2GEEQ100KLT250K As Integer = 0
                            Dim sumRevCat2GE250K As Integer = 0
                            Dim sumRevCat2Tot As Integer = 0

                            Dim sumAmtLoansLT100K As Integer = 0
                            Dim sumAmtLoansGEEQ100KLT250K As Integer = 0
                            Dim sumAmtLoansGE250K As Integer = 0
                            Dim sumAmtTotalLoans As Integer = 0
                            Dim sumAmtLoansLT100KPerc As Double = 0
                            Dim sumAmtLoansGEEQ100KLT250KPerc As Double = 0
                            Dim sumAmtLoansGE250KPerc As Double = 0
                            Dim sumAmtTotalLoansPerc As Double = 0

                            Dim sumAmtRevCat1LT100K As Integer = 0
                            Dim sumAmtRevCat1GEEQ100KLT250K As Integer = 0
                            Dim sumAmtRevCat1GE250K As Integer = 0
                            Dim sumAmtRevCat1Tot As Integer = 0
                            Dim sumAmtRevCat1LT100KPerc As Double = 0
                            Dim sumAmtRevCat1GEEQ100KLT250KPerc As Double = 0
                            Dim sumAmtRevCat1GE250KPerc As Double = 0
                            Dim sumAmtRevCat1TotPerc As Double = 0

                            Dim sumAmtRevCat2LT100K As Integer = 0
                            Dim sumAmtRevCat2GEEQ100KLT250K As Integer = 0
                            Dim sumAmtRevCat2GE250K As Integer = 0
                            Dim sumAmtRevCat2Tot As Integer = 0

                            Dim sumNoRevLT100K As Integer = 0
                            Dim sumNoRevGEEQ100KLT250K As Integer = 0
                            Dim sumNoRevGE250K As Integer = 0
                            Dim sumNoRevTot As Integer = 0
                            Dim sumAmtNoRevLT100K As Integer = 0
                            Dim sumAmtNoRevGEEQ100KLT250K As Integer = 0
                            Dim sumAmtNoRevGE250K As Integer = 0
                            Dim sumAmtNoRevTot As Integer = 0

                            For Each aaNumr As DataRow In dsAllAAs.Tables(0).Rows
                                'Abort the operation if the user has canceled.
                                If worker.CancellationPending Then
                                    e.Cancel = True
                                    Return Nothing
                                End If
                                If e.Cancel = False Then
                                    ' Reset per area as in NoSummary, so the values added into the
                                    ' sums each cover one area only.
                                    loansLT100K = 0   'Reset the variables
                                    loansGEEQ100KLT250K = 0
                                    loansGE250K = 0
                                    totalLoanCount = 0
                                    loansLT100KPerc = 0
                                    loansGEEQ100KLT250KPerc = 0
                                    loansGE250KPerc = 0
                                    totalLoanCountPerc = 0

                                    revCat1LT100K = 0
                                    revCat1GEEQ100KLT250K = 0
                                    revCat1GE250K = 0
                                    revCat1Tot = 0
                                    revCat1LT100KPerc = 0
                                    revCat1GEEQ100KLT250KPerc = 0
                                    revCat1GE250KPerc = 0
                                    revCat1TotPerc = 0

                                    revCat2LT100K = 0
                                    revCat2GEEQ100KLT250K = 0
                                    revCat2GE250K = 0
                                    revCat2Tot = 0

                                    AmtLoansLT100K = 0
                                    AmtLoansGEEQ100KLT250K = 0
                                    AmtLoansGE250K = 0
                                    AmtTotalLoans = 0
                                    AmtLoansLT100KPerc = 0
                                    AmtLoansGEEQ100KLT250KPerc = 0
                                    AmtLoansGE250KPerc = 0
                                    AmtTotalLoansPerc = 0

                                    AmtRevCat1LT100K = 0
                                    AmtRevCat1GEEQ100KLT250K = 0
                                    AmtRevCat1GE250K = 0
                                    AmtRevCat1Tot = 0
                                    AmtRevCat1LT100KPerc = 0
                                    AmtRevCat1GEEQ100KLT250KPerc = 0
                                    AmtRevCat1GE250KPerc = 0
                                    AmtRevCat1TotPerc = 0

                                    AmtRevCat2LT100K = 0
                                    AmtRevCat2GEEQ100KLT250K = 0
                                    AmtRevCat2GE250K = 0
                                    AmtRevCat2Tot = 0

                                    noRevLT100K = 0
                                    noRevGEEQ100KLT250K = 0
                                    noRevGE250K = 0
                                    noRevTot = 0
                                    AmtNoRevLT100K = 0
                                    AmtNoRevGEEQ100KLT250K = 0
                                    AmtNoRevGE250K = 0
                                    AmtNoRevTot = 0
                                End If

                                ' Same scan and band tests as in NoSummary. This branch has no
                                ' cancellation check inside a matched row, only one per loan row.
                                For Each drv As DataRow In dtRevTab.Rows
                                    'Abort the operation if the user has canceled.
                                    If worker.CancellationPending Then
                                        e.Cancel = True
                                        Return Nothing
                                    End If
                                    If e.Cancel = False Then
                                        If aaNumr.Item(0) = drv.Item(0) Then
                                            Dim amount As Integer
                                            If drv.Item(1) = "NA" Then
                                                amount = 0
                                            Else
                                                amount = CInt(drv.Item(1))
                                            End If
                                            'base on rev category, count all other fields
                                            totalLoanCount += 1                 'all categories
                                            AmtTotalLoans += amount             'all categories

                                            Select Case drv.Item(2)
                                                Case 1
                                                    If amount <= 100 Then       'less than 100K
                                                        loansLT100K += 1
                                                        revCat1LT100K += 1
                                                        revCat1Tot += 1
                                                        AmtLoansLT100K += amount
                                                        AmtRevCat1LT100K += amount
                                                        AmtRevCat1Tot += amount
                                                    ElseIf amount > 100 And amount < 250 Then       'between 100 and 250
                                                        loansGEEQ100KLT250K += 1
                                                        revCat1GEEQ100KLT250K += 1
                                                        revCat1Tot += 1
                                                        AmtLoansGEEQ100KLT250K += amount
                                                        AmtRevCat1GEEQ100KLT250K += amount
                                                        AmtRevCat1Tot += amount
                                                    Else    'more than 250
                                                        loansGE250K += 1
                                                        revCat1GE250K += 1
                                                        revCat1Tot += 1
                                                        AmtLoansGE250K += amount
                                                        AmtRevCat1GE250K += amount
                                                        AmtRevCat1Tot += amount
                                                    End If
                                                Case 2
                                                    If amount <= 100 Then       'less than 100K
                                                        loansLT100K += 1
                                                        revCat2LT100K += 1
                                                        revCat2Tot += 1
                                                        AmtLoansLT100K += amount
                                                        AmtRevCat2LT100K += amount
                                                        AmtRevCat2Tot += amount
                                                    ElseIf amount > 100 And amount < 250 Then       'between 100 and 250
                                                        loansGEEQ100KLT250K += 1
                                                        revCat2GEEQ100KLT250K += 1
                                                        revCat2Tot += 1
                                                        AmtLoansGEEQ100KLT250K += amount
                                                        AmtRevCat2GEEQ100KLT250K += amount
                                                        AmtRevCat2Tot += amount
                                                    Else    'more than 250
                                                        loansGE250K += 1
                                                        revCat2GE250K += 1
                                                        revCat2Tot += 1
                                                        AmtLoansGE250K += amount
                                                        AmtRevCat2GE250K += amount
                                                        AmtRevCat2Tot += amount
                                                    End If
                                                Case 3
                                                    If amount <= 100 Then       'less than 100K
                                                        loansLT100K += 1
                                                        AmtLoansLT100K += amount
                                                        noRevLT100K += 1
                                                        AmtNoRevLT100K += amount
                                                        noRevTot += 1
                                                        AmtNoRevTot += amount
                                                    ElseIf amount > 100 And amount < 250 Then   'between 100 and 250
                                                        loansGEEQ100KLT250K += 1
                                                        AmtLoansGEEQ100KLT250K += amount
                                                        noRevGEEQ100KLT250K += 1
                                                        AmtNoRevGEEQ100KLT250K += amount
                                                        noRevTot += 1
                                                        AmtNoRevTot += amount
                                                    Else    'more than 250
                                                        loansGE250K += 1
                                                        AmtLoansGE250K += amount
                                                        noRevGE250K += 1
                                                        AmtNoRevGE250K += amount
                                                        noRevTot += 1
                                                        AmtNoRevTot += amount
                                                    End If 'end of amount check
                                            End Select

                                            ' Same per-area share calculation as in NoSummary. The
                                            ' values left after the last matching row are written.
                                            If totalLoanCount = 0 Then
                                                loansLT100KPerc = 0
                                                loansGEEQ100KLT250KPerc = 0
                                                loansGE250KPerc = 0
                                            Else
                                                loansLT100KPerc = Math.Round((loansLT100K / totalLoanCount), 2)
                                                loansGEEQ100KLT250KPerc = Math.Round((loansGEEQ100KLT250K / totalLoanCount), 2)
                                                loansGE250KPerc = Math.Round((loansGE250K / totalLoanCount), 2)
                                            End If
                                            totalLoanCountPerc = loansLT100KPerc + loansGEEQ100KLT250KPerc + loansGE250KPerc

                                            If revCat1Tot = 0 Then
                                                revCat1LT100KPerc = 0
                                                revCat1GEEQ100KLT250KPerc = 0
                                                revCat1GE250KPerc = 0
                                            Else
                                                revCat1LT100KPerc = Math.Round((revCat1LT100K / revCat1Tot), 2)
                                                revCat1GEEQ100KLT250KPerc = Math.Round((revCat1GEEQ100KLT250K / revCat1Tot), 2)
                                                revCat1GE250KPerc = Math.Round((revCat1GE250K / revCat1Tot), 2)
                                            End If
                                            revCat1TotPerc = revCat1LT100KPerc + revCat1GEEQ100KLT250KPerc + revCat1GE250KPerc

                                            If AmtTotalLoans = 0 Then
                                                AmtLoansLT100KPerc = 0
                                                AmtLoansGEEQ100KLT250KPerc = 0
                                                AmtLoansGE250KPerc = 0
                                            Else
                                                AmtLoansLT100KPerc = Math.Round((AmtLoansLT100K / AmtTotalLoans), 2)
                                                AmtLoansGEEQ100KLT250KPerc = Math.Round((AmtLoansGEEQ100KLT250K / AmtTotalLoans), 2)
                                                AmtLoansGE250KPerc = Math.Round((AmtLoansGE250K / AmtTotalLoans), 2)
                                            End If
                                            AmtTotalLoansPerc = AmtLoansLT100KPerc + AmtLoansGEEQ100KLT250KPerc + AmtLoansGE250KPerc

                                            If AmtRevCat1Tot = 0 Then
                                                AmtRevCat1LT100KPerc = 0
                                                AmtRevCat1GEEQ100KLT250KPerc = 0
                                                AmtRevCat1GE250KPerc = 0
                                            Else
                                                AmtRevCat1LT100KPerc = Math.Round((AmtRevCat1LT100K / AmtRevCat1Tot), 2)
                                                AmtRevCat1GEEQ100KLT250KPerc = Math.Round((AmtRevCat1GEEQ100KLT250K / AmtRevCat1Tot), 2)
                                                AmtRevCat1GE250KPerc = Math.Round((AmtRevCat1GE250K / AmtRevCat1Tot), 2)
                                            End If
                                            AmtRevCat1TotPerc = AmtRevCat1LT100KPerc + AmtRevCat1GEEQ100KLT250KPerc + AmtRevCat1GE250KPerc
                                        End If
                                    End If
                                Next
                                'Abort the operation if the user has canceled.
                                If worker.CancellationPending Then
                                    e.Cancel = True
                                    Return Nothing
                                End If
                                If e.Cancel = False Then
                                    ' The per-area row is written first, then the same values are
                                    ' added into the sums, so the summary row agrees with the rows
                                    ' printed above it.
                                    dtTab2.Rows.Add(aaNumr.Item(0), loansLT100K, loansGEEQ100KLT250K, _
                                                        loansGE250K, totalLoanCount, loansLT100KPerc, loansGEEQ100KLT250KPerc, _
                                                        loansGE250KPerc, totalLoanCountPerc, revCat1LT100K, revCat1GEEQ100KLT250K, _
                                                        revCat1GE250K, revCat1Tot, revCat2LT100K, revCat2GEEQ100KLT250K, _
                                                        revCat2GE250K, revCat2Tot, _
                                                        revCat1LT100KPerc, revCat1GEEQ100KLT250KPerc, revCat1GE250KPerc, _
                                                        revCat1TotPerc, noRevLT100K, noRevGEEQ100KLT250K, _
                                                        noRevGE250K, noRevTot, _
                                                        AmtLoansLT100K, AmtLoansGEEQ100KLT250K, AmtLoansGE250K, _
                                                        AmtTotalLoans, AmtLoansLT100KPerc, AmtLoansGEEQ100KLT250KPerc, _
                                                        AmtLoansGE250KPerc, AmtTotalLoansPerc, AmtRevCat1LT100K, _
                                                        AmtRevCat1GEEQ100KLT250K, AmtRevCat1GE250K, AmtRevCat1Tot, _
                                                        AmtRevCat2LT100K, AmtRevCat2GEEQ100KLT250K, _
                                                        AmtRevCat2GE250K, AmtRevCat2Tot, AmtRevCat1LT100KPerc, _
                                                        AmtRevCat1GEEQ100KLT250KPerc, AmtRevCat1GE250KPerc, AmtRevCat1TotPerc, _
                                                        AmtNoRevLT100K, AmtNoRevGEEQ100KLT250K, _
                                                        AmtNoRevGE250K, AmtNoRevTot)

                                    ' Adds this area's counts and amounts into the totals. Shares
                                    ' are not summed, because adding fractions from different
                                    ' areas would not give a share of the whole.
                                    sumLoansLT100K += loansLT100K
                                    sumLoansGEEQ100KLT250K += loansGEEQ100KLT250K
                                    sumLoansGE250K += loansGE250K
                                    sumTotalLoanCount += totalLoanCount

                                    sumRevCat1LT100K += revCat1LT100K
                                    sumRevCat1GEEQ100KLT250K += revCat1GEEQ100KLT250K
                                    sumRevCat1GE250K += revCat1GE250K
                                    sumRevCat1Tot += revCat1Tot

                                    sumRevCat2LT100K += revCat2LT100K
                                    sumRevCat2GEEQ100KLT250K += revCat2GEEQ100KLT250K
                                    sumRevCat2GE250K += revCat2GE250K
                                    sumRevCat2Tot += revCat2Tot

                                    sumAmtLoansLT100K += AmtLoansLT100K
                                    sumAmtLoansGEEQ100KLT250K += AmtLoansGEEQ100KLT250K
                                    sumAmtLoansGE250K += AmtLoansGE250K
                                    sumAmtTotalLoans += AmtTotalLoans

                                    sumAmtRevCat1LT100K += AmtRevCat1LT100K
                                    sumAmtRevCat1GEEQ100KLT250K += AmtRevCat1GEEQ100KLT250K
                                    sumAmtRevCat1GE250K += AmtRevCat1GE250K
                                    sumAmtRevCat1Tot += AmtRevCat1Tot

                                    sumAmtRevCat2LT100K += AmtRevCat2LT100K
                                    sumAmtRevCat2GEEQ100KLT250K += AmtRevCat2GEEQ100KLT250K
                                    sumAmtRevCat2GE250K += AmtRevCat2GE250K
                                    sumAmtRevCat2Tot += AmtRevCat2Tot

                                    sumNoRevLT100K += noRevLT100K
                                    sumNoRevGEEQ100KLT250K += noRevGEEQ100KLT250K
                                    sumNoRevGE250K += noRevGE250K
                                    sumNoRevTot += noRevTot

                                    sumAmtNoRevLT100K += AmtNoRevLT100K
                                    sumAmtNoRevGEEQ100KLT250K += AmtNoRevGEEQ100KLT250K
                                    sumAmtNoRevGE250K += AmtNoRevGE250K
                                    sumAmtNoRevTot += AmtNoRevTot
                                End If

                            Next
                            'Abort the operation if the user has canceled.
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            End If

                            If e.Cancel = False Then
                                'compute for the percentages
                                If sumTotalLoanCount = 0 Then
                                    sumLoansLT100KPerc = 0
                                    sumLoansGEEQ100KLT250KPerc = 0
                                    sumLoansGE250KPerc = 0
                                Else
                                    ' Summary shares come from the summed counts, not from an
                                    ' average of per-area shares. An area with 1 of 2 small loans
                                    ' and one with 3 of 4 give 4 of 6, or 0.67, where averaging
                                    ' 0.5 and 0.75 would give 0.625.
                                    sumLoansLT100KPerc = Math.Round((sumLoansLT100K / sumTotalLoanCount), 2)
                                    sumLoansGEEQ100KLT250KPerc = Math.Round((sumLoansGEEQ100KLT250K / sumTotalLoanCount), 2)
                                    sumLoansGE250KPerc = Math.Round((sumLoansGE250K / sumTotalLoanCount), 2)
                                End If
                                sumTotalLoanCountPerc = sumLoansLT100KPerc + sumLoansGEEQ100KLT250KPerc + sumLoansGE250KPerc

                                If sumRevCat1Tot = 0 Then
                                    sumRevCat1LT100KPerc = 0
                                    sumRevCat1GEEQ100KLT250KPerc = 0
                                    sumRevCat1GE250KPerc = 0
                                Else
                                    sumRevCat1LT100KPerc = Math.Round((sumRevCat1LT100K / sumRevCat1Tot), 2)
                                    sumRevCat1GEEQ100KLT250KPerc = Math.Round((sumRevCat1GEEQ100KLT250K / sumRevCat1Tot), 2)
                                    sumRevCat1GE250KPerc = Math.Round((sumRevCat1GE250K / sumRevCat1Tot), 2)
                                End If
                                sumRevCat1TotPerc = sumRevCat1LT100KPerc + sumRevCat1GEEQ100KLT250KPerc + sumRevCat1GE250KPerc

                                If sumAmtTotalLoans = 0 Then
                                    sumAmtLoansLT100KPerc = 0
                                    sumAmtLoansGEEQ100KLT250KPerc = 0
                                    sumAmtLoansGE250KPerc = 0
                                Else
                                    sumAmtLoansLT100KPerc = Math.Round((sumAmtLoansLT100K / sumAmtTotalLoans), 2)
                                    sumAmtLoansGEEQ100KLT250KPerc = Math.Round((sumAmtLoansGEEQ100KLT250K / sumAmtTotalLoans), 2)
                                    sumAmtLoansGE250KPerc = Math.Round((sumAmtLoansGE250K / sumAmtTotalLoans), 2)
                                End If
                                sumAmtTotalLoansPerc = sumAmtLoansLT100KPerc + sumAmtLoansGEEQ100KLT250KPerc + sumAmtLoansGE250KPerc

                                If sumAmtRevCat1Tot = 0 Then
                                    sumAmtRevCat1LT100KPerc = 0
                                    sumAmtRevCat1GEEQ100KLT250KPerc = 0
                                    sumAmtRevCat1GE250KPerc = 0
                                Else
                                    sumAmtRevCat1LT100KPerc = Math.Round((sumAmtRevCat1LT100K / sumAmtRevCat1Tot), 2)
                                    sumAmtRevCat1GEEQ100KLT250KPerc = Math.Round((sumAmtRevCat1GEEQ100KLT250K / sumAmtRevCat1Tot), 2)
                                    sumAmtRevCat1GE250KPerc = Math.Round((sumAmtRevCat1GE250K / sumAmtRevCat1Tot), 2)
                                End If
                                sumAmtRevCat1TotPerc = sumAmtRevCat1LT100KPerc + sumAmtRevCat1GEEQ100KLT250KPerc + sumAmtRevCat1GE250KPerc


                                ' The summary row puts the text "Assessment Summary" in the
                                ' AANumber column in place of an area number.
                                dtTab2.Rows.Add("Assessment Summary", sumLoansLT100K, sumLoansGEEQ100KLT250K, _
                                            sumLoansGE250K, sumTotalLoanCount, sumLoansLT100KPerc, sumLoansGEEQ100KLT250KPerc, _
                                            sumLoansGE250KPerc, sumTotalLoanCountPerc, sumRevCat1LT100K, sumRevCat1GEEQ100KLT250K, _
                                            sumRevCat1GE250K, sumRevCat1Tot, sumRevCat2LT100K, sumRevCat2GEEQ100KLT250K, _
                                            sumRevCat2GE250K, sumRevCat2Tot, sumRevCat1LT100KPerc, sumRevCat1GEEQ100KLT250KPerc, _
                                            sumRevCat1GE250KPerc, sumRevCat1TotPerc, sumNoRevLT100K, _
                                            sumNoRevGEEQ100KLT250K, sumNoRevGE250K, sumNoRevTot, _
                                            sumAmtLoansLT100K, sumAmtLoansGEEQ100KLT250K, sumAmtLoansGE250K, _
                                            sumAmtTotalLoans, sumAmtLoansLT100KPerc, sumAmtLoansGEEQ100KLT250KPerc, _
                                            sumAmtLoansGE250KPerc, sumAmtTotalLoansPerc, sumAmtRevCat1LT100K, _
                                            sumAmtRevCat1GEEQ100KLT250K, sumAmtRevCat1GE250K, sumAmtRevCat1Tot, _
                                            sumAmtRevCat2LT100K, sumAmtRevCat2GEEQ100KLT250K, sumAmtRevCat2GE250K, _
                                            sumAmtRevCat2Tot, sumAmtRevCat1LT100KPerc, sumAmtRevCat1GEEQ100KLT250KPerc, _
                                            sumAmtRevCat1GE250KPerc, sumAmtRevCat1TotPerc, sumAmtNoRevLT100K, _
                                            sumAmtNoRevGEEQ100KLT250K, sumAmtNoRevGE250K, sumAmtNoRevTot)

                                ' One page per area plus one for the summary row.
                                rpt.MaxPages = dsAllAAs.Tables(0).Rows.Count + 1
                            End If
                        End If
                    ' A single totals row across all areas. The counters are not reset per area,
                    ' so they keep adding from one area to the next. They start at 0 because
                    ' generateReport's locals are new for each type.
                    Case classReport.summaryOption.SummaryOnly
                        ' The area loop only selects loan rows whose area is in the full area
                        ' list. Loan rows for areas outside that list are not counted.
                        For Each aaNumr As DataRow In dsAllAAs.Tables(0).Rows
                            'Abort the operation if the user has canceled.
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            End If
                            If e.Cancel = False Then
                                For Each drv As DataRow In dtRevTab.Rows
                                    'Abort the operation if the user has canceled.
                                    If worker.CancellationPending Then
                                        e.Cancel = True
                                        Return Nothing
                                    End If
                                    If e.Cancel = False Then
                                        If aaNumr.Item(0) = drv.Item(0) Then
                                            Dim amount As Integer
                                            If drv.Item(1) = "NA" Then
                                                amount = 0
                                            Else
                                                amount = CInt(drv.Item(1))
                                            End If
                                            'base on rev category, count all other fields
                                            totalLoanCount += 1
                                            AmtTotalLoans += amount

                                            Select Case drv.Item(2)
                                                Case 1
                                                    If amount <= 100 Then       'less than 100K
                                                        loansLT100K += 1
                                                        revCat1LT100K += 1
                                                        revCat1Tot += 1
                                                        AmtLoansLT100K += amount
                                                        AmtRevCat1LT100K += amount
                                                        AmtRevCat1Tot += amount
                                                    ElseIf amount > 100 And amount < 250 Then   'between 100 and 250
                                                        loansGEEQ100KLT250K += 1
                                                        revCat1GEEQ100KLT250K += 1
                                                        revCat1Tot += 1
                                                        AmtLoansGEEQ100KLT250K += amount
                                                        AmtRevCat1GEEQ100KLT250K += amount
                                                        AmtRevCat1Tot += amount
                                                    Else    'more than 250
                                                        loansGE250K += 1
                                                        revCat1GE250K += 1
                                                        revCat1Tot += 1
                                                        AmtLoansGE250K += amount
                                                        AmtRevCat1GE250K += amount
                                                        AmtRevCat1Tot += amount
                                                    End If
                                                Case 2
                                                    If amount <= 100 Then       'less than 100K
                                                        loansLT100K += 1
                                                        revCat2LT100K += 1
                                                        revCat2Tot += 1
                                                        AmtLoansLT100K += amount
                                                        AmtRevCat2LT100K += amount
                                                        AmtRevCat2Tot += amount
                                                    ElseIf amount > 100 And amount < 250 Then   'between 100 and 250
                                                        loansGEEQ100KLT250K += 1
                                                        revCat2GEEQ100KLT250K += 1
                                                        revCat2Tot += 1
                                                        AmtLoansGEEQ100KLT250K += amount
                                                        AmtRevCat2GEEQ100KLT250K += amount
                                                        AmtRevCat2Tot += amount
                                                    Else    'more than 250
                                                        loansGE250K += 1
                                                        revCat2GE250K += 1
                                                        revCat2Tot += 1
                                                        AmtLoansGE250K += amount
                                                        AmtRevCat2GE250K += amount
                                                        AmtRevCat2Tot += amount
                                                    End If
                                                Case 3
                                                    If amount <= 100 Then       'less than 100K
                                                        loansLT100K += 1
                                                        AmtLoansLT100K += amount
                                                        noRevLT100K += 1
                                                        AmtNoRevLT100K += amount
                                                        noRevTot += 1
                                                        AmtNoRevTot += amount
                                                    ElseIf amount > 100 And amount < 250 Then   'between 100 and 250
                                                        loansGEEQ100KLT250K += 1
                                                        AmtLoansGEEQ100KLT250K += amount
                                                        noRevGEEQ100KLT250K += 1
                                                        AmtNoRevGEEQ100KLT250K += amount
                                                        noRevTot += 1
                                                        AmtNoRevTot += amount
                                                    Else    'more than 250
                                                        loansGE250K += 1
                                                        AmtLoansGE250K += amount
                                                        noRevGE250K += 1
                                                        AmtNoRevGE250K += amount
                                                        noRevTot += 1
                                                        AmtNoRevTot += amount
                                                    End If 'end of amount check
                                            End Select

                                            ' Recomputed from the running totals, so after the
                                            ' final matching row these are the shares for all
                                            ' areas together.
                                            If totalLoanCount = 0 Then
                                                loansLT100KPerc = 0
                                                loansGEEQ100KLT250KPerc = 0
                                                loansGE250KPerc = 0
                                            Else
                                                loansLT100KPerc = Math.Round((loansLT100K / totalLoanCount), 2)
                                                loansGEEQ100KLT250KPerc = Math.Round((loansGEEQ100KLT250K / totalLoanCount), 2)
                                                loansGE250KPerc = Math.Round((loansGE250K / totalLoanCount), 2)
                                            End If
                                            totalLoanCountPerc = loansLT100KPerc + loansGEEQ100KLT250KPerc + loansGE250KPerc

                                            If revCat1Tot = 0 Then
                                                revCat1LT100KPerc = 0
                                                revCat1GEEQ100KLT250KPerc = 0
                                                revCat1GE250KPerc = 0
                                            Else
                                                revCat1LT100KPerc = Math.Round((revCat1LT100K / revCat1Tot), 2)
                                                revCat1GEEQ100KLT250KPerc = Math.Round((revCat1GEEQ100KLT250K / revCat1Tot), 2)
                                                revCat1GE250KPerc = Math.Round((revCat1GE250K / revCat1Tot), 2)
                                            End If
                                            revCat1TotPerc = revCat1LT100KPerc + revCat1GEEQ100KLT250KPerc + revCat1GE250KPerc

                                            If AmtTotalLoans = 0 Then
                                                AmtLoansLT100KPerc = 0
                                                AmtLoansGEEQ100KLT250KPerc = 0
                                                AmtLoansGE250KPerc = 0
                                            Else
                                                AmtLoansLT100KPerc = Math.Round((AmtLoansLT100K / AmtTotalLoans), 2)
                                                AmtLoansGEEQ100KLT250KPerc = Math.Round((AmtLoansGEEQ100KLT250K / AmtTotalLoans), 2)
                                                AmtLoansGE250KPerc = Math.Round((AmtLoansGE250K / AmtTotalLoans), 2)
                                            End If
                                            AmtTotalLoansPerc = AmtLoansLT100KPerc + AmtLoansGEEQ100KLT250KPerc + AmtLoansGE250KPerc

                                            If AmtRevCat1Tot = 0 Then
                                                AmtRevCat1LT100KPerc = 0
                                                AmtRevCat1GEEQ100KLT250KPerc = 0
                                                AmtRevCat1GE250KPerc = 0
                                            Else
                                                AmtRevCat1LT100KPerc = Math.Round((AmtRevCat1LT100K / AmtRevCat1Tot), 2)
                                                AmtRevCat1GEEQ100KLT250KPerc = Math.Round((AmtRevCat1GEEQ100KLT250K / AmtRevCat1Tot), 2)
                                                AmtRevCat1GE250KPerc = Math.Round((AmtRevCat1GE250K / AmtRevCat1Tot), 2)
                                            End If
                                            AmtRevCat1TotPerc = AmtRevCat1LT100KPerc + AmtRevCat1GEEQ100KLT250KPerc + AmtRevCat1GE250KPerc
                                        End If
                                    End If
                                Next
                            End If
                        Next
                        ' Written once, after every area has been scanned. The label "Assessment
                        ' Summary" goes in the AANumber column.
                        dtTab2.Rows.Add("Assessment Summary", loansLT100K, loansGEEQ100KLT250K, _
                                                    loansGE250K, totalLoanCount, loansLT100KPerc, loansGEEQ100KLT250KPerc, _
                                                    loansGE250KPerc, totalLoanCountPerc, revCat1LT100K, revCat1GEEQ100KLT250K, _
                                                    revCat1GE250K, revCat1Tot, revCat2LT100K, revCat2GEEQ100KLT250K, _
                                                    revCat2GE250K, revCat2Tot, _
                                                    revCat1LT100KPerc, revCat1GEEQ100KLT250KPerc, revCat1GE250KPerc, _
                                                    revCat1TotPerc, noRevLT100K, noRevGEEQ100KLT250K, _
                                                    noRevGE250K, noRevTot, _
                                                    AmtLoansLT100K, AmtLoansGEEQ100KLT250K, AmtLoansGE250K, _
                                                    AmtTotalLoans, AmtLoansLT100KPerc, AmtLoansGEEQ100KLT250KPerc, _
                                                    AmtLoansGE250KPerc, AmtTotalLoansPerc, AmtRevCat1LT100K, _
                                                    AmtRevCat1GEEQ100KLT250K, AmtRevCat1GE250K, AmtRevCat1Tot, _
                                                    AmtRevCat2LT100K, AmtRevCat2GEEQ100KLT250K, _
                                                    AmtRevCat2GE250K, AmtRevCat2Tot, AmtRevCat1LT100KPerc, _
                                                    AmtRevCat1GEEQ100KLT250KPerc, AmtRevCat1GE250KPerc, AmtRevCat1TotPerc, _
                                                    AmtNoRevLT100K, AmtNoRevGEEQ100KLT250K, _
                                                    AmtNoRevGE250K, AmtNoRevTot)
                        ' One row, so one page.
                        rpt.MaxPages = 1

                End Select
            End If

            ' Binds the filled table as the report's data. The report is not run here; rpt.Run is
            ' called only in the printing branch of bgWorker_RunWorkerCompleted.
            rpt.DataSource = dtTab2
            rpt.DataMember = dtTab2.TableName

            ' Second step for this type. With the counts set in btnPrint_Click, the last type of a
            ' no-summary run lands here on 100 percent.
            x += 1
            percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100)
            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If

            Return rpt

        Else
            ' Reached only when e.Cancel was already True on entry.
            Return Nothing
        End If
    End Function

#End Region

    ''' <summary>
    ''' Only requests cancellation. CancelAsync sets CancellationPending, which report and
    ''' generateReport poll between steps and loan rows, so the run stops at the next check rather
    ''' than at once. CancelAsync throws when the worker's WorkerSupportsCancellation is False.
    ''' </summary>
    Private Sub btnCancelReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelReport.Click
        bgWorker.CancelAsync()
    End Sub

#Region "Call Back Codes"

    ''' <summary>
    ''' Runs on a thread-pool thread. The selected-type list arrives as e.Argument and is converted
    ''' late-bound to report's List(Of String) parameter.
    ''' </summary>
    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = _
            CType(sender, System.ComponentModel.BackgroundWorker)

        ' The list of built reports, or Nothing after a cancellation, becomes e.Result for the
        ' completion handler.
        e.Result = report(e.Argument, worker, e)

        ' Catches a cancellation requested after report's last check. The result is then
        ' discarded, and RunWorkerCompleted sees Cancelled instead of printing.
        If worker.CancellationPending Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Raised on the UI thread by ReportProgress, so the bar can be set directly. Values only rise
    ''' because of the highestPercentageReached test.
    ''' </summary>
    Private Sub bgWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        prgReport.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the worker ends and handles three outcomes: cancelled, failed,
    ''' or a list of reports to preview or print. Each branch restores the description text and
    ''' hides the progress controls.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted

        ' Cursor.Current shows the wait cursor only until the application next processes messages,
        ' so it covers the running and printing below.
        Cursor.Current = Cursors.WaitCursor

        ' Cancelled and Error are tested before e.Result is read, because reading Result throws
        ' when the run was cancelled or failed.
        If e.Cancelled = True Then
            MessageBox.Show("The Report has been cancelled by the user." _
                             & Environment.NewLine & _
                             "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, _
            MessageBoxIcon.Information)
            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label2.Visible = True
            lblDesc.Visible = True
        ElseIf Not e.Error Is Nothing Then
            ' An exception thrown in DoWork, such as a CInt failure on a loan amount, arrives
            ' here.
            MessageBox.Show(String.Format("An error occurred: {0}", e.Error.Message))
            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label2.Visible = True
            lblDesc.Visible = True
        Else
            Dim isAllNothing As Boolean = True
            Dim myReports As New List(Of rptRevenue)
            ' The list built by report. Its entries are never Nothing because report skips Nothing
            ' results, and an empty list means no type produced a report.
            myReports = DirectCast(e.Result, List(Of rptRevenue))
            For Each rpt As rptRevenue In myReports
                ' Preview shows each report in its own modal viewer, one after another, so the
                ' next one opens only when the previous viewer is closed.
                If isPreview Then
                    If Not rpt Is Nothing Then
                        ' A new viewer for each report, titled from the report's document name and
                        ' disposed as soon as it closes.
                        Dim v As New COMMON.frmReportViewer
                        v.Text = rpt.Document.Name
                        v.rpt = rpt
                        v.ShowDialog()
                        v.Dispose()
                    Else
                        MessageBox.Show("There are no records for the selected loan type(s).  The report was" _
                        & Environment.NewLine & _
                        "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    If Not rpt Is Nothing Then
                        ' Run lays out the report's pages from dtTab2 so that rpt.Document has
                        ' content to print.
                        rpt.Run()
                        ' Prints the document produced by Run. isAllNothing becomes False once any
                        ' report is printed.
                        GrapeCity.ActiveReports.PrintExtension.Print(rpt.Document, False, False)
                        isAllNothing = False
                    End If
                End If
            Next
            ' Printing ends with one message for the whole run. Previewing shows none here,
            ' because btnPreview_Click checked the loan count before starting.
            If isPreview = False Then
                If isAllNothing Then
                    MessageBox.Show("There are no records for the selected loan type(s).  The report was" _
                            & Environment.NewLine & _
                            "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    MessageBox.Show("The Report(s) have printed successfully.", _
                        "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            ' Puts the description back in place of the progress controls, so Print or Preview can
            ' start another run.
            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label2.Visible = True
            lblDesc.Visible = True
        End If

    End Sub

#End Region


End Class
