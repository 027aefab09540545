''' <summary>
''' Shown while the automatic backup of a changed submission is taken; closes when it is done.
''' </summary>
Public Class frmAutobackWorking

    ''' <summary>
    ''' The submission to back up, RID-agency-year.
    ''' </summary>
    Public selectFile As String

    Private Sub frmAutobackWorking_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        lblWorking.Text = "Backing up submission " & selectFile & "." & Environment.NewLine & "Please wait..."
        Me.Refresh()
        Select Case classSubmission.CreateBackupFile(selectFile, False)
            Case BackupReturn.UnknownLocation
                MessageBox.Show("The backup location " & classDESApp.strAutobackDir & Environment.NewLine & "is not valid.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case BackupReturn.Failed
                MessageBox.Show("The automatic backup of submission " & selectFile & " failed." & Environment.NewLine & _
                                "See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
        Me.Close()
    End Sub

End Class
