Imports System.Reflection
Imports System.Text.RegularExpressions
Imports COMMON

''' <summary>
''' Community development records, assessment areas, the batch MSA/MD change and moving loans
''' between submissions (issue 11), each through the main window's menu and the program's screens.
''' </summary>
Public Class AreaTests

    ''' <summary>The main window with the made-up bank's submission open.</summary>
    Private Shared Function OpenMain() As CRA.frmMain
        NewWorkFolder()
        Dim main As CRA.frmMain = ShowMainWindow()
        OpenNewSubmission()
        Return main
    End Function

    ''' <summary>Types the text into a control key by key, as the keyboard does (key down, then the character).</summary>
    Private Shared Sub Type(ByVal c As Control, ByVal text As String)
        Dim wndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        c.Focus()
        For Each ch As Char In text
            ' A grid passes the keys on to its cell editor once editing has begun.
            Dim target As Control = If(TypeOf c Is DataGridView AndAlso CType(c, DataGridView).IsCurrentCellInEditMode, CType(c, DataGridView).EditingControl, c)
            wndProc.Invoke(target, New Object() {Message.Create(target.Handle, &H100, New IntPtr(AscW(Char.ToUpper(ch))), IntPtr.Zero)})
            wndProc.Invoke(target, New Object() {Message.Create(target.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)})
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
        If tract <> "" Then
            Cell(aa, 5, row)
            Type(aa.dgGeoList, tract)
        End If
    End Sub

    ''' <summary>Rows of a table of the open submission, each as its columns joined by "|".</summary>
    Private Shared Function Rows(ByVal sql As String, Optional ByVal file As String = Nothing) As String()
        Return Query(If(file, submission.Filename), sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray
    End Function

    ''' <summary>Stores an area with its geographies ("sign state county tract msa" each) as the screen's Save does.</summary>
    Private Shared Sub StoreArea(ByVal number As String, ByVal description As String, ByVal military As String, ByVal ParamArray geographies() As String)
        Dim ds As New DataSet
        ds.Tables.Add().Columns.AddRange({"AsmtNumber", "Number", "IECode", "StateCode", "CountyCode", "CensusCode", "MSACode", "Codes"}.Select(Function(c) New DataColumn(c)).ToArray)
        For i As Integer = 0 To geographies.Length - 1
            ds.Tables(0).Rows.Add({number, CStr(i + 1)}.Concat(geographies(i).Split(" "c)).Concat({""}).ToArray)
        Next
        ds.Tables.Add().Columns.AddRange({"AsmtNumber", "Status", "Description", "MilitaryCode", "DisplayNames", "Codes"}.Select(Function(c) New DataColumn(c)).ToArray)
        ds.Tables(1).Rows.Add(number, "2", description, military, True, "")
        Assert.True(New CRA.classAA().SaveNewAA(ds, Path.GetFileNameWithoutExtension(submission.Filename)))
    End Sub

    ''' <summary>The two areas of the reviewer's check: Baltimore (1) and Richmond (2), three geographies each.</summary>
    Private Shared Sub StoreTwoAreas()
        StoreArea("1", "Baltimore", "1", "+ 24 003 7022.00 12580", "+ 24 005  12580", "+ 24 510  12580")
        StoreArea("2", "Richmond", "1", "+ 51 087 2001.04 40060", "+ 51 760  40060", "- 51 760 0205.00 40060")
    End Sub

    ''' <summary>Stores loans ("number msa state county tract actiondate" each) of type 1.</summary>
    Private Shared Sub StoreLoans(ByVal ParamArray loans() As String)
        For Each l As String In loans
            Dim v() As String = l.Split(" "c)
            Assert.True(submission.AddLoan(New CRA.classLoan With {.loanType = "1", .loanNumber = v(0), .loanAmount = "100", .actionTakenType = "1",
                .actionTakenDate = v(5), .msa = v(1), .state = v(2), .county = v(3), .tract = v(4), .revenueCode = "1", .incomeAmount = "0000",
                .affiliateCode = "2", .syntaxEdits = "", .qualityEdits = "", .validityEdits = ""}))
        Next
    End Sub

    ''' <summary>The text of the first PDF the PDF printer writes from <paramref name="since"/> on that holds the text, white space collapsed.</summary>
    Private Shared Function Printed(ByVal since As Date, ByVal text As String) As String
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim found As String = Nothing
        Pump(Function()
                 found = If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf").Where(Function(f) File.GetLastWriteTime(f) >= since.AddSeconds(-1)).Select(AddressOf PdfText).FirstOrDefault(Function(t) t.Contains(text)), Nothing)
                 Return found IsNot Nothing
             End Function, 60)
        Assert.NotNull(found)
        Return found
    End Function

    Private Shared Function PdfText(ByVal file As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return Regex.Replace(text, "\s+", " ")
    End Function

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
        Console.WriteLine(String.Join(vbLf, Rows("select * from CommDevLoan")))

        main.miCommDevUpdate.PerformClick()
        cd = CRA.My.MyProject.Forms.frmCDloan
        Assert.Equal("000003", cd.txtInstOrig.Text)
        cd.txtInstOrig.SelectAll()
        Type(cd.txtInstOrig, "5")
        Type(cd.txtInstAmtOrig, "0")
        Answer(DialogResult.OK, DialogResult.OK)
        Tool(cd, "tbsiSave")
        Console.WriteLine(String.Join(vbLf, Rows("select * from CommDevLoan")))

        main.miCommDevDelete.PerformClick()
        Answer(DialogResult.Yes, DialogResult.OK)
        Tool(CRA.My.MyProject.Forms.frmCDloan, "tbsiDelete")
        Assert.Empty(Rows("select * from CommDevLoan"))
        Assert.Equal(0, Unanswered)
    End Sub

    <Fact>
    Public Sub ScratchEnd()
    End Sub

End Class
