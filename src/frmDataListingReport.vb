' Lets the user choose record types for a data listing report, builds one report object per chosen
' type on a background worker, and then previews, prints or exports those reports to PDF once the
' worker finishes. On load, the form gives the dialog frmRecordType its list of offered names.
' That dialog's SelectedType list then drives which buttons are enabled and is passed to the
' worker as its argument. generateReport sends each name to one of the prepare functions. They
' share numberToCompute and highestPercentageReached, and take the step counter x and
' percentComplete by reference, so the progress bar only ever moves forward. The isPreview and
' isExport flags, set by whichever button started the run, choose the output path in
' RunWorkerCompleted.
Imports System.Windows.Forms.HelpProvider
Imports System.ComponentModel
Imports COMMON
Imports System.Runtime.InteropServices

Public Class frmDataListingReport

    ''' <summary>
    ''' Win32 call from winspool.drv that changes the system default printer. btnSetup_Click uses it
    ''' because the print path later prints with no printer dialog, so the system default is the
    ''' printer that gets used.
    ''' </summary>
    <DllImport("winspool.drv", CharSet:=CharSet.Auto, SetLastError:=True)> _
   Private Shared Function SetDefaultPrinter(ByVal name As String) As Boolean
    End Function

    ''' <summary>
    ''' Names offered in the record type dialog. btnSelect_Click compares its Count with
    ''' SelectedType.Count to decide whether to show "&lt;ALL SELECTED&gt;", so it must hold exactly
    ''' the names the dialog can return.
    ''' </summary>
    Dim recordTypes As New List(Of String)
    Dim selectedType, selectedRecord, selectedSort As String

    ''' <summary>
    ''' Denominator for every progress calculation: one starting step, plus one step per prepared
    ''' report, plus one closing step. For example, 3 selected types give 5, so the steps report 20,
    ''' 40, 60, 80 and 100 percent.
    ''' </summary>
    Dim numberToCompute As Integer = 0
    ''' <summary>
    ''' Progress is only reported when a new percentage is higher than this value. Each start button
    ''' resets it to 0, so the bar never moves backwards within a run.
    ''' </summary>
    Dim highestPercentageReached As Integer = 0
    ''' <summary>
    ''' Set together with isExport by the start buttons and read in RunWorkerCompleted. Both False
    ''' means print.
    ''' </summary>
    Dim isPreview As Boolean = False
    Dim isExport As Boolean = False
    Dim dl As DialogResult

    ''' <summary>
    ''' Closing restores the main panel and disposes both this form and the default record type
    ''' dialog instance. The next time the dialog is referenced, a new default instance is created
    ''' with no earlier selection.
    ''' </summary>
    Private Sub frmDataListingReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        frmMain.panelMain.Visible = True
        Me.Dispose()
        frmRecordType.Dispose()
    End Sub

    ''' <summary>
    ''' Hides the main screen, writes the report description, and builds the list of record types
    ''' that depends on whether the submission is a branch file.
    ''' </summary>
    Private Sub frmDataListingReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'hide the main screen
        frmMain.panelMain.Visible = False

        lblDescText.Text = "This report replicates the hard copy transmittal sheet and " & _
                  "records by record type." & Environment.NewLine & Environment.NewLine & _
                  "The time required to generate this report may vary depending upon the size of" & _
                  Environment.NewLine & "your submission.  If you do not want to generate this report, click on the Cancel" & _
                  Environment.NewLine & "button to return to the Front Page." & Environment.NewLine & _
                  Environment.NewLine & "To view a sample of this report and/or for additional information click on the Help" & Environment.NewLine & "button."


        'Add appropriate record types to the listing depending on
        'if file is a branch file or not.
        If classDESApp.blnBranch = True Then
            ' A branch file offers 9 types. The non-branch list adds Assessment Area and the two
            ' composite types, for 12 in total.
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

        ' Must run before the dialog is first shown, so the dialog has the names to list.
        frmRecordType.RecordType = recordTypes
    End Sub

    ''' <summary>
    ''' btnSelect_Click writes only "&lt;ALL SELECTED&gt;", "&lt;NONE SELECTED&gt;" or "n SELECTED"
    ''' into this label, so the label text is what controls whether a report can be started. The
    ''' event fires only when the text actually changes.
    ''' </summary>
    Private Sub lblRecordType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecordType.TextChanged
        'When the record type selection is changed, enable or disable
        'the main form button to generate the report
        If lblRecordType.Text <> "<NONE SELECTED>" Then
            btnPrint.Enabled = True
            btnPreview.Enabled = True
            btnExport.Enabled = True
        Else
            btnPrint.Enabled = False
            btnPreview.Enabled = False
            btnExport.Enabled = False
        End If
        'if more than one record type is selected, disable preview button
        If frmRecordType.SelectedType.Count > 1 Then btnPreview.Enabled = False
    End Sub

    ''' <summary>
    ''' Date range and loan range share grpValues and the begin/end text boxes. Date range also
    ''' shows the date labels, and prepareData checks these boxes as dates only when this option is
    ''' checked.
    ''' </summary>
    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        'show or hide the value box and begin/end date label based on the selection
        If optDateRange.Checked = True Then
            grpValues.Visible = True
            lblBeginDate.Visible = True
            lblEndDate.Visible = True
        Else : grpValues.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A loan number range reuses the same value boxes but hides the date labels. prepareData
    ''' passes these values to the query without checking them.
    ''' </summary>
    Private Sub optLoanRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLoanRange.CheckedChanged
        'only show the value box for the range
        If optLoanRange.Checked = True Then
            grpValues.Visible = True
            lblBeginDate.Visible = False
            lblEndDate.Visible = False
        Else : grpValues.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Restores the main panel and disposes this form and the record type dialog, matching the
    ''' FormClosing handler.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        frmMain.panelMain.Visible = True
        Me.Dispose()
        frmRecordType.Dispose()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Shows the record type dialog modally and applies the new selection only when the user
    ''' confirms with OK. Cancel leaves the label and the groups as they were.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        frmRecordType.ShowDialog()
        'if ok, empty label contents and re-enter current selection
        If frmRecordType.DialogResult = Windows.Forms.DialogResult.OK Then
            'enable selector buttons
            If frmRecordType.SelectedType.Count = recordTypes.Count Then
                ' Example: with the 12 non-branch types offered, choosing all 12 shows "<ALL
                ' SELECTED>", choosing 3 shows "3 SELECTED", and choosing none shows "<NONE
                ' SELECTED>". Changing the label fires lblRecordType_TextChanged, which updates
                ' the buttons.
                lblRecordType.Text = "<ALL SELECTED>"
            ElseIf frmRecordType.SelectedType.Count = 0 Then
                lblRecordType.Text = "<NONE SELECTED>"
            Else
                lblRecordType.Text = frmRecordType.SelectedType.Count & " SELECTED"
            End If

            'if > 1 selected, notify user preview isn't available
            'and disable preview button
            If frmRecordType.SelectedType.Count > 1 Then
                MessageBox.Show("'Preview' is disabled when you select more than " & _
                                "one record type.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            'if selection is Community Development, Home Equity, Composites, etc. disable
            'options not relevant to that selection.
            If frmRecordType.SelectedType.Contains("Small Business") Or frmRecordType.SelectedType.Contains("Small Farm") Or _
            frmRecordType.SelectedType.Contains("Other Lines/Loans for Small Business") Or _
            frmRecordType.SelectedType.Contains("Home Equity") Or frmRecordType.SelectedType.Contains("Motor Vehicle") Or _
            frmRecordType.SelectedType.Contains("Credit Card") Or frmRecordType.SelectedType.Contains("Other Secured Consumer") Or _
            frmRecordType.SelectedType.Contains("Other Unsecured Consumer") Or frmRecordType.SelectedType.Contains("Other Miscellaneous Loan Data") Or frmRecordType.SelectedType.Count = 0 Then
                ' The select-by, sort and value groups are enabled if any type handled by
                ' prepareData is chosen, or if nothing is chosen. A selection of only the
                ' transmittal, assessment area or composite types disables them, because those
                ' prepare functions ignore the sort and range options.
                grpSelectBy.Enabled = True
                grpSort.Enabled = True
                grpValues.Enabled = True
            Else
                grpSelectBy.Enabled = False
                grpSort.Enabled = False
                grpValues.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The IsBusy check stops a second run from starting while one is in progress. A
    ''' BackgroundWorker throws if RunWorkerAsync is called while it is busy.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If bgWorker.IsBusy <> True Then
            'updateS4 for shortcircuit key: When you start the report, replace the report description text label with the progress bar label.
            Label4.Visible = False
            lblDescText.Visible = False


            'show progress bar
            prgReport.Visible = True
            lblProgress.Visible = True
            btnCancelReport.Visible = True

            ' Example: 2 selected types give 4 steps, so progress is reported as 25, 50, 75 and
            ' 100.
            numberToCompute = frmRecordType.SelectedType.Count + 2
            highestPercentageReached = 0

            isPreview = False
            isExport = False

            ' Passes the dialog's SelectedType list as the worker argument. generateReport walks
            ' through it on the worker thread.
            bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
        End If
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If bgWorker.IsBusy <> True Then
            'update S4 shortcircuit key: when you preview a datalisting report, replace the report description text label with the progress bar
            Label4.Visible = False
            lblDescText.Visible = False


            'show progress bar
            prgReport.Visible = True
            lblProgress.Visible = True
            btnCancelReport.Visible = True

            'number to compute should equal the number of selected record types + 2 because the user can only select one report at a time and
            'the transmittal sheet is always selected automatically.
            numberToCompute = 3
            highestPercentageReached = 0

            ' The completed handler opens each report in a viewer instead of printing it.
            isPreview = True
            isExport = False

            bgWorker.RunWorkerAsync(frmRecordType.SelectedType)

        End If
    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If bgWorker.IsBusy <> True Then

            'update S4 shortcircuit key: when you preview a datalisting report, replace the report description text label with the progress bar
            Label4.Visible = False
            lblDescText.Visible = False


            'show progress bar
            prgReport.Visible = True
            lblProgress.Visible = True
            btnCancelReport.Visible = True

            ' Same step count as printing, because every selected type becomes its own PDF file.
            numberToCompute = frmRecordType.SelectedType.Count + 2
            highestPercentageReached = 0

            isPreview = False
            ' The completed handler runs each report and passes it to exportData.
            isExport = True


            bgWorker.RunWorkerAsync(frmRecordType.SelectedType)

        End If
    End Sub

    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click

        'ONLY CHANGE THE DEFAULT PRINTER IF THE USER CLICKS OK; IF THE USER
        'SWITCHES FROM THE DEFAULT PRINTER BUT CLICKS CANCEL ON THE PRINTER SELECTION DIALOG
        'DO NOT CHANGE THE DEFAULT PRINTER

        If printSetup.ShowDialog = DialogResult.OK Then
            If printSetup.PrinterSettings.IsDefaultPrinter = False Then
                ' Only a TypeLoadException from the native call is caught. Any other exception
                ' propagates out of the handler.
                Try : SetDefaultPrinter(printSetup.PrinterSettings.PrinterName) : Catch ex As TypeLoadException : End Try
            End If
        End If

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the data listing topic in the help file stored next to the executable.
        System.Windows.Forms.Help.ShowHelp(Me, System.Windows.Forms.Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Data_Listing_Report.htm")
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The list of reports returned by generateReport becomes e.Result.
    ''' Setting e.Cancel makes RunWorkerCompleted see Cancelled = True, and in that case it does not
    ''' read the result.
    ''' </summary>
    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        e.Result = generateReport(CType(e.Argument, List(Of String)), worker, e)
        If worker.CancellationPending Then e.Cancel = True
    End Sub

    Private Sub bgWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        ' Raised on the UI thread. The percentage comes from the prepare steps and stays within 0
        ' to 100 because x never exceeds numberToCompute.
        prgReport.Value = e.ProgressPercentage
        lblProgress.Text = (e.ProgressPercentage.ToString() & "%")
    End Sub

    ''' <summary>
    ''' Handles three outcomes in order: cancelled, failed, or finished. Each one hides the progress
    ''' controls and shows the description again, so the form returns to the state it had before the
    ''' run.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        If e.Cancelled Then
            'the report was cancelled
            MessageBox.Show("The Report has been cancelled by the user." & Environment.NewLine & _
                            "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            'update S4 for shortcircuit key: If the user presses cancel, revert back to prior state, that shows the report description.
            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label4.Visible = True
            lblDescText.Visible = True
            lblProgress.Visible = False
        ElseIf Not e.Error Is Nothing Then
            ' An exception thrown inside DoWork arrives here as e.Error rather than crashing the
            ' worker thread.
            MessageBox.Show(String.Format("An error occurred: {0}", e.Error.Message))
            'update S4 for shortcircuit key: If error, revert back to prior state, that shows the report description.
            btnCancelReport.Visible = False
            prgReport.Visible = False
            Label4.Visible = True
            lblDescText.Visible = True
            lblProgress.Visible = False
        Else
            'print the reports
            Dim reports As New List(Of Object)
            ' This is the List(Of Object) that generateReport filled. Reports that a prepare
            ' function returned as Nothing were never added, so they are simply missing from it.
            reports = CType(e.Result, List(Of Object))
            btnCancelReport.Visible = False
            prgReport.Visible = False
            lblProgress.Visible = False
            'update S4 for shortcircuit key: If the report finishes, revert back to prior state, that shows the report description.
            Label4.Visible = True
            lblDescText.Visible = True
            If Not reports Is Nothing Then
                For index = 0 To reports.Count - 1
                    If isPreview Then
                        ' Each preview is shown modally and disposed before the loop goes on. The
                        ' window title is the report's document name followed by the loop index.
                        Dim rptv As New frmReportViewer
                        rptv.Text = reports(0).Document.Name & " " & index
                        rptv.rpt = reports(0)
                        rptv.ShowDialog()
                        rptv.Dispose()

                    ElseIf isExport Then
                        ' Run renders the section report into its Document, which exportData then
                        ' writes to a PDF file.
                        reports(index).Run()
                        exportData(reports(index))
                    Else
                        Dim oRpt As New GrapeCity.ActiveReports.SectionReport
                        oRpt = reports(index)

                        ' The report must be run before printing so that its Document has pages.
                        ' Both False arguments print without a print dialog and without a progress
                        ' dialog.
                        oRpt.Run()
                        GrapeCity.ActiveReports.PrintExtension.Print(oRpt.Document, False, False)
                    End If
                Next
                ' The success message appears only after printing. Preview has its own viewers,
                ' and export shows its own message for each file.
                If isPreview = False And isExport = False Then
                    MessageBox.Show("The Data Listing Report(s) have printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one report object per selected name, in the order of the selection. x counts finished
    ''' steps and the percentage is Math.Round(x / numberToCompute * 100). For example, with
    ''' numberToCompute = 4, x = 1 gives 25. CancellationPending is checked before the work starts
    ''' and before each type, and a cancel returns Nothing.
    ''' </summary>
    Private Function generateReport(ByVal selItem As List(Of String), ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As List(Of Object)
        Dim rpt As Object = New Object
        Dim reportList As New List(Of Object)
        Dim percentComplete As Integer
        Dim x As Integer = 0

        If worker.CancellationPending Then
            e.Cancel = True
            generateReport = Nothing
            Exit Function
        End If

        If e.Cancel <> True Then
            x += 1
            percentComplete = CInt(Math.Round((x / (numberToCompute)) * 100))
            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If

            For loop1 As Integer = 0 To selItem.Count - 1
                If worker.CancellationPending Then
                    e.Cancel = True
                    generateReport = Nothing
                    Exit Function
                Else : If e.Cancel <> True Then
                        ' Dispatches on the display name. Any name other than the transmittal,
                        ' assessment area or composite names goes to prepareData.
                        Select Case selItem(loop1)
                            Case "Transmittal Sheet"
                                rpt = prepareTransmittal(worker, e, x, percentComplete)
                            Case "Assessment Area"
                                rpt = prepareAA(worker, e, x, percentComplete)
                            Case "Community Development Composite", "Consortium/Third Party Composite"
                                rpt = prepareCompositeData(selItem(loop1), worker, e, x, percentComplete)
                            Case Else
                                rpt = prepareData(selItem(loop1), worker, e, x, percentComplete)
                        End Select
                        ' A prepare function returns Nothing when the run is cancelled or when
                        ' prepareData rejects a date range. In that case the type is skipped and
                        ' the other selected types are still built.
                        If Not rpt Is Nothing Then reportList.Add(rpt)
                    End If
                End If
            Next
        End If

        ' The closing step. When every prepare call has advanced x, x now equals numberToCompute
        ' and 100% is reported.
        x += 1
        percentComplete = CInt(Math.Round((x / (numberToCompute)) * 100))
        If percentComplete > highestPercentageReached Then
            highestPercentageReached = percentComplete
            worker.ReportProgress(percentComplete)
        End If

        generateReport = reportList

    End Function
    'creates the report based on the user's selections for Transmittal
    Private Function prepareTransmittal(ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs, ByRef x As Integer, ByRef percentComplete As Integer) As rptTransmittalDataListing
        ' Fills the transmittal layout's text boxes directly from the submission's transmittal
        ' fields. This report has no data source, and its progress step counts as one of the
        ' per-type steps.
        Dim rptTrans As New rptTransmittalDataListing
        Dim agencyStr As String

        If worker.CancellationPending Then
            e.Cancel = True
            prepareTransmittal = Nothing
            Exit Function
        End If

        If e.Cancel <> True Then
            ' Agency codes 1 to 4 map to the abbreviations below. Any other value prints "Invalid
            ' Agency Code" instead of failing. The same mapping appears in each prepare function.
            Select Case COMMON.classDESApp.submission.Transmittal.agencyCode
                Case 1
                    agencyStr = "OCC"
                Case 2
                    agencyStr = "FRS"
                Case 3
                    agencyStr = "FDIC"
                Case 4
                    agencyStr = "OTS"
                Case Else
                    agencyStr = "Invalid Agency Code"
            End Select

            ' This name becomes the viewer window title when the report is previewed.
            rptTrans.Document.Name = "CRA Transmittal Sheet Data Listing Report"


            rptTrans.txtAddress.Text = COMMON.classDESApp.submission.Transmittal.streetAddress
            rptTrans.txtAgency.Text = agencyStr
            ' Formatted as "city, state  zip", with two spaces before the zip code. The other
            ' report headers use the same format.
            rptTrans.txtCityStateZip.Text = COMMON.classDESApp.submission.Transmittal.city & ", " & _
                    COMMON.classDESApp.submission.Transmittal.state & "  " & COMMON.classDESApp.submission.Transmittal.zipCode
            rptTrans.txtContactFax.Text = COMMON.classDESApp.submission.Transmittal.contactFax
            rptTrans.txtContactName.Text = COMMON.classDESApp.submission.Transmittal.contactName
            rptTrans.txtContactPhone.Text = COMMON.classDESApp.submission.Transmittal.contactPhone
            rptTrans.txtInstName.Text = COMMON.classDESApp.submission.Transmittal.institutionName
            rptTrans.txtRID.Text = COMMON.classDESApp.submission.Transmittal.RID
            rptTrans.txtTaxID.Text = COMMON.classDESApp.submission.Transmittal.taxID
            rptTrans.txtYear.Text = COMMON.classDESApp.submission.Transmittal.year

            x += 1
            percentComplete = CInt(Math.Round((x / (numberToCompute)) * 100))
            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If
        End If

        prepareTransmittal = rptTrans

    End Function
    'creates the report based on the user's selections for Composite records
    Private Function prepareCompositeData(ByVal reportType As String, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs, ByRef x As Integer, ByRef percentComplete As Integer) As rptCompositeDataListing
        ' Fills the header labels, fetches composite rows for the given type name, chooses between
        ' a no-records message and a warning label, and binds the DataSet to the report.
        Dim report As New classReport
        Dim rptCD As New rptCompositeDataListing
        Dim resultSet As New DataSet
        Dim agencyStr As String

        If worker.CancellationPending Then
            e.Cancel = True
            prepareCompositeData = Nothing
            Exit Function
        End If

        If e.Cancel <> True Then

            rptCD.lblType.Text = reportType
            Select Case COMMON.classDESApp.submission.Transmittal.agencyCode
                Case 1
                    agencyStr = "OCC"
                Case 2
                    agencyStr = "FRS"
                Case 3
                    agencyStr = "FDIC"
                Case 4
                    agencyStr = "OTS"
                Case Else
                    agencyStr = "Invalid Agency Code"
            End Select

            ' The run date and time are stamped when the report is prepared, not when it is
            ' printed.
            rptCD.lblDate.Text = Now.ToShortDateString
            rptCD.lblTime.Text = Now.ToShortTimeString

            rptCD.lblRID.Text = COMMON.classDESApp.submission.Transmittal.RID
            rptCD.lblAgency.Text = agencyStr
            rptCD.lblYear.Text = COMMON.classDESApp.submission.Transmittal.year
            rptCD.lblInstName.Text = COMMON.classDESApp.submission.Transmittal.institutionName
            rptCD.lblInstAddress.Text = COMMON.classDESApp.submission.Transmittal.streetAddress
            rptCD.lblInstCityStateZip.Text = COMMON.classDESApp.submission.Transmittal.city & ", " & COMMON.classDESApp.submission.Transmittal.state & "  " & COMMON.classDESApp.submission.Transmittal.zipCode

            rptCD.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & "DATA LISTING REPORT" & Environment.NewLine & reportType

            ' Second cancellation check, just before the data query, which is the slow part.
            If worker.CancellationPending Then
                e.Cancel = True
                prepareCompositeData = Nothing
                Exit Function
            End If

            If e.Cancel <> True Then resultSet = report.getCompositeLoanData(reportType)

            ' With no rows, the no-records text replaces the warning label.
            If resultSet.Tables(0).Rows.Count = 0 Then
                rptCD.txtNoLoans.Text = "There are no records for loan type " & reportType
                rptCD.txtNoLoans.Visible = True
                rptCD.lblWarning.Visible = False
            Else
                rptCD.txtNoLoans.Visible = False

                ' Only the first row's Status decides whether the warning is shown. The values are
                ' compared as text.
                If resultSet.Tables(0).Rows(0).Item("Status") = "2" Or resultSet.Tables(0).Rows(0).Item("Status") = "4" Then
                    'These record's status are resolved errors or nil record so no warning is send.
                    rptCD.lblWarning.Visible = False
                Else
                    rptCD.lblWarning.Visible = True
                End If
            End If

            ' The consortium/third-party composite hides every affiliate label, line and total.
            ' The community development composite keeps them visible.
            If reportType = "Consortium/Third Party Composite" Then
                rptCD.lblAffiliate.Visible = False
                rptCD.lblAffNumLoans.Visible = False
                rptCD.lblAffDollarAmt.Visible = False
                rptCD.lineAffiliate.Visible = False
                rptCD.txtAffOrig.Visible = False
                rptCD.txtAffOrigAmt.Visible = False
                rptCD.txtAffPurcAmt.Visible = False
                rptCD.txtAffPurch.Visible = False
                rptCD.txtAffTotal.Visible = False
                rptCD.txtAffTotalAmt.Visible = False
            End If

            ' The DataSet is bound directly, using its first table, with no reshaping.
            rptCD.DataSource = resultSet
            rptCD.DataMember = resultSet.Tables(0).TableName

            ' Advances the shared step counter. Because x and percentComplete are passed by
            ' reference, generateReport continues from this value.
            x += 1
            percentComplete = CInt(Math.Round((x / (numberToCompute)) * 100))
            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If
        End If

        prepareCompositeData = rptCD

    End Function
    'creates the report based on the user's selections for given record type
    Private Function prepareData(ByVal reportType As String, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs, ByRef x As Integer, ByRef percentComplete As Integer) As rptDataListing
        Dim report As New classReport
        Dim resultSet As New DataSet
        Dim rptD As New rptDataListing

        If worker.CancellationPending Then
            e.Cancel = True
            prepareData = Nothing
            Exit Function
        End If

        ' so and sr are the option values passed to classReport.getLoanData, along with the range
        ' text.
        Dim so As classReport.selectedOrder
        Dim sr As classReport.selectRange
        Dim rangeB As String
        Dim rangeE As String
        Dim errWarn As Boolean = False
        Dim agencyStr, reportDate As String
        Dim newTable As New DataTable

        ' The column order must match the order of the source columns, because the copy below
        ' moves values by column index, 0 to 12.
        newTable.Columns.Add("LoanNumber")
        newTable.Columns.Add("TypeCode")
        newTable.Columns.Add("LoanAmount")
        newTable.Columns.Add("ActionType")
        newTable.Columns.Add("ActionDate")
        newTable.Columns.Add("MSA_Code")
        newTable.Columns.Add("State_Code")
        newTable.Columns.Add("County_Code")
        newTable.Columns.Add("Tract_Code")
        newTable.Columns.Add("Rev_Code")
        newTable.Columns.Add("Income")
        newTable.Columns.Add("AffFlag")
        newTable.Columns.Add("Status")

        rptD.lblType.Text = reportType

        'determine the ordering option chosen by the user
        If optPropLocation.Checked = True Then
            so = classReport.selectedOrder.PropertyLocation
        ElseIf optLoanNumber.Checked = True Then
            so = classReport.selectedOrder.LoanNumber
        ElseIf optActionDate.Checked = True Then
            so = classReport.selectedOrder.ActionTaken
        Else
            so = classReport.selectedOrder.EntryOrder
        End If


        'set the selection range value
        If optDateRange.Checked = True Then
            sr = classReport.selectRange.ActionTaken
            If Not IsDate(txtBegin.Text) Then
                MessageBox.Show("This is not a valid date.  Please reenter the begin date.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                prepareData = Nothing
                Exit Function
            ElseIf Not IsDate(txtEnd.Text) Then
                MessageBox.Show("This is not a valid date.  Please reenter the end date.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                prepareData = Nothing
                Exit Function
            Else
                rangeB = txtBegin.Text
                rangeE = txtEnd.Text
                If CDate(rangeB) > CDate(rangeE) Then
                    MessageBox.Show("This is not a valid date.  End date is earlier than begin date.  Please reenter the end date.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    prepareData = Nothing
                    Exit Function
                End If
            End If

        Else : If optLoanRange.Checked = True Then
                sr = classReport.selectRange.LoanNumber
                rangeB = txtBegin.Text
                rangeE = txtEnd.Text
            Else
                sr = classReport.selectRange.All
                rangeB = ""
                rangeE = ""
            End If
        End If

        If worker.CancellationPending Then
            e.Cancel = True
            prepareData = Nothing
            Exit Function
        End If

        ' The query receives the type name together with the chosen order and range.
        If e.Cancel <> True Then resultSet = report.getLoanData(reportType, so, sr, rangeB, rangeE)

        ' With no rows, the detail section is hidden and the no-records label shown. The display
        ' table is left unbound.
        If resultSet.Tables(0).Rows.Count = 0 Then
            rptD.Detail1.Visible = False
            rptD.lblNoRec.Text = "There are no records for loan type " & reportType
            rptD.lblNoRec.Visible = True
        Else
            ' Cancellation is checked before each copied row, so a large result can be stopped
            ' partway through.
            For loop1 = 0 To resultSet.Tables(0).Rows.Count - 1
                If worker.CancellationPending Then
                    e.Cancel = True
                    prepareData = Nothing
                    Exit Function
                Else : If e.Cancel <> True Then
                        newTable.Rows.Add()
                        ' Columns 0 to 2 (loan number, type code, amount) are copied unchanged.
                        For loop2 = 0 To 2
                            newTable.Rows(loop1).Item(loop2) = resultSet.Tables(0).Rows(loop1).Item(loop2)
                        Next
                        ' An action type of "0" prints as blank.
                        If resultSet.Tables(0).Rows(loop1).Item(3).ToString = "0" Then  'action type
                            newTable.Rows(loop1).Item(3) = ""
                        Else : newTable.Rows(loop1).Item(3) = resultSet.Tables(0).Rows(loop1).Item(3)
                        End If

                        ' The action date is stored as eight characters in year, month, day order.
                        ' PadRight keeps Substring from throwing on shorter values. For example,
                        ' "AAAABBCC" becomes "BB/CC/AAAA", and a 6-character "123456" becomes "56/
                        ' /1234".
                        reportDate = resultSet.Tables(0).Rows(loop1).Item(4).ToString.PadRight(8, CChar(" ")) 'action date
                        newTable.Rows(loop1).Item(4) = reportDate.Substring(4, 2) & "/" & reportDate.Substring(6, 2) & "/" & reportDate.Substring(0, 4)


                        ' The MSA, state, county and tract codes are copied unchanged.
                        For loop2 = 5 To 8
                            newTable.Rows(loop1).Item(loop2) = resultSet.Tables(0).Rows(loop1).Item(loop2)
                        Next

                        ' A revenue code of "0" prints as blank, in the same way as the action
                        ' type.
                        If resultSet.Tables(0).Rows(loop1).Item(9).ToString = "0" Then  'rev#
                            newTable.Rows(loop1).Item(9) = ""
                        Else : newTable.Rows(loop1).Item(9) = resultSet.Tables(0).Rows(loop1).Item(9)
                        End If

                        For loop2 = 10 To 11
                            newTable.Rows(loop1).Item(loop2) = resultSet.Tables(0).Rows(loop1).Item(loop2)
                        Next

                        ' Status 1 prints as "E" and status 3 as "I". Either one sets errWarn,
                        ' which adds one extra warning line to the report. Any other status prints
                        ' as blank.
                        Select Case resultSet.Tables(0).Rows(loop1).Item(12)
                            Case 1
                                newTable.Rows(loop1).Item(12) = "E"
                                errWarn = True
                            Case 3
                                newTable.Rows(loop1).Item(12) = "I"
                                errWarn = True
                            Case Else
                                newTable.Rows(loop1).Item(12) = ""
                        End Select
                    End If
                End If

            Next

            If errWarn = True Then rptD.lblWarning.Text = rptD.lblWarning.Text & Environment.NewLine & "This report contains loan records with errors or incomplete loan records."

            ' The reformatted copy is bound, not the raw query result, so the display rules above
            ' apply in the report.
            rptD.DataSource = newTable
            rptD.DataMember = newTable.TableName

        End If

        ' The header fields are filled whether or not any rows were found.
        Select Case COMMON.classDESApp.submission.Transmittal.agencyCode
            Case 1
                agencyStr = "OCC"
            Case 2
                agencyStr = "FRS"
            Case 3
                agencyStr = "FDIC"
            Case 4
                agencyStr = "OTS"
            Case Else
                agencyStr = "Invalid Agency Code"
        End Select

        rptD.lblDate.Text = Now.ToShortDateString
        rptD.lblTime.Text = Now.ToShortTimeString

        rptD.lblRID.Text = COMMON.classDESApp.submission.Transmittal.RID
        rptD.lblAgency.Text = agencyStr
        rptD.lblYear.Text = COMMON.classDESApp.submission.Transmittal.year
        rptD.lblInstName.Text = COMMON.classDESApp.submission.Transmittal.institutionName
        rptD.lblInstAddress.Text = COMMON.classDESApp.submission.Transmittal.streetAddress
        rptD.lblInstCityStateZip.Text = COMMON.classDESApp.submission.Transmittal.city & ", " & COMMON.classDESApp.submission.Transmittal.state & "  " & COMMON.classDESApp.submission.Transmittal.zipCode

        rptD.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & "DATA LISTING REPORT" & Environment.NewLine & reportType
        ' The total counts the query's rows. This is 0 when the no-records label is shown.
        rptD.lblTotal.Text = "Total number of " & reportType & " records: " & resultSet.Tables(0).Rows.Count

        ' This step is reached even when no rows were found, so the progress count stays
        ' consistent.
        x += 1
        percentComplete = CInt(Math.Round((x / (numberToCompute)) * 100))
        If percentComplete > highestPercentageReached Then
            highestPercentageReached = percentComplete
            worker.ReportProgress(percentComplete)
        End If

        prepareData = rptD

    End Function

    ''' <summary>
    ''' Fills the header labels, fetches all assessment area rows, and switches between two groups
    ''' of sections depending on whether any rows came back.
    ''' </summary>
    Private Function prepareAA(ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs, ByRef x As Integer, ByRef percentComplete As Integer) As rptAADataListing

        Dim report As New classReport
        Dim rptAA As New rptAADataListing
        Dim resultSet As New DataSet
        Dim newTable As New DataTable("Results")
        Dim agencyStr As String

        If worker.CancellationPending Then
            e.Cancel = True
            prepareAA = Nothing
            Exit Function
        End If

        If e.Cancel <> True Then

            Select Case COMMON.classDESApp.submission.Transmittal.agencyCode
                Case 1
                    agencyStr = "OCC"
                Case 2
                    agencyStr = "FRS"
                Case 3
                    agencyStr = "FDIC"
                Case 4
                    agencyStr = "OTS"
                Case Else
                    agencyStr = "Invalid Agency Code"
            End Select

            rptAA.lblDate.Text = Now.ToShortDateString
            rptAA.lblTime.Text = Now.ToShortTimeString

            rptAA.lblRID.Text = COMMON.classDESApp.submission.Transmittal.RID
            rptAA.lblAgency.Text = agencyStr
            rptAA.lblYear.Text = COMMON.classDESApp.submission.Transmittal.year
            rptAA.lblInstName.Text = COMMON.classDESApp.submission.Transmittal.institutionName
            rptAA.lblInstAddress.Text = COMMON.classDESApp.submission.Transmittal.streetAddress
            rptAA.lblInstCityStateZip.Text = COMMON.classDESApp.submission.Transmittal.city & ", " & COMMON.classDESApp.submission.Transmittal.state & "  " & COMMON.classDESApp.submission.Transmittal.zipCode

            rptAA.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & "DATA LISTING REPORT" & Environment.NewLine & "Assessment Area"

            If worker.CancellationPending Then
                e.Cancel = True
                prepareAA = Nothing
                Exit Function
            End If

            If e.Cancel <> True Then resultSet = report.getCompleteAAData()

            ' With no rows, the detail section and group 1 are hidden, leaving group 2 and the
            ' no-records label to show. With rows, the reverse happens and the DataSet is bound.
            If resultSet.Tables(0).Rows.Count = 0 Then
                rptAA.Detail1.Visible = False
                rptAA.GroupFooter1.Visible = False
                rptAA.GroupHeader1.Visible = False
            Else
                rptAA.GroupHeader2.Visible = False
                rptAA.GroupFooter2.Visible = False
                rptAA.lblNoRec.Visible = False

                rptAA.DataSource = resultSet
                rptAA.DataMember = resultSet.Tables(0).TableName

            End If

            x += 1
            percentComplete = CInt(Math.Round((x / (numberToCompute)) * 100))
            If percentComplete > highestPercentageReached Then
                highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete)
            End If
        End If

        prepareAA = rptAA

    End Function

    ''' <summary>
    ''' Writes an already-run report to a PDF file in a PDFReports folder under the current
    ''' directory. The report arrives as Object, so its members are resolved at run time. Any
    ''' exception is shown in a message box and goes no further, so the caller's loop continues with
    ''' the next report.
    ''' </summary>
    Private Sub exportData(ByVal exList As Object)
        Try
            Dim fileStr As String
            Dim pdfPathStr As String
            Dim pdfFileStr As String
            ' The file prefix is chosen by the report's runtime type name. Composite and loan
            ' reports are then told apart by the type name stored in lblType.
            Select Case exList.GetType().ToString
                Case "CRA.rptTransmittalDataListing"
                    fileStr = "TS"
                Case "CRA.rptAADataListing"
                    fileStr = "AA"
                Case "CRA.rptCompositeDataListing"
                    If exList.lblType.Text = "Community Development Composite" Then
                        fileStr = "CDC"
                    Else : fileStr = "CTC"
                    End If
                Case Else
                    Select Case exList.lblType.Text
                        Case "Small Business"
                            fileStr = "SB"
                        Case "Small Farm"
                            fileStr = "SF"
                        Case "Other Lines/Loans for Small Business"
                            fileStr = "OtherSB"
                        Case "Home Equity"
                            fileStr = "HE"
                        Case "Motor Vehicle"
                            fileStr = "MV"
                        Case "Credit Card"
                            fileStr = "CC"
                        Case "Other Secured Consumer"
                            fileStr = "OSC"
                        Case "Other Unsecured Consumer"
                            fileStr = "OUC"
                        Case "Other Miscellaneous Loan Data"
                            fileStr = "MISC"
                        Case Else
                            fileStr = "REPORT"
                    End Select
            End Select

            ' File names follow prefix + "DataListing" + MMDDYYYYHHmm + ".pdf". Because the time
            ' stamp stops at minutes, two exports of the same type within one minute use the same
            ' file name.
            fileStr = fileStr & "DataListing" & Now.Month.ToString.PadLeft(2, CChar("0")) & Now.Day.ToString.PadLeft(2, CChar("0")) & Now.Year & _
                                    Now.Hour.ToString.PadLeft(2, CChar("0")) & Now.Minute.ToString.PadLeft(2, CChar("0")) & ".pdf"


            pdfPathStr = System.Environment.CurrentDirectory & "/PDFReports/"
            pdfFileStr = pdfPathStr & fileStr

            ' The output folder is created on first use so that the export does not fail on a
            ' missing directory.
            If Not System.IO.Directory.Exists(Environment.CurrentDirectory & "/PDFReports") Then
                System.IO.Directory.CreateDirectory(Environment.CurrentDirectory & "/PDFReports")
            End If

            If Not exList Is Nothing Then
                ' A PDF exporter is created when the report has none attached, then the rendered
                ' Document is written to the file.
                If exList.PdfExport1 Is Nothing Then exList.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
                exList.PdfExport1.Export(exList.Document, pdfFileStr)
            Else
                ' This branch handles a Nothing report: it resets the cursor, tells the user, and
                ' logs the failure.
                Cursor.Current = Cursors.Arrow
                MessageBox.Show("An error occurred during export.  Please try again later.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                classSubmission.LogError(Date.Now.ToShortDateString() & " exporting of datalisting report failed for " & exList)
                Exit Sub
            End If

            ' The success message gives the full file path so the user can find the PDF.
            Cursor.Current = Cursors.Arrow
            MessageBox.Show("Data listing report exported successfully." & Environment.NewLine & "The PDF file is located at" & Environment.NewLine & pdfFileStr, "M E S S A G E", _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only requests cancellation. The worker stops at the next CancellationPending check inside
    ''' generateReport or one of the prepare functions, and RunWorkerCompleted then shows the
    ''' cancelled message.
    ''' </summary>
    Private Sub btnCancelReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelReport.Click
        bgWorker.CancelAsync()
    End Sub
End Class
