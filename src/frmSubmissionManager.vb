' Specializes the shared submission manager form by overriding its button and lifecycle handlers;
' most overrides call the base handler and then adjust the main form. Opening a submission loads
' it through classDESApp and, on success, fills the main form's institution labels and shows its
' data entry panels. Showing the manager reverses this, hiding those panels, blanking the labels
' and making the main form an MDI container again.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports COMMON

Public Class frmSubmissionManager
    Inherits COMMON.frmSubmissionManager

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Protected Overrides Sub btnOpen_Click(sender As Object, e As EventArgs)
        'Try to open the selected submission 
        classDESApp.submission.Load(CType(lbSubmissions.SelectedItem, String))

        ' A Transmittal still Nothing after Load is treated as a failed load.
        If classDESApp.submission.Transmittal Is Nothing Then
            Me.Cursor = Cursors.Default
            MessageBox.Show("The DES was unable to load this submission. See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK)
            ' Leaving here skips the base open handler, so it runs only after a successful load.
            Exit Sub
        Else
            'Show the submission information
            classDESApp.subChanged = False

            frmMain.lblAgencyTxt.Text = classDESApp.submission.Transmittal.agencyCode
            frmMain.lblNameTxt.Text = classDESApp.submission.Transmittal.institutionName
            frmMain.lblRIDTxt.Text = classDESApp.submission.Transmittal.RID
            frmMain.lblYearTxt.Text = classDESApp.submission.Transmittal.year

            frmMain.panelMain.Visible = True
            ' The main form stops being an MDI container while its data entry panel is visible;
            ' the Shown handler turns it back on.
            frmMain.IsMdiContainer = False
            frmMain.pnlInstInfo.Visible = True

            frmMain.optAdd.Checked = True
        End If


        MyBase.btnOpen_Click(sender, e)
    End Sub

    Protected Overrides Sub btnNew_Click(sender As Object, e As EventArgs)
        ' The base new handler and the transmittal form run only when the dialog returns OK.
        If frmDialogNewTransmittal.ShowDialog() = DialogResult.OK Then

            MyBase.btnNew_Click(sender, e)

            frmTransmittal.Show()
        End If
    End Sub

    Protected Overrides Sub frmSubmissionManager_Shown(sender As Object, e As EventArgs)
        MyBase.frmSubmissionManager_Shown(sender, e)

        'Hide the data entry panel (designed to be MDI with the main menu) 
        frmMain.IsMdiContainer = True
        frmMain.panelMain.Visible = False
        frmMain.pnlInstInfo.Visible = False

        'reset the info text fields
        frmMain.lblRIDTxt.Text = ""
        frmMain.lblYearTxt.Text = ""
        frmMain.lblNameTxt.Text = ""
        frmMain.lblAgencyTxt.Text = ""
    End Sub

    Protected Overrides Sub btnExit_Click(sender As Object, e As EventArgs)

        MyBase.btnExit_Click(sender, e)
    End Sub

    Protected Overrides Sub btnHelp_Click(sender As Object, e As EventArgs)

        MyBase.btnHelp_Click(sender, e)

        ' The help file is looked up beside the executable, opened at the submissions topic.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Working_with_Submissions__Transmittals.htm")

    End Sub

    Protected Overrides Sub btnImport_Click(sender As System.Object, e As System.EventArgs)
        ' Unlike the other buttons, import does not call the base handler.
        frmImportOptions.ShowDialog()
    End Sub

    Private Sub frmSubmissionManager_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing shows the info panel again even when no submission was opened.
        frmMain.pnlInstInfo.Visible = True
    End Sub

    Protected Overrides Sub frmSubmissionManager_Load(sender As Object, e As EventArgs)
        MyBase.frmSubmissionManager_Load(sender, e)
    End Sub

    Protected Overrides Sub btnAdvanced_Click(sender As Object, e As EventArgs)
        MyBase.btnAdvanced_Click(sender, e)

        'display the form for advanced options
        Dim frmAdvancedOptions As Form = New COMMON.frmAdvancedOptions
        frmAdvancedOptions.StartPosition = FormStartPosition.CenterParent
        If frmAdvancedOptions.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Rebuilds the list from classDESApp, then drops three fixed names; Remove does
            ' nothing for a name not present.
            Dim subs As List(Of String) = classDESApp.GetSubmissionList
            lbSubmissions.Items.Clear()
            For Each sub1 As String In subs
                lbSubmissions.Items.Add(sub1)
            Next
            lbSubmissions.Items.Remove("template")
            lbSubmissions.Items.Remove("CENSUS")
            lbSubmissions.Items.Remove("SecuritiesTable")

            ' The list was cleared, so nothing is selected and Open and Delete stay off until a
            ' new selection.
            btnOpen.Enabled = False
            btnDelete.Enabled = False
            lblSelectedInstName.Text = ""
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        frmAdvancedOptions.Dispose()
    End Sub

End Class
