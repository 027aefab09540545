' Runs a staged web submission. After a confirmation, btnBegin makes a synchronous export call,
' and then, if the proceed flag is set, bwData writes the encrypted export to a temp file on a
' background worker. When bwData finishes cleanly, bwTransmit sends that same file through
' classWebServiceExport. Each worker's ProgressChanged handler advances the status labels,
' pictures and progress bars. Each completion handler either starts the next stage or reports the
' outcome, deletes the temp file and closes the form. exFileName, doExRecTypes and exportResult
' carry state between the stages, and a successful result also marks four tables as exported.
Imports System.IO
Imports COMMON
Imports COMMON.classWebServiceExport
Public Class frmExportWebService
    Inherits COMMON.frmExportWebService

    Dim exFileName As String = ""
    ''' <summary>
    ''' Reset to False in Load and changed only through the bToProceed setter. btnBegin reads it
    ''' right after the synchronous Export call to decide whether the background stages start.
    ''' </summary>
    Private _bToProceed As Boolean = False

    ''' <summary>
    ''' Assigned on bwTransmit's worker thread and read in its completion handler, which runs only
    ''' after DoWork has returned. It is Nothing from Load until then.
    ''' </summary>
    Private exportResult As ExportResult
    ''' <summary>
    ''' Record type codes passed to both export calls. Load clears the list before refilling it, so
    ''' a repeated Load does not add duplicate entries.
    ''' </summary>
    Dim doExRecTypes As New List(Of Integer)
    ''' <summary>
    ''' Created once with the form and shown modally only after a successful transmission.
    ''' </summary>
    Private frmExpWebServiceComplete As New frmWebServiceComplete()

    Public WriteOnly Property bToProceed As Boolean
        Set(value As Boolean)
            _bToProceed = value
        End Set
    End Property

    Private Sub frmExportWebService_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        btnBegin.Focus()
    End Sub

    Private Sub frmExportWebService_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        doExRecTypes.Clear()
        doExRecTypes.Add(1) 'TR
        doExRecTypes.Add(14) 'AA
        doExRecTypes.Add(12) 'AG
        doExRecTypes.Add(13) 'SB
        doExRecTypes.Add(2) 'LN
        btnBegin.Enabled = True
        picProcessing.Visible = False
        picTransmitting.Visible = False
        exportResult = Nothing
        ' Cleared so that a proceed value left over from an earlier run cannot start the
        ' background export.
        _bToProceed = False
        Dim trans As New classTransmittal()
        trans = classDESApp.submission.Transmittal
        Dim sTransFile As String = classDESApp.strEncSubDir & "C" & classDESApp.submission.ExportFilename.ToString.Trim
        lblStatus1.Visible = False
        lblStatus2.Visible = False
        lblStatus3.Visible = False
        lblStatus4.Visible = False
        picConnecting.Visible = False
        lblCreateData.ForeColor = Color.Gray
        lblConnecting.ForeColor = Color.Gray
        lblTransmit.ForeColor = Color.Gray
        lblClosing.ForeColor = Color.Gray
        prgCreate.Value = 0
        prgTransmit.Value = 0
        lblRespID.Text = trans.RID
        ' Shows the code both as a number and as the name of the matching AgencyCD member. For a
        ' value with no matching member, Enum.ToString returns the number, so the number appears
        ' twice.
        lblAgency.Text = trans.agencyCode.ToString & " - " & CType(CType(trans.agencyCode, Integer), classTransmittal.AgencyCD).ToString
        lblYear.Text = trans.year
        lblName.Text = trans.institutionName
    End Sub

    Protected Overrides Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MessageBox.Show("Are you sure you want to cancel?" & Environment.NewLine & Environment.NewLine &
                           "Any transmission in progress will be terminated.", "C A N C E L",
                           MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            ' CancelAsync only requests cancellation, and the form closes without waiting for
            ' either worker to stop.
            bwData.CancelAsync()
            bwTransmit.CancelAsync()
            Me.Close()
        End If
    End Sub

    Protected Overrides Sub btnHelp_Click(sender As Object, e As EventArgs)
        MyBase.btnHelp_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "Submission_via_Web.htm")
    End Sub

    Protected Overrides Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MessageBox.Show("Are you sure you are ready to transmit your submission to the Federal Reserve Board?",
                           "Q U E S T I O N", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            btnBegin.Enabled = False
            ' Builds the path from the encrypted subdirectory, then "C", then the trimmed export
            ' filename, then "temp". Every stage and DeleteExFile use this one path.
            exFileName = classDESApp.strEncSubDir & "C" & classDESApp.submission.ExportFilename.ToString.Trim & "temp"
            lblCreateData.ForeColor = Color.Black
            lblStatus1.Visible = True
            lblStatus1.ForeColor = Color.MediumBlue
            lblStatus1.Text = "In Progress"
            classExportCRA.Export(classExportCRA.ExportTarget.ExportTypeCRA,
                                  exFileName,
                                  classExportCRA.ExportMode.ExportModeEncrypted,
                                  doExRecTypes, Nothing, Nothing)
            ' Unless the flag was set True after Load, the partial file is removed and no
            ' background work starts.
            If Not _bToProceed Then
                DeleteExFile()
                Me.Close()
            Else
                bwData.RunWorkerAsync()
            End If
        Else
            If MessageBox.Show("Would you like to exit Submission via Web?", "C A N C E L", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                MessageBox.Show("Transmission canceled.")
                Me.Close()
            End If
        End If
    End Sub

    Private Sub DoWork_bwData(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwData.DoWork
        ' Passes the worker and its event args to exportProc so it can report progress and flag
        ' cancellation, which arrive in the two handlers below.
        classExportCRA.exportProc(classExportCRA.ExportTarget.ExportTypeCRA, exFileName, classExportCRA.ExportMode.ExportModeEncrypted, doExRecTypes, Nothing, Nothing, CType(sender, System.ComponentModel.BackgroundWorker), e)
    End Sub

    Private Sub ProgressChanged_bwData(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwData.ProgressChanged
        ' A negative percentage means busy. For example, -1 shows picProcessing and disables
        ' Cancel, while 0 to 100 sets the bar, hides the picture and re-enables Cancel.
        If e.ProgressPercentage >= 0 Then
            prgCreate.Value = e.ProgressPercentage
            picProcessing.Visible = False
            btnCancel.Enabled = True
            prgCreate.Value = e.ProgressPercentage
        Else
            picProcessing.Visible = True
            btnCancel.Enabled = False
        End If

    End Sub

    Private Sub RunWorkerCompleted_bwData(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwData.RunWorkerCompleted
        ' Error is checked before Cancelled. Only a clean completion falls through to start
        ' bwTransmit.
        If e.Error IsNot Nothing Then
            MessageBox.Show("A web transmission file error has occurred." & Environment.NewLine & Environment.NewLine & "Export and/or web transmission will now cancel.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DeleteExFile()
            Me.Close()
        ElseIf e.Cancelled Then
            MessageBox.Show("Web transmission canceled", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DeleteExFile()
            Me.Close()
        Else
            lblStatus1.ForeColor = Color.Green
            lblStatus1.Text = "Done"
            lblConnecting.ForeColor = Color.Black
            lblStatus2.Text = "In Progress"
            picConnecting.Visible = True
            lblStatus2.ForeColor = Color.MediumBlue
            lblStatus2.Visible = True
            ' The transmit stage starts only from here, so sending never begins before the export
            ' file has been fully written.
            bwTransmit.RunWorkerAsync()
        End If
    End Sub

    Private Sub DoWork_bwTransmit(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwTransmit.DoWork
        ' If Export throws, exportResult is not assigned here, and the completion handler takes
        ' its error branch without reading it.
        exportResult = COMMON.classWebServiceExport.Export(New classWebServiceExport, exFileName, CType(sender, System.ComponentModel.BackgroundWorker))
    End Sub

    Private Sub ProgressChanged_bwTransmit(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwTransmit.ProgressChanged
        ' 20 marks the connection step done and 100 completes every step. Any other value above 20
        ' only moves the bar: for example, 55 sets it to 55, while 10 is ignored.
        If e.ProgressPercentage = 20 Then 'connecting and sending data
            picConnecting.Visible = False
            lblStatus2.Text = "Done"
            lblStatus2.ForeColor = Color.Green
            lblTransmit.ForeColor = Color.Black
            lblStatus3.ForeColor = Color.MediumBlue
            lblStatus3.Text = "In Progress"
            lblStatus3.Visible = True
            picTransmitting.Visible = True
        ElseIf e.ProgressPercentage = 100 Then 'complete
            lblStatus3.ForeColor = Color.Green
            lblStatus3.Text = "Done"
            lblStatus3.Visible = True
            picTransmitting.Visible = False
            lblClosing.ForeColor = Color.Black
            lblStatus4.ForeColor = Color.Green
            lblStatus4.Text = "Done"
            lblStatus4.Visible = True
            prgTransmit.Value = 100
        Else
            If e.ProgressPercentage > 20 Then
                prgTransmit.Value = e.ProgressPercentage
            End If
        End If
    End Sub


    Private Sub RunWorkerCompleted_bwTransmit(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwTransmit.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            ' InStr returns the 1-based position or 0 if not found. Any "400" in the message
            ' selects the firewall and proxy text, and a result of 0 gives the generic error.
            If InStr(e.Error.Message.ToString, "400") <= 0 Then
                MessageBox.Show("A web transmission error has occurred." & Environment.NewLine & Environment.NewLine & "Export and/or web transmission will now cancel.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("The CRA Data Entry Software was not able to connect to the remote server." & Environment.NewLine & Environment.NewLine & "This problem may be related to your firewall or proxy settings." & Environment.NewLine & Environment.NewLine & "Please contact your IT department or CRA technical support for more assistance." & Environment.NewLine & Environment.NewLine & "(Error 400 - Bad Request)", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            Me.Close()
        ElseIf exportResult.success Then
            ' A result code of "203" is handled as a cancellation, so no records are marked as
            ' exported.
            If Not exportResult.code.ToString = "203" Then
                ' -- Set the appropriate internal database status to exported
                COMMON.classExport.setRecsAsEx(classDESApp.submission.Filename.ToString, "Transmittal")
                COMMON.classExport.setRecsAsEx(classDESApp.submission.Filename.ToString, "AssessmentArea")
                COMMON.classExport.setRecsAsEx(classDESApp.submission.Filename.ToString, "CommDevLoan")
                COMMON.classExport.setRecsAsEx(classDESApp.submission.Filename.ToString, "Loan")
                ' -- Display completion form that describes remaining export steps
                frmExpWebServiceComplete.DES = "CRA"
                frmExpWebServiceComplete.sResult = exportResult.message.ToString
                frmExpWebServiceComplete.ShowDialog()
                ' Set after the completion dialog closes, so the exported status is saved with the
                ' submission file.
                classDESApp.subChanged = True 'Save export status to this file

            Else
                MessageBox.Show("Web transmission canceled.", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Else
            MessageBox.Show("The remote server has reported a problem with the transmission process." & Environment.NewLine & "Please view the 'ERROR.LOG' file or contact CRA technical assistance for more information." & Environment.NewLine & Environment.NewLine & "This transmission will now cancel.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A server-side failure is logged with the server's message, and no records are marked
            ' as exported.
            classSubmission.LogError("ExportWebServiceError  [SERVER SIDE RESPONSE] - " & exportResult.message.ToString)
        End If
        'deletes temp file
        ' Reached on every branch. A failed delete is only logged and the form still closes.
        DeleteExFile()
        Me.Close()

    End Sub

    Private Sub DeleteExFile()
        Try
            ' An empty path does not exist, so calling this before btnBegin has set exFileName
            ' does nothing. Delete errors, such as a locked file, are logged instead of thrown, so
            ' callers still reach Close.
            If File.Exists(exFileName) Then
                File.Delete(exFileName)
            End If
        Catch ex As Exception
            classSubmission.LogError("ExportWebServiceForm - " & ex.Message)
        End Try
    End Sub

End Class
