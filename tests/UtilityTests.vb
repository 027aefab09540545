Imports COMMON

''' <summary>
''' The Utilities, File and Help jobs of the main window: backup and restore, automatic
''' backup, configuration options, printer setup, the outside programs and About.
''' </summary>
Public Class UtilityTests

    ''' <summary>Runs steps on a modal window once its own modal loop is running.</summary>
    Private Shared Function Later(ByVal steps As Action(Of Form)) As Action(Of Form)
        ' BeginInvoke queues the steps on the form's own message loop, so they run only after
        ' ShowDialog has begun pumping. The Finally closes the form even when a step or an
        ' assertion throws, so the modal call still returns instead of leaving the test waiting.
        Return Sub(f As Form) f.BeginInvoke(Sub()
                                                Try
                                                    steps(f)
                                                Finally
                                                    f.Close()
                                                End Try
                                            End Sub)
    End Function

    <Fact>
    Public Sub BackupIsRestoredOverTheChangedSubmissionAndDeleted()
        Dim main As CRA.frmMain = OpenMain()
        Dim ts As classTransmittal = submission.Transmittal
        ' Each observation is appended in order, so the single comparison at the end checks both
        ' the values and the order of the steps.
        Dim seen As New List(Of String)
        Answer(Later(Sub(f As Form)
                         Dim m As CRA.frmBackupMaintenance = CType(f, CRA.frmBackupMaintenance)
                         seen.Add(m.dgBackup.Rows.Count & " backups")
                         ' The answer for the backup window is registered before the click that
                         ' opens it, so that window finds its scripted steps waiting.
                         Answer(Later(Sub(b As Form)
                                          CType(b, CRA.frmBackup).lbSubmissions.SelectedIndex = 0
                                          CType(b, CRA.frmBackup).btnBackup.PerformClick()
                                      End Sub), DialogResult.OK)
                         m.btnBackup.PerformClick()
                         seen.Add(m.dgBackup.Rows.Count & " backups")
                         ' The institution name is changed and the submission is reloaded by its
                         ' RID-1-year key, so the changed name shows it was stored. The Restore
                         ' below must bring back the original name, which the last assertion of
                         ' the test checks.
                         ts.institutionName = "Changed Name Bank"
                         submission.UpdateTransmittal(ts)
                         submission.Load(ts.RID & "-1-" & ts.year)
                         seen.Add(submission.Transmittal.institutionName)
                         ' Restore right after the new backup restores the first listed, as does Delete
                         ' right after another new backup.
                         Answer(DialogResult.Yes, DialogResult.OK)
                         m.btnRestore.PerformClick()
                         Answer(DialogResult.Yes, DialogResult.OK)
                         m.btnDelete.PerformClick()
                         seen.Add(m.dgBackup.Rows.Count & " backups")
                         ' The first backup is made at once and the second after 2000 ms, so their
                         ' names carry timestamps at least two seconds apart and appear as two
                         ' separate rows.
                         For Each pause As Integer In {0, 2000}
                             Threading.Thread.Sleep(pause)
                             Answer(Later(Sub(b As Form)
                                              CType(b, CRA.frmBackup).lbSubmissions.SelectedIndex = 0
                                              CType(b, CRA.frmBackup).btnBackup.PerformClick()
                                          End Sub), DialogResult.OK)
                             m.btnBackup.PerformClick()
                         Next
                         ' Backups two seconds apart are each listed at the time they were made (the time in their names).
                         Dim made = m.dgBackup.Rows.Cast(Of DataGridViewRow).Select(Function(r) (CDate(r.Cells("Date / Time").Value) - Date.ParseExact(Path.GetFileName(CStr(r.Cells("File Name").Value)).Substring(18, 14), "yyyyMMddHHmmss", Nothing)).TotalSeconds)
                         ' The differences must all lie between 0 and 1 second. "whole" holds when
                         ' the column is at least as wide as the first cell's preferred width, so
                         ' the date is not clipped.
                         seen.Add(m.dgBackup.Rows.Count & " made then: " & made.All(Function(d) d >= 0 AndAlso d <= 1) & ", whole: " & (m.dgBackup.Columns("Date / Time").Width >= m.dgBackup.Rows(0).Cells("Date / Time").PreferredSize.Width))
                         ' The top row's path is taken before Delete, so File.Exists afterwards
                         ' shows that the file itself is removed, not only its row.
                         Dim listed As String = CStr(m.dgBackup.Rows(0).Cells("File Name").Value)
                         Answer(DialogResult.Yes, DialogResult.OK)
                         m.btnDelete.PerformClick()
                         seen.Add(m.dgBackup.Rows.Count & " backups, " & If(File.Exists(listed), "kept", "deleted"))
                     End Sub))
        main.BackupMaintenanceToolStripMenuItem.PerformClick()
        ' Unanswered must be zero, so no scripted answer is left over.
        Assert.Equal(0, Unanswered)
        Assert.Equal({"0 backups", "1 backups", "Changed Name Bank", "0 backups", "2 made then: True, whole: True", "1 backups, deleted"}, seen.ToArray)
        Assert.Single(Directory.GetFiles(strAutobackDir))
        Assert.Equal("Made Up Savings Bank", submission.Transmittal.institutionName)
    End Sub

    <Fact>
    Public Sub ChangedSubmissionIsBackedUpOnLeavingItUnlessTurnedOff()
        Dim main As CRA.frmMain = OpenMain()
        ' strAutoBack is shared state, so it is saved here and put back in the Finally for the
        ' other tests.
        Dim kept As String = strAutoBack
        Try
            ' With "AB" and a changed submission, opening another submission first writes an .abk
            ' file named after the current submission. Cancel then answers the window that opens.
            strAutoBack = "AB"
            subChanged = True
            Answer(DialogResult.Cancel)
            main.miOpenSub.PerformClick()
            Assert.Single(Directory.GetFiles(strAutobackDir, "0000012345-1-*.abk"))
            ' With "NB", leaving a changed submission adds nothing, so the folder still holds only
            ' the one earlier file.
            strAutoBack = "NB"
            subChanged = True
            main.btnExit.PerformClick()
            Assert.Single(Directory.GetFiles(strAutobackDir))
        Finally
            strAutoBack = kept
        End Try
        Assert.Equal(0, Unanswered)
    End Sub

    ''' <summary>The menus of a branch site or of the home office.</summary>
    Private Shared Sub MenusAre(ByVal branch As Boolean, ByVal main As CRA.frmMain)
        ' The expected values follow the order of the four items. A branch site enables only the
        ' home office item, and the home office enables the other three.
        Assert.Equal({Not branch, Not branch, branch, Not branch},
                     {main.miAsmtArea.Enabled, main.miWebService.Enabled, main.miHomeOffice.Enabled, main.miImportBranch.Enabled})
        Assert.Equal(If(branch, "CRA Branch Site Data Entry System", "CRA Data Entry System"), main.Text)
    End Sub

    ''' <summary>A start of the program: the options read again, a new main window.</summary>
    Private Shared Function Restart() As CRA.frmMain
        ' The value in memory is turned over, so that only the file can give the right one.
        blnBranch = Not blnBranch
        ' LoadOptions is non-public and Shared, so it is reached through reflection and invoked
        ' with no target object.
        GetType(classDESApp).GetMethod("LoadOptions", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
        Return ShowMainWindow()
    End Function

    <Fact>
    Public Sub OptionsAreKeptAndTheMenusFollowThemAfterARestart()
        NewWorkFolder()
        ' The options file beside the program is saved here, or Nothing if it is absent. The
        ' Finally restores or deletes it, so the test leaves the file as it found it.
        Dim file As String = Path.Combine(Application.StartupPath, "options.txt")
        Dim kept() As Byte = If(IO.File.Exists(file), IO.File.ReadAllBytes(file), Nothing)
        Try
            Dim main As CRA.frmMain = ShowMainWindow()
            MenusAre(False, main)
            ' A branch site needs its ID prefix of four characters: with three the options are refused.
            Answer(Later(Sub(f As Form)
                             CType(f.Controls.Find("rbBranch", True)(0), RadioButton).Checked = True
                             CType(f.Controls.Find("txtBranchPrefix", True)(0), TextBox).Text = "BR7"
                             ' The OK answer is queued before the click, ready for the window the
                             ' refused prefix raises. blnBranch must then still be False.
                             Answer(DialogResult.OK)
                             CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
                             Assert.False(blnBranch)
                             ' The four-character prefix is accepted, and the MenusAre(True) call
                             ' after the menu click returns confirms that the branch setting took
                             ' effect.
                             CType(f.Controls.Find("txtBranchPrefix", True)(0), TextBox).Text = "BR07"
                             CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
                         End Sub))
            main.miConfigOpts.PerformClick()
            MenusAre(True, main)
            ' Restart flips blnBranch before reloading, so branch menus after it can only come
            ' from the saved options.
            main = Restart()
            MenusAre(True, main)
            Answer(Later(Sub(f As Form)
                             CType(f.Controls.Find("rbHomeOffice", True)(0), RadioButton).Checked = True
                             CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
                         End Sub))
            main.miConfigOpts.PerformClick()
            MenusAre(False, main)
            MenusAre(False, Restart())
            Assert.Equal(0, Unanswered)
        Finally
            If kept Is Nothing Then IO.File.Delete(file) Else IO.File.WriteAllBytes(file, kept)
        End Try
    End Sub

    <Fact>
    Public Sub PrinterSetupTakesAnotherPrinter()
        NewWorkFolder()
        Dim main As CRA.frmMain = ShowMainWindow()
        Dim picked As String = ""
        ' The last printer listed is picked: when it is not the default one, SetDefaultPrinter, a Windows call, is made.
        Answer(New Action(Of Form)(Sub(d As Form)
                                       ' The first control of the dialog must hold exactly one
                                       ' combo box, or Single throws.
                                       Dim printers As ComboBox = d.Controls(0).Controls.OfType(Of ComboBox).Single
                                       ' The last entry is chosen. When only one printer is
                                       ' listed, that single printer is the one picked.
                                       printers.SelectedIndex = printers.Items.Count - 1
                                       picked = CStr(printers.SelectedItem)
                                       d.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                   End Sub))
        main.miPrintSetup.PerformClick()
        ' The chosen name must reach the main window's printSetup settings.
        Assert.Equal(picked, main.printSetup.PrinterSettings.PrinterName)
    End Sub

    ''' <summary>The command line of a process started by this one, "" for any other.</summary>
    Private Shared Function ChildCommandLine(ByVal p As Process) As String
        Try
            ' In /proc/<pid>/stat, the text after the last ")" is split on spaces. The leading
            ' space gives an empty element 0, the state is element 1 and the parent ID is element
            ' 2; for " S 999 ...", element 2 is "999". Taking the last ")" keeps parentheses
            ' inside the command name from shifting the fields.
            If File.ReadAllText("/proc/" & p.Id & "/stat").Split(")"c).Last.Split(" "c)(2) = CStr(Process.GetCurrentProcess.Id) Then
                ' The arguments in cmdline are separated by NUL characters, so these become spaces
                ' and the result is trimmed before it is compared.
                Return File.ReadAllText("/proc/" & p.Id & "/cmdline").Replace(vbNullChar, " ").Trim
            End If
        Catch
        End Try
        ' A process that has exited or cannot be read lands in the Catch and also yields "".
        Return ""
    End Function

    <Theory>
    <InlineData(0, "notepad.exe /error.log")>
    <InlineData(1, "Encryption Utility.exe")>
    Public Sub UtilityStartsItsProgram(ByVal item As Integer, ByVal program As String)
        NewWorkFolder()
        Dim main As CRA.frmMain = ShowMainWindow()
        ' The program runs from its own folder, where its stand-ins for the Windows programs are.
        Dim here As String = Directory.GetCurrentDirectory
        Directory.SetCurrentDirectory(ProgramDir)
        ' The " /" is rewritten with the startup path, so with a startup path of /app the expected
        ' text becomes "notepad.exe /app/error.log".
        program = program.Replace(" /", " " & Application.StartupPath & "/")
        ' The InlineData index picks the item: 0 is the error log viewer and 1 is the encryption
        ' utility.
        Dim items() As ToolStripMenuItem = {main.ViewErrorLogToolStripMenuItem, main.EncryptionUtilityToolStripMenuItem}
        Try
            items(item).PerformClick()
        Finally
            ' The working directory is restored even if the click throws.
            Directory.SetCurrentDirectory(here)
        End Try
        Dim started As Process = Nothing
        ' Processes are polled until one started by this process has a command line ending with
        ' the expected text.
        Pump(Function()
                 started = Process.GetProcesses.FirstOrDefault(Function(p) ChildCommandLine(p).EndsWith(program))
                 Return started IsNot Nothing
             End Function, 10)
        Assert.NotNull(started)
        ' The started program is killed so that it does not outlive the test.
        started.Kill()
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsNameVersionAndPath()
        NewWorkFolder()
        Dim main As CRA.frmMain = ShowMainWindow()
        Dim shown As String = ""
        Answer(New Action(Of Form)(Sub(f As Form)
                                       Dim a As CRA.frmAbout = CType(f, CRA.frmAbout)
                                       shown = String.Join("|", a.Text, a.Version.Text, a.lblPath.Text)
                                       a.btnOK.PerformClick()
                                   End Sub))
        main.AboutCRAToolStripMenuItem.PerformClick()
        ' The expected folder is the one holding the assembly that defines frmAbout.
        Assert.Equal("About CRA|Version 2024 Release 2|" & Path.GetDirectoryName(GetType(CRA.frmAbout).Assembly.Location), shown)
    End Sub

End Class
