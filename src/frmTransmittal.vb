' A transmittal-sheet entry form runs as an MDI child of frmMain and builds on the base form's
' load, close, save, print and help handlers. While it is open it changes shared parts of frmMain:
' the title, the institution panel's colour and controls, the loan panel and the user mode.
' Loading hides and greys those parts, and closing restores them. Saving copies the submission's
' transmittal values into frmMain's labels, and the two print paths fill a report from this form's
' text boxes. Help handlers pick a topic in the help file according to the current mode.
Imports COMMON

Public Class frmTransmittal

    Protected Overrides Sub frmLTBase_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.MdiParent = frmMain
        MyBase.frmLTBase_Load(sender, e)
        ' Each load puts a new frmEditErrors instance into edits, a field that this class does not
        ' declare.
        edits = New frmEditErrors

    End Sub
    Private Sub frmTransmittal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' The suffix check keeps repeated activations from stacking the tag, so "X" becomes "X -
        ' [Transmittal]" once and then stays that way.
        If Not frmMain.Text.EndsWith(" - [Transmittal]") Then frmMain.Text = frmMain.Text + " - [Transmittal]"

    End Sub

    ''' <summary>
    ''' The base handling runs first. This filter then accepts digits and backspace, and any other
    ''' key is beeped and suppressed.
    ''' </summary>
    Protected Overrides Sub RIDKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        MyBase.RIDKeyPress(sender, e)

        Const BACKSPACE As String = "" + Chr(Keys.Back) 'allows functionality of backspace and delete key when in textbox
        Dim DELETE As String = CStr(Keys.Delete)

        Dim TXT As String = sender.Text
        Dim KEY As String = e.KeyChar.ToString 'pressed key
        ' Backspace on an empty box only beeps. Otherwise the edit is counted as a change, and
        ' e.Handled stays False so the textbox still applies the key.
        If KEY = DELETE OrElse KEY = BACKSPACE Then
            'do the delete or backspace
            If TXT.Length = 0 Then
                Beep()
                Exit Sub
            End If
            FormChanged = True
            Exit Sub
        End If

        ' A single-character key string falls between "0" and "9" only for a digit. A digit is
        ' never blocked here: the MaxLength beep only warns, because e.Handled is left False.
        If KEY >= CStr(0) AndAlso KEY <= CStr(9) Then 'allows numbers only
            If TXT.Length > sender.MaxLength Then Beep()
            FormChanged = True
            Exit Sub 'allows number input and exits
        End If

        'otherwise, beep and erase the character just pressed
        Beep()
        ' Setting Handled keeps the rejected character out of the textbox.
        e.Handled = True

    End Sub

    Private Sub frmTransmittal_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' The restored title depends on the branch flag, which also drops the " - [Transmittal]"
        ' suffix added on activation.
        If classDESApp.blnBranch Then
            frmMain.Text = "CRA Branch Site Data Entry System"

        Else
            frmMain.Text = "CRA Data Entry System"
        End If

        frmMain.IsMdiContainer = False
        frmMain.pnlInstInfo.BackColor = Color.White

        Select Case classDESApp.mode

            Case COMMON.classDESApp.UserMode.ADDMODE

                ' In add mode, an empty RID label means Save_Click never filled it. In that case
                ' dlResult decides what follows: Yes opens the submission manager modally over
                ' frmMain, and anything else shows the main panel.
                If frmMain.lblRIDTxt.Text = "" Then

                    If dlResult = Windows.Forms.DialogResult.Yes Then
                        frmSubmissionManager.ShowDialog(frmMain)
                    Else
                        frmMain.panelMain.Visible = True
                    End If
                Else
                    frmMain.panelMain.Visible = True
                End If

            Case Else
                frmMain.panelMain.Visible = True

        End Select

        ' The loan panel stays hidden after close in every mode, as it was during load.
        frmMain.panelLoanInfo.Visible = False

    End Sub

    Protected Overrides Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.Close_Click(sender, e)

    End Sub

    ''' <summary>
    ''' FormClosing runs before FormClosed. It shows every control in the institution panel again,
    ''' undoing the hiding done at load in add mode, and it puts the mode back to frmMain.tempMode
    ''' if the two differ.
    ''' </summary>
    Protected Overrides Sub frmLTBase_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        MyBase.frmLTBase_FormClosing(sender, e)


        For Each ctrl As Control In frmMain.pnlInstInfo.Controls 'reset visible properties
            ctrl.Visible = True
        Next

        If frmMain.tempMode <> classDESApp.mode Then
            classDESApp.mode = frmMain.tempMode
        End If

    End Sub

    Protected Overrides Sub frmTransmittal_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.frmTransmittal_Load(sender, e)

        frmMain.panelLoanInfo.Visible = False

        ' The institution panel's controls are hidden only in add mode, but the panel is greyed in
        ' every mode. FormClosing and FormClosed undo both changes.
        If classDESApp.mode = COMMON.classDESApp.UserMode.ADDMODE Then

            For Each ctrl As Control In frmMain.pnlInstInfo.Controls 'make all controls in pnlMenus invisible
                ctrl.Visible = False
            Next

        End If

        frmMain.pnlInstInfo.BackColor = Color.LightGray

        Me.miAbout.Text = "About CRA"

    End Sub

    Protected Overrides Sub Save_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Save_Click(sender, e)

        ' With no transmittal on the submission, the labels are left unchanged. The RID label
        ' filled here is what FormClosed tests to decide whether to offer the submission manager.
        If Not classDESApp.submission.Transmittal Is Nothing Then
            'Fill Fields Here
            frmMain.lblAgencyTxt.Text = classDESApp.submission.Transmittal.agencyCode
            frmMain.lblNameTxt.Text = classDESApp.submission.Transmittal.institutionName
            frmMain.lblRIDTxt.Text = classDESApp.submission.Transmittal.RID
            frmMain.lblYearTxt.Text = classDESApp.submission.Transmittal.year

        End If

    End Sub

    Protected Overrides Sub miPrinterSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Choosing OK in printer setup prints the listing straight away on the selected printer.
        If printSetup.ShowDialog() = DialogResult.OK Then

            Dim rptPrintTransmittal As New rptTransmittalDataListing

            rptPrintTransmittal.Document.Name = "CRA Transmittal Sheet Data Listing Report"
            rptPrintTransmittal.txtAddress.Text = Me.txtInstAddress.Text
            rptPrintTransmittal.txtAgency.Text = Me.ddlAgencyCode.SelectedValue
            ' The city, state and ZIP fields are joined into one line. For example, "Springfield",
            ' "IL" and "62701" become "Springfield, IL  62701", with two spaces before the ZIP.
            rptPrintTransmittal.txtCityStateZip.Text = Me.txtInstCity.Text + ", " + Me.txtInstState.Text + "  " + Me.txtInstZipCode.Text
            rptPrintTransmittal.txtContactFax.Text = Me.txtContactFax.Text
            rptPrintTransmittal.txtContactName.Text = Me.txtContactName.Text
            rptPrintTransmittal.txtContactPhone.Text = Me.txtContactPhone.Text
            rptPrintTransmittal.txtInstName.Text = Me.txtInstName.Text
            rptPrintTransmittal.txtRID.Text = Me.txtRID.Text
            rptPrintTransmittal.txtTaxID.Text = Me.txtTaxID.Text
            rptPrintTransmittal.txtYear.Text = Me.txtYear.Text

            CType(rptPrintTransmittal.Document.Printer, System.Drawing.Printing.PrintDocument).DocumentName = rptPrintTransmittal.Document.Name
            ' The report runs with an empty printer name. The chosen printer is assigned only
            ' after the run, just before the print call.
            rptPrintTransmittal.Document.Printer.PrinterName = ""
            rptPrintTransmittal.Run()
            rptPrintTransmittal.Document.Printer.PrinterName = Me.printSetup.PrinterSettings.PrinterName
            GrapeCity.ActiveReports.PrintExtension.[Print](rptPrintTransmittal.Document, False, True)
        End If

    End Sub

    Protected Overrides Sub Print_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Print_Click(sender, e)

        Dim rptPrintTransmittal As New rptTransmittalDataListing

        rptPrintTransmittal.Document.Name = "CRA Transmittal Sheet Data Listing Report"
        rptPrintTransmittal.txtAddress.Text = Me.txtInstAddress.Text
        rptPrintTransmittal.txtAgency.Text = Me.ddlAgencyCode.SelectedValue
        rptPrintTransmittal.txtCityStateZip.Text = Me.txtInstCity.Text + ", " + Me.txtInstState.Text + "  " + Me.txtInstZipCode.Text
        rptPrintTransmittal.txtContactFax.Text = Me.txtContactFax.Text
        rptPrintTransmittal.txtContactName.Text = Me.txtContactName.Text
        rptPrintTransmittal.txtContactPhone.Text = Me.txtContactPhone.Text
        rptPrintTransmittal.txtInstName.Text = Me.txtInstName.Text
        rptPrintTransmittal.txtRID.Text = Me.txtRID.Text
        rptPrintTransmittal.txtTaxID.Text = Me.txtTaxID.Text
        rptPrintTransmittal.txtYear.Text = Me.txtYear.Text

        CType(rptPrintTransmittal.Document.Printer, System.Drawing.Printing.PrintDocument).DocumentName = rptPrintTransmittal.Document.Name

        ' The report's current printer name is kept so it can be put back after the run clears it.
        ' Unlike the printer-setup path, this path disposes the document and the report after
        ' printing.
        Dim printerName As String = rptPrintTransmittal.Document.Printer.PrinterName
        rptPrintTransmittal.Document.Printer.PrinterName = ""
        rptPrintTransmittal.Run()
        rptPrintTransmittal.Document.Printer.PrinterName = printerName

        GrapeCity.ActiveReports.PrintExtension.[Print](rptPrintTransmittal.Document, False, True, False)
        rptPrintTransmittal.Document.Dispose()
        rptPrintTransmittal.Dispose()

    End Sub

    Protected Overrides Sub tbsiHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.tbsiHelp_Click(sender, e)

        Dim strSection As String

        ' The topic chosen here matches the one in miScreenHelp_Click: the adding page in add mode
        ' and the updating page in any other mode.
        If classDESApp.mode = COMMON.classDESApp.UserMode.ADDMODE Then
            strSection = "CRADES\New_Submission_Adding_a_Transmittal_Sheet.htm"
        Else
            strSection = "CRADES\Updating_a_Transmittal_Sheet.htm"
        End If

        ' The help file is expected in the application's startup folder.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, strSection)

    End Sub

    Protected Overrides Sub miContents_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miContents_Click(sender, e)
        ' This opens the table of contents of the same help file that the topic handlers use.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.TableOfContents)

    End Sub

    Protected Overrides Sub miHowToUse_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miHowToUse_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Using_Help.htm")

    End Sub

    Protected Overrides Sub miScreenHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miScreenHelp_Click(sender, e)

        Dim strSection As String
        If classDESApp.mode = COMMON.classDESApp.UserMode.ADDMODE Then
            strSection = "CRADES\New_Submission_Adding_a_Transmittal_Sheet.htm"
        Else
            strSection = "CRADES\Updating_a_Transmittal_Sheet.htm"
        End If
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, strSection)

    End Sub

    Protected Overrides Sub miAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miAbout_Click(sender, e)
        ' The About dialog opens modally without an owner argument.
        frmAbout.ShowDialog()

    End Sub

End Class
