' Lists backup files found in classDESApp.strAutobackDir in a grid, and lets the user create,
' delete or restore a backup. Load defines the four columns of backupTable and then calls
' PopulateList. PopulateList must run after that, because it fills rows by column name.
' PopulateList rebuilds the rows from disk each time, and runs again after a new backup or a
' delete so the grid matches the directory. Each row keeps the file's full path in a hidden
' column, and both Delete and Restore use that path from the current row.
Imports COMMON
Imports System.IO

Public Class frmBackupMaintenance

    'Create a datatable to save backup details
    Private backupTable As New DataTable

    'Call to update backup list after every user control
    Private Sub PopulateList()

        ' Clear removes only the rows; the columns defined in Load are kept.
        backupTable.Clear()
        Dim fileInfo As String() = Directory.GetFiles(classDESApp.strAutobackDir)
        Dim fileString As String
        Dim resp_id_agency_year As String = ""
        Dim date_time As String = ""
        Dim type As String = ""
        Dim singleRecord As DataRow

        For Each fileString In fileInfo

            Dim fInfo As New FileInfo(fileString)

            'RegEx to only pick up file with name (RRRRRRRRRR-NN-M-YYYY-NNNNNNN.[a|m]bk) from the directory
            If System.Text.RegularExpressions.Regex.IsMatch(fInfo.Name, "^(\d{10}|\d{2}\-\d{7})\-\d{1}\-\d{4}\-(\d)+\.(a|m)bk$") Then
                ' Both id forms the pattern accepts are ten characters long, so the first 17
                ' characters are always the id, agency digit and four-digit year with their
                ' hyphens. For example, "1234567890-3-YYYY-42.mbk" gives "1234567890-3-YYYY".
                resp_id_agency_year = fInfo.Name.Substring(0, 17)
                ' The creation time is stored as text, and the DataTable converts it back into the
                ' DateTime column's type.
                date_time = CStr(fInfo.CreationTime)

                ' The pattern only admits lowercase .abk or .mbk names, so one of these two
                ' branches always sets type for each matched file.
                If fInfo.Extension = ".abk" Then
                    type = "Automatic"
                ElseIf fInfo.Extension = ".mbk" Then
                    type = "Manual"
                End If
                singleRecord = backupTable.NewRow()
                singleRecord.Item("RespID-Agency-Year") = resp_id_agency_year
                singleRecord.Item("Date / Time") = date_time
                singleRecord.Item("Type") = type
                ' The full path is kept so Delete and Restore can act on the file; it is hidden
                ' from view below.
                singleRecord.Item("File Name") = fileString
                backupTable.Rows.Add(singleRecord)
            End If

        Next

        ' With no matching files there is no current row to act on, so Restore and Delete are
        ' disabled.
        If backupTable.Rows.Count = 0 Then
            btnRestore.Enabled = False
            btnDelete.Enabled = False
        Else
            btnRestore.Enabled = True
            btnDelete.Enabled = True
        End If

        dgBackup.DataSource = backupTable
        dgBackup.Columns("File Name").Visible = False
    End Sub

    'Initial loading of list
    Private Sub frmBackupMaintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Applied to the form before the table is built and bound.
        MonoGrid.Mend(Me)
        backupTable.Columns.Add(New DataColumn("RespID-Agency-Year", GetType(String)))
        backupTable.Columns.Add(New DataColumn("Date / Time", GetType(DateTime)))
        backupTable.Columns.Add(New DataColumn("Type", GetType(String)))
        backupTable.Columns.Add(New DataColumn("File Name", GetType(String)))
        Call PopulateList()
    End Sub

    'Close the form
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        ' Shown modally, so the list is refreshed only after that dialog closes, picking up any
        ' backup file it just created.
        frmBackup.ShowDialog(Me)
        PopulateList()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim myDir As String
        myDir = Application.StartupPath
        Help.ShowHelp(Me, myDir & "\crades.chm", HelpNavigator.Topic, "crades\Backup_Maintenance.htm")
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Dim backupRespIdAgencyYear, backupTimeStamp As String
        backupRespIdAgencyYear = CStr(dgBackup.CurrentRow.Cells("RespID-Agency-Year").Value)
        ' FormattedValue gives the timestamp as the grid displays it, so the prompt shows what the
        ' user sees.
        backupTimeStamp = CStr(dgBackup.CurrentRow.Cells("Date / Time").FormattedValue)

        If MessageBox.Show("Are you sure you want to delete backup " & backupRespIdAgencyYear & ", " & backupTimeStamp & "?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            ' Failures are reported in a message; the reload below rebuilds the list from disk
            ' either way.
            Try
                'Delete the backup file from the backup directory
                File.Delete(CStr(dgBackup.CurrentRow.Cells("File Name").Value))
                MessageBox.Show("Backup File Deleted.", "M E S S A G E", MessageBoxButtons.OK)
                ' Reached only if File.Delete did not throw; the row is removed right away, even
                ' though the reload below rebuilds the list anyway.
                dgBackup.Rows.RemoveAt(dgBackup.CurrentRow.Index)
            Catch ex As Exception
                MessageBox.Show("Unable to delete the backup file: " & ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Call PopulateList()
        End If
    End Sub

    Private Sub btnRestore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRestore.Click
        'Restore the submission from the UI
        Dim backupFileDirectory, backupRespIdAgencyYear, backupTimeStamp As String
        backupFileDirectory = CStr(dgBackup.CurrentRow.Cells("File Name").Value)
        backupRespIdAgencyYear = CStr(dgBackup.CurrentRow.Cells("RespID-Agency-Year").Value)
        backupTimeStamp = CStr(dgBackup.CurrentRow.Cells("Date / Time").FormattedValue)

        Dim restoreResult As Boolean

        If MessageBox.Show("Are you sure you want to restore backup " & backupRespIdAgencyYear & ", " & backupTimeStamp & "?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            ' The hidden full path of the selected row is what gets restored; the list is not
            ' reloaded afterwards, since restoring does not add or remove backup files here.
            restoreResult = classSubmission.RestoreBackupFile(backupFileDirectory)

            If restoreResult Then
                MessageBox.Show("Backup was successfully restored.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Unable to restore the backup!", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

End Class
