''' <summary>
''' Continue opens frmExportOptions and Batch opens frmBatchEdit, each modal over this hidden form,
''' which closes once that dialog returns.
''' </summary>
Public Class frmExportSubChklst

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click

        Me.Hide()
        frmExportOptions.ShowDialog(Me)
        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatch.Click
        Me.Hide()
        frmBatchEdit.ShowDialog(Me)
        Me.Close()
    End Sub

End Class
