' Batch-rewrites MSA/MD codes in the Loan and AssessmentGeographies tables of the submission
' database, running the work on a BackgroundWorker so the form stays responsive. It has two modes:
' fill rows whose code is 'NA' from a Census table lookup by state, county and tract, or replace
' one user-entered old code with a new code that has been checked against the msa table.
' btnBegin_Click validates and starts the worker, DoWork picks the batch method from
' ChangeMSAFlag, and RunWorkerCompleted reports the totals and closes the form. Each batch method
' records every row it changes so that a confirmed cancel or an exception can write the prior code
' back. The optional audit trail is built from these same records. The row and update counters are
' form fields shared between the worker thread and the completion handler.
Imports COMMON

Imports System.ComponentModel
Imports System.Text
Imports System.Drawing.Printing
Imports System.Data.SqlServerCe

Public Class frmBatchMsa

    ''' <summary>
    ''' Printer helper for the audit trail; both batch methods create a new one each time they
    ''' print.
    ''' </summary>
    Private cprs As classPrintAuditTrail
    ''' <summary>
    ''' Number of loan rows matching the current batch's filter. When it is above zero the loan loop
    ''' runs, and it is the divisor for loan-phase progress.
    ''' </summary>
    Dim intLarTempCount As Integer = 0
    ''' <summary>
    ''' Number of geography rows matching the current batch's filter. When it is above zero the
    ''' geography loop runs and drives the progress bar; the loan loop then reports no progress.
    ''' </summary>
    Dim intGeoTempCount As Integer = 0
    ''' <summary>
    ''' Running count of loan rows read, used as the numerator for loan progress and to decide
    ''' whether a cancel has loan changes to revert.
    ''' </summary>
    Dim intRow As Integer = 0
    ''' <summary>
    ''' Running count of geography rows read, used as the numerator for geography progress and in
    ''' the cancel-revert check.
    ''' </summary>
    Dim intGeoRow As Integer = 0
    Dim CurrentPercentage As Integer

    ''' <summary>
    ''' Loans changed in this run; shown in the completion label and the audit trail, and zeroed by
    ''' RunWorkerCompleted after display.
    ''' </summary>
    Dim UpdateCount As Integer
    ''' <summary>
    ''' Geography rows changed in this run; used the same way as UpdateCount.
    ''' </summary>
    Dim UpdateGeoCount As Integer

    Dim RecCount As Long
    ''' <summary>
    ''' Total of all Loan rows, not just the matching ones; reported as "records read" and "found".
    ''' </summary>
    Dim TotalRecords As Long
    ''' <summary>
    ''' Total of all AssessmentGeographies rows, whatever their code; reported as "records read" and
    ''' "found".
    ''' </summary>
    Dim TotalGeoRecords As Long
    Dim TotalChanged As Long
    Dim msg As String
    ''' <summary>
    ''' Set by the cancel button. The loops prompt only when this and CancellationPending are both
    ''' true. A "No" answer clears it so the run continues, and a confirmed cancel leaves it true so
    ''' RunWorkerCompleted shows the cancelled message.
    ''' </summary>
    Dim CancelFlag As Boolean
    ''' <summary>
    ''' Mirrors chkChangeMSA: True selects the old-to-new replacement mode, False selects the
    ''' NA-fill mode.
    ''' </summary>
    Dim ChangeMSAFlag As Boolean
    Dim ch1Text As String
    Dim ch2Text As String
    Dim ch3Text As String
    Dim ch4Text As String

#Region " Background Worker "

    ''' <summary>
    ''' Runs on the worker thread. Both batch methods rethrow after their own error handling, so a
    ''' failure arrives in RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        If ChangeMSAFlag = True Then
            BatchSingleMSAMD()
        Else
            BatchMSAMD()
        End If

    End Sub

    ''' <summary>
    ''' Raised on the UI thread with the integer percentages that the batch loops compute.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

        prgBatchMSA.Value = e.ProgressPercentage

    End Sub

    ''' <summary>
    ''' Runs on the UI thread once DoWork returns or throws. Every branch ends by closing the form,
    ''' so the label and message here are the last feedback the user sees.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        btnCancelChange.Visible = False
        ' The bar stays visible only when at least one row was changed.
        If UpdateCount > 0 Or UpdateGeoCount > 0 Then
            prgBatchMSA.Visible = True
        Else
            prgBatchMSA.Visible = False
        End If

        ' The batch method has already shown the error message, logged it and attempted the
        ' rollback, so all that is left is to close the form.
        If e.Error IsNot Nothing Then
            Me.Close()
        ElseIf CancelFlag = False Then
            gbxProcess.Visible = True
            ' Totals come from the shared counters, which the worker set before it returned.
            lblRecordChanged.Text = "Total number of ASMT records changed: " & UpdateGeoCount & vbLf & vbCr & "Total number of ASMT records read: " & TotalGeoRecords & Environment.NewLine & Environment.NewLine & "Total number of LOAN records changed: " & UpdateCount & vbLf & vbCr & "Total number of LOAN records read: " & TotalRecords
            MessageBox.Show("Batch MSA/MD completed successfully", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("Batch MSA/MD cancelled by user", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If

        ' Counters are cleared only after they have been displayed.
        UpdateGeoCount = 0
        UpdateCount = 0

    End Sub

#End Region

#Region " Printer Check "

    ''' <summary>
    ''' True when at least one printer is installed. The batch methods call this before printing; a
    ''' False result skips the audit trail but leaves the database changes in place.
    ''' </summary>
    Public Function PrinterDefined() As Boolean
        If PrinterSettings.InstalledPrinters.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

    ''' <summary>
    ''' Replacement mode: every Loan and AssessmentGeographies row whose code equals txtOldMsa gets
    ''' txtNewMsa. Loans are processed first, then geographies, and each change is recorded in
    ''' ArrayMaster or AstMaster. Those lists feed the cancel revert, RollbackChanges and the audit
    ''' trail. Both readers and all updates share LarCountConn.
    ''' </summary>
    Sub BatchSingleMSAMD()

        Dim msg As String
        Dim LoanRecord As TempLoanObject
        Dim ArrayMaster As New ArrayList
        Dim AstMaster As New ArrayList
        Dim AstRecord As TempAstObject
        Dim sb As New StringBuilder
        Dim ConPercentage As Integer
        Dim Count As Integer = 0
        Dim Region As String
        Dim FindRecord As String
        Dim Status As String = CRAStatusType.Edited
        Dim LarCountCmd As New SqlCeCommand
        ' Main submission database; all reads and updates in this method go through this
        ' connection.
        Dim LarCountConn As New SqlCeConnection("Data Source=" + classDesApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        Dim CensusConn As New SqlCeConnection("Data Source=" + classDesApp.submission.CensusFilename + ";Max Database Size = 4000;")
        Dim Year As String
        Dim inc As Integer

        LarCountConn.Open()
        CensusConn.Open()
        LarCountCmd.Connection = LarCountConn
        CancelFlag = False

        LarCountCmd.CommandText = "Select Count(*) As LarCount From Loan"
        LarCountCmd.CommandType = CommandType.Text
        ' Count of every loan row; this becomes the "LOAN records read/found" total, not the
        ' number to be changed.
        TotalRecords = Convert.ToInt32(LarCountCmd.ExecuteScalar())

        Dim TsIdCmd As New SqlCeCommand
        TsIdCmd.Connection = LarCountConn
        TsIdCmd.CommandText = "Select (RespID + ' - ' + AgcyCode + ' - ' + actvYear) As TSInfo From Transmittal"
        TsIdCmd.CommandType = CommandType.Text
        ' ExecuteScalar returns the first row's first column, so the header shows one
        ' transmittal's concatenated identifiers.
        Dim TsId As String = TsIdCmd.ExecuteScalar()
        Dim LarSelect As String
        Dim LarCount As String
        Dim CensusSelect As String
        Dim CensusCount As String
        Dim PanelSelect As String

        'Loop thru counting records needed for the Update process
        LarSelect = "select LoanNumber, MSA_Code, Tract_Code,State_Code, County_Code from Loan Where msa_Code = ?"
        ' Same filter as LarSelect, so intLarTempCount equals the number of rows the reader will
        ' yield and serves as the progress divisor.
        LarCount = "select count(*)from loan Where msa_Code = ?"

        Dim LarCmd As New SqlCeCommand(LarCount, LarCountConn)
        LarCmd.Parameters.AddWithValue("msa_Code", txtOldMsa.Text)
        Dim LarSelectCmd As New SqlCeCommand(LarSelect, LarCountConn)
        LarSelectCmd.Parameters.AddWithValue("msa_Code", txtOldMsa.Text)
        ' The reader is opened before the count runs; both commands use the same open connection.
        Dim LarRead As SqlCeDataReader = LarSelectCmd.ExecuteReader()

        intLarTempCount = Convert.ToInt32(LarCmd.ExecuteScalar())

        CensusSelect = "select AsmtNumber, Number, MSACode, CensusCode, StateCode, CountyCode from AssessmentGeographies Where MsaCode = ?"
        CensusCount = "select count(*)from AssessmentGeographies Where MsaCode = ?"
        ' Unfiltered count used only for the report's "found/read" totals.
        PanelSelect = "select count(*)from AssessmentGeographies"

        Dim CensusCmd As New SqlCeCommand(CensusCount, LarCountConn)
        CensusCmd.Parameters.AddWithValue("msaCode", txtOldMsa.Text)
        Dim PanelCmd As New SqlCeCommand(PanelSelect, LarCountConn)
        Dim CensusSelectCmd As New SqlCeCommand(CensusSelect, LarCountConn)
        CensusSelectCmd.Parameters.AddWithValue("msaCode", txtOldMsa.Text)
        Dim CensusRead As SqlCeDataReader = CensusSelectCmd.ExecuteReader()

        ' Filtered geography count, which serves as the geography-phase progress divisor and gates
        ' that loop.
        intGeoTempCount = Convert.ToInt32(CensusCmd.ExecuteScalar())
        TotalGeoRecords = Convert.ToInt32(PanelCmd.ExecuteScalar())

        Try

            ' Nothing is updated when neither table has a row with the old code, but the audit
            ' trail (if checked) still prints zero totals.
            If intLarTempCount > 0 Or intGeoTempCount > 0 Then

                If intLarTempCount > 0 Then

                    While LarRead.Read()

                        ' Counts every row read, including rows that are not changed, so progress
                        ' reaches 100 at the last row.
                        intRow = intRow + 1

                        ' Cancellation is polled once per row. On "Yes" the loans already changed
                        ' get the old code back, the connection is disposed and the method exits;
                        ' the Finally block still runs.
                        If Me.BackgroundWorker1.CancellationPending = True Then
                            If CancelFlag = True Then
                                Msg = "Are you sure you want to cancel the batch process?"
                                If MsgBox(Msg, vbYesNo, "Batch MSA/MD") = MsgBoxResult.Yes Then
                                    ' With intRow at 1 the current row has not been updated yet,
                                    ' so there is nothing to revert.
                                    If intRow > 1 Then
                                        Dim UpdCmd As SqlCeCommand = LarCountConn.CreateCommand
                                        If ArrayMaster.Count > 0 Then
                                            For Each objTemp As TempLoanObject In ArrayMaster
                                                UpdCmd.Parameters.Clear()
                                                UpdCmd.CommandText = "update Loan set Msa_Code = ? where LoanNumber = ?"
                                                UpdCmd.Parameters.AddWithValue("msa_Code", txtOldMsa.Text)
                                                UpdCmd.Parameters.AddWithValue("loanNum", objTemp.LoanNumber)
                                                UpdCmd.ExecuteNonQuery()
                                            Next
                                        End If

                                    End If
                                    If LarCountConn.State = ConnectionState.Open Then
                                        ' After Dispose the state is no longer Open, so the
                                        ' Finally block skips its Close.
                                        LarCountConn.Dispose()
                                    End If
                                    ' Exiting here skips the audit trail. RunWorkerCompleted sees
                                    ' CancelFlag still True and reports a user cancel.
                                    Exit Sub

                                Else
                                    ' Declining clears the flag and processing continues.
                                    ' CancellationPending stays set, so another click on cancel
                                    ' raises the prompt again on the next row.
                                    CancelFlag = False
                                End If
                            End If
                        End If
                        ' The new code was checked against the msa table in btnBegin_Click before
                        ' the worker started.
                        Dim var As Object = txtNewMsa.Text

                        If var IsNot Nothing Or var <> "" Then
                            Dim Cmd As SqlCeCommand = LarCountConn.CreateCommand
                            ' The new code and loan number are bound as parameters. The Status
                            ' value is inlined so the loan is marked with the edited status in the
                            ' same statement.
                            Cmd.CommandText = "Update " & "loan" & " Set Msa_Code = ?, Status = '" & Status & "' where LoanNumber = ?"
                            Cmd.Parameters.AddWithValue("msa_Code", var)
                            Cmd.Parameters.AddWithValue("loanNum", LarRead.Item("LoanNumber"))
                            Cmd.ExecuteScalar()

                            ' The record keeps the loan number for reverting, and the read and new
                            ' codes for the audit trail.
                            LoanRecord = New TempLoanObject
                            LoanRecord.LoanNumber = LarRead.Item("LoanNumber")
                            LoanRecord.MSA = LarRead.Item("MSA_Code")
                            LoanRecord.UpdateFlag = 1
                            LoanRecord.NewMSA = CStr(var)
                            UpdateCount += 1
                            ArrayMaster.Add(LoanRecord)

                        End If

                        ' When a geography phase follows, only that loop moves the bar. Example:
                        ' with 8 matching loans, row 3 reports 300 \ 8 = 37.
                        If intGeoTempCount < 1 Then
                            BackgroundWorker1.ReportProgress((intRow * 100) \ intLarTempCount)
                        End If

                    End While

                End If

                ' Runs after the loan loop, so on a cancel here both lists may hold changes to
                ' revert.
                If intGeoTempCount > 0 Then

                    While CensusRead.Read()

                        intGeoRow = intGeoRow + 1

                        If Me.BackgroundWorker1.CancellationPending = True Then
                            If CancelFlag = True Then
                                msg = "Are you sure you want to cancel the batch process?"
                                If MsgBox(msg, vbYesNo, "Batch MSA/MD") = MsgBoxResult.Yes Then
                                    ' A confirmed cancel in this phase reverts loans first (if any
                                    ' loan row was read), then the geographies already changed,
                                    ' then exits.
                                    If intRow > 0 Then
                                        Dim cmdUpdateCensus As SqlCeCommand = LarCountConn.CreateCommand()
                                        If ArrayMaster.Count > 0 Then
                                            For Each objTemp As TempLoanObject In ArrayMaster
                                                cmdUpdateCensus.Parameters.Clear()
                                                cmdUpdateCensus.CommandText = "update Loan set msa_Code = ? where LoanNumber = ?"
                                                cmdUpdateCensus.Parameters.AddWithValue("msa_Code", txtOldMsa.Text)
                                                cmdUpdateCensus.Parameters.AddWithValue("loanNum", objTemp.LoanNumber)
                                                cmdUpdateCensus.ExecuteNonQuery()
                                            Next
                                        End If
                                    End If
                                    If intGeoRow > 1 Then
                                        Dim AstUpdateCommand As SqlCeCommand = LarCountConn.CreateCommand()
                                        If AstMaster.Count > 0 Then
                                            For Each objTemp As TempAstObject In AstMaster
                                                AstUpdateCommand.Parameters.Clear()
                                                AstUpdateCommand.CommandText = "update AssessmentGeographies set MsaCode = ? where AsmtNumber = ? And Number = ?"
                                                AstUpdateCommand.Parameters.AddWithValue("msaCode", txtOldMsa.Text)
                                                AstUpdateCommand.Parameters.AddWithValue("asmtNumber", objTemp.AstNumber)
                                                AstUpdateCommand.Parameters.AddWithValue("number", objTemp.GeoNumber)
                                                AstUpdateCommand.ExecuteNonQuery()
                                            Next
                                        End If
                                    End If
                                    If LarCountConn.State = ConnectionState.Open Then
                                        LarCountConn.Dispose()
                                    End If
                                    Exit Sub
                                Else
                                    CancelFlag = False
                                End If
                            End If
                        End If

                        ' The new code again comes from the textbox. VB names ignore case, so the
                        ' later "var" refers to this Var.
                        Dim Var As Object = txtNewMsa.Text
                        If Var IsNot Nothing Or Var <> "" Then

                            Dim Cmd As SqlCeCommand = LarCountConn.CreateCommand
                            ' A geography row is identified by the pair AsmtNumber and Number.
                            Cmd.CommandText = "Update AssessmentGeographies Set MsaCode = ? where AsmtNumber = ? And Number = ?"
                            Cmd.Parameters.AddWithValue("msaCode", Var)
                            Cmd.Parameters.AddWithValue("asmtNumber", CensusRead.Item("AsmtNumber"))
                            Cmd.Parameters.AddWithValue("number", CensusRead.Item("Number"))
                            'Update AssessmentArea status

                            Dim AreaCmd As SqlCeCommand = LarCountConn.CreateCommand
                            ' Marks the parent assessment area as edited. It runs once per changed
                            ' geography, so an area with several matching geographies is updated
                            ' several times with the same value.
                            AreaCmd.CommandText = "Update AssessmentArea Set Status = '" & Status & "' where AsmtNumber = '" & CensusRead.Item("AsmtNumber") & "'"

                            ' The geography update runs before the area-status update; if either
                            ' throws, the Catch reverts only the codes already recorded.
                            Cmd.ExecuteScalar()
                            AreaCmd.ExecuteNonQuery()

                            AstRecord = New TempAstObject
                            AstRecord.AstNumber = CensusRead.Item("AsmtNumber")
                            AstRecord.GeoNumber = CensusRead.Item("Number")
                            AstRecord.MSA = CensusRead.Item("MSACode")
                            AstRecord.UpdateFlag = 1
                            ' var here is the Var declared above, because VB names are
                            ' case-insensitive.
                            AstRecord.NewMSA = CStr(var)
                            UpdateGeoCount += 1
                            AstMaster.Add(AstRecord)

                        End If

                        ' Example: with 20 matching geographies, row 5 reports 500 \ 20 = 25.
                        BackgroundWorker1.ReportProgress((intGeoRow * 100) \ intGeoTempCount)

                    End While

                End If

            End If

            ' The audit trail is printed only after both loops have finished and the run was not
            ' cancelled.
            If chkAuditTrail.Checked = True Then

                If PrinterDefined() = False Then
                    MsgBox("There is no printer defined for this computer." & ControlChars.Lf & ControlChars.Cr & _
                           "The Audit Trail cannot be printed.", , "Printer Error")
                    ' Returning here leaves every update in place; the Finally block still closes
                    ' the connections.
                    Return
                End If

                Dim ch1 As String = Space(1)
                ' The header line carries the transmittal label read at the start.
                Dim ch2 As String = "Modify ASMT/LOAN records for transmittal: ".PadRight(5) & TsId
                Dim ch3 As String = Space(1)
                Dim ch4 As String = ""
                Dim ch5 As String = ""

                If AstMaster.Count > 0 Then

                    For Each objTemp As TempAstObject In AstMaster
                        If objTemp.UpdateFlag = 1 Then
                            ' One line per recorded geography. Example: AstNumber "01" and
                            ' GeoNumber "5" give "01/5:". The previous value is the old-code
                            ' textbox, since every selected row had that code.
                            sb.Append("CHANGED ASMT AREA/GEO RECORD # " & Trim(objTemp.AstNumber + "/" + Trim(objTemp.GeoNumber + ":")) & Space(2) & "Previous MSA/MD Value = " & txtOldMsa.Text & Space(2) & ("New MSA/MD Value = " & Trim(objTemp.NewMSA)).PadRight(2) & vbLf & vbCr & vbCr & vbLf)
                        End If
                    Next
                End If
                ' "_".PadRight(112, "_") produces a rule of 112 underscores.
                sb.Append("_".PadRight(112, "_") & vbLf & vbCr & vbCr & vbLf)
                ' "Found" is the unfiltered table total; "changed" is the count of updated rows.
                sb.Append(vbCr & vbLf & Space(5) & "ASMT Records found: " & Space(5) & TotalGeoRecords & vbLf & vbCr)
                sb.Append(vbCr & vbLf & Space(5) & "ASMT Records changed:" & Space(5) & UpdateGeoCount & vbLf & vbCr)
                sb.Append(vbCr & vbLf & "_".PadRight(112, "_") & vbLf & vbCr & vbCr & vbLf)

                If ArrayMaster.Count > 0 Then
                    For Each objTemp As TempLoanObject In ArrayMaster
                        If objTemp.UpdateFlag = 1 Then
                            ' One line per recorded loan, with the old-code textbox as the
                            ' previous value.
                            sb.Append("CHANGED LAR RECORD: " & Trim(objTemp.LoanNumber) & Space(2) & "Previous MSA/MD Value = " & txtOldMsa.Text & Space(2) & ("New MSA/MD Value = " & Trim(objTemp.NewMSA)).PadRight(2) & vbLf & vbCr & vbCr & vbLf)
                        End If
                    Next
                End If
                sb.Append(vbCr & vbLf & "_".PadRight(112, "_") & vbLf & vbCr & vbCr & vbLf)
                sb.Append(vbCr & vbLf & Space(5) & "LOAN Records found: " & Space(5) & TotalRecords & vbLf & vbCr)
                sb.Append(vbCr & vbLf & Space(5) & "LOAN Records changed:" & Space(5) & UpdateCount & vbLf & vbCr)
                sb.Append(vbCr & vbLf & "_".PadRight(112, "_") & vbLf & vbCr & vbCr & vbLf)
                sb.Append(vbCr & vbLf & "Batch change completed successfully." & vbLf & vbCr)
                sb.Append(vbCr & vbLf & "*** END OF AUDIT TRAIL REPORT ***" & vbLf & vbCr)

                ' Title and box settings are applied before PrintOrPreview, which receives the
                ' whole report text and the header strings.
                cprs = New classPrintAuditTrail()
                cprs.TitleFontSize = 14
                cprs.TitleFontStyle = classPrintAuditTrail.TitleStyle.Normal
                If chkAuditTrail.Checked = True Then
                    cprs.DrawBox = True
                End If
                ' Sends the report straight to print in portrait layout, stamped with the current
                ' time.
                cprs.PrintOrPreview(classPrintAuditTrail.CharsPerLine.AuditLength, sb.ToString(), Space(1) & " the CRA Batch MSA/MD Change Audit Trail Report", Now, classPrintAuditTrail.PrintPreview.Print, classPrintAuditTrail.PrintOrientation.Portrait, ch1, ch2, ch3, ch4, ch5)

            End If '** AuditTrail Checked

        Catch ex As Exception
            ' Any failure (SQL, conversion or printing) lands here. It shows a message, logs,
            ' writes the old code back over every recorded change, and rethrows so the worker
            ' reports e.Error.
            MessageBox.Show("There was an error performing the Batch MSA/MD." & Environment.NewLine & "The change cannot be accomplished at this time.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            classSubmission.LogError(" Batch MSA/MD Error: - " & ex.Message)
            ' Restores only MSA codes in Loan and AssessmentGeographies; Status columns keep the
            ' edited value.
            RollbackChanges(LarCountConn, ArrayMaster, AstMaster, txtOldMsa.Text)
            Throw
        Finally
            ' Runs on success, error, cancel and the no-printer return. The main connection and
            ' reader are closed here only if a cancel has not already disposed the connection.
            CensusConn.Dispose()
            ' On a confirmed cancel the connection was already disposed, so it is no longer Open
            ' and the check below skips it.
            If LarCountConn.State = ConnectionState.Open Then
                LarCountConn.Close()
                If LarRead IsNot Nothing Then
                    LarRead.Close()
                    LarRead.Dispose()
                End If
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Writes oldCode back to each recorded loan, then each recorded geography, reusing one command
    ''' and clearing its parameters before each row. Empty lists issue no statements. The Catch
    ''' blocks call it on the still-open main connection.
    ''' </summary>
    Private Sub RollbackChanges(ByVal conn As SqlCeConnection, ByVal loans As ArrayList, ByVal geos As ArrayList, ByVal oldCode As String)
        Dim RbCmd As SqlCeCommand = conn.CreateCommand()
        For Each objTemp As TempLoanObject In loans
            RbCmd.Parameters.Clear()
            RbCmd.CommandText = "update Loan set msa_Code = ? where LoanNumber = ?"
            RbCmd.Parameters.AddWithValue("msa_Code", oldCode)
            RbCmd.Parameters.AddWithValue("loanNum", objTemp.LoanNumber)
            RbCmd.ExecuteNonQuery()
        Next
        For Each objTemp As TempAstObject In geos
            RbCmd.Parameters.Clear()
            ' Geography rows are matched on the same AsmtNumber and Number pair used for the
            ' forward update.
            RbCmd.CommandText = "update AssessmentGeographies set MsaCode = ? where AsmtNumber = ? And Number = ?"
            RbCmd.Parameters.AddWithValue("msaCode", oldCode)
            RbCmd.Parameters.AddWithValue("asmtNumber", objTemp.AstNumber)
            RbCmd.Parameters.AddWithValue("number", objTemp.GeoNumber)
            RbCmd.ExecuteNonQuery()
        Next
    End Sub

#Region " Update Method "

    ''' <summary>
    ''' NA-fill mode: each loan or geography row whose code is 'NA' but whose state, county and
    ''' tract are not 'NA' is looked up in the Census table of the census database. Rows are updated
    ''' only when the lookup yields a usable code. Changes are recorded in ArrayMaster and AstMaster
    ''' for the cancel revert, RollbackChanges and the audit trail, as in BatchSingleMSAMD.
    ''' </summary>
    Public Sub BatchMSAMD()

        Dim msg As String
        Dim LoanRecord As TempLoanObject
        Dim ArrayMaster As New ArrayList
        Dim AstMaster As New ArrayList
        Dim AstRecord As TempAstObject

        Dim sb As New StringBuilder
        Dim ConPercentage As Integer

        Dim Count As Integer = 0
        Dim Region As String
        Dim FindRecord As String
        Dim Status As String = CRAStatusType.Edited

        Dim LarCountCmd As New SqlCeCommand
        ' Submission database, used for reading candidates and writing updates.
        Dim LarCountConn As New SqlCeConnection("Data Source=" + classDesApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        ' Census database, queried once per candidate row for its MSA_Code.
        Dim CensusConn As New SqlCeConnection("Data Source=" + classDesApp.submission.CensusFilename + ";Max Database Size = 4000;")

        LarCountConn.Open()
        CensusConn.Open()
        LarCountCmd.Connection = LarCountConn
        CancelFlag = False

        LarCountCmd.CommandText = "Select Count(*) As LarCount From Loan"
        LarCountCmd.CommandType = CommandType.Text
        '** Total Loan Count
        TotalRecords = Convert.ToInt32(LarCountCmd.ExecuteScalar())

        Dim TsIdCmd As New SqlCeCommand
        TsIdCmd.Connection = LarCountConn
        TsIdCmd.CommandText = "Select (RespID + ' - ' + AgcyCode + ' - ' + actvYear) As TSInfo From Transmittal"
        TsIdCmd.CommandType = CommandType.Text
        ' First transmittal's concatenated identifiers, used in the audit-trail header.
        Dim TsId As String = TsIdCmd.ExecuteScalar()
        Dim LarSelect As String
        Dim LarCount As String
        Dim LarUpdate As String
        Dim CensusSelect As String
        Dim CensusCount As String
        Dim CensusCounts As String
        Dim AstSelect As String
        Dim AstUpdate As String
        Dim PanelSelect As String

        Dim Year As String
        Dim inc As Integer

        'Loop thru counting records needed for the Update process

        LarSelect = "select LoanNumber, MSA_Code, Tract_Code,State_Code, County_Code from Loan Where msa_Code = 'NA' And State_Code <> 'NA' And County_Code <> 'NA' and tract_Code <> 'NA'"
        ' Same filter as the select, so the count equals the rows the reader yields.
        LarCount = "select count(*)from loan Where msa_Code = 'NA' And State_Code <> 'NA' And County_Code <> 'NA' and tract_Code <> 'NA'"

        Dim LarCmd As New SqlCeCommand(LarCount, LarCountConn)
        Dim LarSelectCmd As New SqlCeCommand(LarSelect, LarCountConn)
        ' The reader is opened before the count runs; both share LarCountConn.
        Dim LarRead As SqlCeDataReader = LarSelectCmd.ExecuteReader()

        ' Also gates the loan loop and divides loan progress.
        intLarTempCount = Convert.ToInt32(LarCmd.ExecuteScalar())

        CensusSelect = "select AsmtNumber, Number, MSACode, CensusCode, StateCode, CountyCode from AssessmentGeographies Where MsaCode = 'NA' And StateCode <> 'NA' And CountyCode <> 'NA' and CensusCode <> 'NA'"
        ' Geographies keep their tract in CensusCode; the filter mirrors the loan one.
        CensusCount = "select count(*)from AssessmentGeographies Where MsaCode = 'NA' And StateCode <> 'NA' And CountyCode <> 'NA' and CensusCode <> 'NA'"
        ' Unfiltered total reported as ASMT records read/found.
        PanelSelect = "select count(*)from AssessmentGeographies"

        Dim CensusCmd As New SqlCeCommand(CensusCount, LarCountConn)
        Dim PanelCmd As New SqlCeCommand(PanelSelect, LarCountConn)
        Dim CensusSelectCmd As New SqlCeCommand(CensusSelect, LarCountConn)
        ' The geography reader is opened on the same connection while the loan reader is still
        ' open.
        Dim CensusRead As SqlCeDataReader = CensusSelectCmd.ExecuteReader()

        ' Gates the geography loop and divides its progress.
        intGeoTempCount = Convert.ToInt32(CensusCmd.ExecuteScalar())
        TotalGeoRecords = Convert.ToInt32(PanelCmd.ExecuteScalar())

        '=============== Determine processing stage ===============    

        Try

            'Normal processing - update flagged data.

            If intLarTempCount > 0 Or intGeoTempCount > 0 Then

                If intLarTempCount > 0 Then

                    ' Every selected row is read, whether or not its lookup succeeds, so progress
                    ' counts rows read rather than rows changed.
                    While LarRead.Read()

                        intRow = intRow + 1

                        ' On a confirmed cancel, loans already filled are set back to 'NA' and the
                        ' method exits before the audit trail.
                        If Me.BackgroundWorker1.CancellationPending = True Then
                            If CancelFlag = True Then
                                Msg = "Are you sure you want to cancel the batch process?"
                                If MsgBox(Msg, vbYesNo, "Batch MSA/MD") = MsgBoxResult.Yes Then
                                    If intRow > 1 Then
                                        Dim UpdCmd As SqlCeCommand = LarCountConn.CreateCommand
                                        If ArrayMaster.Count > 0 Then
                                            For Each objTemp As TempLoanObject In ArrayMaster
                                                UpdCmd.Parameters.Clear()
                                                ' Reverting writes the literal 'NA', because only
                                                ' 'NA' rows were selected.
                                                UpdCmd.CommandText = "update Loan set msa_Code = 'NA' where LoanNumber = ?"
                                                UpdCmd.Parameters.AddWithValue("loanNum", objTemp.LoanNumber)
                                                UpdCmd.ExecuteNonQuery()
                                            Next
                                        End If

                                    End If
                                    If LarCountConn.State = ConnectionState.Open Then
                                        LarCountConn.Dispose()
                                    End If
                                    Exit Sub

                                Else
                                    ' Declining clears the flag so the loop continues with the
                                    ' next row.
                                    CancelFlag = False
                                End If
                            End If
                        End If

                        ' The lookup runs against the census database, not the submission.
                        Dim Cmd As SqlCeCommand = CensusConn.CreateCommand
                        Dim TractCode As String
                        TractCode = ""

                        ' Normalises the tract to the Census table's text form. Example: "12.3"
                        ' becomes 0012.30 and "12" becomes 0012.00. A non-numeric tract makes CDbl
                        ' throw, which leads to the Catch and the rollback.
                        TractCode = Format(CDbl(LarRead.Item("Tract_Code")), "0000.00")

                        Cmd.CommandText = "Select MSA_Code from Census where State_code = ? and County_Code = ? And Tract_Code = ?"
                        Cmd.Parameters.AddWithValue("state_code", LarRead.Item("State_Code"))
                        Cmd.Parameters.AddWithValue("county_code", LarRead.Item("County_Code"))
                        Cmd.Parameters.AddWithValue("tract_code", TractCode)
                        ' Convert.ToString turns a missing row (Nothing) or DBNull into an empty
                        ' string, so "no match" shows up as "".
                        Dim newMSA As Object = Convert.ToString(Cmd.ExecuteScalar())

                        ' Skips rows where the lookup was empty or returned "00000"; those loans
                        ' keep 'NA' and are not recorded.
                        If Not newMSA Is Nothing And newMSA <> "00000" And newMSA <> "" Then

                            Dim CmdLar As SqlCeCommand = LarCountConn.CreateCommand

                            'Update Processing below - Always update the loan data with the new MSA

                            CmdLar.CommandText = "Update " & "loan" & " Set Msa_Code = ?, Status = '" & Status & "' where LoanNumber = ?"
                            CmdLar.Parameters.AddWithValue("msa_Code", newMSA)
                            CmdLar.Parameters.AddWithValue("loanNum", LarRead.Item("LoanNumber"))
                            CmdLar.ExecuteScalar()

                            LoanRecord = New TempLoanObject
                            LoanRecord.LoanNumber = LarRead.Item("LoanNumber")
                            ' Holds the value read, which is 'NA' for every selected row.
                            LoanRecord.MSA = LarRead.Item("MSA_Code")
                            LoanRecord.UpdateFlag = 1
                            LoanRecord.NewMSA = CStr(newMSA)
                            UpdateCount += 1
                            ArrayMaster.Add(LoanRecord)

                        End If

                        If intGeoTempCount < 1 Then
                            ' When no geography phase follows, the loan loop drives the bar.
                            ' Example: 5 of 40 loans gives 500 \ 40 = 12.
                            BackgroundWorker1.ReportProgress((intRow * 100) \ intLarTempCount)
                        End If

                    End While

                End If

                If intGeoTempCount > 0 Then

                    While CensusRead.Read()

                        ' Counts every geography read, including rows whose lookup fails.
                        intGeoRow = intGeoRow + 1

                        If Me.BackgroundWorker1.CancellationPending = True Then
                            If CancelFlag = True Then
                                msg = "Are you sure you want to cancel the batch process?"
                                If MsgBox(msg, vbYesNo, "Batch MSA/MD") = MsgBoxResult.Yes Then
                                    ' A confirmed cancel reverts both lists to 'NA' and exits.
                                    ' Geographies are reverted only once more than one geography
                                    ' row has been read.
                                    If intRow > 0 Then
                                        Dim cmdUpdateCensus As SqlCeCommand = LarCountConn.CreateCommand()
                                        If ArrayMaster.Count > 0 Then
                                            For Each objTemp As TempLoanObject In ArrayMaster
                                                cmdUpdateCensus.Parameters.Clear()
                                                cmdUpdateCensus.CommandText = "update Loan set msa_Code = 'NA' where LoanNumber = ?"
                                                cmdUpdateCensus.Parameters.AddWithValue("loanNum", objTemp.LoanNumber)
                                                cmdUpdateCensus.ExecuteNonQuery()
                                            Next
                                        End If
                                    End If
                                    If intGeoRow > 1 Then
                                        Dim AstUpdateCommand As SqlCeCommand = LarCountConn.CreateCommand()
                                        If AstMaster.Count > 0 Then
                                            For Each objTemp As TempAstObject In AstMaster
                                                AstUpdateCommand.Parameters.Clear()
                                                AstUpdateCommand.CommandText = "update AssessmentGeographies set MsaCode = 'NA' where AsmtNumber = ? And Number = ?"
                                                AstUpdateCommand.Parameters.AddWithValue("asmtNumber", objTemp.AstNumber)
                                                AstUpdateCommand.Parameters.AddWithValue("number", objTemp.GeoNumber)
                                                AstUpdateCommand.ExecuteNonQuery()
                                            Next
                                        End If
                                    End If
                                    If LarCountConn.State = ConnectionState.Open Then
                                        LarCountConn.Dispose()
                                    End If
                                    Exit Sub
                                Else
                                    CancelFlag = False
                                End If
                            End If
                        End If

                        Dim CmdCensus As SqlCeCommand = CensusConn.CreateCommand

                        Dim TractCode As String
                        TractCode = ""

                        ' Same Census lookup as for loans, keyed by the geography's state, county
                        ' and formatted CensusCode.
                        CmdCensus.CommandText = "Select MSA_Code from Census where State_code = ? and County_Code = ? and Tract_Code = ?"

                        CmdCensus.Parameters.AddWithValue("state_code", CensusRead.Item("StateCode"))
                        CmdCensus.Parameters.AddWithValue("county_code", CensusRead.Item("CountyCode"))

                        ' Example: a CensusCode of "7" becomes 0007.00.
                        TractCode = Format(CDbl(CensusRead.Item("CensusCode")), "0000.00")
                        CmdCensus.Parameters.AddWithValue("tract_code", TractCode)

                        Dim newMsa As Object = Convert.ToString(CmdCensus.ExecuteScalar())

                        ' Same acceptance rule as loans: an empty or "00000" result leaves the row
                        ' at 'NA'.
                        If Not newMsa Is Nothing And newMsa <> "" And newMsa <> "00000" Then
                            '***Processing to make the update on the data 
                            Dim CmdAstGeo As SqlCeCommand = LarCountConn.CreateCommand
                            CmdAstGeo.CommandText = "Update AssessmentGeographies Set MsaCode = ? where AsmtNumber = ? And Number = ?"
                            CmdAstGeo.Parameters.AddWithValue("msaCode", newMsa)
                            CmdAstGeo.Parameters.AddWithValue("asmtNumber", CensusRead.Item("AsmtNumber"))
                            CmdAstGeo.Parameters.AddWithValue("number", CensusRead.Item("Number"))
                            'Update AssessmentArea status
                            Dim AreaCmd As SqlCeCommand = LarCountConn.CreateCommand
                            ' Marks the parent assessment area as edited, once per changed
                            ' geography.
                            AreaCmd.CommandText = "Update AssessmentArea Set Status = '" & Status & "' where AsmtNumber = '" & CensusRead.Item("AsmtNumber") & "'"
                            ' The geography code is written before the area status.
                            CmdAstGeo.ExecuteScalar()
                            AreaCmd.ExecuteNonQuery()

                            AstRecord = New TempAstObject
                            AstRecord.AstNumber = CensusRead.Item("AsmtNumber")
                            AstRecord.GeoNumber = CensusRead.Item("Number")
                            AstRecord.MSA = CensusRead.Item("MSACode")
                            AstRecord.UpdateFlag = 1
                            AstRecord.NewMSA = CStr(newMsa)
                            UpdateGeoCount += 1
                            AstMaster.Add(AstRecord)
                        End If

                        ' Example: row 9 of 30 gives 900 \ 30 = 30.
                        BackgroundWorker1.ReportProgress((intGeoRow * 100) \ intGeoTempCount)

                    End While

                End If '*** Geo Count

            End If

            ' Runs after both loops finish and the run was not cancelled.
            If chkAuditTrail.Checked = True Then

                If PrinterDefined() = False Then
                    MsgBox("There is no printer defined for this computer." & ControlChars.Lf & ControlChars.Cr & _
                           "The Audit Trail cannot be printed.", , "Printer Error")
                    ' Leaves the updates committed and skips printing; the Finally block still
                    ' closes the connections.
                    Return
                End If

                Dim ch1 As String = Space(1)
                Dim ch2 As String = "Modify ASMT/LOAN records for transmittal: ".PadRight(5) & TsId
                Dim ch3 As String = Space(1)
                Dim ch4 As String = ""
                Dim ch5 As String = ""

                If AstMaster.Count > 0 Then

                    For Each objTemp As TempAstObject In AstMaster
                        If objTemp.UpdateFlag = 1 Then
                            ' The previous value is written as NA because only NA rows were
                            ' selected.
                            sb.Append("CHANGED ASMT AREA/GEO RECORD # " & Trim(objTemp.AstNumber + "/" + Trim(objTemp.GeoNumber + ":")) & Space(2) & "Previous MSA/MD Value = NA " & Space(2) & ("New MSA/MD Value = " & Trim(objTemp.NewMSA)).PadRight(2) & vbLf & vbCr & vbCr & vbLf)
                        End If
                    Next
                End If
                ' A rule of 112 underscores.
                sb.Append("_".PadRight(112, "_") & vbLf & vbCr & vbCr & vbLf)
                sb.Append(vbCr & vbLf & Space(5) & "ASMT Records found: " & Space(5) & TotalGeoRecords & vbLf & vbCr)
                sb.Append(vbCr & vbLf & Space(5) & "ASMT Records changed:" & Space(5) & UpdateGeoCount & vbLf & vbCr)
                sb.Append(vbCr & vbLf & "_".PadRight(112, "_") & vbLf & vbCr & vbCr & vbLf)

                If ArrayMaster.Count > 0 Then
                    For Each objTemp As TempLoanObject In ArrayMaster
                        If objTemp.UpdateFlag = 1 Then
                            ' One line per recorded loan, with its looked-up code.
                            sb.Append("CHANGED LAR RECORD: " & Trim(objTemp.LoanNumber) & Space(2) & "Previous MSA/MD Value = NA " & Space(2) & ("New MSA/MD Value = " & Trim(objTemp.NewMSA)).PadRight(2) & vbLf & vbCr & vbCr & vbLf)
                        End If
                    Next
                End If
                sb.Append(vbCr & vbLf & "_".PadRight(112, "_") & vbLf & vbCr & vbCr & vbLf)
                sb.Append(vbCr & vbLf & Space(5) & "LOAN Records found: " & Space(5) & TotalRecords & vbLf & vbCr)
                sb.Append(vbCr & vbLf & Space(5) & "LOAN Records changed:" & Space(5) & UpdateCount & vbLf & vbCr)
                sb.Append(vbCr & vbLf & "_".PadRight(112, "_") & vbLf & vbCr & vbCr & vbLf)
                sb.Append(vbCr & vbLf & "Batch change completed successfully." & vbLf & vbCr)
                sb.Append(vbCr & vbLf & "*** END OF AUDIT TRAIL REPORT ***" & vbLf & vbCr)

                cprs = New classPrintAuditTrail()
                cprs.TitleFontSize = 14
                cprs.TitleFontStyle = classPrintAuditTrail.TitleStyle.Normal
                If chkAuditTrail.Checked = True Then
                    cprs.DrawBox = True
                End If
                ' Prints the report directly in portrait layout.
                cprs.PrintOrPreview(classPrintAuditTrail.CharsPerLine.AuditLength, sb.ToString(), Space(2) & "CRA Batch MSA/MD Change Audit Trail Report", Now, classPrintAuditTrail.PrintPreview.Print, classPrintAuditTrail.PrintOrientation.Portrait, ch1, ch2, ch3, ch4, ch5)

            End If '** AuditTrail Checked

        Catch ex As Exception
            MessageBox.Show("There was an error performing the Batch MSA/MD." & Environment.NewLine & "The change cannot be accomplished at this time.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            classSubmission.LogError(" Batch MSA/MD Error: - " & ex.Message)
            ' On any exception every recorded loan and geography is set back to 'NA', then the
            ' exception is rethrown so the worker reports e.Error.
            RollbackChanges(LarCountConn, ArrayMaster, AstMaster, "NA")
            Throw
        Finally
            ' CensusConn is disposed in every outcome; the main connection and reader are closed
            ' only when a cancel has not already disposed it.
            CensusConn.Dispose()
            If LarCountConn.State = ConnectionState.Open Then
                LarCountConn.Close()
                If LarRead IsNot Nothing Then
                    LarRead.Close()
                    LarRead.Dispose()
                End If
            End If
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' The progress group stays hidden until a batch starts; the description text explains NA-fill
    ''' mode.
    ''' </summary>
    Private Sub frmBatchMsa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        gbxProcess.Visible = False
        lblDescription.Text = "The Batch MSA/MD Change is a tool to modify any LAR record where the " & Environment.NewLine & _
            "MSA/MD is equal to NA and has a valid MSA/MD for the state/county/tract" & Environment.NewLine & _
            " combination. It will update the NA to the valid MSA/MD value.  " & vbLf & vbCr & vbLf & vbCr & _
            "The tool should be utilized after all LAR(s) have been entered into the " & _
            "submission. " & Environment.NewLine & _
            "NOTE:  Choose 'Print Audit Trail' in order to retain a hard copy print of all LAR " & Environment.NewLine & _
            "records updated in the MSA/MD update.  You may also run a Data Listing Report " & Environment.NewLine & _
            "from the CRA Front Page before and after running the BATCH MSA/MD tool in " & Environment.NewLine & _
            "order to track and verify your results."

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switches modes: checking shows the old and new code fields and makes DoWork run
    ''' BatchSingleMSAMD.
    ''' </summary>
    Private Sub chkChangeMSA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkChangeMSA.CheckedChanged
        If chkChangeMSA.Checked = True Then
            ChangeMSAFlag = True
            txtNewMsa.Visible = True
            txtOldMsa.Visible = True
            lblNewMSA.Visible = True
            lblOldMSA.Visible = True
        Else
            ChangeMSAFlag = False
            txtNewMsa.Visible = False
            txtOldMsa.Visible = False
            lblNewMSA.Visible = False
            lblOldMSA.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Checks there is data to work on and, in replacement mode, that both codes are entered and
    ''' the new one exists. It then hides the options, shows progress and starts the worker.
    ''' </summary>
    Private Sub btnBegin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBegin.Click

        Dim CheckLar As String
        Dim CheckAst As String
        Dim LarCheckConn As New SqlCeConnection("Data Source=" + classDesApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        Dim LarCheckCmd As SqlCeCommand
        Dim AstCheckCmd As SqlCeCommand
        Dim LarCount As Integer = 0
        Dim AstCount As Integer = 0

        ' A short-lived connection used only for the two counts, closed before the worker opens
        ' its own.
        LarCheckConn.Open()

        CheckLar = "select count(*) from Loan"
        CheckAst = "select count(*) from AssessmentGeographies"

        LarCheckCmd = New SqlCeCommand(CheckLar, LarCheckConn)
        AstCheckCmd = New SqlCeCommand(CheckAst, LarCheckConn)

        LarCount = Convert.ToInt32(LarCheckCmd.ExecuteScalar())
        AstCount = Convert.ToInt32(AstCheckCmd.ExecuteScalar)

        LarCheckConn.Close()

        ' Stops only when both tables are empty; one non-empty table is enough to proceed.
        If LarCount < 1 And AstCount < 1 Then
            MessageBox.Show("There are no ASMT or LOAN records to change." & Environment.NewLine & " Batch change process has been cancelled.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If ChangeMSAFlag = True Then

            ' Both codes are needed, because the old one filters rows and the new one replaces it.
            If (txtNewMsa.Text = "") Or (txtOldMsa.Text = "") Then
                MessageBox.Show("Please enter a value in the Old or New MSA/MD fields.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                'Check Msa file for new value
            End If

            ' Only the new code is checked, against the msa table in the census database. The old
            ' code is used as-is as the filter.
            Dim ValidateNewMsaConn As New SqlCeConnection("Data Source=" + classDesApp.submission.CensusFilename + ";Max Database Size = 4000;")
            ValidateNewMsaConn.Open()
            Dim ValidateNewMsaCommand As New SqlCeCommand
            ValidateNewMsaCommand.CommandText = "Select Count(*) From msa where msa_Code = ?"
            ValidateNewMsaCommand.CommandType = CommandType.Text
            ValidateNewMsaCommand.Connection = ValidateNewMsaConn
            ValidateNewMsaCommand.Parameters.AddWithValue("msa_Code", txtNewMsa.Text)

            Dim ValidateNewMsaCount As Integer = Convert.ToInt32(ValidateNewMsaCommand.ExecuteScalar())
            ValidateNewMsaConn.Close()

            ' A count of zero means the msa table has no such code.
            If ValidateNewMsaCount < 1 Then
                MessageBox.Show("The new MSA/MD value is not valid. Please enter a " & Environment.NewLine & "Valid new MSA/MD number.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The options are hidden so they cannot change while the worker runs.
            chkAuditTrail.Visible = False
            gbxDisplay.Visible = False
            gbxProcess.Visible = True
            btnCancelChange.Visible = True
            prgBatchMSA.Visible = True
            ' The bar keeps its default maximum, which suits the 0 to 100 values the loops report.
            prgBatchMSA.Minimum = 0
            ' Starts DoWork on a worker thread; ChangeMSAFlag is True here, so BatchSingleMSAMD
            ' runs.
            Me.BackgroundWorker1.RunWorkerAsync()
            Exit Sub
        Else
            chkAuditTrail.Visible = False
            gbxDisplay.Visible = False
            gbxProcess.Visible = True
            btnCancelChange.Visible = True
            prgBatchMSA.Visible = True
            prgBatchMSA.Minimum = 0
            ' ChangeMSAFlag is False here, so DoWork runs the NA-fill BatchMSAMD.
            Me.BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Sets CancelFlag before requesting cancellation, so the running loop, which checks both,
    ''' prompts at its next row.
    ''' </summary>
    Private Sub btnCancelChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelChange.Click

        CancelFlag = True
        Me.BackgroundWorker1.CancelAsync()

    End Sub

#Region " Classes "

    ''' <summary>
    ''' One changed loan: its number for reverting, plus the read and new codes for the audit trail.
    ''' </summary>
    Public Class TempLoanObject
        Protected _MSA_Code As String
        Protected _UpdateFlag As Integer
        Protected _LoanNumber As String
        Protected _NewMSA_Code As String

        Public Property MSA() As String
            Get
                Return _MSA_Code
            End Get
            Set(ByVal value As String)
                _MSA_Code = value
            End Set
        End Property
        Public Property LoanNumber() As String
            Get
                Return _LoanNumber
            End Get
            Set(ByVal value As String)
                _LoanNumber = value
            End Set
        End Property
        ''' <summary>
        ''' Both batch methods set this to 1, and the audit trail lists only entries with 1.
        ''' </summary>
        Public Property UpdateFlag() As Integer
            Get
                Return _UpdateFlag
            End Get
            Set(ByVal value As Integer)
                _UpdateFlag = value
            End Set
        End Property
        Public Property NewMSA() As String
            Get
                Return _NewMSA_Code
            End Get
            Set(ByVal value As String)
                _NewMSA_Code = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One changed geography row, identified by AstNumber and GeoNumber, with its read and new
    ''' codes.
    ''' </summary>
    Public Class TempAstObject
        Protected _MSA_Code As String
        Protected _UpdateFlag As Integer
        Protected _AstNumber As String
        Protected _GeoNumber As String
        Protected _NewMSA_Code As String

        Public Property MSA() As String
            Get
                Return _MSA_Code
            End Get
            Set(ByVal value As String)
                _MSA_Code = value
            End Set
        End Property
        Public Property AstNumber() As String
            Get
                Return _AstNumber
            End Get
            Set(ByVal value As String)
                _AstNumber = value
            End Set
        End Property
        ''' <summary>
        ''' Together with AstNumber, this identifies the row in AssessmentGeographies for both the
        ''' update and the revert.
        ''' </summary>
        Public Property GeoNumber() As String
            Get
                Return _GeoNumber
            End Get
            Set(ByVal value As String)
                _GeoNumber = value
            End Set
        End Property
        ''' <summary>
        ''' Set to 1 for every recorded geography; the audit trail prints only entries with 1.
        ''' </summary>
        Public Property UpdateFlag() As Integer
            Get
                Return _UpdateFlag
            End Get
            Set(ByVal value As Integer)
                _UpdateFlag = value
            End Set
        End Property
        Public Property NewMSA() As String
            Get
                Return _NewMSA_Code
            End Get
            Set(ByVal value As String)
                _NewMSA_Code = value
            End Set
        End Property
    End Class

#End Region

    ''' <summary>
    ''' Lets typed digits and control keys such as Backspace through; any other key beeps and is
    ''' discarded by setting Handled.
    ''' </summary>
    Private Sub txtNewMsa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewMsa.KeyPress

        Try
            'Reject all non-numeric and non-control characters
            If Char.IsControl(e.KeyChar) Then Exit Sub
            Dim txt As TextBox = DirectCast(sender, TextBox)
            Dim s As String = e.KeyChar
            Select Case s
                ' Single-character strings compare in order, so this range matches exactly the
                ' digits 0 through 9.
                Case "0" To "9"
                    Exit Sub
                Case Else
                    Beep()
                    ' Setting Handled stops the character from reaching the textbox.
                    e.Handled = True

            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same digit-only filter as for the new code field.
    ''' </summary>
    Private Sub txtOldMsa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOldMsa.KeyPress

        Try
            'Reject all non-numeric and non-control characters
            If Char.IsControl(e.KeyChar) Then Exit Sub
            Dim txt As TextBox = DirectCast(sender, TextBox)
            Dim s As String = e.KeyChar
            ' Non-digit, non-control keys fall to Case Else and are dropped.
            Select Case s
                Case "0" To "9"
                    Exit Sub
                Case Else
                    Beep()
                    e.Handled = True

            End Select

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the given topic in the help file found in the application's startup folder.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Batch_MSA_MD_Change.htm")
    End Sub

End Class
