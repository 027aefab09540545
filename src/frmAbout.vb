Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports COMMON


Public Class frmAbout

    Private Sub aboutCRA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim ApplicationName As String


        If My.Application.Info.Title <> "" Then
            ApplicationName = My.Application.Info.Title
        Else
            'If the Info.Title is not set, then take it from the assembly name.
            ApplicationName = _
                System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' Replaces the designer caption "aboutCRA" every time the form loads.
        Me.Text = String.Format("About {0}", ApplicationName)


        ' Initialize all of the text displayed on the About Box.
        Me.Version.Text = System.String.Format(Me.Version.Text, My.Application.Info.Version.Major)
        Me.Copyright.Text = My.Application.Info.Copyright
        Me.lblPath.Text = (My.Application.Info.DirectoryPath.ToString)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click


        Me.Close()


    End Sub

    Private Sub btnSystemInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSystemInfo.Click

        Try
            ' A missing msinfo key makes OpenSubKey return Nothing, so GetValue throws and the
            ' Catch below logs it. Style 1 opens the window normal with focus.
            Shell(Registry.LocalMachine.OpenSubKey("software\microsoft\shared tools\msinfo", False).GetValue("Path"), 1)
        Catch ex As Exception
            'If errors occur make entry here for possible debugging. Can move this to a different helper class.
            classSubmission.LogError(" error in About screen - " & ex.Message)
        End Try


    End Sub

    Private Sub btnExplorer_Click(sender As System.Object, e As System.EventArgs) Handles btnExplorer.Click

        Try
            System.Diagnostics.Process.Start("explorer.exe")
        Catch ex As Exception
            ' Failures are only logged; the user sees no message.
            classSubmission.LogError(" error in About screen - " & ex.Message)
        End Try

    End Sub

    Private Sub Version_Click(sender As System.Object, e As System.EventArgs) Handles Version.Click

    End Sub
End Class
