' Runs a batch edit of the current submission on a background worker and shows counts of records
' and records with errors for each selected record type. The user first picks types through
' frmRecordType, whose SelectedType list is filled with all 13 types when the form is shown and
' later passed to the worker as its argument. performBatchEdit runs on the worker thread: it edits
' the Transmittal directly, hands the loan and assessment type codes to classBatchEdit.loanEdits,
' then builds a DataSet of counts. It polls for cancellation between stages and reports progress
' through the form's shared counters. On the UI thread, the completed handler either restores the
' start layout after a cancel or failure, or fills the result grids and enables printing.
Imports COMMON

Public Class frmBatchEdit

    ''' <summary>
    ''' Total number of progress steps for one run, set by btnBegin_Click to four fixed steps plus
    ''' one per selected type. It is the divisor in every percentage calculation and is also passed
    ''' to loanEdits.
    ''' </summary>
    Public numberToCompute As Integer = 0
    ''' <summary>
    ''' Highest percentage reported so far, reset to 0 at Begin. Progress is reported only when a
    ''' new value exceeds it, so the bar never moves backwards or repeats a value. It is passed to
    ''' loanEdits along with the other counters.
    ''' </summary>
    Public highestPercentageReached As Integer = 0
    ''' <summary>
    ''' The order of these 13 names matches the count of 13 that btnSelectRecordType_Click treats as
    ''' "all selected".
    ''' </summary>
    Private recordTypes As New List(Of String) 'Holds types of records in submission as they are generated
    ''' <summary>
    ''' Written on the worker thread on each pass of the selection loop in performBatchEdit.
    ''' </summary>
    Private selectedRecord As String = ""
    ''' <summary>
    ''' Type codes handed to loanEdits, built in the same order as nameEditList. Index cnt in one
    ''' list must describe the same type as index cnt in the other, because result rows take their
    ''' label from nameEditList by that index.
    ''' </summary>
    Private editList As New List(Of Integer)
    Private nameEditList As New List(Of String)
    ''' <summary>
    ''' Set to True when the Transmittal or any edited type shows errors. It chooses which
    ''' completion message the user sees.
    ''' </summary>
    Private edit As Boolean = False
    ''' <summary>
    ''' Success flag returned by loanEdits. When it is False, performBatchEdit returns Nothing
    ''' instead of building counts. It also gates writeFromTemp after the results are shown.
    ''' </summary>
    Private batchDone As Boolean


    ''' <summary>
    ''' Lets the user change the selection in frmRecordType and summarises it in lblSelected. A
    ''' count of 13 equals every type added in frmBatchEdit_Shown.
    ''' </summary>
    Private Sub btnSelectRecordType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectRecordType.Click
        frmRecordType.ShowDialog()
        If frmRecordType.DialogResult = Windows.Forms.DialogResult.OK Then
            If frmRecordType.SelectedType.Count = 13 Then
                lblSelected.Text = "<ALL SELECTED>"
            ElseIf frmRecordType.SelectedType.Count = 0 Then
                lblSelected.Text = "<NONE SELECTED>"
            Else
                lblSelected.Text = frmRecordType.SelectedType.Count & " SELECTED"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets up the start layout: explanatory text, hidden progress and result controls. It also
    ''' seeds frmRecordType with the 13 record type names and selects them all by default.
    ''' </summary>
    Private Sub frmBatchEdit_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim cntr As Integer
        lblText.Text = "This option scans and edits the submission, then displays the total number of " & Environment.NewLine & _
            "records by record type in the submission and the number of records with errors." _
            & Environment.NewLine & Environment.NewLine & _
            "Batch Edit must be used if incomplete records are allowed (see CRA" & Environment.NewLine & _
            "Configuration Options) or if records have been imported into the software." _
            & Environment.NewLine & Environment.NewLine & _
        "The CRA software does not allow records with validity edits to be exported" & Environment.NewLine & _
        "to the Federal Reserve Board.  Perform a batch edit before attempting to" & Environment.NewLine & _
        "export data to ensure all records are error free." & Environment.NewLine & Environment.NewLine & _
        "The time required to generate this batch edit may vary depending on the size" & Environment.NewLine & _
        "of your submission.  If you do not want to generate this report click the" & Environment.NewLine & _
        "Cancel button to return to the Front Page."
        btnPrint.Enabled = False
        btnPrint.Visible = False
        panelBatchResults2.Visible = False
        lblComplete.Visible = False
        lblStatus.Visible = False
        panelProgress.Visible = False
        dgvMicroLoans.Visible = False
        dgvAssessment.Visible = False
        recordTypes.Add("Transmittal Sheet")
        recordTypes.Add("Assessment Area")
        recordTypes.Add("Small Business")
        recordTypes.Add("Small Farm")
        recordTypes.Add("Other Lines/Loans for Small Business")
        recordTypes.Add("Home Equity")
        recordTypes.Add("Motor Vehicle")
        recordTypes.Add("Credit Card")
        recordTypes.Add("Other Secured Consumer")
        recordTypes.Add("Other Unsecured Consumer")
        recordTypes.Add("Other Miscellaneous Loan Data")
        recordTypes.Add("Community Development Composite")
        recordTypes.Add("Consortium/Third Party Composite")
        ' frmRecordType receives this same list object, so both forms see one list of type names.
        frmRecordType.RecordType = recordTypes
        For cntr = 0 To recordTypes.Count - 1 'After labels are displayed, all record types should be selected
            frmRecordType.SelectedType.Add(recordTypes(cntr).ToString)
        Next
        lblSelected.Text = "<ALL SELECTED>"
    End Sub

    ''' <summary>
    ''' Switches the form to its progress layout and disables Cancel, Begin and Help while the
    ''' worker runs. It then starts the worker.
    ''' </summary>
    Protected Overrides Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grpRecord.Visible = False
        lblText.Visible = False
        lblHelp.Visible = False
        lblStatus.Visible = True
        lblComplete.Visible = False
        panelProgress.Visible = True
        panelBatchResults2.Visible = True
        grpDescription.Text = "Batch Edit Progress..."
        btnCancel.Enabled = False
        btnBegin.Enabled = False
        btnHelp.Enabled = False
        ' Four steps are counted inside performBatchEdit itself; the remaining steps, one per
        ' selected type, are the share given to loanEdits with the counters. With all 13 types
        ' selected this is 17, so the first step reports CInt(1 / 17 * 100) = 6 percent.
        numberToCompute = 4 + frmRecordType.SelectedType.Count
        highestPercentageReached = 0
        Me.Cursor = Cursors.AppStarting
        ' The SelectedType list itself becomes e.Argument and arrives in performBatchEdit as
        ' selList.
        bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
    End Sub

    ''' <summary>
    ''' Only requests cancellation. performBatchEdit notices the request at its next
    ''' CancellationPending check between stages, so a stage already running, such as loanEdits, is
    ''' not cut short by this handler.
    ''' </summary>
    Private Sub btnCancelEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelEdit.Click
        bgWorker.CancelAsync()
    End Sub

    ''' <summary>
    ''' Disposes the default instance of frmRecordType before closing this form. The next use of
    ''' frmRecordType therefore gets a fresh instance, and the selection is not carried over to a
    ''' later batch edit.
    ''' </summary>
    Protected Overrides Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmRecordType.Dispose()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the Batch Edit topic of the help file that sits in the application's startup folder.
    ''' </summary>
    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Batch_Edit.htm")
    End Sub

    ''' <summary>
    ''' Prints the results already shown in the two grids. Loan rows are copied into a three-column
    ''' DataTable bound to the report, and the assessment counts go into the report's own text
    ''' boxes.
    ''' </summary>
    Protected Overrides Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim batchRpt As New CRA.rptBatchEdit
        Dim dt As New DataTable
        dt.Columns.Add("RecType")
        dt.Columns.Add("TotalRec")
        dt.Columns.Add("RecsWithErrors")
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        'store data from each record into the data tables for the report
        If dgvMicroLoans.Rows.Count > 0 Then
            ' Each grid row supplies record type, total and error count in cell order 0, 1, 2,
            ' matching the table's columns.
            For Each row As DataGridViewRow In Me.dgvMicroLoans.Rows 'get all rows from the GV
                dt.Rows.Add(row.Cells(0).Value, row.Cells(1).Value, row.Cells(2).Value)
            Next
        Else
            ' With no loan rows, the report sections that would list them are hidden, so only the
            ' assessment summary prints.
            batchRpt.GroupHeader1.Visible = False
            batchRpt.Detail1.Visible = False
        End If
        ' Only the first assessment row is used. It holds the single Assessment Area(s) line that
        ' the completed handler places there.
        If dgvAssessment.Rows.Count > 0 Then
            batchRpt.txtAsmtCount.Text = dgvAssessment.Rows(0).Cells(1).Value
            batchRpt.txtAsmtErrors.Text = dgvAssessment.Rows(0).Cells(2).Value
        Else
            batchRpt.GroupFooter1.Visible = False
        End If
        batchRpt.DataSource = dt    'this is the object that collects all the rows and columns from the above
        batchRpt.DataMember = dt.TableName
        batchRpt.Run()
        batchRpt.Document.Name = "Batch Edit Report"
        ' Sends the finished report document straight to printing through the ActiveReports print
        ' extension.
        GrapeCity.ActiveReports.PrintExtension.Print(batchRpt.Document, False, True)
        Windows.Forms.Cursor.Current = Cursors.Arrow
    End Sub

    'Here is where the real work happens
    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        'Get the BackgroundWorker that raised this event.
        Dim worker As System.ComponentModel.BackgroundWorker
        ' Runs on the worker thread, so performBatchEdit must not touch form controls. Its
        ' DataSet, or Nothing, becomes the Result seen by the completed handler.
        worker = CType(sender, System.ComponentModel.BackgroundWorker)
        e.Result = performBatchEdit(e.Argument, worker, e)
        ' Marking e.Cancel here makes RunWorkerCompleted report Cancelled even if performBatchEdit
        ' returned before setting it.
        If worker.CancellationPending Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Raised on the UI thread for each ReportProgress call, so it can safely update the progress
    ''' bar and its percent label.
    ''' </summary>
    Private Sub bgWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        prgSubmission.Value = e.ProgressPercentage
        lblProgress.Text = e.ProgressPercentage.ToString & "%"
    End Sub

    ''' <summary>
    ''' Runs on the UI thread when the worker ends, taking one of three paths: cancelled, failed, or
    ''' finished with results.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        Dim dbAsmt As New classBatchEdit
        Dim resultData As DataSet
        Dim msgToUser As String
        Windows.Forms.Cursor.Current = Cursors.Arrow
        ' Cancelled must be tested first, because reading e.Result after a cancellation or an
        ' error throws an exception.
        If e.Cancelled Then
            MessageBox.Show("The Batch Edit has been cancelled by the user." & Environment.NewLine & _
                            "Press Begin to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            grpRecord.Visible = True
            lblText.Visible = True
            lblHelp.Visible = True
            lblStatus.Visible = False
            lblComplete.Visible = False
            panelProgress.Visible = False
            panelBatchResults2.Visible = False
            grpDescription.Text = "Description"
            btnCancel.Enabled = True
            btnBegin.Enabled = True
            btnHelp.Enabled = True
            ' The code lists are form fields that performBatchEdit appends to. Clearing them keeps
            ' a restarted run from editing the same types twice.
            editList.Clear()
            nameEditList.Clear()
        ElseIf Not e.Error Is Nothing OrElse e.Result Is Nothing Then
            MessageBox.Show(String.Format("An error occurred: {0}", If(e.Error Is Nothing, "The loan record edits could not be completed.", e.Error.Message)))
            grpRecord.Visible = True
            lblText.Visible = True
            lblHelp.Visible = True
            lblStatus.Visible = False
            lblComplete.Visible = False
            panelProgress.Visible = False
            panelBatchResults2.Visible = False
            grpDescription.Text = "Description"
            btnCancel.Enabled = True
            btnBegin.Enabled = True
            btnHelp.Enabled = True
            editList.Clear()
            nameEditList.Clear()
        Else
            grpDescription.Text = "Batch Edit Results..."
            dgvMicroLoans.Visible = True
            dgvAssessment.Visible = True
            panelProgress.Visible = False
            lblStatus.Visible = False
            lblComplete.Visible = True
            btnHelp.Enabled = True
            resultData = New DataSet
            ' The result is the DataSet built by performBatchEdit, whose first table is always
            ' present.
            resultData = CType(e.Result, DataSet)
            If Not resultData Is Nothing Then
                ' The edit flag was set on the worker thread whenever a Transmittal or type count
                ' showed errors.
                If edit Then
                    msgToUser = "Batch Edit Complete." & Environment.NewLine & _
                    "Errors were found on the Transmittal and/or loan records." & Environment.NewLine & _
                    "To identify specific errors, print the Error Report for this submission."
                Else
                    msgToUser = "Batch Edit Complete." & Environment.NewLine & _
                    "Batch Edit successful (without errors)."
                End If
                MessageBox.Show(msgToUser, "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                'If there are more than 1 rectypes being edited, put the Assessment results in an seperate data grid view
                If frmRecordType.SelectedType.Contains("Assessment Area") And frmRecordType.SelectedType.Count > 1 Then
                    ' Table 1 exists only when Assessment Area was selected together with other
                    ' types. In that case loan rows go to dgvMicroLoans and the assessment row
                    ' goes to its own grid.
                    dgvMicroLoans.RowTemplate.Height = 15
                    For Each dr As DataRow In resultData.Tables(0).Rows
                        ' The assessment row is stored in Table 1 in this case, so this test keeps
                        ' any row with that exact label out of the loan grid.
                        If dr(0) <> "Assessment Area" Then
                            dgvMicroLoans.Rows.Add(dr(0), dr(1), dr(2))
                        End If
                    Next
                    dgvMicroLoans.ClearSelection()
                    'get the Assesssment area counts
                    dgvAssessment.RowTemplate.Height = 15
                    For Each dr As DataRow In resultData.Tables(1).Rows
                        dgvAssessment.Rows.Add(dr(0), dr(1), dr(2))
                    Next
                    dgvAssessment.ClearSelection()
                    ' if only processing Assessment Area, just show that datagrid
                ElseIf frmRecordType.SelectedType.Contains("Assessment Area") And frmRecordType.SelectedType.Count = 1 Then
                    dgvAssessment.RowTemplate.Height = 15
                    For Each dr As DataRow In resultData.Tables(0).Rows
                        dgvAssessment.Rows.Add(dr(0), dr(1), dr(2))
                    Next
                    dgvAssessment.ClearSelection()
                Else 'Just enter the microloan results
                    dgvMicroLoans.RowTemplate.Height = 15
                    For Each dr As DataRow In resultData.Tables(0).Rows
                        dgvMicroLoans.Rows.Add(dr(0), dr(1), dr(2))
                    Next
                    dgvMicroLoans.ClearSelection()
                End If
                ' Called on a new classBatchEdit instance, and only after loanEdits reported
                ' success for this run.
                If batchDone Then
                    dbAsmt.writeFromTemp()
                End If
            End If
            ' After a successful run, Begin is hidden and Cancel becomes the way back to the front
            ' page. A second batch edit therefore needs the form to be reopened.
            btnCancel.Text = "Front Page"
            btnCancel.Enabled = True
            btnBegin.Visible = False
            btnPrint.Visible = True
            btnPrint.Enabled = True
            panelBatchResults2.Visible = True
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Does the batch edit on the worker thread and returns the count table, or Nothing when
    ''' cancelled or when loanEdits fails. Progress advances four times here: after the Transmittal
    ''' stage, after the selection loop, after loanEdits, and after the counts. Each advance sends a
    ''' new percentage to ReportProgress only when it exceeds highestPercentageReached.
    ''' </summary>
    Private Function performBatchEdit(ByVal selList As List(Of String), ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As DataSet

        Dim doneCounter As Integer = 0
        Dim lastPercentageUpdated As Integer
        Dim resultData As New DataSet 'Create wrapper

        ' Table 0 always exists, with RecType, TotalRec and RecsWithErrors columns. Table 1 is
        ' added later only for a separate assessment row.
        resultData.Tables.Add() 'table to hold results
        resultData.Tables(0).Columns.Add("RecType")
        resultData.Tables(0).Columns.Add("TotalRec")
        resultData.Tables(0).Columns.Add("RecsWithErrors")

        ' The same pattern repeats before each stage: a pending cancel sets e.Cancel and returns
        ' Nothing at once. e.Cancel is set only just before such a return, so the Not e.Cancel
        ' guards that follow always pass.
        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        Else

            Dim counter As Integer = 0 'Used for counting the progress
            Dim dbAsmt As New classBatchEdit
            Dim trans As New classTransmittal
            ' The submission's own Transmittal object is used, so EditTS and the error check
            ' further down both work on it.
            trans = COMMON.classDESApp.submission.Transmittal

            If worker.CancellationPending Then
                e.Cancel = True
                Return Nothing
            Else
                'Edit Transmittal
                If Not e.Cancel Then
                    ' First progress step. With only Transmittal Sheet selected, numberToCompute
                    ' is 5 and this reports 20 percent.
                    counter += 1 'increment counter
                    'update our percentage only if we've reached a new point
                    lastPercentageUpdated = CInt((CSng(counter) / numberToCompute) * 100)
                    If lastPercentageUpdated > highestPercentageReached Then
                        highestPercentageReached = lastPercentageUpdated
                        'Notify the worker thread of a progress change.
                        worker.ReportProgress(lastPercentageUpdated)
                    End If
                End If

                If worker.CancellationPending Then
                    e.Cancel = True
                    Return Nothing
                Else
                    'Check all other rectypes for edits
                    If Not e.Cancel Then
                        ' Walks the selected names in their list order. Transmittal Sheet is
                        ' edited on the spot, while every other type is queued as a code with its
                        ' name for loanEdits.
                        For cntr As Integer = 0 To selList.Count - 1    'get each of the selected rectypes to edit
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            Else
                                If Not e.Cancel Then
                                    selectedRecord = selList.Item(cntr)
                                    ' Matching is on the exact type names added in
                                    ' frmBatchEdit_Shown.
                                    Select Case selectedRecord
                                        Case "Transmittal Sheet"
                                            ' The Transmittal is edited in place and its status is
                                            ' stored before any loan records are processed.
                                            COMMON.classDESApp.submission.EditTS(trans)
                                            dbAsmt.updateTransmittalStatus(trans)
                                        Case "Assessment Area"
                                            ' Code 99 marks Assessment Area. The results stage
                                            ' reports it separately and skips it in the per-type
                                            ' loop.
                                            editList.Add(99)
                                            nameEditList.Add(selectedRecord)
                                        Case "Small Business"
                                            editList.Add(1)
                                            nameEditList.Add(selectedRecord)
                                        Case "Small Farm"
                                            editList.Add(2)
                                            nameEditList.Add(selectedRecord)
                                        Case "Other Lines/Loans for Small Business"
                                            editList.Add(3)
                                            nameEditList.Add(selectedRecord)
                                        Case "Home Equity"
                                            editList.Add(4)
                                            nameEditList.Add(selectedRecord)
                                        Case "Motor Vehicle"
                                            editList.Add(5)
                                            nameEditList.Add(selectedRecord)
                                        Case "Credit Card"
                                            editList.Add(6)
                                            nameEditList.Add(selectedRecord)
                                        Case "Other Secured Consumer"
                                            editList.Add(7)
                                            nameEditList.Add(selectedRecord)
                                        Case "Other Unsecured Consumer"
                                            editList.Add(8)
                                            nameEditList.Add(selectedRecord)
                                        Case "Other Miscellaneous Loan Data"
                                            editList.Add(9)
                                            nameEditList.Add(selectedRecord)
                                        Case "Community Development Composite"
                                            editList.Add(10)
                                            nameEditList.Add(selectedRecord)
                                        ' Any name not matched above falls here and is queued as
                                        ' code 11.
                                        Case Else
                                            editList.Add(11) 'Consortium/Third Party Composite
                                            nameEditList.Add(selectedRecord)
                                    End Select
                                End If
                            End If
                        Next
                    End If
                    If worker.CancellationPending Then
                        e.Cancel = True
                        Return Nothing
                    Else
                        'Edit Rectypes
                        If Not e.Cancel Then
                            ' Second progress step, taken once the selection loop is done.
                            counter += 1 'increment counter
                            'update our percentage only if we've reached a new point
                            lastPercentageUpdated = CInt((CSng(counter) / numberToCompute) * 100)
                            If lastPercentageUpdated > highestPercentageReached Then
                                highestPercentageReached = lastPercentageUpdated
                                'Notify the worker thread of a progress change.
                                worker.ReportProgress(lastPercentageUpdated)
                            End If
                        End If
                        If worker.CancellationPending Then
                            e.Cancel = True
                            Return Nothing
                        Else
                            If Not e.Cancel Then
                                ' All queued type codes are edited in this one call. The worker
                                ' and the progress counters are passed so the call can report its
                                ' own progress, and its Boolean result decides whether counts are
                                ' built.
                                batchDone = dbAsmt.loanEdits(editList, counter, lastPercentageUpdated, numberToCompute, highestPercentageReached, worker)
                            End If
                            If worker.CancellationPending Then
                                e.Cancel = True
                                Return Nothing
                            Else
                                If Not e.Cancel Then
                                    ' Third progress step, taken after loanEdits returns.
                                    counter += 1 'increment counter
                                    'update our percentage only if we've reached a new point
                                    lastPercentageUpdated = CInt((CSng(counter) / numberToCompute) * 100)
                                    If lastPercentageUpdated > highestPercentageReached Then
                                        highestPercentageReached = lastPercentageUpdated
                                        'Notify the worker thread of a progress change.
                                        worker.ReportProgress(lastPercentageUpdated)
                                    End If
                                End If
                                If worker.CancellationPending Then
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    If Not e.Cancel Then
                                        If batchDone Then 'test of edits were performed successfully
                                            ' This DataSet is replaced by each getEditCounts call
                                            ' below. Table 0, row 0 holds the total, and Table 1
                                            ' holds the error data.
                                            Dim eds As New DataSet
                                            If worker.CancellationPending Then
                                                e.Cancel = True
                                                Return Nothing
                                            Else
                                                If Not e.Cancel Then

                                                    'display Edited recordtypes, totaly records and records with errors in the gridview
                                                    Dim eCnt As String
                                                    Dim eErr As String
                                                    'First add the TS
                                                    If selList.Contains("Transmittal Sheet") Then
                                                        Dim tserr As Integer
                                                        ' The validity and syntax edit strings are joined
                                                        ' and split on spaces. A non-empty first token
                                                        ' counts as one Transmittal with errors; for example
                                                        ' "" and "" give "" and a count of 0.
                                                        If (trans.validityEdits & trans.syntaxEdits).Split(" "c)(0) <> "" Then
                                                            tserr = 1
                                                            edit = True
                                                        Else
                                                            tserr = 0
                                                        End If
                                                        ' There is only ever one Transmittal, so its total
                                                        ' is always "1" and its error count is 0 or 1.
                                                        resultData.Tables(0).Rows.Add("Transmittal", "1", tserr)
                                                    End If
                                                    If selList.Contains("Assessment Area") Then
                                                        ' Counts for Assessment Area come from code 99,
                                                        ' whether or not other types were also queued.
                                                        eds = dbAsmt.getEditCounts(99)
                                                        ' A total of "0" is shown as "None", with a blank
                                                        ' error column.
                                                        If eds.Tables(0).Rows(0).Item(0) = "0" Then
                                                            eCnt = "None"
                                                            eErr = ""
                                                        Else
                                                            eCnt = eds.Tables(0).Rows(0).Item(0)
                                                            ' For Assessment Area the error count is the value
                                                            ' in Table 1's first cell, not the number of rows in
                                                            ' Table 1 as for the loan types below.
                                                            eErr = eds.Tables(1).Rows(0).Item(0)
                                                            If eErr > 0 Then
                                                                edit = True
                                                            End If
                                                        End If
                                                        ' With other types selected, the assessment row goes
                                                        ' into its own Table 1, which the completed handler
                                                        ' sends to dgvAssessment. With Assessment Area
                                                        ' alone, the row stays in Table 0.
                                                        If selList.Count > 1 Then
                                                            resultData.Tables.Add()
                                                            resultData.Tables(1).Columns.Add("RecType")
                                                            ' RecType is declared as a string column; the other
                                                            ' columns keep the default column type.
                                                            resultData.Tables(1).Columns("RecType").DataType = System.Type.GetType("System.String")
                                                            resultData.Tables(1).Columns.Add("TotalRec")
                                                            resultData.Tables(1).Columns.Add("RecsWithErrors")
                                                            ' The label begins with a space, so it never equals
                                                            ' the "Assessment Area" name tested in the completed
                                                            ' handler.
                                                            resultData.Tables(1).Rows.Add(" Assessment Area(s)", eCnt, eErr)
                                                        Else
                                                            resultData.Tables(0).Rows.Add(" Assessment Area(s)", eCnt, eErr)
                                                        End If
                                                    End If
                                                    ' One result row is added per queued type, in queue
                                                    ' order. Each row is labelled from nameEditList at
                                                    ' the same index.
                                                    For cnt As Integer = 0 To editList.Count - 1
                                                        If worker.CancellationPending Then
                                                            e.Cancel = True
                                                            Return Nothing
                                                        Else
                                                            If Not e.Cancel Then
                                                                ' editList holds integers, so 99 is compared after
                                                                ' converting "99". The assessment row was already
                                                                ' added above.
                                                                If editList.Item(cnt) <> "99" Then 'Assessment area edit results are processed and displayed above
                                                                    eds = dbAsmt.getEditCounts(editList.Item(cnt))
                                                                    If eds.Tables(0).Rows(0).Item(0).ToString = "0" Then
                                                                        eCnt = "None"
                                                                        eErr = ""
                                                                    Else
                                                                        eCnt = eds.Tables(0).Rows(0).Item(0)
                                                                        ' For loan types the error count is the number of
                                                                        ' rows in Table 1. For example, three rows there
                                                                        ' give 3 and set edit to True.
                                                                        eErr = eds.Tables(1).Rows.Count
                                                                        If eErr > 0 Then
                                                                            edit = True
                                                                        End If
                                                                    End If
                                                                    ' The row label comes from nameEditList at the same
                                                                    ' index cnt as the code, relying on the two lists
                                                                    ' being built in step.
                                                                    resultData.Tables(0).Rows.Add(nameEditList.Item(cnt), eCnt, eErr)
                                                                End If
                                                            End If
                                                        End If
                                                    Next
                                                End If
                                                If worker.CancellationPending Then
                                                    e.Cancel = True
                                                    Return Nothing
                                                Else
                                                    'Edit is complete.  Display results.
                                                    If Not e.Cancel Then
                                                        ' Fourth and last progress step. When counter
                                                        ' reaches numberToCompute, this reports 100 percent.
                                                        counter += 1 'increment counter
                                                        'update our percentage only if we've reached a new point
                                                        lastPercentageUpdated = CInt((CSng(counter) / numberToCompute) * 100)
                                                        If lastPercentageUpdated > highestPercentageReached Then
                                                            highestPercentageReached = lastPercentageUpdated
                                                            'Notify the worker thread of a progress change.
                                                            worker.ReportProgress(lastPercentageUpdated)
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        Else
                                            ' When loanEdits reports failure, Nothing is returned
                                            ' without setting e.Cancel. The completed handler then
                                            ' treats the missing result as an error, shows a
                                            ' message and restores the form so Begin can be
                                            ' pressed again.
                                            Return Nothing
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Marks all added rows as unchanged before the DataSet is handed to the completed
            ' handler.
            resultData.AcceptChanges()
            Return resultData
        End If
    End Function
End Class
