''' <summary>
''' Sort-order dialog of the loan screens: loan number, action taken date or entry order. The
''' program's own dialog stores the choice and closes in its overrides.
''' </summary>
Public Class frmSort

    Protected Overridable Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
    End Sub

    Protected Overridable Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
    End Sub

    Protected Overridable Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    End Sub

End Class
