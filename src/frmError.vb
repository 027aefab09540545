''' <summary>
''' Plain OK dialog placed at a fixed offset from the main window's top-left corner: 4 pixels right
''' and 442 down.
''' </summary>
Public Class frmError

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(frmMain.Location.X + 4, frmMain.Location.Y + 442)

    End Sub
End Class
