''' <summary>
''' Submission-list maintenance: adds a submission file kept elsewhere to the data folder. OK
''' means the list of submissions changed.
''' </summary>
Public Class frmAdvancedOptions

    ''' <summary>
    ''' Fills the path box only when the dialog returns OK; the path can also be typed, so
    ''' btnOK_Click checks it again.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        If dlgFile.ShowDialog(Me) = DialogResult.OK Then txtFile.Text = dlgFile.FileName
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim source As String = txtFile.Text.Trim
        ' ToLower makes the extension check case-blind, so "X.SDF" passes; a blank or missing path
        ' fails File.Exists.
        If Not File.Exists(source) OrElse Path.GetExtension(source).ToLower <> ".sdf" Then
            MessageBox.Show("Choose an existing submission file (.sdf).", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The copy keeps its own file name, which becomes the submission's name in the data
        ' folder.
        Dim target As String = Path.Combine("data", Path.GetFileName(source))
        If File.Exists(target) AndAlso MessageBox.Show("Submission " & Path.GetFileNameWithoutExtension(source) & " is already in the list." & Environment.NewLine & _
                "Do you want to replace it?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
            Exit Sub
        End If
        Try
            ' Overwrite is allowed because any existing file was confirmed for replacement above.
            File.Copy(source, target, True)
        Catch ex As Exception
            classSubmission.LogError(Date.Now.ToShortDateString & " Adding submission file failed - " & ex.Message)
            MessageBox.Show("The submission file could not be added. See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' Only reached after a good copy; each error path exits with the form still open.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
