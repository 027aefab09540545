''' <summary>
''' Confirms and deletes the data file of the submission currently loaded in COMMON.classDESApp.
''' Load builds the submission key from the transmittal's RID, agency code and year, and Shown puts
''' it in the warning label. On OK a second Yes/No prompt guards the delete. Every exit path copies
''' frmMain.tempMode back into classDESApp.mode when the two differ, so the caller's mode is
''' restored however the dialog closes.
''' </summary>
Public Class frmDeleteSubmission
    Dim strRay As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If MessageBox.Show("Are you sure you want to DELETE submission " + strRay + "?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Try
                ' The path is relative, so it resolves against the process's current directory.
                ' File.Delete raises no error when the file is absent, so only locked or
                ' inaccessible files reach the Catch.
                System.IO.File.Delete("data/" + strRay + ".sdf")
            Catch ex As Exception
                Windows.Forms.MessageBox.Show("Submission " + strRay + " could not be deleted because it is being used by another process" + Environment.NewLine + "or is open by another user.", "M E S S A G E", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                COMMON.classSubmission.LogError("Error in Delete Submission - " + ex.Message)
            End Try
            If Not frmMain.tempMode = COMMON.classDESApp.mode Then COMMON.classDESApp.mode = frmMain.tempMode

            Close()
        Else
            ' Choosing No in the confirmation acts like the Cancel button.
            If Not frmMain.tempMode = COMMON.classDESApp.mode Then COMMON.classDESApp.mode = frmMain.tempMode
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        If Not frmMain.tempMode = COMMON.classDESApp.mode Then COMMON.classDESApp.mode = frmMain.tempMode
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmDeleteSubmission_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' strRay is already filled here because Load runs before Shown.
        Me.lblText.Text = Environment.NewLine + "Deleting a Transmittal Sheet will delete ALL records associated with " _
             + Environment.NewLine + "that submission." + Environment.NewLine + Environment.NewLine + "ALL RECORDS WILL BE DELETED FOR " + strRay + "."
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnHelp.Click
        Windows.Forms.Help.ShowHelp(Me, Windows.Forms.Application.StartupPath + "\CRADES.chm", Windows.Forms.HelpNavigator.Topic, "CRADES\Deleting_Submission_Deleting_a_Transmittal_Sheet.htm")

    End Sub


    Private Sub frmDeleteSubmission_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Key format is RID-agencyCode-year. For example, RID "1", agency "A" and year "2008" give
        ' "1-A-2008", so the file "data/1-A-2008.sdf" is deleted.
        strRay = COMMON.classDESApp.submission.Transmittal.RID + "-" + COMMON.classDESApp.submission.Transmittal.agencyCode + "-" + COMMON.classDESApp.submission.Transmittal.year
    End Sub
End Class
