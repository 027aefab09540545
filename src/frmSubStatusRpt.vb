Imports System.ComponentModel
Imports COMMON

Partial Public Class frmSubStatusRpt

    Private Sub frmSubStatusRpt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Restores the panel hidden in Load before this form and the record-type form are
        ' disposed.
        frmMain.panelMain.Visible = True
        Me.Dispose()
        frmRecordType.Dispose()
    End Sub

    Private Sub frmSubStatusRpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The main panel is hidden while this form is open and shown again in FormClosing.
        frmMain.panelMain.Visible = False

        ' Populate the header labels with the Transmittal information.
        Me.lblRID.Text = classDESApp.submission.Transmittal.RID
        Me.lblAgency.Text = classDESApp.submission.Transmittal.agencyCode
        Me.lblYear.Text = classDESApp.submission.Transmittal.year
        Me.lblName.Text = classDESApp.submission.Transmittal.institutionName

        ' Branch mode leaves out Assessment Area and the two composite types.
        If classDESApp.blnBranch Then
            Me.recordTypes.Add("Transmittal Sheet")
            Me.recordTypes.Add("Small Business")
            Me.recordTypes.Add("Small Farm")
            Me.recordTypes.Add("Other Lines/Loans for Small Business")
            Me.recordTypes.Add("Home Equity")
            Me.recordTypes.Add("Motor Vehicle")
            Me.recordTypes.Add("Credit Card")
            Me.recordTypes.Add("Other Secured Consumer")
            Me.recordTypes.Add("Other Unsecured Consumer")
            Me.recordTypes.Add("Other Miscellaneous Loan Data")
        Else
            Me.recordTypes.Add("Transmittal Sheet")
            Me.recordTypes.Add("Assessment Area")
            Me.recordTypes.Add("Small Business")
            Me.recordTypes.Add("Small Farm")
            Me.recordTypes.Add("Other Lines/Loans for Small Business")
            Me.recordTypes.Add("Home Equity")
            Me.recordTypes.Add("Motor Vehicle")
            Me.recordTypes.Add("Credit Card")
            Me.recordTypes.Add("Other Secured Consumer")
            Me.recordTypes.Add("Other Unsecured Consumer")
            Me.recordTypes.Add("Other Miscellaneous Loan Data")
            Me.recordTypes.Add("Community Development Composite")
            Me.recordTypes.Add("Consortium/Third Party Composite")
        End If

        ' frmRecordType receives this list itself, not a copy.
        frmRecordType.RecordType = recordTypes

        'Set the selected items for branch.
        frmRecordType.SelectedType.Add("Transmittal Sheet")
        ' These five defaults are added whatever blnBranch is, so in branch mode Assessment Area
        ' and Community Development Composite are selected though recordTypes does not offer them.
        frmRecordType.SelectedType.Add("Assessment Area")
        frmRecordType.SelectedType.Add("Small Business")
        frmRecordType.SelectedType.Add("Small Farm")
        frmRecordType.SelectedType.Add("Community Development Composite")

        Me.lblSelected.Text = frmRecordType.SelectedType.Count & " Selected"

        'Initialise the grid visibility.
        Me.dgvStatus.Visible = False
        Me.prgReport.Visible = True
        Me.btnCancelReport.Visible = True

        'Initialise Operational variables
        Me.isPreview = False
        ' Step count is one step for report() plus two per table (one before and one after its
        ' rows are summed). For example, 5 types selected gives 11 steps, and the first step shows
        ' CInt(1 / 11 * 100) = 9%.
        Me.numberToCompute = 1 + (frmRecordType.SelectedType.Count * 2)
        Me.highestPercentageReached = 0

        'It must be on a PreReportRun
        isNotPrintorPreview = True

        'Start the background process to build the report.
        bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
    End Sub

#Region "Menu Buttons"
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' The running worker reads the selection and the flags set below.
        If bgWorker.IsBusy Then
            Return
        End If
        ' A copy is taken, not a reference, because the Else branch clears SelectedType before
        ' re-adding the earlier choice from this list.
        Dim selectedTypes As New List(Of String)

        For i As Integer = 0 To frmRecordType.SelectedType.Count - 1
            selectedTypes.Add(frmRecordType.SelectedType.Item(i))
        Next

        frmRecordType.ShowDialog()

        ' DialogResult is read from the form after ShowDialog; only OK leads to the warning.
        If frmRecordType.DialogResult = Windows.Forms.DialogResult.OK Then
            If MessageBox.Show("You have changed the record types selected." & Environment.NewLine & _
                "The time required to generate this report may vary" & Environment.NewLine & _
                "depending upon the size of your submission.  If you" & Environment.NewLine & _
                "do not want to generate this report again, click on" & Environment.NewLine & _
                "the Cancel button to return to the Submission Status Report." & Environment.NewLine & _
                "Click the OK button to run the Submission Status Report.", _
                "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then

                'Set the selected items for branch.
                If frmRecordType.SelectedType.Count = Me.recordTypes.Count Then
                    Me.lblSelected.Text = "<ALL SELECTED>"
                ElseIf frmRecordType.SelectedType.Count = 0 Then
                    ' With none selected the run still starts; numberToCompute is then 1, so only
                    ' report's own step is counted.
                    Me.lblSelected.Text = "<NONE SELECTED>"
                Else
                    Me.lblSelected.Text = frmRecordType.SelectedType.Count & " Selected"
                End If

                'Initialise the grid visibility.
                Me.dgvStatus.Visible = False
                Me.prgReport.Visible = True
                Me.btnCancelReport.Visible = True

                'Initialise Operational variables
                Me.isPreview = False
                Me.numberToCompute = 1 + (frmRecordType.SelectedType.Count * 2)
                Me.highestPercentageReached = 0

                'It must be on a PreReportRun
                isNotPrintorPreview = True

                'Start the background process to build the report.
                bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
            Else
                ' Restores the selection in place, so frmRecordType keeps the same list object.
                frmRecordType.SelectedType.Clear()

                For i As Integer = 0 To selectedTypes.Count - 1
                    frmRecordType.SelectedType.Add(selectedTypes.Item(i))
                Next
            End If

        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' RunWorkerAsync throws while the worker is busy, and the flags below are read by the
        ' running worker.
        If bgWorker.IsBusy Then
            Return
        End If

        'Initialise the grid visibility.
        Me.dgvStatus.Visible = False
        Me.prgReport.Visible = True
        Me.btnCancelReport.Visible = True

        'Initialise Operational variables
        Me.isPreview = False
        Me.numberToCompute = 1 + (frmRecordType.SelectedType.Count * 2)
        Me.highestPercentageReached = 0

        'It must be on a PreReportRun
        isNotPrintorPreview = False

        'Start the background process to build the report.
        bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If bgWorker.IsBusy Then
            Return
        End If

        'Initialise the grid visibility.
        Me.dgvStatus.Visible = False
        Me.prgReport.Visible = True
        Me.btnCancelReport.Visible = True

        'Initialise Operational variables
        Me.isPreview = True
        Me.numberToCompute = 1 + (frmRecordType.SelectedType.Count * 2)
        Me.highestPercentageReached = 0

        'It must be on a PreReportRun
        isNotPrintorPreview = False

        'Start the background process to build the report.
        bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
    End Sub

    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        ' SetDefaultPrinter changes the Windows default printer for the user, which affects other
        ' programs too. It is called only when the chosen printer is not already the default.
        ' Printing uses the default printer, per the comment below.
        If printSetup.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not printSetup.PrinterSettings.IsDefaultPrinter Then
            Dim printerName As String = Me.printSetup.PrinterSettings.PrinterName
            Try : SetDefaultPrinter(printerName) : Catch ex As TypeLoadException : End Try
        End If
    End Sub

    ''' <summary>
    ''' With Auto, the Unicode form of SetDefaultPrinter is used on current Windows.
    ''' </summary>
    Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinter" (ByVal name As String) As Boolean

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        frmMain.panelMain.Visible = True
        frmRecordType.Dispose()
        Me.Dispose()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        'Create the help Reference location
        ' i.e. topic, or page to show by default.
        Dim hlpString As String = "CRADES\Submission_Status.htm"

        ' Opens the topic inside the help file kept beside the executable; hlpString is the path
        ' within the help file.
        System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath + "\" + "CRADES.chm", HelpNavigator.Topic, hlpString)
    End Sub
#End Region

#Region "Background Worker and Related Methods"

    ''' <summary>
    ''' Main function of the application.  Gets all the data from the different transmittal
    '''   records (based on user selection), builds a DataTable containing the data from 
    '''   the recordsets (for display in the DataGridView) and builds a report.
    ''' </summary>
    ''' <param name="reportTypes">List(Of String) of record types for which data and statuses are to be gathered.</param>
    ''' <param name="worker">BckgroundWorker that invoked this function.</param>
    ''' <param name="e">DoWorkEventArgs indicating if the function has been cancelled.</param>
    ''' <returns>Object containing data to be displayed on the form.  Generally a datatable or a report.</returns>
    ''' <remarks>This function was adapted to run in a background worker thread.
    '''   Its progress can be reported to the UI thread, and it can be cancelled.</remarks>
    Private Function report(ByVal reportTypes As List(Of String), ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As Object
        Dim x As Integer = 0
        Dim percentComplete As Integer

        ' Answering No does not reset CancellationPending, so every later check in the run asks
        ' the same question again.
        If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
            dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                    "M E S S A G E", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question)
            If dl = Windows.Forms.DialogResult.Yes Then
                ' Returning with e.Cancel set makes RunWorkerCompleted see Cancelled. Result must
                ' not be read in that case.
                e.Cancel = True ' Set the cancel property of the event args
                Return Nothing
            Else
                e.Cancel = False
            End If
        End If

        If Not e.Cancel Then
            x += 1 ' Increment the process counter.
            ' numberToCompute is at least 1, so this never divides by zero. It stays at or below
            ' 100 only while getSubStatus returns no more tables than types selected, and
            ' ProgressBar.Value rejects values above its Maximum.
            percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100) ' Determine the percentage complete
            ' highestPercentageReached is shared by report, updateGrid and generateReport, so
            ' progress is posted only when it rises. This avoids repeated ProgressChanged calls
            ' for the same percentage.
            If percentComplete > Me.highestPercentageReached Then
                Me.highestPercentageReached = percentComplete
                worker.ReportProgress(percentComplete) ' Report Progress.
            End If

            ' RunWorkerCompleted reads this flag again to decide how to cast e.Result, so it must
            ' not change while the worker is busy.
            If isNotPrintorPreview Then
                Dim dtbltoRet As New DataTable
                ' x is passed ByRef so the step count continues from 1 in updateGrid and
                ' generateReport.
                Return updateGrid(reportTypes, x, percentComplete, worker, e)
            Else
                Dim rpt As New rptSubStatus
                Return generateReport(reportTypes, x, percentComplete, worker, e)
            End If

        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Builds one grid row per returned table plus a Total row. It returns Nothing when cancelling
    ''' is confirmed. An empty DataSet yields a table with columns but no rows, not even Total.
    ''' </summary>
    Private Function updateGrid(ByVal reportTypes As List(Of String), _
                                ByRef x As Integer, _
                                ByRef percentComplete As Integer, _
                                ByVal worker As BackgroundWorker, _
                                ByVal e As DoWorkEventArgs) As DataTable
        Dim tables As New DataSet
        Dim status As New classReport
        Dim dtblToRet As New DataTable
        Dim DIIncomplete As Integer = 0
        Dim DIError As Integer = 0
        Dim DINotProcessed As Integer = 0
        Dim DIComplete As Integer = 0
        Dim DITotal As Integer = 0
        Dim DITotalIncomplete As Integer = 0
        Dim DITotalError As Integer = 0
        Dim DITotalNotProcessed As Integer = 0
        Dim DITotalComplete As Integer = 0
        Dim DIGrandTotal As Integer = 0

        dtblToRet.Columns.Add("LoanType")
        dtblToRet.Columns.Add("Incomplete")
        dtblToRet.Columns.Add("Errors")
        dtblToRet.Columns.Add("Complete")
        dtblToRet.Columns.Add("Exported")
        dtblToRet.Columns.Add("Total")

        If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
            dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                    "M E S S A G E", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question)
            If dl = Windows.Forms.DialogResult.Yes Then
                e.Cancel = True ' Set the cancel property of the event args
                Return Nothing
            Else
                e.Cancel = False
            End If
        End If

        If Not e.Cancel Then
            If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
                dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                        "M E S S A G E", _
                                        MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question)
                If dl = Windows.Forms.DialogResult.Yes Then
                    e.Cancel = True ' Set the cancel property of the event args
                    Return Nothing
                Else
                    e.Cancel = False
                End If
            End If

            If Not e.Cancel Then
                tables = status.getSubStatus(reportTypes)
            End If

            ' tables starts as an empty DataSet, so if getSubStatus is skipped the loop does not
            ' run.
            If tables.Tables.Count > 0 Then
                For Each dt_subStatRpt As DataTable In tables.Tables
                    x += 1 ' Increment the process counter.
                    percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100) ' Determine the percentage complete
                    If percentComplete > Me.highestPercentageReached Then
                        Me.highestPercentageReached = percentComplete
                        worker.ReportProgress(percentComplete) ' Report Progress.
                    End If

                    If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
                        dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                                "M E S S A G E", _
                                                MessageBoxButtons.YesNo, _
                                                MessageBoxIcon.Question)
                        If dl = Windows.Forms.DialogResult.Yes Then
                            e.Cancel = True ' Set the cancel property of the event args
                            Return Nothing
                        Else
                            e.Cancel = False
                        End If
                    End If

                    If Not e.Cancel Then
                        'Reset the counters for the next DataTable.
                        DITotal = 0
                        DIIncomplete = 0
                        DIError = 0
                        DINotProcessed = 0
                        DIComplete = 0

                        'Determine the row totals.
                        For Each DIrow As DataRow In dt_subStatRpt.Rows
                            If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
                                dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                                        "M E S S A G E", _
                                                        MessageBoxButtons.YesNo, _
                                                        MessageBoxIcon.Question)
                                If dl = Windows.Forms.DialogResult.Yes Then
                                    e.Cancel = True ' Set the cancel property of the event args
                                    Return Nothing
                                Else
                                    e.Cancel = False
                                End If
                            End If

                            If Not e.Cancel Then
                                ' Column 1 of each row holds a status code (1 to 4) and column 0
                                ' holds its count. A code outside 1 to 4 adds to no per-type
                                ' column, but the line after the Select still adds it to the grand
                                ' total.
                                Select Case DIrow(1)
                                    Case 1
                                        ' This assigns rather than adds, so if a table holds two
                                        ' rows with the same code, the column shows the last one
                                        ' while both still count toward DITotal.
                                        DIIncomplete = DIrow.Item(0)
                                        DITotal += DIIncomplete
                                        DITotalIncomplete += DIIncomplete
                                    Case 2
                                        DIError = DIrow.Item(0)
                                        DITotal += DIError
                                        DITotalError += DIError
                                    Case 3
                                        DINotProcessed = DIrow.Item(0)
                                        DITotal += DINotProcessed
                                        DITotalNotProcessed += DINotProcessed
                                    Case 4
                                        DIComplete = DIrow.Item(0)
                                        DITotal += DIComplete
                                        DITotalComplete += DIComplete
                                End Select
                                ' The grand total sums every row of every table. It can exceed the
                                ' sum of the per-type totals when a row carries an unknown status
                                ' code.
                                DIGrandTotal += DIrow.Item(0) 'Total rows.
                            End If
                        Next

                        If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
                            dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                                    "M E S S A G E", _
                                                    MessageBoxButtons.YesNo, _
                                                    MessageBoxIcon.Question)
                            If dl = Windows.Forms.DialogResult.Yes Then
                                e.Cancel = True ' Set the cancel property of the event args
                                Return Nothing
                            Else
                                e.Cancel = False
                            End If
                        End If

                        If Not e.Cancel Then
                            'Populate the grid.
                            Select Case dt_subStatRpt.TableName
                                Case "Transmittal"
                                    ' Values fill the columns by position, so the code 3 count
                                    ' lands under Incomplete, code 1 under Errors, code 2 under
                                    ' Complete and code 4 under Exported; the report totals use
                                    ' the same placement.
                                    dtblToRet.Rows.Add("Transmittal Sheet", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "AsmtArea"
                                    dtblToRet.Rows.Add("Assessment Area", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "SmallBusiness"
                                    dtblToRet.Rows.Add("Small Business", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "SmallFarm"
                                    dtblToRet.Rows.Add("Small Farm", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "OtherSmallBusiness"
                                    dtblToRet.Rows.Add("Other Lines/Loans for Small Business", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "HomeEquity"
                                    dtblToRet.Rows.Add("Home Equity", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "MotorVehicle"
                                    dtblToRet.Rows.Add("Motor Vehicle", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "CreditCard"
                                    dtblToRet.Rows.Add("Credit Card", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "Secured"
                                    dtblToRet.Rows.Add("Other Secured Consumer", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "Unsecured"
                                    dtblToRet.Rows.Add("Other Unsecured Consumer", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "Misc"
                                    dtblToRet.Rows.Add("Other Miscellaneous Loan Data", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "CommDev"
                                    dtblToRet.Rows.Add("Community Development Composite", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                                Case "Consortium"
                                    dtblToRet.Rows.Add("Consortium/Third Party Composite", DINotProcessed, DIIncomplete, DIError, DIComplete, DITotal)
                            End Select
                        End If
                    End If

                    ' This is the second of the two steps each table uses in numberToCompute.
                    x += 1 ' Increment the process counter.
                    percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100) ' Determine the percentage complete
                    If percentComplete > Me.highestPercentageReached Then
                        Me.highestPercentageReached = percentComplete
                        worker.ReportProgress(percentComplete) ' Report Progress.
                    End If
                Next

                'Add the totals row.
                dtblToRet.Rows.Add("Total", DITotalNotProcessed, DITotalIncomplete, DITotalError, DITotalComplete, DIGrandTotal)
            End If
        End If

        Return dtblToRet
    End Function

    ''' <summary>
    ''' Fills the report header from the Transmittal and builds rows with the same layout as
    ''' updateGrid. The report is returned even with no tables, showing only headers and zero
    ''' totals. It returns Nothing when cancelling is confirmed.
    ''' </summary>
    Private Function generateReport(ByVal reportTypes As List(Of String), _
                                    ByRef x As Integer, _
                                    ByRef percentComplete As Integer, _
                                    ByVal worker As BackgroundWorker, _
                                    ByVal e As DoWorkEventArgs) As rptSubStatus
        Dim rpt As New rptSubStatus
        Dim tables As New DataSet
        Dim status As New classReport
        Dim dtblToRet As New DataTable
        Dim DTIncomplete As Integer = 0
        Dim DTError As Integer = 0
        Dim DTNotProcessed As Integer = 0
        Dim DTComplete As Integer = 0
        Dim DTTotal As Integer = 0
        Dim DTrpt_Incomplete As Integer = 0
        Dim DTrpt_Errors As Integer = 0
        Dim DTrpt_NotProcessed As Integer = 0
        Dim DTrpt_Complete As Integer = 0
        Dim DTotalComplete As Integer = 0

        dtblToRet.Columns.Add("LoanType")
        dtblToRet.Columns.Add("Incomplete")
        dtblToRet.Columns.Add("Errors")
        dtblToRet.Columns.Add("Complete")
        dtblToRet.Columns.Add("Exported")
        dtblToRet.Columns.Add("Total")

        'Set the headers and footers for the report.
        Dim respondentAgencyCodeValue As String
        ' Agency codes 1 to 4 map to the abbreviations below; any other value prints "Invalid
        ' Agency Code".
        Select Case classDESApp.submission.Transmittal.agencyCode
            Case 1
                respondentAgencyCodeValue = "OCC"
            Case 2
                respondentAgencyCodeValue = "FRS"
            Case 3
                respondentAgencyCodeValue = "FDIC"
            Case 4
                respondentAgencyCodeValue = "OTS"
            Case Else
                respondentAgencyCodeValue = "Invalid Agency Code"
        End Select

        rpt.lblAddress.Text = classDESApp.submission.Transmittal.streetAddress
        rpt.lblAgency.Text = respondentAgencyCodeValue
        rpt.lblCityStateZip.Text = classDESApp.submission.Transmittal.city + ", " + _
                                    classDESApp.submission.Transmittal.state + "  " + _
                                    classDESApp.submission.Transmittal.zipCode
        ' Date and time are taken when the report is built, in the current culture's short
        ' formats.
        rpt.lblDate.Text = Now.ToShortDateString
        rpt.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" + Environment.NewLine + "Submission Status Report"
        rpt.lblName.Text = classDESApp.submission.Transmittal.institutionName
        rpt.lblRID.Text = classDESApp.submission.Transmittal.RID
        rpt.lblTime.Text = Now.ToShortTimeString
        rpt.lblYear.Text = classDESApp.submission.Transmittal.year

        If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
            dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                    "M E S S A G E", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question)
            If dl = Windows.Forms.DialogResult.Yes Then
                e.Cancel = True ' Set the cancel property of the event args
                Return Nothing
            Else
                e.Cancel = False
            End If
        End If

        If Not e.Cancel Then
            tables = status.getSubStatus(reportTypes)
        End If

        If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
            dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                    "M E S S A G E", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question)
            If dl = Windows.Forms.DialogResult.Yes Then
                e.Cancel = True ' Set the cancel property of the event args
                Return Nothing
            Else
                e.Cancel = False
            End If
        End If

        If Not e.Cancel Then
            If tables.Tables.Count > 0 Then
                For Each dt_subStatRpt As DataTable In tables.Tables
                    If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
                        dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                                "M E S S A G E", _
                                                MessageBoxButtons.YesNo, _
                                                MessageBoxIcon.Question)
                        If dl = Windows.Forms.DialogResult.Yes Then
                            e.Cancel = True ' Set the cancel property of the event args
                            Return Nothing
                        Else
                            e.Cancel = False
                        End If
                    End If

                    If Not e.Cancel Then
                        x += 1 ' Increment the process counter.
                        percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100) ' Determine the percentage complete
                        If percentComplete > Me.highestPercentageReached Then
                            Me.highestPercentageReached = percentComplete
                            worker.ReportProgress(percentComplete) ' Report Progress.
                        End If

                        'Reset the counters for the next DataTable.
                        DTTotal = 0
                        DTIncomplete = 0
                        DTError = 0
                        DTNotProcessed = 0
                        DTComplete = 0

                        'Determine the row totals.
                        For Each DTrow As DataRow In dt_subStatRpt.Rows
                            If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
                                dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                                        "M E S S A G E", _
                                                        MessageBoxButtons.YesNo, _
                                                        MessageBoxIcon.Question)
                                If dl = Windows.Forms.DialogResult.Yes Then
                                    e.Cancel = True ' Set the cancel property of the event args
                                    Return Nothing
                                Else
                                    e.Cancel = False
                                End If
                            End If

                            If Not e.Cancel Then
                                Select Case DTrow(1)
                                    Case 1
                                        DTIncomplete = DTrow.Item(0)
                                        DTTotal += DTIncomplete
                                        DTrpt_Incomplete += DTIncomplete
                                    Case 2
                                        DTError = DTrow.Item(0)
                                        DTTotal += DTError
                                        DTrpt_Errors += DTError
                                    Case 3
                                        DTNotProcessed = DTrow.Item(0)
                                        DTTotal += DTNotProcessed
                                        DTrpt_NotProcessed += DTNotProcessed
                                    Case 4
                                        DTComplete = DTrow.Item(0)
                                        DTTotal += DTComplete
                                        DTrpt_Complete += DTComplete
                                End Select

                                ' This counts every row of every table and status; it fills
                                ' txtGrandTotal.
                                DTotalComplete += DTrow.Item(0) 'Total rows.
                            End If
                        Next

                        If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
                            dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                                    "M E S S A G E", _
                                                    MessageBoxButtons.YesNo, _
                                                    MessageBoxIcon.Question)
                            If dl = Windows.Forms.DialogResult.Yes Then
                                e.Cancel = True ' Set the cancel property of the event args
                                Return Nothing
                            Else
                                e.Cancel = False
                            End If
                        End If

                        If Not e.Cancel Then
                            'Populate the grid.
                            Select Case dt_subStatRpt.TableName
                                Case "Transmittal"
                                    dtblToRet.Rows.Add("Transmittal Sheet", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "AsmtArea"
                                    dtblToRet.Rows.Add("Assessment Area", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "SmallBusiness"
                                    dtblToRet.Rows.Add("Small Business", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "SmallFarm"
                                    dtblToRet.Rows.Add("Small Farm", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "OtherSmallBusiness"
                                    dtblToRet.Rows.Add("Other Lines/Loans for Small Business", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "HomeEquity"
                                    dtblToRet.Rows.Add("Home Equity", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "MotorVehicle"
                                    dtblToRet.Rows.Add("Motor Vehicle", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "CreditCard"
                                    dtblToRet.Rows.Add("Credit Card", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "Secured"
                                    dtblToRet.Rows.Add("Other Secured Consumer", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "Unsecured"
                                    dtblToRet.Rows.Add("Other Unsecured Consumer", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "Misc"
                                    dtblToRet.Rows.Add("Other Miscellaneous Loan Data", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "CommDev"
                                    dtblToRet.Rows.Add("Community Development Composite", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                                Case "Consortium"
                                    dtblToRet.Rows.Add("Consortium/Third Party Composite", DTNotProcessed, DTIncomplete, DTError, DTComplete, DTTotal)
                            End Select

                            ' Unlike updateGrid, the second step here is taken only when the table
                            ' was not cancelled.
                            x += 1 ' Increment the process counter.
                            percentComplete = CInt((CSng(x) / CSng(numberToCompute)) * 100) ' Determine the percentage complete
                            If percentComplete > Me.highestPercentageReached Then
                                Me.highestPercentageReached = percentComplete
                                worker.ReportProgress(percentComplete) ' Report Progress.
                            End If
                        End If
                    End If
                Next
            End If

            If worker.CancellationPending Then ' Check to see if the user has chosen to cancel the report.
                dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                        "M E S S A G E", _
                                        MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question)
                If dl = Windows.Forms.DialogResult.Yes Then
                    e.Cancel = True ' Set the cancel property of the event args
                    Return Nothing
                Else
                    e.Cancel = False
                End If
            End If

            If Not e.Cancel Then
                'Set the Grand totals on the form.
                rpt.txtGrandTotal.Text = DTotalComplete
                rpt.txtTotalComp.Text = DTrpt_Errors
                rpt.txtTotalErrors.Text = DTrpt_Incomplete
                rpt.txtTotalExported.Text = DTrpt_Complete
                rpt.txtTotalIncomp.Text = DTrpt_NotProcessed

                rpt.DataSource = dtblToRet
                rpt.DataMember = dtblToRet.TableName
            End If
        End If

        Return rpt
    End Function

    Private Sub btnCancelReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelReport.Click
        ' CancelAsync only sets CancellationPending; the worker sees it at its next check and asks
        ' for confirmation there.
        bgWorker.CancelAsync()
    End Sub

    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        '  Get the BackgroundWorker that raised this event. 
        Dim worker As BackgroundWorker
        worker = CType(sender, BackgroundWorker)

        ' Assign the result of the computation
        ' to the Result property of the DoWorkEventArgs
        ' object. This is will be available to the 
        ' RunWorkerCompleted eventhandler.
        e.Result = Me.report(CType(e.Argument, List(Of String)), worker, e)

        ' If the operation was cancelled by the user,
        ' set the DoWorkEventArgs.Cancel property to true.
        If worker.CancellationPending AndAlso e.Result Is Nothing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub bgWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        'Update the progress bar.
        Me.prgReport.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Cancelled and Error are checked before Result because reading Result in either case throws
    ''' InvalidOperationException.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        ' Change the cursor to the wait pointer.
        Cursor.Current = Cursors.WaitCursor

        ' First, handle the case where an exception was thrown or the user cancelled the report.
        If (e.Cancelled = True) Then
            MessageBox.Show("The Report has been cancelled by the user." + Environment.NewLine + _
                            "Press Print or Preview to restart or Cancel to return to the Front Page.", _
                            "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnCancelReport.Visible = False
            prgReport.Visible = False
            dgvStatus.Visible = True
        ElseIf e.Error IsNot Nothing Then
            ' Exceptions thrown inside report, updateGrid or generateReport arrive here rather
            ' than at the caller.
            MessageBox.Show(String.Format("An error occurred: {0}", e.Error.Message))
            btnCancelReport.Visible = False
            prgReport.Visible = False
            dgvStatus.Visible = True
        Else
            ' Finally, handle the case where the operation
            '  succeeded.
            If Me.isNotPrintorPreview Then
                Dim results As New DataTable

                ' Show the results in the grid.
                results = CType(e.Result, DataTable)
                ' Grid columns bind by DataPropertyName to the column names added in updateGrid,
                ' so both must be renamed together.
                dgvStatus.DataSource = results
                dgvStatus.DataMember = results.TableName
            Else
                Dim results As New rptSubStatus

                ' Return the result to the form.
                results = CType(e.Result, rptSubStatus)
                ' The viewer is modal, so the progress panel is reset only after it closes.
                If Me.isPreview Then
                    Dim interactivePreview As New frmReportViewer
                    interactivePreview.Text = results.Document.Name
                    interactivePreview.rpt = results
                    interactivePreview.ShowDialog()
                    interactivePreview.Dispose()
                Else
                    results.Document.Printer.PrinterName = ""
                    ' Run must come before Print so the Document has pages to send.
                    results.Run()
                    GrapeCity.ActiveReports.PrintExtension.Print(results.Document, False, True)

                    'System Default Printer.
                    MessageBox.Show("Submission Status report printed successfully", _
                        "M E S S A G E", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Information)
                End If
            End If

            'report work done
            btnCancelReport.Visible = False
            prgReport.Visible = False
            dgvStatus.Visible = True
        End If
    End Sub

#End Region

#Region "Global Variables, Properties (if any)"
    ' The record types offered for selection.
    'Initialise the list
    Private recordTypes As New List(Of String)

    ''' <summary>
    ''' Stores if the report is being previewed (TRUE) or printed (FALSE).
    ''' </summary>
    Private isPreview As Boolean = False

    ''' <summary>
    ''' The number of steps to take to complete the preview/report process.
    ''' </summary>
    Private numberToCompute As Integer = 0
    ''' <summary>
    ''' The highest percentage of completion that has been reported to the UI.
    ''' </summary>
    Private highestPercentageReached As Integer = 0
    ''' <summary>
    ''' Determine if we are running a report or populating a grid
    ''' </summary>
    Private isNotPrintorPreview As Boolean = False

    ''' <summary>
    ''' For catching the dialog results when a user cancels a report process.
    ''' </summary>
    Private dl As DialogResult
#End Region
End Class
