Imports COMMON

''' <summary>
''' The edits: Edit on each record screen lists the codes that the program's checks and
''' its embedded edit scripts give, with their messages; Batch Edit edits the whole submission.
''' </summary>
Public Class EditTests

    ''' <summary>A small business loan in a known tract, taken in the activity year unless a date is given.</summary>
    Private Shared Function NewLoan(ByVal number As String, ByVal actionType As String, Optional ByVal actionDate As String = Nothing) As CRA.classLoan
        ' The fixed place (MSA 12580, state 24, county 003, tract 7022.00) is the same geography
        ' that Area stores, so loans and areas built here agree. With no date given, the loan is
        ' dated March 15 of the transmittal year, so only a test that passes a date leaves the
        ' activity year (for example "20190315", which gives V925).
        Return New CRA.classLoan With {.loanType = "1", .loanNumber = number, .loanAmount = "100", .actionTakenType = actionType,
            .actionTakenDate = If(actionDate, submission.Transmittal.year & "0315"), .msa = "12580", .state = "24", .county = "003",
            .tract = "7022.00", .revenueCode = "1", .incomeAmount = "0000", .affiliateCode = "2"}
    End Function

    ''' <summary>
    ''' A community development (10) or consortium (11) record: 3 loans of 900 originated, 1 of
    ''' 250 purchased, no affiliate loans; then the changes, "Field=value" separated by spaces.
    ''' </summary>
    Private Shared Function CommDev(ByVal type As String, ByVal changes As String) As CRA.classLoan
        ' The base record balances: 3 + 1 = 4 loans and 900 + 250 = 1150 for the institution, with
        ' affiliates all zero. With no changes it passes every rule; "InstTotal=5" breaks only the
        ' sum, since 3 + 1 ≠ 5.
        Dim cd As New CRA.classLoan With {.loanType = type, .InstOrig = "3", .InstOrigAmt = "900", .InstPurch = "1", .InstPurchAmt = "250",
            .InstTotal = "4", .InstTotalAmt = "1150", .AffOrig = "0", .AffOrigAmt = "0", .AffPurch = "0", .AffPurchAmt = "0", .AffTotal = "0", .AffTotalAmt = "0"}
        ' RemoveEmptyEntries makes an empty changes string apply nothing.
        For Each c As String In changes.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            ' The text before "=" must name a public field of classLoan exactly. Otherwise
            ' GetField returns Nothing and SetValue throws. The value after "=" is stored as a
            ' string, even when it is not a number, such as "x".
            GetType(classLoan).GetField(c.Split("="c)(0)).SetValue(cd, c.Split("="c)(1))
        Next
        Return cd
    End Function

    ''' <summary>Stores assessment area 1 with one geography (no geography when ieCode is Nothing).</summary>
    Private Shared Function Area(ByVal number As String, ByVal description As String, ByVal ieCode As String) As DataSet
        ' Table 0 holds the geographies and table 1 the area itself. Rows.Add fills columns by
        ' position, so the values must stay in the order the columns are added.
        Dim ds As New DataSet
        ds.Tables.Add().Columns.AddRange({"AsmtNumber", "Number", "IECode", "StateCode", "CountyCode", "CensusCode", "MSACode", "Codes"}.Select(Function(c) New DataColumn(c)).ToArray)
        ' The geography is numbered "1", which is the number that appears in a geography code such
        ' as ";1,V817, ". With ieCode Nothing, table 0 stays empty and the area has no geography,
        ' which gives V810.
        If ieCode IsNot Nothing Then ds.Tables(0).Rows.Add(number, "1", ieCode, "24", "003", "7022.00", "12580", "")
        ds.Tables.Add().Columns.AddRange({"AsmtNumber", "Status", "Description", "MilitaryCode", "DisplayNames", "Codes"}.Select(Function(c) New DataColumn(c)).ToArray)
        ds.Tables(1).Rows.Add(number, "3", description, "", False, "")
        Return ds
    End Function

    Private Shared Function Tool(ByVal f As Form, ByVal name As String) As ToolStripItem
        ' Find searches nested controls for the tool strip named "tsLT". Indexing the result with
        ' (0) throws if the screen has no such strip.
        Return CType(f.Controls.Find("tsLT", True)(0), ToolStrip).Items(name)
    End Function

    ''' <summary>Answers the edit error list: keeps its rows ("code message") and closes it.</summary>
    Private Shared Function Listed(ByVal rows As List(Of String)) As Action(Of Form)
        ' Each row becomes cell 0 and cell 1 joined by a space, for example "V105 Contact name
        ' must be entered.". Closing the list afterwards hands control back to the screen that
        ' opened it.
        Return Sub(f As Form)
                   For Each r As DataGridViewRow In CType(f.Controls.Find("dgvErrorMessage", True)(0), DataGridView).Rows
                       rows.Add(r.Cells(0).Value & " " & r.Cells(1).Value)
                   Next
                   f.Close()
               End Sub
    End Function

    ''' <summary>
    ''' Batch Edit from the main window: picks the record types (Nothing: all, as it opens with),
    ''' begins, answers its closing message, prints if asked and goes back to the Front Page.
    ''' Returns the selection label (when picked) and the rows of its result grids that are on
    ''' screen.
    ''' </summary>
    Private Shared Function BatchEdit(ByVal pick() As String, ByVal print As Boolean) As List(Of String)
        Dim rows As New List(Of String)
        ' Finds the button by name anywhere on the form and clicks it as a user would.
        Dim click = Sub(f As Form, name As String) CType(f.Controls.Find(name, True)(0), Button).PerformClick()
        Answer(New Action(Of Form)(
            Sub(f As Form)
                ' BeginInvoke queues the steps on the form's message loop, so they run after this
                ' handler returns rather than inside it.
                f.BeginInvoke(Sub()
                                  Dim be As CRA.frmBatchEdit = CType(f, CRA.frmBatchEdit)
                                  Try
                                      If pick IsNot Nothing Then
                                          ' The record type answer must be queued before
                                          ' btnSelectRecordType is clicked, because the click
                                          ' opens that dialog. The handler clears the initial
                                          ' selection, so only the picked types remain selected.
                                          Answer(New Action(Of Form)(Sub(r As Form)
                                                                         Dim rt As CRA.frmRecordType = CType(r, CRA.frmRecordType)
                                                                         rt.lstRecordType.ClearSelected()
                                                                         For Each p In pick
                                                                             rt.lstRecordType.SelectedItems.Add(p)
                                                                         Next
                                                                         rt.btnOK.PerformClick()
                                                                     End Sub))
                                          be.btnSelectRecordType.PerformClick()
                                          rows.Add(be.lblSelected.Text)
                                      End If
                                      ' Queued before Begin so that the message shown when the run
                                      ' ends is answered with OK.
                                      Answer(DialogResult.OK)
                                      click(be, "btnBegin")
                                      ' Waits until the background worker has finished and every
                                      ' queued answer has been used. The second argument, 60,
                                      ' bounds the wait.
                                      Pump(Function() Not be.bgWorker.IsBusy AndAlso Unanswered = 0, 60)
                                      For Each g In {be.dgvMicroLoans, be.dgvAssessment}
                                          ' Only rows that Drawn accepts are read. Each row's
                                          ' cells are joined with spaces and trimmed, which gives
                                          ' lines such as "Small Business 3 2" or "Small Farm
                                          ' None".
                                          For Each r As DataGridViewRow In g.Rows.Cast(Of DataGridViewRow).Where(Function(row) Drawn(g, row))
                                              rows.Add(String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)).Trim)
                                          Next
                                      Next
                                      If print Then click(be, "btnPrint")
                                  Finally
                                      ' Cancel runs in Finally, so the form closes even when a
                                      ' step above throws, and the caller's checks of the main
                                      ' window still follow.
                                      click(be, "btnCancel")
                                  End Try
                              End Sub)
            End Sub))
        ' The Batch Edit handler is queued before this click because the click opens the form.
        CRA.My.MyProject.Forms.frmMain.btnBatchEdit.PerformClick()
        Assert.Equal(0, Unanswered)
        Assert.True(CRA.My.MyProject.Forms.frmMain.Enabled AndAlso CRA.My.MyProject.Forms.frmMain.panelMain.Visible)
        Return rows
    End Function

    <Fact>
    Public Sub TransmittalEditListsItsEdits()
        Dim main As CRA.frmMain = OpenMain()
        main.miUpdateTransmittal.PerformClick()
        Dim ts As Form = CRA.My.MyProject.Forms.frmTransmittal
        ' A blank contact name gives V105. Making the fax equal to the stored phone gives L9050.
        ' The expected list has the L code before the V code.
        ts.Controls.Find("txtContactName", True)(0).Text = ""
        ts.Controls.Find("txtContactFax", True)(0).Text = submission.Transmittal.contactPhone
        Dim rows As New List(Of String)
        Answer(Listed(rows))
        Tool(ts, "tbsiEdit").PerformClick()
        Assert.Equal({"L9050 Contact phone and fax numbers should not be the same.", "V105 Contact name must be entered."}, rows)
        ' Closing the edited screen is answered with Yes. The Unanswered check after the close
        ' requires that this answer was used.
        Answer(DialogResult.Yes)
        ts.Close()
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub LoanEditListsTheCodesOfTheChecksAndTheScript()
        Dim main As CRA.frmMain = OpenMain()
        main.miBusAdd.PerformClick()
        Dim l As CRA.frmLoan = CRA.My.MyProject.Forms.frmLoan
        ' The two bad fields are an amount of 0 (V910) and an action type of 3 (V915). Every other
        ' field matches the geography in NewLoan, so no other code appears.
        l.txtLoanNumber.Text = "A1" : l.txtLoanAmount.Text = "0" : l.txtActionType.Text = "3" : l.txtActionDate.Text = submission.Transmittal.year & "0101"
        l.txtMSA.Text = "12580" : l.txtState.Text = "24" : l.txtCounty.Text = "003" : l.txtTract.Text = "7022.00" : l.txtRevCode.Text = "1" : l.txtAffCode.Text = "2"
        Dim rows As New List(Of String)
        ' The second answer, OK, covers a message that follows the error list. The status label
        ' then reads "Error(s)".
        Answer(Listed(rows), DialogResult.OK)
        Tool(l, "tbsiEdit").PerformClick()
        Assert.Equal({"V910 Loan amount must be a whole number above zero (in thousands) or NA.", "V915 Action taken must be 1 (originated) or 6 (purchased)."}, rows)
        Assert.Equal("Error(s)", Tool(l, "lblStatus").Text)
        l.Close()
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub CommunityDevelopmentAndConsortiumEditListTheirScriptCodes()
        Dim main As CRA.frmMain = OpenMain()
        ' Both menu items open the same frmCDloan screen. The same input yields V627 as a
        ' community development record and V717 as a consortium record.
        For Each item In {main.miCommDevAdd, main.miConsortiumAdd}
            item.PerformClick()
            Dim cd As CRA.frmCDloan = CRA.My.MyProject.Forms.frmCDloan
            ' originated: 3 loans of nothing
            cd.txtInstOrig.Text = "3" : cd.txtInstPurch.Text = "1" : cd.txtInstAmtOrig.Text = "0" : cd.txtInstAmtPurch.Text = "250"
            cd.txtAffOrig.Text = "0" : cd.txtAffPurch.Text = "0" : cd.txtAffAmtOrig.Text = "0" : cd.txtAffAmtPurch.Text = "0"
            Dim rows As New List(Of String)
            Answer(Listed(rows), DialogResult.OK)
            Tool(cd, "tbsiEdit").PerformClick()
            Assert.Equal({If(item Is main.miCommDevAdd, "V627", "V717") & " Number and amount of loans originated must both be zero or both be above zero."}, rows)
            cd.Close()
        Next
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub AssessmentAreaEditListsTheCodesOfTheAreaAndItsGeographies()
        Dim main As CRA.frmMain = OpenMain()
        ' The area is stored before the update screen opens, with an empty description (V801) and
        ' the include/exclude code "*" on geography 1 (V817).
        Assert.True(New CRA.classAA().SaveNewAA(Area("1", "", "*"), Path.GetFileNameWithoutExtension(submission.Filename)))
        main.miAsmtAreaUpdate.PerformClick()
        Dim aa As CRA.frmAA = CRA.My.MyProject.Forms.frmAA
        Dim rows As New List(Of String)
        Answer(Listed(rows), DialogResult.OK)
        Tool(aa, "tbsiEdit").PerformClick()
        Assert.Equal({"V801 Assessment area description must be entered.", "V817 Geography 1: Include/exclude code must be + or -."}, rows)
        aa.Close()
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub BatchEditFlagsTheBadRecordsSetsTheStatusesAndPrintsItsReport()
        OpenMain()
        ' Three loans: CLEAN passes, OLD is dated outside the activity year (V925), and DENIED has
        ' action type 3 (V915).
        For Each l In {NewLoan("CLEAN", "1"), NewLoan("OLD", "1", "20190315"), NewLoan("DENIED", "3")}
            Assert.True(submission.AddLoan(l))
        Next
        Assert.True(submission.NewCommDevLoan(CommDev("10", "InstTotal=5")))
        Assert.True(New CRA.classAA().SaveNewAA(Area("1", "Area 1", "+"), Path.GetFileNameWithoutExtension(submission.Filename)))
        ' Taken before the run so that Printed can look for a report made after this moment.
        Dim before As Date = Date.Now
        Dim grid As List(Of String) = BatchEdit(Nothing, True)
        ' Each line reads as type, records, records with edits. For example, "Small Business 3 2"
        ' counts three loans, two of them flagged (OLD and DENIED).
        Dim expected() As String = {"Transmittal 1 0", "Small Business 3 2", "Small Farm None", "Community Development Composite 1 1", "Consortium/Third Party Composite None", "Assessment Area(s) 1 0"}
        For Each r In expected
            Assert.Contains(r, grid)
        Next
        ' Joins each row's values with spaces. An empty ValidityEditCodes therefore leaves a
        ' trailing space, as in "CLEAN 2 ".
        Dim rows = Function(sql As String) Query(submission.Filename, sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray
        Assert.Equal({"CLEAN 2 ", "OLD 1 V925, ", "DENIED 1 V915, "}, rows("select LoanNumber, Status, ValidityEditCodes from Loan order by LnEntryNumber"))
        Assert.Equal({"1 V640, "}, rows("select Status, ValidityEditCodes from CommDevLoan"))
        ' After the run, a record without edits has status 2, and a flagged loan or community
        ' development record has status 1.
        Assert.Equal({"2", "2"}, rows("select Status from Transmittal union all select Status from AssessmentArea"))
        ' The report, printed by the CUPS PDF printer into the user's PDF folder.
        Dim printout As String = Printed(before, "BATCH EDIT STATUS REPORT")
        ' In the printed report the area line is "Assessment Area", without the "(s)" shown on
        ' screen.
        For Each r In {"Transmittal 1 0", "Small Business 3 2", "Community Development Composite 1 1", "Assessment Area 1 0"}
            Assert.Contains(r, printout)
        Next
    End Sub

    <Fact>
    Public Sub SelectRecordTypesLimitsBatchEditToThePickedTypes()
        OpenMain()
        Assert.True(submission.AddLoan(NewLoan("DENIED", "3")))
        Assert.True(submission.NewCommDevLoan(CommDev("10", "InstTotal=5")))
        ' Cancel before a run goes back to the Front Page.
        Answer(Click("btnCancel"))
        CRA.My.MyProject.Forms.frmMain.btnBatchEdit.PerformClick()
        Assert.True(CRA.My.MyProject.Forms.frmMain.Enabled AndAlso CRA.My.MyProject.Forms.frmMain.panelMain.Visible)
        ' With only Small Business picked, the label reads "1 SELECTED" and only that type's row
        ' is drawn. The single denied loan gives 1 record and 1 with edits.
        Assert.Equal({"1 SELECTED", "Small Business 1 1"}, BatchEdit({"Small Business"}, False))
        ' The community development record is left as it was stored (not edited).
        Assert.Equal("3", Query(submission.Filename, "select Status from CommDevLoan").Rows(0)(0))
    End Sub

    ''' <summary>The loan script's rules: each check fails its record alone; a clean record is complete.</summary>
    <Theory>
    <InlineData("1", "", "", "")>
    <InlineData("1", "loanNumber", " ", "V900, ")>
    <InlineData("1", "actionTakenType", "3", "V915, ")>
    <InlineData("1", "actionTakenDate", "20190315", "V925, ")>
    <InlineData("1", "actionTakenDate", "2024031", "V920, ")>
    <InlineData("2", "revenueCode", "4", "V955, ")>
    <InlineData("5", "revenueCode", "", "")>
    <InlineData("1", "affiliateCode", "0", "V970, ")>
    Public Sub LoanRules(ByVal type As String, ByVal field As String, ByVal value As String, ByVal codes As String)
        OpenMain()
        Dim loan As CRA.classLoan = NewLoan("L1", "1")
        loan.loanType = type
        ' An empty field name leaves the clean loan from NewLoan unchanged, so the expected codes
        ' are empty. Type "5" with a blank revenue code also passes, while type "2" with revenue
        ' code "4" gives V955.
        If field <> "" Then GetType(classLoan).GetField(field).SetValue(loan, value)
        Assert.True(submission.LoanEdit(loan))
        Assert.Equal(codes, submission.GetEdits.validityEdits)
        ' The status follows the codes: no codes means Complete, any code means HasEdits.
        Assert.Equal(If(codes = "", classLoan.LoanStatus.Complete, classLoan.LoanStatus.HasEdits), loan.status)
    End Sub

    ''' <summary>
    ''' The community development and consortium scripts' rules: totals equal originated plus
    ''' purchased, number and amount both zero or both above; none on a field that is not a number.
    ''' </summary>
    <Theory>
    <InlineData("10", "", "")>
    <InlineData("10", "InstTotal=5", "V640, ")>
    <InlineData("10", "InstTotalAmt=1000", "V642, ")>
    <InlineData("10", "InstOrig=x", "V620, ")>
    <InlineData("10", "InstOrig=0 InstTotal=1", "V627, ")>
    <InlineData("10", "AffOrig=1 AffTotal=1", "V652, ")>
    <InlineData("10", "AffPurchAmt=5 AffTotalAmt=5", "V662, ")>
    <InlineData("10", "AffTotal=2", "V665, ")>
    <InlineData("10", "AffTotalAmt=7", "V667, ")>
    <InlineData("11", "", "")>
    <InlineData("11", "InstOrigAmt=0 InstTotalAmt=250", "V717, ")>
    <InlineData("11", "InstPurch=0 InstTotal=3", "V727, ")>
    <InlineData("11", "InstTotal=5", "V730, ")>
    <InlineData("11", "InstTotalAmt=1", "V735, ")>
    Public Sub CommunityDevelopmentAndConsortiumRules(ByVal type As String, ByVal changes As String, ByVal codes As String)
        OpenMain()
        ' For example, "InstOrig=x" gives only V620. The sum rule V640 is not reported even though
        ' the totals no longer add up, because the field is not a number.
        Dim cd As CRA.classLoan = CommDev(type, changes)
        Assert.True(submission.LoanEdit(cd))
        ' Consortium records (type 11) report their own codes for the same breaks: "InstTotal=5"
        ' gives V730 here, where type 10 gives V640.
        Assert.Equal(codes, submission.GetCommDevLoanEdits.validityEdits)
        Assert.Equal(If(codes = "", classLoan.LoanStatus.Complete, classLoan.LoanStatus.HasEdits), cd.status)
    End Sub

    ''' <summary>The area script's rules, through the edit the area screen runs.</summary>
    <Theory>
    <InlineData("1", "Area", "+", False, "")>
    <InlineData("10000", "Area", "+", False, "V800, ")>
    <InlineData("1", " ", "+", False, "V801, ")>
    <InlineData("2", "Area", "+", True, "V805, ")>
    <InlineData("1", "Area", Nothing, False, "V810, ")>
    <InlineData("1", "Area", "*", False, ";1,V817, ")>
    Public Sub AssessmentAreaRules(ByVal number As String, ByVal description As String, ByVal ieCode As String, ByVal militaryFirst As Boolean, ByVal codes As String)
        OpenMain()
        ' With militaryFirst, a military area numbered 1 is already stored. Editing an area
        ' numbered "2" then gives V805.
        If militaryFirst Then Assert.True(New CRA.classAA().SaveMilitary(Area("1", "Base", Nothing), Path.GetFileNameWithoutExtension(submission.Filename)))
        ' EditSingleAA returns the codes as one string. Geography codes are prefixed with ";" and
        ' the geography number, as in ";1,V817, ".
        Assert.Equal(codes, New CRA.classAA().EditSingleAA(Area(number, description, ieCode)))
    End Sub

End Class
