Imports COMMON.COMMON_DL.SQL_IO

Public Class frmImportExternal
    Inherits COMMON.frmImport
    ''' <summary>
    ''' Record-type picker dialog kept for the life of this form; its SelectedType list of type
    ''' names is filled with every type on load, edited through btnSelect and read by btnBegin.
    ''' </summary>
    Dim frmImExternal As New frmRecordType
    ''' <summary>
    ''' Class-level counter reused as the loop variable by both the load handler and btnBegin.
    ''' </summary>
    Dim i As Int32 = 0
    ''' <summary>
    ''' Numeric record-type codes, rebuilt from the picker's selection on each Begin click and
    ''' handed to frmImportStatus.
    ''' </summary>
    Dim doImRecTypes As New List(Of Integer)
    Dim exTo As Int32 = 0
    ''' <summary>
    ''' The duplicate-handling group is visible only while the Normal import style is chosen;
    ''' choosing Overwrite hides it.
    ''' </summary>
    Private Sub optNormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNormal.CheckedChanged


        grpDupeHandling.Show()
    End Sub

    Private Sub optOverwrite_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOverwrite.CheckedChanged


        grpDupeHandling.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Empties the picker's selection list before the form closes.
        frmImExternal.SelectedType.Clear()
        Me.Close()
    End Sub
    Private Sub frmImportExternal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim submission As New COMMON.classTransmittal

        ' Labels are filled from the application's active transmittal; with none loaded, the
        ' respondent label shows a placeholder and the rest are blanked.
        submission = COMMON.classDESApp.submission.Transmittal
        Dim recordTypes As New List(Of String)

        txtFile.Text = COMMON.classDESApp.strImExDir & "CRA.DAT"

        If Not submission Is Nothing Then
            lblRespID.Text = submission.RID
            ' Shows the numeric agency code followed by its AgencyCD enum name.
            lblAgency.Text = submission.agencyCode.ToString & " - " & CType((submission.agencyCode), COMMON.classTransmittal.AgencyCD).ToString

            lblYear.Text = submission.year
            lblName.Text = submission.institutionName
        Else
            lblRespID.Text = "No Active Submission Loaded..."
            lblAgency.Text = ""
            lblYear.Text = ""
            lblName.Text = ""
        End If

        ' These display names must match the Case labels in btnBegin exactly, since any name that
        ' matches none of them is mapped to -1 there.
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

        frmImExternal.RecordType = recordTypes

        ' Every type starts selected, so an import run without opening the picker covers all
        ' twelve.
        For i = 0 To recordTypes.Count - 1
            frmImExternal.SelectedType.Add(recordTypes(i).ToString)
        Next
        txtSelected.Text = "ALL RECORD TYPES SELECTED"

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Dim ofd As New OpenFileDialog

        ofd.FileName = COMMON.classDESApp.strImExDir & "CRA.DAT"
        ofd.Title = "CRA File"
        ofd.AddExtension = False
        ofd.Filter = "CRA Data File (*.DAT)|*.DAT|All files (*.*)|*.*"
        ofd.ValidateNames = False
        ofd.CheckFileExists = False
        ofd.RestoreDirectory = True
        ' An empty path box opens the dialog in the application's import/export folder; otherwise
        ' it opens in the folder of the current path.
        If txtFile.Text = vbNullString Then
            ofd.InitialDirectory = COMMON.classDESApp.strImExDir
        Else
            ofd.InitialDirectory = System.IO.Path.GetDirectoryName(txtFile.Text)
        End If

        If ofd.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            txtFile.Text = ofd.FileName.ToString
        End If

        ' A path without an extension gets ".DAT" appended, so "C:\data\CRA" becomes
        ' "C:\data\CRA.DAT"; this runs even when the dialog was cancelled.
        If System.IO.Path.GetExtension(txtFile.Text) = vbNullString Then
            txtFile.Text = txtFile.Text & ".DAT"
        End If
    End Sub

    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        ' After the base handler runs, opens the importing topic in the CRADES.chm help file
        ' beside the executable.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Importing_from_External_File.htm")
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        frmImExternal.ShowDialog()
        ' Twelve is the number of types loaded in the load handler, so a full selection shows the
        ' ALL text and anything less shows the count.
        If frmImExternal.SelectedType.Count.ToString = 12 Then
            txtSelected.Text = "ALL RECORD TYPES SELECTED"
        Else
            txtSelected.Text = frmImExternal.SelectedType.Count.ToString & " RECORD TYPE(S) SELECTED"

        End If
    End Sub

    Private Sub btnBegin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        doImRecTypes.Clear()
        Dim rectype As String
        ' Each selected name becomes a code from 2 to 13 in the same order as the load list, so
        ' "Assessment Area" gives 2 and "Credit Card" gives 8.
        For i = 0 To (frmImExternal.SelectedType.Count - 1)

            rectype = frmImExternal.SelectedType(i).ToString
            Select Case rectype
                Case "Assessment Area"
                    doImRecTypes.Add(2)
                Case "Small Business"
                    doImRecTypes.Add(3)
                Case "Small Farm"
                    doImRecTypes.Add(4)
                Case "Other Lines/Loans for Small Business"
                    doImRecTypes.Add(5)
                Case "Home Equity"
                    doImRecTypes.Add(6)
                Case "Motor Vehicle"
                    doImRecTypes.Add(7)
                Case "Credit Card"
                    doImRecTypes.Add(8)
                Case "Other Secured Consumer"
                    doImRecTypes.Add(9)
                Case "Other Unsecured Consumer"
                    doImRecTypes.Add(10)
                Case "Other Miscellaneous Loan Data"
                    doImRecTypes.Add(11)
                Case "Community Development Composite"
                    doImRecTypes.Add(12)
                Case "Consortium/Third Party Composite"
                    doImRecTypes.Add(13)
                Case Else
                    doImRecTypes.Add(-1)
            End Select
        Next
        ' All settings are pushed onto the frmImportStatus default instance before it is shown.
        frmImportStatus.setsFilePath = txtFile.Text.ToString

        ' Select Case True takes the first checked option; if none is checked, the import style is
        ' left as it was.
        Select Case True
            Case optNormal.Checked
                frmImportStatus.setimportStyle = CRA.classImportCRA.ImportStyle.Normal
            Case optOverwrite.Checked
                frmImportStatus.setimportStyle = CRA.classImportCRA.ImportStyle.Overwrite
        End Select

        frmImportStatus.setbBranchImport = False 'ALWAYS FALSE BECAUSE NOT IMPORTING FROM HMDA

        ' Duplicate behavior is set from whichever duplicate option is checked, even though the
        ' group is hidden in Overwrite mode.
        Select Case True
            Case optDecideOnLine.Checked
                frmImportStatus.setduplicateBehavior = CRA.classImportCRA.ImportDuplicateBehavior.DecideAll
            Case optReplaceAll.Checked
                frmImportStatus.setduplicateBehavior = CRA.classImportCRA.ImportDuplicateBehavior.ReplaceAll
            Case optIgnoreAll.Checked
                frmImportStatus.setduplicateBehavior = CRA.classImportCRA.ImportDuplicateBehavior.IgnoreAll
        End Select

        frmImportStatus.setbAuditTrail = chkPrtAuditTrail.Checked

        frmImportStatus.doImRecTypes = doImRecTypes
        ' The file is checked only after the settings are pushed; a missing file shows a warning
        ' and leaves this form open for another try.
        If System.IO.File.Exists(txtFile.Text.ToString) Then
            frmImportStatus.ShowDialog()
            Me.Close()
        Else
            MessageBox.Show(txtFile.Text.ToString & " DOES NOT EXIST  ", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

    End Sub

End Class
