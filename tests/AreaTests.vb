Imports System.Reflection
Imports COMMON

''' <summary>
''' Community development records, assessment areas, the batch MSA/MD change and moving loans
''' between submissions, each through the main window's menu and the program's screens.
''' </summary>
Public Class AreaTests

    ''' <summary>
    ''' Types the text into a control key by key, as the keyboard does: key down, which the control
    ''' may take as a dialog key (Tab), and then the character.
    ''' </summary>
    Private Shared Sub Type(ByVal c As Control, ByVal text As String)
        Dim wndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        c.Focus()
        For Each ch As Char In text
            ' A grid passes the keys on to its cell editor once editing has begun.
            Dim target As Control = If(TypeOf c Is DataGridView AndAlso CType(c, DataGridView).IsCurrentCellInEditMode, CType(c, DataGridView).EditingControl, c)
            Dim down As Message = Message.Create(target.Handle, &H100, New IntPtr(If(ch = "+"c, Keys.Add, AscW(Char.ToUpper(ch)))), IntPtr.Zero)
            If target.PreProcessControlMessage(down) <> PreProcessControlState.MessageProcessed Then
                wndProc.Invoke(target, New Object() {down})
                wndProc.Invoke(target, New Object() {Message.Create(target.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)})
            End If
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Clicks a button of a record screen's toolbar.</summary>
    Private Shared Sub Tool(ByVal f As Form, ByVal name As String)
        CType(f.Controls.Find("tsLT", True)(0), ToolStrip).Items(name).PerformClick()
    End Sub

    ''' <summary>Clicks a cell of the geography list.</summary>
    Private Shared Sub Cell(ByVal aa As CRA.frmAA, ByVal column As Integer, ByVal row As Integer)
        aa.dgGeoList.Focus()
        aa.dgGeoList.CurrentCell = aa.dgGeoList(column, row)
    End Sub

    ''' <summary>Clicks a button beside the geography list (the list loses the focus first).</summary>
    Private Shared Sub Press(ByVal b As Button)
        b.Focus()
        b.PerformClick()
    End Sub

    ''' <summary>Picks the line of the census pick list that starts with the code.</summary>
    Private Shared Function Pick(ByVal code As String) As Action(Of Form)
        Return Sub(f As Form)
                   Dim list As ListBox = CType(f, frmProbLocation).lstLocation
                   list.SelectedItem = list.Items.Cast(Of String).First(Function(i) i.StartsWith(code))
                   CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Enters a geography on the line of the list: the first line gets its state from the State
    ''' list and its sign typed; the others copy sign and state from the line above with Dup Field.
    ''' The county comes from the County list (which fills in the MSA/MD), the tract is typed.
    ''' </summary>
    Private Shared Sub AddGeography(ByVal aa As CRA.frmAA, ByVal row As Integer, ByVal state As String, ByVal county As String, ByVal tract As String)
        If row = 0 Then
            Cell(aa, 3, 0)
            Answer(Pick(state))
            Press(aa.btnList)
            Cell(aa, 2, 0)
            Type(aa.dgGeoList, "+")
        Else
            Cell(aa, 2, row)
            Press(aa.btnDupField)
            Press(aa.btnDupField)
        End If
        Cell(aa, 4, row)
        Answer(Pick(county))
        Press(aa.btnList)
        Cell(aa, 5, row)
        Type(aa.dgGeoList, tract)
    End Sub

    ''' <summary>Does the work on a dialog once it has been shown (the work may open further dialogs).</summary>
    Private Shared Function Later(ByVal work As Action(Of Form)) As Action(Of Form)
        Return Sub(f As Form) f.BeginInvoke(Sub() work(f))
    End Function

    ''' <summary>Answers the Copy Assessment Area dialog: from the open submission to the target file.</summary>
    Private Shared Function CopyTo(ByVal target As String) As Action(Of Form)
        Return Later(Sub(f As Form)
                         CType(f, CRA.frmCopyAA).ddlTo.SelectedItem = Path.GetFileNameWithoutExtension(target)
                         CType(f, CRA.frmCopyAA).btnBegin.PerformClick()
                     End Sub)
    End Function

    ''' <summary>Rows of a table of the open submission, each as its columns joined by "|".</summary>
    Private Shared Function Rows(ByVal sql As String, Optional ByVal file As String = Nothing) As String()
        Return Query(If(file, submission.Filename), sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray
    End Function

    ''' <summary>Stores an area with its geographies ("sign state county tract msa" each) as the screen's Save does.</summary>
    Private Shared Sub StoreArea(ByVal number As String, ByVal description As String, ByVal ParamArray geographies() As String)
        Dim ds As New DataSet
        ds.Tables.Add().Columns.AddRange({"AsmtNumber", "Number", "IECode", "StateCode", "CountyCode", "CensusCode", "MSACode", "Codes"}.Select(Function(c) New DataColumn(c)).ToArray)
        For i As Integer = 0 To geographies.Length - 1
            ds.Tables(0).Rows.Add({number, CStr(i + 1)}.Concat(geographies(i).Split(" "c)).Concat({""}).ToArray)
        Next
        ds.Tables.Add().Columns.AddRange({"AsmtNumber", "Status", "Description", "MilitaryCode", "DisplayNames", "Codes"}.Select(Function(c) New DataColumn(c)).ToArray)
        ds.Tables(1).Rows.Add(number, "2", description, "1", True, "")
        Assert.True(New CRA.classAA().SaveNewAA(ds, Path.GetFileNameWithoutExtension(submission.Filename)))
    End Sub

    ''' <summary>Two areas: Baltimore (1) and Richmond (2), three geographies each.</summary>
    Private Shared Sub StoreTwoAreas()
        StoreArea("1", "Baltimore", "+ 24 003 7022.00 12580", "+ 24 005 4001.00 12580", "+ 24 510 0101.00 12580")
        StoreArea("2", "Richmond", "+ 51 087 2001.04 40060", "+ 51 760 0205.00 40060", "- 51 760 0402.00 40060")
    End Sub

    ''' <summary>Stores loans ("number msa state county tract actiondate" each) of type 1.</summary>
    Private Shared Sub StoreLoans(ByVal ParamArray loans() As String)
        For Each l As String In loans
            Dim v() As String = l.Split(" "c)
            Assert.True(submission.AddLoan(New CRA.classLoan With {.loanType = "1", .loanNumber = v(0), .loanAmount = "100", .actionTakenType = "1",
                .actionTakenDate = v(5), .msa = v(1), .state = v(2), .county = v(3), .tract = v(4), .revenueCode = "1", .incomeAmount = "0000",
                .affiliateCode = "2", .syntaxEdits = "", .qualityEdits = "", .validityEdits = "", .status = classLoan.LoanStatus.Complete}))
        Next
    End Sub

    <Fact>
    Public Sub CommunityDevelopmentRecordIsAddedWithItsTotalsThenUpdatedAndDeleted()
        Dim main As CRA.frmMain = OpenMain()
        main.miCommDevAdd.PerformClick()
        Dim cd As CRA.frmCDloan = CRA.My.MyProject.Forms.frmCDloan
        Type(cd.txtInstOrig, "3") : Type(cd.txtInstPurch, "1") : Type(cd.txtInstAmtOrig, "900") : Type(cd.txtInstAmtPurch, "250")
        Type(cd.txtAffOrig, "2") : Type(cd.txtAffPurch, "0") : Type(cd.txtAffAmtOrig, "75") : Type(cd.txtAffAmtPurch, "0")
        Assert.Equal({"000004", "00001150", "000002", "00000075"}, {cd.lblInstTotal.Text, cd.lblInstAmtTotal.Text, cd.lblAffTotal.Text, cd.lblAffAmtTotal.Text})
        Answer(DialogResult.OK, DialogResult.OK)
        Tool(cd, "tbsiSave")
        Assert.Equal({"10|000004|00001150|000002|00000075|000003|00000900|000001|00000250|000002|00000075|000000|00000000||||2"}, Rows("select * from CommDevLoan"))

        main.miCommDevUpdate.PerformClick()
        cd = CRA.My.MyProject.Forms.frmCDloan
        Assert.Equal("000003", cd.txtInstOrig.Text)
        cd.txtInstOrig.SelectAll()
        Type(cd.txtInstOrig, "5")
        cd.txtInstAmtOrig.SelectAll()
        Type(cd.txtInstAmtOrig, "9000")
        Answer(DialogResult.OK, DialogResult.OK)
        Tool(cd, "tbsiSave")
        Assert.Equal({"10|000006|00009250|000005|00009000"}, Rows("select LoanType, LoanCnt, LoanAmt, OrigCnt, OrigAmt from CommDevLoan"))

        main.miCommDevDelete.PerformClick()
        Answer(DialogResult.Yes, DialogResult.OK)
        Tool(CRA.My.MyProject.Forms.frmCDloan, "tbsiDelete")
        Assert.Empty(Rows("select * from CommDevLoan"))
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub CommunityDevelopmentRecordIsEditedAndPrinted()
        Dim main As CRA.frmMain = OpenMain()
        Dim stored As New CRA.classLoan With {.loanType = "10", .InstOrig = "3", .InstOrigAmt = "900", .InstPurch = "1", .InstPurchAmt = "250",
            .InstTotal = "4", .InstTotalAmt = "1150", .AffOrig = "2", .AffOrigAmt = "75", .AffPurch = "0", .AffPurchAmt = "0", .AffTotal = "2", .AffTotalAmt = "75"}
        submission.LoanEdit(stored)
        Assert.True(submission.NewCommDevLoan(stored))
        main.miCommDevUpdate.PerformClick()
        Dim cd As CRA.frmCDloan = CRA.My.MyProject.Forms.frmCDloan
        Dim since As Date = Date.Now.AddSeconds(-1)
        ' The record is complete, and it is printed.
        Answer(DialogResult.OK, DialogResult.OK)
        Tool(cd, "tbsiEdit")
        Tool(cd, "tbsiPrint")
        Assert.Equal(0, Unanswered)
        Dim page As String = Printed(since, "Community Development Screen Print", "-raw")
        For Each s As String In {"Made Up Savings Bank", "Complete", "ORIGINATED 3 900 2 75", "PURCHASED 1 250 0 0", "TOTAL 4 1150 2 75"}
            Assert.Contains(s, page)
        Next
    End Sub

    <Fact>
    Public Sub CompositeScreenRefusesAMissingOrSecondRecordAndStoresOneWithErrorsAsSuch()
        Dim main As CRA.frmMain = OpenMain()
        Answer(DialogResult.OK)
        main.miConsortiumUpdate.PerformClick()
        Assert.False(Application.OpenForms.OfType(Of CRA.frmCDloan).Any(Function(f) f.Visible))
        ' An amount originated without a count: the edit list is shown and the record is stored as in error.
        main.miConsortiumAdd.PerformClick()
        Dim cd As CRA.frmCDloan = CRA.My.MyProject.Forms.frmCDloan
        Assert.False(cd.grpAffiliate.Visible)
        Type(cd.txtInstOrig, "0") : Type(cd.txtInstAmtOrig, "500") : Type(cd.txtInstPurch, "0") : Type(cd.txtInstAmtPurch, "0")
        Dim listed As String = Nothing
        Answer(DialogResult.OK, New Action(Of Form)(Sub(f As Form)
                                                        listed = CType(f, CRA.frmEditErrors).Edits
                                                        f.Close()
                                                    End Sub), DialogResult.OK)
        Tool(cd, "tbsiSave")
        Assert.StartsWith("V717", listed)
        Assert.Equal({"11|000000|00000500|V717, |1"}, Rows("select LoanType, LoanCnt, LoanAmt, ValidityEditCodes, Status from CommDevLoan"))
        Answer(DialogResult.OK)
        main.miConsortiumAdd.PerformClick()
        Assert.False(Application.OpenForms.OfType(Of CRA.frmCDloan).Any(Function(f) f.Visible))
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub TwoAssessmentAreasAreAddedWithGeographiesFromTheCensusLists()
        Dim main As CRA.frmMain = OpenMain()
        main.miAsmtAreaAdd.PerformClick()
        Dim aa As CRA.frmAA = CRA.My.MyProject.Forms.frmAA
        Type(aa.txtAADesc, "Baltimore")
        AddGeography(aa, 0, "24", "003", "7022")
        Assert.Equal({"Maryland", "Anne Arundel County", "Baltimore-Columbia-Towson, MD"}, {aa.txtState.Text, aa.txtCounty.Text, aa.txtMSA.Text})
        AddGeography(aa, 1, "", "005", "4001")
        AddGeography(aa, 2, "", "510", "101")
        ' A line inserted above the second one and removed again.
        Cell(aa, 3, 1)
        Press(aa.btnInsert)
        Assert.Equal(4, aa.dsGeo.Tables(0).Rows.Count)
        Press(aa.btnRemove)
        Answer(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
        Tool(aa, "tbsiSave")
        Assert.Equal("2", aa.lblAANumber.Text)
        Type(aa.txtAADesc, "Richmond")
        AddGeography(aa, 0, "51", "087", "200104")
        AddGeography(aa, 1, "", "760", "205")
        AddGeography(aa, 2, "", "013", "1001")
        Answer(DialogResult.Yes, DialogResult.OK, DialogResult.No)
        Tool(aa, "tbsiSave")
        Assert.True(aa.IsDisposed)
        Assert.Equal({"1|2|Baltimore|1|1|", "2|2|Richmond|1|1|"}, Rows("select * from AssessmentArea"))
        Assert.Equal({"1|1|+|24|003|7022.00|12580|", "1|2|+|24|005|4001.00|12580|", "1|3|+|24|510|0101.00|12580|",
                      "2|1|+|51|087|2001.04|40060|", "2|2|+|51|760|0205.00|40060|", "2|3|+|51|013|1001.00|47894|"}, Rows("select * from AssessmentGeographies"))
        Assert.Equal(0, Unanswered)
    End Sub

    ''' <summary>
    ''' Presses keys on the keyboard (xdotool, into the focused window), each handled before the
    ''' next. Tab goes to the grid as Type sends it, through the key preprocessing that the
    ''' program's message loop does and Application.DoEvents, which the test waits with, does not.
    ''' </summary>
    Private Shared Sub TypeOnKeyboard(ByVal grid As DataGridView, ByVal keys As String)
        For Each k As String In keys.Split(" "c)
            If k = "Tab" Then
                Type(grid, vbTab)
            Else
                Process.Start(New ProcessStartInfo("xdotool", "key " & k) With {.UseShellExecute = False}).WaitForExit()
            End If
            For i As Integer = 1 To 5
                Threading.Thread.Sleep(30)
                Application.DoEvents()
            Next
        Next
    End Sub

    ''' <summary>
    ''' A user clicks the sign of the grid's empty last line and types three geographies on the
    ''' keyboard, tabbing from cell to cell and on to the next line (past the hidden columns and
    ''' the line's number), also out of a typed MSA/MD: each line starts where typed, a key the
    ''' screen refuses as the first of a line is refused and typing goes on, codes are padded, the
    ''' census names and the MSA/MD fill in, the lines show, and the area is saved with them.
    ''' </summary>
    <Fact>
    Public Sub AssessmentAreaIsTypedIntoTheEmptyLastLineOfTheGrid()
        Dim main As CRA.frmMain = OpenMain()
        main.miAsmtAreaAdd.PerformClick()
        Dim aa As CRA.frmAA = CRA.My.MyProject.Forms.frmAA
        Type(aa.txtAADesc, "Richmond")
        Pump(Nothing, 1)
        Dim sign As Drawing.Rectangle = aa.dgGeoList.RectangleToScreen(aa.dgGeoList.GetCellDisplayRectangle(2, 0, False))
        Process.Start(New ProcessStartInfo("xdotool", "mousemove " & sign.X + sign.Width \ 2 & " " & sign.Y + sign.Height \ 2 & " click 1") With {.UseShellExecute = False}).WaitForExit()
        TypeOnKeyboard(aa.dgGeoList, "plus Tab 5 1 Tab 7 6 0 Tab 0 2 0 5")
        Assert.Equal({"Virginia", "Richmond city", "Richmond, VA"}, {aa.txtState.Text, aa.txtCounty.Text, aa.txtMSA.Text})
        ' The third line is reached by Tab from the second's typed MSA/MD, and its first key is refused.
        TypeOnKeyboard(aa.dgGeoList, "Tab Tab Tab x plus Tab 5 1 Tab 8 7 Tab 2 0 0 1 0 4 Tab 4 0 0 6 0 Tab Tab x plus Tab 2 4 Tab 5 Tab n Tab 1 2 5 8 0 Tab")
        Assert.True(Enumerable.Range(0, 3).All(Function(i) Drawn(aa.dgGeoList, aa.dgGeoList.Rows(i), 3)))
        Answer(DialogResult.Yes, DialogResult.OK, DialogResult.No)
        Tool(aa, "tbsiSave")
        Assert.True(aa.IsDisposed)
        Assert.Equal({"1|2|Richmond|1|1|"}, Rows("select * from AssessmentArea"))
        Assert.Equal({"1|1|+|51|760|0205.00|40060|", "1|2|+|51|087|2001.04|40060|", "1|3|+|24|005|NA|12580|"}, Rows("select * from AssessmentGeographies"))
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub MilitaryAreaReplacesTheOthersAndNoMoreAreasCanBeAdded()
        Dim main As CRA.frmMain = OpenMain()
        StoreTwoAreas()
        main.miAsmtAreaUpdate.PerformClick()
        Dim aa As CRA.frmAA = CRA.My.MyProject.Forms.frmAA
        Answer(DialogResult.OK)
        Dim click As MethodInfo = GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        click.Invoke(aa.chkMilitary, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Assert.True(aa.chkMilitary.Checked)
        Assert.False(aa.grpGeoList.Visible)
        Answer(DialogResult.Yes, DialogResult.OK)
        Tool(aa, "tbsiSave")
        Assert.Equal({"1|2|Baltimore|2|1|"}, Rows("select * from AssessmentArea"))
        Assert.Empty(Rows("select * from AssessmentGeographies"))
        Answer(DialogResult.OK)
        main.miAsmtAreaAdd.PerformClick()
        Assert.False(Application.OpenForms.OfType(Of CRA.frmAA).Any(Function(f) f.Visible))
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub AssessmentAreaIsFoundChangedAndStored()
        Dim main As CRA.frmMain = OpenMain()
        StoreTwoAreas()
        main.miAsmtAreaUpdate.PerformClick()
        Dim aa As CRA.frmAA = CRA.My.MyProject.Forms.frmAA
        Dim shown As Func(Of String) = Function() aa.lblAANumber.Text & " " & aa.txtAADesc.Text & " " & aa.dsGeo.Tables(0).Rows.Count
        Assert.Equal("1 Baltimore 3", shown())
        Tool(aa, "tbsiNext")
        Assert.Equal("2 Richmond 3", shown())
        Tool(aa, "tbsiPrev")
        Assert.Equal("1 Baltimore 3", shown())
        ' Found from the empty last line, the area shows all its lines and that line.
        Cell(aa, 3, 3)
        Answer(New Action(Of Form)(Sub(f As Form)
                                       CType(f, CRA.frmFindAA).txtAANumber.Text = "2"
                                       CType(f, CRA.frmFindAA).btnFind.PerformClick()
                                   End Sub))
        Tool(aa, "tbsiFind")
        Assert.Equal("2 Richmond 3", shown())
        Assert.Equal({"2001.04", "0205.00", "0402.00", ""}, aa.dgGeoList.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(5).Value)))
        ' The second geography goes and the description changes.
        Cell(aa, 3, 1)
        Press(aa.btnRemove)
        aa.txtAADesc.SelectAll()
        Type(aa.txtAADesc, "Richmond city")
        Answer(DialogResult.Yes, DialogResult.OK, DialogResult.No)
        Tool(aa, "tbsiSave")
        Assert.True(aa.IsDisposed)
        Assert.Equal({"1|2|Baltimore|1|1|", "2|2|Richmond city|1|1|"}, Rows("select * from AssessmentArea"))
        Assert.Equal({"2|1|+|51|087|2001.04|40060|", "2|2|-|51|760|0402.00|40060|"}, Rows("select * from AssessmentGeographies where AsmtNumber = '2'"))
        Assert.Equal(0, Unanswered)
    End Sub

    ''' <summary>
    ''' In Update mode a line typed into the empty last line stays listed above that line as the
    ''' area is checked with Edit, which rebuilds the list.
    ''' </summary>
    <Fact>
    Public Sub LineTypedIntoAnAreaBeingUpdatedStaysListed()
        Dim main As CRA.frmMain = OpenMain()
        StoreTwoAreas()
        main.miAsmtAreaUpdate.PerformClick()
        Dim aa As CRA.frmAA = CRA.My.MyProject.Forms.frmAA
        Cell(aa, 2, 3)
        Type(aa.dgGeoList, "+")
        Answer(DialogResult.OK, DialogResult.OK)
        Tool(aa, "tbsiEdit")
        Assert.Equal({"+", "+", "+", "+", ""}, aa.dgGeoList.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(2).Value)))
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub DeletingAnAssessmentAreaRenumbersTheOneAfterIt()
        Dim main As CRA.frmMain = OpenMain()
        StoreTwoAreas()
        main.miAsmtAreaDelete.PerformClick()
        Answer(DialogResult.Yes, DialogResult.OK, DialogResult.No)
        Tool(CRA.My.MyProject.Forms.frmAA, "tbsiDelete")
        Assert.Equal({"1|2|Richmond|1|1|"}, Rows("select * from AssessmentArea"))
        Assert.Equal({"1|1|+|51|087|2001.04|40060|", "1|2|+|51|760|0205.00|40060|", "1|3|-|51|760|0402.00|40060|"}, Rows("select * from AssessmentGeographies"))
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub AssessmentAreaScreenIsPrinted()
        Dim main As CRA.frmMain = OpenMain()
        StoreTwoAreas()
        main.miAsmtAreaUpdate.PerformClick()
        Dim since As Date = Date.Now.AddSeconds(-1)
        Answer(DialogResult.OK)
        Tool(CRA.My.MyProject.Forms.frmAA, "tbsiPrint")
        Dim page As String = Printed(since, "Assessment Area Screen Print", "-raw")
        For Each s As String In {"Made Up Savings Bank 1 Complete No Baltimore", "1 + 24 003 7022.00 12580 2 + 24 005 4001.00 12580 3 + 24 510 0101.00"}
            Assert.Contains(s, page)
        Next
    End Sub

    <Fact>
    Public Sub AssessmentAreasAreCopiedIntoAnotherSubmission()
        Dim main As CRA.frmMain = OpenMain()
        Dim source As String = Path.GetFileNameWithoutExtension(submission.Filename)
        StoreTwoAreas()
        OpenNewSubmission("0000067890")
        Dim target As String = submission.Filename
        submission.Load(source)
        Answer(CopyTo(target), DialogResult.OK, DialogResult.OK)
        main.CopyAssessmentAreaToolStripMenuItem.PerformClick()
        Assert.Equal(Rows("select * from AssessmentArea"), Rows("select * from AssessmentArea", target))
        Assert.Equal(Rows("select * from AssessmentGeographies"), Rows("select * from AssessmentGeographies", target))
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub FindGoesToTheNextIncompleteAreaAndFrontPageLeavesTheScreen()
        Dim main As CRA.frmMain = OpenMain()
        StoreTwoAreas()
        StoreArea("3", "Annapolis", "+ 24 003 7060.02 12580")
        ' Area 2 is incomplete.
        Dim name As String = Path.GetFileNameWithoutExtension(submission.Filename)
        Dim area2 As DataSet = New CRA.classAA().GetAAGeo("2", name)
        area2.Tables(1).Rows(0)(1) = "3"
        Assert.True(New CRA.classAA().UpdateAA("2", area2, name))
        main.miAsmtAreaUpdate.PerformClick()
        Dim aa As CRA.frmAA = CRA.My.MyProject.Forms.frmAA
        Dim find As Func(Of String, Action(Of Form)) = Function(button) Sub(f As Form) CType(f.Controls.Find(button, True)(0), Button).PerformClick()
        Answer(find("btnNextAA"))
        Tool(aa, "tbsiFind")
        Assert.Equal("2", aa.lblAANumber.Text)
        ' Last, with the last area already shown, stays there.
        Tool(aa, "tbsiNext")
        Answer(Click("btnLastAA"), DialogResult.OK)
        Tool(aa, "tbsiFind")
        Assert.Equal("3", aa.lblAANumber.Text)
        Answer(find("btnFrontPage"))
        Tool(aa, "tbsiFind")
        Assert.True(aa.IsDisposed)
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub CopiedAreasFollowTheTargetsOwnAndAMilitaryAreaIsNotCopied()
        Dim main As CRA.frmMain = OpenMain()
        Dim source As String = Path.GetFileNameWithoutExtension(submission.Filename)
        StoreTwoAreas()
        OpenNewSubmission("0000067890")
        StoreArea("1", "Caroline", "+ 24 011 9551.00 NA")
        Dim target As String = submission.Filename
        submission.Load(source)
        Answer(CopyTo(target), DialogResult.OK, DialogResult.OK, DialogResult.OK)
        main.CopyAssessmentAreaToolStripMenuItem.PerformClick()
        Assert.Equal({"1|Caroline", "2|Baltimore", "3|Richmond"}, Rows("select AsmtNumber, Description from AssessmentArea order by AsmtNumber", target))
        Assert.Equal({"1|1|9551.00", "2|1|7022.00", "2|2|4001.00", "2|3|0101.00", "3|1|2001.04", "3|2|0205.00", "3|3|0402.00"},
                     Rows("select AsmtNumber, Number, CensusCode from AssessmentGeographies order by AsmtNumber, Number", target))
        ' The source's areas are replaced by a military one.
        Assert.True(New CRA.classAA().SaveMilitary(New CRA.classAA().GetAAGeo("1", source), source))
        Answer(CopyTo(target), DialogResult.OK)
        main.CopyAssessmentAreaToolStripMenuItem.PerformClick()
        Assert.Equal(3, Rows("select * from AssessmentArea", target).Length)
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub BatchMsaChangeOfOneCodeNeedsACensusMsa()
        Dim main As CRA.frmMain = OpenMain()
        StoreLoans("C1 12580 24 003 7022.00 20240315", "C2 47894 51 013 1001.00 20240315")
        StoreTwoAreas()
        Dim change As Func(Of String, Action(Of Form)) = Function(msa) Later(Sub(f As Form)
                                                                                 Dim b As CRA.frmBatchMsa = CType(f, CRA.frmBatchMsa)
                                                                                 b.chkChangeMSA.Checked = True
                                                                                 b.txtOldMsa.Text = "12580"
                                                                                 b.txtNewMsa.Text = msa
                                                                                 b.chkAuditTrail.Checked = True
                                                                                 b.btnBegin.PerformClick()
                                                                             End Sub)
        Dim since As Date = Date.Now.AddSeconds(-1)
        ' 99999 is no MSA/MD of the census data: refused, and the dialog stays for another try.
        Answer(change("99999"), DialogResult.OK, change("40060"), DialogResult.OK)
        main.BatchMSAMDChangeToolStripMenuItem.PerformClick()
        Assert.Equal({"C1|40060|3", "C2|47894|2"}, Rows("select LoanNumber, MSA_Code, Status from Loan order by LoanNumber"))
        Assert.Equal({"1|40060", "2|40060"}, Rows("select distinct AsmtNumber, MSACode from AssessmentGeographies order by AsmtNumber"))
        ' The area whose geographies changed is marked edited, as the changed loan is.
        Assert.Equal({"1|3", "2|2"}, Rows("select AsmtNumber, Status from AssessmentArea order by AsmtNumber"))
        ' The audit trail's job is named after its title; the whole title and the run date show on its page.
        Assert.Matches("the CRA Batch MSA/MD Change Audit Trail Report.*" & Text.RegularExpressions.Regex.Escape(Date.Today.ToShortDateString) & " \d+:\d\d:\d\d", Printed(since, "CHANGED LAR RECORD: C1"))
        Assert.Contains(Directory.GetFiles(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"), "the_CRA_Batch_MSA*"), Function(f) File.GetLastWriteTime(f) >= since)
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub BatchMsaChangeFillsInMsasFromTheCensusAndPrintsTheAuditTrail()
        Dim main As CRA.frmMain = OpenMain()
        StoreLoans("B1 NA 24 003 7022.00 20240315", "B2 NA 24 011 9551.00 20240315", "B3 47894 51 013 1001.00 20240315")
        StoreArea("1", "Richmond", "+ 51 087 2001.04 NA", "+ 51 760  40060")
        Dim since As Date = Date.Now.AddSeconds(-1)
        Answer(New Action(Of Form)(Sub(f As Form)
                                       CType(f, CRA.frmBatchMsa).chkAuditTrail.Checked = True
                                       CType(f, CRA.frmBatchMsa).btnBegin.PerformClick()
                                   End Sub), DialogResult.OK)
        main.BatchMSAMDChangeToolStripMenuItem.PerformClick()
        Assert.Equal({"B1|12580|3", "B2|NA|2", "B3|47894|2"}, Rows("select LoanNumber, MSA_Code, Status from Loan order by LoanNumber"))
        Assert.Equal({"1|40060", "2|40060"}, Rows("select Number, MSACode from AssessmentGeographies"))
        Dim trail As String = Printed(since, "CHANGED LAR RECORD: B1", "-raw")
        For Each s As String In {"Batch MSA/MD Change Audit Trail Report", "CHANGED LAR RECORD: B1 Previous MSA/MD Value = NA New MSA/MD Value = 12580",
                                 "CHANGED ASMT AREA/GEO RECORD # 1/1: Previous MSA/MD Value = NA New MSA/MD Value = 40060",
                                 "ASMT Records changed: 1", "LOAN Records found: 3", "LOAN Records changed: 1"}
            Assert.Contains(s, trail)
        Next
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub MoveLoanRecordsMovesTheYearsLoansAndLogsTheDuplicates()
        Dim main As CRA.frmMain = OpenMain()
        Dim source As String = Path.GetFileNameWithoutExtension(submission.Filename)
        StoreLoans("M1 12580 24 003 7022.00 20240315", "M2 12580 24 003 7022.00 20240401", "M3 12580 24 003 7022.00 20230615")
        Answer(DialogResult.OK)
        main.MoveLoanRecordsToolStripMenuItem.PerformClick()
        OpenNewSubmission("0000067890")
        StoreLoans("M2 40060 51 087 2001.04 20240101")
        Dim target As String = submission.Filename
        submission.Load(source)
        ' The program's folder holds its stand-in for Notepad, which View starts.
        File.Copy(Path.Combine(ProgramDir, "notepad.exe"), "notepad.exe")
        Dim log As String = Path.Combine(Application.StartupPath, "duplog.txt")
        File.Delete(log)
        Answer(Later(Sub(f As Form)
                         CType(f, CRA.frmMoveLar).cboSubmissionTo.SelectedItem = Path.GetFileNameWithoutExtension(target)
                         CType(f, CRA.frmMoveLar).btnBegin.PerformClick()
                     End Sub),
               New Action(Of Form)(Sub(f As Form) CType(f, CRA.frmMoveLarMsg).btnView.PerformClick()),
               New Action(Of Form)(Sub(f As Form) CType(f, CRA.frmMoveLar).btnCancel.PerformClick()))
        main.MoveLoanRecordsToolStripMenuItem.PerformClick()
        Assert.Equal({"M2|20240401", "M3|20230615"}, Rows("select LoanNumber, ActionDate from Loan order by LoanNumber"))
        Assert.Equal({"M1|20240315|3", "M2|20240101|2"}, Rows("select LoanNumber, ActionDate, Status from Loan order by LoanNumber", target))
        Assert.Contains("Duplicate loan number encountered: M2" & vbCrLf & "1,M2,100,1,20240401,12580,24,003,7022.00,1,0000,2,", File.ReadAllText(log))
        Dim notepad As Process = Nothing
        Pump(Function()
                 notepad = Process.GetProcesses.FirstOrDefault(Function(p) File.Exists("/proc/" & p.Id & "/cmdline") AndAlso File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("notepad.exe" & vbNullChar & log))
                 Return notepad IsNot Nothing
             End Function, 10)
        Assert.NotNull(notepad)
        notepad.Kill()
        Assert.Equal(0, Unanswered)
    End Sub

End Class
