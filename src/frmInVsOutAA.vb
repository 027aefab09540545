' Lets the user choose loan record types, checks that usable assessment areas exist, then builds
' one inside-versus-outside assessment area report per chosen type on a BackgroundWorker and
' either previews or prints them. Load hands the type list to frmRecordType, btnSelect shows that
' picker, and the label it updates turns the Print and Preview buttons on or off. Print and
' Preview validate the assessment area data, set isPreview, numberToCompute and
' highestPercentageReached, then start bgWorker with the selected types. DoWork calls report,
' which calls generateReport once per type and shares the progress counters with it.
' RunWorkerCompleted then shows or prints the results on the UI thread.
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Data.SqlServerCe
Imports COMMON
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class frmInVsOutAA

  ''' <summary>
  ''' Names of the loan types offered for selection, filled in Load and handed to frmRecordType as
  ''' its list.
  ''' </summary>
  Private recordTypes As New List(Of String)
  ''' <summary>
  ''' Total number of progress steps for the current run and the divisor for every percentage; it
  ''' must be set before RunWorkerAsync is called.
  ''' </summary>
  Private numberToCompute As Integer = 0
  ''' <summary>
  ''' Highest percentage already sent to ReportProgress, so the bar never repeats or moves backward;
  ''' reset to 0 at the start of each run.
  ''' </summary>
  Private highestPercentageReached As Integer = 0
  ''' <summary>
  ''' Records which button started the run; RunWorkerCompleted reads it to choose between the viewer
  ''' and the printer.
  ''' </summary>
  Dim isPreview As Boolean = False
  Private dl As DialogResult

  ''' <summary>
  ''' Win32 call that makes the named printer the system default and returns True on success; Auto
  ''' picks the ANSI or Unicode entry point for the platform.
  ''' </summary>
  Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" (ByVal name As String) As Boolean

  ''' <summary>
  ''' Restores the main panel hidden in Load and disposes both this form and the shared
  ''' frmRecordType instance, so the next open starts with a fresh picker.
  ''' </summary>
  Private Sub frmInVsOutAA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    frmMain.panelMain.Visible = True
    Me.Dispose()
    frmRecordType.Dispose()
  End Sub

  ''' <summary>
  ''' Hides the main panel while this form is open; only the closing and Cancel handlers show it
  ''' again.
  ''' </summary>
  Private Sub frmInVsOutAA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    'Disable the main form
    frmMain.panelMain.Visible = False

    'Description of report
    Me.lblDesc.Text = "This report calculates the number and amount, and their respective" + _
                      Environment.NewLine + "percentages, of loans that are inside your defined assessment area(s)" + _
                      Environment.NewLine + "versus the loans outside of those area(s).  The reports can be produced for" + _
                      Environment.NewLine + "each type of loan for which data has been entered.  Loans inside the" + _
                      Environment.NewLine + "assessment area(s) are counted in the Inside column of this report.  Those" + _
                      Environment.NewLine + "loans outside of the assessment area(s) are counted in the Outside column." + _
                      Environment.NewLine + Environment.NewLine + "For those institutions with multiple assessment areas, the number and" + _
                      Environment.NewLine + "amount of loans within each assessment area are combined for this report." + _
                      Environment.NewLine + Environment.NewLine + "This report has been designed to assist you in measuring lending activity" + _
                      Environment.NewLine + "under the performance criteria of the Lending Test in the CRA regulation."
    'Set up the record type list
    recordTypes.Add("Small Business")
    ' Eight types in all; btnSelect_Click treats a count of 8 as "all selected", so that number
    ' must change if this list changes.
    recordTypes.Add("Small Farm")
    recordTypes.Add("Other Lines/Loans for Small Business")
    recordTypes.Add("Motor Vehicle")
    recordTypes.Add("Credit Card")
    recordTypes.Add("Other Secured Consumer")
    recordTypes.Add("Other Unsecured Consumer")
    recordTypes.Add("Other Miscellaneous Loan Data")


    'Assign the list for the form frmRecordType
    frmRecordType.RecordType = recordTypes

  End Sub

  ''' <summary>
  ''' Shows the picker modally; the label is updated only when the dialog ends with OK.
  ''' </summary>
  Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
    'Configure form title
    frmRecordType.Text = "Select Micro Data Loan Type(s)"
    'Show the frmRecordType listing

    frmRecordType.ShowDialog()

    If frmRecordType.DialogResult = Windows.Forms.DialogResult.OK Then

      ' 8 is the size of recordTypes, so every type was picked.
      If frmRecordType.SelectedType.Count = 8 Then
        Me.lblSelected.Text = "<ALL SELECTED>"
      ElseIf frmRecordType.SelectedType.Count = 0 Then
        Me.lblSelected.Text = "<NONE SELECTED>"
      Else
        ' For example, three picks give "3 SELECTED"; setting the text raises
        ' lblSelected_TextChanged, which enables or disables the buttons.
        Me.lblSelected.Text = CInt(frmRecordType.SelectedType.Count) & " SELECTED"
      End If
      ' Only a notice; the Preview button itself is disabled in lblSelected_TextChanged.
      If frmRecordType.SelectedType.Count > 1 Then
        MessageBox.Show("'Preview' is disabled when you select more than one record type.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End If

    End If
  End Sub
  ''' <summary>
  ''' Print path: validates the assessment areas and starts the worker for every selected type; the
  ''' clicks are ignored while a run is busy, because RunWorkerAsync throws if the worker is already
  ''' running.
  ''' </summary>
  Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

    If Me.bgWorker.IsBusy <> True Then
      'Create a local variable
      Dim dsCheck As New DataSet
      Dim dsReports As New DataSet

      Dim report As New classReport

      ' Set before the worker starts so that the completion handler prints instead of previewing.
      isPreview = False

      'Check to see that there is at least one assessment area.
      dsCheck = report.getCompleteAAData
      ' Checks run in order: no assessment area at all, then no complete one, then a military one.
      ' Each failure closes this form through btnCancel_Click.
      If report.getAllAAData.Tables(0).Rows.Count = 0 Then
        MessageBox.Show("There must be at least one assessment area to run this report." & Environment.NewLine & "There is no assessment area for this submission.  Click OK" & Environment.NewLine & "to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Call btnCancel_Click(sender, e)
        Exit Sub
      ElseIf dsCheck.Tables(0).Rows.Count = 0 Then
        MessageBox.Show("There must be at least one complete and error free assessment area to" & Environment.NewLine & "run this report.  Update the assessment area that is incomplete or" & Environment.NewLine & "contains error(s) in order to run this report." & Environment.NewLine & "Click OK to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Call btnCancel_Click(sender, e)
        Exit Sub
      ElseIf dsCheck.Tables(0).Rows(0).Item(3) = "2" Then
        MessageBox.Show("The Assessment Area has been designated as a military personnel" & Environment.NewLine & "assessment area.  This report cannot be printed.  Click OK to return to the" & Environment.NewLine & "Front Page", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Call btnCancel_Click(sender, e)
        Exit Sub
      End If

      'Compute the number of steps being taken
      numberToCompute = 1 + (frmRecordType.SelectedType.Count * 2)
      highestPercentageReached = 0

      'Call the Background Worker process
      bgWorker.RunWorkerAsync(frmRecordType.SelectedType)

    End If
  End Sub


  ''' <summary>
  ''' Preview path: shows the progress bar and the cancel button before validating, and unlike Print
  ''' it checks for loan data before starting.
  ''' </summary>
  Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
    If Me.bgWorker.IsBusy <> True Then
      'Progress bar
      Label2.Visible = False
      lblDesc.Visible = False
      prgReport.Visible = True
      btnCancelReport.Visible = True

      ' Read by RunWorkerCompleted to open each report in the viewer.
      isPreview = True

      'Create a local variable
      Dim dsCheck As New DataSet
      Dim dsReports As New DataSet
      Dim report As New classReport

      'Check to see that there is at least one assessment area.
      dsCheck = report.getCompleteAAData
      If report.getAllAAData.Tables(0).Rows.Count = 0 Then
        MessageBox.Show("There must be at least one assessment area to run this report." & Environment.NewLine & "There is no assessment area for this submission.  Click OK" & Environment.NewLine & "to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Call btnCancel_Click(sender, e)
        Exit Sub
      ElseIf dsCheck.Tables(0).Rows.Count = 0 Then
        MessageBox.Show("There must be at least one complete and error free assessment area to" & Environment.NewLine & "run this report.  Update the assessment area that is incomplete or" & Environment.NewLine & "contains error(s) in order to run this report." & Environment.NewLine & "Click OK to return to the Front Page.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Call btnCancel_Click(sender, e)
        Exit Sub
      ElseIf dsCheck.Tables(0).Rows(0).Item(3) = "2" Then
        MessageBox.Show("The Assessment Area has been designated as a military personnel" & Environment.NewLine & "assessment area.  This report cannot be printed.  Click OK to return to the" & Environment.NewLine & "Front Page", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Call btnCancel_Click(sender, e)
        Exit Sub
      End If

      'Check to see if there is data for the selected record type
      If report.getLoanCount(frmRecordType.SelectedType.Item(0)) > 0 Then
        'Compute the number of steps being taken
        numberToCompute = 3
        highestPercentageReached = 0

        'Call the Background Worker process
        Me.bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
      Else
        ' No loans of this type, so the description view is restored and no run starts.
        MessageBox.Show("There are no records for the selected loan type(s).  The report was" & Environment.NewLine & "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        btnCancelReport.Visible = False
        prgReport.Visible = False
        Label2.Visible = True
        lblDesc.Visible = True
      End If


    End If

  End Sub
  Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
    ' If the chosen printer is not already the default, it is made the Windows default. The return
    ' value is ignored, and a TypeLoadException from the native call is swallowed.
    If printSetup.ShowDialog() = DialogResult.OK Then
      If printSetup.PrinterSettings.IsDefaultPrinter <> True Then
        Dim printerName As String
        printerName = printSetup.PrinterSettings.PrinterName
        Try : SetDefaultPrinter(printerName) : Catch ex As TypeLoadException : End Try
      End If
    End If
  End Sub

  ''' <summary>
  ''' Also called by the validation failures in Print and Preview; it restores the main panel and
  ''' disposes both forms.
  ''' </summary>
  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    'Closes the Assessment Area form
    frmMain.panelMain.Visible = True
    frmRecordType.Dispose()
    Me.Dispose()
  End Sub

  Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    ' Opens the topic inside CRADES.chm from the application's startup folder.
    Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Inside_Outside_Assessment_Area_Report.htm")
  End Sub

  ''' <summary>
  ''' "&lt;NONE SELECTED&gt;" disables both buttons and any other text enables both. More than one
  ''' selected type then turns Preview off again. This reads frmRecordType.SelectedType, so the
  ''' selection must be stored before the label changes.
  ''' </summary>
  Private Sub lblSelected_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSelected.TextChanged
    'Disable the print/preview buttons if there isn't a selected loan type
    If Me.lblSelected.Text <> "<NONE SELECTED>" Then
      Me.btnPrint.Enabled = True
      Me.btnPreview.Enabled = True
    Else
      Me.btnPrint.Enabled = False
      Me.btnPreview.Enabled = False
    End If

    If frmRecordType.SelectedType.Count > 1 Then
      'Disable preview
      Me.btnPreview.Enabled = False
    End If
  End Sub
  ''' <summary>
  ''' Runs on the worker thread. It counts one progress step, reads the complete assessment area
  ''' data once and shares it across all types. It returns the built reports, skipping types for
  ''' which generateReport returned Nothing, or Nothing if cancelled.
  ''' </summary>
  Private Function report(ByVal reportTypes As List(Of String), ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As List(Of rptInVsOutAA)
    'Declare the datasets necessary
    Dim dsAA As New DataSet
    Dim reportData As New classReport
    Dim reportList As New List(Of rptInVsOutAA)
    ' Step counter passed ByRef into generateReport, so the steps add up across all types.
    Dim x As Integer = 0 ' Counter for processing
    Dim percentComplete As Integer

    ' Cancellation is polled here and between types; once it is seen, e.Cancel is set and Nothing
    ' is returned.
    If worker.CancellationPending = True Then
      e.Cancel = True
      Return Nothing
    Else 'The user did not cancel
      If Not e.Cancel Then
        x = x + 1
        percentComplete = CInt(Math.Round(CSng(x) / CSng(numberToCompute) * 100))
        If percentComplete > highestPercentageReached Then
          highestPercentageReached = percentComplete
          worker.ReportProgress(percentComplete)
        End If
        'Read in the needed data from the submission
        dsAA = reportData.getCompleteAAData

        For i = 0 To reportTypes.Count - 1 'Go through each report type
          'Check for a pending cancellation
          If worker.CancellationPending = True Then
            e.Cancel = True
            Return Nothing
          Else 'The user did not cancel
            If Not e.Cancel Then
              'Generate the report
              Dim myReport As New rptInVsOutAA
              'Pass the dataset to be used
              myReport = generateReport(reportTypes.Item(i), dsAA, x, percentComplete, bgWorker, e)
              ' Nothing means there was no data table for the type or the run was cancelled.
              If myReport IsNot Nothing Then
                reportList.Add(myReport)
              End If
            End If
          End If
        Next
      End If
      ' May be empty if no type produced a report.
      Return reportList
    End If

  End Function
  ''' <summary>
  ''' Builds one report for a type. It fills the header from the submission transmittal, tallies the
  ''' rows from getInVsOutData into inside and outside counts and amounts, computes rounded shares
  ''' and binds a one-row table. It counts two progress steps.
  ''' </summary>
  Private Function generateReport(ByVal reportType As String, ByVal dsAA As DataSet, ByRef x As Integer, ByRef percentComplete As Integer, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As rptInVsOutAA

    Dim myReport As New rptInVsOutAA
    Dim report As New classReport
    Dim dtInVsOut As New DataTable
    Dim dtFinal As New DataTable

    Dim numLoansIn As Integer = 0
    Dim amtLoansIn As Integer = 0
    Dim numLoansOut As Integer = 0
    Dim amtLoansOut As Integer = 0
    Dim numLoanTotal As Integer = 0
    Dim amtLoanTotal As Integer = 0

    Dim numPercIn As Double = 0
    Dim amtPercIn As Double = 0
    Dim numPercOut As Double = 0
    Dim amtPercOut As Double = 0
    Dim numPercTotal As Double = 0
    Dim amtPercTotal As Double = 0

    ' Columns are added without a type, so they hold strings. Their order must match the argument
    ' order of Rows.Add below.
    dtFinal.Columns.Add("NumIn")
    dtFinal.Columns.Add("AmtIn")
    dtFinal.Columns.Add("NumOut")
    dtFinal.Columns.Add("AmtOut")
    dtFinal.Columns.Add("TotalNum")
    dtFinal.Columns.Add("TotalAmt")
    dtFinal.Columns.Add("NumInPerc")
    dtFinal.Columns.Add("AmtInPerc")
    dtFinal.Columns.Add("NumOutPerc")
    dtFinal.Columns.Add("AmtOutPerc")
    dtFinal.Columns.Add("TotalNumPerc")
    dtFinal.Columns.Add("TotalAmtPerc")

    If worker.CancellationPending = True Then
      e.Cancel = True
      Return Nothing
    Else 'The user did not cancel
      If Not e.Cancel Then

        'Biz logic
        x = x + 1
        percentComplete = CInt(Math.Round(CSng(x) / CSng(numberToCompute) * 100))
        If percentComplete > highestPercentageReached Then
          highestPercentageReached = percentComplete
          worker.ReportProgress(percentComplete)
        End If

        'Report Header
        Dim agencyString As String
        'Agency name
        Select Case classDESApp.submission.Transmittal.agencyCode
          Case 1
            agencyString = "OCC"
          Case 2
            agencyString = "FRS"
          Case 3
            agencyString = "FDIC"
          Case 4
            agencyString = "OTS"
          Case Else
            agencyString = "Invalid Agency Code"
        End Select
        myReport.lblAddress.Text = classDESApp.submission.Transmittal.streetAddress
        myReport.lblAgency.Text = agencyString
        myReport.lblCityStateZip.Text = classDESApp.submission.Transmittal.city & ", " & classDESApp.submission.Transmittal.state & "  " & classDESApp.submission.Transmittal.zipCode
        ' Date and time are taken when the report is built on the worker, not when it prints.
        myReport.lblDate.Text = Now.ToShortDateString
        myReport.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & "Distribution of Loans Inside Versus Outside the Assessment Area(s)" & Environment.NewLine & reportType
        myReport.lblName.Text = classDESApp.submission.Transmittal.institutionName
        myReport.lblRID.Text = classDESApp.submission.Transmittal.RID
        myReport.lblTime.Text = Now.ToShortTimeString
        myReport.lblYear.Text = classDESApp.submission.Transmittal.year

        'Get the raw data for reporting
        If worker.CancellationPending = True Then
          e.Cancel = True
          Return Nothing
        Else 'The user did not cancel
          If Not e.Cancel Then
            dtInVsOut = report.getInVsOutData(dsAA, reportType)
          End If
          ' With no table, no report exists for this type and it is left out of the list.
          If dtInVsOut Is Nothing Then
            Return Nothing
          Else
            ' Columns are read by position: 4 is the amount or "NA", and 5 is the location. Any
            ' value other than exactly "In" counts as outside.
            For Each row As DataRow In dtInVsOut.Rows
              'Check for a pending cancellation
              If worker.CancellationPending = True Then
                e.Cancel = True
                Return Nothing
              Else 'The user did not cancel
                If Not e.Cancel Then

                  Dim amount As Integer
                  'Can't cast "NA" to a long, so catch it and just give 
                  'it a value of 0
                  If row(4) = "NA" Then
                    amount = 0
                  Else
                    amount = row(4)
                  End If
                  If row(5) = "In" Then
                    numLoansIn = numLoansIn + 1
                    amtLoansIn = amtLoansIn + amount
                    numLoanTotal = numLoanTotal + 1
                    amtLoanTotal = amtLoanTotal + amount
                  Else
                    numLoansOut = numLoansOut + 1
                    amtLoansOut = amtLoansOut + amount
                    numLoanTotal = numLoanTotal + 1
                    amtLoanTotal = amtLoanTotal + amount
                  End If
                End If
              End If
            Next row

            'Done reading the raw data, now compute the percentages
            If worker.CancellationPending = True Then
              e.Cancel = True
              Return Nothing
            Else 'The user did not cancel
              If Not e.Cancel Then
                ' Shares are fractions from 0 to 1, not times 100, and are rounded to two places.
                ' For example, 1 of 3 loans gives 0.33 inside and 0.67 outside.
                If Not numLoanTotal = 0 Then 'Avoids division by zero bug
                  numPercIn = CDbl(numLoansIn) / CDbl(numLoanTotal)
                  numPercOut = CDbl(numLoansOut) / CDbl(numLoanTotal)
                  numPercIn = Math.Round(numPercIn, 2)
                  numPercOut = Math.Round(numPercOut, 2)
                Else
                  numPercIn = 0
                  numPercOut = 0
                End If

                ' With the amounts above, 100/150 rounds to 0.67 and 50/150 to 0.33. A zero total
                ' leaves both shares at 0.
                If Not amtLoanTotal = 0 Then 'Avoids division by zero bug
                  amtPercIn = CDbl(amtLoansIn) / CDbl(amtLoanTotal)
                  amtPercOut = CDbl(amtLoansOut) / CDbl(amtLoanTotal)
                  amtPercIn = Math.Round(amtPercIn, 2)
                  amtPercOut = Math.Round(amtPercOut, 2)
                Else
                  amtPercIn = 0
                  amtPercOut = 0
                End If

                ' Totals are sums of the rounded shares, so they are 1 when there is data and 0
                ' when the total was zero.
                numPercTotal = numPercIn + numPercOut
                amtPercTotal = amtPercIn + amtPercOut

                ' The single data row, with values in the same order as the columns added above.
                dtFinal.Rows.Add(numLoansIn, amtLoansIn, numLoansOut, amtLoansOut, numLoanTotal, amtLoanTotal, numPercIn, amtPercIn, numPercOut, amtPercOut, numPercTotal, amtPercTotal)

                ' Page limit taken from the number of complete assessment area rows.
                myReport.MaxPages = dsAA.Tables(0).Rows.Count
                myReport.DataSource = dtFinal
                myReport.DataMember = dtFinal.TableName
              End If

              'Another step complete
              x = x + 1
              percentComplete = CInt(Math.Round(CSng(x) / CSng(numberToCompute) * 100))
              If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
              End If

              Return myReport
            End If
          End If
        End If
      Else
        Return Nothing
      End If
    End If

  End Function

  ''' <summary>
  ''' Only requests cancellation; the worker stops at its next CancellationPending check.
  ''' </summary>
  Private Sub btnCancelReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelReport.Click
    bgWorker.CancelAsync()
  End Sub

  ''' <summary>
  ''' Runs on a thread-pool thread. Setting e.Cancel afterward makes a late cancel request still
  ''' count as cancelled, even if report finished its work.
  ''' </summary>
  Private Sub bgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
    Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

    e.Result = report(e.Argument, worker, e)

    If worker.CancellationPending = True Then
      e.Cancel = True
    End If
  End Sub


  ''' <summary>
  ''' Raised on the UI thread, so the bar can be updated directly.
  ''' </summary>
  Private Sub bgWorker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
    prgReport.Value = e.ProgressPercentage
  End Sub

  ''' <summary>
  ''' Runs on the UI thread and handles three outcomes: cancelled, error, or success. Each one
  ''' restores the description view. e.Result is read only in the success branch.
  ''' </summary>
  Private Sub bgWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
    Cursor.Current = Cursors.WaitCursor
    If e.Cancelled Then
      MessageBox.Show("The Report has been cancelled by the user." & Environment.NewLine & "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
      btnCancelReport.Visible = False
      prgReport.Visible = False
      Label2.Visible = True
      lblDesc.Visible = True
    ElseIf Not (e.Error Is Nothing) Then
      MessageBox.Show(String.Format("An error occurred: {0}", e.Error.Message))
      btnCancelReport.Visible = False
      prgReport.Visible = False
      Label2.Visible = True
      lblDesc.Visible = True
    Else
      'Check to see if there is any data for the report(s) selected/printed
      Dim noData As Boolean = True
      Dim reportList As New List(Of rptInVsOutAA)
      reportList = CType(e.Result, List(Of rptInVsOutAA))
      ' Preview opens each report modally in turn. Print runs each report and sends it to the
      ' printer with both print flags False.
      For Each myReport In reportList
        If isPreview Then
          'Make sure the report object actually has a report created for it
          If myReport IsNot Nothing Then
            Dim frmRpt As New COMMON.frmReportViewer
            ' The viewer title is taken from the report document's name.
            frmRpt.Text = myReport.Document.Name
            frmRpt.rpt = CType(myReport, rptInVsOutAA)
            frmRpt.ShowDialog()
            frmRpt.Dispose()
          Else
            MessageBox.Show("There are no records for the selected loan type(s).  The report was" & Environment.NewLine & "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
          End If
        Else
          'Make sure the report object actually has a report created for it
          If myReport IsNot Nothing Then
            ' Run lays out the pages so that Document has content to print.
            myReport.Run()
            GrapeCity.ActiveReports.PrintExtension.Print(myReport.Document, False, False)
            ' Marks that at least one report printed, which decides the final message.
            noData = False
          End If
        End If
      Next
      If Not isPreview Then
        If noData = True Then
          MessageBox.Show("There are no records for the selected loan type(s).  The report was" & Environment.NewLine & "cancelled.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
          MessageBox.Show("The Report(s) have printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
      End If
      ' Hides the progress controls and shows the description again so another run can start.
      btnCancelReport.Visible = False
      prgReport.Visible = False
      Label2.Visible = True
      lblDesc.Visible = True
    End If
  End Sub

End Class
