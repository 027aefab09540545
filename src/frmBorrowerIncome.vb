' Lets the user choose consumer loan types and a summary layout, then builds one borrower-income
' distribution report per chosen type on a BackgroundWorker and either previews or prints each
' one. The Print and Preview handlers check the assessment areas, set the progress step count in
' numberToCompute and start the worker with the selected type list. DoWork calls report, which
' calls generateReport once per type and passes a shared step counter x and the cancellation
' arguments through both. generateReport tallies loans by income code into a DataTable that it
' binds to a report, and RunWorkerCompleted uses the returned list on the UI thread. The
' record-type dialog gets its list on Load and a selection through Select, and a run reads that
' dialog's SelectedType.
Imports COMMON
Imports System.Data.SqlServerCe
Imports System.Runtime.InteropServices
Imports GrapeCity.ActiveReports.Export.Pdf.Section

''' <summary>
''' The form uses the shared default instances of frmRecordType and frmMain instead of creating its
''' own, so closing this form also disposes the record-type dialog and the selection held in it.
''' </summary>
Public Class frmBorrowerIncome

    ''' <summary>
    ''' Closing through the window's close box takes the same steps as the Cancel button but
    ''' disposes in the other order: the main panel is shown again, then this form and then the
    ''' record-type dialog are disposed.
    ''' </summary>
    Private Sub frmBorrowerIncome_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmMain.panelMain.Visible = True
        Dispose()
        frmRecordType.Dispose()
    End Sub

    ''' <summary>
    ''' Holds the five loan type names offered in the record-type dialog. btnSelect_Click compares
    ''' the selected count against 5, so that number must change too if a type is added or removed
    ''' here.
    ''' </summary>
    Private recordTypes As New List(Of String)
    ''' <summary>
    ''' Hides the main panel so this form takes its place. It stays hidden until Cancel or closing
    ''' the form makes it visible again.
    ''' </summary>
    Private Sub frmBorrowerIncome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.panelMain.Visible = False
        lblDesc.Text = "This report calculates the number and amount, and with their respective" & System.Environment.NewLine & "percentages, of consumer loans that are in low-, moderate-, middle-" & System.Environment.NewLine & "and upper-income borrowers in each of your assessment area(s).  For those" & System.Environment.NewLine & "institutions with more than one defined assessment area, a summary report" & System.Environment.NewLine & "for all combined assessment areas can also be created.  The summary" & System.Environment.NewLine & "report will be produced for each type of consumer loan selected for which" & System.Environment.NewLine & "data has been entered." & System.Environment.NewLine & System.Environment.NewLine & "This report has been designed to assist you in measuring borrower" & System.Environment.NewLine & "characteristics under the performance criteria of the Lending Test in the" & System.Environment.NewLine & "CRA regulation."

        ' The dialog receives the names in this order. Each string is also passed to getLoanCount
        ' and getIncomeDataByBorrower as the loan type key, and it becomes the last line of the
        ' report header.
        recordTypes.Add("Motor Vehicle")
        recordTypes.Add("Credit Card")
        recordTypes.Add("Other Secured Consumer")
        recordTypes.Add("Other Unsecured Consumer")
        recordTypes.Add("Other Miscellaneous Loan Data")

        ' Assigned once per Load, before the user can press Select and open the dialog.
        frmRecordType.RecordType = recordTypes
    End Sub

    ''' <summary>
    ''' The dialog is modal, so the label update below runs only after it closes. Any result other
    ''' than OK leaves the label as it was.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        frmRecordType.ShowDialog()
        If frmRecordType.DialogResult = Windows.Forms.DialogResult.OK Then
            ' A count of 5 equals the number of names added on Load and shows the ALL label. A
            ' count of 0 shows the NONE label, which lblSelected_TextChanged uses to disable Print
            ' and Preview. Any other count shows a number, for example "3 SELECTED".
            If frmRecordType.SelectedType.Count = 5 Then
                Me.lblSelected.Text = "<ALL SELECTED>"
            ElseIf frmRecordType.SelectedType.Count = 0 Then
                Me.lblSelected.Text = "<NONE SELECTED>"
            Else
                Me.lblSelected.Text = frmRecordType.SelectedType.Count & " SELECTED"
            End If

            ' This only warns the user. Preview is actually disabled in lblSelected_TextChanged,
            ' which runs when the label text changes.
            If frmRecordType.SelectedType.Count > 1 Then
                MessageBox.Show("'Preview' is disabled when you select more than one record type.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Print path. The IsBusy test makes a click during a run do nothing, because calling
    ''' RunWorkerAsync on a busy worker raises an exception.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        If Not bgWorker.IsBusy Then

            Dim dsAA As New DataSet
            Dim dsRpt As New DataSet
            Dim cReport As New classReport
            ' RunWorkerCompleted reads this flag to choose between printing and the viewer, so it
            ' must be set before the worker starts.
            isPreview = False

            ' getCompleteAAData returns only the assessment areas that qualify as complete. The
            ' checks below use its first table's row count and first row.
            dsAA = cReport.getCompleteAAData

            ' The checks run in this order: no assessment area at all, then no complete area, then
            ' a first complete area whose fourth column holds "2". Each failure shows a message
            ' and calls btnCancel_Click, which disposes this form, so Exit Sub must follow at
            ' once. Only row 0 of the complete set is checked for the "2" designation.
            If cReport.getAllAAData.Tables(0).Rows.Count = 0 Then
                'must be at least 1 assessment area
                MessageBox.Show("There must be at least one assessment area to run this report." & Environment.NewLine & "There is no assessment area for this submission.  Click OK" & Environment.NewLine & "to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnCancel_Click(sender, e)
                Exit Sub
            ElseIf dsAA.Tables(0).Rows.Count = 0 Then
                'must be at least 1 complete assessment area
                MessageBox.Show("There must be at least one complete and error free assessment area to" & Environment.NewLine & "run this report.  Update the assessment area that is incomplete or" & Environment.NewLine & "contains error(s) in order to run this report." & Environment.NewLine & "Click OK to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnCancel_Click(sender, e)
                Exit Sub
            ElseIf dsAA.Tables(0).Rows(0).Item(3) = "2" Then
                MessageBox.Show("The Assessment Area has been designated as a military personnel" & Environment.NewLine & "assessment area.  This report cannot be printed.  Click OK to return to the" & Environment.NewLine & "Front Page", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnCancel_Click(sender, e)
                Exit Sub
            End If

            ' numberToCompute is the denominator for progress and counts the x increments that a
            ' run makes. For example, with no summary and two types it is 1 + 2 * 2 = 5. report
            ' raises x to 1 (20 percent), and each generateReport raises it twice, giving 40 and
            ' 60, then 80 and 100.
            If optNoSumRpt.Checked Then
                'calculate number to compute
                '--1 for the original getAllAAData
                '2 for each loantype - one for getCompleteAAData and one for generateReport
                numberToCompute = 1 + (frmRecordType.SelectedType.Count * 2)
            ElseIf optSumRptAfterRpt.Checked Then
                '--2 for each loantype - one for getCompleteAAData and one for generateReport
                '--1 for 'Assessment Area' summary getCompleteAAData, this must be done last
                '--1 for frontpage getAllAAData
                numberToCompute = 3 + (frmRecordType.SelectedType.Count * 2)
            Else
                '--Summary Only - assume report contains 2 pages to compensate for frontpage
                '--2 for each loantype - one for getCompleteAAData and one for generateReport
                numberToCompute = 3 + (frmRecordType.SelectedType.Count * 2)
            End If

            ' The field keeps its value between runs. Without this reset, a second run would send
            ' no progress until it passed the first run's peak.
            highestPercentageReached = 0

            ' The list arrives in DoWork as e.Argument and is cast back to List(Of String) there.
            bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
        End If
    End Sub

    ''' <summary>
    ''' Preview uses the same checks as Print, but first replaces the description labels with the
    ''' progress bar and cancel button. The exits for a failed check dispose the form, and the
    ''' no-records branch below puts the labels back by hand.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreview.Click
        If Not bgWorker.IsBusy Then
            Label2.Visible = False
            lblDesc.Visible = False
            prgReport.Visible = True
            btnCancelReport.Visible = True
            isPreview = True

            Dim dsAA As New DataSet
            Dim dsRpt As New DataSet
            Dim cReport As New classReport

            dsAA = cReport.getCompleteAAData

            If cReport.getAllAAData.Tables(0).Rows.Count = 0 Then
                'must be at least 1 assessment area
                MessageBox.Show("There must be at least one assessment area to run this report." & Environment.NewLine & "There is no assessment area for this submission.  Click OK" & Environment.NewLine & "to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnCancel_Click(sender, e)
                Exit Sub
            ElseIf dsAA.Tables(0).Rows.Count = 0 Then
                'must be at least 1 complete assessment area
                MessageBox.Show("There must be at least one complete and error free assessment area to" & Environment.NewLine & "run this report.  Update the assessment area that is incomplete or" & Environment.NewLine & "contains error(s) in order to run this report." & Environment.NewLine & "Click OK to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnCancel_Click(sender, e)
                Exit Sub
            ElseIf dsAA.Tables(0).Rows(0).Item(3) = "2" Then
                MessageBox.Show("The Assessment Area has been designated as a military personnel" & Environment.NewLine & "assessment area.  This report cannot be printed.  Click OK to return to the" & Environment.NewLine & "Front Page", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnCancel_Click(sender, e)
                Exit Sub
            End If

            ' Preview can only be reached with one type selected, because lblSelected_TextChanged
            ' disables it for more, so only Item(0) is checked. A zero loan count skips the worker
            ' entirely. The counts 3 and 5 equal 1 + 2 * 1 and 3 + 2 * 1 from the Print formulas
            ' with one type.
            If cReport.getLoanCount(frmRecordType.SelectedType.Item(0)) > 0 Then
                If optNoSumRpt.Checked Then
                    numberToCompute = 3
                ElseIf optSumRptAfterRpt.Checked Then
                    numberToCompute = 5
                Else
                    numberToCompute = 3
                End If

                highestPercentageReached = 0

                bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
            Else
                ' Puts back the layout changed at the start of this handler, so the form looks as
                ' it did before Preview was pressed.
                MessageBox.Show("There are no records for the selected loan type(s).  The report was" & Environment.NewLine & "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnCancelReport.Visible = False
                prgReport.Visible = False
                Label2.Visible = True
                lblDesc.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setup changes the Windows default printer through winspool instead of storing the choice on
    ''' the form, so the chosen printer stays the default after this form closes. Choosing the
    ''' printer that is already the default skips the call.
    ''' </summary>
    Private Sub btnSetup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetup.Click
        If printSetup.ShowDialog = DialogResult.OK Then
            If Not printSetup.PrinterSettings.IsDefaultPrinter Then
                Dim printerName As String = printSetup.PrinterSettings.PrinterName
                ' A TypeLoadException from the native call is swallowed, which leaves the old
                ' default printer in place with no message. The Boolean that SetDefaultPrinter
                ' returns is discarded.
                Try : SetDefaultPrinter(printerName) : Catch ex As TypeLoadException : End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Declare Auto makes the runtime pick the ANSI or Unicode entry point of SetDefaultPrinter in
    ''' winspool.drv and marshal the name to match.
    ''' </summary>
    Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" (ByVal name As String) As Boolean

    ''' <summary>
    ''' Called by the Cancel button and by every failed check in Print and Preview, so those callers
    ''' must return right after it. The record-type dialog is disposed before this form.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        frmMain.panelMain.Visible = True
        frmRecordType.Dispose()
        Dispose()
    End Sub
    ''' <summary>
    ''' Opens the borrower income topic in the compiled help file in the application's startup
    ''' folder.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Borrower_Income_Report.htm")
    End Sub
    ''' <summary>
    ''' Print and Preview are enabled for any label other than the NONE text, and then Preview is
    ''' disabled again when more than one type is chosen. The ALL label, with a count of 5,
    ''' therefore leaves only Print enabled. TextChanged fires only when the text changes, but the
    ''' text encodes the count, so an unchanged label also means an unchanged button state.
    ''' </summary>
    Private Sub lblSelected_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblSelected.TextChanged
        If lblSelected.Text <> "<NONE SELECTED>" Then
            btnPrint.Enabled = True
            btnPreview.Enabled = True
        Else
            btnPrint.Enabled = False
            btnPreview.Enabled = False
        End If

        If frmRecordType.SelectedType.Count > 1 Then
            btnPreview.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It counts one progress step for its own getCompleteAAData fetch,
    ''' then calls generateReport once per type in list order. x and percentComplete are passed by
    ''' reference, so the steps add up across all types. The result has one entry per type in the
    ''' same order, and an entry is Nothing when generateReport found no loans. On cancel the whole
    ''' result is Nothing, and any reports already built are dropped.
    ''' </summary>
    Private Function report(ByVal reportTypes As List(Of String), ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As List(Of rptTractIncome)
        Dim dsAA As New DataSet
        Dim cReport As New classReport
        Dim rpts As New List(Of rptTractIncome)
        Dim x As Integer = 0
        Dim percentComplete As Integer

        ' The same DoWorkEventArgs is shared with every generateReport call. Once any level sets
        ' e.Cancel, each later check returns without doing more work.
        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else
            If Not e.Cancel Then
                x += 1
                ' The division is done as Single and rounded with CInt, which rounds halves to
                ' even. For example, x = 1 of 3 gives 33.33 and rounds to 33. Progress is sent
                ' only when the value rises, so an equal or lower value never reaches
                ' ProgressChanged.
                percentComplete = CInt(CSng(x) / numberToCompute * CSng(100))
                If percentComplete > highestPercentageReached Then
                    highestPercentageReached = percentComplete
                    worker.ReportProgress(percentComplete)
                End If
                ' dsAA is fetched once here and reused for every loan type, so all types are
                ' measured against the same set of complete areas.
                dsAA = cReport.getCompleteAAData()

                For i = 0 To reportTypes.Count - 1
                    If worker.CancellationPending Then
                        e.Cancel = True
                        Return Nothing
                    Else
                        Dim rpt As New rptTractIncome
                        rpt = generateReport(reportTypes.Item(i), dsAA, x, percentComplete, bgWorker, e)
                        rpts.Add(rpt)
                    End If
                Next
            End If
            Return rpts
        End If
    End Function

    ''' <summary>
    ''' Builds one report for a loan type. It fetches all assessment areas and fills the header
    ''' labels from the submission's transmittal data. It then asks getIncomeDataByBorrower for loan
    ''' rows limited to the complete areas in dsAA, tallies them into dtIncomeData according to the
    ''' summary option, and binds that table to the report. It adds two to x, one after the
    ''' getAllAAData fetch and one after binding, which is why the progress formulas count two steps
    ''' per type. It returns Nothing on cancel or when no loan rows come back.
    ''' </summary>
    Private Function generateReport(ByVal reportType As String, ByVal dsAA As DataSet, ByRef x As Integer, ByRef percentComplete As Integer, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As rptTractIncome
        Dim ds As New DataSet
        Dim rpt As New rptTractIncome
        Dim creport As New classReport
        Dim dtIncomeData As New DataTable
        Dim dtData As New DataTable
        Dim summaryType As classReport.summaryOption

        '-Initialize totals variables for each row of data
        'sets 1 totals
        Dim lolCnt As Integer = 0
        Dim lmiCnt As Integer = 0
        Dim mmiCnt As Integer = 0
        Dim hmiCnt As Integer = 0

        'sets 2 totals
        Dim lolTotalAmt As Integer = 0
        Dim lmiTotalAmt As Integer = 0
        Dim mmiTotalAmt As Integer = 0
        Dim hmiTotalAmt As Integer = 0

        'setes 3 totals
        Dim lolCntPerc As Double = 0
        Dim lolAmtPerc As Double = 0
        Dim lmiCntPerc As Double = 0
        Dim lmiAmtPerc As Double = 0
        Dim mmiCntPerc As Double = 0
        Dim mmiAmtPerc As Double = 0
        Dim hmiCntPerc As Double = 0
        Dim hmiAmtPerc As Double = 0

        'sets 4 totals
        Dim ttlCnt As Integer = 0
        ' ttlCnt and ttlAmt grow only for income codes 0 through 4, the same rows that feed the
        ' five categories. So the category fractions computed from them add up to 1 whenever the
        ' total is not zero.
        Dim ttlAmt As Integer = 0
        Dim ttlCntPerc As Double = 0
        Dim ttlAmtPerc As Double = 0

        '-Initialize totals variables for 'no income' line
        Dim noIncCnt As Integer = 0
        ' The no-income line collects code 0 rows, which count toward the totals like any other
        ' category.
        Dim noInctotalAmt As Integer = 0
        Dim noIncCntPerc As Double = 0
        Dim noIncAmtPerc As Double = 0

        ' Columns added by name alone have the String type, so counts and fractions are stored as
        ' their text forms. Rows.Add fills columns by position, not by name, so the argument order
        ' in each Rows.Add call decides which column gets which value. Each call passes 25 values
        ' for these 25 columns.
        dtIncomeData.Columns.Add("AANumber")
        'Low Income
        dtIncomeData.Columns.Add("LowIncome")
        dtIncomeData.Columns.Add("LIamount")
        'Middle Income
        dtIncomeData.Columns.Add("MiddleIncome")
        dtIncomeData.Columns.Add("MidIamount")
        'Moderate Income
        dtIncomeData.Columns.Add("ModerateIncome")
        dtIncomeData.Columns.Add("ModIamount")
        'Upper Income
        dtIncomeData.Columns.Add("UpperIncome")
        dtIncomeData.Columns.Add("UIamount")
        'No Income
        dtIncomeData.Columns.Add("NoIncome")
        dtIncomeData.Columns.Add("NoIncomeAmount")
        'Totals
        dtIncomeData.Columns.Add("TotalCount")
        dtIncomeData.Columns.Add("TotalAmount")
        'Low Income
        dtIncomeData.Columns.Add("LowIncomePerc")
        dtIncomeData.Columns.Add("LIamountPerc")
        'Middle Income
        dtIncomeData.Columns.Add("MiddleIncomePerc")
        dtIncomeData.Columns.Add("MidIamountPerc")
        'Moderate Income
        dtIncomeData.Columns.Add("ModerateIncomePerc")
        dtIncomeData.Columns.Add("ModIamountPerc")
        'Upper Income
        dtIncomeData.Columns.Add("UpperIncomePerc")
        dtIncomeData.Columns.Add("UIamountPerc")
        'No Income
        dtIncomeData.Columns.Add("NoIncomePerc")
        dtIncomeData.Columns.Add("NoIncomeAmountPerc")
        'Totals
        dtIncomeData.Columns.Add("TotalCountPerc")
        dtIncomeData.Columns.Add("TotalAmountPerc")

        ' ds holds every assessment area, including incomplete ones, and drives the per-area rows
        ' in the two per-area modes. An area with no loan rows still gets a row of zeros.
        ds = creport.getAllAAData

        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else
            If Not e.Cancel Then
                x += 1
                ' The first of the two progress steps this method counts.
                percentComplete = CInt(CSng(x) / numberToCompute * CSng(100))
                If percentComplete > highestPercentageReached Then
                    highestPercentageReached = percentComplete
                    worker.ReportProgress(percentComplete)
                End If

                ' The option buttons are read here, when this point is reached for each type, and
                ' their state picks one of the three tally layouts below.
                If optNoSumRpt.Checked Then
                    summaryType = classReport.summaryOption.NoSummary
                ElseIf optSumRptAfterRpt.Checked Then
                    summaryType = classReport.summaryOption.SummaryAfterReport
                Else
                    summaryType = classReport.summaryOption.SummaryOnly
                End If

                Dim agency As String
                ' Codes 1 to 4 map to short agency labels. Any other code puts the literal
                ' fallback text into the agency label and the run continues.
                Select Case classDESApp.submission.Transmittal.agencyCode
                    Case 1
                        agency = "OCC"
                    Case 2
                        agency = "FRS"
                    Case 3
                        agency = "FDIC"
                    Case 4
                        agency = "OTS"
                    Case Else
                        agency = "Invalid Agency Code"
                End Select

                rpt.lblAddress.Text = classDESApp.submission.Transmittal.streetAddress
                rpt.lblAgency.Text = agency
                ' The underscore continues the statement. City, state and ZIP share one label,
                ' with two spaces before the ZIP.
                rpt.lblCityStateZip.Text = classDESApp.submission.Transmittal.city & ", " & classDESApp.submission.Transmittal.state & "  " & _
                                                    classDESApp.submission.Transmittal.zipCode
                ' Date and time are taken when each report is built, so reports for several types
                ' in one run can show different times.
                rpt.lblDate.Text = Now.ToShortDateString
                ' The last line of the header is the loan type name, which tells apart the reports
                ' produced in one multi-type run.
                rpt.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & _
                            "Distribution of Loans within Assessment Area(s) by Income Level of Borrower" & Environment.NewLine & _
                            "(Using 2024 FFIEC Estimated MFI to calculate Income Categories)" & Environment.NewLine & _
                            reportType
                rpt.lblExtra.Text = ""
                rpt.lblName.Text = classDESApp.submission.Transmittal.institutionName
                rpt.lblRID.Text = classDESApp.submission.Transmittal.RID
                rpt.lblTime.Text = Now.ToShortTimeString
                rpt.lblYear.Text = classDESApp.submission.Transmittal.year

                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                Else
                    If Not e.Cancel Then
                        ' The tallies below read loan rows by position. Column 0 is the area
                        ' number matched against ds, column 5 is the income code, and column 6 is
                        ' the amount, which may be the text "NA".
                        dtData = creport.getIncomeDataByBorrower(dsAA, reportType)
                    End If

                    ' A Nothing result here becomes a Nothing entry in report's list, which
                    ' RunWorkerCompleted treats as a type with no records. This return adds no
                    ' second progress step, so x ends lower for that run.
                    If dtData Is Nothing Then
                        'loans did not exist for this request
                        Return Nothing
                    Else
                        If worker.CancellationPending Then
                            e.Cancel = True
                            Return Nothing
                        Else
                            If Not e.Cancel Then
                                Select Case summaryType
                                    ' No-summary layout: one row per assessment area in ds, and no
                                    ' combined row.
                                    Case classReport.summaryOption.NoSummary
                                        '----------------------------------------------------------------------------------------------------
                                        '----NO SUMMARY REPORT
                                        '----------------------------------------------------------------------------------------------------
                                        For Each rowAA As DataRow In ds.Tables.Item(0).Rows
                                            'add each "All" AA to dtIncomeData
                                            'loop through dtData; add up all income data into incomeData
                                            'add incomeData for the AA to dtIncomeData

                                            If worker.CancellationPending Then
                                                e.Cancel = True
                                                Return Nothing
                                            Else
                                                If Not e.Cancel Then
                                                    ' For each area the whole of dtData is scanned, so
                                                    ' the work grows with the number of areas times the
                                                    ' number of loan rows. The area match compares two
                                                    ' Object values with =, which is resolved at run
                                                    ' time.
                                                    For Each row As DataRow In dtData.Rows
                                                        If worker.CancellationPending Then
                                                            e.Cancel = True
                                                            Return Nothing
                                                        Else
                                                            If Not e.Cancel Then
                                                                If row(0) = rowAA(0) Then
                                                                    Dim amt As Integer

                                                                    'amounts reported as NA are counted as 0
                                                                    If row(6) = "NA" Then
                                                                        amt = 0
                                                                    Else
                                                                        amt = row(6)
                                                                    End If

                                                                    ' Codes 1, 3, 2 and 4 feed lol, lmi, mmi and hmi in
                                                                    ' that pairing, and code 0 feeds the no-income line.
                                                                    ' Every matched case also adds to ttlCnt and ttlAmt.
                                                                    Select Case row(5)
                                                                        'code 0 -- NA
                                                                        Case 0
                                                                            noIncCnt += 1
                                                                            noInctotalAmt += amt
                                                                            ttlCnt += 1
                                                                            ttlAmt += amt
                                                                            'code 1 -- Low Income
                                                                        Case 1
                                                                            lolCnt += 1
                                                                            lolTotalAmt += amt
                                                                            ttlCnt += 1
                                                                            ttlAmt += amt
                                                                            'code 3 -- Moderate Income
                                                                        Case 3
                                                                            lmiCnt += 1
                                                                            lmiTotalAmt += amt
                                                                            ttlCnt += 1
                                                                            ttlAmt += amt
                                                                            'code 2 -- Middle Income
                                                                        Case 2
                                                                            mmiCnt += 1
                                                                            mmiTotalAmt += amt
                                                                            ttlCnt += 1
                                                                            ttlAmt += amt
                                                                            'code 4 -- Upper Income
                                                                        Case 4
                                                                            hmiCnt += 1
                                                                            hmiTotalAmt += amt
                                                                            ttlCnt += 1
                                                                            ttlAmt += amt
                                                                        ' A code outside 0 to 4 changes no variable, so that
                                                                        ' loan is left out of every category and out of the
                                                                        ' totals, and the fractions still add up to 1.
                                                                        Case Else
                                                                            '9 -- how did we get here
                                                                            hmiCnt = hmiCnt
                                                                            hmiTotalAmt = hmiTotalAmt
                                                                            ttlCnt = ttlCnt
                                                                            ttlAmt = ttlAmt
                                                                    End Select 'changing the row
                                                                End If 'correct aa
                                                            End If 'e.cancel
                                                        End If 'worker.cancel
                                                    Next 'rows in dtData

                                                    If worker.CancellationPending Then
                                                        e.Cancel = True
                                                        Return Nothing
                                                    Else
                                                        If Not e.Cancel Then
                                                            'calculate summary percentages for one access area, totals might be zero
                                                            If ttlCnt = 0 Then
                                                                lolCntPerc = 0
                                                                mmiCntPerc = 0
                                                                lmiCntPerc = 0
                                                                hmiCntPerc = 0
                                                                noIncCntPerc = 0
                                                            Else
                                                                lolCntPerc = lolCnt / ttlCnt
                                                                mmiCntPerc = mmiCnt / ttlCnt
                                                                lmiCntPerc = lmiCnt / ttlCnt
                                                                hmiCntPerc = hmiCnt / ttlCnt
                                                                noIncCntPerc = noIncCnt / ttlCnt
                                                            End If

                                                            If ttlAmt = 0 Then
                                                                lolAmtPerc = 0
                                                                mmiAmtPerc = 0
                                                                lmiAmtPerc = 0
                                                                hmiAmtPerc = 0
                                                                noIncAmtPerc = 0
                                                            Else
                                                                lolAmtPerc = lolTotalAmt / ttlAmt
                                                                mmiAmtPerc = mmiTotalAmt / ttlAmt
                                                                lmiAmtPerc = lmiTotalAmt / ttlAmt
                                                                hmiAmtPerc = hmiTotalAmt / ttlAmt
                                                                noIncAmtPerc = noInctotalAmt / ttlAmt
                                                            End If

                                                            ' The total fraction is the sum of the five category
                                                            ' fractions, so it is 1 when the area has counted
                                                            ' loans and 0 otherwise, apart from floating-point
                                                            ' rounding.
                                                            ttlCntPerc = lolCntPerc + mmiCntPerc + lmiCntPerc + hmiCntPerc + noIncCntPerc
                                                            ttlAmtPerc = lolAmtPerc + mmiAmtPerc + lmiAmtPerc + hmiAmtPerc + noIncAmtPerc

                                                            ' rowAA(0) is the area number and goes into the
                                                            ' AANumber column. The other 24 values follow in the
                                                            ' order of the remaining columns.
                                                            dtIncomeData.Rows.Add(rowAA(0), lolCnt, lolTotalAmt, lmiCnt, lmiTotalAmt, mmiCnt, mmiTotalAmt, hmiCnt, hmiTotalAmt, _
                                                                                    noIncCnt, noInctotalAmt, ttlCnt, ttlAmt, lolCntPerc, lolAmtPerc, lmiCntPerc, lmiAmtPerc, mmiCntPerc, mmiAmtPerc, _
                                                                                    hmiCntPerc, hmiAmtPerc, noIncCntPerc, noIncAmtPerc, ttlCntPerc, ttlAmtPerc)

                                                            'clear total variables so we can use them again for next aa/tract
                                                            lolCnt = 0
                                                            lolTotalAmt = 0
                                                            lmiCnt = 0
                                                            lmiTotalAmt = 0
                                                            mmiCnt = 0
                                                            mmiTotalAmt = 0
                                                            hmiCnt = 0
                                                            hmiTotalAmt = 0
                                                            noIncCnt = 0
                                                            noInctotalAmt = 0
                                                            ttlCnt = 0
                                                            ttlAmt = 0
                                                            lolAmtPerc = 0
                                                            lolCntPerc = 0
                                                            lmiAmtPerc = 0
                                                            lmiCntPerc = 0
                                                            mmiAmtPerc = 0
                                                            mmiCntPerc = 0
                                                            hmiAmtPerc = 0
                                                            hmiCntPerc = 0
                                                            noIncAmtPerc = 0
                                                            noIncCntPerc = 0
                                                            ttlAmtPerc = 0
                                                            ttlCntPerc = 0
                                                        End If 'e.cancel
                                                    End If 'worker.cancel
                                                End If 'e.cancel
                                            End If 'worker.cancel
                                        Next rowAA 'liUpdatedset
                                        '--Number of pages = number of AAs
                                        rpt.MaxPages = ds.Tables.Item(0).Rows.Count
                                    ' Summary-after-report layout: the same per-area rows as the
                                    ' no-summary layout. Each area's counts and amounts are also
                                    ' added into the Sum variables, and one final row labelled
                                    ' "Assessment Summary" follows the area rows.
                                    Case classReport.summaryOption.SummaryAfterReport
                                        '----------------------------------------------------------------------------------------------------
                                        '----SUMMARY REPORT AFTER INDIVIDUAL REPORT
                                        '----------------------------------------------------------------------------------------------------

                                        'add variables for all of the tracts individual totals
                                        'create summation variables. Put into for loop and assign values at the end of loop
                                        '----Summarry column values)
                                        Dim lolSumCnt As Integer = 0
                                        Dim lolSumAmt As Integer = 0
                                        Dim lmiSumCnt As Integer = 0
                                        Dim lmiSumAmt As Integer = 0
                                        Dim mmiSumCnt As Integer = 0
                                        Dim mmiSumAmt As Integer = 0
                                        Dim hmiSumCnt As Integer = 0
                                        Dim hmiSumAmt As Integer = 0
                                        Dim noIncSumCnt As Integer = 0
                                        Dim noIncSumAmt As Integer = 0
                                        Dim tSumCnt As Integer = 0
                                        Dim tSumAmt As Integer = 0

                                        '----Summary Calculation Variables
                                        Dim lolSumPercCnt As Double = 0
                                        Dim lolSumPercAmt As Double = 0
                                        Dim lmiSumPercCnt As Double = 0
                                        Dim lmiSumPercAmt As Double = 0
                                        Dim mmiSumPercCnt As Double = 0
                                        Dim mmiSumPercAmt As Double = 0
                                        Dim hmiSumPercCnt As Double = 0
                                        Dim hmiSumPercAmt As Double = 0
                                        Dim noIncSumPercCnt As Double = 0
                                        Dim noIncSumPercAmt As Double = 0
                                        Dim tSumPercCnt As Double = 0
                                        Dim tSumPercAmt As Double = 0
                                        For Each rowAA As DataRow In ds.Tables.Item(0).Rows
                                            'add each "All" AA to dtIncomeData
                                            'loop through dtData; add up all income data into incomeData
                                            'add incomeData for the AA to dtIncomeData

                                            If worker.CancellationPending Then
                                                e.Cancel = True
                                                Return Nothing
                                            Else
                                                If Not e.Cancel Then
                                                    For Each row As DataRow In dtData.Rows
                                                        If worker.CancellationPending Then
                                                            e.Cancel = True
                                                            Return Nothing
                                                        Else
                                                            If Not e.Cancel Then
                                                                If row(0) = rowAA(0) Then
                                                                    Dim amt As Integer

                                                                    'amounts reported as NA are counted as 0
                                                                    If row(6) = "NA" Then
                                                                        amt = 0
                                                                    Else
                                                                        amt = row(6)
                                                                    End If

                                                                    Select Case row(5)
                                                                        'code 0 -- NA
                                                                        Case 0
                                                                            noIncCnt += 1
                                                                            noInctotalAmt += amt
                                                                            ttlCnt += 1
                                                                            ttlAmt += amt
                                                                            'code 1 -- Low Income
                                                                        Case 1
                                                                            lolCnt += 1
                                                                            lolTotalAmt += amt
                                                                            ttlCnt += 1
                                                                            ttlAmt += amt
                                                                            'code 3
                                                                        Case 3
                                                                            lmiCnt += 1
                                                                            lmiTotalAmt += amt
                                                                            ttlCnt += 1
                                                                            ttlAmt += amt
                                                                            'code 2
                                                                        Case 2
                                                                            mmiCnt += 1
                                                                            mmiTotalAmt += amt
                                                                            ttlCnt += 1
                                                                            ttlAmt += amt
                                                                            'code 4 -- Upper Income
                                                                        Case 4
                                                                            hmiCnt += 1
                                                                            hmiTotalAmt += amt
                                                                            ttlCnt += 1
                                                                            ttlAmt += amt
                                                                        Case Else
                                                                            '9 -- how did we get here
                                                                            hmiCnt = hmiCnt
                                                                            hmiTotalAmt = hmiTotalAmt
                                                                            ttlCnt = ttlCnt
                                                                            ttlAmt = ttlAmt
                                                                    End Select 'changing the row
                                                                End If 'correct aa
                                                            End If 'e.cancel
                                                        End If 'worker.cancel
                                                    Next 'rows in dtData

                                                    If worker.CancellationPending Then
                                                        e.Cancel = True
                                                        Return Nothing
                                                    Else
                                                        If Not e.Cancel Then
                                                            'calculate summary percentages for one access area, totals might be zero
                                                            If ttlCnt = 0 Then
                                                                lolCntPerc = 0
                                                                mmiCntPerc = 0
                                                                lmiCntPerc = 0
                                                                hmiCntPerc = 0
                                                                noIncCntPerc = 0
                                                            Else
                                                                lolCntPerc = lolCnt / ttlCnt
                                                                mmiCntPerc = mmiCnt / ttlCnt
                                                                lmiCntPerc = lmiCnt / ttlCnt
                                                                hmiCntPerc = hmiCnt / ttlCnt
                                                                noIncCntPerc = noIncCnt / ttlCnt
                                                            End If

                                                            If ttlAmt = 0 Then
                                                                lolAmtPerc = 0
                                                                mmiAmtPerc = 0
                                                                lmiAmtPerc = 0
                                                                hmiAmtPerc = 0
                                                                noIncAmtPerc = 0
                                                            Else
                                                                lolAmtPerc = lolTotalAmt / ttlAmt
                                                                mmiAmtPerc = mmiTotalAmt / ttlAmt
                                                                lmiAmtPerc = lmiTotalAmt / ttlAmt
                                                                hmiAmtPerc = hmiTotalAmt / ttlAmt
                                                                noIncAmtPerc = noInctotalAmt / ttlAmt
                                                            End If

                                                            '------Calculate the totals percents
                                                            ttlCntPerc = lolCntPerc + mmiCntPerc + lmiCntPerc + hmiCntPerc + noIncCntPerc
                                                            ttlAmtPerc = lolAmtPerc + mmiAmtPerc + lmiAmtPerc + hmiAmtPerc + noIncAmtPerc

                                                            dtIncomeData.Rows.Add(rowAA(0), lolCnt, lolTotalAmt, lmiCnt, lmiTotalAmt, mmiCnt, mmiTotalAmt, hmiCnt, hmiTotalAmt, _
                                                                                    noIncCnt, noInctotalAmt, ttlCnt, ttlAmt, lolCntPerc, lolAmtPerc, lmiCntPerc, lmiAmtPerc, mmiCntPerc, mmiAmtPerc, _
                                                                                    hmiCntPerc, hmiAmtPerc, noIncCntPerc, noIncAmtPerc, ttlCntPerc, ttlAmtPerc)

                                                            ' Added after the area's row is written and before
                                                            ' the reset, so each area contributes exactly once.
                                                            ' Only counts and amounts are summed, never the
                                                            ' fractions.
                                                            lolSumCnt += lolCnt
                                                            lolSumAmt += lolTotalAmt
                                                            lmiSumCnt += lmiCnt
                                                            lmiSumAmt += lmiTotalAmt
                                                            mmiSumCnt += mmiCnt
                                                            mmiSumAmt += mmiTotalAmt
                                                            hmiSumCnt += hmiCnt
                                                            hmiSumAmt += hmiTotalAmt
                                                            noIncSumCnt += noIncCnt
                                                            noIncSumAmt += noInctotalAmt
                                                            tSumCnt += ttlCnt
                                                            tSumAmt += ttlAmt

                                                            'clear total variables so we can use them again for next aa/tract
                                                            lolCnt = 0
                                                            lolTotalAmt = 0
                                                            lmiCnt = 0
                                                            lmiTotalAmt = 0
                                                            mmiCnt = 0
                                                            mmiTotalAmt = 0
                                                            hmiCnt = 0
                                                            hmiTotalAmt = 0
                                                            noIncCnt = 0
                                                            noInctotalAmt = 0
                                                            ttlCnt = 0
                                                            ttlAmt = 0
                                                            lolAmtPerc = 0
                                                            lolCntPerc = 0
                                                            lmiAmtPerc = 0
                                                            lmiCntPerc = 0
                                                            mmiAmtPerc = 0
                                                            mmiCntPerc = 0
                                                            hmiAmtPerc = 0
                                                            hmiCntPerc = 0
                                                            noIncAmtPerc = 0
                                                            noIncCntPerc = 0
                                                            ttlAmtPerc = 0
                                                            ttlCntPerc = 0
                                                        End If 'e.cancel
                                                    End If 'worker.cancel
                                                End If 'e.cancel
                                            End If 'worker.cancel
                                        Next rowAA 'liUpdatedset

                                        If worker.CancellationPending Then
                                            e.Cancel = True
                                            Return Nothing
                                        Else
                                            If Not e.Cancel Then
                                                ' The summary fractions come from the summed counts,
                                                ' not from averaging the area fractions. For
                                                ' example, areas with 1 of 4 and 3 of 6 low-income
                                                ' loans give 4 / 10 = 0.4, not (0.25 + 0.5) / 2 =
                                                ' 0.375.
                                                If tSumCnt = 0 Then
                                                    lolSumPercCnt = 0
                                                    mmiSumPercCnt = 0
                                                    lmiSumPercCnt = 0
                                                    hmiSumPercCnt = 0
                                                    noIncSumPercCnt = 0
                                                Else
                                                    lolSumPercCnt = lolSumCnt / tSumCnt
                                                    mmiSumPercCnt = mmiSumCnt / tSumCnt
                                                    lmiSumPercCnt = lmiSumCnt / tSumCnt
                                                    hmiSumPercCnt = hmiSumCnt / tSumCnt
                                                    noIncSumPercCnt = noIncSumCnt / tSumCnt
                                                End If

                                                'calculate summary percentages for all assessment areas, totals might be zero
                                                If tSumAmt = 0 Then
                                                    lolSumPercAmt = 0
                                                    mmiSumPercAmt = 0
                                                    lmiSumPercAmt = 0
                                                    hmiSumPercAmt = 0
                                                    noIncSumPercAmt = 0
                                                Else
                                                    lolSumPercAmt = lolSumAmt / tSumAmt
                                                    mmiSumPercAmt = mmiSumAmt / tSumAmt
                                                    lmiSumPercAmt = lmiSumAmt / tSumAmt
                                                    hmiSumPercAmt = hmiSumAmt / tSumAmt
                                                    noIncSumPercAmt = noIncSumAmt / tSumAmt
                                                End If
                                                tSumPercCnt = lolSumPercCnt + mmiSumPercCnt + lmiSumPercCnt + hmiSumPercCnt + noIncSumPercCnt
                                                tSumPercAmt = lolSumPercAmt + mmiSumPercAmt + lmiSumPercAmt + hmiSumPercAmt + noIncSumPercAmt

                                                ' The summary row puts a text label in the AANumber
                                                ' column instead of an area number, which is what
                                                ' sets it apart from the area rows.
                                                dtIncomeData.Rows.Add("Assessment Summary", lolSumCnt, lolSumAmt, lmiSumCnt, lmiSumAmt, mmiSumCnt, mmiSumAmt, hmiSumCnt, hmiSumAmt, _
                                                                        noIncSumCnt, noIncSumAmt, tSumCnt, tSumAmt, lolSumPercCnt, lolSumPercAmt, lmiSumPercCnt, lmiSumPercAmt, mmiSumPercCnt, mmiSumPercAmt, _
                                                                        hmiSumPercCnt, hmiSumPercAmt, noIncSumPercCnt, noIncSumPercAmt, tSumPercCnt, tSumPercAmt)

                                                '--Number of pages = number of AAs + 1 for summary
                                                rpt.MaxPages = ds.Tables.Item(0).Rows.Count + 1
                                            End If 'e.cancel
                                        End If 'worker.cancel
                                    ' Summary-only layout: there is no loop over ds, so every
                                    ' dtData row is tallied into one row, whatever area it
                                    ' carries. The tallies start at zero because nothing earlier
                                    ' in this method changes them.
                                    Case Else
                                        '----------------------------------------------------------------------------------------------------
                                        '----SUMMARY REPORT ONLY
                                        '----------------------------------------------------------------------------------------------------

                                        For Each row As DataRow In dtData.Rows
                                            If worker.CancellationPending Then
                                                e.Cancel = True
                                                Return Nothing
                                            Else
                                                If Not e.Cancel Then
                                                    Dim amt As Integer

                                                    'amounts reported as NA are counted as 0
                                                    If row(6) = "NA" Then
                                                        amt = 0
                                                    Else
                                                        amt = row(6)
                                                    End If

                                                    Select Case row(5)
                                                        'code 0 -- NA
                                                        Case 0
                                                            noIncCnt += 1
                                                            noInctotalAmt += amt
                                                            ttlCnt += 1
                                                            ttlAmt += amt
                                                            'code 1 -- Low Income
                                                        Case 1
                                                            lolCnt += 1
                                                            lolTotalAmt += amt
                                                            ttlCnt += 1
                                                            ttlAmt += amt
                                                            'code 3
                                                        Case 3
                                                            lmiCnt += 1
                                                            lmiTotalAmt += amt
                                                            ttlCnt += 1
                                                            ttlAmt += amt
                                                            'code 2
                                                        Case 2
                                                            mmiCnt += 1
                                                            mmiTotalAmt += amt
                                                            ttlCnt += 1
                                                            ttlAmt += amt
                                                            'code 4 -- Upper Income
                                                        Case 4
                                                            hmiCnt += 1
                                                            hmiTotalAmt += amt
                                                            ttlCnt += 1
                                                            ttlAmt += amt
                                                        ' Rows with any other code are skipped here as well,
                                                        ' so they stay out of the totals.
                                                        Case Else
                                                            '9 -- do nothing
                                                    End Select 'changing the row
                                                End If 'e.cancel
                                            End If 'worker.cancel
                                        Next 'rows in dtdata

                                        If worker.CancellationPending Then
                                            e.Cancel = True
                                            Return Nothing
                                        Else
                                            If Not e.Cancel Then
                                                If ttlCnt = 0 Then
                                                    lolCntPerc = 0
                                                    mmiCntPerc = 0
                                                    lmiCntPerc = 0
                                                    hmiCntPerc = 0
                                                    noIncCntPerc = 0
                                                Else
                                                    lolCntPerc = lolCnt / ttlCnt
                                                    mmiCntPerc = mmiCnt / ttlCnt
                                                    lmiCntPerc = lmiCnt / ttlCnt
                                                    hmiCntPerc = hmiCnt / ttlCnt
                                                    noIncCntPerc = noIncCnt / ttlCnt
                                                End If

                                                If ttlAmt = 0 Then
                                                    lolAmtPerc = 0
                                                    mmiAmtPerc = 0
                                                    lmiAmtPerc = 0
                                                    hmiAmtPerc = 0
                                                    noIncAmtPerc = 0
                                                Else
                                                    lolAmtPerc = lolTotalAmt / ttlAmt
                                                    mmiAmtPerc = mmiTotalAmt / ttlAmt
                                                    lmiAmtPerc = lmiTotalAmt / ttlAmt
                                                    hmiAmtPerc = hmiTotalAmt / ttlAmt
                                                    noIncAmtPerc = noInctotalAmt / ttlAmt
                                                End If

                                                ttlCntPerc = lolCntPerc + mmiCntPerc + lmiCntPerc + hmiCntPerc + noIncCntPerc
                                                ttlAmtPerc = lolAmtPerc + mmiAmtPerc + lmiAmtPerc + hmiAmtPerc + noIncAmtPerc

                                                dtIncomeData.Rows.Add("Assessment Summary", lolCnt, lolTotalAmt, lmiCnt, lmiTotalAmt, mmiCnt, mmiTotalAmt, hmiCnt, hmiTotalAmt, _
                                                                        noIncCnt, noInctotalAmt, ttlCnt, ttlAmt, lolCntPerc, lolAmtPerc, lmiCntPerc, lmiAmtPerc, mmiCntPerc, mmiAmtPerc, _
                                                                        hmiCntPerc, hmiAmtPerc, noIncCntPerc, noIncAmtPerc, ttlCntPerc, ttlAmtPerc)

                                                '--Number of pages = 1 for summary
                                                rpt.MaxPages = 1
                                            End If 'e.cancel
                                        End If 'worker.cancel
                                End Select
                            End If 'e.cancel

                            ' The filled table becomes the report's data source, and the second
                            ' progress step for this type is counted after binding.
                            rpt.DataSource = dtIncomeData
                            rpt.DataMember = dtIncomeData.TableName
                            x += 1
                            ' For example, for the first of two types with numberToCompute 5, x
                            ' goes from 2 to 3 and the bar shows 60.
                            percentComplete = CInt(CSng(x) / numberToCompute * CSng(100))
                            If percentComplete > highestPercentageReached Then
                                highestPercentageReached = percentComplete
                                worker.ReportProgress(percentComplete)
                            End If
                            Return rpt
                        End If 'worker.cancel
                    End If 'dtdata Is Nothing
                End If 'worker.cancel
            Else
                Return Nothing
            End If 'e.cancel
        End If 'worker.cancel
    End Function

    ''' <summary>
    ''' CancelAsync only sets CancellationPending. The run stops at the next check in report or
    ''' generateReport, and a data fetch already under way finishes first.
    ''' </summary>
    Private Sub btnCancelReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelReport.Click
        bgWorker.CancelAsync()
    End Sub

    ''' <summary>
    ''' highestPercentageReached and numberToCompute are set on the UI thread before RunWorkerAsync
    ''' and are read and updated by the worker. isPreview is read back in RunWorkerCompleted.
    ''' </summary>
    Private highestPercentageReached As Integer = 0
    Private numberToCompute As Integer = 0
    Private isPreview As Boolean = False
    Private dl As DialogResult
    Private recCount As Integer
    ''' <summary>
    ''' Runs on a thread-pool thread. BackgroundWorker catches any exception thrown by report and
    ''' passes it to RunWorkerCompleted through e.Error.
    ''' </summary>
    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        ' Get BackgroundWorker object from sender
        Dim bgWorker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        e.Result = report(CType(e.Argument, List(Of String)), bgWorker, e)

        ' 'Check if there is a cancelation request
        If (bgWorker.CancellationPending = True) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Raised on the UI thread, so the progress bar can be set directly. Values stay within 0 to
    ''' 100 as long as x does not pass numberToCompute.
    ''' </summary>
    Private Sub bgWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        prgReport.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Cancelled and Error are tested before e.Result is read, because
    ''' reading Result after a cancelled or failed run raises an exception.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        Cursor.Current = Cursors.WaitCursor

        If (e.Cancelled = True) Then
            MessageBox.Show("The Report has been cancelled by the user." & Environment.NewLine & "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)

            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label2.Visible = True
            lblDesc.Visible = True
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show(String.Format("An error occurred: {0}", e.Error.Message))

            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label2.Visible = True
            lblDesc.Visible = True
        Else
            ' Starts True and is set to False when any report prints, so after the loop True means
            ' nothing was printed. For example, two types where only one had loans still ends
            ' False and shows the success message.
            Dim recordsExist As Boolean = True
            Dim rptList As New List(Of rptTractIncome)

            rptList = CType(e.Result, List(Of rptTractIncome))

            ' Entries are handled in selection order. In preview each viewer is modal, so the next
            ' report waits until the user closes the current one.
            For Each rpt As rptTractIncome In rptList
                If rpt IsNot Nothing Then rpt.Document.Name = "Distribution of Loans within Assessment Area(s) by Income Level of Borrower"
                If isPreview Then
                    If Not rpt Is Nothing Then
                        Dim rptViewer As New frmReportViewer
                        rptViewer.Text = rpt.Document.Name
                        rptViewer.rpt = rpt
                        rptViewer.ShowDialog()
                        rptViewer.Dispose()
                    Else
                        MessageBox.Show("There are no records for the selected loan type(s).  The report was" & Environment.NewLine & "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    If Not rpt Is Nothing Then
                        ' Run renders the pages from the bound table, and then the rendered
                        ' Document is sent to the printer.
                        rpt.Run()
                        GrapeCity.ActiveReports.PrintExtension.Print(rpt.Document, False, False)
                        recordsExist = False
                    End If
                End If
            Next
            ' In preview, each Nothing entry already showed its own message in the loop, so the
            ' closing message is shown only when printing.
            If Not isPreview Then
                If recordsExist = True Then
                    MessageBox.Show("There are no records for the selected loan type(s).  The report was" & Environment.NewLine & "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("The Report(s) have printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If

            ' All three outcomes end by showing the description again and hiding the progress
            ' controls, ready for another run.
            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label2.Visible = True
            lblDesc.Visible = True
        End If
    End Sub
End Class
