''' <summary>
''' Collects the loan types and summary option for a tract-income distribution report, checks for
''' usable assessment-area data, then builds one rptTractIncome per selected loan type on a
''' BackgroundWorker and previews or prints them. btnSelect fills frmRecordType.SelectedType,
''' lblSelected_TextChanged enables the buttons, and btnPrint or btnPreview validate, size the
''' progress count and start bgWorker with the selected list. On the worker, report calls
''' generateReport once per type to tally loans by tract income level. numberToCompute,
''' highestPercentageReached and isPreview are set before each run and read by the worker and the
''' completion handler, and cancellation is polled between most steps.
''' </summary>
Public Class frmTractIncome

    ''' <summary>
    ''' Win32 call in winspool.drv that makes the named printer the Windows default; Auto lets the
    ''' runtime pick the character set, and so the matching entry point, for the platform.
    ''' </summary>
    Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" (ByVal name As String) As Boolean
    ''' <summary>
    ''' The eight loan type names offered in the selection dialog. btnSelect_Click treats a
    ''' selection count of 8 as all of them, so adding or removing a name here also needs that check
    ''' changed.
    ''' </summary>
    Dim recordTypes As New List(Of String)
    ''' <summary>
    ''' Denominator for the progress percentage: the number of progress steps the worker is expected
    ''' to take. btnPrint_Click or btnPreview_Click sets it before each run.
    ''' </summary>
    Dim numberToCompute As Integer = 0
    ''' <summary>
    ''' Highest percentage already sent to ReportProgress, so the worker reports only when progress
    ''' grows. It is reset to 0 before each run so that a second run starts again from zero.
    ''' </summary>
    Dim highestPercentageReached As Integer = 0
    ''' <summary>
    ''' Chooses the completion path in bgWorker_RunWorkerCompleted: True shows each report in a
    ''' viewer, False runs and prints each one.
    ''' </summary>
    Dim isPreview As Boolean = False
    Dim dl As DialogResult

    ''' <summary>
    ''' Closing restores the main panel and disposes both this form and the record type dialog, so
    ''' the dialog's selection is discarded along with it.
    ''' </summary>
    Private Sub frmTractIncome_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        frmMain.panelMain.Visible = True                         'Makes the Initial window visible
        Me.Dispose()                                            'Terminates former window
        frmRecordType.Dispose()                                 'Terminates record type select window

    End Sub

    ''' <summary>
    ''' Hides the main panel while this form is open and hands the list of loan types to the
    ''' selection dialog before the user can open it; SelectedType, read throughout this form, comes
    ''' back from that same dialog.
    ''' </summary>
    Private Sub frmTractIncome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        frmMain.panelMain.Visible = False
        lblDesc.Text = "This report calculates the number and amount, and with their respective" + Environment.NewLine _
    + "percentages, of loans that are in low-, moderate-, middle- and" + Environment.NewLine _
    + "upper-income geographies (census tracts) for each of your assessment" + Environment.NewLine _
    + "area(s).  For those institutions with more than one defined assessment area," + Environment.NewLine _
    + "a summary report for all combined assessment areas can also be created." + Environment.NewLine _
    + "The summary report will be produced for each loan type selected for which" + Environment.NewLine _
    + "data has been entered." + Environment.NewLine + Environment.NewLine _
    + "This report has been designed to assist you in measuring geographic" + Environment.NewLine _
    + "distribution under the performance criteria of the Lending Test in the CRA" + Environment.NewLine _
    + "regulation."

        Me.recordTypes.Add("Small Business")
        Me.recordTypes.Add("Small Farm")
        Me.recordTypes.Add("Other Lines/Loans for Small Business")
        Me.recordTypes.Add("Motor Vehicle")
        Me.recordTypes.Add("Credit Card")
        Me.recordTypes.Add("Other Secured Consumer")
        Me.recordTypes.Add("Other Unsecured Consumer")
        Me.recordTypes.Add("Other Miscellaneous Loan Data")

        frmRecordType.RecordType = Me.recordTypes

    End Sub

    ''' <summary>
    ''' Opens the selection dialog modally. Only an OK result updates the label, and the label's
    ''' text change then enables or disables Print and Preview through lblSelected_TextChanged.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        frmRecordType.Text = "Select Micro Loan Data Type(s)"
        frmRecordType.ShowDialog()
        If (frmRecordType.DialogResult = DialogResult.OK) Then
            ' 8 matches the number of names added to recordTypes in the Load handler, so a full
            ' selection shows as all selected; for example, 3 chosen types show "3 SELECTED".
            If (frmRecordType.SelectedType.Count = 8) Then
                Me.lblSelected.Text = "<ALL SELECTED>"
            ElseIf (frmRecordType.SelectedType.Count = 0) Then
                Me.lblSelected.Text = "<NONE SELECTED>"
            Else
                Me.lblSelected.Text = frmRecordType.SelectedType.Count & " SELECTED"
            End If

            ' Preview's record check and progress count in btnPreview_Click assume a single type,
            ' which is why more than one type turns Preview off here and in
            ' lblSelected_TextChanged.
            If (frmRecordType.SelectedType.Count) > 1 Then
                MessageBox.Show("'Preview' is disabled when you select more than one record type.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Print path: validates the assessment-area data through classReport, sets the progress
    ''' denominator from the selected type count, and starts the worker with isPreview False. Unlike
    ''' Preview, it leaves the progress bar and cancel button as they are.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' A second click while a run is in progress is ignored, because RunWorkerAsync throws on a
        ' busy worker.
        If Not (Me.bgWorker.IsBusy) Then
            Dim dsTemp As DataSet = New DataSet()
            Dim dsAA As DataSet = New DataSet()
            Dim cmm As classReport = New classReport()
            Me.isPreview = False
            dsTemp = cmm.getCompleteAAData()
            ' Three checks run in order, and each sends the user back to the main panel through
            ' btnCancel_Click: no assessment area at all, none that is complete, or a first
            ' complete area whose fourth column holds "2", which the message describes as a
            ' military personnel area.
            If (cmm.getAllAAData.Tables(0).Rows.Count = 0) Then
                MessageBox.Show("There must be at least one assessment area to run this report." & Environment.NewLine _
                                & "There is no assessment area for this submission.  Click OK" & Environment.NewLine _
                                & "to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.btnCancel_Click(sender, e)
                Return
            ElseIf (dsTemp.Tables(0).Rows.Count = 0) Then
                MessageBox.Show("There must be at least one complete and error free assessment area to" & Environment.NewLine _
                                & "run this report.  Update the assessment area that is incomplete or" & Environment.NewLine _
                                & "contains error(s) in order to run this report." & Environment.NewLine _
                                & "Click OK to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.btnCancel_Click(sender, e)
                Return
            ElseIf (dsTemp.Tables(0).Rows(0)(3) = "2") Then
                MessageBox.Show("The Assessment Area has been designated as a military personnel" & Environment.NewLine _
                                & "assessment area.  This report cannot be printed.  Click OK to return to the" & Environment.NewLine _
                                & "Front Page", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.btnCancel_Click(sender, e)
                Return
            Else
                ' Each type costs two progress steps in generateReport, plus one step in report
                ' for the whole run. For example, three types with no summary give 1 + 3 * 2 = 7,
                ' matching the worker's seven steps; the two summary options use 3 instead of 1.
                If (Me.optNoSumRpt.Checked) Then                'Sets number to calculate based on option
                    Me.numberToCompute = 1 + (frmRecordType.SelectedType.Count * 2)
                ElseIf (Me.optSumRptAfterRpt.Checked) Then
                    Me.numberToCompute = 3 + (frmRecordType.SelectedType.Count * 2)
                Else
                    Me.numberToCompute = 3 + (frmRecordType.SelectedType.Count * 2)
                End If

                ' Reset so that progress from an earlier run does not suppress progress reports in
                ' this one.
                Me.highestPercentageReached = 0

                ' The selected type list becomes e.Argument in bgWorker_DoWork. The work then runs
                ' on the worker thread until RunWorkerCompleted comes back on the UI thread.
                Me.bgWorker.RunWorkerAsync(frmRecordType.SelectedType)    'Passes control off to another thread to perform the work
            End If

        End If

    End Sub

    ''' <summary>
    ''' Preview path: switches the form to its progress view before validating, runs the same three
    ''' assessment-area checks as Print, then requires at least one loan of the first selected type
    ''' before starting the worker with isPreview True.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If Not (Me.bgWorker.IsBusy()) Then
            ' Swaps the description for the progress bar and cancel button. Any exit that neither
            ' starts the worker nor closes the form has to swap them back, as the no-records
            ' branch below does.
            Me.Label2.Visible = False
            Me.lblDesc.Visible = False
            Me.prgReport.Visible = True
            Me.btnCancelReport.Visible = True
            Me.isPreview = True
            Dim dsTemp As DataSet = New DataSet()
            Dim dsAA As DataSet = New DataSet()
            Dim cmm As classReport = New classReport()
            dsTemp = cmm.getCompleteAAData()
            If (cmm.getAllAAData.Tables(0).Rows.Count = 0) Then
                MessageBox.Show("There must be at least one assessment area to run this report." & Environment.NewLine _
                                & "There is no assessment area for this submission.  Click OK" & Environment.NewLine _
                                & "to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.btnCancel_Click(sender, e)
                Return
            ElseIf (dsTemp.Tables(0).Rows.Count = 0) Then
                MessageBox.Show("There must be at least one complete and error free assessment area to" & Environment.NewLine _
                                & "run this report.  Update the assessment area that is incomplete or" & Environment.NewLine _
                                & "contains error(s) in order to run this report." & Environment.NewLine _
                                & "Click OK to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.btnCancel_Click(sender, e)
                Return
            ElseIf (dsTemp.Tables(0).Rows(0)(3) = "2") Then
                MessageBox.Show("The Assessment Area has been designated as a military personnel" & Environment.NewLine _
                                & "assessment area.  This report cannot be printed.  Click OK to return to the" & Environment.NewLine _
                                & "Front Page", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.btnCancel_Click(sender, e)
                Return
            Else
                ' Only SelectedType(0) is checked, which relies on Preview being enabled only when
                ' a single type is selected.
                If (cmm.getLoanCount(frmRecordType.SelectedType(0)) > 0) Then
                    If (Me.optNoSumRpt.Checked) Then
                        ' For one type the worker takes three progress steps (one in report, two
                        ' in generateReport), so 3 reaches 100% without a summary; the
                        ' summary-after option uses 5.
                        Me.numberToCompute = 3
                    ElseIf (Me.optSumRptAfterRpt.Checked) Then
                        Me.numberToCompute = 5
                    Else
                        Me.numberToCompute = 3
                    End If
                    Me.highestPercentageReached = 0

                    Me.bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
                Else
                    MessageBox.Show("There are no records for the selected loan type(s).  The report was" & Environment.NewLine _
                                    & "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.btnCancelReport.Visible = False
                    Me.prgReport.Visible = False
                    Me.Label2.Visible = True
                    Me.lblDesc.Visible = True
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' The printer chosen in the setup dialog is not stored on the form; instead, it is made the
    ''' Windows default printer.
    ''' </summary>
    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        If printSetup.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Not printSetup.PrinterSettings.IsDefaultPrinter Then
                ' A TypeLoadException from binding the winspool entry point is caught and ignored,
                ' leaving the default printer unchanged with no message. The Boolean result of the
                ' call is not checked.
                Try : SetDefaultPrinter(printSetup.PrinterSettings.PrinterName) : Catch ex As TypeLoadException : End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Also the target of every failed validation in btnPrint_Click and btnPreview_Click. It
    ''' restores the main panel and disposes this form and the record type dialog, ending the report
    ''' session.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        frmMain.panelMain.Visible = True
        frmRecordType.Dispose()
        Me.Dispose()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Tract_BNA_Income_Report.htm")
    End Sub

    ''' <summary>
    ''' Driven by the label text set in btnSelect_Click: any text other than "&lt;NONE SELECTED&gt;"
    ''' enables both buttons, then Preview is turned off again when more than one type is selected.
    ''' TextChanged fires only when the text actually differs, so re-selecting a set with the same
    ''' label text does not re-run this.
    ''' </summary>
    Private Sub lblSelected_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSelected.TextChanged
        'Enables buttons rather than cluttering each procedure
        If Me.lblSelected.Text <> "<NONE SELECTED>" Then
            Me.btnPrint.Enabled = True
            Me.btnPreview.Enabled = True
        Else
            Me.btnPrint.Enabled = False
            Me.btnPreview.Enabled = False
        End If
        If (frmRecordType.SelectedType.Count > 1) Then
            Me.btnPreview.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Takes the first progress step, loads the complete assessment
    ''' areas once, and calls generateReport for each selected type in order, passing x and
    ''' percentComplete by reference so the step count carries across types. Types whose report
    ''' comes back as Nothing are left out, so the list can be shorter than reportTypes or empty.
    ''' Returns Nothing when cancellation is seen.
    ''' </summary>
    Private Function report(ByVal reportTypes As List(Of String), ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As List(Of rptTractIncome)
        'Gets dataset of complete assessment areas
        Dim dsAA As DataSet = New DataSet()
        Dim cls As classReport = New classReport()
        Dim rpts As List(Of rptTractIncome) = New List(Of rptTractIncome)
        Dim x As Integer = 0
        Dim percentComplete As Integer = 0
        ' Setting e.Cancel makes RunWorkerCompleted report a cancellation instead of reading the
        ' result.
        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        End If
        If Not e.Cancel Then
            x = x + 1
            ' The percentage is computed in Single and narrowed to Integer on assignment; for
            ' example, x = 1 of numberToCompute = 7 gives 14.28..., stored as 14.
            percentComplete = (CSng(x) / CSng(Me.numberToCompute)) * 100
            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If
            dsAA = cls.getCompleteAAData()
            ' dsAA is fetched once and shared by every type, so all the reports in one run use the
            ' same set of complete areas.
            For i = 0 To reportTypes.Count - 1
                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                End If
                If Not e.Cancel Then
                    Dim rpt As rptTractIncome = New rptTractIncome()
                    ' Passes the bgWorker field rather than the worker parameter; both refer to
                    ' the worker that raised DoWork.
                    rpt = Me.generateReport(reportTypes(i), dsAA, x, percentComplete, bgWorker, e)
                    If rpt IsNot Nothing Then
                        rpts.Add(rpt)
                    End If
                End If
            Next
        End If
        Return rpts
    End Function

    ''' <summary>
    ''' Builds one report for one loan type. It lays out a 25-column table (area id, count and
    ''' amount for each tract level, totals, then the share of each) and fills the header labels
    ''' from the current submission. It then fills rows according to the summary radio button: one
    ''' row per area, one row per area plus a totals row, or a single totals row. Progress advances
    ''' once on entry and once on success. Returns Nothing on cancellation or when the income data
    ''' come back as Nothing.
    ''' </summary>
    Private Function generateReport(ByVal reportType As String, ByVal dsAA As DataSet, ByRef x As Integer, ByRef percentComplete As Integer, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As rptTractIncome
        'Instantiates new report and data variables
        Dim rpt As rptTractIncome = New rptTractIncome()
        Dim cls As classReport = New classReport()
        Dim dt As DataTable = New DataTable()
        Dim reportDt As DataTable = New DataTable()
        Dim selectedOption As classReport.summaryOption

        'Count, amount and percentage variables
        Dim li As Integer = 0
        Dim mi As Integer = 0
        Dim moi As Integer = 0
        Dim ui As Integer = 0
        Dim ni As Integer = 0

        Dim lia As Integer = 0
        Dim mia As Integer = 0
        Dim moia As Integer = 0
        Dim uia As Integer = 0
        Dim nia As Integer = 0

        Dim lip As Double = 0
        Dim mip As Double = 0
        Dim moip As Double = 0
        Dim uip As Double = 0


        Dim liap As Double = 0
        Dim miap As Double = 0
        Dim moiap As Double = 0
        Dim uiap As Double = 0


        Dim rp As Double = 0
        Dim rap As Double = 0

        Dim r As Integer = 0
        Dim ra As Integer = 0
        Dim nip As Double = 0
        Dim niap As Double = 0

        Dim da As DataSet = New DataSet()

        ' Rows are added positionally, so this column order must match the argument order of every
        ' reportDt.Rows.Add call below. The columns are added without a type, so they take the
        ' default String type and the numbers are stored as text.
        reportDt.Columns.Add("AANumber")
        reportDt.Columns.Add("LowIncome")
        reportDt.Columns.Add("LIamount")
        reportDt.Columns.Add("MiddleIncome")
        reportDt.Columns.Add("MidIamount")
        reportDt.Columns.Add("ModerateIncome")
        reportDt.Columns.Add("ModIamount")
        reportDt.Columns.Add("UpperIncome")
        reportDt.Columns.Add("UIamount")
        reportDt.Columns.Add("NoIncome")
        reportDt.Columns.Add("NoIncomeAmount")
        reportDt.Columns.Add("TotalCount")
        reportDt.Columns.Add("TotalAmount")
        reportDt.Columns.Add("LowIncomePerc")
        reportDt.Columns.Add("LIamountPerc")
        reportDt.Columns.Add("MiddleIncomePerc")
        reportDt.Columns.Add("MidIamountPerc")
        reportDt.Columns.Add("ModerateIncomePerc")
        reportDt.Columns.Add("ModIamountPerc")
        reportDt.Columns.Add("UpperIncomePerc")
        reportDt.Columns.Add("UIamountPerc")
        reportDt.Columns.Add("NoIncomePerc")
        reportDt.Columns.Add("NoIncomeAmountPerc")
        reportDt.Columns.Add("TotalCountPerc")
        reportDt.Columns.Add("TotalAmountPerc")
        ' All assessment areas, complete or not, drive the per-area rows below; dsAA, the complete
        ' areas, is only used to fetch the income data.
        da = cls.getAllAAData()

        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        End If
        If Not e.Cancel Then

            x = x + 1
            percentComplete = (CSng(x) / CSng(Me.numberToCompute)) * 100
            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If

            ' Read here on the worker thread; the same choice set numberToCompute before the run
            ' started.
            If Me.optNoSumRpt.Checked Then          'Sets option based on user selection
                selectedOption = classReport.summaryOption.NoSummary
            ElseIf Me.optSumRptAfterRpt.Checked Then
                selectedOption = classReport.summaryOption.SummaryAfterReport
            Else
                selectedOption = classReport.summaryOption.SummaryOnly
            End If

            Dim agency As String
            ' Maps the submission's agency code 1 to 4 to its abbreviation; any other code prints
            ' "Invalid Agency Code" in the report header.
            Select Case COMMON.classDESApp.submission.Transmittal.agencyCode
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

            rpt.lblAddress.Text = COMMON.classDESApp.submission.Transmittal.streetAddress
            rpt.lblAgency.Text = agency
            rpt.lblCityStateZip.Text = COMMON.classDESApp.submission.Transmittal.city + ", " + COMMON.classDESApp.submission.Transmittal.state + "  " + COMMON.classDESApp.submission.Transmittal.zipCode

            rpt.lblDate.Text = Now.ToShortDateString
            rpt.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" + Environment.NewLine + "Distribution of Loans within Assessment Area(s) by Income Level of Tract" + Environment.NewLine + reportType
            rpt.lblName.Text = COMMON.classDESApp.submission.Transmittal.institutionName

            ' Footnote for the zero-income column.
            rpt.lblExtra.Text = "*Loans with income of zero (0)"

            rpt.lblRID.Text = COMMON.classDESApp.submission.Transmittal.RID
            rpt.lblTime.Text = Now.ToShortTimeString
            rpt.lblYear.Text = COMMON.classDESApp.submission.Transmittal.year

            If worker.CancellationPending Then
                e.Cancel = True
                Return Nothing
            End If

            If Not e.Cancel Then
                ' The returned rows are read by position: column 0 is compared with an assessment
                ' area's column 0, column 5 holds the tract income level code, and column 6 holds
                ' the loan amount or "NA".
                dt = cls.getIncomeDataByAA(dsAA, reportType)
            End If

            ' A Nothing income table skips this type entirely, and report then leaves it out of
            ' the list.
            If Not dt Is Nothing Then
                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                End If
                Dim lirec As Integer
                ' The three branches repeat the same tally. Income code 0 is zero income, 1 low, 2
                ' moderate, 3 middle and 4 upper; each counts the loan once and adds its amount.
                ' Rows with any other code are left out of every count, including the totals.
                Select Case selectedOption                                  'Runs appropriate method based on option selected
                    Case classReport.summaryOption.NoSummary
                        ' NoSummary: one report row per assessment area, including areas with no
                        ' loans, whose row is all zeros.
                        For Each dr1 As DataRow In da.Tables(0).Rows
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            End If
                            If Not e.Cancel Then
                                For Each dr2 As DataRow In dt.Rows
                                    If worker.CancellationPending Then
                                        e.Cancel = True
                                        Return Nothing
                                    End If
                                    If Not e.Cancel Then
                                        ' Loans are matched to the current area by first column.
                                        ' Every loan row is scanned once per area, so the work
                                        ' grows with areas times loans.
                                        If dr2(0) = dr1(0) Then
                                            ' An "NA" amount still counts as a loan but adds 0 to
                                            ' the amount totals.
                                            If dr2(6) = "NA" Then
                                                lirec = 0
                                            Else
                                                lirec = CInt(dr2(6))
                                            End If

                                            Select Case dr2(5)
                                                Case 0
                                                    nia = nia + 1
                                                    ni = ni + lirec
                                                    r = r + 1
                                                    ra = ra + lirec
                                                Case 1
                                                    lia = lia + 1
                                                    li = li + lirec
                                                    r = r + 1
                                                    ra = ra + lirec
                                                Case 3
                                                    mia = mia + 1
                                                    mi = mi + lirec
                                                    r = r + 1
                                                    ra = ra + lirec
                                                Case 2
                                                    moia = moia + 1
                                                    moi = moi + lirec
                                                    r = r + 1
                                                    ra = ra + lirec
                                                Case 4
                                                    uia = uia + 1
                                                    ui = ui + lirec
                                                    r = r + 1
                                                    ra = ra + lirec
                                            End Select
                                        End If
                                    End If
                                Next

                                If worker.CancellationPending Then
                                    e.Cancel = True
                                    Return Nothing
                                End If
                                If Not e.Cancel Then
                                    ' Shares are fractions of the area total, not percentages, and
                                    ' an area with no loans gets 0 instead of dividing by zero.
                                    ' Example: two low-income loans of 100 and 300 and one upper
                                    ' of 600 give r = 3, ra = 1000, lip = 2/3, uip = 1/3, liap =
                                    ' 0.4 and uiap = 0.6.
                                    If r = 0 Then
                                        lip = 0
                                        moip = 0
                                        mip = 0
                                        uip = 0
                                        nip = 0
                                    Else
                                        lip = CDbl(lia / r)
                                        moip = CDbl(moia / r)
                                        mip = CDbl(mia / r)
                                        uip = CDbl(uia / r)
                                        nip = CDbl(nia / r)
                                    End If

                                    If ra = 0 Then
                                        liap = 0
                                        moiap = 0
                                        miap = 0
                                        uiap = 0
                                        niap = 0
                                    Else
                                        liap = CDbl(li / ra)
                                        moiap = CDbl(moi / ra)
                                        miap = CDbl(mi / ra)
                                        uiap = CDbl(ui / ra)
                                        niap = CDbl(ni / ra)
                                    End If

                                    ' The sums of the shares: 1 for an area whose loans all carry
                                    ' codes 0 to 4, and 0 for an area with none.
                                    rp = lip + moip + mip + uip + nip
                                    rap = liap + moiap + miap + uiap + niap

                                    ' Argument order follows the reportDt columns, giving each
                                    ' level's count followed by its amount.
                                    reportDt.Rows.Add(dr1(0), lia, li, mia, mi, moia, moi, uia, ui, nia, ni, r, ra, lip, liap, mip, miap, moip, moiap, uip, uiap, nip, niap, rp, rap)
                                    ' Every accumulator is zeroed after each area's row so the
                                    ' next area starts from nothing; a missed reset would carry
                                    ' one area's loans into the next.
                                    lia = 0
                                    li = 0
                                    mia = 0
                                    mi = 0
                                    moia = 0
                                    moi = 0
                                    uia = 0
                                    ui = 0
                                    nia = 0
                                    ni = 0
                                    r = 0
                                    ra = 0
                                    lip = 0
                                    liap = 0
                                    moip = 0
                                    moiap = 0
                                    mip = 0
                                    miap = 0
                                    uip = 0
                                    uiap = 0
                                    nip = 0
                                    niap = 0
                                    rp = 0
                                    rap = 0
                                End If
                            End If
                        Next

                        ' One page per assessment area.
                        rpt.MaxPages = da.Tables(0).Rows.Count


                    ' SummaryAfterReport: the same per-area rows as NoSummary, plus running totals
                    ' across areas that feed a final "Assessment Summary" row.
                    Case classReport.summaryOption.SummaryAfterReport
                        Dim lias As Integer = 0
                        Dim lis As Integer = 0
                        Dim mias As Integer = 0
                        Dim mis As Integer = 0
                        Dim moias As Integer = 0
                        Dim mois As Integer = 0
                        Dim uias As Integer = 0
                        Dim uis As Integer = 0
                        Dim nias As Integer = 0
                        Dim nis As Integer = 0
                        Dim rs As Integer = 0
                        Dim ras As Integer = 0

                        Dim lips As Double = 0
                        Dim liaps As Double = 0
                        Dim moips As Double = 0
                        Dim moiaps As Double = 0
                        Dim mips As Double = 0
                        Dim miaps As Double = 0
                        Dim uips As Double = 0
                        Dim uiaps As Double = 0
                        Dim nips As Double = 0
                        Dim niaps As Double = 0

                        Dim rps As Double = 0
                        Dim raps As Double = 0
                        Dim lirecSum As Integer
                        For Each dr1 As DataRow In da.Tables(0).Rows
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            End If
                            If Not e.Cancel Then
                                For Each dr2 As DataRow In dt.Rows
                                    If worker.CancellationPending Then
                                        e.Cancel = True
                                        Return Nothing
                                    End If
                                    ' Unlike the NoSummary loop, there is no e.Cancel test here;
                                    ' the CancellationPending check just above already returns.
                                    If dr2(0) = dr1(0) Then
                                        If dr2(6) = "NA" Then
                                            lirecSum = 0
                                        Else
                                            lirecSum = CInt(dr2(6))
                                        End If

                                        Select Case dr2(5)
                                            Case 0
                                                nia = nia + 1
                                                ni = ni + lirecSum
                                                r = r + 1
                                                ra = ra + lirecSum
                                            Case 1
                                                lia = lia + 1
                                                li = li + lirecSum
                                                r = r + 1
                                                ra = ra + lirecSum
                                            Case 3
                                                mia = mia + 1
                                                mi = mi + lirecSum
                                                r = r + 1
                                                ra = ra + lirecSum
                                            Case 2
                                                moia = moia + 1
                                                moi = moi + lirecSum
                                                r = r + 1
                                                ra = ra + lirecSum
                                            Case 4
                                                uia = uia + 1
                                                ui = ui + lirecSum
                                                r = r + 1
                                                ra = ra + lirecSum
                                        End Select
                                    End If
                                Next

                                If worker.CancellationPending Then
                                    e.Cancel = True
                                    Return Nothing
                                End If
                                If Not e.Cancel Then
                                    If r = 0 Then
                                        lip = 0
                                        moip = 0
                                        mip = 0
                                        uip = 0
                                        nip = 0
                                    Else
                                        lip = CDbl(lia / r)
                                        moip = CDbl(moia / r)
                                        mip = CDbl(mia / r)
                                        uip = CDbl(uia / r)
                                        nip = CDbl(nia / r)
                                    End If

                                    If ra = 0 Then
                                        liap = 0
                                        moiap = 0
                                        miap = 0
                                        uiap = 0
                                        niap = 0
                                    Else
                                        liap = CDbl(li / ra)
                                        moiap = CDbl(moi / ra)
                                        miap = CDbl(mi / ra)
                                        uiap = CDbl(ui / ra)
                                        niap = CDbl(ni / ra)
                                    End If

                                    rp = lip + moip + mip + uip + nip
                                    rap = liap + moiap + miap + uiap + niap


                                    reportDt.Rows.Add(dr1(0), lia, li, mia, mi, moia, moi, uia, ui, nia, ni, r, ra, lip, liap, mip, miap, moip, moiap, uip, uiap, nip, niap, rp, rap)

                                    ' Adds the finished area's counts and amounts into the running
                                    ' totals before they are zeroed below.
                                    lias = lias + lia
                                    lis = lis + li
                                    mias = mias + mia
                                    mis = mis + mi
                                    moias = moias + moia
                                    mois = mois + moi
                                    uias = uias + uia
                                    uis = uis + ui
                                    nias = nias + nia
                                    nis = nis + ni
                                    rs = rs + r
                                    ras = ras + ra

                                    lia = 0
                                    li = 0
                                    mia = 0
                                    mi = 0
                                    moia = 0
                                    moi = 0
                                    uia = 0
                                    ui = 0
                                    nia = 0
                                    ni = 0
                                    r = 0
                                    ra = 0
                                    lip = 0
                                    liap = 0
                                    moip = 0
                                    moiap = 0
                                    mip = 0
                                    miap = 0
                                    uip = 0
                                    uiap = 0
                                    nip = 0
                                    niap = 0
                                    rp = 0
                                    rap = 0
                                End If
                            End If
                        Next

                        If worker.CancellationPending Then
                            e.Cancel = True
                            Return Nothing
                        End If
                        If Not e.Cancel Then
                            ' Summary shares are recomputed from the combined totals, not averaged
                            ' over areas. Example: area A with 1 low loan of 100 and area B with 3
                            ' upper loans totalling 300 give rs = 4, lips = 0.25 and liaps = 0.25.
                            ' Averaging the two areas' low shares would give 0.5 instead.
                            If rs = 0 Then
                                lips = 0
                                moips = 0
                                mips = 0
                                uips = 0
                                nips = 0
                            Else
                                lips = CDbl(lias / rs)
                                moips = CDbl(moias / rs)
                                mips = CDbl(mias / rs)
                                uips = CDbl(uias / rs)
                                nips = CDbl(nias / rs)
                            End If
                            If ras = 0 Then
                                liaps = 0
                                moiaps = 0
                                miaps = 0
                                uiaps = 0
                                niaps = 0
                            Else
                                liaps = CDbl(lis / ras)
                                moiaps = CDbl(mois / ras)
                                miaps = CDbl(mis / ras)
                                uiaps = CDbl(uis / ras)
                                niaps = CDbl(nis / ras)
                            End If

                            rps = lips + moips + mips + uips + nips
                            raps = liaps + moiaps + miaps + uiaps + niaps

                            reportDt.Rows.Add("Assessment Summary", lias, lis, mias, mis, moias, mois, uias, uis, nias, nis, rs, ras, lips, liaps, mips, miaps, moips, moiaps, uips, uiaps, nips, niaps, rps, raps)

                            ' One page per area, plus one for the summary row.
                            rpt.MaxPages = da.Tables(0).Rows.Count + 1
                        End If

                    ' SummaryOnly, the remaining option: every loan row is tallied regardless of
                    ' area, giving a single "Assessment Summary" row on one page.
                    Case Else
                        For Each dr As DataRow In dt.Rows
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            End If
                            If Not e.Cancel Then
                                Dim liSum As Integer

                                If dr(6) = "NA" Then
                                    liSum = 0
                                Else
                                    liSum = CInt(dr(6))
                                End If

                                Select Case dr(5)
                                    Case 0
                                        nia = nia + 1
                                        ni = ni + liSum
                                        r = r + 1
                                        ra = ra + liSum
                                    Case 1
                                        lia = lia + 1
                                        li = li + liSum
                                        r = r + 1
                                        ra = ra + liSum
                                    Case 3
                                        mia = mia + 1
                                        mi = mi + liSum
                                        r = r + 1
                                        ra = ra + liSum
                                    Case 2
                                        moia = moia + 1
                                        moi = moi + liSum
                                        r = r + 1
                                        ra = ra + liSum
                                    Case 4
                                        uia = uia + 1
                                        ui = ui + liSum
                                        r = r + 1
                                        ra = ra + liSum
                                End Select
                            End If

                        Next


                        If worker.CancellationPending Then
                            e.Cancel = True
                            Return Nothing
                        End If
                        If Not e.Cancel Then
                            If r = 0 Then
                                lip = 0
                                moip = 0
                                mip = 0
                                uip = 0
                                nip = 0
                            Else
                                lip = CDbl(lia / r)
                                moip = CDbl(moia / r)
                                mip = CDbl(mia / r)
                                uip = CDbl(uia / r)
                                nip = CDbl(nia / r)
                            End If

                            If ra = 0 Then
                                liap = 0
                                moiap = 0
                                miap = 0
                                uiap = 0
                                niap = 0
                            Else
                                liap = CDbl(li / ra)
                                moiap = CDbl(moi / ra)
                                miap = CDbl(mi / ra)
                                uiap = CDbl(ui / ra)
                                niap = CDbl(ni / ra)
                            End If

                            rp = lip + moip + mip + uip + nip
                            rap = liap + moiap + miap + uiap + niap

                            reportDt.Rows.Add("Assessment Summary", lia, li, mia, mi, moia, moi, uia, ui, nia, ni, r, ra, lip, liap, mip, miap, moip, moiap, uip, uiap, nip, niap, rp, rap)
                            rpt.MaxPages = 1
                        End If
                End Select
                ' Binds the filled table to the report; the rows are rendered when the report is
                ' run or previewed in the completion handler.
                rpt.DataSource = reportDt
                rpt.DataMember = reportDt.TableName

                ' Second progress step for this type, taken only when a report was built.
                x = x + 1
                percentComplete = (CSng(x) / CSng(Me.numberToCompute)) * 100
                If percentComplete > highestPercentageReached Then
                    highestPercentageReached = percentComplete
                    worker.ReportProgress(percentComplete)
                End If
                Return rpt
            Else
                ' No income table for this type: the second progress step is not taken, and report
                ' leaves this type out.
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Only requests cancellation. The worker notices at its next CancellationPending check, so the
    ''' run stops at the next loop step rather than at once.
    ''' </summary>
    Private Sub btnCancelReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelReport.Click
        Me.bgWorker.CancelAsync()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread.
    ''' </summary>
    Private Sub bgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        Dim worker As ComponentModel.BackgroundWorker = CType(sender, ComponentModel.BackgroundWorker)
        ' An exception thrown inside report ends the run and reaches RunWorkerCompleted as
        ' e.Error. After a cancellation, report returns Nothing, and the Cancel flag set here or
        ' inside report makes the completion handler skip e.Result.
        e.Result = Me.report(CType(e.Argument, List(Of String)), worker, e)
        If worker.CancellationPending Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The values come from the ReportProgress calls in report and
    ''' generateReport, which only ever increase within a run.
    ''' </summary>
    Private Sub bgWorker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        Me.prgReport.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Back on the UI thread, cancellation and errors just restore the description view. Otherwise,
    ''' each report is either shown modally in a viewer, one after another, or run and printed; when
    ''' printing, a single message says whether anything was printed.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        Cursor.Current = Cursors.WaitCursor
        If e.Cancelled Then
            MessageBox.Show("The Report has been cancelled by the user." & Environment.NewLine _
                            & "Press Print or Preview to restart or Cancel to return to the Front Page.", _
                            "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.btnCancelReport.Visible = False
            Me.prgReport.Visible = False
            Me.Label2.Visible = True
            Me.lblDesc.Visible = True
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show(String.Format("An error occurred: {0}", e.Error.Message))
            Me.btnCancelReport.Visible = False
            Me.prgReport.Visible = False
            Me.Label2.Visible = True
            Me.lblDesc.Visible = True
        Else
            ' Stays True unless at least one report is printed, and decides between the no-records
            ' message and the printed message.
            Dim blankReport As Boolean = True
            Dim rpts As List(Of rptTractIncome) = New List(Of rptTractIncome)
            ' Only reached on normal completion, so e.Result holds the list built by report.
            rpts = CType(e.Result, List(Of rptTractIncome))
            For Each r As rptTractIncome In rpts
                ' Preview shows each report in its own modal viewer and disposes the viewer when
                ' it closes, before moving on to the next report.
                If Me.isPreview Then
                    If Not r Is Nothing Then
                        Dim preview As COMMON.frmReportViewer = New COMMON.frmReportViewer()
                        preview.Text = r.Document.Name
                        preview.rpt = r
                        preview.ShowDialog()
                        preview.Dispose()
                    Else
                        MessageBox.Show("There are no records for the selected loan type(s).  The report was" & Environment.NewLine _
                                        & "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    If Not r Is Nothing Then
                        ' Run generates the report document from the bound table; it has to happen
                        ' before the Document is printed.
                        r.Run()
                        GrapeCity.ActiveReports.PrintExtension.Print(r.Document, False, False)
                        blankReport = False
                    End If

                End If
            Next
            ' Preview ends without a summary message.
            If Not Me.isPreview Then
                If blankReport Then
                    MessageBox.Show("There are no records for the selected loan type(s).  The report was" & Environment.NewLine _
                                    & "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("The Report(s) have printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            Me.btnCancelReport.Visible = False
            Me.prgReport.Visible = False
            Me.Label2.Visible = True
            Me.lblDesc.Visible = True
        End If
    End Sub


End Class
