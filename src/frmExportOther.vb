Imports COMMON
''' <summary>
''' Dialog for an export for other purposes: the transmittal and the chosen record types, fixed
''' width or delimited with the given field separator and text delimiter, to the path in txtFile.
''' </summary>
Public Class frmExportOther

    Inherits COMMON.frmExport

#Region " Private Variables "
    ''' <summary>
    ''' One record-type dialog lives as long as this form, so a selection made through
    ''' btnSelect_Click carries over to later selections and to btnBegin_Click, which reads its
    ''' SelectedType.
    ''' </summary>
    Private frmExOtherRecords As New frmRecordType
    Private recordTypes As New List(Of String)
    ''' <summary>
    ''' Record type codes passed to the export. btnBegin_Click clears and rebuilds this list on each
    ''' run, so earlier runs leave nothing behind.
    ''' </summary>
    Private doExRecTypes As List(Of Integer) = New List(Of Integer)
#End Region
#Region " Form Events "

    Private Sub frmExportOther_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim objTr As New COMMON.classTransmittal
        objTr = submission.Transmittal

        ' The default target is the import/export directory followed by the name
        ' AppendWithSeparator builds from "C" and the trimmed export file name of the submission.
        txtFile.Text = classDESApp.strImExDir & AppendWithSeparator("C", CType(submission.ExportFilename, String).Trim, "")

        lblRespID.Text = objTr.RID
        ' Shows the numeric agency code, then the name of the matching classTransmittal.AgencyCD
        ' member.
        lblAgency.Text = objTr.agencyCode.ToString + " - " + CType(objTr.agencyCode, classTransmittal.AgencyCD).ToString
        lblYear.Text = objTr.year
        lblName.Text = objTr.institutionName

        ' Listed in the order of their record type codes, 2 to 13.
        recordTypes.Clear()
        recordTypes.Add("Assessment Area")
        recordTypes.Add("Small Business")
        recordTypes.Add("Small Farm")
        recordTypes.Add("Other Lines/Loans for Small Business")
        recordTypes.Add("Home Equity")
        recordTypes.Add("Motor Vehicle")
        recordTypes.Add("Credit Card")
        recordTypes.Add("Other Secured Consumer")
        recordTypes.Add("Other Unsecured Consumer")
        recordTypes.Add("Other Miscellaneous Loan Data")
        recordTypes.Add("Community Development Composite")
        recordTypes.Add("Consortium/Third Party Composite")
        frmExOtherRecords.RecordType = recordTypes

        ' Every type starts selected.
        frmExOtherRecords.SelectedType.Clear()
        frmExOtherRecords.SelectedType.AddRange(recordTypes)
        txtSelected.Text = "ALL RECORD TYPES SELECTED"

    End Sub

    Private Sub optDelimited_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDelimited.CheckedChanged
        txtFldSep.Enabled = optDelimited.Checked
        txtTxtDelim.Enabled = optDelimited.Checked
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        frmExOtherRecords.ShowDialog()
        ' A full selection shows the "all" text; otherwise the count is shown, so choosing 3 of
        ' the 12 types gives "3 RECORD TYPE(S) SELECTED".
        If frmExOtherRecords.SelectedType.Count = recordTypes.Count Then
            txtSelected.Text = "ALL RECORD TYPES SELECTED"
        Else
            txtSelected.Text = frmExOtherRecords.SelectedType.Count.ToString & " RECORD TYPE(S) SELECTED"
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Dim diaFile As New OpenFileDialog()

        diaFile.FileName = "C" & CType(submission.ExportFilename, String).Trim
        diaFile.Title = "CRA File"
        diaFile.AddExtension = False
        diaFile.Filter = "CRA Data File (*.DAT)|*.DAT|Text File (*.TXT)|*.TXT|All files (*.*)|*.*"
        diaFile.ValidateNames = False
        diaFile.CheckFileExists = False
        diaFile.RestoreDirectory = True
        ' In Visual Basic, comparing a string with Nothing treats Nothing as an empty string, so
        ' an empty box falls back to the import/export directory.
        If txtFile.Text <> Nothing Then
            diaFile.InitialDirectory = System.IO.Path.GetDirectoryName(txtFile.Text)
        Else
            diaFile.InitialDirectory = classDESApp.strImExDir
        End If

        ' Any result other than Cancel takes the chosen name; Cancel leaves the current path in
        ' place.
        If diaFile.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            txtFile.Text = diaFile.FileName.ToString
        End If
        ' This also runs after Cancel. A path without an extension gets ".DAT", so "C:\out\CRA1"
        ' becomes "C:\out\CRA1.DAT".
        If (System.IO.Path.GetExtension(txtFile.Text) = Nothing) Then txtFile.Text = txtFile.Text + ".DAT"

    End Sub

#End Region

#Region " Class and Overridden Base Class Methods and Functions "
    Private Sub btnBegin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBegin.Click

        ' The transmittal always leads, then the chosen types by their codes.
        doExRecTypes.Clear()
        doExRecTypes.Add(1)
        For Each item As String In frmExOtherRecords.SelectedType
            ' A name's position in recordTypes, plus 2, gives its code: "Assessment Area" at 0
            ' becomes 2, and "Consortium/Third Party Composite" at 11 becomes 13.
            doExRecTypes.Add(recordTypes.IndexOf(item) + 2)
        Next

        ' ExTo 2 writes the delimited records; 1 the fixed-width ones.
        If classExportCRA.Export(If(optDelimited.Checked, 2, 1), txtFile.Text.ToString.Trim, 3, doExRecTypes, txtFldSep.Text, txtTxtDelim.Text) Then
            ' The form closes only when Export reports success, so after a failure the user can
            ' change the settings and try again.
            Me.Close()
        End If

    End Sub 'btnBegin_Click

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Close and do nothing further
        Me.Close()

    End Sub
    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        ' The base handler runs first. Then the exporting topic opens from CRADES.chm in the
        ' program's startup folder.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Exporting_for_Other_Purposes.htm")
    End Sub
#End Region
End Class
