' Sets up and runs the export of the current submission as a .DAT data file for the home office.
' Loading fills the transmittal labels, proposes a path in the strImExDir folder and fixes the
' record types to export. The user can change the path by hand or through the browse dialog. Begin
' passes the trimmed path unchanged, with no extension added, to classExportCRA.Export and closes
' the form only when that call returns True.
Imports System.IO
Imports COMMON
Public Class frmExportHome

    Inherits COMMON.frmExport

#Region " Private Variables "
    Private frmExOtherRecords As New frmRecordType
    Dim i As Integer = 0
    ''' <summary>
    ''' Record types for this export are 1, 3 and 4, and Load clears the list before refilling it.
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
    Private Sub frmExportHome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Define the export location
        Dim objTr As New COMMON.classTransmittal
        objTr = submission.Transmittal

        Dim arrItemsSel As New List(Of String)
        Dim sampleFN As String = AppendWithSeparator("C", CType(submission.ExportFilename, String).Trim, "")

        doExRecTypes.Clear()
        doExRecTypes.Add(1)
        doExRecTypes.Add(3)
        doExRecTypes.Add(4)

        txtFile.Text = classDESApp.strImExDir & sampleFN

        lblRespID.Text = objTr.RID
        lblAgency.Text = objTr.agencyCode.ToString + " - " + CType(objTr.agencyCode, classTransmittal.AgencyCD).ToString
        lblYear.Text = objTr.year
        lblName.Text = objTr.institutionName


    End Sub
    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click


        Dim diaFile As New OpenFileDialog()
        Dim objTr As New COMMON.classTransmittal
        objTr = submission.Transmittal

        ' The dialog's default name is C followed by ExportFilename, with no folder; the folder
        ' comes from InitialDirectory below.
        Dim sampleFN As String = "C" & CType(submission.ExportFilename, String).Trim

        diaFile.FileName = sampleFN
        diaFile.Title = "CRA File"
        diaFile.AddExtension = False
        diaFile.Filter = "CRA Data File (*.DAT)|*.DAT|All files (*.*)|*.*"
        diaFile.ValidateNames = False
        diaFile.CheckFileExists = False
        diaFile.RestoreDirectory = True
        If txtFile.Text <> Nothing Then
            diaFile.InitialDirectory = System.IO.Path.GetDirectoryName(txtFile.Text)
        Else
            diaFile.InitialDirectory = classDESApp.strImExDir
        End If

        If diaFile.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            txtFile.Text = diaFile.FileName.ToString
        End If
        ' This also runs after Cancel, so a path with no extension leaves the dialog ending in
        ' .DAT, e.g. D:\Out\CFILE becomes D:\Out\CFILE.DAT.
        If (System.IO.Path.GetExtension(txtFile.Text) = Nothing) Then txtFile.Text = txtFile.Text + ".DAT"

    End Sub

#End Region

#Region " Class and Overridden Base Class Methods and Functions "
    Private Sub btnBegin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBegin.Click

        ' A path typed by hand keeps whatever extension it has, or none at all, because only
        ' Browse adds .DAT, and no temp suffix is added here.
        If classExportCRA.Export(1, txtFile.Text.ToString.Trim, EXFILETYPE.CRA_HOME, doExRecTypes, Nothing, Nothing) Then
            Me.Close()
        End If


    End Sub 'btnBegin_Click

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Close and do nothing further
        Me.Close()

    End Sub
    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Exporting_to_Home_Office.htm")
    End Sub
#End Region
End Class
