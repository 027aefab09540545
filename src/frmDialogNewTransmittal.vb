''' <summary>
''' Informs the user that a complete, error-free transmittal sheet is needed before a submission
''' exists, and returns OK or Cancel so the caller can decide whether to open a blank transmittal
''' screen. The help button opens the matching topic in the application's compiled help file.
''' </summary>
Public Class frmDialogNewTransmittal

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmDialogNewTransmittal_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' The text is set in Shown rather than in the designer, so it replaces whatever lblText
        ' held at design time.
        Me.lblText.Text = "A Transmittal Sheet must be completed in its entirety AND be error free to create a submission." _
        + "  Click OK to be taken to a blank transmittal screen."
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Application.StartupPath + "\CRADES.chm", HelpNavigator.Topic, "CRADES\New_Submission_Adding_a_Transmittal_Sheet.htm")

    End Sub

    Private Sub frmDialogNewTransmittal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
