Imports COMMON

''' <summary>
''' Drives the loan screen through the main window's menus and buttons and its toolbar, with each
''' dialog met by an answer queued beforehand through Answer.
''' </summary>
Public Class LoanTests

    ''' <summary>The loan screen the last menu item or button opened.</summary>
    Private Shared Function Screen() As CRA.frmLoan
        ' The My.Forms default instance, which VB creates afresh when it is Nothing or disposed,
        ' so after a close this returns a new, unshown screen.
        Return CRA.My.MyProject.Forms.frmLoan
    End Function

    ''' <summary>Clicks a button of the loan screen's toolbar.</summary>
    Private Shared Sub Tool(ByVal name As String)
        ' Items(name) returns Nothing for an unknown name, so a wrong name fails with a null
        ' reference when clicked.
        CType(Screen.Controls.Find("tsLT", True)(0), ToolStrip).Items(name).PerformClick()
    End Sub

    ''' <summary>Fills the screen's boxes in their order: number, amount, action type and date, MSA/MD, state, county, tract, revenue code or income, affiliate code.</summary>
    Private Shared Sub Fill(ByVal ParamArray values() As String)
        Dim ln As CRA.frmLoan = Screen()
        Dim boxes() As TextBox = {ln.txtLoanNumber, ln.txtLoanAmount, ln.txtActionType, ln.txtActionDate, ln.txtMSA, ln.txtState, ln.txtCounty, ln.txtTract, ln.txtRevCode, ln.txtAffCode}
        ' Only as many boxes as values are set: later boxes keep their text, and more than ten
        ' values throw. For a consumer type, the ninth box takes the income, as "85" for MV-1
        ' shows.
        For i As Integer = 0 To values.Length - 1
            boxes(i).Text = values(i)
        Next
    End Sub

    ''' <summary>Stores a loan of the type, with the status its edits give it, as the screen's Save does.</summary>
    Private Shared Sub Seed(ByVal type As String, ByVal number As String, ByVal amount As String, ByVal actionDate As String)
        ' The string type is compared with 3 as a number. "5" or "7" gets no revenue code and
        ' income "60"; "1" gets revenue code "1" and income "0000".
        Dim ln As New CRA.classLoan With {.loanType = type, .loanNumber = number, .loanAmount = amount, .actionTakenType = "1",
            .actionTakenDate = actionDate, .msa = "12580", .state = "24", .county = "003", .tract = "7022.00", .revenueCode = If(type > 3, "", "1"),
            .incomeAmount = If(type > 3, "60", "0000"), .affiliateCode = "2", .syntaxEdits = "", .qualityEdits = "", .validityEdits = ""}
        ' Empty edit lists are filled by LoanEdit before the loan is stored, so an empty amount,
        ' as for B, is stored as incomplete.
        submission.LoanEdit(ln)
        Assert.True(submission.AddLoan(ln))
    End Sub

    ''' <summary>The Loan table's rows, columns joined by "|".</summary>
    Private Shared Function Rows(ByVal sql As String) As String()
        ' Not sorted, unlike the export tests' Rows; the order comes from the query's ORDER BY.
        Return Query(submission.Filename, sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray
    End Function

    ''' <summary>An answer that notes the message box's text (Mono's message box keeps it in a field) and closes it with the result.</summary>
    Private Shared Function Note(ByVal said As List(Of String), ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f As Form)
                   ' GetField returns Nothing on a message box without this private field, and the
                   ' call then fails. Setting DialogResult closes the modal box with that result.
                   said.Add(CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                   f.DialogResult = result
               End Sub
    End Function

    ''' <summary>True when no loan screen is open (Mono leaves a closed child window in OpenForms, disposed).</summary>
    Private Shared Function Closed() As Boolean
        ' All is True on an empty sequence, so no loan screen at all also counts as closed.
        Return Application.OpenForms.OfType(Of CRA.frmLoan).All(Function(f) f.IsDisposed)
    End Function

    ''' <summary>Clicks a button of a dialog.</summary>
    Private Shared Sub Click(ByVal f As Form, ByVal name As String)
        CType(f.Controls.Find(name, True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub AddStoresSmallBusinessAndMotorVehicleLoansAndFlagsAnEmptyAmount()
        Dim main As CRA.frmMain = OpenMain()
        ' Update mode is chosen before the Add menu item, so that the check after closing shows
        ' the mode being put back.
        main.optUpdate.Checked = True
        main.miBusAdd.PerformClick()
        Fill("SB-1", "150", "1", "20240315", "12580", "24", "003", "7022.00", "1", "2")
        Answer(DialogResult.OK, DialogResult.Yes)
        Tool("tbsiSave")
        ' The second loan is typed into the same screen after the first save; its empty amount is
        ' what raises V910.
        Fill("SB-2", "", "1", "20240210", "12580", "24", "003", "7060.02", "2", "2")
        Dim edits As New List(Of String)
        Answer(DialogResult.OK, New Action(Of Form)(Sub(f As Form)
                                                          ' Takes the first cell of every row in the error
                                                          ' list, then closes the list.
                                                          edits.AddRange(CType(f.Controls.Find("dgvErrorMessage", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
                                                          f.Close()
                                                      End Sub), DialogResult.No)
        Tool("tbsiSave")
        Assert.Equal({"V910"}, edits)
        ' Closing puts back the mode the radio buttons had.
        Assert.Equal(UserMode.updating, mode)
        main.optAdd.Checked = True
        main.btnMotor.PerformClick()
        ' A motor-vehicle loan relabels the revenue box as income in thousands.
        Assert.Equal("Income (000's)", Screen.lblRevCode.Text)
        Fill("MV-1", "25", "6", "20240401", "47894", "51", "059", "4216.00", "85", "1")
        Answer(DialogResult.OK, DialogResult.No)
        Tool("tbsiSave")
        ' SB-2 is stored despite its edit, with "V910, " in the edit column and status 1; the
        ' complete loans get status 2. MV-1 has type code 5, no revenue code and income 85.
        Assert.Equal({"1|1|SB-1|150|1|20240315|12580|24|003|7022.00|1|0000|2||||2",
                      "1|2|SB-2||1|20240210|12580|24|003|7060.02|2|0000|2|||V910, |1",
                      "5|1|MV-1|25|6|20240401|47894|51|059|4216.00||85|1||||2"}, Rows("select * from Loan order by TypeCode, LnEntryNumber"))
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub UpdateFindsALoanByNumberAndStoresItsNewAmount()
        Dim main As CRA.frmMain = OpenMain()
        Seed("1", "SB-1", "150", "20240315")
        Seed("1", "SB-2", "90", "20240210")
        main.optUpdate.Checked = True
        main.btnBusiness.PerformClick()
        ' Opened for update, the screen shows the first stored loan, and the main window counts it
        ' as "1 of 2".
        Assert.Equal({"SB-1", "1 of 2"}, {Screen.txtLoanNumber.Text, main.lblRecord.Text})
        Answer(New Action(Of Form)(Sub(f As Form)
                                       f.Controls.Find("txtLoanNumber", True)(0).Text = "SB-2"
                                       Click(f, "btnOk")
                                   End Sub))
        Tool("tbsiFind")
        Assert.Equal({"SB-2", "90", "2 of 2"}, {Screen.txtLoanNumber.Text, Screen.txtLoanAmount.Text, main.lblRecord.Text})
        Screen.txtLoanAmount.Text = "275"
        Answer(DialogResult.OK, DialogResult.No)
        Tool("tbsiSave")
        ' Only SB-2 changes, and both keep status 2.
        Assert.Equal({"SB-1|150|2", "SB-2|275|2"}, Rows("select LoanNumber, LoanAmount, Status from Loan order by LoanNumber"))
        ' In update mode, a save closes the loan screen.
        Assert.True(Closed)
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheShownOtherSecuredLoanOnly()
        Dim main As CRA.frmMain = OpenMain()
        Seed("1", "L-1", "150", "20240315")
        ' Same loan number under another type; only the number and the shown type together pick
        ' the row to delete.
        Seed("7", "L-1", "20", "20240315")
        Answer(DialogResult.Yes, DialogResult.OK)
        main.miOtherSecDel.PerformClick()
        ' For deletion the loan fields are disabled, and the screen shows the type 7 loan.
        Assert.False(Screen.grpLoan.Enabled)
        Assert.Equal("20", Screen.txtLoanAmount.Text)
        Tool("tbsiDelete")
        Assert.Equal({"1|L-1"}, Rows("select TypeCode, LoanNumber from Loan"))
        Assert.True(Closed)
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub PrintPrintsTheShownLoanWithItsRevenueCode()
        Dim main As CRA.frmMain = OpenMain()
        Seed("1", "SB-7", "150", "20240315")
        main.optUpdate.Checked = True
        main.btnBusiness.PerformClick()
        ' Taken a second early so that a PDF written within the same second still counts as new.
        Dim since As Date = Date.Now.AddSeconds(-1)
        Dim said As New List(Of String)
        Answer(Note(said, DialogResult.OK))
        Tool("tbsiPrint")
        Assert.Equal({"The record has been printed successfully."}, said)
        Dim page As String = Printed(since, "SB-7")
        ' The PDF printer names its file after the job's name in the queue.
        Assert.Contains(Directory.GetFiles(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"), "CRA_Small_Business_Loan*"), Function(f) File.GetLastWriteTime(f) >= since)
        For Each s As String In {"Made Up Savings Bank", "Small Business", "Complete", "SB-7", "150", "20240315", "Revenue Code:", "Maryland"}
            Assert.Contains(s, page)
        Next
        ' The text is printed at its size, so a label keeps clear of the value beside it.
        Assert.Contains("Respondent ID: 0000012345", page)
        Tool("tbsiClose")
    End Sub

    <Fact>
    Public Sub AddRefusesALoanNumberTheTypeAlreadyHas()
        Dim main As CRA.frmMain = OpenMain()
        Seed("1", "SB-1", "150", "20240315")
        main.miBusAdd.PerformClick()
        Fill("SB-1", "90", "1", "20240210", "12580", "24", "003", "7022.00", "1", "2")
        Dim said As New List(Of String)
        Answer(Note(said, DialogResult.OK))
        Tool("tbsiSave")
        ' Within a type, a loan number may be stored once; the second save is refused and the
        ' table still holds only the first amount.
        Assert.StartsWith("Loan number ""SB-1"" is already used", said.Single)
        Assert.Equal({"SB-1|150"}, Rows("select LoanNumber, LoanAmount from Loan"))
        Answer(DialogResult.Yes)
        Tool("tbsiClose")
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub SaveRefusesAnIncompleteLoanWhenTheOptionsSaySo()
        Dim main As CRA.frmMain = OpenMain()
        ' Shared option, so it is put back in Finally for the other tests.
        classDESApp.blnSaveIncomplete = False
        Try
            main.miBusAdd.PerformClick()
            Fill("SB-1", "150", "3", "20240315", "12580", "24", "003", "7022.00", "1", "2")
            Dim said As New List(Of String)
            Answer(DialogResult.OK, DialogResult.OK, Note(said, DialogResult.OK))
            Tool("tbsiSave")
            ' With the option off, action type 3 makes the loan incomplete, the save is refused
            ' and nothing is stored.
            Assert.StartsWith("This Small Business loan is incomplete", said.Single)
            Assert.Empty(Rows("select * from Loan"))
            ' Corrected, it is stored.
            Screen.txtActionType.Text = "1"
            Answer(DialogResult.OK, DialogResult.No)
            Tool("tbsiSave")
            Assert.Equal({"SB-1|1|2"}, Rows("select LoanNumber, ActionType, Status from Loan"))
        Finally
            classDESApp.blnSaveIncomplete = True
        End Try
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub SortByDateReordersTheLoansAndKeepsTheShownOne()
        Dim main As CRA.frmMain = OpenMain()
        Seed("1", "A", "10", "20240501")
        Seed("1", "B", "20", "20240105")
        Seed("1", "C", "30", "20240320")
        main.optUpdate.Checked = True
        main.btnBusiness.PerformClick()
        ' Loans open in entry order: A is 1 of 3.
        Assert.Equal({"A", "1 of 3", "Entry Order"}, {Screen.txtLoanNumber.Text, main.lblRecord.Text, main.lblSort.Text})
        Dim whole As Boolean
        Answer(New Action(Of Form)(Sub(f As Form)
                                       whole = Fits(f)
                                       CType(f.Controls.Find("rbtnlDate", True)(0), RadioButton).Checked = True
                                       Click(f, "OK_Button")
                                   End Sub))
        Tool("tbsiSort")
        Assert.True(whole)
        ' By action date the order is B (0105), C (0320), A (0501). A stays on screen but is now 3
        ' of 3, and Prev then shows C as 2 of 3.
        Assert.Equal({"A", "3 of 3", "Action Taken Date Order"}, {Screen.txtLoanNumber.Text, main.lblRecord.Text, main.lblSort.Text})
        Tool("tbsiPrev")
        Assert.Equal({"C", "2 of 3"}, {Screen.txtLoanNumber.Text, main.lblRecord.Text})
        Tool("tbsiClose")
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub UndoPutsBackTheStoredLoanAndMovingAwayFromAChangeAsksFirst()
        Dim main As CRA.frmMain = OpenMain()
        Seed("1", "A", "10", "20240501")
        Seed("1", "B", "20", "20240105")
        main.optUpdate.Checked = True
        main.btnBusiness.PerformClick()
        Screen.txtLoanAmount.Text = "99"
        ' No keeps the screen on A with the unsaved 99, and nothing is stored.
        Answer(DialogResult.No)
        Tool("tbsiNext")
        Assert.Equal({"A", "99"}, {Screen.txtLoanNumber.Text, Screen.txtLoanAmount.Text})
        Tool("tbsiUndo")
        Assert.Equal("10", Screen.txtLoanAmount.Text)
        ' After Undo there is no change to ask about, so Next moves to B without a dialog.
        Tool("tbsiNext")
        Assert.Equal("B", Screen.txtLoanNumber.Text)
        Tool("tbsiClose")
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub FindGoesToTheNextIncompleteLoan()
        Dim main As CRA.frmMain = OpenMain()
        Seed("1", "A", "10", "20240501")
        Seed("1", "B", "", "20240105")
        Seed("1", "C", "30", "20240320")
        main.optUpdate.Checked = True
        main.btnBusiness.PerformClick()
        Dim whole As Boolean
        Answer(New Action(Of Form)(Sub(f As Form)
                                       whole = Fits(f)
                                       Click(f, "btnNextIncomplete")
                                       Click(f, "btnOk")
                                   End Sub))
        Tool("tbsiFind")
        ' B, seeded with no amount, is the next incomplete loan from A; the toolbar's status label
        ' shows its errors.
        Assert.Equal({"B", "2 of 3", "Error(s)"}, {Screen.txtLoanNumber.Text, main.lblRecord.Text, CType(Screen.Controls.Find("tsLT", True)(0), ToolStrip).Items("lblStatus").Text})
        Assert.True(whole AndAlso ShowsWhole(main, Screen))
        Tool("tbsiClose")
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub UpdateOfATypeWithNoLoansSaysSoAndPutsTheModeBack()
        Dim main As CRA.frmMain = OpenMain()
        main.optAdd.Checked = True
        Dim said As New List(Of String)
        Answer(Note(said, DialogResult.OK))
        main.miFarmUpdate.PerformClick()
        Assert.Equal({"There are no Small Farm loans in this submission."}, said)
        Assert.True(Closed)
        ' The mode set before the menu click is back after the empty-type message.
        Assert.Equal(UserMode.adding, mode)
        Assert.True(main.panelMain.Visible)
    End Sub

End Class
