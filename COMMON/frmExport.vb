''' <summary>
''' Base of the export dialogs: the current submission panel inside the export options and the
''' Begin, Cancel and Help buttons. The derived form fills the panel, adds its target and handles
''' Begin and Cancel.
''' </summary>
Public Class frmExport

    Protected Overridable Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    End Sub

End Class
