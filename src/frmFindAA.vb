' Lets the user pick which assessment area frmAA should show: by typed number, first or last, or
' the next or previous incomplete area. The choice is reported through newIndex, a position in a
' number list, together with DialogResult. Find, First and Last use frmAA.AANums, while Next and
' Prev ask classAA for the submission's incomplete and full number lists, keyed by subid, and map
' the chosen number to its position in the full list. OK means newIndex holds the target, and
' Abort means frmAA was closed for the front page.
Imports COMMON

Public Class frmFindAA
    Public assessment As New classAA
    Public findAANum As Integer
    ''' <summary>
    ''' Built once, when the form is created, as RID-agencyCode-year from the current transmittal;
    ''' it keys both classAA list calls.
    ''' </summary>
    Public subid As String = classDESApp.submission.Transmittal.RID & "-" & classDESApp.submission.Transmittal.agencyCode & "-" & classDESApp.submission.Transmittal.year
    Public dsgeo As DataSet
    Public newIndex As Integer

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' An empty box closes with Cancel, while an unknown number shows the message and keeps the
        ' form open.
        If txtAANumber.Text = "" Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        Else
            ' Exact string match: if AANums holds "5", typing "05" gives -1.
            newIndex = frmAA.AANums.IndexOf(txtAANumber.Text)
            If newIndex < 0 Then
                MessageBox.Show("Requested Assessment Area, """ & txtAANumber.Text & """, cannot be found.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If

    End Sub

    Private Sub btnFrontPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrontPage.Click
        ' Closes the main area form before returning Abort.
        frmAA.Close()

        Me.DialogResult = DialogResult.Abort
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Updating_an_Assessment_Area.htm")
    End Sub

    Private Sub btnFirstAA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirstAA.Click
        If frmAA.AANums.IndexOf(frmAA.lblAANumber.Text) = 0 Then
            MessageBox.Show("First Assessment Area already displayed.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        newIndex = 0

        ' Closes with OK even when the first area is already shown, which then stays shown.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnLastAA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastAA.Click
        If frmAA.AANums.IndexOf(frmAA.lblAANumber.Text) = (frmAA.AANums.Count - 1) Then
            MessageBox.Show("Last Assessment Area already displayed.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' With an empty AANums this is -1, which FormClosing turns into Cancel.
        newIndex = frmAA.AANums.Count - 1

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnNextAA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextAA.Click
        Dim incompleteAANums As List(Of String)
        Dim allAANums As List(Of String)
        Dim incompleteAA As Integer
        Dim index As Integer


        Try
            ' findAANum is the number shown on frmAA, and CStr of it is what IndexOf matches in
            ' both lists, so entries must be in plain integer form.
            findAANum = CInt(frmAA.lblAANumber.Text)
            ' Zero marks that no target has been found yet; see the swap below.
            newIndex = 0
            incompleteAANums = assessment.GetAAIncompList(subid)
            allAANums = assessment.GetAANumberList(subid)

            ' With no incomplete areas, the message shows, the box gets the current number, and
            ' the form stays open.
            If incompleteAANums.Count = 0 Then
                MessageBox.Show("There are no incomplete assessment areas after the current assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtAANumber.Text = CStr(findAANum)
            Else
                ' When the current area is complete, take the first incomplete entry, in list
                ' order, whose number exceeds the current one.
                If incompleteAANums.IndexOf(CStr(findAANum)) = -1 Then
                    For Each incompleteAANum As String In incompleteAANums
                        If CDbl(incompleteAANum) > findAANum Then
                            newIndex = allAANums.IndexOf(incompleteAANum)
                            Exit For
                        End If
                    Next
                    ' If none exceeded it, newIndex is still 0 and the first area's number is
                    ' tested; e.g. all = 1,2,3,4, incomplete = 2, current 3: item 0 is 1 < 3, so
                    ' the message shows.
                    If CDbl(allAANums.Item(newIndex)) < findAANum Then
                        MessageBox.Show("There are no incomplete assessment areas after the current assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    ' When the current area is incomplete, step to the entry after it; e.g.
                    ' incomplete = 2,5,7 with current 5 gives 7 and its position in the full list.
                    If incompleteAANums.Count > 1 Then
                        index = incompleteAANums.IndexOf(CStr(findAANum))
                        If index < incompleteAANums.Count - 1 Then
                            incompleteAA = CInt(incompleteAANums.Item(index + 1))
                            newIndex = allAANums.IndexOf(CStr(incompleteAA))
                        Else
                            MessageBox.Show("There are no incomplete assessment areas after the current assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        MessageBox.Show("There are no incomplete assessment areas after the current assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If

                ' Any zero here, including one left when no later area was found, is replaced by
                ' frmAA.AAIndex before closing with OK.
                If newIndex = 0 Then
                    newIndex = frmAA.AAIndex
                End If

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            ' A non-numeric label or a failed list lookup is logged here, and the form stays open
            ' with its DialogResult unchanged.
            classSubmission.LogError("NextAAIncomplete Failed - " & ex.Message)
        End Try
    End Sub

    Private Sub btnPrevAA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevAA.Click
        Dim incompleteAANums As List(Of String)
        Dim allAANums As List(Of String)
        Dim incompleteAA As Integer
        Dim index As Integer

        Try
            findAANum = CInt(frmAA.lblAANumber.Text)
            ' Prev starts from frmAA.AAIndex rather than 0, so with no earlier target it closes
            ' with that index.
            newIndex = frmAA.AAIndex
            incompleteAANums = assessment.GetAAIncompList(subid)
            allAANums = assessment.GetAANumberList(subid)

            If incompleteAANums.Count = 0 Then
                MessageBox.Show("There are no incomplete assessment areas before the current assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtAANumber.Text = CStr(findAANum)
            Else
                If incompleteAANums.IndexOf(CStr(findAANum)) = -1 Then
                    ' Scans backwards for the last entry, in list order, whose number is below the
                    ' current one.
                    For index = incompleteAANums.Count - 1 To 0 Step -1
                        If CDbl(incompleteAANums.Item(index)) < findAANum Then
                            incompleteAA = CInt(incompleteAANums.Item(index))
                            newIndex = allAANums.IndexOf(CStr(incompleteAA))
                            Exit For
                        End If
                    Next
                    ' If nothing smaller was found, newIndex is still frmAA.AAIndex, and that
                    ' area's number is compared with the current one.
                    If CDbl(allAANums.Item(newIndex)) >= findAANum Then
                        MessageBox.Show("There are no incomplete assessment areas before the current assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    If incompleteAANums.Count > 1 Then
                        index = incompleteAANums.IndexOf(CStr(findAANum))
                        ' Index 0 means the current area is the first incomplete one, so there is
                        ' nothing before it.
                        If index > 0 Then
                            incompleteAA = CInt(incompleteAANums.Item(index - 1))
                            newIndex = allAANums.IndexOf(CStr(incompleteAA))
                        Else
                            MessageBox.Show("There are no incomplete assessment areas before the current assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        MessageBox.Show("There are no incomplete assessment areas before the current assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            classSubmission.LogError("PrevAAIncomplete Failed - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A negative newIndex, left by a failed lookup, turns any later close into Cancel.
    ''' </summary>
    Private Sub frmFindAA_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If newIndex < 0 Then
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub frmFindAA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtAANumber.Text = ""
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Closes with whatever DialogResult is already set, and FormClosing still applies its
        ' check.
        Me.Close()
    End Sub
End Class
