Imports COMMON

''' <summary>The submission's storage through the program's own classSubmission (issue 5).</summary>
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

End Class
