Imports COMMON

''' <summary>The submission's storage through the program's own classSubmission.</summary>
Public Class SubmissionTests

    <Fact>
    Public Sub TransmittalIsSavedIntoANewSubmissionFileAndLoadedBack()
        NewWorkFolder()
        Dim ts As classTransmittal = OpenNewSubmission()
        Assert.True(File.Exists(Path.Combine("data", "0000012345-1-" & ts.year & ".sdf")))
        Assert.Equal("Made Up Savings Bank", ts.institutionName)
        Assert.Equal("Pat Jones", ts.contactName)
        Assert.Equal({"0000012345-1-" & ts.year}, GetSubmissionList().ToArray)
        ' A second file for the same bank and year is refused.
        Assert.False(classSubmission.CreateSubmissionFile(MadeUpBank()))
    End Sub

    Private Shared Function Tool(ByVal f As Form, ByVal name As String) As ToolStripItem
        Return CType(f.Controls.Find("tsLT", True)(0), ToolStrip).Items(name)
    End Function

    ''' <summary>Types ts into the open transmittal sheet and presses Save, answering the boxes that follow.</summary>
    Private Shared Function SaveSheet(ByVal ts As classTransmittal, ByVal ParamArray answers() As Object) As Form
        Dim t As Form = CRA.My.MyProject.Forms.frmTransmittal
        Dim boxes() As String = {"txtRID", "txtYear", "txtTaxID", "txtInstName", "txtInstAddress", "txtInstCity", "txtInstState", "txtInstZipCode",
                                 "txtContactName", "txtContactPhone", "txtContactFax", "txtContactEmail"}
        Dim values() As String = {ts.RID, ts.year, ts.taxID, ts.institutionName, ts.streetAddress, ts.city, ts.state, ts.zipCode,
                                  ts.contactName, ts.contactPhone, ts.contactFax, ts.contactEmail}
        For i As Integer = 0 To boxes.Length - 1
            t.Controls.Find(boxes(i), True)(0).Text = values(i)
        Next
        CType(t.Controls.Find("ddlAgencyCode", True)(0), ComboBox).SelectedValue = ts.agencyCode
        Answer(answers)
        Tool(t, "tbsiSave").PerformClick()
        Return t
    End Function

    ''' <summary>
    ''' A new user's round: the program starts at the Submission Manager, whose New makes the
    ''' submission, File > Open Submission reopens it from the manager, Edit > Transmittal Update changes the contact, the
    ''' sheet is printed, and Exit takes the automatic backup.
    ''' </summary>
    <Fact>
    Public Sub SubmissionIsCreatedReopenedUpdatedPrintedAndBackedUpOnExit()
        NewWorkFolder()
        Dim bank As classTransmittal = MadeUpBank()
        Dim name As String = bank.RID & "-1-" & bank.year
        Dim atStart As String = ""
        Dim main As CRA.frmMain = ShowMainWindow(New Action(Of Form)(Sub(f)
                                                                         atStart = CType(f.Controls.Find("lbSubmissions", True)(0), ListBox).Items.Count & " listed, panel " & CRA.My.MyProject.Forms.frmMain.panelMain.Visible
                                                                         Answer(DialogResult.OK)
                                                                         Click("btnNew")(f)
                                                                     End Sub))
        Assert.Equal("0 listed, panel False", atStart)
        Tool(SaveSheet(bank, DialogResult.OK, DialogResult.OK), "tbsiClose").PerformClick()
        Assert.True(File.Exists(Path.Combine("data", name & ".sdf")))
        Assert.Equal({bank.RID, bank.institutionName}, {main.lblRIDTxt.Text, main.lblNameTxt.Text})

        Answer(New Action(Of Form)(Sub(f)
                                       CType(f.Controls.Find("lbSubmissions", True)(0), ListBox).SelectedItem = name
                                       Click("btnOpen")(f)
                                   End Sub))
        main.miOpenSub.PerformClick()
        Assert.Equal({bank.RID, bank.institutionName, "Pat Jones"}, {main.lblRIDTxt.Text, main.lblNameTxt.Text, submission.Transmittal.contactName})

        main.miUpdateTransmittal.PerformClick()
        Dim t As Form = CRA.My.MyProject.Forms.frmTransmittal
        Assert.True(ShowsWhole(main, t))
        t.Controls.Find("txtContactName", True)(0).Text = "Lee Smith"
        Answer(DialogResult.OK, DialogResult.OK)
        Tool(t, "tbsiSave").PerformClick()
        Assert.Equal("Lee Smith", Query(submission.Filename, "select ContactName from Transmittal").Rows(0)(0))
        Tool(t, "tbsiPrint").PerformClick()
        Tool(t, "tbsiClose").PerformClick()
        Assert.Equal(0, Unanswered)

        strAutoBack = "AB"
        Try
            main.btnExit.PerformClick()
        Finally
            strAutoBack = "NB"
        End Try
        Assert.True(main.IsDisposed)
        Assert.Single(Directory.GetFiles(strAutobackDir, name & "-*.abk"))
    End Sub

    ''' <summary>
    ''' File > Delete Submission asks first: No keeps the file; Yes deletes it and offers the manager,
    ''' whose Advanced options add a kept copy back to the list.
    ''' </summary>
    <Fact>
    Public Sub DeleteKeepsTheFileOnNoAndDeletesOnYesAndAdvancedAddsACopyBack()
        Dim main As CRA.frmMain = OpenMain()
        Dim file As String = submission.Filename, kept As String = Path.Combine(strImExDir, Path.GetFileName(file))
        IO.File.Copy(file, kept)
        Answer(Click("OK_Button"), DialogResult.No)
        main.miDeleteSub.PerformClick()
        Assert.True(IO.File.Exists(file))
        Assert.True(main.panelMain.Visible)

        Dim gone As Boolean, listed() As Object = Nothing
        Answer(Click("OK_Button"), DialogResult.Yes, DialogResult.OK,
               New Action(Of Form)(Sub(f)
                                       gone = Not IO.File.Exists(file) AndAlso CType(f.Controls.Find("lbSubmissions", True)(0), ListBox).Items.Count = 0
                                       Click("btnAdvanced")(f)
                                   End Sub),
               New Action(Of Form)(Sub(f)
                                       f.Controls.Find("txtFile", True)(0).Text = kept
                                       Click("btnOK")(f)
                                   End Sub),
               New Action(Of Form)(Sub(f)
                                       listed = CType(f.Controls.Find("lbSubmissions", True)(0), ListBox).Items.Cast(Of Object).ToArray
                                       f.Close()
                                   End Sub))
        main.miDeleteSub.PerformClick()
        Assert.True(gone)
        Assert.Null(submission.Transmittal)
        Assert.Equal({Path.GetFileNameWithoutExtension(file)}, listed)
        Assert.True(IO.File.Exists(file))
        ' Its message box is owned by the dialog: disposed here, not by a finalizer that fails under Mono.
        CRA.My.MyProject.Forms.frmDeleteSubmission = Nothing
    End Sub

    ''' <summary>
    ''' File > Create Submission refuses a sheet whose Respondent ID, agency or year cannot name a
    ''' submission: after its edits are listed, no file is made. Closing it then offers the manager.
    ''' </summary>
    <Theory>
    <InlineData("12345", "1", "2024")>
    <InlineData("0000054321", "", "2024")>
    <InlineData("0000054321", "1", "2026")>
    Public Sub ASheetWithABadKeyIsNotStored(ByVal rid As String, ByVal agency As String, ByVal year As String)
        NewWorkFolder()
        Dim main As CRA.frmMain = ShowMainWindow()
        Answer(DialogResult.OK)
        main.miNewSub.PerformClick()
        Dim bank As classTransmittal = MadeUpBank(rid)
        bank.agencyCode = agency
        bank.year = year
        Dim t As Form = SaveSheet(bank, DialogResult.OK, DialogResult.OK, DialogResult.OK)
        Assert.Equal(0, Unanswered)
        Assert.Empty(GetSubmissionList())
        Assert.Null(submission.Transmittal)
        Answer(DialogResult.Yes, DialogResult.No)
        Tool(t, "tbsiClose").PerformClick()
        Assert.Equal(0, Unanswered)
        Assert.True(main.panelMain.Visible)
    End Sub

End Class
