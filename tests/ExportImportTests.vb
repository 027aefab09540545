Imports System.ComponentModel
Imports COMMON

''' <summary>Export, import and the web-service upload, through the program's own forms.</summary>
Public Class ExportImportTests
    Implements IDisposable

    ''' <summary>
    ''' The main window of the running test: OpenBank sets it, the plain export test replaces it
    ''' after disposing the first one, and Dispose disposes whatever it holds at the end.
    ''' </summary>
    Private main As CRA.frmMain

    ''' <summary>
    ''' frmMain up, a new folder and the made-up bank's complete submission: one assessment area,
    ''' the community development record and two small business loans.
    ''' </summary>
    Private Function OpenBank() As classTransmittal
        main = OpenMain()
        ' The transmittal is stored as Complete before any loan is added; the loans stored here
        ' read Status "2" until an export marks them "4", as the tests below check.
        Dim ts As classTransmittal = submission.Transmittal
        ts.status = classTransmittal.TSStatus.Complete
        Assert.True(submission.UpdateTransmittal(ts))
        AddLoans("SB-0001", "SB-0002")
        ' Rows are inserted straight into the submission's SQL Server CE file with positional
        ' VALUES, so each list must match its table's column order.
        Using cn As New SqlServerCe.SqlCeConnection("Data Source=" & submission.Filename)
            cn.Open()
            ' The CommDevLoan counts and amounts come out unchanged, in this order, in the type 6
            ' fixed-length record that FixedLengthRecordsPutEveryFieldWhereTheImportReadsIt
            ' checks.
            For Each sql As String In {"INSERT INTO AssessmentArea VALUES ('1','2','Main','1',1,'')",
                                       "INSERT INTO AssessmentGeographies VALUES ('1','1','I','24','003','7061.01','12580','')",
                                       "INSERT INTO CommDevLoan VALUES ('10','000002','00000300','000000','00000000','000001','00000100','000001','00000200','000000','00000000','000000','00000000','','','','2')"}
                Call New SqlServerCe.SqlCeCommand(sql, cn).ExecuteNonQuery()
            Next
        End Using
        Return ts
    End Function

    ''' <summary>
    ''' Every loan is the same apart from its number: 00150 on 20240115 in tract 7061.01. Two of
    ''' them give the composite count 000002 and the sum 00000300 in the fixed-length test.
    ''' </summary>
    Private Shared Sub AddLoans(ByVal ParamArray numbers() As String)
        For Each n As String In numbers
            ' Assert.True turns a False from AddLoan into a failed test rather than a missing row.
            Assert.True(submission.AddLoan(New CRA.classLoan With {.loanType = "1", .loanNumber = n, .loanAmount = "00150",
                .actionTakenType = "1", .actionTakenDate = "20240115", .msa = "12580", .state = "24", .county = "003",
                .tract = "7061.01", .revenueCode = "1", .incomeAmount = "0000", .affiliateCode = "1", .status = classLoan.LoanStatus.Complete}))
        Next
    End Sub

    ''' <summary>
    ''' The branch test sets the shared blnBranch and strBranchPrefix; putting them back here keeps
    ''' later tests from exporting as a branch.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        blnBranch = False
        strBranchPrefix = ""
        If main IsNot Nothing Then main.Dispose()
    End Sub

    ''' <summary>The rows of a query on a submission file as sorted lines, leaving out status and description.</summary>
    Private Shared Function Rows(ByVal file As String, ByVal sql As String) As String()
        Dim t As DataTable = Query(file, sql)
        ' A column is dropped only when at least one other column remains. So "SELECT Status FROM
        ' Loan" still returns its statuses, while "SELECT *" comparisons ignore Status and
        ' Description.
        For Each c As String In {"Status", "Description"}
            If t.Columns.Count > 1 AndAlso t.Columns.Contains(c) Then t.Columns.Remove(c)
        Next
        ' Sorting the joined lines makes the comparisons independent of the order in which the
        ' database returns rows.
        Return t.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).OrderBy(Function(r) r).ToArray
    End Function

    ''' <summary>Checks options or boxes of the answered window, then clicks a button.</summary>
    Private Shared Function Choose(ByVal button As String, ByVal ParamArray boxes() As String) As Action(Of Form)
        Return Sub(f)
                   For Each b As String In boxes
                       ' Checked is set late-bound, so one call serves both radio buttons and
                       ' check boxes. Find(...)(0) throws when no control has that name, which
                       ' fails the test.
                       CallByName(f.Controls.Find(b, True)(0), "Checked", CallType.Let, True)
                   Next
                   Click(button)(f)
               End Sub
    End Function

    ''' <summary>Answers such as "OK No" as dialog results.</summary>
    Private Shared Function Results(ByVal text As String) As Object()
        ' Each space-separated word must name a DialogResult member, or Enum.Parse throws; "OK No"
        ' gives {OK, No}. The result is Object() so it can be concatenated with actions into one
        ' answer list.
        Return text.Split(" "c).Select(Function(a) [Enum].Parse(GetType(DialogResult), a)).ToArray
    End Function

    ''' <summary>
    ''' Lets a progress window of type T (and the encryption window it opens) run to its end, for
    ''' at most a minute, then answers the windows after it.
    ''' </summary>
    Private Shared Function After(Of T As Form)(ByVal ParamArray answers() As Object) As Action(Of Form)
        ' The minute is counted from the call to After, that is, from building the answer list,
        ' not from when the progress window appears.
        Dim giveUp As Date = Date.Now.AddMinutes(1)
        ' Declared first as Nothing so that the lambda can pass itself back to Answer.
        Dim wait As Action(Of Form) = Nothing
        wait = Sub(f)
                   ' While the window shown is T or the encryption window and the deadline has not
                   ' passed, the lambda hands itself back to Answer. For any other window, or once
                   ' the minute is up, it hands over the given answers instead.
                   If (TypeOf f Is T OrElse TypeOf f Is frmEncryptInProc) AndAlso Date.Now < giveUp Then Answer(wait) Else Answer(answers)
               End Sub
        Return wait
    End Function

    ''' <summary>
    ''' The upload stand-in listening on a port of its own (one started by hand keeps the usual one),
    ''' its uploads going to folder, and the program pointed at it.
    ''' </summary>
    Private Shared Function StartUploadServer(ByVal folder As String) As Process
        ' The setting is changed on the shared Default settings, so it stays pointed at the local
        ' port for the rest of the process.
        CRA.My.MySettings.Default("CRA_CRASubmitService_DataUploadProxy") = "http://127.0.0.1:8732/DataUploadProxy.asmx"
        Dim exe As String = Path.Combine(ProgramDir, "..", "..", "..", "..", "stubs", "DataUploadService", "bin", "Debug", "net48", "DataUploadService.exe")
        ' The stub runs under mono with the upload folder and the listening prefix as arguments.
        ' UseShellExecute must be False for standard output to be redirected.
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & folder & """ http://127.0.0.1:8732/") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' ReadLine blocks until the stub prints its first line, so the upload cannot start before
        ' the stub reports that it is listening.
        Assert.StartsWith("Listening", server.StandardOutput.ReadLine())
        Return server
    End Function

    <Fact>
    Public Sub ExportForOtherPurposesWritesTheChosenTypesDelimited()
        OpenBank()
        Dim target As String = Path.GetFullPath(Path.Combine(strImExDir, "OTHER.TXT"))
        ' Answers in order: the first window's Continue, the Other choice, the delimited-file
        ' settings, Small Business as the only record type, Begin, two OKs, then the export
        ' progress window followed by No.
        Answer(Click("btnContinue"), Choose("btnOk", "optOther"), New Action(Of Form)(
            Sub(f)
                Dim o As CRA.frmExportOther = CType(f, CRA.frmExportOther)
                o.optDelimited.Checked = True
                o.txtFldSep.Text = "|"
                o.txtTxtDelim.Text = """"
                o.txtFile.Text = target
                Click("btnSelect")(f)
            End Sub), New Action(Of Form)(
            Sub(f)
                Dim r As CRA.frmRecordType = CType(f, CRA.frmRecordType)
                r.lstRecordType.ClearSelected()
                r.lstRecordType.SelectedItem = "Small Business"
                r.btnOK.PerformClick()
            End Sub), Click("btnBegin"), DialogResult.OK, DialogResult.OK, After(Of CRA.frmExportStatus)(DialogResult.No))
        main.btnExport.PerformClick()
        ' Zero unanswered means every queued answer was used, so no expected window was skipped.
        Assert.Equal(0, Unanswered)

        Dim lines() As String = File.ReadAllLines(target)
        ' Three lines: the transmittal record and one record for each of the two loans.
        Assert.Equal(3, lines.Length)
        Assert.StartsWith("""3""|""0000012345""|""1""|", lines(0))
        ' Every field is wrapped in the chosen text delimiter and separated by "|", and the record
        ' ends without a trailing separator.
        Assert.Equal("""9""|""0000012345""|""1""|""2024""|""SB-0002""|""01""|""00150""|""1""|""20240115""|""12580""|""24""|""003""|""7061.01""|""1""|""0000""|""1""", lines(2))
        ' An export for other purposes does not mark the records exported.
        Assert.Equal({"2", "2"}, Rows(submission.Filename, "SELECT Status FROM Loan"))
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub PostalOrEmailExportLeavesTheEncryptedFileAndMarksRecordsExported(ByVal way As Integer)
        OpenBank()
        Answer(Click("btnBegin"), DialogResult.OK, DialogResult.OK, After(Of CRA.frmExportStatus)(DialogResult.No))
        If way = 1 Then main.miExportPostal.PerformClick() Else main.miExportEmail.PerformClick()
        Assert.Equal(0, Unanswered)

        ' Exactly one file remains, named from the respondent ID as C0000012345-1-2024.ENC.
        Assert.Equal({Path.Combine(strEncSubDir, "C0000012345-1-2024.ENC")}, Directory.GetFiles(strEncSubDir))
        ' Unlike the export for other purposes, these exports move the loans and the transmittal
        ' from status 2 to 4.
        Assert.Equal({"4", "4"}, Rows(submission.Filename, "SELECT Status FROM Loan"))
        Assert.Equal({"4"}, Rows(submission.Filename, "SELECT Status FROM Transmittal"))
    End Sub

    <Fact>
    Public Sub BranchExportToTheHomeOfficeReplacesTheBranchLoansThere()
        OpenBank()
        ' Both globals must be set before the export starts; Dispose resets them.
        blnBranch = True
        strBranchPrefix = "BR01"
        Answer(Choose("btnOk", "optHome"), Click("btnBegin"), DialogResult.OK, DialogResult.OK, After(Of CRA.frmExportStatus)(DialogResult.No))
        main.btnExport.PerformClick()
        Assert.Equal(0, Unanswered)
        Dim dat As String = Path.GetFullPath(Path.Combine(strImExDir, "C0000012345-1-2024.DAT"))
        Dim lines() As String = File.ReadAllLines(dat)
        ' The branch prefix follows the 314-character transmittal record and is the whole rest of
        ' the line.
        Assert.Equal("BR01", lines(0).Substring(314))
        ' Loan numbers sit in columns 16 to 40: 16 characters of record type, respondent ID and
        ' year come first. Each number carries the BR01 prefix.
        Assert.Equal({"BR01SB-0001", "BR01SB-0002"}, lines.Skip(1).Select(Function(l) l.Substring(16, 25).Trim))
        Assert.Equal({"4", "4"}, Rows(submission.Filename, "SELECT Status FROM Loan"))

        ' The home office: the same bank with its own loan and an old copy of a branch loan.
        NewWorkFolder()
        blnBranch = False
        strBranchPrefix = ""
        OpenNewSubmission()
        ' BR01SB-0009 stands for the home office's old copy of a branch loan that the branch file
        ' no longer holds.
        AddLoans("HO-0001", "BR01SB-0009")
        File.Copy(dat, Path.Combine(strImExDir, "CRA.DAT"))
        Answer(Click("btnBegin"), DialogResult.OK, DialogResult.OK, After(Of CRA.frmImportStatus)(DialogResult.OK))
        main.miImportBranch.PerformClick()
        Assert.Equal(0, Unanswered)
        ' After the branch import, the old BR01SB-0009 is gone, both loans from the file are
        ' present, and the home office's own HO-0001 is kept.
        Assert.Equal({"BR01SB-0001", "BR01SB-0002", "HO-0001"}, Rows(submission.Filename, "SELECT LoanNumber FROM Loan"))
    End Sub

    <Fact>
    Public Sub PlainExportImportsIntoAFreshDataFolderWithTheSameTables()
        OpenBank()
        Dim dat As String = Path.GetFullPath(Path.Combine(strImExDir, "CRA.DAT"))
        Answer(New Action(Of Form)(
            Sub(f)
                ' This menu item goes straight to the export-for-other-purposes window, so only
                ' the file name is set before Begin.
                CType(f, CRA.frmExportOther).txtFile.Text = dat
                Click("btnBegin")(f)
            End Sub), DialogResult.OK, DialogResult.OK, DialogResult.OK, After(Of CRA.frmExportStatus)(DialogResult.No))
        main.miOtherPurposes.PerformClick()
        Assert.Equal(0, Unanswered)
        ' Taken as a full path so it still names the first submission's file after the work folder
        ' changes.
        Dim exported As String = Path.GetFullPath(submission.Filename)

        ' Imported from the Submission Manager at the program's start, which closes for the new submission.
        NewWorkFolder()
        File.Copy(dat, Path.Combine(strImExDir, "CRA.DAT"))
        ' Disposed before ShowMainWindow starts the program again with the Submission Manager.
        main.Dispose()
        main = ShowMainWindow(New Action(Of Form)(
            Sub(f)
                ' The last answer is for the manager, should it stay open.
                Answer(Click("btnOk"), Click("btnBegin"), DialogResult.OK, DialogResult.Yes, After(Of CRA.frmImportStatus)(DialogResult.OK), DialogResult.Cancel)
                Click("btnImport")(f)
            End Sub))
        ' The one answer left is the Cancel meant for the manager, so the manager closed by
        ' itself.
        Assert.Equal(1, Unanswered)
        Assert.Equal({"0000012345", "Made Up Savings Bank", "True", "True"}, {main.lblRIDTxt.Text, main.lblNameTxt.Text, CStr(main.Enabled), CStr(main.panelMain.Visible)})
        ' The imported submission gets a new file under "data", named after the respondent ID.
        Assert.Equal(Path.Combine("data", "0000012345-1-2024.sdf"), submission.Filename)
        For Each table As String In {"Transmittal", "Loan", "CommDevLoan", "AssessmentArea", "AssessmentGeographies"}
            ' Status and Description are dropped by Rows, so only their exported-versus-imported
            ' state may differ; every other column must match table by table.
            Assert.Equal(Rows(exported, "SELECT * FROM " & table), Rows(submission.Filename, "SELECT * FROM " & table))
        Next
    End Sub

    <Fact>
    Public Sub WebUploadRebuildsTheExportAtTheServerAndShowsTheReceipt()
        OpenBank()
        Dim server As Process = StartUploadServer(Path.GetFullPath("uploads"))
        Try
            Dim sent() As Byte = Nothing, receipt As String = Nothing
            ' The temporary encrypted file is deleted before the test can look, as the empty
            ' folder checked below shows. So its bytes are read as soon as the background worker
            ' completes.
            AddHandler CRA.My.MyProject.Forms.frmExportWebService.bwData.RunWorkerCompleted,
                Sub() sent = File.ReadAllBytes(Directory.GetFiles(strEncSubDir, "*temp")(0))
            Answer(Click("btnContinue"), Click("btnBegin"), DialogResult.Yes, DialogResult.OK, DialogResult.OK, After(Of CRA.frmExportWebService)(New Action(Of Form)(
                Sub(f)
                    ' All matching txtResult boxes are concatenated, and the window is then
                    ' closed, which ends the answers.
                    receipt = String.Concat(f.Controls.Find("txtResult", True).Select(Function(t) t.Text))
                    f.Close()
                End Sub)))
            main.miWebService.PerformClick()
            Assert.Equal(0, Unanswered)

            Assert.Contains("Your submission has been received", receipt)
            ' BitConverter gives uppercase hex pairs joined by dashes. Without the dashes, this is
            ' the MD5 of the bytes sent, which the receipt must quote.
            Assert.Contains(BitConverter.ToString(Security.Cryptography.MD5.Create().ComputeHash(sent)).Replace("-", ""), receipt)
            ' The stub saved exactly the bytes that left the program.
            Assert.Equal(sent, File.ReadAllBytes(Directory.GetFiles("uploads")(0)))
            Assert.Empty(Directory.GetFiles(strEncSubDir))
            Assert.Equal({"4", "4"}, Rows(submission.Filename, "SELECT Status FROM Loan"))
        Finally
            ' Killed in Finally so that the stub stops even when an assertion fails.
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub RefusedUploadIsLoggedAndLeavesTheRecordsUnexported()
        Dim ts As classTransmittal = OpenBank()
        ' Nine digits without the hyphen do not have the NN-NNNNNNN form, so the server refuses
        ' the transmittal.
        ts.taxID = "123456789"
        Assert.True(submission.UpdateTransmittal(ts))
        Dim server As Process = StartUploadServer(Path.GetFullPath("uploads"))
        Try
            Answer(Click("btnContinue"), Click("btnBegin"), DialogResult.Yes, DialogResult.OK, DialogResult.OK,
                   After(Of CRA.frmExportWebService)(DialogResult.OK))
            main.miWebService.PerformClick()
            Assert.Equal(0, Unanswered)

            ' The server's refusal text ends the error log next to the program.
            Assert.EndsWith("[SERVER SIDE RESPONSE] - Transmittal rejected: the tax ID must have the form NN-NNNNNNN." & Environment.NewLine,
                            File.ReadAllText(Path.Combine(Application.StartupPath, "error.log")))
            Assert.Empty(Directory.GetFiles("uploads"))
            Assert.Empty(Directory.GetFiles(strEncSubDir))
            ' After a refused upload, the loans keep status 2 and no file is left behind.
            Assert.Equal({"2", "2"}, Rows(submission.Filename, "SELECT Status FROM Loan"))
        Finally
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub FixedLengthRecordsPutEveryFieldWhereTheImportReadsIt()
        OpenBank()
        ' Called directly on the test's thread with a worker that is not running, so no export
        ' window is involved.
        CRA.classExportCRA.exportProc(1, "fixed.dat", 1, New List(Of Integer) From {1, 14, 12, 2, 3}, Nothing, Nothing,
                                      New BackgroundWorker With {.WorkerReportsProgress = True}, New DoWorkEventArgs(Nothing))
        Dim lines() As String = File.ReadAllLines("fixed.dat")
        ' Every fixed-length record is padded to exactly 314 characters.
        Assert.All(lines, Sub(l) Assert.Equal(314, l.Length))
        ' The records come out as types 3, 4, 6, 8 and 9, one per line in that order; the first
        ' character of each line is its type.
        Assert.Equal("300000123451", lines(0).Substring(0, 12))
        Assert.Equal(" 2024Made Up Savings Bank          1 Main Street", lines(0).Substring(24, 48))
        Assert.Equal("12-34567890000003", lines(0).Substring(256, 17))
        ' Small business composite of the tract: the two loans of 150 in the over 100 to 250 class.
        Assert.Equal("400000123451202412580240037061.01" & "000000" & "00000000" & "000000" & "00000000" & "000002" & "00000300", lines(1).Substring(0, 75))
        Assert.Equal("6000001234512024" & "000002" & "00000300" & "000000" & "00000000" & "000001" & "00000100" & "000001" & "00000200", lines(2).Substring(0, 72))
        ' The assessment-area record repeats the inserted area and geography values; TrimEnd
        ' removes the padding to 314.
        Assert.Equal("8000001234512024" & "1" & "0001" & "I" & "12580" & "24" & "003" & "7061.01", lines(3).TrimEnd)
        ' The loan number is padded on the right to 25 characters, with the other loan fields
        ' packed after it.
        Assert.Equal("9000001234512024" & "SB-0001".PadRight(25) & "01" & "00150" & "1" & "20240115" & "12580" & "24" & "003" & "7061.01" & "1" & "0000" & "1", lines(4).TrimEnd)

        ' A consumer loan's income, in thousands, is zero-filled on the left.
        Using cn As New SqlServerCe.SqlCeConnection("Data Source=" & submission.Filename)
            cn.Open()
            ' SB-0002 is made a type 4 loan with the stored income "60", so the second export
            ' holds one consumer record.
            Call New SqlServerCe.SqlCeCommand("UPDATE Loan SET TypeCode = '4', IncomeAmt = '60' WHERE LoanNumber = 'SB-0002'", cn).ExecuteNonQuery()
        End Using
        CRA.classExportCRA.exportProc(1, "consumer.dat", 1, New List(Of Integer) From {6}, Nothing, Nothing,
                                      New BackgroundWorker With {.WorkerReportsProgress = True}, New DoWorkEventArgs(Nothing))
        ' The stored "60" comes out as "0060" in the four-character field at offset 75.
        Assert.Equal("0060", File.ReadAllLines("consumer.dat")(0).Substring(75, 4))
    End Sub

    <Fact>
    Public Sub CancelledExportStopsAndMarksNothingExported()
        OpenBank()
        Dim worker As New BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}
        Dim progress As New List(Of Integer)
        AddHandler worker.ProgressChanged, Sub(s, e) progress.Add(e.ProgressPercentage)
        ' WorkerSupportsCancellation lets CancelAsync set CancellationPending even though the
        ' worker never runs, so exportProc sees the request at its first check.
        worker.CancelAsync()
        Dim args As New DoWorkEventArgs(Nothing)
        CRA.classExportCRA.exportProc(2, "cancelled.txt", 1, New List(Of Integer) From {1, 3}, ",", """", worker, args)
        ' exportProc reports the stop through args.Cancel, writes no file, never reaches 100
        ' percent, and leaves the statuses at 2.
        Assert.True(args.Cancel)
        Assert.False(File.Exists("cancelled.txt"))
        Assert.DoesNotContain(100, progress)
        Assert.Equal({"2", "2"}, Rows(submission.Filename, "SELECT Status FROM Loan"))
    End Sub

    ''' <summary>
    ''' An external file with the bank's transmittal (a new contact), loan SB-0001 with a new amount
    ''' and a new loan SB-0003, imported into the open submission in the given style.
    ''' </summary>
    <Theory>
    <InlineData("optReplaceAll", "OK No No No", "Cancel OK", "Lee Smith", "SB-0001|00999 SB-0002|00150 SB-0003|00200")>
    <InlineData("optIgnoreAll", "OK No No No", "Cancel OK", "Pat Jones", "SB-0001|00150 SB-0002|00150 SB-0003|00200")>
    <InlineData("optDecideOnLine", "OK No No No Yes", "Yes Cancel OK", "Lee Smith", "SB-0001|00999 SB-0002|00150 SB-0003|00200")>
    <InlineData("optDecideOnLine", "OK No No No No", "No Cancel OK", "Pat Jones", "SB-0001|00150 SB-0002|00150 SB-0003|00200")>
    <InlineData("optOverwrite", "OK OK", "Cancel OK", "Lee Smith", "SB-0001|00999 SB-0003|00200")>
    Public Sub ImportReplacesOrKeepsDuplicatesAsChosen(ByVal style As String, ByVal prompts As String, ByVal afterwards As String,
                                                       ByVal contact As String, ByVal loans As String)
        OpenBank()
        ' Builds a type 9 record with the given number padded to 25 and the given five-digit
        ' amount; the rest of the line is the same for every loan.
        Dim loan As Func(Of String, String, String) = Function(n, amount) "9000001234512024" & n.PadRight(25) & "01" & amount & "12024011512580240037061.01100001"
        ' The transmittal line puts "Lee Smith" as contact and pads the line to 256 before the tax
        ' ID, the offset the fixed-length test reads it from.
        File.WriteAllLines(Path.Combine(strImExDir, "CRA.DAT"), {
            ("300000123451202401011200 2024" & "Made Up Savings Bank".PadRight(30) & "1 Main Street".PadRight(77) & "Lee Smith").PadRight(256) & "12-3456789",
            loan("SB-0001", "00999"), loan("SB-0003", "00200")})
        ' The other questions ask whether to take the file's areas and composite records: No.
        Answer(New Object() {Click("btnOk"), Choose("btnBegin", style, "chkPrtAuditTrail")}.Concat(Results(prompts)).Concat(
               {After(Of CRA.frmImportStatus)(Results(afterwards))}).ToArray)
        main.btnImport.PerformClick()
        Assert.Equal(0, Unanswered)

        Assert.Equal(contact, submission.Transmittal.contactName)
        ' SB-0003 is always added. optOverwrite also drops SB-0002, which the file does not hold,
        ' so it replaces the whole loan table.
        Assert.Equal(loans, String.Join(" ", Rows(submission.Filename, "SELECT LoanNumber, LoanAmount FROM Loan")))
    End Sub

End Class
