Imports COMMON
Imports COMMON.classDESApp

''' <summary>
''' Options form for importing a branch data file into the loaded submission. Only loan and meta
''' data record types are imported.
''' </summary>
Public Class frmImportBranch
    Inherits COMMON.frmImport

    Dim doImRecTypes As New List(Of Integer)

    Private Sub frmImportBranch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim trans As New classTransmittal
        trans = submission.Transmittal
        Dim ridList As New List(Of String)

        txtFile.Text = strImExDir & "CRA.DAT"

        'Fill info fields
        '---Either displays the current Respondent ID (Agency Code - Year - respondent ID (Tax ID) no (leading zeros) or displays
        'No Active Submission Loaded message
        If Not trans Is Nothing Then
            lblRespID.Text = trans.RID
            ' Shows the numeric code, then the AgencyCD member name. A code with no matching
            ' member prints the number twice.
            lblAgency.Text = trans.agencyCode.ToString & " - " & CType(trans.agencyCode, classTransmittal.AgencyCD).ToString()
            lblYear.Text = trans.year
            lblName.Text = trans.institutionName
        Else
            ' With no transmittal loaded, the labels say so instead of staying blank.
            lblRespID.Text = "No Active Submission Loaded..."
            lblAgency.Text = ""
            lblYear.Text = ""
            lblName.Text = ""
        End If
    End Sub

    'Browse for SOURCE import file
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dlg As New OpenFileDialog
        Dim strFileName As String = strImExDir & "CRA.DAT"

        dlg.FileName = strFileName
        dlg.Title = "CRA File"
        dlg.AddExtension = False
        dlg.Filter = "CRA Data File (*.DAT)|*.DAT|All files (*.*)|*.*"
        ' Names of files that do not exist are accepted here. Existence is checked only when the
        ' import begins.
        dlg.ValidateNames = False
        dlg.CheckFileExists = False
        dlg.RestoreDirectory = True
        ' VB compares Nothing as an empty string, so this is a non-empty test.
        If txtFile.Text <> Nothing Then
            dlg.InitialDirectory = IO.Path.GetDirectoryName(txtFile.Text)
        Else
            dlg.InitialDirectory = strImExDir
        End If

        ' Cancelling keeps the path already in the box.
        If dlg.ShowDialog() <> DialogResult.Cancel Then txtFile.Text = dlg.FileName.ToString
        ' Runs even after Cancel. A path without an extension gets ".DAT".
        If IO.Path.GetExtension(txtFile.Text) = Nothing Then txtFile.Text = txtFile.Text & ".DAT"

    End Sub

    'Start the import based on the users choices
    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        'doImRecTypes is list with range 0-4.  0 is Transmittal, 1(unused) is tract info (data reg only), 2(unused) is property,3(used) is loan and 4 is Meta data.
        'Branch desuser is doing is only going to s(ubmit) changes for loan and meta data...
        doImRecTypes.Clear()
        doImRecTypes.Add(3)
        doImRecTypes.Add(4)

        'Pass the information to the import import status form
        frmImportStatus.setsFilePath = txtFile.Text.ToString 'source filepath
        frmImportStatus.setimportStyle = classImportCRA.ImportStyle.Overwrite 'Overwrite vs. Adds/Updates (only loans)branch import always uses Overwrite b/c expected from branch. 
        frmImportStatus.setbBranchImport = True 'Specify that this is a branch import
        frmImportStatus.setduplicateBehavior = classImportCRA.ImportDuplicateBehavior.DecideAll 'this an Overwrite import since the user will decide on differences... 
        frmImportStatus.setbAuditTrail = chkPrtAuditTrail.Checked
        frmImportStatus.doImRecTypes = doImRecTypes 'enable user to specify record types to exclude...all record types are compared look for differences in any link.

        ' A missing file keeps this form open for another choice.
        If IO.File.Exists(txtFile.Text.ToString) Then
            'save and close the current import options window
            frmImportStatus.ShowDialog()
            ' Closes after the import dialog returns, whatever its result.
            Me.Close()
        Else
            MessageBox.Show(txtFile.Text.ToString & " DOES NOT EXIST  ", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    'Close the import options window
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'close the current import options window
        Me.Close()
    End Sub

    'show the help file
    Protected Overloads Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)

        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Importing_from_Branch_Site.htm")
    End Sub

End Class
