' Copies one submission's assessment area into another. On load, both dropdowns are filled with
' the same submission list, minus three reserved names, and the source preselects the current
' transmittal's entry. Begin checks the two choices and passes them to classAA.CopyAA.
Imports COMMON

Public Class frmCopyAA
    ''' <summary>
    ''' Holds the object whose CopyAA does the actual copy for the Begin button.
    ''' </summary>
    Public assessment As New classAA

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Copy_Assessment_Area.htm")
    End Sub

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        Dim s_source As String = ddlFrom.SelectedItem
        Dim s_target As String = ddlTo.SelectedItem

        If Len(Trim(s_source)) = 0 Then
            MessageBox.Show("The source submission does not exist...", "Copy Assessment Area", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Len(Trim(s_target)) = 0 Then
            MessageBox.Show("The target submission does not exist...", "Copy Assessment Area", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Trim(s_source) = Trim(s_target) Then
            MessageBox.Show("The source and target submissions are the same", "Copy Assessment Area", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            assessment.CopyAA(s_source, s_target)
        End If

        ' Runs after either the copy or an error message, so a rejected choice still closes the
        ' form.
        Me.Close()
    End Sub

    Private Sub frmCopyAA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Key is RID, agency code and year joined by hyphens, used only to preselect the source.
        Dim s_RID As String = classDESApp.submission.Transmittal.RID & "-" & classDESApp.submission.Transmittal.agencyCode & "-" & classDESApp.submission.Transmittal.year

        Dim subNames As List(Of String) = classDESApp.GetSubmissionList()

        ddlFrom.Items.Clear() : ddlTo.Items.Clear()
        For Each sub1 As String In subNames
            ddlFrom.Items.Add(sub1)
            ddlTo.Items.Add(sub1)
        Next

        ddlFrom.Items.Remove("template") : ddlTo.Items.Remove("template")
        ddlFrom.Items.Remove("CENSUS") : ddlTo.Items.Remove("CENSUS")
        ddlFrom.Items.Remove("SecuritiesTable") : ddlTo.Items.Remove("SecuritiesTable")

        ' FindString returns the first item starting with the key, or -1, leaving no source
        ' selected.
        Dim itemIdx As Integer = ddlFrom.FindString(s_RID, 0)
        ddlFrom.SelectedIndex = itemIdx

        ddlTo.SelectedIndex = 0

    End Sub
End Class
