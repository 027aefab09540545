' Moves the loan records whose action date falls in a chosen year from one submission database (a
' SQL Server Compact .sdf file under data/) to another, using a BackgroundWorker. The Load handler
' fills the From and To submission lists and the action-year list. btnBegin_Click checks those
' choices, counts the matching loans in the source and starts the worker. MoveLoans copies the
' matching rows into the source's temploan table, inserts each one into the target Loan table with
' a new entry number, deletes it from the source, and logs duplicates to duplog.txt. The progress
' and completion handlers run on the UI thread and report the shared counters and flags that the
' worker sets. Both database files are copied to temporary files first, so they can be put back
' after an exception or a cancel.
Imports System.IO
Imports System.Data.SqlServerCe
Imports COMMON


''' <summary>
''' The flags and counters below are written by MoveLoans on the worker thread and read by
''' RunWorkerCompleted on the UI thread once the worker has finished.
''' </summary>
Public Class frmMoveLar
    ''' <summary>
    ''' Set to True by the Stop button. MoveLoans resets it to False when the user declines to
    ''' cancel. RunWorkerCompleted shows the cancelled message only while it is still True.
    ''' </summary>
    Dim CancelFlag As Boolean
    ''' <summary>
    ''' Set to True by failed checks in btnBegin_Click and reset to False at the start of MoveLoans.
    ''' The "move more loans" prompt appears only while it is False.
    ''' </summary>
    Dim ErrorFlag As Boolean
    ''' <summary>
    ''' Set only when MoveLoans catches an exception, after both database files have been restored
    ''' from their copies. RunWorkerCompleted checks it before anything else.
    ''' </summary>
    Dim ExceptionFlag As Boolean

    ''' <summary>
    ''' Runs on the worker thread started by RunWorkerAsync in btnBegin_Click. Progress reaches the
    ''' form through ReportProgress.
    ''' </summary>
    Private Sub BackgroundMoveLar_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundMoveLar.DoWork
        ' Do the time-consuming work on this thread.
        MoveLoans()
    End Sub

    ''' <summary>
    ''' UpdateCount counts loans inserted into the target and deleted from the source.
    ''' DuplicateCount counts loans skipped because the target already had the same LoanNumber and
    ''' TypeCode. RunWorkerCompleted zeroes both so the next run starts from nothing.
    ''' </summary>
    Dim UpdateCount As Integer
    Dim DuplicateCount As Integer
    Dim RecCount As Long
    Dim TotalRecords As Long
    Dim newfilename As String
    ''' <summary>
    ''' These submission names become database paths of the form data/&lt;name&gt;.sdf. They are set
    ''' by the combo selection handlers and set again from the combo text in btnBegin_Click.
    ''' </summary>
    Dim ToSubMission As String
    Dim FromSubMission As String
    Dim ToLoanNumText As String
    Dim FromLoanNumText As String
    ''' <summary>
    ''' Paths of the backup copies, named &lt;submission&gt;temp.sdf and relative to the working
    ''' directory. MoveLoans creates them and its Finally block deletes them.
    ''' </summary>
    Dim TempToFileName As String
    Dim TempFromFileName As String
    ''' <summary>
    ''' The chosen action year as text. For year Y, the date bounds used in the queries are Y &amp;
    ''' "0101" and Y &amp; "1231".
    ''' </summary>
    Dim cboActYear As String
    ''' <summary>
    ''' The first and last four characters of classDesApp.validYears. The Load handler lists every
    ''' year from the first to the last, both included.
    ''' </summary>
    Dim BgnActvYear As String = Microsoft.VisualBasic.Left(classDesApp.validYears, 4)
    Dim EndActvYear As String = Microsoft.VisualBasic.Right(classDesApp.validYears, 4)

    ''' <summary>
    ''' Runs on the UI thread. MoveLoans reports (counter * 100) \ LoanCount, so for example 3 of 12
    ''' staged loans gives 25.
    ''' </summary>
    Private Sub BackgroundMoveLar_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundMoveLar.ProgressChanged
        pgbMoveLar.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Chooses what the user sees after the worker ends. After an exception it shows an error and
    ''' closes. If not cancelled, it shows the duplicate dialog or the success prompt. After a
    ''' cancel it shows a message and closes.
    ''' </summary>
    Private Sub BackgroundMoveLar_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundMoveLar.RunWorkerCompleted
        Dim duplogfilename As String = Application.StartupPath + "/duplog.txt"
        btnStop.Visible = False
        ' The progress bar stays visible only when at least one loan was moved.
        If UpdateCount > 0 Then pgbMoveLar.Visible = True Else pgbMoveLar.Visible = False

        ' Checked first because after a caught exception the files have been restored, so the
        ' counters no longer match the data.
        If Me.ExceptionFlag Then

            MessageBox.Show("There was an error performing the Move LARs process." _
                            & Environment.NewLine & "The change cannot be accomplished at this time.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub

        ElseIf CancelFlag = False Then
            ' When there were duplicates, the counts go to frmMoveLarMsg instead of a plain
            ' message box.
            If DuplicateCount > 0 Then

                Dim plmsg1 As String
                ' Singular or plural wording. For example, UpdateCount 1 and DuplicateCount 3 give
                ' "loan was moved" and "duplicates were encountered".
                If UpdateCount = 1 Then
                    plmsg1 = " loan was moved successfully."
                    frmMoveLarMsg.PluralMsg1 = plmsg1
                Else
                    plmsg1 = " loans were moved successfully."
                    frmMoveLarMsg.PluralMsg1 = plmsg1
                End If
                Dim plmsg2 As String
                If DuplicateCount = 1 Then
                    plmsg2 = " duplicate was encountered."
                    frmMoveLarMsg.PluralMsg2 = plmsg2
                Else
                    plmsg2 = " duplicates were encountered."
                    frmMoveLarMsg.PluralMsg2 = plmsg2
                End If

                ' The counts and the log path are handed to frmMoveLarMsg before ShowDialog
                ' displays it.
                frmMoveLarMsg.UpdateCount = Me.UpdateCount
                frmMoveLarMsg.DuplicateCount = Me.DuplicateCount
                frmMoveLarMsg.ErrorFileName = duplogfilename

                ' Any result other than OK opens the duplicate log in Notepad and leaves this form
                ' open. OK closes the form.
                If frmMoveLarMsg.ShowDialog <> Windows.Forms.DialogResult.OK Then

                    'open external notepad to view error file 
                    Dim Result As Integer = RunAndWait(duplogfilename)
                    ' RunAndWait returns nonzero only when starting Notepad threw an exception.
                    If Result <> 0 Then
                        Dim Msg As String
                        Msg = "An error occurred while running Notepad.exe." & vbCrLf & vbLf
                        Msg = Msg & "For more information on the Move-Lar error, please read " & duplogfilename & vbCrLf & vbLf
                        Msg = Msg & "Click OK to end import and return to the Front Page."
                        MsgBox(Msg)
                    End If

                Else
                    ' they say yes stop imports
                    Me.Close()
                End If

                ' Showing the description panel again with zeroed counts lets the user start
                ' another move from the same form.
                pnlProgress.Visible = False
                pnlDescription.Visible = True
                UpdateCount = 0
                DuplicateCount = 0

            Else
                ' Picks the wording from the count: 1 gives "record was", more than 1 gives
                ' "records were", and 0 gives "record".
                Dim rectext As String
                If Me.UpdateCount = 1 Then
                    rectext = "record was"
                ElseIf Me.UpdateCount > 1 Then
                    rectext = "records were"
                Else
                    rectext = "record"
                End If
                ' The prompt appears only when nothing failed and at least one loan moved.
                ' Otherwise the form quietly returns to the description panel.
                If Me.ErrorFlag = False And Me.UpdateCount >= 1 Then

                    ' OK keeps the form open for another move. Cancel closes it.
                    If MsgBox(Me.UpdateCount & " loan " & rectext & " moved successfully.  Do you want to move more loans?" + Chr(10) + Chr(13) + _
                       "Click OK to move more loans.  Click Cancel to return to the Front Page.", MsgBoxStyle.OkCancel, "Move Loan") = MsgBoxResult.Ok Then

                        pnlProgress.Visible = False
                        pnlDescription.Visible = True
                        UpdateCount = 0
                        DuplicateCount = 0
                    Else
                        ' they say yes stop imports
                        Me.Close()
                    End If
                Else
                    pnlProgress.Visible = False
                    pnlDescription.Visible = True
                    UpdateCount = 0
                    DuplicateCount = 0
                End If

            End If
        Else
            ' Reached when CancelFlag is still True at completion, meaning the user confirmed the
            ' cancel or the worker ended before asking.
            MessageBox.Show("Move-Lar cancelled by user", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
        ' This reset covers every branch, including the ones that close the form.
        DuplicateCount = 0
        UpdateCount = 0
    End Sub

    Private Sub frmMoveLar_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Fills both submission lists from classDesApp.GetSubmissionList and removes "template" from
    ''' each. It sets From to the current transmittal and the action year to that transmittal's
    ''' year.
    ''' </summary>
    Private Sub frmMoveLar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim tmpToSubmission As String
        ' Builds the name as RID-agencyCode-year. The year at the end is what btnBegin_Click reads
        ' with Right(..., 4).
        tmpToSubmission = classDesApp.submission.Transmittal.RID & "-" & classDesApp.submission.Transmittal.agencyCode & "-" & classDesApp.submission.Transmittal.year
        Dim tmpActionYear As String = classDesApp.submission.Transmittal.year

        Dim MyListOfSubmissionsList As List(Of String)
        MyListOfSubmissionsList = classDesApp.GetSubmissionList
        cboSubmissionFrom.Items.Clear()

        For Each item As String In MyListOfSubmissionsList
            cboSubmissionFrom.Items.Add(item)
        Next


        cboSubmissionFrom.FindString(tmpToSubmission, 0)


        ' Setting Text shows the current submission as the default source without the user picking
        ' it.
        cboSubmissionFrom.Text = tmpToSubmission
        cboSubmissionFrom.SelectedValue = tmpToSubmission
        ' Removing "template" from both lists means it can never be the source or the target.
        cboSubmissionFrom.Items.Remove("template")

        cboSubmissionTo.Items.Clear()
        For Each item As String In MyListOfSubmissionsList
            cboSubmissionTo.Items.Add(item)
        Next


        cboSubmissionTo.Items.Remove("template")

        'populate the action taken year drop down
        Dim yr As Integer
        ' Val turns the four-character ends of the range into numbers. The loop includes both
        ' ends, and Format(yr, "") adds each year as plain digits.
        For yr = Val(BgnActvYear) To Val(EndActvYear)
            cboActionYear.Items.Add(Format(yr, ""))
        Next

        'default action taken year to same as 'From Transmittal' (RID-Year taken from front end transmittal
        cboSubmissionFrom.FindString(tmpActionYear, 0)
        ' The action year defaults to the transmittal year, so the default choice matches the
        ' default source.
        cboActionYear.Text = tmpActionYear
        cboActionYear.SelectedValue = tmpActionYear


        lblDescription.Text = "This function will move all CRA loan records, containing the " _
                    & System.Environment.NewLine & "designated action taken year (from the action taken date fields), " _
                    & System.Environment.NewLine & "between the selected submissions." _
                    & System.Environment.NewLine & System.Environment.NewLine & "For additional information, click on the Help button."
        pnlDescription.Visible = True
        pnlProgress.Visible = False


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Checks the choices, warns on a year mismatch, and counts loans on a short-lived connection.
    ''' The worker is started only when loans exist in the chosen year.
    ''' </summary>
    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        pgbMoveLar.Minimum = 0

        ' Reads the combo Text rather than the selection, so typed values are used as well.
        FromSubMission = cboSubmissionFrom.Text
        ToSubMission = cboSubmissionTo.Text
        cboActYear = cboActionYear.Text

        'Check mandatory fields
        If FromSubMission = "" Then
            ' The checks run in order: empty From, empty To, then From equal to To. The first one
            ' that fails shows its warning and exits.
            MessageBox.Show("From Transmittal is required.  Enter a value.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ErrorFlag = True

            Exit Sub

        ElseIf ToSubMission = "" Then
            MessageBox.Show("To Transmittal is required.  Enter a value.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ErrorFlag = True

            Exit Sub
        ElseIf FromSubMission = ToSubMission Then
            MessageBox.Show("Cannot move LAR to the same transmittal.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ErrorFlag = True

            Exit Sub
        End If

        'check if action year entered match with target submission file
        If cboActYear <> Microsoft.VisualBasic.Right(ToSubMission, 4) Then
            ' Right(ToSubMission, 4) is the year at the end of the target name. A mismatch is
            ' still allowed once the user confirms it.
            If MsgBox("The selected Action Taken Year does not match the Activity Year " _
                        & System.Environment.NewLine & "in the 'To Transmittal'. The moved records will contain validity errors. " _
                        & System.Environment.NewLine & "Press OK to begin moving records, press cancel to stop this move.", MsgBoxStyle.OkCancel, "Move Loan") = MsgBoxResult.Cancel Then
                ErrorFlag = True

                Exit Sub
            End If
        End If

        Dim FromSqlCmd As New SqlCeCommand
        ' Open the file
        Dim FromDatabase As SqlCeConnection = New SqlCeConnection("Data Source=data/" & FromSubMission & ".sdf " & ";Max Database Size = 4000;")
        ' Max Database Size raises the SQL Server Compact size limit, in megabytes, for this
        ' connection.
        FromDatabase.Open()
        FromSqlCmd.Connection = FromDatabase
        Try
            Dim sqlloancount As String = "select count(*) from Loan"
            Dim sqlcmdLoanCount As SqlCeCommand = New SqlCeCommand(sqlloancount, FromDatabase)
            Dim LoanCount As Integer = Convert.ToInt32(sqlcmdLoanCount.ExecuteScalar())
            ' ActionDate is compared as 8-character text, the same width as DATE_ACTION below. The
            ' bounds Y0101 to Y1231 therefore select the whole year by string comparison.
            Dim sqlactionyearloancount As String = "select count(*) from Loan where actiondate >=@BeginDate and actiondate <=@EndDate"
            Dim sqlcmdLoanActionYearCount As SqlCeCommand = New SqlCeCommand(sqlactionyearloancount, FromDatabase)
            sqlcmdLoanActionYearCount.Parameters.AddWithValue("@BeginDate", cboActYear & "0101")
            sqlcmdLoanActionYearCount.Parameters.AddWithValue("@EndDate", cboActYear & "1231")
            Dim LoanActionYearCount As Integer = Convert.ToInt32(sqlcmdLoanActionYearCount.ExecuteScalar())

            ' Closed here because MoveLoans opens its own connections on the worker thread.
            FromDatabase.Close()

            ' Two ways nothing can be moved: the source has no loans at all, or none in the chosen
            ' year. OK keeps the form open and Cancel closes it.
            If LoanCount < 1 Then
                If MsgBox("No LAR record found in the current submission." + System.Environment.NewLine + _
                                    "Click OK to move more loans.  Click Cancel to return to the Front Page.", MsgBoxStyle.OkCancel, "Move Loan") = MsgBoxResult.Cancel Then
                    ErrorFlag = True
                    Me.Close()
                End If
                Exit Sub
            ElseIf LoanActionYearCount < 1 Then
                If MsgBox("There are no records to move in the From submission" + System.Environment.NewLine + _
                                             " Click OK to move more loans.  Click Cancel to return to the Front Page.", MsgBoxStyle.OkCancel, "Move Loan") = MsgBoxResult.Cancel Then
                    ErrorFlag = True
                    Me.Close()
                End If
                Exit Sub
            Else

                pnlDescription.Visible = False
                pnlProgress.Visible = True
                pgbMoveLar.Visible = True
                btnStop.Visible = True

                ' The panels are switched before the worker starts, so the progress bar is showing
                ' when the first report arrives.
                BackgroundMoveLar.RunWorkerAsync()

            End If

        Catch ex As Exception
            ' Errors while opening or counting are shown here, and no move is started.
            MessageBox.Show("Move Loan Error:" & ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Copies the year's rows into temploan and backs up both files. It then moves each row to the
    ''' target or logs it as a duplicate, restoring the backups on an exception or a confirmed
    ''' cancel.
    ''' </summary>
    Public Sub MoveLoans()

        Dim FromConnectionText As String = ""
        Dim ToConnectionText As String = ""
        ' Every moved loan is inserted with status 3 and empty edit-code columns.
        Const ImportedStatus As Integer = 3
        Dim counter As Integer = 0
        Dim hasLoan As Object = 0
        Dim hasErrorFile As Boolean
        Me.ErrorFlag = False
        Me.ExceptionFlag = False

        Dim duplogfile As String = Application.StartupPath + "/duplog.txt"

        '**
        '** setting counts for the progress bar
        '**
        RecCount = 0


        Dim DupFileCheck As FileInfo = New FileInfo("duplog.txt")
        hasErrorFile = DupFileCheck.Exists
        'delete  duplog.txt file if exists
        If hasErrorFile Then
            File.Delete("duplog.txt")
        End If

        Dim InputLine As String
        Dim myarray As New ArrayList
        Dim Currentloannumber As String = ""
        Dim previousloannumber As String = ""
        Dim pos As Integer = 0

        Dim FromSqlCmd As New SqlCeCommand
        Dim ToSqlCmd As New SqlCeCommand

        Dim ToDatabase As SqlCeConnection
        Dim currentCount As Integer

        'Open source database
        Dim FromDatabase As SqlCeConnection
        ' The source connection is first used only to fill temploan and count its rows.
        FromDatabase = New SqlCeConnection("Data Source=data/" & FromSubMission & ".sdf " & ";Max Database Size = 4000;")
        FromDatabase.Open()
        FromSqlCmd.Connection = FromDatabase
        CancelFlag = False

        Dim catTempLoanString As String
        Dim deletetempLoanString As String


            ' catTempLoanString empties temploan, and deletetempLoanString then copies the year's
            ' Loan rows into it. The reader later walks this fixed copy while rows are deleted
            ' from Loan.
            catTempLoanString = "Delete from temploan"

            deletetempLoanString = "insert into temploan (TypeCode, LoanNumber, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, status) (Select TypeCode, LoanNumber, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, status from Loan where actiondate >=@BeginDate and actiondate <=@EndDate)"



        Dim sqlString As String = "Select * from temploan"

        Dim sqlLoanCount As String = "select count(*) from tempLoan"

        Dim checkLoanExistsString As String = ""

        Dim catTempLoancmd As New SqlCeCommand(catTempLoanString, FromDatabase)

        Dim deletetempLoancmd As New SqlCeCommand(deletetempLoanString, FromDatabase)
        deletetempLoancmd.Parameters.AddWithValue("@BeginDate", cboActYear & "0101")
        deletetempLoancmd.Parameters.AddWithValue("@EndDate", cboActYear & "1231")

        Dim loancmd As New SqlCeCommand(sqlString, FromDatabase)

        Dim sqlcmdLoanCount As New SqlCeCommand(sqlLoanCount, FromDatabase)

        Dim checkLoanExistsCmd As New SqlCeCommand(checkLoanExistsString, FromDatabase)

        ' The table is cleared before it is filled, so rows left from an earlier run are not moved
        ' again.
        catTempLoancmd.ExecuteScalar()
        deletetempLoancmd.ExecuteScalar()

        Dim loanreader As SqlCeDataReader = Nothing

        ' The number of copied rows. It is also the denominator for the progress percentage.
        Dim LoanCount As Integer = Convert.ToInt32(sqlcmdLoanCount.ExecuteScalar())


        ' Closed before the file copies, so the .sdf file is not held open while it is copied.
        FromDatabase.Close()

        Try

            FromConnectionText = "data/" & FromSubMission & ".sdf"
            ToConnectionText = "data/" & ToSubMission & ".sdf"
            TempToFileName = ToSubMission & "temp.sdf"


            ' Backup copies, overwriting any old ones. They are copied back over the live files on
            ' an exception or a cancel.
            File.Copy(ToConnectionText, TempToFileName, True)
            TempFromFileName = FromSubMission & "temp.sdf"

            File.Copy(FromConnectionText, TempFromFileName, True)

            FromDatabase.Open()

            ToDatabase = New SqlCeConnection("Data Source=" & ToConnectionText & _
             " ;Max Database Size = 4000;")

            ToDatabase.Open()

            Dim LoanCountString As String = "Select count(*) from Loan"

            Dim ToSqlCmdLC As New SqlCeCommand(LoanCountString, ToDatabase)
            Dim MainLoanMaxEntryNum As Integer
            Dim currentLoanMaxEntryNum As Integer
            Dim tmpcount As String
            Dim CheckCmd As SqlCeCommand = ToDatabase.CreateCommand()
            ' When the target has no loans, the maximum entry number lookup is skipped and
            ' numbering starts at 1.
            tmpcount = ToSqlCmdLC.ExecuteScalar.ToString()

            If tmpcount = "" Then
                currentCount = 0
            Else
                currentCount = Convert.ToInt32(tmpcount)
            End If

            Dim qryMaxEntryNum As String
            Dim tmpMaxEntry As String


            Dim InsertLoanCmd As SqlCeCommand = ToDatabase.CreateCommand()
            ' The 17 positional ? placeholders are bound in the order the parameters are added
            ' below, so that order must match the column list.
            InsertLoanCmd.CommandText = "insert into loan " & _
                                        "(TypeCode, LnEntryNumber, LoanNumber, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, SyntaxEditCodes, QualityEditCodes, ValidityEditCodes, status)" & _
                                        " VALUES " & _
                                        "(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

            ' Add the input parameters and set the data type.

            InsertLoanCmd.Parameters.Add(New SqlCeParameter("Type_Code", SqlDbType.NVarChar, 1))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("Entry_NUMBER", SqlDbType.BigInt, 8))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("LOAN_NUMBER", SqlDbType.NVarChar, 25))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("LOAN_AMOUNT", SqlDbType.NVarChar, 5))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("TYPE_ACTION_TAKEN", SqlDbType.NVarChar, 1))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("DATE_ACTION", SqlDbType.NVarChar, 8))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("MSA", SqlDbType.NVarChar, 5))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("STATE", SqlDbType.NVarChar, 2))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("COUNTY", SqlDbType.NVarChar, 3))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("CENSUS_TRACT", SqlDbType.NVarChar, 7))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("Revenue_Code", SqlDbType.NVarChar, 1))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("Income_Amt", SqlDbType.NVarChar, 4))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("Affiliate_Code", SqlDbType.NVarChar, 1))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("Syntax_Edits", SqlDbType.NVarChar, 255))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("Quality_Edits", SqlDbType.NVarChar, 1000))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("Validity_Edits", SqlDbType.NVarChar, 1000))
            InsertLoanCmd.Parameters.Add(New SqlCeParameter("STATUS", SqlDbType.NVarChar, 1))

            ' With no copied rows the loop is skipped entirely, which also avoids dividing by a
            ' zero LoanCount.
            If LoanCount > 0 Then
                loanreader = loancmd.ExecuteReader
                While loanreader.Read

                    ' Counted again on each row because every insert raises the target count.
                    tmpcount = ToSqlCmdLC.ExecuteScalar.ToString()
                    If tmpcount = "" Then
                        currentCount = 0
                    Else
                        currentCount = Convert.ToInt32(tmpcount)
                    End If

                    counter = counter + 1

                    If currentCount > 0 Then

                        ' Entry numbers run separately for each TypeCode. If the target's maximum
                        ' for this TypeCode is 41, this loan gets 42. An empty result gives 1.
                        CheckCmd.CommandText = "Select Max(lnEntryNumber) As MaxEntry from Loan Where Typecode = @TypeCode"
                        CheckCmd.Parameters.Clear()
                        CheckCmd.Parameters.AddWithValue("@TypeCode", loanreader("TypeCode"))
                        tmpMaxEntry = CheckCmd.ExecuteScalar.ToString()

                        If tmpMaxEntry = "" Then
                            MainLoanMaxEntryNum = 0
                        Else
                            MainLoanMaxEntryNum = Convert.ToInt32(tmpMaxEntry)
                        End If
                    Else
                        MainLoanMaxEntryNum = 0
                    End If

                    'check for cancel button pressed
                    If Me.BackgroundMoveLar.CancellationPending Then
                        ' Asks only when the worker has a pending cancellation and CancelFlag is
                        ' set. Answering No clears CancelFlag, so moving continues and completion
                        ' does not report a cancel.
                        If CancelFlag Then
                            Dim cf = MsgBox("Are you sure you want to cancel the Move-Lar process?", MsgBoxStyle.YesNo, "Move-Lar")
                            If cf = MsgBoxResult.Yes Then
                                'close connection to db and restore the files
                                If counter > 1 Then

                                    ' Each database is closed before its backup is copied over the
                                    ' live file.
                                    If FromDatabase.State = ConnectionState.Open Then
                                        FromDatabase.Close()
                                        File.Copy(TempFromFileName, FromConnectionText, True)
                                    End If
                                    If ToDatabase.State = ConnectionState.Open Then
                                        ToDatabase.Close()
                                        File.Copy(TempToFileName, ToConnectionText, True)
                                    End If


                                    ' Leaving here still runs the Finally block, which deletes the
                                    ' backup files.
                                    Exit Sub
                                End If
                            Else
                                CancelFlag = False
                            End If
                        End If
                    End If

                    'populate insert loan cmd
                    InsertLoanCmd.Parameters("Type_Code").Value = loanreader("TypeCode")
                    ' One more than the maximum found above for this TypeCode.
                    InsertLoanCmd.Parameters("Entry_NUMBER").Value = MainLoanMaxEntryNum + 1
                    InsertLoanCmd.Parameters("LOAN_NUMBER").Value = loanreader("LoanNumber")
                    InsertLoanCmd.Parameters("LOAN_AMOUNT").Value = loanreader("LoanAmount")
                    InsertLoanCmd.Parameters("TYPE_ACTION_TAKEN").Value = loanreader("ActionType")
                    InsertLoanCmd.Parameters("DATE_ACTION").Value = loanreader("ActionDate")
                    InsertLoanCmd.Parameters("MSA").Value = loanreader("MSA_Code")
                    InsertLoanCmd.Parameters("STATE").Value = loanreader("State_Code")
                    InsertLoanCmd.Parameters("COUNTY").Value = loanreader("County_Code")
                    InsertLoanCmd.Parameters("CENSUS_TRACT").Value = loanreader("Tract_Code")
                    InsertLoanCmd.Parameters("Revenue_Code").Value = loanreader("RevenueCode")
                    InsertLoanCmd.Parameters("Income_Amt").Value = loanreader("IncomeAmt")
                    InsertLoanCmd.Parameters("Affiliate_Code").Value = loanreader("AffiliateCode")
                    InsertLoanCmd.Parameters("Syntax_Edits").Value = ""
                    InsertLoanCmd.Parameters("Quality_Edits").Value = ""
                    InsertLoanCmd.Parameters("Validity_Edits").Value = ""
                    InsertLoanCmd.Parameters("STATUS").Value = ImportedStatus

                    ' A loan counts as a duplicate when the target already has the same LoanNumber
                    ' and TypeCode.
                    Dim checkLoanCmd As SqlCeCommand = ToDatabase.CreateCommand()

                    checkLoanCmd.CommandText = "Select LoanNumber from loan where LoanNumber = @LoanNumber and TypeCode = @TypeCode"
                    checkLoanCmd.Parameters.AddWithValue("@LoanNumber", loanreader("LoanNumber"))
                    checkLoanCmd.Parameters.AddWithValue("@TypeCode", loanreader("TypeCode"))

                    ' Convert.ToString gives an empty string when no row is found, so the
                    ' empty-string test covers the no-match case.
                    previousloannumber = Convert.ToString(checkLoanCmd.ExecuteScalar())
                    Dim duplicateloan As Boolean

                    If previousloannumber Is Nothing Then
                        duplicateloan = False
                    ElseIf previousloannumber = "" Then
                        duplicateloan = False
                    Else
                        duplicateloan = True
                    End If

                    If duplicateloan = True Then
                        Dim duplicateLoanMessage As String
                        ' The source row written as one comma-separated line, in source column
                        ' order with Status last.
                        duplicateLoanMessage = loanreader("TypeCode") & "," & loanreader("LoanNumber") & "," & loanreader("LoanAmount") & "," & loanreader("ActionType") & "," & loanreader("ActionDate") & "," & loanreader("MSA_Code") & "," & loanreader("State_Code") & "," & loanreader("County_Code") & "," & loanreader("Tract_Code") & "," & loanreader("RevenueCode") & "," & loanreader("IncomeAmt") & "," & loanreader("AffiliateCode") & "," & loanreader("Status")

                        ' Append mode creates the log on the first duplicate and adds to it after
                        ' that.
                        Using streamWriter As New StreamWriter(New FileStream(duplogfile, FileMode.Append, FileAccess.Write))
                            Dim ErrorMessage As String
                            DuplicateCount += 1
                            ErrorMessage = "Duplicate loan number encountered: " + previousloannumber + Chr(13) + Chr(10) + duplicateLoanMessage + Chr(13) + Chr(10) + ""
                            streamWriter.Write(ErrorMessage)
                            streamWriter.Close()
                        End Using
                    Else

                        ' The insert into the target comes before the delete from the source. A
                        ' failure in between is undone by the restore in the Catch block.
                        InsertLoanCmd.ExecuteNonQuery()
                        UpdateCount += 1

                        Dim DeleteLoanCmd As SqlCeCommand = FromDatabase.CreateCommand()
                        DeleteLoanCmd.CommandText = "Delete from Loan where LoanNumber = @LoanNumber and TypeCode = @TypeCode"
                        DeleteLoanCmd.Parameters.AddWithValue("@LoanNumber", loanreader("LoanNumber"))
                        DeleteLoanCmd.Parameters.AddWithValue("@TypeCode", loanreader("TypeCode"))
                        DeleteLoanCmd.ExecuteNonQuery()
                    End If
                    'report progress
                    BackgroundMoveLar.ReportProgress((counter * 100) \ LoanCount)
                End While

            End If
        Catch ex As System.Exception
            ' The error is logged through classSubmission.LogError. ExceptionFlag makes the
            ' completion handler show the error and close the form.
            classSubmission.LogError(" Move Loan Error: - " & ex.Message)
            Me.ExceptionFlag = True
            ' Both databases are closed first, as the cancel above does, so the copies can replace them.
            If FromDatabase.State = ConnectionState.Open Then FromDatabase.Close()
            If ToDatabase.State = ConnectionState.Open Then ToDatabase.Close()
            File.Copy(TempFromFileName, FromConnectionText, True)
            File.Copy(TempToFileName, ToConnectionText, True)
        Finally
            ' Runs on every exit, including a cancel. It closes the connections and reader and
            ' deletes both backup files, so they exist only during a run.
            If FromDatabase.State = ConnectionState.Open Then
                FromDatabase.Close()
                If Not loanreader Is Nothing Then
                    loanreader.Close()
                    loanreader.Dispose()
                End If
            End If
            If ToDatabase.State = ConnectionState.Open Then ToDatabase.Close()
            If TempToFileName IsNot Nothing Then
                Dim file As FileInfo = New FileInfo(TempToFileName)
                If file.Exists Then System.IO.File.Delete(TempToFileName)
            End If

            If TempFromFileName IsNot Nothing Then
                Dim file As FileInfo = New FileInfo(TempFromFileName)
                If file.Exists Then System.IO.File.Delete(TempFromFileName)
            End If

        End Try

        Return
    End Sub

    ''' <summary>
    ''' Starts Notepad with the given file as its argument. Returns 0 once Start returns without
    ''' throwing and -1 if it throws. The caller treats any nonzero result as a failure.
    ''' </summary>
    Public Function RunAndWait(ByVal ErrorFile As String) As Integer
        Dim myProcess As New Process
        Dim myProcessStartInfo As New ProcessStartInfo

        Try
            'pass the filename of the error file to notepad.exe to open
            myProcessStartInfo.Arguments = ErrorFile

            myProcessStartInfo.FileName = "notepad.exe"
            myProcess.StartInfo = myProcessStartInfo
            myProcess.Start()

            RunAndWait = 0
        Catch ex As Exception
            RunAndWait = -1
        End Try

    End Function

    ''' <summary>
    ''' Keeps the field in step with the selection. btnBegin_Click sets it again from the combo
    ''' text.
    ''' </summary>
    Private Sub cboSubmissionFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSubmissionFrom.SelectedIndexChanged
        FromSubMission = cboSubmissionFrom.SelectedItem
    End Sub

    Private Sub cboSubmissionTo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSubmissionTo.SelectedIndexChanged
        ToSubMission = cboSubmissionTo.SelectedItem
    End Sub

    Private Sub cboActionYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboActionYear.SelectedIndexChanged
        cboActYear = cboActionYear.SelectedItem
    End Sub

    ''' <summary>
    ''' The worker notices the request at its next row, where MoveLoans asks the user to confirm.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click

        CancelFlag = True
        BackgroundMoveLar.CancelAsync()


    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the Move Loan Records topic in CRADES.chm from the application folder.
        Help.ShowHelp(Me, Application.StartupPath + "\CRADES.chm", HelpNavigator.Topic, "CRADES\Move_Loan_Records.htm")

    End Sub
End Class
