''' <summary>
''' Find dialog of the record screens: a record number to find, the first and last record, the
''' next and previous incomplete one, and the Front Page. The program's own dialog does the
''' finding in its overrides.
''' </summary>
Public Class frmFind

    Protected Overridable Sub Find_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
    End Sub

    Protected Overridable Sub FrontPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFrontPage.Click
    End Sub

    Protected Overridable Sub FirstLoan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirstLoan.Click
    End Sub

    Protected Overridable Sub LastLoan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLastLoan.Click
    End Sub

    Protected Overridable Sub NextIncompleteLoan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextIncomplete.Click
    End Sub

    Protected Overridable Sub PrevIncompleteLoan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevIncomplete.Click
    End Sub

    Protected Overridable Sub Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    End Sub

End Class
