' Sets up and runs the export of the current submission for sending by e-mail. Loading fills the
' transmittal labels, fixes the record types to export and writes a notice that names the file to
' be created, so the user does not choose a path. Begin builds the output path in strEncSubDir
' from ExportFilename, adds the suffix temp and calls classExportCRA.Export, closing the form only
' when that call returns True.
Imports System.IO
Imports COMMON
Public Class frmExportInternet

    Inherits COMMON.frmExport

#Region " Private Variables "

    Private doExRecTypes As List(Of Integer) = New List(Of Integer)
#End Region
#Region " Form Events "


    ''' <summary>
    ''' Handles the Load event of the Form control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub frmExportInternet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objTr As New COMMON.classTransmittal
        objTr = submission.Transmittal
        Dim expFile As String = classDESApp.strEncSubDir & "C" & CType(submission.ExportEncFilename, String).Trim
        ' Because this is declared as Object, each += below joins strings through late binding,
        ' starting from an empty string.
        Dim tempStr As Object = ""
        doExRecTypes.Clear()
        doExRecTypes.Add(1)
        doExRecTypes.Add(14)
        doExRecTypes.Add(12)
        doExRecTypes.Add(13)
        doExRecTypes.Add(2)
        lblRespID.Text = objTr.RID
        lblAgency.Text = objTr.agencyCode.ToString + " - " + CType(objTr.agencyCode, classTransmittal.AgencyCD).ToString
        lblYear.Text = objTr.year
        lblName.Text = objTr.institutionName

        tempStr += "The name of the submission file that will be created is:" & Environment.NewLine & Environment.NewLine
        tempStr += expFile.ToString & Environment.NewLine & Environment.NewLine
        tempStr += "NOTE: Attach ONLY the encrypted file to an e-mail message." & Environment.NewLine

        txtExportLoc.Text = tempStr
        ' This puts the caret at the start with nothing selected, so the notice is not shown
        ' highlighted.
        txtExportLoc.Select(0, 0)
    End Sub

#End Region

#Region " Class and Overridden Base Class Methods "
    Private Sub btnBegin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBegin.Click

        ' The notice shown on load names a file built from ExportEncFilename, while the path
        ' passed to Export is built from ExportFilename plus temp.
        Dim expFile As String = classDESApp.strEncSubDir & "C" & CType(submission.ExportFilename, String).Trim

        If classExportCRA.Export(1, expFile + "temp", EXFILETYPE.CRA_INTERNET, doExRecTypes, Nothing, Nothing) Then
            Me.Close()
        End If
    End Sub 'btnBegin_Click


    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Close and do nothing further
        Me.Close()

    End Sub
    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Exporting_to_the_Federal_Reserve_Board_via_Internet_e_mail.htm")
    End Sub
#End Region
End Class
