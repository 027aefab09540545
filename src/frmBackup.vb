' Lets the user pick one stored submission and write a manual backup of it. When the form is
' shown, the list is filled from the application's submission list, and three reserved names are
' dropped from it. The Backup button stays disabled until an item is selected. A click on it hands
' the selected name to classSubmission.CreateBackupFile and reports the outcome.
Imports COMMON

Public Class frmBackup

    'Create the list of submissions available for backup
    Protected Overridable Sub frmBackup_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        Dim lst As List(Of String) = classDESApp.GetSubmissionList
        lbSubmissions.Items.Clear()

        For Each itm As String In lst
            lbSubmissions.Items.Add(itm)
            ' Each reserved name is removed right after every add, so it leaves the list whenever
            ' it has been added; removing a name that is not present does nothing.
            lbSubmissions.Items.Remove("template")
            lbSubmissions.Items.Remove("CENSUS")
            lbSubmissions.Items.Remove("SecuritiesTable")
        Next
        ' This runs after the fill, so a fresh list always starts with no usable backup action
        ' until SelectedIndexChanged sees a selection.
        btnBackup.Enabled = False

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    Private Sub lbSubmissions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSubmissions.SelectedIndexChanged
        If lbSubmissions.SelectedItem IsNot Nothing Then
            btnBackup.Enabled = True
        End If
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        Dim backupResult As BackupReturn
        Dim isManual As Boolean = True

        ' True marks the backup as manual rather than automatic.
        backupResult = classSubmission.CreateBackupFile(lbSubmissions.SelectedItem.ToString, isManual)

        Select Case backupResult
            Case BackupReturn.Successful
                MessageBox.Show("Submission backup successful.", "M E S S A G E", MessageBoxButtons.OK)

            Case BackupReturn.UnknownLocation
                ' Shown when the result is UnknownLocation, meaning classDESApp.strAutobackDir is
                ' not usable.
                MessageBox.Show("The export location" & classDESApp.strAutobackDir & Environment.NewLine & " is not valid.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Case BackupReturn.Failed
                MessageBox.Show("Error during backup. Unable to backup submission.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Select

        ' The form closes whatever the result, including result values that no Case above matches,
        ' which show no message.
        Me.Close()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim myDir As String
        myDir = Application.StartupPath
        Help.ShowHelp(Me, myDir & "\crades.chm", HelpNavigator.Topic, "crades\Backup_Button.htm")
    End Sub

End Class
