''' <summary>
''' Base of the web submission dialog: the current submission panel, the four steps (create the
''' file, connect, transmit, close) with their status labels and bars, and Begin, Cancel and Help,
''' each calling its Overridable handler. The derived form does the work.
''' </summary>
Public Class frmExportWebService

    Protected Overridable Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
    End Sub

    Protected Overridable Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Protected Overridable Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    End Sub

End Class
