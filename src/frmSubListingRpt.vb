Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports.Viewer.Win
Imports GrapeCity.ActiveReports.SectionReportModel
Imports COMMON

''' <summary>
''' Dialog that lets the user pick record types and then prints or previews one Submission Listing
''' report per type. The reports are built on bgWorker with progress and cancellation.
''' </summary>
Public Class frmSubListingRpt

#Region "Private Members"

    ''' <summary>
    ''' Filled in frmSubListingRpt_Load and handed to frmRecordType as the choices offered.
    ''' </summary>
    Private recordTypes As New List(Of String)
    ''' <summary>
    ''' This is the progress denominator, not a page count. It must equal the number of times x is
    ''' incremented, or the bar stops short of 100 or passes it.
    ''' </summary>
    Private numberToCompute As Integer = 0 'number of pages of the report
    ''' <summary>
    ''' ReportProgress is called only when the rounded percentage rises, so the bar never moves
    ''' backwards and equal values are not reported twice. It is reset before each run.
    ''' </summary>
    Private highestPercentageReached As Integer = 0 'maximum % complete
    ''' <summary>
    ''' Read in RunWorkerCompleted to choose between showing the viewer and printing directly.
    ''' </summary>
    Private isPreview As Boolean = False
    Dim dl As DialogResult

    ''' <summary>
    ''' Auto lets the runtime pick the ANSI or Unicode entry point of SetDefaultPrinter to match the
    ''' string marshaling.
    ''' </summary>
    Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" (ByVal name As String) As Boolean

#End Region

    Private Sub frmSubListingRpt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If bgWorker.IsBusy AndAlso bgWorker.WorkerSupportsCancellation Then
            bgWorker.CancelAsync()
        End If
        ' Undoes the hiding done in frmSubListingRpt_Load.
        frmMain.panelMain.Visible = True
        MyBase.Dispose()
        ' Disposing the default instance of frmRecordType drops the current selection, so the next
        ' use creates a fresh instance.
        frmRecordType.Dispose()
    End Sub

    Private Sub frmSubListingRpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main panel stays hidden while this dialog is open and is shown again in FormClosing.
        frmMain.panelMain.Visible = False
        txtDesc.Text = "This report produces the composite records that will be" & Environment.NewLine & _
        "created during the export to the Federal Reserve Board." & Environment.NewLine & Environment.NewLine & _
        "The time required to generate this report may vary depending" & Environment.NewLine & _
        "upon the size of your submission.  If you do not want to" & Environment.NewLine & _
        "generate this report, click on the Cancel button to return to" & Environment.NewLine & _
        "the Front Page." & Environment.NewLine & Environment.NewLine & _
        "To view a sample of this report and/or for additional" & Environment.NewLine & _
        "information, click on the Help button."

        ' Branch submissions omit Assessment Area.
        If classDESApp.blnBranch Then
            recordTypes.Add("Small Business")
            recordTypes.Add("Small Farm")
            recordTypes.Add("Community Development Composite")
            recordTypes.Add("Consortium/Third Party Composite")
        Else
            recordTypes.Add("Small Business")
            recordTypes.Add("Small Farm")
            recordTypes.Add("Community Development Composite")
            recordTypes.Add("Consortium/Third Party Composite")
            recordTypes.Add("Assessment Area")
        End If

        ' The selection dialog offers exactly this list. The strings must match the Case labels in
        ' generateReport and the Consortium test in generateCDReport.
        frmRecordType.RecordType = recordTypes
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        frmRecordType.ShowDialog()

        If frmRecordType.DialogResult = Windows.Forms.DialogResult.OK Then
            ' All are selected when the count is that of the list built in Load, branch or not.
            If frmRecordType.SelectedType.Count = recordTypes.Count Then
                lblSelected.Text = "<ALL SELECTED>"
            ElseIf frmRecordType.SelectedType.Count = 0 Then
                lblSelected.Text = "<NONE SELECTED>"
            Else
                lblSelected.Text = frmRecordType.SelectedType.Count & " SELECTED"
            End If

            If frmRecordType.SelectedType.Count > 1 Then
                MessageBox.Show("'Preview' is disabled when you select more than one record type.", "M E S S A G E", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' RunWorkerAsync throws if the worker is already running, so a second click during a run
        ' is ignored.
        If bgWorker.IsBusy Then
            Return
        End If

        'Set display options on our UI
        Label2.Visible = False
        txtDesc.Visible = False
        prgReport.Visible = True
        btnCancelReport.Visible = True

        ' Progress steps are one before the loop plus two per record type, one inside the
        ' generator and one after it. For example, 3 types give 7 steps of about 14%, and 2 types
        ' give 5 steps of 20%.
        numberToCompute = 1 + (2 * frmRecordType.SelectedType.Count)

        highestPercentageReached = 0
        isPreview = False
        ' The worker reads the selection list on its own thread while the report is built.
        bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click

        If bgWorker.IsBusy Then
            Return
        End If

        'Set display options on our UI
        Label2.Visible = False
        txtDesc.Visible = False
        prgReport.Visible = True
        btnCancelReport.Visible = True

        ' Preview runs with one record type, so 1 + 2 * 1 = 3 steps, reported as 33%, 67% and
        ' 100%.
        numberToCompute = 3
        highestPercentageReached = 0
        isPreview = True
        bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
    End Sub

    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        If printSetup.ShowDialog = Windows.Forms.DialogResult.OK Then
            If printSetup.PrinterSettings.IsDefaultPrinter = False Then
                Dim name As String = printSetup.PrinterSettings.PrinterName
                ' Print is called without a dialog, so the printer picked here takes effect only
                ' by becoming the user's system-wide default. The dialog's own settings are not
                ' passed to the reports.
                Try : SetDefaultPrinter(name) : Catch ex As TypeLoadException : End Try
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Same disposal as in FormClosing, so the selection does not carry over to the next time
        ' this dialog opens.
        If bgWorker.IsBusy AndAlso bgWorker.WorkerSupportsCancellation Then
            bgWorker.CancelAsync()
        End If
        frmMain.panelMain.Visible = True
        frmRecordType.Dispose()
        MyBase.Dispose()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' The help file is looked up in the application's startup folder, and the topic is a page
        ' path inside it.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Submission_Listing_Report.htm")
    End Sub

    ''' <summary>
    ''' Print and Preview enablement is driven by this label's text, so every selection change must
    ''' go through lblSelected.Text.
    ''' </summary>
    Private Sub lblSelected_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSelected.TextChanged
        If Not lblSelected.Text = "<NONE SELECTED>" Then
            btnPrint.Enabled = True
            btnPreview.Enabled = True
        Else
            btnPrint.Enabled = False
            btnPreview.Enabled = False
        End If
        ' This test comes after the enable above, so a selection of more than one type always
        ' leaves Preview off.
        If frmRecordType.SelectedType.Count > 1 Then
            btnPreview.Enabled = False
        End If
    End Sub

    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        e.Result = generateReport(CType(e.Argument, List(Of String)), worker, e)

        ' A cancel that arrives after generateReport's last check would otherwise complete as
        ' success. Setting e.Cancel makes RunWorkerCompleted see Cancelled and not touch the
        ' result.
        If worker.CancellationPending Then
            e.Cancel = True
        End If
    End Sub

    ' This event handler updates the progress bar
    Private Sub bgWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        ' Runs on the UI thread. Values stay within 0 to 100 because x never exceeds
        ' numberToCompute.
        prgReport.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Cancelled and Error must be tested before e.Result is read, because
    ''' reading Result in either case throws.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        If Me.IsDisposed Then
            Return
        End If
        ' First, handle the case where the user canceled the operation.
        If (e.Cancelled) Then
            MessageBox.Show("The Report has been cancelled by the user." + Environment.NewLine + "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label2.Visible = True
            txtDesc.Visible = True
        ElseIf (Not (e.Error) Is Nothing) Then
            ' Next, handle the case where an exception was thrown.
            MessageBox.Show(String.Format("An error occurred: {0}", e.Error.Message))
            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label2.Visible = True
            txtDesc.Visible = True
        Else
            ' Printing runs on the UI thread and blocks it, so the wait cursor shows until the
            ' loop ends.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim report As New List(Of Object)
            ' e.Result is Nothing only when generateReport returned early.
            report = CType(e.Result, List(Of Object))
            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label2.Visible = True
            txtDesc.Visible = True
            'Show the report viewer
            If report IsNot Nothing Then

                'if previewing
                'show the report viewer for each section report
                'else print without the print dialog
                For r As Integer = 0 To report.Count - 1

                    ' Preview is turned off in lblSelected_TextChanged whenever more than one type
                    ' is selected. The list then holds a single report, and index 0 is that
                    ' report.
                    If isPreview = True Then
                        Dim rptViewer As New frmReportViewer
                        rptViewer.Text = report(0).Document.Name 'report Name
                        ' *** Submission Listing report is not an exception *** 
                        rptViewer.rpt = CType(report(0), GrapeCity.ActiveReports.SectionReport) 'The section report, so that CTRL-P works. 
                        rptViewer.ShowDialog()
                        rptViewer.Dispose()
                        'Normally ShowDialog returns something like _
                        ' Windows.Forms.DialogResult.OK when a _
                        ' button like OK, Yes, Abort, Cancel etc _
                        ' is clicked within a form. In our _
                        ' example, ReportViewerForm don't have _
                        ' any button. So we simply use _
                        ' ShowDialog to hold the Form on the _
                        ' screen. The rest of the codes in the _
                        ' calling function will not be executed _
                        ' until the form is closed.
                    Else
                        Dim rpt As New GrapeCity.ActiveReports.SectionReport
                        rpt = report(r)
                        rpt.Run()
                        ' The document exists only after Run, so Run must come before Print. Print
                        ' is called without a print dialog.
                        GrapeCity.ActiveReports.PrintExtension.Print(rpt.Document, False, False)
                    End If
                Next
                If Not isPreview Then
                    MessageBox.Show("The Submission Listing Report(s) have printed successfully.", "M E S S A G E", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("An error occurred in creating the Submission Listing Report(s).  Please check your data and try again.", "W A R N I N G", _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It returns one report per selected type in selection order, or
    ''' Nothing when a cancel is seen before the loop. A generator that returns Nothing adds no
    ''' entry to the list.
    ''' </summary>
    Private Function generateReport(ByVal selItem As List(Of String), ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As List(Of Object)

        'Create the return object
        Dim report As New Object
        Dim reports As New List(Of Object)
        'progress indictor. we want the counter to work for each loop and
        'we want to keep track of the percentage of records processed each pass
        Dim x As Integer = 0
        Dim percentComplete As Integer = 0

        'based on user selected record types generate the appropriate report
        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else
            If Not e.Cancel Then
                'increment our progress
                x += 1
                ' x counts finished steps. For example, with numberToCompute = 3, x = 1 gives
                ' CInt(33.3) = 33 and x = 2 gives CInt(66.7) = 67.
                percentComplete = CInt(CSng(x) / CSng(numberToCompute) * 100)
                If percentComplete > highestPercentageReached Then
                    highestPercentageReached = percentComplete
                    'Update percent complete in our interface
                    worker.ReportProgress(percentComplete)
                End If

                For i As Integer = 0 To selItem.Count - 1
                    If worker.CancellationPending Then
                        e.Cancel = True
                        Return Nothing
                    End If
                    If Not e.Cancel Then
                        ' These labels must match the strings added in frmSubListingRpt_Load.
                        ' Small Business and Small Farm reach the loan report through Case Else.
                        Select Case selItem(i)
                            Case "Assessment Area"
                                'generate the report
                                report = generateAAReport(worker, e, x, percentComplete)
                            Case "Community Development Composite", "Consortium/Third Party Composite"
                                'generate the report
                                report = generateCDReport(selItem(i), worker, e, x, percentComplete)
                            Case Else
                                'generate the report
                                report = generateLoanReport(selItem(i), worker, e, x, percentComplete)
                        End Select
                        ' Generators return Nothing only on their cancel paths, and the loop's own
                        ' cancel check then stops the loop.
                        If report IsNot Nothing Then
                            'add the reports to the list
                            reports.Add(report)
                        End If
                        'increment our progress
                        x += 1
                        percentComplete = CInt(CSng(x) / CSng(numberToCompute) * 100)
                        'Update our percent complete
                        'Only if we're higher than the last time we reported our progress
                        If percentComplete > highestPercentageReached Then
                            highestPercentageReached = percentComplete
                            'Update percent complete in our interface
                            worker.ReportProgress(percentComplete)
                        End If
                    End If
                Next
            End If
            Return reports
        End If
    End Function

    ''' <summary>
    ''' Builds the Assessment Area report. It returns Nothing if a cancel is seen, otherwise the
    ''' report with header labels set. x and percentComplete are ByRef so the step taken here counts
    ''' in generateReport's progress.
    ''' </summary>
    Private Function generateAAReport(ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs, ByRef x As Integer, ByRef percentComplete As Integer) As rptAASubListing

        Dim aaReport As New rptAASubListing
        Dim reportData As New classReport
        Dim data As New DataSet

        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else
            If Not e.Cancel Then
                Dim agencyName As String
                ' Codes 1 to 4 map to agency names. Any other code prints "Invalid Agency Code" on
                ' the report instead of stopping.
                Select Case (classDESApp.submission.Transmittal.agencyCode)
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

                aaReport.lblAddress.Text = classDESApp.submission.Transmittal.streetAddress
                aaReport.lblAgency.Text = agencyName
                ' Produces "City, ST  Zip" with two spaces before the zip code.
                aaReport.lblCityStateZip.Text = classDESApp.submission.Transmittal.city & ", " & classDESApp.submission.Transmittal.state & "  " & classDESApp.submission.Transmittal.zipCode
                aaReport.lblContactFax.Text = classDESApp.submission.Transmittal.contactFax
                aaReport.lblContactName.Text = classDESApp.submission.Transmittal.contactName
                aaReport.lblContactPhone.Text = classDESApp.submission.Transmittal.contactPhone
                ' Date and time are taken when the report is built, not when it is printed or
                ' previewed.
                aaReport.lblDate.Text = Now.ToShortDateString
                aaReport.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & _
                            "SUBMISSION LISTING REPORT" & Environment.NewLine & "Assessment Area"
                aaReport.lblName.Text = classDESApp.submission.Transmittal.institutionName
                aaReport.lblRID.Text = classDESApp.submission.Transmittal.RID
                aaReport.lblTime.Text = Now.ToShortTimeString
                aaReport.lblYear.Text = classDESApp.submission.Transmittal.year

                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                End If
                If Not e.Cancel Then
                    data = reportData.getCompleteAAData
                End If

                ' If data is Nothing, the report keeps its header labels and gets no data source
                ' and no total.
                If Not data Is Nothing Then
                    If data.Tables(0).Rows.Count > 0 Then
                        aaReport.DataSource = data
                        aaReport.DataMember = data.Tables(0).TableName
                        ' The row count is appended to the designer text of the label. A new
                        ' report instance is made on every call, so the text does not pile up
                        ' between runs.
                        aaReport.lblTotal.Text = aaReport.lblTotal.Text & " " & data.Tables(0).Rows.Count
                    Else
                        ' With no rows the detail section is hidden and the total reads 0.
                        aaReport.Detail1.Visible = False
                        aaReport.lblTotal.Text = aaReport.lblTotal.Text & " " & "0"
                    End If
                End If
                x += 1
                percentComplete = CInt(CSng(x) / CSng(numberToCompute) * 100)
                If percentComplete > highestPercentageReached Then
                    highestPercentageReached = percentComplete
                    'Update percent complete in our interface
                    worker.ReportProgress(percentComplete)
                End If
            End If
        End If
        Return aaReport
    End Function

    ''' <summary>
    ''' Builds the report for a community development or consortium composite type. It returns
    ''' Nothing on cancel. x is ByRef for the same progress counting as the other generators.
    ''' </summary>
    Private Function generateCDReport(ByVal selItem As String, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs, ByRef x As Integer, ByRef percentComplete As Integer) As rptCompSubListing

        Dim compositeReport As New rptCompSubListing
        Dim reportData As New classReport
        Dim data As New DataSet

        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else
            If Not e.Cancel Then
                Dim agencyName As String
                Select Case (classDESApp.submission.Transmittal.agencyCode)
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

                compositeReport.lblAddress.Text = classDESApp.submission.Transmittal.streetAddress
                compositeReport.lblAgency.Text = agencyName
                compositeReport.lblCityStateZip.Text = classDESApp.submission.Transmittal.city & ", " & classDESApp.submission.Transmittal.state & "  " & classDESApp.submission.Transmittal.zipCode
                compositeReport.lblContactFax.Text = classDESApp.submission.Transmittal.contactFax
                compositeReport.lblContactName.Text = classDESApp.submission.Transmittal.contactName
                compositeReport.lblContactPhone.Text = classDESApp.submission.Transmittal.contactPhone
                compositeReport.lblDate.Text = Now.ToShortDateString
                compositeReport.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & _
                            "SUBMISSION LISTING REPORT" & Environment.NewLine & selItem
                compositeReport.lblName.Text = classDESApp.submission.Transmittal.institutionName
                compositeReport.lblRID.Text = classDESApp.submission.Transmittal.RID
                compositeReport.lblTime.Text = Now.ToShortTimeString
                compositeReport.lblYear.Text = classDESApp.submission.Transmittal.year

                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                End If
                If Not e.Cancel Then
                    ' The record type alone selects the rows. The other four arguments are passed
                    ' as Nothing.
                    data = reportData.getCompositeData(selItem, Nothing, Nothing, Nothing, Nothing)
                End If
                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                End If
                ' With no rows the detail section is hidden and a no-records line naming the type
                ' is shown.
                If data.Tables(0).Rows.Count = 0 Then
                    compositeReport.Detail1.Visible = False
                    ' Appends the record type name to the designer text of the label.
                    compositeReport.txtNoRecords.Text = compositeReport.txtNoRecords.Text & " " & selItem
                    compositeReport.txtNoRecords.Visible = True
                Else
                    'There is no affiliate lending for Consortiums.
                    'This section hides the elements/fields that relate to affiliate lending
                    If selItem = "Consortium/Third Party Composite" Then
                        compositeReport.txtAffAmtTotal.Visible = False     'Total Affiliate Lending Amount
                        compositeReport.txtAffNumTotal.Visible = False     'Total Affiliate Lending Number
                        compositeReport.txtAffOrigAmt.Visible = False      'Total Affiliate Originated Amount
                        compositeReport.txtAffOrigNum.Visible = False      'Total Affiliate Originated Number
                        compositeReport.txtAffPurchAmt.Visible = False     'Total Affiliate Purchased Amount
                        compositeReport.txtAffPurchNum.Visible = False     'Total Affiliate Purchased Number
                        compositeReport.lblAff.Visible = False             'Affiliate label
                        compositeReport.lblAffAmt.Visible = False          'Affiliate Lending Amount Label
                        compositeReport.lblAffNumLoans.Visible = False     'Affiliate Lending Number Label
                        compositeReport.affLine.Visible = False            'Affiliate Lending line
                    End If

                    compositeReport.DataSource = data
                    compositeReport.DataMember = data.Tables(0).TableName
                End If
                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                End If
                If Not e.Cancel Then
                    x += 1
                    percentComplete = CInt(CSng(x) / CSng(numberToCompute) * 100)
                    If percentComplete > highestPercentageReached Then
                        highestPercentageReached = percentComplete
                        'Update percent complete in our interface
                        worker.ReportProgress(percentComplete)
                    End If
                End If
            End If
        End If
        Return compositeReport
    End Function

    ''' <summary>
    ''' Builds the small business or small farm report. It folds the composite rows into one row per
    ''' group key with size-bracket, revenue and affiliate counts and amounts, plus grand totals for
    ''' the footer. It returns Nothing on cancel.
    ''' </summary>
    Private Function generateLoanReport(ByVal selItem As String, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs, ByRef x As Integer, ByRef percentComplete As Integer) As rptSubListing

        Dim loanReport As New rptSubListing
        Dim reportData As New classReport
        Dim data As New DataSet
        Dim checkValue As String
        Dim returnDT As New DataTable

        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else
            If Not e.Cancel Then
                'Create the return data table
                returnDT.Columns.Add("CensusData")
                returnDT.Columns.Add("NumOrigLE100K")
                returnDT.Columns.Add("AmtOrigLE100K")
                returnDT.Columns.Add("NumPurchLE100K")
                returnDT.Columns.Add("AmtPurchLE100K")
                returnDT.Columns.Add("NumOrigGT100K")
                returnDT.Columns.Add("AmtOrigGT100K")
                returnDT.Columns.Add("NumPurchGT100K")
                returnDT.Columns.Add("AmtPurchGT100K")
                returnDT.Columns.Add("NumOrigGT250K")
                returnDT.Columns.Add("AmtOrigGT250K")
                returnDT.Columns.Add("NumPurchGT250K")
                returnDT.Columns.Add("AmtPurchGT250K")
                returnDT.Columns.Add("NumOrigRevLE1M")
                returnDT.Columns.Add("AmtOrigRevLE1M")
                returnDT.Columns.Add("NumPurchRevLE1M")
                returnDT.Columns.Add("AmtPurchRevLE1M")
                returnDT.Columns.Add("NumOrigAff")
                returnDT.Columns.Add("AmtOrigAff")
                returnDT.Columns.Add("NumPurchAff")
                returnDT.Columns.Add("AmtPurchAff")

                'values of the current census tract/CD category
                Dim numOrigRevLE1M As Integer = 0
                Dim amtOrigRevLE1M As Integer = 0
                Dim numPurchRevLE1M As Integer = 0
                Dim amtPurchRevLE1M As Integer = 0
                Dim numOrigLE100K As Integer = 0
                Dim amtOrigLE100K As Integer = 0
                Dim numPurchLE100K As Integer = 0
                Dim amtPurchLE100K As Integer = 0
                Dim numOrigGT100K As Integer = 0
                Dim amtOrigGT100K As Integer = 0
                Dim numPurchGT100K As Integer = 0
                Dim amtPurchGT100K As Integer = 0
                Dim numOrigGT250K As Integer = 0
                Dim amtOrigGT250K As Integer = 0
                Dim numPurchGT250K As Integer = 0
                Dim amtPurchGT250K As Integer = 0

                'affiliate
                Dim affCD As String = ""
                Dim numOrigAff As Integer = 0
                Dim amtOrigAff As Integer = 0
                Dim numPurchAff As Integer = 0
                Dim amtPurchAff As Integer = 0

                'totals
                Dim totalNumOrigLMTLE100KTotal As Integer = 0
                Dim totalNumOrigLE1MTotal As Integer = 0
                Dim totalAmtOrigLE1MTotal As Integer = 0
                Dim totalNumPurchLE1MTotal As Integer = 0
                Dim totalAmtPurchLE1MTotal As Integer = 0
                Dim totalAmtOrigLMTLE100KTotal As Integer = 0
                Dim totalNumPurchLMTLE100KTotal As Integer = 0
                Dim totalAmtPurchLMTLE100KTotal As Integer = 0
                Dim totalNumOrigLMTGT100KTotal As Integer = 0
                Dim totalAmtOrigLMTGT100KTotal As Integer = 0
                Dim totalNumPurchLMTGT100KTotal As Integer = 0
                Dim totalAmtPurchLMTGT100KTotal As Integer = 0
                Dim totalNumOrigLMTGT250KTotal As Integer = 0
                Dim totalAmtOrigLMTGT250KTotal As Integer = 0
                Dim totalNumPurchLMTGT250KTotal As Integer = 0
                Dim totalAmtPurchLMTGT250KTotal As Integer = 0
                Dim totalNumAffOrigTotal As Integer = 0
                Dim totalAmtAffOrigTotal As Integer = 0
                Dim totalNumAffPurchTotal As Integer = 0
                Dim totalAmtAffPurchTotal As Integer = 0

                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                Else
                    If Not e.Cancel Then
                        Dim agencyName As String
                        Select Case (classDESApp.submission.Transmittal.agencyCode)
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

                        loanReport.lblAddress.Text = classDESApp.submission.Transmittal.streetAddress
                        loanReport.lblAgency.Text = agencyName
                        loanReport.lblCityStateZip.Text = classDESApp.submission.Transmittal.city & ", " & classDESApp.submission.Transmittal.state & "  " & classDESApp.submission.Transmittal.zipCode
                        loanReport.lblContactFax.Text = classDESApp.submission.Transmittal.contactFax
                        loanReport.lblContactName.Text = classDESApp.submission.Transmittal.contactName
                        loanReport.lblContactPhone.Text = classDESApp.submission.Transmittal.contactPhone
                        loanReport.lblDate.Text = Now.ToShortDateString
                        loanReport.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & _
                                    "SUBMISSION LISTING REPORT" & Environment.NewLine & selItem & " Composite Records"
                        loanReport.lblName.Text = classDESApp.submission.Transmittal.institutionName
                        loanReport.lblRID.Text = classDESApp.submission.Transmittal.RID
                        loanReport.lblTime.Text = Now.ToShortTimeString
                        loanReport.lblYear.Text = classDESApp.submission.Transmittal.year
                        'totals
                        loanReport.txtTotal.Text = selItem & " " & loanReport.txtTotal.Text
                    End If

                    If worker.CancellationPending Then
                        e.Cancel = True
                        Return Nothing
                    Else
                        If Not e.Cancel Then
                            data = reportData.getCompositeData(selItem, Nothing, Nothing, Nothing, Nothing)
                        End If

                        ' Rows must arrive grouped by Item(0). A group is written out only when
                        ' the key changes, so a key that comes back after a different one gives a
                        ' second output row rather than joining the first. Item(0) is the group
                        ' key and Item(1) the amount. Item(2) = 1 takes the originated branch and
                        ' any other value the purchased branch. Item(3) = 2 marks an affiliate
                        ' loan, and Item(4) = 1 marks revenues of 1 million or less.
                        For Each rowDR As DataRow In data.Tables(0).Rows
                            ' A cancel here abandons the partly built table and report. Nothing is
                            ' returned, so generateReport adds nothing and stops at its next
                            ' check.
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            End If
                            If Not e.Cancel Then
                                'set checkvalue and hold this to test against
                                If rowDR.Item(1) = "NA" Then
                                    ' An "NA" amount still counts as a loan. With 0 as its amount
                                    ' it falls in the LE100K bracket and adds 1 to that count and
                                    ' nothing to its amount.
                                    checkValue = 0
                                Else
                                    ' checkValue is a String. The numeric comparisons below
                                    ' convert it to a number, so an amount that is neither numeric
                                    ' nor "NA" throws InvalidCastException, which reaches
                                    ' RunWorkerCompleted as e.Error.
                                    checkValue = rowDR.Item(1)
                                End If

                                'check if the first iteration
                                If affCD = "" Then
                                    'if it's a one (1) the loan was originated
                                    If rowDR.Item(2) = 1 Then
                                        'Was this loan from an affiliate?
                                        'if it's a two (2) the yes is the proper response
                                        If rowDR.Item(3) = 2 Then
                                            'this was a non-cenus tract/CD category variable loan that is an originate loan from an affiliate
                                            numOrigAff = 1
                                            ' This branch runs only for the very first row. Every
                                            ' running total is still zero here, so plain
                                            ' assignment gives the same result as the additions
                                            ' used for later rows.
                                            amtOrigAff = checkValue

                                            'get a running sum and count
                                            totalNumAffOrigTotal = 1
                                            totalAmtAffOrigTotal = checkValue
                                        End If
                                        'if checkvalue <= 100 then is <= 100.00
                                        If checkValue <= 100 Then
                                            'so let them know there is a value here 'one
                                            numOrigLE100K = 1
                                            'set the amount here 'amount
                                            amtOrigLE100K = checkValue

                                            'get a running sum and count
                                            totalNumOrigLMTLE100KTotal = 1
                                            totalAmtOrigLMTLE100KTotal = checkValue
                                        End If
                                        'if checkvalue is greater than 100 and less than equal to 250
                                        If checkValue > 100.0 And checkValue <= 250.0 Then
                                            'so let them know there is a value here 'one
                                            numOrigGT100K = 1
                                            'set the amount here 'amount
                                            amtOrigGT100K = checkValue

                                            'get a running sum and count
                                            totalNumOrigLMTGT100KTotal = 1
                                            ' The size brackets are at most 100, over 100 up to
                                            ' 250, and over 250, so each row counts in exactly one
                                            ' of them. For example, 100 lands in LE100K, 250 in
                                            ' GT100K and 251 in GT250K. The affiliate and revenue
                                            ' counts are kept on top of the bracket, so one row
                                            ' can add to three column pairs.
                                            totalAmtOrigLMTGT100KTotal = checkValue
                                        End If
                                        'if checkvalue is greater than 250 but not equal to 250
                                        If checkValue > 250.0 Then
                                            'so let them know there is a value here 'one
                                            numOrigGT250K = 1
                                            'set the amount here 'amount
                                            amtOrigGT250K = checkValue

                                            'get a running sum and count
                                            totalNumOrigLMTGT250KTotal = 1
                                            totalAmtOrigLMTGT250KTotal = checkValue
                                        End If

                                        'revenues less than or equal to 1 million?
                                        If rowDR.Item(4) = 1 Then
                                            'so let them know there is a value here 'one
                                            numOrigRevLE1M = 1
                                            'set the amount here 'amount
                                            amtOrigRevLE1M = checkValue

                                            'get a running sum and count
                                            totalNumOrigLE1MTotal = 1
                                            ' The revenue test is independent of the size bracket
                                            ' and the affiliate flag, so the same loan can add to
                                            ' it as well.
                                            totalAmtOrigLE1MTotal = checkValue
                                        End If
                                    Else
                                        'Was this loan purchased from an affiliate?
                                        'if it's a two (2) the yes is the proper response
                                        If rowDR.Item(3) = 2 Then
                                            'this was a non-cenus tract/CD category variable loan that is a purchase loan from an affiliate
                                            numPurchAff = 1
                                            amtPurchAff = checkValue

                                            'get a running sum and count
                                            totalNumAffPurchTotal = 1
                                            totalAmtAffPurchTotal = checkValue
                                        End If
                                        'if check value is less than equal to 100
                                        If checkValue <= 100.0 Then
                                            'so let them know there is a value here 'one
                                            numPurchLE100K = 1
                                            'set the amount here 'amount
                                            amtPurchLE100K = checkValue

                                            'get a running sum and count
                                            totalNumPurchLMTLE100KTotal = 1
                                            totalAmtPurchLMTLE100KTotal = checkValue
                                        End If
                                        'if check value is greater than 100 and less than equal to 250
                                        If checkValue > 100 And checkValue <= 250.0 Then
                                            'so let them know there is a value here 'one
                                            numPurchGT100K = 1
                                            'set the amount here 'amount
                                            amtPurchGT100K = checkValue

                                            'get a running sum and count
                                            totalNumPurchLMTGT100KTotal = 1
                                            totalAmtPurchLMTGT100KTotal = checkValue
                                        End If
                                        'if check value is greater than 250 but not equal to 250
                                        If checkValue > 250 Then
                                            'so let them know there is a value here 'one
                                            numPurchGT250K = 1
                                            'set the amount here 'amount
                                            amtPurchGT250K = checkValue

                                            'get a running sum and count
                                            totalNumPurchLMTGT250KTotal = 1
                                            totalAmtPurchLMTGT250KTotal = checkValue
                                        End If

                                        'revenues less than or equal to 1 million?
                                        If rowDR.Item(4) = 1 Then
                                            'so let them know there is a value here 'one
                                            numPurchRevLE1M = 1
                                            'set the amount here 'amount
                                            amtPurchRevLE1M = checkValue

                                            'get a running sum and count
                                            totalNumPurchLE1MTotal = 1
                                            totalAmtPurchLE1MTotal = checkValue
                                        End If
                                    End If

                                    'once all of the tests are out of the way then update the affCD field
                                    affCD = rowDR.Item(0)
                                Else
                                    'if the affCD value changes then write out the row
                                    If Not rowDR.Item(0) = affCD Then
                                        'add censusdata stuff here
                                        returnDT.Rows.Add(affCD, numOrigLE100K, amtOrigLE100K, numPurchLE100K, amtPurchLE100K, numOrigGT100K, amtOrigGT100K, numPurchGT100K, amtPurchGT100K, numOrigGT250K, amtOrigGT250K, numPurchGT250K, amtPurchGT250K, numOrigRevLE1M, amtOrigRevLE1M, numPurchRevLE1M, amtPurchRevLE1M, numOrigAff, amtOrigAff, numPurchAff, amtPurchAff)
                                        ' The finished group has been written. The key is set
                                        ' again from this row after its values are counted below.
                                        affCD = ""
                                        'reset variables
                                        numOrigLE100K = 0
                                        amtOrigLE100K = 0
                                        numPurchLE100K = 0
                                        amtPurchLE100K = 0
                                        numOrigGT100K = 0
                                        amtOrigGT100K = 0
                                        numPurchGT100K = 0
                                        amtPurchGT100K = 0
                                        numOrigGT250K = 0
                                        amtOrigGT250K = 0
                                        numPurchGT250K = 0
                                        amtPurchGT250K = 0
                                        numOrigRevLE1M = 0
                                        amtOrigRevLE1M = 0
                                        numPurchRevLE1M = 0
                                        amtPurchRevLE1M = 0
                                        numOrigAff = 0
                                        amtOrigAff = 0
                                        numPurchAff = 0
                                        amtPurchAff = 0

                                        'start below again
                                        If rowDR.Item(2) = 1 Then
                                            'Is this an Affiliate loan?
                                            If rowDR.Item(3) = 2 Then
                                                'this was a non-cenus tract/CD category variable loan that is an originate loan from an affiliate
                                                numOrigAff = 1
                                                ' A new group starts with this row. The group values
                                                ' were just reset, so they take 1 and this amount,
                                                ' while the totals keep adding across groups.
                                                amtOrigAff = checkValue

                                                'get a running sum and count
                                                totalNumAffOrigTotal = totalNumAffOrigTotal + 1
                                                totalAmtAffOrigTotal = totalAmtAffOrigTotal + checkValue
                                            End If
                                            'less than equal to 100.00?
                                            If checkValue <= 100 Then
                                                'so let them know there is a value here 'one
                                                numOrigLE100K = 1
                                                'set the amount here 'amount
                                                amtOrigLE100K = checkValue

                                                'get a running sum and count
                                                totalNumOrigLMTLE100KTotal = totalNumOrigLMTLE100KTotal + 1
                                                totalAmtOrigLMTLE100KTotal = totalAmtOrigLMTLE100KTotal + checkValue
                                            End If
                                            'greater than 100.00 but less then equal to 250?
                                            If checkValue > 100.0 And checkValue <= 250.0 Then
                                                'so let them know there is a value here 'one
                                                numOrigGT100K = 1
                                                'set the amount here 'amount
                                                amtOrigGT100K = checkValue

                                                'get a running sum and count
                                                totalNumOrigLMTGT100KTotal = totalNumOrigLMTGT100KTotal + 1
                                                totalAmtOrigLMTGT100KTotal = totalAmtOrigLMTGT100KTotal + checkValue
                                            End If
                                            'greater than 250.00?
                                            If checkValue > 250.0 Then
                                                'so let them know there is a value here 'one
                                                numOrigGT250K = 1
                                                'set the amount here 'amount
                                                amtOrigGT250K = checkValue

                                                'get a running sum and count
                                                totalNumOrigLMTGT250KTotal = totalNumOrigLMTGT250KTotal + 1
                                                totalAmtOrigLMTGT250KTotal = totalAmtOrigLMTGT250KTotal + checkValue
                                            End If
                                            'revenues less than or equal to 1 million?
                                            If rowDR.Item(4) = 1 Then
                                                'so let them know there is a value here 'one
                                                numOrigRevLE1M = 1
                                                'set the amount here 'amount
                                                amtOrigRevLE1M = checkValue

                                                'get a running sum and count
                                                totalNumOrigLE1MTotal = totalNumOrigLE1MTotal + 1
                                                totalAmtOrigLE1MTotal = totalAmtOrigLE1MTotal + checkValue
                                            End If
                                        Else
                                            'is this a purchased loan from an affiliate?
                                            If rowDR.Item(3) = 2 Then
                                                'this was a non-cenus tract/CD category variable loan that is a purchase loan from an affiliate
                                                numPurchAff = 1
                                                amtPurchAff = checkValue

                                                'get a running sum and count
                                                totalNumAffPurchTotal = totalNumAffPurchTotal + 1
                                                totalAmtAffPurchTotal = totalAmtAffPurchTotal + checkValue
                                            End If
                                            'less then equal to 100.00?
                                            If checkValue <= 100 Then
                                                'so let them know there is a value here 'one
                                                numPurchLE100K = 1
                                                'set the amount here 'amount
                                                amtPurchLE100K = checkValue

                                                'get a running sum and count
                                                totalNumPurchLMTLE100KTotal = totalNumPurchLMTLE100KTotal + 1
                                                totalAmtPurchLMTLE100KTotal = totalAmtPurchLMTLE100KTotal + checkValue
                                            End If
                                            'greater then 100.00 but less then equal to 250?
                                            If checkValue > 100 And checkValue <= 250.0 Then
                                                'so let them know there is a value here 'one
                                                numPurchGT100K = 1
                                                'set the amount here 'amount
                                                amtPurchGT100K = checkValue

                                                'get a running sum and count
                                                totalNumPurchLMTGT100KTotal = totalNumPurchLMTGT100KTotal + 1
                                                totalAmtPurchLMTGT100KTotal = totalAmtPurchLMTGT100KTotal + checkValue
                                            End If
                                            'greater than 250.00?
                                            If checkValue > 250 Then
                                                'so let them know there is a value here 'one
                                                numPurchGT250K = 1
                                                'set the amount here 'amount
                                                amtPurchGT250K = checkValue

                                                'get a running sum and count
                                                totalNumPurchLMTGT250KTotal = totalNumPurchLMTGT250KTotal + 1
                                                totalAmtPurchLMTGT250KTotal = totalAmtPurchLMTGT250KTotal + checkValue
                                            End If
                                            'revenues less than or equal to 1 million?
                                            If rowDR.Item(4) = 1 Then
                                                'so let them know there is a value here 'one
                                                numPurchRevLE1M = 1
                                                'set the amount here 'amount
                                                amtPurchRevLE1M = checkValue

                                                'get a running sum and count
                                                totalNumPurchLE1MTotal = totalNumPurchLE1MTotal + 1
                                                totalAmtPurchLE1MTotal = totalAmtPurchLE1MTotal + checkValue
                                            End If
                                        End If
                                        'once all of the tests are out of the way then update the affCD field
                                        affCD = rowDR.Item(0)
                                    Else
                                        'the affCD value does not change
                                        'if it's a one (1) the loan was originated
                                        If rowDR.Item(2) = 1 Then
                                            'Was this loan from an affiliate?
                                            'if it's a two (2) the yes is the proper response
                                            If rowDR.Item(3) = 2 Then
                                                'this was a non-cenus tract/CD category variable loan that is an originate loan from an affiliate
                                                numOrigAff = numOrigAff + 1
                                                ' Same key as the previous row: the row adds to the
                                                ' current group's values and to the totals.
                                                amtOrigAff = amtOrigAff + checkValue

                                                'get a running sum and count
                                                totalNumAffOrigTotal = totalNumAffOrigTotal + 1
                                                totalAmtAffOrigTotal = totalAmtAffOrigTotal + checkValue
                                            End If
                                            'if checkvalue <= 100 then is <= 100.00
                                            If checkValue <= 100 Then
                                                numOrigLE100K = numOrigLE100K + 1
                                                amtOrigLE100K = amtOrigLE100K + checkValue

                                                'get a running sum and count
                                                totalNumOrigLMTLE100KTotal = totalNumOrigLMTLE100KTotal + 1
                                                totalAmtOrigLMTLE100KTotal = totalAmtOrigLMTLE100KTotal + checkValue
                                            End If
                                            'if checkvalue is greater than 100 and less than equal to 250
                                            If checkValue > 100.0 And checkValue <= 250.0 Then
                                                numOrigGT100K = numOrigGT100K + 1
                                                amtOrigGT100K = amtOrigGT100K + checkValue

                                                'get a running sum and count
                                                totalNumOrigLMTGT100KTotal = totalNumOrigLMTGT100KTotal + 1
                                                totalAmtOrigLMTGT100KTotal = totalAmtOrigLMTGT100KTotal + checkValue
                                            End If
                                            'if checkvalue is greater than 250 but not equal to 250
                                            If checkValue > 250.0 Then
                                                numOrigGT250K = numOrigGT250K + 1
                                                amtOrigGT250K = amtOrigGT250K + checkValue

                                                'get a running sum and count
                                                totalNumOrigLMTGT250KTotal = totalNumOrigLMTGT250KTotal + 1
                                                totalAmtOrigLMTGT250KTotal = totalAmtOrigLMTGT250KTotal + checkValue
                                            End If
                                            'revenues less than or equal to 1 million?
                                            If rowDR.Item(4) = 1 Then
                                                numOrigRevLE1M = numOrigRevLE1M + 1
                                                amtOrigRevLE1M = amtOrigRevLE1M + checkValue

                                                'get a running sum and count
                                                totalNumOrigLE1MTotal = totalNumOrigLE1MTotal + 1
                                                totalAmtOrigLE1MTotal = totalAmtOrigLE1MTotal + checkValue
                                            End If
                                        Else
                                            'Was this loan purchased from an affiliate?
                                            'if it's a two (2) the yes is the proper response
                                            If rowDR.Item(3) = 2 Then
                                                'this was a non-cenus tract/CD category variable loan that is a purchase loan from an affiliate
                                                numPurchAff = numPurchAff + 1
                                                amtPurchAff = amtPurchAff + checkValue

                                                'get a running sum and count
                                                totalNumAffPurchTotal = totalNumAffPurchTotal + 1
                                                totalAmtAffPurchTotal = totalAmtAffPurchTotal + checkValue
                                            End If
                                            'if check value is less than equal to 100
                                            If checkValue <= 100 Then
                                                numPurchLE100K = numPurchLE100K + 1
                                                amtPurchLE100K = amtPurchLE100K + checkValue

                                                'get a running sum and count
                                                totalNumPurchLMTLE100KTotal = totalNumPurchLMTLE100KTotal + 1
                                                totalAmtPurchLMTLE100KTotal = totalAmtPurchLMTLE100KTotal + checkValue
                                            End If
                                            'if check value is greater than 100 and less than equal to 250
                                            If checkValue > 100 And checkValue <= 250.0 Then
                                                numPurchGT100K = numPurchGT100K + 1
                                                amtPurchGT100K = amtPurchGT100K + checkValue

                                                'get a running sum and count
                                                totalNumPurchLMTGT100KTotal = totalNumPurchLMTGT100KTotal + 1
                                                totalAmtPurchLMTGT100KTotal = totalAmtPurchLMTGT100KTotal + checkValue
                                            End If
                                            'if check value is greater than 250 but not equal to 250
                                            If checkValue > 250 Then
                                                numPurchGT250K = numPurchGT250K + 1
                                                amtPurchGT250K = amtPurchGT250K + checkValue

                                                'get a running sum and count
                                                totalNumPurchLMTGT250KTotal = totalNumPurchLMTGT250KTotal + 1
                                                totalAmtPurchLMTGT250KTotal = totalAmtPurchLMTGT250KTotal + checkValue
                                            End If
                                            'revenues less than or equal to 1 million?
                                            If rowDR.Item(4) = 1 Then
                                                numPurchRevLE1M = numPurchRevLE1M + 1
                                                amtPurchRevLE1M = amtPurchRevLE1M + checkValue

                                                'get a running sum and count
                                                totalNumPurchLE1MTotal = totalNumPurchLE1MTotal + 1
                                                totalAmtPurchLE1MTotal = totalAmtPurchLE1MTotal + checkValue
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next

                        'add the data row for the last affCD 
                        If data.Tables(0).Rows.Count > 0 Then
                            returnDT.Rows.Add(affCD, numOrigLE100K, amtOrigLE100K, numPurchLE100K, amtPurchLE100K, numOrigGT100K, amtOrigGT100K, numPurchGT100K, amtPurchGT100K, numOrigGT250K, amtOrigGT250K, numPurchGT250K, amtPurchGT250K, numOrigRevLE1M, amtOrigRevLE1M, numPurchRevLE1M, amtPurchRevLE1M, numOrigAff, amtOrigAff, numPurchAff, amtPurchAff)
                        End If

                        'string set as 0 format
                        Dim dblFormat As String = "#,##0"
                        'format the labels
                        loanReport.txtAffOrigAmtTotal.Text = Format(totalAmtAffOrigTotal, dblFormat)
                        ' "#,##0" adds grouping separators and drops decimals, so 1234567 shows as
                        ' 1,234,567 and 0 shows as 0.
                        loanReport.txtAffOrigNumTotal.Text = Format(totalNumAffOrigTotal, dblFormat)
                        loanReport.txtAffPurchAmtTotal.Text = Format(totalAmtAffPurchTotal, dblFormat)
                        loanReport.txtAffPurchNumTotal.Text = Format(totalNumAffPurchTotal, dblFormat)

                        ' Each grand total equals the sum of its column over all rows of returnDT,
                        ' because every row adds 1 and its amount to both its group value and the
                        ' matching total.
                        loanReport.txtOrigAmtGT100KTotal.Text = Format(totalAmtOrigLMTGT100KTotal, dblFormat)
                        loanReport.txtOrigAmtGT250KTotal.Text = Format(totalAmtOrigLMTGT250KTotal, dblFormat)
                        loanReport.txtOrigAmtLE100KTotal.Text = Format(totalAmtOrigLMTLE100KTotal, dblFormat)
                        loanReport.txtOrigAmtRevLE1MTotal.Text = Format(totalAmtOrigLE1MTotal, dblFormat)
                        loanReport.txtOrigNumGT100KTotal.Text = Format(totalNumOrigLMTGT100KTotal, dblFormat)
                        loanReport.txtOrigNumGT250KTotal.Text = Format(totalNumOrigLMTGT250KTotal, dblFormat)
                        loanReport.txtOrigNumLE100KTotal.Text = Format(totalNumOrigLMTLE100KTotal, dblFormat)
                        loanReport.txtOrigNumRevLE1MTotal.Text = Format(totalNumOrigLE1MTotal, dblFormat)
                        loanReport.txtPurchAmtGT100KTotal.Text = Format(totalAmtPurchLMTGT100KTotal, dblFormat)
                        loanReport.txtPurchAmtGT250KTotal.Text = Format(totalAmtPurchLMTGT250KTotal, dblFormat)
                        loanReport.txtPurchAmtLE100KTotal.Text = Format(totalAmtPurchLMTLE100KTotal, dblFormat)
                        loanReport.txtPurchAmtRevLE1MTotal.Text = Format(totalAmtPurchLE1MTotal, dblFormat)
                        loanReport.txtPurchGT100KTotal.Text = Format(totalNumPurchLMTGT100KTotal, dblFormat)
                        loanReport.txtPurchNumGT250KTotal.Text = Format(totalNumPurchLMTGT250KTotal, dblFormat)
                        loanReport.txtPurchNumLE100KTotal.Text = Format(totalNumPurchLMTLE100KTotal, dblFormat)
                        loanReport.txtPurchNumRevLE1MTotal.Text = Format(totalNumPurchLE1MTotal, dblFormat)

                        'add the data to the table
                        loanReport.DataSource = returnDT
                        loanReport.DataMember = returnDT.TableName
                        'counts
                        loanReport.lblCount.Text = "Total " & selItem & " Composite Record Count: " & returnDT.Rows.Count

                        x += 1
                        percentComplete = CInt(CSng(x) / CSng(numberToCompute) * 100)
                        If percentComplete > highestPercentageReached Then
                            highestPercentageReached = percentComplete
                            'Update percent complete in our interface
                            worker.ReportProgress(percentComplete)
                        End If
                    End If
                End If
            End If
        End If
        Return loanReport
    End Function

End Class
