''' <summary>
''' Edits the options of classDESApp and stores them: branch site or home office, the branch ID
''' prefix, the automatic backup and its folder, the export/import folders, and the data-entry
''' choices.
''' </summary>
Public Class frmConfigOptions

    ''' <summary>
    ''' Copies the current options into the controls; automatic backup shows as on for any
    ''' strAutoBack value other than "NB".
    ''' </summary>
    Private Sub frmConfigOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rbBranch.Checked = classDESApp.blnBranch
        rbHomeOffice.Checked = Not classDESApp.blnBranch
        txtBranchPrefix.Text = classDESApp.strBranchPrefix
        chkAutoBack.Checked = classDESApp.strAutoBack <> "NB"
        txtAutobackDir.Text = classDESApp.strAutobackDir
        txtImExDir.Text = classDESApp.strImExDir
        txtEncSubDir.Text = classDESApp.strEncSubDir
        chkWarnBeforeSave.Checked = classDESApp.blnWarnBeforeSave
        chkEditBeforeSave.Checked = classDESApp.blnEditBeforeSave
        chkSaveIncomplete.Checked = classDESApp.blnSaveIncomplete
        chkDispLocNames.Checked = classDESApp.blnDispLocNames
        chkAutoTab.Checked = classDESApp.blnAutoTab
        ' Set here as well because CheckedChanged fires only when the loaded value differs from
        ' the designer's.
        txtBranchPrefix.Enabled = rbBranch.Checked
    End Sub

    Private Sub rbBranch_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBranch.CheckedChanged
        txtBranchPrefix.Enabled = rbBranch.Checked
    End Sub

    Private Sub btnFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAutobackDir.Click, btnImExDir.Click, btnEncSubDir.Click
        ' One handler serves all three Browse buttons; the sender picks the text box, and any
        ' sender other than the first two maps to txtEncSubDir.
        Dim txt As TextBox = If(sender Is btnAutobackDir, txtAutobackDir, If(sender Is btnImExDir, txtImExDir, txtEncSubDir))
        ' An empty box starts the dialog at the full path of the current folder.
        dlgFolder.SelectedPath = Path.GetFullPath(If(txt.Text = "", ".", txt.Text))
        If dlgFolder.ShowDialog(Me) = DialogResult.OK Then txt.Text = dlgFolder.SelectedPath
    End Sub

    ''' <summary>
    ''' The export and import folders are joined straight to file names, so they end with a
    ''' separator.
    ''' </summary>
    Private Shared Function FolderWithSeparator(ByVal folder As String) As String
        ' A trailing backslash also counts, so under Mono, where the separator is "/", "C:\out\"
        ' is left alone; "exports" becomes "exports/" there and "exports\" on Windows, and ""
        ' stays "".
        If folder = "" OrElse folder.EndsWith(Path.DirectorySeparatorChar) OrElse folder.EndsWith("\") Then Return folder
        Return folder & Path.DirectorySeparatorChar
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The four-character rule applies to the trimmed prefix and only to branch sites.
        If rbBranch.Checked And txtBranchPrefix.Text.Trim.Length <> 4 Then
            MessageBox.Show("A branch site needs a branch ID prefix of four characters.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Each non-empty folder is created if absent; the first failure stops before any option
        ' changes, so the options are set all together or not at all.
        For Each folder As String In New String() {txtAutobackDir.Text, txtImExDir.Text, txtEncSubDir.Text}
            Try
                If folder <> "" Then Directory.CreateDirectory(folder)
            Catch ex As Exception
                MessageBox.Show("The folder " & folder & " is not valid.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        Next

        classDESApp.blnBranch = rbBranch.Checked
        classDESApp.strBranchPrefix = txtBranchPrefix.Text.Trim
        ' Stored as the codes "AB" or "NB", the same codes the Load handler reads.
        classDESApp.strAutoBack = If(chkAutoBack.Checked, "AB", "NB")
        ' The backup folder is stored as typed; only the export and import folders get a trailing
        ' separator.
        classDESApp.strAutobackDir = txtAutobackDir.Text
        classDESApp.strImExDir = FolderWithSeparator(txtImExDir.Text)
        classDESApp.strEncSubDir = FolderWithSeparator(txtEncSubDir.Text)
        classDESApp.blnWarnBeforeSave = chkWarnBeforeSave.Checked
        classDESApp.blnEditBeforeSave = chkEditBeforeSave.Checked
        classDESApp.blnSaveIncomplete = chkSaveIncomplete.Checked
        classDESApp.blnDispLocNames = chkDispLocNames.Checked
        classDESApp.blnAutoTab = chkAutoTab.Checked
        ' A failed save is logged, but the new options stay in effect and the form still closes
        ' with OK.
        Try
            classDESApp.SaveOptions()
        Catch ex As Exception
            classSubmission.LogError(Date.Now.ToShortDateString & " Saving options failed - " & ex.Message)
            MessageBox.Show("The options apply now, but could not be stored for the next start." & Environment.NewLine & _
                            "See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
