Imports System.Text.RegularExpressions
Imports COMMON

''' <summary>
''' Test helpers: a fresh data folder as the current directory (the program's paths are relative
''' to it), a made-up bank's submission, and answers for the modal boxes a job shows.
''' </summary>
Public Module TestEnv

    ''' <summary>The program's output folder, where the build puts data\template.sdf and data\CENSUS.sdf.</summary>
    Public ReadOnly ProgramDir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "bin", "Debug", "net48"))

    Private ReadOnly answers As New Queue(Of Object)
    Private WithEvents answerTimer As Timer
    Private shown As Form

    ''' <summary>
    ''' Makes a new folder with the data files and the option folders, makes it the current
    ''' directory and gives the program a new, empty submission object.
    ''' </summary>
    Public Function NewWorkFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "cra-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "data"))
        For Each f As String In {"template.sdf", "CENSUS.sdf"}
            File.Copy(Path.Combine(ProgramDir, "data", f), Path.Combine(dir, "data", f))
        Next
        For Each d As String In {strAutobackDir, strEncSubDir, strImExDir}
            Directory.CreateDirectory(Path.Combine(dir, d))
        Next
        Directory.SetCurrentDirectory(dir)
        answers.Clear()
        subChanged = False
        submission = New CRA.classSubmission
        Return dir
    End Function

    ''' <summary>
    ''' Starts a new main window as the program's default instance (the one its code reaches as
    ''' frmMain); the registry value its Load reads is seeded first by the program's stand-in.
    ''' Its Load gives the program a new, empty submission object, and once shown it opens the
    ''' Submission Manager, which <paramref name="atManager"/> answers (by default it is closed).
    ''' </summary>
    Public Function ShowMainWindow(Optional ByVal atManager As Action(Of Form) = Nothing) As CRA.frmMain
        Static seeded As Boolean
        If Not seeded Then
            Process.Start("mono", """" & Path.Combine(ProgramDir, "RegistrySeed.exe") & """").WaitForExit()
            seeded = True
        End If
        CRA.My.MyProject.Forms.frmMain = Nothing
        Dim main As CRA.frmMain = CRA.My.MyProject.Forms.frmMain
        Dim managerSeen As Boolean
        Answer(New Action(Of Form)(Sub(f As Form)
                                       managerSeen = TypeOf f Is CRA.frmSubmissionManager
                                       If atManager Is Nothing Then f.DialogResult = DialogResult.Cancel Else atManager(f)
                                   End Sub))
        main.Show()
        Pump(Function() managerSeen AndAlso Not CRA.My.MyProject.Forms.frmSubmissionManager.Visible)
        Assert.True(managerSeen)
        Return main
    End Function

    ''' <summary>Clicks a button of the answered window once its handler has returned.</summary>
    Public Function Click(ByVal name As String) As Action(Of Form)
        Return Sub(f) f.BeginInvoke(New MethodInvoker(AddressOf CType(f.Controls.Find(name, True)(0), Button).PerformClick))
    End Function

    ''' <summary>Answers the Submission Manager by opening the listed submission <paramref name="name"/>.</summary>
    Public Function OpenFromManager(ByVal name As String) As Action(Of Form)
        Return Sub(f As Form)
                   CType(f.Controls.Find("lbSubmissions", True)(0), ListBox).SelectedItem = name
                   Click("btnOpen")(f)
               End Sub
    End Function

    ''' <summary>
    ''' True when a data-entry screen's controls (its empty status strip aside) and its status label show
    ''' whole in the main window, above the header strip that covers the foot of the MDI area.
    ''' </summary>
    Public Function ShowsWhole(ByVal main As CRA.frmMain, ByVal screen As Form) As Boolean
        Dim bar As ToolStrip = CType(screen.Controls.Find("tsLT", True)(0), ToolStrip)
        Dim room As Drawing.Rectangle = main.RectangleToScreen(New Drawing.Rectangle(0, 0, main.ClientSize.Width, main.pnlInstInfo.Top))
        Return room.Contains(bar.RectangleToScreen(bar.Items("lblStatus").Bounds)) AndAlso
            screen.Controls.Cast(Of Control).Where(Function(c) c.Visible AndAlso Not TypeOf c Is StatusStrip).All(Function(c) room.Contains(c.RectangleToScreen(c.ClientRectangle)))
    End Function

    ''' <summary>
    ''' Whether a grid's row (or its cell in the column) is on screen: wholly inside the grid, with
    ''' its text drawn (dark pixels where the grid, drawn as the screen shows it, has it).
    ''' </summary>
    Public Function Drawn(ByVal g As DataGridView, ByVal r As DataGridViewRow, Optional ByVal column As Integer = -1) As Boolean
        Dim band As Drawing.Rectangle = If(column < 0, g.GetRowDisplayRectangle(r.Index, True), g.GetCellDisplayRectangle(column, r.Index, True))
        If band.Height < r.Height Then Return False
        Using shot As New Drawing.Bitmap(g.Width, g.Height)
            g.DrawToBitmap(shot, New Drawing.Rectangle(Drawing.Point.Empty, g.Size))
            Return Enumerable.Range(band.Top, band.Height).Any(Function(y) Enumerable.Range(band.Left, band.Width).Any(Function(x) shot.GetPixel(x, y).GetBrightness() < 0.5))
        End Using
    End Function

    ''' <summary>True when every control of a dialog lies whole inside it.</summary>
    Public Function Fits(ByVal dialog As Form) As Boolean
        Return dialog.Controls.Cast(Of Control).All(Function(c) dialog.ClientRectangle.Contains(c.Bounds))
    End Function

    ''' <summary>A fresh folder with the made-up bank's submission, and a new main window in which it is opened from the manager.</summary>
    Public Function OpenMain() As CRA.frmMain
        NewWorkFolder()
        Dim ts As classTransmittal = MadeUpBank()
        Assert.True(classSubmission.CreateSubmissionFile(ts))
        Assert.True(submission.AddTransmittal(ts))
        Dim main As CRA.frmMain = ShowMainWindow(OpenFromManager(ts.RID & "-1-" & ts.year))
        Assert.NotNull(submission.Transmittal)
        Return main
    End Function

    ''' <summary>The text of a PDF file, its white space collapsed; layout "-raw" keeps the order the text was written in.</summary>
    Public Function PdfText(ByVal file As String, Optional ByVal layout As String = "-layout") As String
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", layout & " """ & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return Regex.Replace(text, "\s+", " ")
    End Function

    ''' <summary>
    ''' The text of the first PDF that the CUPS PDF printer writes into the user's PDF folder from
    ''' <paramref name="since"/> on and that holds the text, white space collapsed; waits up to a minute.
    ''' </summary>
    Public Function Printed(ByVal since As Date, ByVal text As String, Optional ByVal layout As String = "-layout") As String
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim found As String = Nothing
        Pump(Function()
                 found = If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf").Where(Function(f) File.GetLastWriteTime(f) >= since).Select(Function(f) PdfText(f, layout)).FirstOrDefault(Function(t) t.Contains(text)), Nothing)
                 Return found IsNot Nothing
             End Function, 60)
        Assert.NotNull(found)
        Return found
    End Function

    ''' <summary>A complete transmittal sheet for a made-up bank.</summary>
    Public Function MadeUpBank(Optional ByVal rid As String = "0000012345") As classTransmittal
        Return New classTransmittal With {.RID = rid, .agencyCode = "1", .year = validYears.Substring(0, 4),
            .taxID = "12-3456789", .institutionName = "Made Up Savings Bank", .streetAddress = "1 Main Street",
            .city = "Annapolis", .state = "MD", .zipCode = "21401", .contactName = "Pat Jones",
            .contactPhone = "410-555-0100", .contactFax = "410-555-0101", .contactEmail = "pat@madeup.example"}
    End Function

    ''' <summary>Creates the made-up bank's submission file and opens it, as the transmittal sheet's Save does.</summary>
    Public Function OpenNewSubmission(Optional ByVal rid As String = "0000012345") As classTransmittal
        Dim ts As classTransmittal = MadeUpBank(rid)
        Assert.True(classSubmission.CreateSubmissionFile(ts))
        Assert.True(submission.AddTransmittal(ts))
        submission.Load(ts.RID & "-" & ts.agencyCode & "-" & ts.year)
        Assert.NotNull(submission.Transmittal)
        Return submission.Transmittal
    End Function

    ''' <summary>Rows of a query on a submission or census file.</summary>
    Public Function Query(ByVal file As String, ByVal sql As String) As DataTable
        Dim ds As New DataSet
        Using cn As New SqlServerCe.SqlCeConnection("Data Source=" & file & ";")
            Dim da As New SqlServerCe.SqlCeDataAdapter(sql, cn)
            da.Fill(ds)
        End Using
        Return ds.Tables(0)
    End Function

    ''' <summary>
    ''' Answers the next modal windows (message boxes and dialogs) in order: a DialogResult closes
    ''' the window with that result; an Action(Of Form) is run on it (and must close it).
    ''' </summary>
    Public Sub Answer(ByVal ParamArray results() As Object)
        For Each r As Object In results
            answers.Enqueue(r)
        Next
        If answerTimer Is Nothing Then answerTimer = New Timer With {.Interval = 150}
        answerTimer.Start()
    End Sub

    ''' <summary>Answers still waiting: a job showed fewer modal windows than the test expected.</summary>
    Public ReadOnly Property Unanswered As Integer
        Get
            Return answers.Count
        End Get
    End Property

    Private Sub answerTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answerTimer.Tick
        If answers.Count = 0 Then answerTimer.Stop() : Return
        If Application.OpenForms.Count = 0 Then Return
        ' As a user does, the window opened last is answered once it has shown, on the tick after
        ' it is seen; a window under it waits.
        Dim f As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        If Not (f.Modal AndAlso f.Visible) Then Return
        If f IsNot shown Then shown = f : Return
        Dim r As Object = answers.Dequeue()
        If TypeOf r Is DialogResult Then
            f.DialogResult = CType(r, DialogResult)
        Else
            CType(r, Action(Of Form))(f)
        End If
    End Sub

    ''' <summary>Lets queued window messages and background-worker completions run for a while.</summary>
    Public Sub Pump(Optional ByVal until As Func(Of Boolean) = Nothing, Optional ByVal seconds As Integer = 20)
        Dim stopAt As Date = Date.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until (until IsNot Nothing AndAlso until()) OrElse Date.Now > stopAt
    End Sub

End Module
