''' <summary>
''' Lists edit errors, one row per edit code with its message. The program's own list fills the
''' grid in its Load override.
''' </summary>
Public Class frmEditError

    ''' <summary>
    ''' When set, the edits of this transmittal sheet are listed.
    ''' </summary>
    Public TS As classTransmittal

    Protected Overridable Sub frmEditError_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Protected Overridable Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    End Sub

End Class
