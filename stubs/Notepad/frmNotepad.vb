' Stand-in for Windows Notepad (notepad.exe): the program starts it with a file name to show its
' error log or the duplicates log of Move Loan Records. This window shows that file's text, read-only.
Public Class frmNotepad

    Private Sub frmNotepad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Like Notepad, everything after the program name is the file name, spaces included.
        Dim fileName As String = String.Join(" ", Environment.GetCommandLineArgs().Skip(1))
        If IO.File.Exists(fileName) Then
            txtFile.Text = IO.File.ReadAllText(fileName)
            Me.Text = IO.Path.GetFileName(fileName) & " - Notepad"
        End If
    End Sub

End Class
