' Runs an export on a background worker while showing its progress, then reports the outcome.
' Callers set the write-only properties first, because the Load handler starts the worker at once
' and the worker passes those fields to classExportCRA.exportProc. Progress events drive the bar,
' the labels and the Cancel button, and a negative value stands for a phase with no percentage. On
' completion the form shows an error or cancel message, or on success may open an encryption
' dialog, delete the export file for some types and offer to open its folder.
Imports System.ComponentModel
Imports System.IO

Public Class frmExportStatus

    Private iExTo As Integer = -1
    Private sFilePath As String = ""
    Private iExType As Integer = -1
    Private sFldSep As String = ""
    Private sTxtDelim As String = ""
    Private liDoExRecTypes As List(Of Integer) = Nothing
    ''' <summary>
    ''' Created with the form but shown only after a successful export whose type is not 3 or 4.
    ''' </summary>
    Private frmEnInProc As New COMMON.frmEncryptInProc

    Public WriteOnly Property setiExTo() As Integer
        Set(ByVal value As Integer)
            iExTo = value
        End Set
    End Property
    Public WriteOnly Property setsFilePath() As String
        Set(ByVal value As String)
            sFilePath = value
        End Set
    End Property
    Public WriteOnly Property setiExType() As Integer
        Set(ByVal value As Integer)
            iExType = value
        End Set
    End Property
    Public WriteOnly Property setsFldSep() As String
        Set(ByVal value As String)
            sFldSep = value
        End Set
    End Property
    Public WriteOnly Property setsTxtDelim() As String
        Set(ByVal value As String)
            sTxtDelim = value
        End Set
    End Property
    Public WriteOnly Property setliDoExRecTypes() As List(Of Integer)
        Set(ByVal value As List(Of Integer))
            liDoExRecTypes = value
        End Set
    End Property

    Private Sub bw1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw1.DoWork
        ' Runs on the worker thread, so it must not touch the form's controls; bw1 and e are
        ' handed on together with the settings.
        classExportCRA.exportProc(iExTo, sFilePath, iExType, liDoExRecTypes, sFldSep, sTxtDelim, bw1, e)
    End Sub

    Private Sub frmExportStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblTxtPctC.Text = "Percent Complete"
        prgExport.ForeColor = Color.DarkRed
        prgExport.Value = 0
        lblPctC.Text = 0

        btnCancel.Enabled = True
        picProcessing.Visible = False

        ' Starts the export as soon as the form loads, so every setter must already have been
        ' called by then.
        bw1.RunWorkerAsync()

    End Sub

    Private Sub backgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw1.ProgressChanged
        ' A negative value switches to an indeterminate display: the processing image is shown,
        ' Cancel is disabled and the percentage is blanked.
        If e.ProgressPercentage >= 0 Then
            picProcessing.Visible = False
            btnCancel.Enabled = True
            lblTxtPctC.Text = "Percent Complete"
            prgExport.Value = e.ProgressPercentage
            lblPctC.Text = e.ProgressPercentage
        Else
            picProcessing.Visible = True
            btnCancel.Enabled = False
            lblTxtPctC.Text = "Processing..."
            lblPctC.Text = ""
        End If

        ' Tested on the label text, so a report of 100 sets the label to "100" above and then
        ' lands here, where Cancel is disabled and the bar turns green while the worker finishes.
        If lblPctC.Text = "100" Then
            btnCancel.Enabled = False
            prgExport.ForeColor = Color.DarkGreen
            lblPctC.Text = ""
            lblTxtPctC.Text = "Please Wait..."
        End If
    End Sub

    Private Sub backgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw1.RunWorkerCompleted

        ' Built before any deletion, so the folder name can still be read after the file at
        ' sFilePath is removed.
        Dim fiPath As New FileInfo(sFilePath)


        If Not (e.Error Is Nothing) Then

            Me.Close()
            MessageBox.Show("An export error has occurred." & System.Environment.NewLine & "Please contact Technical Support for assistance." & System.Environment.NewLine & System.Environment.NewLine & "Export will now Terminate.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)

        ElseIf e.Cancelled Then

            Me.Close()
            MessageBox.Show("Export Canceled")

        Else

            Me.Close()
            lblTxtPctC.Text = "C O M P L E T E"
            Me.Close()

            ' Types 3 and 4 skip the encryption dialog; type 1, for example, shows the dialog and
            ' then has its file deleted below.
            If Not (iExType = 3 Or iExType = 4) Then
                frmEnInProc.SetiExType = iExType
                frmEnInProc.DES = "CRA"
                frmEnInProc.SetsFilePath = sFilePath
                frmEnInProc.ShowDialog()
            End If

            If iExType = 1 Or iExType = 2 Then
                ' A failed delete reports the error and returns before the success prompt.
                Try
                    If IO.File.Exists(sFilePath) Then IO.File.Delete(sFilePath)
                Catch ex As Exception
                    MessageBox.Show("The export file could not be removed:" & System.Environment.NewLine & sFilePath & System.Environment.NewLine & System.Environment.NewLine & ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End If

            If MessageBox.Show("Export Completed Successfully!" & System.Environment.NewLine & System.Environment.NewLine & "Navigate to Export Directory?", "S U C C E S S !", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Process.Start("explorer.exe", fiPath.DirectoryName.ToString)
            End If

        End If

    End Sub

    Private Sub cancelAsyncButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Only requests cancellation; the result comes back through RunWorkerCompleted, where
        ' e.Cancelled selects the cancel message.
        bw1.CancelAsync()
        btnCancel.Enabled = False
    End Sub


End Class
