''' <summary>
''' Base of the import dialogs: the current submission panel, the source file with Browse and the
''' audit trail choice inside the import options, and the Begin, Cancel and Help buttons. The
''' derived form fills them and handles Browse, Begin and Cancel.
''' </summary>
Public Class frmImport

    Protected Overridable Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    End Sub

End Class
