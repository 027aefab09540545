' Sets up and runs the export of the current submission to a .ENC submission file. Loading fills
' the labels from the submission's transmittal, proposes a path in the strEncSubDir folder and
' fixes the list of record types to export. The path can be typed or picked through the browse
' dialog. Begin makes sure the path has an extension and passes it, with the record-type list, to
' classExportCRA.Export, and closes the form only when that call returns True.
Imports System.IO
Imports COMMON

Public Class frmExportCRA

    Inherits COMMON.frmExport

#Region " Private Variables "
    Private frmExOtherRecords As New frmRecordType
    Dim i As Integer = 0
    ''' <summary>
    ''' Record type numbers passed to classExportCRA.Export in the order 1, 14, 12, 13, 2; Load
    ''' clears the list before filling it, so it never holds duplicates.
    ''' </summary>
    Private doExRecTypes As List(Of Integer) = New List(Of Integer)
    Dim exTo As Integer = 0
#End Region
#Region " Form Events "


    ''' <summary>
    ''' Handles the Load event of the frmExport control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub frmExportCRA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Define the export location
        Dim objTr As New COMMON.classTransmittal
        objTr = submission.Transmittal

        Dim arrItemsSel As New List(Of String)
        Dim sampleFN As String = AppendWithSeparator("C", CType(submission.ExportFilename, String).Trim, "")

        doExRecTypes.Clear()
        doExRecTypes.Add(1)

        doExRecTypes.Add(14)
        doExRecTypes.Add(12)
        doExRecTypes.Add(13)
        doExRecTypes.Add(2)

        ' The proposed path joins strEncSubDir with a name built from ExportFilename, while Browse
        ' proposes a name from ExportEncFilename.
        txtFile.Text = classDESApp.strEncSubDir & sampleFN

        lblRespID.Text = objTr.RID
        lblAgency.Text = objTr.agencyCode.ToString + " - " + CType(objTr.agencyCode, classTransmittal.AgencyCD).ToString
        lblYear.Text = objTr.year
        lblName.Text = objTr.institutionName


    End Sub
    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click


        Dim diaFile As New OpenFileDialog()
        Dim objTr As New COMMON.classTransmittal
        objTr = submission.Transmittal

        Dim sampleFN As String = classDESApp.strEncSubDir & "C" & CType(submission.ExportEncFilename, String).Trim

        diaFile.FileName = sampleFN
        diaFile.Title = "CRA File"
        diaFile.AddExtension = False
        diaFile.Filter = "CRA Submission File (*.ENC)|*.ENC|All files (*.*)|*.*"
        diaFile.ValidateNames = False
        diaFile.CheckFileExists = False
        diaFile.RestoreDirectory = True
        ' VB treats Nothing as an empty string in this comparison, so this branch runs whenever
        ' the box holds any text, and the dialog then opens in that text's folder.
        If txtFile.Text <> Nothing Then
            diaFile.InitialDirectory = System.IO.Path.GetDirectoryName(txtFile.Text)
        Else
            diaFile.InitialDirectory = classDESApp.strEncSubDir
        End If

        If diaFile.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            txtFile.Text = diaFile.FileName.ToString
        End If
        ' This also runs after Cancel, so a typed path with no extension gains .ENC whenever the
        ' dialog closes.
        If (System.IO.Path.GetExtension(txtFile.Text) = Nothing) Then txtFile.Text = txtFile.Text + ".ENC"

    End Sub

#End Region

#Region " Class and Overridden Base Class Methods and Functions "
    Private Sub btnBegin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        Dim filename As String = ""
        filename = txtFile.Text.ToString.Trim
        ' Only a dot in the file name counts as an extension; a dot in a folder name does not.
        ' "C:\a.b\CFILE" gets ".ENC".
        If System.IO.Path.GetExtension(filename) <> Nothing Then

        Else
            filename = filename + ".ENC"
        End If

        ' Export receives the path plus the suffix temp, e.g. C:\Sub\CFILE becomes
        ' C:\Sub\CFILE.ENC and Export gets C:\Sub\CFILE.ENCtemp; if Export returns False the form
        ' stays open so the user can try again.
        If classExportCRA.Export(1, filename + "temp", EXFILETYPE.CRA_IMPORT, doExRecTypes, Nothing, Nothing) Then
            Me.Close()
        End If


    End Sub 'btnBegin_Click

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Close and do nothing further
        Me.Close()

    End Sub
    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Exporting_to_Federal_Reserve_Board_via_Diskette.htm")
    End Sub
    Private Sub btnMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMail.Click
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Where_to_mail_submission_s__.htm")
    End Sub
#End Region
End Class
