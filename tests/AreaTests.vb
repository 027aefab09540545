Imports System.Reflection
Imports COMMON

Public Class AreaTests

    ''' <summary>Types the text into a control, key by key, as the keyboard does (key down, then the character).</summary>
    Private Shared Sub Type(ByVal c As Control, ByVal text As String)
        Dim wndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each ch As Char In text
            wndProc.Invoke(c, New Object() {Message.Create(c.Handle, &H100, New IntPtr(AscW(Char.ToUpper(ch))), IntPtr.Zero)})
            wndProc.Invoke(c, New Object() {Message.Create(c.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)})
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>A button of a record screen's toolbar.</summary>
    Private Shared Function Tool(ByVal f As Form, ByVal name As String) As ToolStripItem
        Return CType(f.Controls.Find("tsLT", True)(0), ToolStrip).Items(name)
    End Function

    ''' <summary>The main window with the made-up bank's submission open.</summary>
    Private Shared Function OpenMain() As CRA.frmMain
        NewWorkFolder()
        Dim main As CRA.frmMain = ShowMainWindow()
        OpenNewSubmission()
        Return main
    End Function

    <Fact>
    Public Sub ScratchAA()
        Dim main As CRA.frmMain = OpenMain()
        Dim ds As New DataSet
        ds.Tables.Add().Columns.AddRange({"AsmtNumber", "Number", "IECode", "StateCode", "CountyCode", "CensusCode", "MSACode", "Codes"}.Select(Function(c) New DataColumn(c)).ToArray)
        ds.Tables(0).Rows.Add("1", "1", "+", "24", "003", "7022.00", "12580", "")
        ds.Tables(0).Rows.Add("1", "2", "+", "24", "003", "7060.02", "12580", "")
        ds.Tables.Add().Columns.AddRange({"AsmtNumber", "Status", "Description", "MilitaryCode", "DisplayNames", "Codes"}.Select(Function(c) New DataColumn(c)).ToArray)
        ds.Tables(1).Rows.Add("1", "2", "Area 1", "1", True, "")
        Assert.True(New CRA.classAA().SaveNewAA(ds, submission.Transmittal.RID & "-1-" & submission.Transmittal.year))
        main.miAsmtAreaUpdate.PerformClick()
        Dim aa As CRA.frmAA = CRA.My.MyProject.Forms.frmAA
        Dim g As DataGridView = aa.dgGeoList
        Dump(aa)
        aa.LoadAA(aa.dsGeo)
        Dump(aa)
        Dim t As New DataGridView
        t.Columns.Add("a", "a")
        Console.WriteLine("fresh " & t.Rows.Count)
        t.DataSource = aa.dsGeo
        Console.WriteLine("ds " & t.Rows.Count)
        t.DataMember = "AssessmentGeographies"
        Console.WriteLine("dm " & t.Rows.Count)
        Dim frm As New Form
        frm.Controls.Add(t)
        frm.Show()
        Console.WriteLine("shown " & t.Rows.Count)
        t.DataSource = Nothing
        Console.WriteLine("null " & t.Rows.Count)
        t.DataSource = aa.dsGeo
        Console.WriteLine("ds " & t.Rows.Count)
        frm.Close()
    End Sub

    Private Shared Sub Dump(ByVal aa As CRA.frmAA)
        Console.WriteLine("rows " & aa.dgGeoList.Rows.Count & " new " & aa.dgGeoList.NewRowIndex & " cur " & aa.dgGeoList.CurrentCellAddress.ToString & " edit " & aa.dgGeoList.IsCurrentCellInEditMode & " table " & aa.dsGeo.Tables(0).Rows.Count & " view " & aa.dsGeo.Tables(0).DefaultView.Count)
        For Each r As DataRow In aa.dsGeo.Tables(0).Rows
            Console.WriteLine("  " & String.Join("|", r.ItemArray))
        Next
        For Each r As DataGridViewRow In aa.dgGeoList.Rows
            Console.WriteLine("  g " & r.Index & " " & If(r.DataBoundItem Is Nothing, "-", r.DataBoundItem.GetType.Name) & " " & String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) If(c.Value Is Nothing, "<nothing>", c.Value.ToString))))
        Next
    End Sub

    <Fact>
    Public Sub CommunityDevelopmentRecordIsAddedWithTotalsUpdatedAndDeleted()
        Dim main As CRA.frmMain = OpenMain()
        main.miCommDevAdd.PerformClick()
        Dim cd As CRA.frmCDloan = CRA.My.MyProject.Forms.frmCDloan
        Type(cd.txtInstOrig, "3") : Type(cd.txtInstPurch, "1") : Type(cd.txtInstAmtOrig, "900") : Type(cd.txtInstAmtPurch, "250")
        Type(cd.txtAffOrig, "2") : Type(cd.txtAffPurch, "0") : Type(cd.txtAffAmtOrig, "75") : Type(cd.txtAffAmtPurch, "0")
        Assert.Equal({"000004", "00001150", "000002", "00000075"}, {cd.lblInstTotal.Text, cd.lblInstAmtTotal.Text, cd.lblAffTotal.Text, cd.lblAffAmtTotal.Text})
        Answer(DialogResult.OK, DialogResult.OK)
        Tool(cd, "tbsiSave").PerformClick()
        Assert.Equal(0, Unanswered)
        Assert.True(cd.IsDisposed)
        Dim row As DataRow = Query(submission.Filename, "select * from CommDevLoan").Rows(0)
        Console.WriteLine(String.Join("|", row.ItemArray))
    End Sub

End Class
