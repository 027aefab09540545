''' <summary>
''' The transmittal sheet of a submission. In add mode the first save creates the submission file
''' named RID-agency-year; after that, and in update mode, saving rewrites the sheet of the open
''' submission.
''' </summary>
Public Class frmTransmittal

    ''' <summary>
    ''' The edit-error list that Edit and Save show; the program sets its own before use.
    ''' </summary>
    Protected edits As frmEditError
    ''' <summary>
    ''' Yes when the user, closing without a stored sheet, asked for the Submission Manager.
    ''' </summary>
    Protected dlResult As DialogResult
    ''' <summary>
    ''' True once the sheet has a submission file, so saving updates it.
    ''' </summary>
    Private stored As Boolean

    Protected Overridable Sub frmTransmittal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim agencies As New DataTable
        agencies.Columns.Add("Id")
        agencies.Columns.Add("Display")
        For Each code As Integer In [Enum].GetValues(GetType(classTransmittal.AgencyCD))
            agencies.Rows.Add(code.ToString, code & " - " & CType(code, classTransmittal.AgencyCD).ToString)
        Next
        ddlAgencyCode.DataSource = agencies

        ' One sheet per submission: nothing to delete, move between, find or sort.
        For Each item As ToolStripItem In New ToolStripItem() {miDelete, ToolStripSeparator2, miPrevious, miNext, ToolStripSeparator3, miFind, miSort, _
                                                               tbsiDelete, del_prev_separator, tbsiPrev, tbsiNext, tbsiFind, tbsiSort}
            item.Visible = False
        Next

        stored = classDESApp.mode <> classDESApp.UserMode.ADDMODE AndAlso classDESApp.submission.Transmittal IsNot Nothing
        ShowTransmittal()
    End Sub

    ''' <summary>
    ''' Fills the screen from the stored sheet, or empties it for a new one. RID, agency and year
    ''' name the submission file, so they are fixed once it exists.
    ''' </summary>
    Private Sub ShowTransmittal()
        Dim ts As classTransmittal = New classTransmittal
        If stored Then ts = classDESApp.submission.Transmittal

        txtRID.Text = ts.RID
        txtYear.Text = ts.year
        txtTaxID.Text = ts.taxID
        txtInstName.Text = ts.institutionName
        txtInstAddress.Text = ts.streetAddress
        txtInstCity.Text = ts.city
        txtInstState.Text = ts.state
        txtInstZipCode.Text = ts.zipCode
        txtContactName.Text = ts.contactName
        txtContactPhone.Text = ts.contactPhone
        txtContactFax.Text = ts.contactFax
        txtContactEmail.Text = ts.contactEmail
        txtRID.ReadOnly = stored
        txtYear.ReadOnly = stored
        ddlAgencyCode.Enabled = Not stored

        If stored Then
            ddlAgencyCode.SelectedValue = ts.agencyCode
            Select Case CInt(ts.status)
                Case 1 : lblStatus.Text = "Error(s)"
                Case 2 : lblStatus.Text = "Complete"
                Case 4 : lblStatus.Text = "Exported"
                Case Else : lblStatus.Text = "Incomplete"
            End Select
        Else
            ddlAgencyCode.SelectedIndex = -1
            lblStatus.Text = "New"
        End If
        FormChanged = False
    End Sub

    Private Function ScreenTransmittal() As classTransmittal
        Dim ts As New classTransmittal
        ts.RID = txtRID.Text
        ts.agencyCode = CStr(ddlAgencyCode.SelectedValue)
        ts.year = txtYear.Text
        ts.taxID = txtTaxID.Text
        ts.institutionName = txtInstName.Text
        ts.streetAddress = txtInstAddress.Text
        ts.city = txtInstCity.Text
        ts.state = txtInstState.Text
        ts.zipCode = txtInstZipCode.Text
        ts.contactName = txtContactName.Text
        ts.contactPhone = txtContactPhone.Text
        ts.contactFax = txtContactFax.Text
        ts.contactEmail = txtContactEmail.Text
        Return ts
    End Function

    ''' <summary>
    ''' Runs the transmittal edits on ts and lists any it finds. Returns False when the edits could
    ''' not be run.
    ''' </summary>
    Private Function EditTransmittal(ByVal ts As classTransmittal, ByVal sayComplete As Boolean) As Boolean
        If Not classDESApp.submission.EditTS(ts) Then
            MessageBox.Show("The transmittal sheet could not be edited. See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If (ts.syntaxEdits & ts.validityEdits & ts.qualityEdits & ts.localEdits) <> "" Then
            If edits IsNot Nothing Then
                edits.TS = ts
                edits.ShowDialog(Me)
            End If
        ElseIf sayComplete Then
            MessageBox.Show("The transmittal sheet is complete.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Return True
    End Function

    Protected Overridable Sub RIDKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRID.KeyPress
    End Sub

    Private Sub Field_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRID.TextChanged, txtYear.TextChanged, txtTaxID.TextChanged, _
        txtInstName.TextChanged, txtInstAddress.TextChanged, txtInstCity.TextChanged, txtInstState.TextChanged, txtInstZipCode.TextChanged, _
        txtContactName.TextChanged, txtContactPhone.TextChanged, txtContactFax.TextChanged, txtContactEmail.TextChanged, ddlAgencyCode.SelectionChangeCommitted
        FormChanged = True
    End Sub

    Protected Overrides Sub Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Edit_Click(sender, e)
        EditTransmittal(ScreenTransmittal(), True)
    End Sub

    ''' <summary>
    ''' Edits the sheet, then stores it: a new submission file in add mode, an update otherwise.
    ''' A sheet with edits is stored with that status, but its file name must be valid.
    ''' </summary>
    Protected Overrides Sub Save_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Save_Click(sender, e)

        If Not FormChanged Then
            MessageBox.Show("There has been no change to the transmittal sheet.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If classDESApp.blnWarnBeforeSave AndAlso MessageBox.Show("The transmittal sheet is ready to be stored." & Environment.NewLine & "Do you wish to continue?", _
                "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.Cancel Then
            Exit Sub
        End If

        Dim ts As classTransmittal = ScreenTransmittal()
        If Not EditTransmittal(ts, False) Then Exit Sub
        If ts.RID.Length <> 10 OrElse ts.agencyCode = "" OrElse ts.year.Length <> 4 OrElse Not classDESApp.validYears.Contains(ts.year) Then
            MessageBox.Show("The transmittal sheet cannot be stored until the Respondent ID, Agency Code" & Environment.NewLine & _
                            "and Activity Year are valid.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            If stored Then
                FormSaved = classDESApp.submission.UpdateTransmittal(ts)
            ElseIf classDESApp.GetSubmissionList.Contains(ts.RID & "-" & ts.agencyCode & "-" & ts.year) Then
                MessageBox.Show("A submission for this Respondent ID, Agency Code and Activity Year already exists.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                FormSaved = classSubmission.CreateSubmissionFile(ts) AndAlso classDESApp.submission.AddTransmittal(ts)
            End If
        Catch ex As Exception
            classSubmission.LogError(Date.Now.ToShortDateString & " Transmittal save failed - " & ex.Message)
            FormSaved = False
        End Try

        If FormSaved Then
            stored = True
            classDESApp.subChanged = True
            ShowTransmittal()
            MessageBox.Show("The transmittal sheet was stored successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("The transmittal sheet could not be stored. See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Protected Overrides Sub Undo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Undo_Click(sender, e)
        If FormChanged Then
            ShowTransmittal()
        Else
            MessageBox.Show("There has been no change to the transmittal sheet.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Protected Overrides Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Close_Click(sender, e)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks before unsaved changes are lost. When no submission is open because no sheet was
    ''' stored, offers the Submission Manager through dlResult.
    ''' </summary>
    Protected Overrides Sub frmLTBase_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        MyBase.frmLTBase_FormClosing(sender, e)
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub

        If FormChanged AndAlso Not FormSaved AndAlso MessageBox.Show("The transmittal sheet has been modified, but has not been stored.  Are you sure" & Environment.NewLine & _
                "that you want to exit without storing it?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            e.Cancel = True
        ElseIf classDESApp.submission.Transmittal Is Nothing Then
            dlResult = MessageBox.Show("No transmittal sheet was stored, so no submission is open." & Environment.NewLine & _
                "Do you want to open the Submission Manager?", "M E S S A G E", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End If
    End Sub

End Class
