''' <summary>
''' Base of the import dialogs: the current submission panel, the source file with Browse and the
''' audit trail choice inside the import options, and the Begin, Cancel and Help buttons. The
''' derived form fills them and handles Browse, Begin and Cancel.
''' </summary>
Public Class frmImport

    ''' <summary>
    ''' Windows keeps a dialog that is centred on its parent inside the screen; Mono does not, and
    ''' the import dialog, centred on the smaller import options near the screen's corner, would
    ''' start above its top edge with Begin out of reach. It is moved inside the screen.
    ''' </summary>
    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        Dim area As Rectangle = Screen.FromControl(Me).WorkingArea
        Location = New Point(Math.Max(Left, area.Left), Math.Max(Top, area.Top))
        MyBase.OnShown(e)
    End Sub

    Protected Overridable Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    End Sub

End Class
