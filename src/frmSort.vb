' Lets the user choose how loans in the shared submission are ordered: on load the radio buttons
' mirror classDESApp.submission.sortOrder, and OK writes the choice back and updates the sort
' caption on frmMain.
Imports COMMON

Public Class frmSort

    Protected Overrides Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.OK_Button_Click(sender, e)

        ' Any state other than the loan number or date button, including no button checked, falls
        ' to the Else branch and stores UNSORTED with the entry order caption.
        If rbtnlLoanNumber.Checked Then
            classDESApp.submission.sortOrder = classSubmission.enumLoanSortOrder.ORD_BY_LOANNO
            frmMain.lblSort.Text = "Loan Number Order"
        ElseIf rbtnlDate.Checked Then
            classDESApp.submission.sortOrder = classSubmission.enumLoanSortOrder.ORD_BY_ACTION_DATE
            frmMain.lblSort.Text = "Action Taken Date Order"
        Else
            classDESApp.submission.sortOrder = classSubmission.enumLoanSortOrder.UNSORTED
            frmMain.lblSort.Text = "Entry Order"
        End If

        ' The caller can tell from DialogResult whether the sort order was written or left
        ' unchanged.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Protected Overrides Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Cancel_Button_Click(sender, e)

        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmSort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set curent sort option
        Select Case classDESApp.submission.sortOrder
            ' A sortOrder value not matched below leaves every button unchecked, so pressing OK
            ' then stores UNSORTED.
            Case classSubmission.enumLoanSortOrder.ORD_BY_ACTION_DATE
                rbtnlDate.Checked = True
            Case classSubmission.enumLoanSortOrder.UNSORTED
                rbtnlEntryOrder.Checked = True
            Case classSubmission.enumLoanSortOrder.ORD_BY_LOANNO
                rbtnlLoanNumber.Checked = True
        End Select

    End Sub

    Protected Overrides Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)

        ' The help file is looked up in the executable's folder and opens at the sort topic.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Sort_Icon.htm")

    End Sub
End Class
