''' <summary>
''' Lists the submissions in the data folder and opens, creates, deletes or imports one. The
''' program's own manager loads the chosen submission; deleting is done here.
''' </summary>
Public Class frmSubmissionManager

    Protected Overridable Sub frmSubmissionManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbSubmissions.Items.Clear()
        lbSubmissions.Items.AddRange(classDESApp.GetSubmissionList.ToArray)
        btnOpen.Enabled = False
        btnDelete.Enabled = False
        lblSelectedInstName.Text = ""
    End Sub

    Protected Overridable Sub frmSubmissionManager_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        lbSubmissions.Focus()
    End Sub

    ''' <summary>
    ''' Shows the institution name stored in the chosen submission.
    ''' </summary>
    Private Sub lbSubmissions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbSubmissions.SelectedIndexChanged
        btnOpen.Enabled = lbSubmissions.SelectedItem IsNot Nothing
        btnDelete.Enabled = btnOpen.Enabled
        lblSelectedInstName.Text = ""
        If Not btnOpen.Enabled Then Exit Sub

        Dim cn As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & Path.Combine("data", lbSubmissions.SelectedItem.ToString & ".sdf") & ";Max Database Size = 4000;")
        Try
            cn.Open()
            Dim cmd As System.Data.SqlServerCe.SqlCeCommand = cn.CreateCommand
            cmd.CommandText = "select RespName from Transmittal"
            lblSelectedInstName.Text = Convert.ToString(cmd.ExecuteScalar)
        Catch ex As Exception
            classSubmission.LogError(Date.Now.ToShortDateString & " Submission Manager could not read " & lbSubmissions.SelectedItem.ToString & " - " & ex.Message)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Called once the submission is loaded: the manager closes.
    ''' </summary>
    Protected Overridable Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' A new submission starts with a new transmittal sheet, so nothing stays open.
    ''' </summary>
    Protected Overridable Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        classDESApp.submission.UnloadSubmission()
        classDESApp.mode = classDESApp.UserMode.ADDMODE
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim name As String = lbSubmissions.SelectedItem.ToString
        If MessageBox.Show("Are you sure you want to DELETE submission " & name & "?" & Environment.NewLine & _
                           "ALL records of this submission will be deleted.", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
            Exit Sub
        End If

        Dim ts As classTransmittal = classDESApp.submission.Transmittal
        If ts IsNot Nothing AndAlso ts.RID & "-" & ts.agencyCode & "-" & ts.year = name Then
            classDESApp.submission.UnloadSubmission()
            classDESApp.subChanged = False
        End If
        Try
            File.Delete(Path.Combine("data", name & ".sdf"))
        Catch ex As Exception
            MessageBox.Show("Submission " & name & " could not be deleted because it is being used by another process" & Environment.NewLine & _
                            "or is open by another user.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Error)
            classSubmission.LogError("Error in Delete Submission - " & ex.Message)
        End Try
        frmSubmissionManager_Load(sender, e)
    End Sub

    Protected Overridable Sub btnImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImport.Click
    End Sub

    Protected Overridable Sub btnAdvanced_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdvanced.Click
    End Sub

    Protected Overridable Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
    End Sub

    ''' <summary>
    ''' A Close from a dialog above the manager (the import started here closes it once the
    ''' submission is made) is ignored by Mono, which has disabled the manager under that dialog;
    ''' Windows carries it out. The result Cancel closes the manager then, and its ShowDialog
    ''' returns once the dialogs above it have. Windows keeps the manager enabled, so this is
    ''' Mono's case only.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = &H10 AndAlso Modal AndAlso Not Enabled Then DialogResult = DialogResult.Cancel
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Exit leaves the program. That waits until this dialog has returned to its caller, since
    ''' Mono ends only the innermost message loop on exit.
    ''' </summary>
    Protected Overridable Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.DialogResult = DialogResult.Cancel
        Dim exitTimer As New Timer With {.Interval = 100}
        AddHandler exitTimer.Tick, Sub()
                                       If Me.Modal Then Return
                                       exitTimer.Dispose()
                                       Application.Exit()
                                   End Sub
        exitTimer.Start()
    End Sub

End Class
