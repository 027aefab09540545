' Runs batch validation edits over a submission's loan, community-development and assessment-area
' data in a local SQL Server Compact database. loanEdits first copies each permanent table into a
' Temp table with blanked edit codes. It then works through the requested type codes one at a
' time: inline field checks, an embedded SQL script, a census lookup or assessment-area check, and
' finally marking every row with status 1 or 2. getEditCounts reads the resulting counts.
' writeFromTemp copies the edited Temp rows back over the permanent tables in one transaction.
' updateTransmittalStatus records the overall result on the transmittal row and in memory.
Option Explicit On

Imports COMMON
Imports COMMON.classSubmission

''' <summary>
''' Holds the connection-independent state shared by the batch methods; every method builds its own
''' connection from classDESApp.submission.Filename, so nothing here stays open between calls.
''' </summary>
Public Class classBatchEdit
    ''' <summary>
    ''' Used only for type code 99, where loanEdits calls its EditAACode and EditAASql methods
    ''' before setting assessment-area status.
    ''' </summary>
    Dim assessment As New classAA
    Dim dl As DialogResult
    ''' <summary>
    ''' Set by loanEdits when an edit step fails; because these are instance fields, both the flag
    ''' and the accumulated text persist across later loanEdits calls on the same object.
    ''' </summary>
    Dim updateError As Boolean = False
    ''' <summary>
    ''' Collects the user-facing failure lines that loanEdits shows in a message box from its
    ''' Finally block.
    ''' </summary>
    Dim updateErrorDetails As New System.Text.StringBuilder

    ''' <summary>
    ''' Processes each type code in loanList in order and returns False as soon as any step fails,
    ''' True otherwise (including when cancelled). The ByRef counters are shared with the caller so
    ''' progress accumulates across calls: x counts finished type codes, numbertocompute is the
    ''' total, and highestPercentageReached keeps ReportProgress from repeating or going backwards.
    ''' </summary>
    Public Function loanEdits(loanList As List(Of Integer), ByRef x As Integer, ByRef percentComplete As Integer, ByRef numbertocompute As Integer, _
                          ByRef highestPercentageReached As Integer, ByRef worker As System.ComponentModel.BackgroundWorker) As Boolean
        Dim cmd As New SqlServerCe.SqlCeCommand
        ' One connection serves all type codes; it is opened at the start of each iteration and
        ' closed at its end, so it must be closed when each iteration begins.
        Dim cn As New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        Dim year As String = classDESApp.submission.Transmittal.year
        Dim asm As Reflection.Assembly
        Dim sr As System.IO.StreamReader
        Dim queries() As String
        Dim dr As SqlServerCe.SqlCeDataReader
        Dim cmdAdd As New SqlServerCe.SqlCeCommand
        Dim cmdGet As New SqlServerCe.SqlCeCommand

        ' Both commands are bound to the same connection, so the reader from cmdGet and the
        ' per-row updates from cmdAdd run against the same database while the reader is still
        ' open.
        cmdGet.Connection = cn
        cmdAdd.Connection = cn

        ' The Temp tables are rebuilt before any type is edited, so every run starts from the
        ' permanent data with empty edit codes; each of these methods closes cn in its Finally,
        ' which is why the loop opens it again below.
        createBatchTempTable(cn)
        CreateBatchTempCDTable(cn)
        CreatBatchTempAATable(cn)

        ' Cancellation is checked before the loop, before each type code and again before progress
        ' is reported; a cancel skips the remaining types but the function still returns True.
        If worker.CancellationPending = False Then
            For Each lntype As Integer In loanList
                If worker.CancellationPending = False Then
                    Dim str As String = ""
                    ' Picks the embedded SQL script for the type code: 10 and 11 have their own
                    ' scripts, and every other code except 99 uses the shared loan script.
                    Select Case lntype
                        Case 10 'Commercial Dev Loans
                            asm = Reflection.Assembly.GetExecutingAssembly
                            sr = New IO.StreamReader(asm.GetManifestResourceStream("CRA.spCommDevEdits.txt"))
                            str = sr.ReadToEnd
                        Case 11 'Consortium Loans
                            asm = Reflection.Assembly.GetExecutingAssembly
                            sr = New IO.StreamReader(asm.GetManifestResourceStream("CRA.spConsortiumEdits.txt"))
                            str = sr.ReadToEnd
                        ' For 99 the stream is opened but str stays empty, so the split below
                        ' yields a single empty string, which the q <> "" test skips; no script
                        ' statement runs for assessment areas.
                        Case 99
                            asm = Reflection.Assembly.GetExecutingAssembly
                            sr = New IO.StreamReader(asm.GetManifestResourceStream("CRA.LoanEdits_SP.txt"))
                            str = ""
                        Case Else
                            asm = Reflection.Assembly.GetExecutingAssembly
                            sr = New IO.StreamReader(asm.GetManifestResourceStream("CRA.LoanEdits_SP.txt"))
                            str = sr.ReadToEnd
                    End Select
                    ' Closes the resource stream for every branch, because each case opens one.
                    sr.Close()
                    ' Statements are separated by semicolons; for example "A; B;" gives "A", " B"
                    ' and "", and the trailing empty piece is skipped when the statements run.
                    queries = str.Split(CType(";", Char))

                    ' A fresh command per type code keeps the previous type's script and
                    ' parameters from being reused.
                    Dim cmd2 As New SqlServerCe.SqlCeCommand
                    cmd2.Connection = cn

                    Try
                        ' Opens the connection for this type; if it were already open, Open would
                        ' throw and the outer Catch would return False.
                        cn.Open()

                        Try
                            'Check for numeric
                            If lntype < 10 Then
                                ' Only type codes below 10 get these inline TempLoan checks; 10
                                ' and 11 read TempCommDevLoan below, and all other codes skip
                                ' straight to the script.
                                cmdGet.CommandText = "Select * From TempLoan Where TypeCode = ? Order By LnEntryNumber"
                                cmdGet.Parameters.Clear()
                                cmdGet.Parameters.AddWithValue("TypeCode", lntype)
                                dr = cmdGet.ExecuteReader()
                                Do While dr.Read
                                    ' A non-numeric LoanAmount gets V910 unless it is exactly
                                    ' "NA", which the empty Then branch accepts.
                                    If IsNumeric(dr.Item("LoanAmount")) = False Then
                                        If dr.Item("LoanAmount").ToString = "NA" Then
                                        Else
                                            cmdAdd.Parameters.Clear()
                                            ' The update matches every row with the same loan
                                            ' number, type code and amount, and the Not Like guard
                                            ' keeps the code from being added twice; for example
                                            ' '' becomes 'V910, ' once, and a later matching row
                                            ' leaves it unchanged.
                                            cmdAdd.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V910, ' where LoanNumber = ? and TypeCode = ? and loanAmount = ? and ValidityEditCodes Not Like '%V910%'"
                                            cmdAdd.Parameters.AddWithValue("loanNumber", dr.Item("LoanNumber"))
                                            cmdAdd.Parameters.AddWithValue("typecode", dr.Item("TypeCode"))
                                            cmdAdd.Parameters.AddWithValue("loanAmount", dr.Item("LoanAmount"))
                                            cmdAdd.Connection = cn
                                            cmdAdd.ExecuteNonQuery()
                                        End If
                                    ElseIf dr.Item("LoanAmount") <= 0 Or dr.Item("LoanAmount").ToString.IndexOf(".") > 0 Then
                                        ' Reached for numeric amounts that are zero or negative,
                                        ' or that contain a decimal point after the first
                                        ' character; for example "12.5" has "." at index 2 and is
                                        ' flagged. Or does not short-circuit, so both tests run,
                                        ' which is only reached once the value is known to be
                                        ' numeric.
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V910, ' where LoanNumber = ? and TypeCode = ? and loanAmount = ? and ValidityEditCodes Not Like '%V910%'"
                                        cmdAdd.Parameters.AddWithValue("loanNumber", dr.Item("LoanNumber"))
                                        cmdAdd.Parameters.AddWithValue("typecode", dr.Item("TypeCode"))
                                        cmdAdd.Parameters.AddWithValue("loanAmount", dr.Item("LoanAmount"))
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    ' ActionDate must be numeric and also parse exactly as
                                    ' yyyyMMdd; a numeric value such as 12345678 passes IsNumeric
                                    ' but fails the parse because 56 is not a month, so it still
                                    ' gets V920.
                                    If (IsNumeric(dr.Item("ActionDate")) = False) Then
                                        cmdAdd.Parameters.Clear()
                                        ' V920 rows are matched on ActionDate rather than
                                        ' LoanAmount, with the same Not Like guard against
                                        ' repeated codes.
                                        cmdAdd.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V920, ' where LoanNumber = ? and TypeCode = ? and actionDate = ? and ValidityEditCodes Not Like '%V920%'"
                                        cmdAdd.Parameters.AddWithValue("loanNumber", dr.Item("LoanNumber"))
                                        cmdAdd.Parameters.AddWithValue("typecode", dr.Item("TypeCode"))
                                        cmdAdd.Parameters.AddWithValue("actionDate", dr.Item("ActionDate"))
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    Else
                                        Dim tempDate As String = CType(dr.Item("ActionDate"), String)
                                        Dim format As String = "yyyyMMdd"
                                        Dim style As Globalization.DateTimeStyles = Globalization.DateTimeStyles.None
                                        Dim result As DateTime
                                        ' Nothing selects the current culture as the format
                                        ' provider; the exact format means only eight-digit values
                                        ' can succeed.
                                        If DateTime.TryParseExact(tempDate, format, Nothing, style, result) = False Then
                                            cmdAdd.Parameters.Clear()
                                            cmdAdd.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V920, ' where LoanNumber = ? and TypeCode = ? and actionDate = ? and ValidityEditCodes Not Like '%V920%'"
                                            cmdAdd.Parameters.AddWithValue("loanNumber", dr.Item("LoanNumber"))
                                            cmdAdd.Parameters.AddWithValue("typecode", dr.Item("TypeCode"))
                                            cmdAdd.Parameters.AddWithValue("actionDate", dr.Item("ActionDate"))
                                            cmdAdd.Connection = cn
                                            cmdAdd.ExecuteNonQuery()
                                        End If
                                    End If

                                    ' TypeCode gets V905 when it is non-numeric or contains a
                                    ' decimal point after the first character.
                                    If IsNumeric(dr.Item("TypeCode")) = False Or dr.Item("TypeCode").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V905, ' where LoanNumber = ? and TypeCode = ? and loanAmount = ? and ValidityEditCodes Not Like '%V905%'"
                                        cmdAdd.Parameters.AddWithValue("loanNumber", dr.Item("LoanNumber"))
                                        cmdAdd.Parameters.AddWithValue("typecode", dr.Item("TypeCode"))
                                        cmdAdd.Parameters.AddWithValue("loanAmount", dr.Item("LoanAmount"))
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    ' Unlike LoanAmount, IncomeAmt has no "NA" exemption here, so
                                    ' "NA" is non-numeric and gets V965.
                                    If IsNumeric(dr.Item("IncomeAmt")) = False Or dr.Item("IncomeAmt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V965, ' where LoanNumber = ? and TypeCode = ? and loanAmount = ? and ValidityEditCodes Not Like '%V965%'"
                                        cmdAdd.Parameters.AddWithValue("loanNumber", dr.Item("LoanNumber"))
                                        cmdAdd.Parameters.AddWithValue("typecode", dr.Item("TypeCode"))
                                        cmdAdd.Parameters.AddWithValue("loanAmount", dr.Item("LoanAmount"))
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If
                                Loop
                            ElseIf lntype = 10 Then 'Commercial Dev Loans
                                ' Type 10 checks ten count and amount fields on every
                                ' community-development row of that type, each with its own V6xx
                                ' code.
                                cmdGet.CommandText = "Select * From TempCommDevLoan Where LoanType = 10"
                                cmdGet.Parameters.Clear()
                                dr = cmdGet.ExecuteReader()
                                Do While dr.Read
                                    'Do editing here
                                    If IsNumeric(dr.Item("LoanCnt")) = False Or dr.Item("LoanCnt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        ' This update has no row key, so a single failing row adds
                                        ' the code to every type-10 row; the Not Like guard keeps
                                        ' each row to one copy of it.
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V600, ' where LoanType = 10 and ValidityEditCodes Not Like '%V600%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("LoanAmt")) = False Or dr.Item("LoanAmt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V605, ' where LoanType = 10 and ValidityEditCodes Not Like '%V605%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("OrigCnt")) = False Or dr.Item("OrigCnt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V620, ' where LoanType = 10 and ValidityEditCodes Not Like '%V620%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("OrigAmt")) = False Or dr.Item("OrigAmt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V625, ' where LoanType = 10 and ValidityEditCodes Not Like '%V625%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("PurcCnt")) = False Or dr.Item("PurcCnt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V630, ' where LoanType = 10 and ValidityEditCodes Not Like '%V630%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("PurcAmt")) = False Or dr.Item("PurcAmt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V635, ' where LoanType = 10 and ValidityEditCodes Not Like '%V635%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("AffOrigCnt")) = False Or dr.Item("AffOrigCnt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V645, ' where LoanType = 10 and ValidityEditCodes Not Like '%V645%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("AffOrigAmt")) = False Or dr.Item("AffOrigAmt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V650, ' where LoanType = 10 and ValidityEditCodes Not Like '%V650%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("AffLoanCnt")) = False Or dr.Item("AffLoanCnt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V610, ' where LoanType = 10 and ValidityEditCodes Not Like '%V610%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("AffLoanAmt")) = False Or dr.Item("AffLoanAmt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V615, ' where LoanType = 10 and ValidityEditCodes Not Like '%V615%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("AffPurcCnt")) = False Or dr.Item("AffPurcCnt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V655, ' where LoanType = 10 and ValidityEditCodes Not Like '%V655%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("AffPurcAmt")) = False Or dr.Item("AffPurcAmt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V660, ' where LoanType = 10 and ValidityEditCodes Not Like '%V660%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If
                                Loop
                            ElseIf lntype = 11 Then 'Consortium loans
                                ' Type 11 checks only the six LoanCnt to PurcAmt fields, with V7xx
                                ' codes, using the same whole-type update pattern as type 10.
                                cmdGet.CommandText = "Select * From TempCommDevLoan Where LoanType = 11"
                                cmdGet.Parameters.Clear()
                                dr = cmdGet.ExecuteReader()
                                Do While dr.Read
                                    'Do editing here
                                    If IsNumeric(dr.Item("LoanCnt")) = False Or dr.Item("LoanCnt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V700, ' where LoanType = 11 and ValidityEditCodes Not Like '%V700%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("LoanAmt")) = False Or dr.Item("LoanAmt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V705, ' where LoanType = 11 and ValidityEditCodes Not Like '%V705%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("OrigCnt")) = False Or dr.Item("OrigCnt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V710, ' where LoanType = 11 and ValidityEditCodes Not Like '%V710%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("OrigAmt")) = False Or dr.Item("OrigAmt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V715, ' where LoanType = 11 and ValidityEditCodes Not Like '%V715%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("PurcCnt")) = False Or dr.Item("PurcCnt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V720, ' where LoanType = 11 and ValidityEditCodes Not Like '%V720%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If

                                    If IsNumeric(dr.Item("PurcAmt")) = False Or dr.Item("PurcAmt").ToString.IndexOf(".") > 0 Then
                                        cmdAdd.Parameters.Clear()
                                        cmdAdd.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V725, ' where LoanType = 11 and ValidityEditCodes Not Like '%V725%'"
                                        cmdAdd.Connection = cn
                                        cmdAdd.ExecuteNonQuery()
                                    End If
                                Loop
                            End If
                        Catch ex As Exception
                            ' A failure while reading or flagging stops the whole batch; the outer
                            ' Finally then closes cn and shows the accumulated error text.
                            LogError(" Error in Batch Edit - " & ex.Message)
                            updateError = True
                            updateErrorDetails.AppendLine("An error occurred when trying to run the Batch Edit.")
                            Return False
                        End Try

                        ' Runs the script statements in file order against the Temp tables for
                        ' this type.
                        For Each q As String In queries
                            ' Parameters are attached only when "@" appears after the first
                            ' character, and both @year and @TypeCode are supplied whether the
                            ' statement uses one or both.
                            If q.IndexOf("@") > 0 Then
                                cmd2.Parameters.Clear()
                                cmd2.Parameters.AddWithValue("@year", year)
                                cmd2.Parameters.AddWithValue("@TypeCode", lntype)
                            End If
                            Try
                                ' Skips empty pieces, such as the one left after a trailing
                                ' semicolon or the single empty piece for type 99.
                                If q <> "" Then
                                    cmd2.CommandText = q
                                    cmd2.ExecuteNonQuery()
                                End If
                            Catch ex As Exception
                                LogError(" Error in Batch Edit - " & ex.Message)
                                updateError = True
                                updateErrorDetails.AppendLine("Batch Edit has encountered an error and cannot complete.")
                                ' The first failing statement ends the run; statements already
                                ' executed are not undone, because no transaction wraps them.
                                Return False
                            End Try
                        Next

                        'update loan status to 1 if there is an error in edit codes; update all others to status 2
                        Dim cmdUpdate1, cmdUpdate2, cmdUpdate3, cmdUpdate4 As New SqlServerCe.SqlCeCommand

                        ' Each update command comes from cn, so it runs on the connection that is
                        ' already open here.
                        cmdUpdate1 = cn.CreateCommand
                        cmdUpdate2 = cn.CreateCommand
                        cmdUpdate3 = cn.CreateCommand
                        cmdUpdate4 = cn.CreateCommand

                        Select Case lntype
                            Case 10, 11
                                ' Rows with any validity or syntax code get status 1, and rows
                                ' with both empty get status 2; the Temp copy starts with '' in
                                ' both columns, so every row lands in one of the two.
                                cmdUpdate1.CommandText = "Update TempCommDevLoan Set Status = 1 where (ValidityEditCodes <> '' or SyntaxEditCodes <> '') and LoanType = ?"
                                cmdUpdate1.Parameters.AddWithValue("LoanType", lntype)
                                cmdUpdate2.CommandText = "Update TempCommDevLoan Set Status = 2 where (ValidityEditCodes = '' and SyntaxEditCodes = '') and LoanType = ?"
                                cmdUpdate2.Parameters.AddWithValue("LoanType", lntype)
                            Case 99 'Assessment Area
                                'At present AA does not do its own validation
                                If assessment.EditAACode() Then
                                    ' Both assessment-area checks must return True before any
                                    ' status is set; a False from either shows a warning and ends
                                    ' the batch with False.
                                    If assessment.EditAASql() Then
                                        ' An area gets status 1 if it has its own codes or if any
                                        ' geography with the same asmtnumber has codes; the
                                        ' following update relies on this order, giving status 2
                                        ' to every area not already marked 1.
                                        cmdUpdate1.CommandText = "Update tempAssessmentArea Set Status = 1 where tempassessmentarea.asmtnumber in (select distinct asmtnumber from tempassessmentgeographies where validityeditcodes <> '') or validityeditcodes <> ''"
                                        ' These commands run here and again at the shared step
                                        ' below; repeating them gives the same statuses.
                                        cmdUpdate1.ExecuteNonQuery()
                                        cmdUpdate2.CommandText = "Update tempAssessmentArea Set Status = 2 where status <> 1"
                                        cmdUpdate2.ExecuteNonQuery()
                                    Else
                                        MessageBox.Show("Error in Assessment Area Check, batch edit failed.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Return False
                                    End If
                                Else
                                    MessageBox.Show("Error in Assessment Area Check, batch edit failed.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return False
                                End If
                            Case Else
                                'get set for submissions other than COmmercial Dev loans or Consortium Loans or Assessment Area
                                If BatchCheckCensusData(lntype, cn) Then
                                    ' The census check runs first because it appends more validity
                                    ' codes, and status must reflect them; if it fails, no status
                                    ' is set and the batch ends with False.
                                    cmdUpdate1.CommandText = "Update TempLoan Set Status = 1 where (ValidityEditCodes <> '' or SyntaxEditCodes <> '') and TypeCode = ?"
                                    cmdUpdate1.Parameters.AddWithValue("LoanType", lntype)
                                    cmdUpdate2.CommandText = "Update TempLoan Set Status = 2 where (ValidityEditCodes = '' and syntaxEditCodes = '') and TypeCode = ?"
                                    cmdUpdate2.Parameters.AddWithValue("LoanType", lntype)
                                Else
                                    MessageBox.Show("Error in census check, batch edit failed.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return False
                                End If
                        End Select

                        ' The census check closes the loan connection when the census file is
                        ' missing, so it may need reopening before the status updates.
                        If cn.State = ConnectionState.Closed Then cn.Open()

                        cmdUpdate1.ExecuteNonQuery()
                        cmdUpdate2.ExecuteNonQuery()

                        ' Closed here so the next iteration's Open succeeds.
                        cn.Close()
                    Catch ex As Exception
                        ' Any other failure for this type, including a second Open, ends the batch
                        ' with False.
                        LogError(" loanEdits in classBatchEdit failed - " & ex.Message)
                        Return False
                    Finally
                        If cn.State = ConnectionState.Open Then cn.Close()
                        ' The Finally also runs for every Return False inside the Try, so the
                        ' error message box is shown whenever updateError has been set.
                        If updateError Then
                            MessageBox.Show(updateErrorDetails.ToString, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End Try

                    If worker.CancellationPending = False Then
                        ' For example, after the first of three types, x becomes 1 and 1/3*100 =
                        ' 33.33 rounds to 33; progress is reported only when it beats the highest
                        ' value so far.
                        x = x + 1
                        percentComplete = CType(Math.Round(CType((x / numbertocompute) * 100, Single)), Integer)
                        If percentComplete > highestPercentageReached Then
                            highestPercentageReached = percentComplete
                            worker.ReportProgress(percentComplete)
                        End If
                    End If
                End If
            Next
        End If

        ' Reached after all type codes finish or after a cancel; failures return False earlier.
        Return True
    End Function

    ''' <summary>
    ''' Writes the status and the three edit-code strings from TS; the update has no WHERE clause,
    ''' so it applies to every row in Transmittal.
    ''' </summary>
    Public Function updateTransmittalStatus(TS As COMMON.classTransmittal) As Boolean
        Dim cn As New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        Dim cmd As New SqlServerCe.SqlCeCommand

        cmd = cn.CreateCommand

        cmd.CommandText = "Update Transmittal Set Status = ?, ValidityEditCodes = ?, QualityEditCodes = ?, SyntaxEditCodes = ?"
        ' The status is stored as its Integer value.
        cmd.Parameters.AddWithValue("status", CType(TS.status, Integer))
        cmd.Parameters.AddWithValue("ValidityEditCodes", TS.validityEdits)
        cmd.Parameters.AddWithValue("QualityEditCodes", TS.qualityEdits)
        cmd.Parameters.AddWithValue("SyntaxEditCodes", TS.syntaxEdits)

        Try
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
            ' The in-memory transmittal status changes only after the database update succeeds, so
            ' the two stay matched; on failure False is returned and memory is unchanged.
            classDESApp.submission.Transmittal.status = TS.status
        Catch ex As Exception
            LogError(" updateTransmittalStatus in classBatchEdit failed - " & ex.Message)
            Return False
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Checks each TempLoan row of the given type against a separate census database and appends
    ''' V930 to V950 codes to that loan's ValidityEditCodes. Codes for one loan are gathered in
    ''' edits and written with one update. Returns False on any database failure. The loan
    ''' connection is left open in the main branch and closed in the missing-file branch.
    ''' </summary>
    Private Function BatchCheckCensusData(lnType As Integer, ByVal cnLoan As SqlServerCe.SqlCeConnection) As Boolean
        ' The census database is a second file, opened with its own connection for the lookups,
        ' while the loan reader stays open on cnLoan.
        Dim cnCensus As New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.CensusFilename + "; Max Database Size = 4000;")
        Dim cmd1 As New SqlServerCe.SqlCeCommand
        Dim cmd2 As New SqlServerCe.SqlCeCommand
        Dim cmd3 As New SqlServerCe.SqlCeCommand
        Dim cmd3_2 As New SqlServerCe.SqlCeCommand
        Dim cmd4 As New SqlServerCe.SqlCeCommand
        Dim cmd5 As New SqlServerCe.SqlCeCommand
        Dim cmd6 As New SqlServerCe.SqlCeCommand
        Dim drLoan As SqlServerCe.SqlCeDataReader = Nothing
        Dim edits As String = ""

        ' When the census file is absent, no lookups are possible, and every loan of the type is
        ' flagged instead, in the Else branch.
        If System.IO.File.Exists(classDESApp.submission.CensusFilename) Then
            Try
                Dim cmdLoans As SqlServerCe.SqlCeCommand = cnLoan.CreateCommand
                cmdLoans.CommandText = "Select LoanNumber, MSA_Code, State_Code, County_Code, Tract_Code FROM TempLoan Where TypeCode = ?"
                cmdLoans.Parameters.AddWithValue("loanType", lnType)
                ' loanEdits normally passes an open connection; this only opens it if it is
                ' closed.
                If cnLoan.State = ConnectionState.Closed Then cnLoan.Open()
                drLoan = cmdLoans.ExecuteReader

                cnCensus.Open()

                Do While drLoan.Read
                    Dim msa_code As String
                    Dim tract_code As String

                    ' New commands each row start with an empty CommandText, so the CommandText <>
                    ' "" tests below run only lookups prepared for the current loan and never
                    ' repeat one from the previous row.
                    cmd1 = New SqlServerCe.SqlCeCommand
                    cmd2 = New SqlServerCe.SqlCeCommand
                    cmd3 = New SqlServerCe.SqlCeCommand
                    cmd3_2 = New SqlServerCe.SqlCeCommand
                    cmd4 = New SqlServerCe.SqlCeCommand

                    ' An "NA" MSA is replaced with "00000", which is then looked up in
                    ' StateCountyMSANames instead of the MSA table and gives V947 rather than V945
                    ' when the combination is missing.
                    If drLoan.Item("MSA_Code") = "NA" Then
                        msa_code = "00000"
                    Else
                        msa_code = CType(drLoan.Item("MSA_Code"), String)
                    End If

                    ' An "NA" tract becomes "9999.99", which the tract checks below treat as
                    ' exempt, so no tract lookup or V950 follows.
                    If drLoan.Item("Tract_Code") = "NA" Then
                        tract_code = "9999.99"
                    Else
                        tract_code = CType(drLoan.Item("Tract_Code"), String)
                    End If

                    'Set msa command statement
                    If msa_code <> "" Then
                        ' cmd1 gets its text only for a non-empty MSA; an empty MSA adds V930
                        ' directly and leaves cmd1 empty, so V930 is not added twice.
                        cmd1 = cnCensus.CreateCommand
                        If msa_code = "00000" Then
                            cmd1.CommandText = "Select Count(*) from StateCountyMSANames Where MSA_Code = '00000'"
                        Else
                            cmd1.CommandText = "Select Count(*) from MSA Where MSA_Code = ?"
                            cmd1.Parameters.AddWithValue("msa_code", msa_code)
                        End If
                    Else
                        edits = edits & "V930, " 'MSA
                    End If

                    'Set state command statement
                    If drLoan.Item("State_Code") <> "" Then
                        ' The county lookup is nested under the state test, so an empty state
                        ' gives only V935, even when the county is also empty.
                        cmd2 = cnCensus.CreateCommand
                        cmd2.CommandText = "Select Count(*) from State Where State_Code = ?"
                        cmd2.Parameters.AddWithValue("state_code", drLoan.Item("State_Code"))

                        'Set the county command statement
                        If drLoan.Item("County_Code") <> "" Then
                            cmd3 = cnCensus.CreateCommand
                            cmd3.CommandText = "Select Count(*) from County Where State_Code = ? and County_Code = ?"
                            cmd3.Parameters.AddWithValue("state_code", drLoan.Item("State_Code"))
                            cmd3.Parameters.AddWithValue("county_code", drLoan.Item("County_Code"))
                        Else
                            ' An empty county adds V940 directly, and cmd3 stays empty.
                            edits = edits & "V940, " 'County Code not correct for this state
                        End If
                    Else
                        edits = edits & "V935, " 'state not correct
                    End If

                    ' The combined state, county and MSA lookup is prepared only when all three
                    ' are present; And does not short-circuit, so all three values are read.
                    If msa_code <> "" And drLoan.Item("State_Code") <> "" And drLoan.Item("County_Code") <> "" Then
                        'Set the county/state/msa command Statement
                        cmd3_2 = cnCensus.CreateCommand
                        cmd3_2.CommandText = "Select Count(*) from StateCountyMSANames where State_code = ? and County_Code = ? and MSA_Code = ?"
                        cmd3_2.Parameters.AddWithValue("state_code", drLoan.Item("State_Code"))
                        cmd3_2.Parameters.AddWithValue("county_code", drLoan.Item("County_Code"))
                        cmd3_2.Parameters.AddWithValue("msa_code", msa_code)
                    End If

                    Try
                        If cmd1.CommandText <> "" Then
                            ' Each lookup is a Count(*), so zero matching rows means the code
                            ' value is not in the census file.
                            If cmd1.ExecuteScalar = 0 Then
                                edits = edits & "V930, " 'MSA
                            End If
                        End If

                        If cmd2.CommandText <> "" Then
                            If cmd2.ExecuteScalar = 0 Then
                                edits = edits & "V935, " 'state not correct
                            End If
                        End If

                        If cmd3.CommandText <> "" Then
                            If cmd3.ExecuteScalar = 0 Then
                                edits = edits & "V940, " 'County Code not correct for this state
                            End If
                        End If

                        If cmd3_2.CommandText <> "" Then
                            ' A missing combination yields V947 when the MSA is "00000" (including
                            ' "NA" input) and V945 otherwise, and the tract is then not checked.
                            If cmd3_2.ExecuteScalar = 0 Then
                                If msa_code = "00000" Then
                                    edits = edits & "V947, " 'Rural/County/Statecombination not found
                                Else
                                    edits = edits & "V945, " 'County/State/msa combination is not in the census file
                                End If
                            Else
                                'move on to check for tract code
                                If tract_code <> "" AndAlso tract_code <> "9999.99" Then
                                    ' The tract lookup is prepared only when the combination
                                    ' exists and a real tract was given, so the tract is checked
                                    ' within that state, county and MSA.
                                    cmd4 = cnCensus.CreateCommand
                                    cmd4.CommandText = "Select Count(*) from Census where State_code = ? and County_Code = ? and MSA_Code = ? and Tract_Code = ?"
                                    cmd4.Parameters.AddWithValue("state", drLoan.Item("State_Code"))
                                    cmd4.Parameters.AddWithValue("county", drLoan.Item("County_Code"))
                                    cmd4.Parameters.AddWithValue("msa", msa_code)
                                    cmd4.Parameters.AddWithValue("tract", tract_code)
                                ElseIf tract_code <> "9999.99" Then
                                    edits = edits & "V950, " 'No Tract number entered
                                End If
                            End If
                        End If

                        If cmd4.CommandText <> "" Then
                            ' The "9999.99" test is redundant at this point because cmd4 is
                            ' prepared only for other tracts, but it keeps the exemption explicit.
                            If cmd4.ExecuteScalar = 0 Then
                                If tract_code <> "9999.99" Then
                                    edits = edits & "V950, " 'Tract Number not correct for this state/county/msa combination
                                End If
                            End If
                        End If

                        ' edits holds only the fixed codes built above; for example, an MSA with
                        ' no match plus an empty state gives "V930, V935, ". It is reset after
                        ' each write so the next loan starts empty.
                        If edits.Length > 0 Then
                            Dim cmd7 As SqlServerCe.SqlCeCommand = cnLoan.CreateCommand
                            ' Appends to any codes already present; for example, 'V910, ' becomes
                            ' 'V910, V930, '. The update matches every row with this loan number
                            ' and type code.
                            cmd7.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + '" & edits & "'Where LoanNumber = ? and TypeCode = ?"
                            cmd7.Parameters.AddWithValue("loanNumber", drLoan.Item("LoanNumber"))
                            cmd7.Parameters.AddWithValue("loanType", lnType)
                            cmd7.ExecuteNonQuery()
                            edits = ""
                        End If
                    Catch ex As Exception
                        LogError(" CheckCensusData in classBatchEdit failed - " & ex.Message)
                        ' A failure in one loan's lookups stops the whole check; the outer Finally
                        ' still closes the reader and the census connection.
                        Return False
                    End Try
                Loop

            Catch ex As Exception
                LogError(" CheckCensusData in classBatchEdit failed - " & ex.Message)
                Return False
            Finally
                ' The reader is closed before the connection it came from is reused by loanEdits
                ' for the status updates.
                If drLoan IsNot Nothing Then drLoan.Close()
                cnCensus.Close()
            End Try
        Else
            Try
                If cnLoan.State = ConnectionState.Closed Then cnLoan.Open()
                Dim cmd7 As SqlServerCe.SqlCeCommand = cnLoan.CreateCommand
                ' Without a census file, every loan of this type gets both V930 and V935, with no
                ' guard against codes already present.
                cmd7.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V930, V935, 'Where TypeCode = ?"
                cmd7.Parameters.AddWithValue("loanType", lnType)
                cmd7.ExecuteNonQuery()
            Catch ex As Exception
                LogError(" CheckCensusData (invalid Census file) in classBatchEdit failed - " & ex.Message)
                Return False
            Finally
                ' Unlike the main branch, this branch closes cnLoan, which is why loanEdits
                ' reopens it before setting status.
                If cnLoan.State = ConnectionState.Open Then
                    cnLoan.Close()
                End If
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' Replaces the permanent Loan, CommDevLoan, assessmentarea and assessmentgeographies rows with
    ''' their Temp copies inside one transaction, emptying each Temp table after its copy. Returns
    ''' False and rolls back when the loan copy count does not match or any statement throws.
    ''' </summary>
    Public Function writeFromTemp() As Boolean
        Dim cn As New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        Dim cmd1, cmd2, cmd3, cmd4, cmd5, cmd6, cmd7, cmd8 As SqlServerCe.SqlCeCommand
        Dim cnt As Integer
        Dim transaction As SqlServerCe.SqlCeTransaction = Nothing

        cmd1 = cn.CreateCommand
        cmd2 = cn.CreateCommand
        cmd3 = cn.CreateCommand
        cmd4 = cn.CreateCommand
        cmd5 = cn.CreateCommand
        cmd6 = cn.CreateCommand
        cmd7 = cn.CreateCommand
        cmd8 = cn.CreateCommand

        ' Each pair deletes the permanent rows and then inserts all Temp rows with select *, so
        ' each Temp table must have the same columns, in the same order, as its permanent table.
        cmd1.CommandText = "Delete from Loan"
        cmd2.CommandText = "insert into Loan select * from TempLoan"
        cmd3.CommandText = "Delete from CommDevLoan"
        cmd4.CommandText = "insert into CommDevLoan select * from TempCommDevLoan"
        cmd5.CommandText = "Delete from assessmentarea"
        cmd6.CommandText = "insert into assessmentarea select * from Tempassessmentarea"
        cmd7.CommandText = "Delete from assessmentgeographies"
        cmd8.CommandText = "insert into assessmentgeographies select * from tempassessmentgeographies"

        Try
            cn.Open()
            transaction = cn.BeginTransaction()
            ' Every command must be enlisted in the transaction, or executing it while the
            ' transaction is open would fail.
            For Each c As SqlServerCe.SqlCeCommand In New SqlServerCe.SqlCeCommand() {cmd1, cmd2, cmd3, cmd4, cmd5, cmd6, cmd7, cmd8}
                c.Transaction = transaction
            Next

            'Write loan data from temp to real
            cnt = cmd1.ExecuteNonQuery
            ' The rows inserted must equal the rows just deleted; for example, 120 deleted and 120
            ' inserted continues and empties TempLoan, while 119 inserted rolls back everything
            ' and returns False.
            If cmd2.ExecuteNonQuery() = cnt Then
                'Delete temp loan data
                TempDelete(cn)
                'Write CD data from temp to real
                cnt = cmd3.ExecuteNonQuery
                ' A count mismatch here or in the later steps only skips the remaining steps; the
                ' transaction is still committed below with what has been done.
                If cmd4.ExecuteNonQuery() = cnt Then
                    'Delete temp Loan_CD data
                    TempDeleteCD(cn)
                    'Write assessment area data from temp to real
                    cnt = cmd5.ExecuteNonQuery
                    ' The same count rule applies to assessment areas, and then to geographies
                    ' inside this branch.
                    If cmd6.ExecuteNonQuery = cnt Then
                        TempDeleteAAArea(cn)
                        cnt = cmd7.ExecuteNonQuery
                        If cmd8.ExecuteNonQuery = cnt Then
                            TempDeleteAAGeo(cn)
                        End If
                    End If
                End If
                ' Commits once the loan step has matched, whatever the outcome of the later steps.
                transaction.Commit()
            Else
                transaction.Rollback()
                Return False
            End If
        Catch ex As Exception
            ' transaction is Nothing only if Open or BeginTransaction failed, in which case there
            ' is nothing to roll back.
            If transaction IsNot Nothing Then transaction.Rollback()
            LogError(" writeFromTemp in classBatchEdit failed - " & ex.Message)
            Return False
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns a DataSet for showing edit results: a "Count" table with the number of Temp rows for
    ''' the type, plus either a "Loan" table of combined edit codes for status-1 rows or, for type
    ''' 99, an "AsmtArea" table with one error total. Returns Nothing on failure, so callers must
    ''' check for it.
    ''' </summary>
    Public Function getEditCounts(loanType As Integer) As DataSet
        Dim ds As New DataSet
        Dim cn As SqlServerCe.SqlCeConnection
        Dim cmd1 As SqlServerCe.SqlCeCommand
        Dim cmd2 As SqlServerCe.SqlCeCommand
        Dim adp1 As New SqlServerCe.SqlCeDataAdapter
        Dim adp2 As New SqlServerCe.SqlCeDataAdapter

        cn = New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        cmd1 = cn.CreateCommand
        cmd2 = cn.CreateCommand

        Try
            Select Case loanType
                Case 10, 11 'Commercial Dev Loans
                    ' Concatenates validity and syntax codes into one EditCodes column, and only
                    ' for rows loanEdits marked with status 1.
                    cmd1.CommandText = "Select validityEditCodes + syntaxEditCodes as EditCodes from TempCommDevLoan where LoanType = ? and status = 1"
                    cmd1.Parameters.AddWithValue("TypeCode", loanType)

                    cmd2.CommandText = "Select Count(*) as Count from TempCommDevLoan where LoanType = ?"
                    cmd2.Parameters.AddWithValue("TypeCode", loanType)

                    adp1.SelectCommand = cmd1
                    adp2.SelectCommand = cmd2

                    ' Fill opens and closes a closed connection by itself, so these cases never
                    ' open cn explicitly.
                    adp2.Fill(ds, "Count")
                    adp1.Fill(ds, "Loan")
                Case 99 'Assessment Area
                    ' count(validityeditcodes) counts rows with non-null, non-empty codes in the
                    ' areas; the same count is then taken for geographies.
                    cmd1.CommandText = "select count(validityeditcodes) from tempassessmentarea where validityeditcodes <> ''"
                    ' ExecuteScalar needs an open connection, unlike Fill, so it is opened here
                    ' and closed in the Finally.
                    If cn.State = ConnectionState.Closed Then cn.Open()
                    Dim AAErrors As Integer = CType(cmd1.ExecuteScalar, Integer)
                    cmd1.CommandText = "select count(validityeditcodes) from tempassessmentgeographies where validityeditcodes <> ''"
                    Dim AAGeoErrors As Integer = CType(cmd1.ExecuteScalar, Integer)
                    cmd2.CommandText = "Select Count(*) as Count from TempAssessmentArea"
                    adp2.SelectCommand = cmd2
                    adp2.Fill(ds, "Count")
                    ds.Tables.Add("AsmtArea")
                    ds.Tables("AsmtArea").Columns.Add("ValidityCount")
                    ' The single row holds the sum of both counts; for example, 3 flagged areas
                    ' and 4 flagged geographies give 7.
                    ds.Tables("AsmtArea").Rows.Add(AAErrors + AAGeoErrors)
                Case Else
                    cmd1.CommandText = "Select validityEditCodes + syntaxEditCodes as EditCodes from TempLoan where TypeCode = ? and status = 1"
                    cmd1.Parameters.AddWithValue("TypeCode", loanType)

                    cmd2.CommandText = "Select Count(*) as Count from TempLoan where TypeCode = ?"
                    cmd2.Parameters.AddWithValue("TypeCode", loanType)

                    adp1.SelectCommand = cmd1
                    adp2.SelectCommand = cmd2

                    adp2.Fill(ds, "Count")
                    adp1.Fill(ds, "Loan")
            End Select
        Catch ex As Exception
            LogError(" getEdits in classBatchEdit failed - " & ex.Message)
            ' The Finally still closes the connection before Nothing is returned.
            Return Nothing
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Rebuilds TempLoan from Loan and blanks its three edit-code columns. Errors are logged, not
    ''' rethrown, so loanEdits continues even if the copy failed. The connection is always closed on
    ''' exit.
    ''' </summary>
    Private Sub createBatchTempTable(ByVal cn As SqlServerCe.SqlCeConnection)
        'Creates a temp table to work with when doing batch edits on loans
        Try
            'first clear data from temp tables
            TempDelete(cn)
            Dim cmd1 As SqlServerCe.SqlCeCommand = cn.CreateCommand
            Dim cmd2 As SqlServerCe.SqlCeCommand = cn.CreateCommand

            ' select * requires TempLoan and Loan to have matching columns in the same order.
            cmd1.CommandText = "insert into TempLoan select * from Loan"
            ' Blanking the codes makes every run start fresh, so the Not Like guards and the
            ' status queries in loanEdits see only codes added in this run.
            cmd2.CommandText = "Update TempLoan set ValidityEditCodes = '', SyntaxEditCodes = '', QualityEditCodes = ''"
            If cn.State = ConnectionState.Closed Then cn.Open()
            cmd1.ExecuteNonQuery()
            cmd2.ExecuteNonQuery()
        Catch ex As Exception
            ' Clears any partial copy so a failed rebuild leaves TempLoan empty rather than
            ' half-filled.
            TempDelete(cn)
            LogError(" Error in createBatchTempTable" & ex.Message)
        Finally
            ' Closed even when TempDelete opened it, which is why loanEdits opens cn again itself.
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same rebuild as createBatchTempTable, for TempCommDevLoan from commdevloan, with the same
    ''' error and closing behaviour.
    ''' </summary>
    Private Sub CreateBatchTempCDTable(ByVal cn As SqlServerCe.SqlCeConnection)
        'Creates a Temp table to work with when doing batch edits
        Try
            'first clear data from temp tables
            TempDeleteCD(cn)
            Dim cmd1 As SqlServerCe.SqlCeCommand = cn.CreateCommand
            Dim cmd2 As SqlServerCe.SqlCeCommand = cn.CreateCommand

            ' Copies all community-development rows, both type 10 and type 11, since loanEdits
            ' edits each type from this one table.
            cmd1.CommandText = "insert into tempcommdevloan select * from commdevloan"
            cmd2.CommandText = "Update tempcommdevloan set ValidityEditCodes = '', SyntaxEditCodes = '', QualityEditCodes = ''"
            If cn.State = ConnectionState.Closed Then cn.Open()
            cmd1.ExecuteNonQuery()
            cmd2.ExecuteNonQuery()
        Catch ex As Exception
            ' Leaves TempCommDevLoan empty after a failed copy, and the error is only logged.
            TempDeleteCD(cn)
            LogError(" Error in createBatchTempCDTable" & ex.Message)
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds both assessment-area Temp tables and blanks only ValidityEditCodes, the only code
    ''' column the area edits use; errors empty both tables and are logged, not rethrown.
    ''' </summary>
    Private Sub CreatBatchTempAATable(ByVal cn As SqlServerCe.SqlCeConnection)
        Try
            'first clear data from temp tables
            TempDeleteAAArea(cn)
            ' Both tables are emptied first, since the area status query in loanEdits joins areas
            ' to geographies by asmtnumber.
            TempDeleteAAGeo(cn)
            Dim cmd1 As SqlServerCe.SqlCeCommand = cn.CreateCommand
            Dim cmd2 As SqlServerCe.SqlCeCommand = cn.CreateCommand

            cmd1.CommandText = "insert into tempassessmentarea select * from assessmentarea"
            cmd2.CommandText = "Update tempassessmentarea set ValidityEditCodes = ''"
            If cn.State = ConnectionState.Closed Then cn.Open()
            cmd1.ExecuteNonQuery()
            cmd2.ExecuteNonQuery()

            ' The same two commands are reused for the geographies table on the connection already
            ' open.
            cmd1.CommandText = "insert into tempassessmentgeographies select * from assessmentgeographies"
            cmd2.CommandText = "Update tempassessmentgeographies set ValidityEditCodes = ''"
            cmd1.ExecuteNonQuery()
            cmd2.ExecuteNonQuery()
        Catch ex As Exception
            TempDeleteAAArea(cn)
            TempDeleteAAGeo(cn)
            LogError(" Error in createBatchTempAATable" & ex.Message)
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Empties TempLoan, opening the connection if needed and leaving it open; callers are
    ''' responsible for closing it.
    ''' </summary>
    Private Sub TempDelete(ByVal cn As SqlServerCe.SqlCeConnection)
        Dim cmd As New SqlServerCe.SqlCeCommand
        cmd = cn.CreateCommand
        'Clear the temp loan table
        cmd.CommandText = "Delete from TempLoan"
        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Empties TempCommDevLoan, with the same open-and-leave-open behaviour as TempDelete.
    ''' </summary>
    Private Sub TempDeleteCD(ByVal cn As SqlServerCe.SqlCeConnection)
        Dim cmd As New SqlServerCe.SqlCeCommand
        cmd = cn.CreateCommand
        'Clear the temp CD data table
        cmd.CommandText = "Delete from TempCommDevLoan"
        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Empties TempAssessmentArea, leaving the connection open for the caller.
    ''' </summary>
    Private Sub TempDeleteAAArea(ByVal cn As SqlServerCe.SqlCeConnection)
        Dim cmd As New SqlServerCe.SqlCeCommand
        cmd = cn.CreateCommand
        'Clear the temp assessment area table
        cmd.CommandText = "Delete from TempAssessmentArea"
        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Empties TempAssessmentGeographies, leaving the connection open for the caller.
    ''' </summary>
    Private Sub TempDeleteAAGeo(ByVal cn As SqlServerCe.SqlCeConnection)
        Dim cmd As New SqlServerCe.SqlCeCommand
        cmd = cn.CreateCommand
        'Clear the temp assessment geographies table
        cmd.CommandText = "Delete from TempAssessmentGeographies"
        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd.ExecuteNonQuery()
    End Sub
End Class
