' Builds the Institution Register Summary report on a BackgroundWorker and then previews it,
' exports it to PDF or prints it. The Print, Preview and Export buttons each do the same setup.
' They load a DataSet through classReport.getIRSData on the UI thread, size the progress total,
' set the isPreview and isExport flags and start the worker with that DataSet. The worker calls
' getReport, which fills an rptIRS from the transmittal and four tables, reports rising
' percentages and checks for cancellation between steps. RunWorkerCompleted then reads the flags
' to choose the output path and restores the form's controls. The dl field links the Cancel Report
' prompt to the worker's own confirmation prompt.
Imports COMMON
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports
Imports System.IO
Imports GrapeCity.ActiveReports.Export.Pdf
Imports System.ComponentModel
Imports System.Threading

Public Class frmIRSreport
    ''' <summary>
    ''' Together with isExport, this picks the output in RunWorkerCompleted: preview when it is
    ''' True, export when isExport is True, and print when both are False. Each start button sets
    ''' both flags before starting the worker.
    ''' </summary>
    Private isPreview As Boolean = False
    Private isExport As Boolean = False
    'Variables used for displaying the progress of the BackgroundWorker
    Private numberToCompute As Integer = 0
    ''' <summary>
    ''' Holds the largest percentage already sent through ReportProgress. getReport only reports a
    ''' new value when it is higher, so the bar only moves up and equal values are not posted again.
    ''' It is reset to 0 before each run, and percentages are measured against numberToCompute.
    ''' </summary>
    Private highestPercentageReached As Integer = 0

    ''' <summary>
    ''' Holds the last answer to the cancel prompt and is shared by btnCancelReport_Click on the UI
    ''' thread and getReport on the worker thread. When it already holds Yes, getReport does not ask
    ''' again.
    ''' </summary>
    Private dl As DialogResult

    ''' <summary>
    ''' Restores the main form's panel that the Load handler hid, whichever way the form is closed.
    ''' </summary>
    Private Sub frmIRSreport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'show the parent form when closing
        frmMain.panelMain.Visible = True
    End Sub

    Private Sub frmIRSreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'hide the parent form when loading
        frmMain.panelMain.Visible = False
        'set the label to info needed.
        Me.lblDesc.Text = "This report provides the total number of loans and loan" + _
                            Environment.NewLine + "amounts for the loans required to be reported to the" + _
                            Environment.NewLine + "Federal Reserve Board." + _
                            Environment.NewLine + Environment.NewLine + Environment.NewLine + "The time required to generate this report may vary" + _
                            Environment.NewLine + "depending upon the size of your submission.  If you do" + _
                            Environment.NewLine + "not want to generate this report, click on the Cancel" + _
                            Environment.NewLine + "button to return to the Front Page." + _
                            Environment.NewLine + Environment.NewLine + Environment.NewLine + "To view a sample of this report and/or for additional" + _
                            Environment.NewLine + "information, click on the Help button."
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'cancel the submit winform
        frmMain.panelMain.Visible = True
        ' The panel is shown here directly before disposing, so the front page reappears on this
        ' path as well.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Starts a run whose result goes to the printer. The IsBusy check is needed because
    ''' RunWorkerAsync throws InvalidOperationException while the worker is still running, so a
    ''' click during a run does nothing.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'check to see if the give form is busy
        If Me.bgWorker.IsBusy <> True Then
            'update the UI/region to show the bgworker
            Me.lblDesc.Visible = False
            Me.prgReport.Visible = True
            Me.lblProgress.Visible = True
            Me.btnCancelReport.Visible = True
            ' Forces the newly visible progress controls to paint now. The data load that follows
            ' runs on the UI thread and would otherwise hold back the repaint until it finished.
            Me.Refresh()
            'get the data for the region
            Dim ds As New DataSet
            Dim reports As New classReport
            ' The empty DataSet created above is replaced by the one getIRSData returns. The code
            ' below expects SmallBus, SmallFarm, CommDevLoan and Consortium tables in it; if one
            ' is absent, Tables returns Nothing and reading its Rows throws.
            ds = reports.getIRSData()
            ' Counts one progress step per SmallBus and SmallFarm row, plus three more: the step
            ' before the tables, the community development step and the consortium step. With 10
            ' and 7 rows the total is 20, so each step is worth 5%.
            Me.numberToCompute = ds.Tables("SmallBus").Rows.Count + ds.Tables("SmallFarm").Rows.Count + 3
            Me.highestPercentageReached = 0
            'set preview and export to false
            Me.isPreview = False
            Me.isExport = False
            'run the worker for the region
            bgWorker.RunWorkerAsync(ds)
        End If
    End Sub

    ''' <summary>
    ''' Same as the Print handler except that isPreview is True, so RunWorkerCompleted shows the
    ''' report in frmReportViewer instead of printing it.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        'check to see if the give form is busy
        If Me.bgWorker.IsBusy <> True Then
            'update the UI/region to show the bgworker
            Me.lblDesc.Visible = False
            Me.prgReport.Visible = True
            Me.lblProgress.Visible = True
            Me.btnCancelReport.Visible = True
            Me.Refresh()
            'get the data for the region
            Dim ds As New DataSet
            Dim reports As New classReport
            ds = reports.getIRSData()
            Me.numberToCompute = ds.Tables("SmallBus").Rows.Count + ds.Tables("SmallFarm").Rows.Count + 3
            Me.highestPercentageReached = 0
            'set preview to true and export to false
            Me.isPreview = True
            Me.isExport = False
            'run the worker for the region
            bgWorker.RunWorkerAsync(ds)
        End If
    End Sub

    ''' <summary>
    ''' Same as the Print handler except that isExport is True, so RunWorkerCompleted writes the
    ''' report to a PDF file instead of printing it.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        'check to see if the give form is busy
        If Me.bgWorker.IsBusy <> True Then
            'update the UI/region to show the bgworker
            Me.lblDesc.Visible = False
            Me.prgReport.Visible = True
            Me.lblProgress.Visible = True
            Me.btnCancelReport.Visible = True
            Me.Refresh()
            'get the data for the region
            Dim ds As New DataSet
            Dim reports As New classReport
            ds = reports.getIRSData()
            Me.numberToCompute = ds.Tables("SmallBus").Rows.Count + ds.Tables("SmallFarm").Rows.Count + 3
            Me.highestPercentageReached = 0
            'set preview to false and export to true
            Me.isPreview = False
            Me.isExport = True
            'run the worker for the region
            bgWorker.RunWorkerAsync(ds)
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a printer. When the choice is not already the default, it is made the
    ''' Windows default through the SetDefaultPrinter declaration at the end of the class.
    ''' </summary>
    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        'show the basic printer setup
        If printSetup.ShowDialog = DialogResult.OK Then
            If printSetup.PrinterSettings.IsDefaultPrinter = False Then
                Dim PrinterName As String
                ' Only a TypeLoadException raised while loading the native call is swallowed; any
                ' other exception reaches the caller, and the Boolean result is not read.
                PrinterName = printSetup.PrinterSettings.PrinterName
                'Set the already existing printer as the default printer
                Try : SetDefaultPrinter(PrinterName) : Catch ex As TypeLoadException : End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the compiled help file expected in the application's startup folder, at the topic for
    ''' this report.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        'show the window help button
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Institution_Register_Summary.htm")
    End Sub

    ''' <summary>
    ''' Fills an rptIRS on the worker thread. It sets the header from
    ''' classDESApp.submission.Transmittal, totals every SmallBus and SmallFarm row into counts and
    ''' amounts, and copies the first row of CommDevLoan and of Consortium, reporting progress after
    ''' each step. It returns Nothing with e.Cancel set as soon as a stop is pending or the user
    ''' confirms the prompt. Otherwise it returns the filled report, which DoWork stores in
    ''' e.Result.
    ''' </summary>
    Private Function getReport(ByVal ds As System.Data.DataSet, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As DoWorkEventArgs) As rptIRS
        'set the Number Format for those that need it.
        Dim numFormat As String = "#,##0"
        'declare and initiailize a new rptIRS
        Dim rpt As New rptIRS
        Dim rc As New classReport
        ' Counts finished steps. It is local, while numberToCompute and highestPercentageReached
        ' are form fields that this worker thread reads and writes.
        Dim computationCount As Integer = 0
        ' A stop requested before any work ends the run at once with no report.
        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else
            If Not e.Cancel Then
                'set the percent complete
                computationCount = computationCount + 1
                ' Both values are converted to Single before dividing so the ratio is not
                ' truncated to zero, and CInt then rounds. The first step with a total of 20 gives
                ' 1 / 20 * 100 = 5.
                Dim percentComplete As Integer = CInt(CSng(computationCount) / CSng(Me.numberToCompute) * 100)
                If percentComplete > Me.highestPercentageReached Then
                    Me.highestPercentageReached = percentComplete
                    worker.ReportProgress(percentComplete)
                End If

                'set the agencycode
                Dim agencyName As String
                ' Maps the numeric agency code to its abbreviation. Any other value prints as the
                ' text Invalid Agency Code rather than failing.
                Select Case classDESApp.submission.Transmittal.agencyCode
                    Case 1
                        agencyName = "OCC"
                    Case 2
                        agencyName = "FRS"
                    Case 3
                        agencyName = "FDIC"
                    Case 4
                        agencyName = "OTS"
                    Case Else
                        agencyName = "Invalid Agency Code"
                End Select
                'set all the Rpt fields 
                rpt.lblAddress.Text = classDESApp.submission.Transmittal.streetAddress
                rpt.lblAgency.Text = agencyName
                rpt.lblCityStateZip.Text = classDESApp.submission.Transmittal.city & ", " & classDESApp.submission.Transmittal.state & "  " & classDESApp.submission.Transmittal.zipCode
                rpt.lblContactFax.Text = classDESApp.submission.Transmittal.contactFax
                rpt.lblContactName.Text = classDESApp.submission.Transmittal.contactName
                rpt.lblContactPhone.Text = classDESApp.submission.Transmittal.contactPhone
                ' The date and time come from the machine clock when the report is built, not when
                ' it is printed, and use the current culture's short formats.
                rpt.lblDate.Text = Now.ToShortDateString
                rpt.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" + Environment.NewLine + "INSTITUTION REGISTER SUMMARY (IRS) for " & classDESApp.submission.Transmittal.year
                rpt.lblName.Text = classDESApp.submission.Transmittal.institutionName
                rpt.lblRID.Text = classDESApp.submission.Transmittal.RID
                rpt.lblTime.Text = Now.ToShortTimeString
                rpt.lblYear.Text = classDESApp.submission.Transmittal.year

                ' Asks for confirmation only when a stop is pending and dl does not already hold
                ' Yes from btnCancelReport_Click. The answer is stored back in dl. A No answer
                ' sets e.Cancel to False but does not clear CancellationPending, which the later
                ' checks read again.
                If worker.CancellationPending AndAlso dl <> Windows.Forms.DialogResult.Yes Then
                    dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", "M E S S A G E", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    'if yes, then cancel the report and return to the front page
                    If dl = Windows.Forms.DialogResult.Yes Then
                        e.Cancel = True
                        Return Nothing
                    Else
                        e.Cancel = False
                    End If
                End If

                'if row count = 0 then no record
                If Not e.Cancel Then
                    ' The SmallBus figures and lblNoSmBus are touched only when the table has
                    ' rows; with none, this whole block is skipped.
                    If ds.Tables("SmallBus").Rows.Count > 0 Then
                        ' Holds one key per distinct tract, and its Count becomes the reported
                        ' number of tracts.
                        Dim lstTracts As New List(Of String)
                        Dim affLoans As Integer = 0
                        Dim affLoanAmt As Integer = 0
                        Dim countLE100K As Integer = 0
                        Dim amtLE100K As Integer = 0
                        Dim amtGT100K As Integer = 0
                        Dim countGT100K As Integer = 0
                        Dim amtGT250K As Integer = 0
                        Dim countGT250K As Integer = 0
                        Dim totalLoans As Integer = 0
                        Dim totalLoanAmount As Integer = 0
                        Dim countGE1m As Integer = 0
                        Dim totalGE1m As Integer = 0
                        ' For each row, column 1 is the amount, column 2 decides the affordable
                        ' totals, column 5 decides the GE1m totals, and columns 7, 3, 6 and 4 form
                        ' the tract key.
                        For Each r As DataRow In ds.Tables("SmallBus").Rows
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            Else
                                If Not e.Cancel Then
                                    Dim loanAmount As Integer
                                    ' An NA amount counts as a loan of 0, so the row still adds to
                                    ' the loan count and falls into the lowest size band.
                                    If r.Item(1) = "NA" Then
                                        loanAmount = 0
                                    Else
                                        ' CInt rounds a fractional amount and throws for
                                        ' non-numeric text other than NA. Such an exception
                                        ' reaches RunWorkerCompleted as e.Error.
                                        loanAmount = CInt(r.Item(1))
                                    End If

                                    If worker.CancellationPending Then
                                        e.Cancel = True
                                        Return Nothing
                                    Else
                                        If Not e.Cancel Then
                                            'set the total loan count and total loan amount 
                                            'they will be used to calc the GT or LT the count and amount
                                            totalLoans = totalLoans + 1
                                            totalLoanAmount = totalLoanAmount + loanAmount
                                            'if loan was fair to assist the increment the affordable loans and amount
                                            If r.Item(2) = 2 Then
                                                affLoans = affLoans + 1
                                                affLoanAmt = affLoanAmt + loanAmount
                                            End If
                                            'if record is subject to reporting add to the GE1M
                                            If r.Item(5) = 1 Then
                                                ' Counted independently of the size bands and of the
                                                ' affordable totals, so one row can add to all of
                                                ' them.
                                                totalGE1m = totalGE1m + loanAmount
                                                countGE1m = countGE1m + 1
                                            End If
                                            'if the loan amount <= 100K add it to LE100K amounts and count
                                            If loanAmount <= 100 Then
                                                ' The bands split at 100 and 250 and each amount
                                                ' lands in exactly one band, so the three band
                                                ' counts add up to totalLoans. For example, 80 goes
                                                ' to the first band, 150 to the second and 300 to
                                                ' the third, while the boundary values 100 and 250
                                                ' stay in the lower band.
                                                amtLE100K = amtLE100K + loanAmount
                                                countLE100K = countLE100K + 1
                                            End If
                                            'if the loan amount is between 100 and 250K add to the 100 to 250 count and amount
                                            If loanAmount > 100 And loanAmount <= 250 Then
                                                amtGT100K = amtGT100K + loanAmount
                                                countGT100K = countGT100K + 1
                                            End If
                                            'if loan amount is GT 250 add it to the GT 250 loans and amount
                                            If loanAmount > 250 Then
                                                amtGT250K = amtGT250K + loanAmount
                                                countGT250K = countGT250K + 1
                                            End If
                                            'add tract number to list if it does not exist already
                                            If lstTracts.Contains(r.Item(7) & " " & r.Item(3) & " " & r.Item(6) & " " & r.Item(4)) = False Then
                                                ' The key joins the four columns with spaces, so
                                                ' rows with the same four values add only one entry:
                                                ' 5 rows forming 2 distinct combinations give a
                                                ' tract count of 2. Contains scans the whole list,
                                                ' so each check takes longer as distinct tracts
                                                ' accumulate.
                                                lstTracts.Add(r.Item(7) & " " & r.Item(3) & " " & r.Item(6) & " " & r.Item(4))
                                            End If

                                            ' Hidden whenever at least one row reaches this point.
                                            rpt.lblNoSmBus.Visible = False
                                        End If
                                    End If
                                End If
                            End If

                            ' One step per row, matching the row count included in
                            ' numberToCompute. With 10 SmallBus rows and a total of 20, progress
                            ' stands at 11 / 20 = 55% after this loop.
                            computationCount = computationCount + 1
                            percentComplete = CInt(CSng(computationCount) / CSng(Me.numberToCompute) * 100)
                            If percentComplete > Me.highestPercentageReached Then
                                Me.highestPercentageReached = percentComplete
                                worker.ReportProgress(percentComplete)
                            End If
                        Next
                        ' A stop requested during the last row leaves the text boxes unfilled and
                        ' returns Nothing.
                        If worker.CancellationPending Then
                            e.Cancel = True
                            Return Nothing
                        Else
                            If Not e.Cancel Then
                                'set the values in the sm bus table
                                rpt.txtSmBusNumTracts.Text = Format(lstTracts.Count, numFormat)
                                rpt.txtSmBusAffLoans.Text = Format(affLoans, numFormat)
                                rpt.txtSmBusAffAmt.Text = Format(affLoanAmt, numFormat)
                                rpt.txtSmBusAmtGE1m.Text = Format(totalGE1m, numFormat)
                                rpt.txtSmBusAmtGT100K.Text = Format(amtGT100K, numFormat)
                                rpt.txtSmBusAmtGT250K.Text = Format(amtGT250K, numFormat)
                                rpt.txtSmBusAmtLE100K.Text = Format(amtLE100K, numFormat)
                                rpt.txtSmBusGT100K.Text = Format(countGT100K, numFormat)
                                rpt.txtSmBusGT250K.Text = Format(countGT250K, numFormat)
                                rpt.txtSmBusLE100k.Text = Format(countLE100K, numFormat)
                                rpt.txtSmBusNumGE1m.Text = Format(countGE1m, numFormat)
                                rpt.txtSmBusAmount.Text = Format(totalLoanAmount, numFormat)
                                rpt.txtSmBusNumLoans.Text = Format(totalLoans, numFormat)
                            End If
                        End If
                    End If
                End If

                If Not e.Cancel Then
                    ' Computes the same totals as the SmallBus block, in fresh locals, and writes
                    ' them to the SmallFarm text boxes and lblNoSmFarm.
                    If ds.Tables("SmallFarm").Rows.Count > 0 Then
                        Dim lstTracts As New List(Of String)
                        Dim affLoans As Integer = 0
                        Dim affLoanAmt As Integer = 0
                        Dim countLE100K As Integer = 0
                        Dim amtLE100K As Integer = 0
                        Dim amtGT100K As Integer = 0
                        Dim countGT100K As Integer = 0
                        Dim amtGT250K As Integer = 0
                        Dim countGT250K As Integer = 0
                        Dim totalLoans As Integer = 0
                        Dim totalLoanAmount As Integer = 0
                        Dim countGE1m As Integer = 0
                        Dim totalGE1m As Integer = 0
                        For Each r As DataRow In ds.Tables("SmallFarm").Rows
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            Else
                                If Not e.Cancel Then
                                    Dim loanAmount As Integer
                                    If r.Item(1) = "NA" Then
                                        loanAmount = 0
                                    Else
                                        loanAmount = CInt(r.Item(1))
                                    End If

                                    If worker.CancellationPending Then
                                        e.Cancel = True
                                        Return Nothing
                                    Else
                                        If Not e.Cancel Then
                                            'set the total loan count and total loan amount 
                                            'they will be used to calc the GT or LT the count and amount
                                            totalLoans = totalLoans + 1
                                            totalLoanAmount = totalLoanAmount + loanAmount
                                            'if loan was fair to assist the increment the affordable loans and amount
                                            If r.Item(2) = 2 Then
                                                affLoans = affLoans + 1
                                                affLoanAmt = affLoanAmt + loanAmount
                                            End If
                                            'if record is subject to reporting add to the GE1M
                                            If r.Item(5) = 1 Then
                                                totalGE1m = totalGE1m + loanAmount
                                                countGE1m = countGE1m + 1
                                            End If
                                            'if the loan amount <= 100K add it to LE100K amounts and count
                                            If loanAmount <= 100 Then
                                                amtLE100K = amtLE100K + loanAmount
                                                countLE100K = countLE100K + 1
                                            End If
                                            'if the loan amount is between 100 and 250K add to the 100 to 250 count and amount
                                            If loanAmount > 100 And loanAmount <= 250 Then
                                                amtGT100K = amtGT100K + loanAmount
                                                countGT100K = countGT100K + 1
                                            End If
                                            'if loan amount is GT 250 add it to the GT 250 loans and amount
                                            If loanAmount > 250 Then
                                                amtGT250K = amtGT250K + loanAmount
                                                countGT250K = countGT250K + 1
                                            End If
                                            'add tract number to list if it does not exist already
                                            If lstTracts.Contains(r.Item(7) & " " & r.Item(3) & " " & r.Item(6) & " " & r.Item(4)) = False Then
                                                lstTracts.Add(r.Item(7) & " " & r.Item(3) & " " & r.Item(6) & " " & r.Item(4))
                                            End If

                                            rpt.lblNoSmFarm.Visible = False
                                        End If
                                    End If
                                End If
                            End If
                            ' With 10 SmallBus rows and 7 SmallFarm rows, the count reaches 18 of
                            ' 20 here, which is 90%.
                            computationCount = computationCount + 1
                            percentComplete = CInt(CSng(computationCount) / CSng(Me.numberToCompute) * 100)
                            If percentComplete > Me.highestPercentageReached Then
                                Me.highestPercentageReached = percentComplete
                                worker.ReportProgress(percentComplete)
                            End If
                        Next
                        If worker.CancellationPending Then
                            e.Cancel = True
                            Return Nothing
                        Else
                            If Not e.Cancel Then
                                'set the values in the sm farm table
                                rpt.txtSmFarmNumTracts.Text = Format(lstTracts.Count, numFormat)
                                rpt.txtSmFarmAffLoans.Text = Format(affLoans, numFormat)
                                rpt.txtSmFarmAffAmt.Text = Format(affLoanAmt, numFormat)
                                rpt.txtSmFarmAmtGE1m.Text = Format(totalGE1m, numFormat)
                                rpt.txtSmFarmAmtGT100K.Text = Format(amtGT100K, numFormat)
                                rpt.txtSmFarmAmtGT250K.Text = Format(amtGT250K, numFormat)
                                rpt.txtSmFarmAmtLE100K.Text = Format(amtLE100K, numFormat)
                                rpt.txtSmFarmGT100K.Text = Format(countGT100K, numFormat)
                                rpt.txtSmFarmGT250K.Text = Format(countGT250K, numFormat)
                                rpt.txtSmFarmLE100k.Text = Format(countLE100K, numFormat)
                                rpt.txtSmFarmNumGE1m.Text = Format(countGE1m, numFormat)
                                rpt.txtSmFarmAmount.Text = Format(totalLoanAmount, numFormat)
                                rpt.txtSmFarmNumLoans.Text = Format(totalLoans, numFormat)
                            End If
                        End If
                    End If
                End If

                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                Else
                    If Not e.Cancel Then
                        'set the community development data

                        'if row count = 0 then no record
                        If ds.Tables("CommDevLoan").Rows.Count > 0 Then
                            ' Only the first row is read. Columns 3, 2, 1 and 0 go to the
                            ' affordable amount, affordable loans, amount and number of loans
                            ' boxes, each converted with CInt.
                            rpt.txtCommDevAffAmt.Text = Format(CInt(ds.Tables("CommDevLoan").Rows(0).Item(3)), numFormat)
                            rpt.txtCommDevAffLoans.Text = Format(CInt(ds.Tables("CommDevLoan").Rows(0).Item(2)), numFormat)
                            rpt.txtCommDevAmount.Text = Format(CInt(ds.Tables("CommDevLoan").Rows(0).Item(1)), numFormat)
                            rpt.txtCommDevNumLoans.Text = Format(CInt(ds.Tables("CommDevLoan").Rows(0).Item(0)), numFormat)
                            rpt.lblNoCommDev.Visible = False
                        End If

                        ' Counted whether or not the table had a row, because numberToCompute
                        ' includes this step in every case.
                        computationCount = computationCount + 1
                        percentComplete = CInt(CSng(computationCount) / CSng(Me.numberToCompute) * 100)
                        If percentComplete > Me.highestPercentageReached Then
                            Me.highestPercentageReached = percentComplete
                            worker.ReportProgress(percentComplete)
                        End If
                    End If
                End If

                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                Else
                    If Not e.Cancel Then
                        'set the consortium data

                        'if row count = 0 then no record
                        If ds.Tables("Consortium").Rows.Count > 0 Then
                            ' Only the first row is used: column 1 is the amount and column 0 the
                            ' number of loans.
                            rpt.txtConsortAmount.Text = Format(CInt(ds.Tables("Consortium").Rows(0).Item(1)), numFormat)
                            rpt.txtConsortNumLoans.Text = Format(CInt(ds.Tables("Consortium").Rows(0).Item(0)), numFormat)
                            rpt.lblNoConsortium.Visible = False
                        End If

                        ' This is the last step. computationCount now equals numberToCompute, so
                        ' the bar reaches 100.
                        computationCount = computationCount + 1
                        percentComplete = CInt(CSng(computationCount) / CSng(Me.numberToCompute) * 100)
                        If percentComplete > Me.highestPercentageReached Then
                            Me.highestPercentageReached = percentComplete
                            worker.ReportProgress(percentComplete)
                        End If
                    End If
                End If
            End If
            ' Every path that set e.Cancel to True has already returned Nothing, so reaching this
            ' line means the report is filled.
            Return rpt
        End If
    End Function

    Private Sub btnCancelReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelReport.Click
        ' After the user confirms, this only requests a stop. The worker sees it at its next
        ' CancellationPending check, and RunWorkerCompleted then resets the controls.
        dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", "M E S S A G E", _
                        MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dl = Windows.Forms.DialogResult.Yes Then
            ' The Yes stored in dl also stops getReport from showing its own prompt for this stop.
            bgWorker.CancelAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, and the DataSet passed to RunWorkerAsync arrives as e.Argument.
    ''' </summary>
    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bgWorker.DoWork
        'do all the work for the report
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        e.Result = getReport(CType(e.Argument, DataSet), worker, e)
        ' Setting e.Cancel is what makes RunWorkerCompleted see e.Cancelled. This also covers a
        ' stop requested after getReport returned a finished report, in which case that report is
        ' not used.
        If worker.CancellationPending Then
            e.Cancel = True
        End If
    End Sub

    'progess changed event for the bgworker processing
    Private Sub bgWorker_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        ' Runs on the UI thread, so the controls can be set directly. The values are the rising
        ' percentages that getReport sends, up to 100.
        Me.prgReport.Value = e.ProgressPercentage
        Me.lblProgress.Text = e.ProgressPercentage.ToString + "%"
    End Sub

    'if cancelled, report the issue else generate the report
    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        'there was a cancellation during thread processing
        If e.Cancelled Then
            'display message 
            Dim dl As DialogResult
            ' This dl is a local that hides the form field of the same name, so the field is not
            ' changed here.
            dl = MessageBox.Show("The Report has been cancelled by the user." + Environment.NewLine + "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            'turn off the progress bar and cancel release
            Me.btnCancelReport.Visible = False
            Me.prgReport.Visible = False
            Me.prgReport.Value = 0
            Me.lblProgress.ResetText()
            Me.lblProgress.Visible = False
            Me.lblDesc.Visible = True
            'there was an error during thread processing
        ElseIf Not (e.Error Is Nothing) Then
            ' An exception thrown during DoWork, such as a failed CInt conversion, arrives here as
            ' e.Error. Result is not read in this branch, because reading it would rethrow.
            MessageBox.Show(String.Format("An error occurred: {0}", e.Error.Message))
            'turn off the progress bar and cancel release
            Me.btnCancelReport.Visible = False
            Me.prgReport.Visible = False
            Me.prgReport.Value = 0
            Me.lblProgress.ResetText()
            Me.lblProgress.Visible = False
            Me.lblDesc.Visible = True
        Else
            'no error or cancellation - drop out
            Dim rpt As New rptIRS
            ' Result is read only here, where the run was neither cancelled nor failed.
            rpt = CType(e.Result, rptIRS)
            If Me.isPreview Then
                ' ShowDialog blocks until the viewer is closed, and the viewer is disposed
                ' afterwards.
                Dim viewer As New frmReportViewer
                viewer.Text = rpt.Document.Name
                viewer.rpt = rpt
                viewer.ShowDialog()
                viewer.Dispose()
            ElseIf Me.isExport Then
                rpt.Document.Printer.PrinterName = ""
                ' Run must finish before the export, because the export writes rpt.Document, which
                ' Run fills with pages.
                rpt.Run()
                ' The name is IRSreport followed by a two-digit month, two-digit day, four-digit
                ' year, two-digit hour and two-digit minute, so two exports in the same minute get
                ' the same name.
                Dim fileName As String = "IRSreport" + _
                    Now.Month.ToString.PadLeft(2, "0") + _
                    Now.Day.ToString.PadLeft(2, "0") + _
                    CStr(Now.Year) + _
                    Now.Hour.ToString.PadLeft(2, "0") + _
                    Now.Minute.ToString.PadLeft(2, "0") + _
                    ".pdf"
                ' The path is built from the process's current directory, which can differ from
                ' the application's startup folder, and the folder is created below if it is
                ' missing.
                Dim filePath As String = Environment.CurrentDirectory + "/PDFReports/" + fileName
                ' Creates an exporter when the report does not already have one.
                If rpt.PdfExport1 Is Nothing Then
                    rpt.PdfExport1 = New PdfExport
                End If
                If Not Directory.Exists(Environment.CurrentDirectory + "/PDFReports") Then
                    Directory.CreateDirectory(Environment.CurrentDirectory + "/PDFReports")
                End If
                rpt.PdfExport1.Export(rpt.Document, filePath)
                Cursor.Current = Cursors.Arrow
                MessageBox.Show("Institution Register Summary report exported successfully." + Environment.NewLine + _
                                "The PDF file is located at" + Environment.NewLine + filePath, "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                rpt.Run()
                ' The print branch, taken when both isPreview and isExport are False.
                GrapeCity.ActiveReports.PrintExtension.Print(rpt.Document, False, False)
            End If
            ' Only the print path shows this message: export has already shown its own message,
            ' and preview showed the viewer.
            If Me.isPreview = False And Me.isExport = False Then
                MessageBox.Show("The Institution Register Summary Report has printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Restores the same controls as the cancel and error branches, so another run can be
            ' started.
            Me.btnCancelReport.Visible = False
            Me.prgReport.Visible = False
            Me.prgReport.Value = 0
            Me.lblProgress.Visible = False
            Me.lblProgress.ResetText()
            Me.lblDesc.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Declares the Win32 SetDefaultPrinter function from winspool.drv, which returns True on
    ''' success. Auto lets the runtime choose between the ANSI and Unicode entry points.
    ''' </summary>
    Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" (
  ByVal name As String) As Boolean
End Class
