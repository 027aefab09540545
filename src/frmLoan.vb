Imports COMMON

''' <summary>
''' Entry screen for the loan records of types 1 to 9. The type is frmMain.loanType and the
''' mode is classDESApp.mode: add starts from a blank screen, update and delete step through the
''' stored loans of the type in the submission's sort order.
''' </summary>
Public Class frmLoan
    Inherits COMMON.frmLTBase

    ''' <summary>
    ''' The loan numbers of this type in the current sort order. CurrentLoanNumber is the position
    ''' of the loan shown; frmFindLoan reads both.
    ''' </summary>
    Public loanNums As List(Of String)
    Public CurrentLoanNumber As Integer
    ''' <summary>
    ''' The loan shown. It starts as a new classLoan with no lnRecNumber, which marks a loan that
    ''' is being added.
    ''' </summary>
    Public loan As New classLoan
    ''' <summary>
    ''' The number the shown loan is stored under, kept for UpdateLoan and Undo when the number
    ''' is changed on screen.
    ''' </summary>
    Dim oldNumber As String
    Dim loanName As String
    Dim loanComplete As Boolean
    Dim loanNames() As String = {"", "Small Business", "Small Farm", "Other Lines/Loans for Small Business", "Home Equity", _
        "Motor Vehicle", "Credit Card", "Other Secured Consumer", "Other Unsecured Consumer", "Other Miscellaneous Loan Data"}

    Protected Overrides Sub frmLTBase_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.MdiParent = frmMain
        MyBase.frmLTBase_Load(sender, e)
    End Sub

    Private Sub frmLoan_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmMain.Text = "CRA Data Entry System"
        frmMain.panelLoanInfo.Visible = False
        frmMain.panelMain.Visible = True
        frmMain.IsMdiContainer = False
    End Sub

    Private Sub frmLoan_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Make sure you reset the application's mode to it's original value
        If frmMain.tempMode <> classDESApp.mode Then
            classDESApp.mode = frmMain.tempMode
        End If
    End Sub

    Private Sub frmLoan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        loanName = loanNames(CInt(frmMain.loanType))
        frmMain.Text = frmMain.Text & " - " & loanName & " Loans"
        Me.Text = loanName & " Loans"
        ' Types 1 to 3 report a revenue code, the consumer types an income in the same box.
        If CInt(frmMain.loanType) > 3 Then
            lblRevCode.Text = "Income (000's)"
            txtRevCode.MaxLength = 4
        End If
        Me.miScreenHelp.Text = "Loan " & Me.miScreenHelp.Text
        Me.miAbout.Text = Me.miAbout.Text & " CRA"
        loanNums = submission.GetLoanNumberList(frmMain.loanType)
        If loanNums Is Nothing Then loanNums = New List(Of String)

        If mode = UserMode.ADDCMD Then
            ' A new loan has no neighbours to move to, so navigation, find, sort and delete go.
            Me.miDelete.Enabled = False
            Me.tbsiDelete.Visible = False
            Me.ToolStripSeparator2.Visible = False
            Me.ToolStripSeparator3.Visible = False
            Me.del_prev_separator.Visible = False
            Me.miPrevious.Visible = False
            Me.miNext.Visible = False
            Me.miFind.Visible = False
            Me.miSort.Visible = False
            Me.tbsiPrev.Visible = False
            Me.tbsiNext.Visible = False
            Me.tbsiFind.Visible = False
            Me.tbsiSort.Visible = False
            Me.lblStatus.Text = "New"
            FormChanged = False
            Exit Sub
        End If

        If loanNums.Count = 0 Then
            MessageBox.Show("There are no " & loanName & " loans in this submission.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        If mode = UserMode.DELETECMD Then
            ' Delete mode shows the stored loans read-only.
            Me.miEditCmd.Enabled = False
            Me.miSave.Enabled = False
            Me.miUndoChanges.Enabled = False
            Me.tbsiSave.Visible = False
            Me.tbsiUndo.Visible = False
            Me.tbsiEdit.Visible = False
            Me.save_undo_separator.Visible = False
            Me.grpLoan.Enabled = False
        Else
            Me.miDelete.Enabled = False
            Me.tbsiDelete.Visible = False
        End If

        Select Case submission.sortOrder
            Case classSubmission.enumLoanSortOrder.ORD_BY_LOANNO
                frmMain.lblSort.Text = "Loan Number Order"
            Case classSubmission.enumLoanSortOrder.ORD_BY_ACTION_DATE
                frmMain.lblSort.Text = "Action Taken Date Order"
            Case Else
                frmMain.lblSort.Text = "Entry Order"
        End Select
        frmMain.panelLoanInfo.Visible = True
        LoadScreen(submission.GetLoan(loanNums(0), frmMain.loanType))
    End Sub

    ''' <summary>
    ''' Shows a stored loan and makes it the current one, with its place in loanNums shown as
    ''' "record n of m" on the main window.
    ''' </summary>
    Public Sub LoadScreen(ByVal ln As classLoan)
        loan = ln
        oldNumber = ln.loanNumber
        txtLoanNumber.Text = ln.loanNumber
        txtLoanAmount.Text = ln.loanAmount
        txtActionType.Text = ln.actionTakenType
        txtActionDate.Text = ln.actionTakenDate
        txtMSA.Text = ln.msa
        txtState.Text = ln.state
        txtCounty.Text = ln.county
        txtTract.Text = ln.tract
        txtRevCode.Text = If(CInt(frmMain.loanType) > 3, ln.incomeAmount, ln.revenueCode)
        txtAffCode.Text = ln.affiliateCode
        ShowStatus(ln.status)
        ShowRecord()
        FormChanged = False
    End Sub

    Private Sub ShowRecord()
        CurrentLoanNumber = loanNums.IndexOf(oldNumber)
        frmMain.lblRecord.Text = (CurrentLoanNumber + 1) & " of " & loanNums.Count
    End Sub

    Private Sub ShowStatus(ByVal status As Integer)
        Select Case status
            Case classLoan.LoanStatus.COMPLETE
                Me.lblStatus.Text = "Complete"
            Case classLoan.LoanStatus.ERROR
                Me.lblStatus.Text = "Error(s)"
            Case classLoan.LoanStatus.INCOMPLETE
                Me.lblStatus.Text = "Incomplete"
            Case classLoan.LoanStatus.EXPORTED
                Me.lblStatus.Text = "Exported"
            Case Else
                Me.lblStatus.Text = ""
        End Select
    End Sub

    Private Sub ClearScreen()
        For Each c As Control In grpLoan.Controls
            If TypeOf c Is TextBox Then c.Text = ""
        Next
        loan = New classLoan
        Me.lblStatus.Text = "New"
        FormChanged = False
        txtLoanNumber.Focus()
    End Sub

    ''' <summary>
    ''' Builds a classLoan from the screen. The entry number of the loan shown is kept, so the
    ''' edits and the duplicate check leave the loan's own stored row out. The status stays
    ''' incomplete until LoanEdit sets it.
    ''' </summary>
    Private Function LoanData() As classLoan
        LoanData = New classLoan
        LoanData.loanType = frmMain.loanType
        LoanData.lnRecNumber = loan.lnRecNumber
        LoanData.loanNumber = txtLoanNumber.Text.Trim
        LoanData.loanAmount = txtLoanAmount.Text
        LoanData.actionTakenType = txtActionType.Text
        LoanData.actionTakenDate = txtActionDate.Text
        LoanData.msa = txtMSA.Text
        LoanData.state = txtState.Text
        LoanData.county = txtCounty.Text
        LoanData.tract = txtTract.Text
        ' The field a type does not report is stored blank, or as zero income for types 1 to 3,
        ' which is what the export writes for a blank income and what the income check accepts.
        If CInt(frmMain.loanType) > 3 Then
            LoanData.revenueCode = ""
            LoanData.incomeAmount = txtRevCode.Text
        Else
            LoanData.revenueCode = txtRevCode.Text
            LoanData.incomeAmount = "0000"
        End If
        LoanData.affiliateCode = txtAffCode.Text
        LoanData.syntaxEdits = ""
        LoanData.qualityEdits = ""
        LoanData.validityEdits = ""
        LoanData.status = classLoan.LoanStatus.INCOMPLETE
    End Function

    Private Sub Fields_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoanNumber.TextChanged, txtLoanAmount.TextChanged, txtActionType.TextChanged, txtActionDate.TextChanged, txtMSA.TextChanged, txtState.TextChanged, txtCounty.TextChanged, txtTract.TextChanged, txtRevCode.TextChanged, txtAffCode.TextChanged
        Me.FormChanged = True
        ' With auto-tab on, a box filled by typing hands the focus to the next one.
        If blnAutoTab AndAlso sender.Focused AndAlso sender.TextLength = sender.MaxLength Then
            Me.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Shows the census names of the codes once each code is complete ("NA" counts as complete
    ''' for MSA/MD and tract), when the location-names option is on.
    ''' </summary>
    Private Sub Loc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMSA.TextChanged, txtState.TextChanged, txtCounty.TextChanged, txtTract.TextChanged
        If Not classDESApp.blnDispLocNames Then Exit Sub
        Dim msaDone As Boolean = txtMSA.Text = "NA" Or txtMSA.TextLength = 5
        Dim tractDone As Boolean = txtTract.Text = "NA" Or txtTract.TextLength = 7
        lblMSAName.Text = If(txtMSA.Text = "NA", "Not in MSA/MD", If(msaDone, classCensusData.GetMSAName(txtMSA.Text), ""))
        lblStateName.Text = If(txtState.TextLength = 2, classCensusData.GetStateName(txtState.Text), "")
        lblCountyName.Text = If(txtState.TextLength = 2 And txtCounty.TextLength = 3, classCensusData.GetCountyName(txtState.Text, txtCounty.Text), "")
        lblTractName.Text = If(msaDone And tractDone And txtState.TextLength = 2 And txtCounty.TextLength = 3, _
            classCensusData.GetTractName(txtMSA.Text, txtState.Text, txtCounty.Text, If(txtTract.Text = "NA", "9999.99", txtTract.Text)), "")
    End Sub

    ''' <summary>
    ''' Pick lists for MSA/MD, state and county. A county item also carries its MSA/MD code.
    ''' </summary>
    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMSA.Click, btnState.Click, btnCounty.Click
        Dim frmFind As New frmProbLocation
        Dim what As String
        Select Case sender.Name
            Case "btnMSA"
                what = "MSA/MDs"
                frmFind.State = txtState.Text
                classCensusData.locType = classCensusData.locationType.MSA
            Case "btnState"
                what = "states"
                frmFind.MSA = txtMSA.Text
                classCensusData.locType = classCensusData.locationType.State
            Case Else
                what = "counties"
                frmFind.State = txtState.Text
                frmFind.MSA = txtMSA.Text
                classCensusData.locType = classCensusData.locationType.County
        End Select

        ' Counties are listed per state, so without a state there is nothing to choose from.
        If what = "counties" And txtState.TextLength = 0 Then
            frmError.lblError.Text = "There are no counties to choose from."
            Beep()
            frmError.ShowDialog()
            Exit Sub
        End If
        frmFind.ShowDialog()

        If frmFind.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Items are read by position, as frmCompositeSummary reads them.
            Dim Loc As String = frmFind.lstLocation.SelectedItem.ToString
            Select Case what
                Case "MSA/MDs"
                    txtMSA.Text = If(Loc = "NA", "NA", Loc.Substring(0, 5))
                Case "states"
                    txtState.Text = Loc.Substring(0, 2).TrimStart(" "c)
                Case Else
                    txtCounty.Text = Loc.Substring(0, 3)
                    txtMSA.Text = If(Loc.Substring(5, 2) = "NA", "NA", Loc.Substring(5, 5))
            End Select
        ElseIf frmFind.DialogResult = Windows.Forms.DialogResult.Abort Then
            frmError.lblError.Text = "There are no " & what & " to choose from."
            Beep()
            frmError.ShowDialog()
        End If
    End Sub

    Protected Overrides Sub Save_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Save_Click(sender, e)

        If Not FormChanged Then
            MessageBox.Show("There has been no change to this loan.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If txtLoanNumber.Text.Trim.Length = 0 Then
            MessageBox.Show("Enter a loan number before storing the record.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtLoanNumber.Focus()
            Exit Sub
        End If
        ' Loan numbers are unique within a type. The loan's own stored row does not count.
        If submission.CheckLoanNumber(txtLoanNumber.Text.Trim, frmMain.loanType, loan.lnRecNumber) Then
            MessageBox.Show("Loan number """ & txtLoanNumber.Text.Trim & """ is already used by another " & loanName & " loan." & Environment.NewLine & _
                "Enter a different loan number.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtLoanNumber.Focus()
            Exit Sub
        End If
        If classDESApp.blnWarnBeforeSave Then
            If MessageBox.Show("The " & loanName & " loan record is ready to be stored." & Environment.NewLine & "Do you wish to continue?", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        If classDESApp.blnEditBeforeSave Then
            ' Edit_Click gets Save's sender, so only the error list appears.
            Edit_Click(sender, e)
        Else
            loan = LoanData()
            loanComplete = False
        End If

        If Not loanComplete And Not classDESApp.blnSaveIncomplete Then
            MessageBox.Show("This " & loanName & " loan is incomplete or contains validity errors.  You must either" & Environment.NewLine & _
                "correct the errors and save the record or exit the loan screen and change the" & Environment.NewLine & _
                "'CRA Configuration Options' to allow storage of records that are incomplete or" & Environment.NewLine & _
                "contain error(s).  If you exit the loan screen to change the system configuration," & Environment.NewLine & _
                "you will lose the information entered on this record.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If mode = UserMode.ADDCMD Then
            FormSaved = submission.AddLoan(loan)
        Else
            FormSaved = submission.UpdateLoan(oldNumber, loan)
        End If
        If Not FormSaved Then
            MessageBox.Show("The record could not be stored.  See the error.log file.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        subChanged = True
        loanNums = submission.GetLoanNumberList(frmMain.loanType)
        If mode = UserMode.ADDCMD Then
            If MessageBox.Show("Record stored successfully." & Environment.NewLine & Environment.NewLine & "Do you wish to add more records?", _
                    "M E S S A G E", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                Me.Close()
            Else
                ClearScreen()
                FormSaved = False
            End If
        Else
            ' The stored loan is shown again, with its new status and place in the sort order.
            LoadScreen(submission.GetLoan(loan.loanNumber, frmMain.loanType))
            If MessageBox.Show("Record stored successfully." & Environment.NewLine & Environment.NewLine & "Do you wish to update more records?", _
                    "M E S S A G E", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                Me.Close()
            Else
                FormSaved = False
            End If
        End If
    End Sub

    Protected Overrides Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Close_Click(sender, e)

        If FormChanged And Not FormSaved Then
            If MessageBox.Show("This record has been modified, but has not been stored.  Are you sure " & Environment.NewLine & _
                    "that you want to exit without storing this record?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs the edits on the screen data and lists any edits found. loan takes the screen data
    ''' with the status and edit codes the edits give it, for a later save.
    ''' </summary>
    Protected Overrides Sub Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Edit_Click(sender, e)

        loan = LoanData()
        submission.LoanEdit(loan)
        Dim se As classLoan = submission.GetEdits
        loan.syntaxEdits = se.syntaxEdits
        loan.validityEdits = se.validityEdits
        loan.qualityEdits = se.qualityEdits
        Dim allEdits As String = se.validityEdits & se.syntaxEdits & se.qualityEdits
        If allEdits.LastIndexOf(",") >= 0 Then
            Dim frmEditErr As New frmEditErrors
            frmEditErr.LoanType = frmMain.loanType
            frmEditErr.LoanNumber = loan.loanNumber
            ' "A, B, " becomes "A, B".
            frmEditErr.Edits = allEdits.Remove(allEdits.LastIndexOf(","), 2)
            frmEditErr.ShowDialog()
        End If

        ' Quality edits are warnings only: a loan with them alone is still complete.
        loanComplete = (loan.status = classLoan.LoanStatus.COMPLETE)
        ShowStatus(loan.status)
        If sender.Name = "tbsiEdit" Or sender.Name = "miEditCmd" Then
            If loanComplete Then
                MessageBox.Show("This " & loanName & " loan record is complete.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("This " & loanName & " loan record is incomplete or contains" & Environment.NewLine & _
                    "errors.  All loan records must be complete before you can export" & Environment.NewLine & _
                    "the submission to the Federal Reserve Board.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Protected Overrides Sub Undo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Undo_Click(sender, e)

        If Not FormChanged Then
            MessageBox.Show("There has been no change to this loan.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf mode = UserMode.ADDCMD Then
            ClearScreen()
        Else
            LoadScreen(submission.GetLoan(oldNumber, frmMain.loanType))
        End If
    End Sub

    Protected Overrides Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Delete_Click(sender, e)

        If MessageBox.Show("Are you sure you want to delete this record?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        If Not submission.DeleteLoan(oldNumber, frmMain.loanType) Then
            MessageBox.Show("An error occurred while deleting, please try again or contact CRA technical support.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        subChanged = True
        loanNums = submission.GetLoanNumberList(frmMain.loanType)
        If loanNums.Count = 0 Then
            MessageBox.Show("You have deleted the last " & loanName & " loan.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        ElseIf MessageBox.Show("Record deleted successfully." & Environment.NewLine & Environment.NewLine & "Do you wish to delete more records?", _
                "M E S S A G E", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
            Me.Close()
        Else
            ' The loan that took the deleted one's place is shown, or the last one.
            LoadScreen(submission.GetLoan(loanNums(Math.Min(CurrentLoanNumber, loanNums.Count - 1)), frmMain.loanType))
        End If
    End Sub

    Protected Overrides Sub Find_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Find_Click(sender, e)

        ' frmFindLoan takes loanNums when it is created, so each Find gets a new one. It shows the
        ' loans it finds through LoadScreen.
        Dim find As New frmFindLoan
        If find.ShowDialog(Me) = Windows.Forms.DialogResult.Abort Then
            FormChanged = False
            Me.Close_Click("btnClose", e)
        End If
    End Sub

    Protected Overrides Sub Next_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Next_Click(sender, e)
        MoveTo(CurrentLoanNumber + 1, "after")
    End Sub

    Protected Overrides Sub Prev_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Prev_Click(sender, e)
        MoveTo(CurrentLoanNumber - 1, "before")
    End Sub

    Private Sub MoveTo(ByVal index As Integer, ByVal where As String)
        If index < 0 Or index >= loanNums.Count Then
            MessageBox.Show("There are no loans " & where & " the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Not FormChanged OrElse MessageBox.Show("This loan has been modified but has not been saved.  Are you sure" & Environment.NewLine & _
                "that you want to move to another loan without saving?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            LoadScreen(submission.GetLoan(loanNums(index), frmMain.loanType))
        End If
    End Sub

    ''' <summary>
    ''' frmSort stores the new order and names it in frmMain.lblSort; the list is read again in that
    ''' order and the loan shown keeps its place on screen.
    ''' </summary>
    Protected Overrides Sub Sort_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Sort_Click(sender, e)
        If frmSort.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            loanNums = submission.GetLoanNumberList(frmMain.loanType)
            ShowRecord()
        End If
    End Sub

    Private Function PrintScreen() As rptLoanScreenPrint
        Dim rpt As New rptLoanScreenPrint
        rpt.ReportType = frmMain.loanType
        With submission.Transmittal
            rpt.txtRID.Text = .RID
            rpt.txtAgency.Text = .agencyCode
            rpt.txtYear.Text = .year
            rpt.txtName.Text = .institutionName
        End With
        rpt.txtLoanType.Text = loanName
        rpt.txtStatus.Text = Me.lblStatus.Text
        rpt.txtLoanNumber.Text = txtLoanNumber.Text
        rpt.txtLoanAmount.Text = txtLoanAmount.Text
        rpt.txtActionTaken.Text = txtActionType.Text
        rpt.txtActionDate.Text = txtActionDate.Text
        rpt.txtMSAMD.Text = txtMSA.Text
        rpt.txtState.Text = txtState.Text
        rpt.txtCounty.Text = txtCounty.Text
        rpt.txtTract.Text = txtTract.Text
        rpt.txtRevCode.Text = txtRevCode.Text
        rpt.txtAffCode.Text = txtAffCode.Text
        rpt.txtMSAlbl.Text = lblMSAName.Text
        rpt.txtStateLbl.Text = lblStateName.Text
        rpt.txtCountyLbl.Text = lblCountyName.Text
        rpt.txtTractLbl.Text = lblTractName.Text
        rpt.Document.Name = "CRA " & loanName & " Loan"
        Return rpt
    End Function

    ''' <summary>
    ''' Prints the screen on the given printer, or on the report's own printer when printerName is
    ''' Nothing. The report is laid out with no printer name, as frmTransmittal does.
    ''' </summary>
    Private Sub PrintLoan(ByVal printerName As String)
        Try
            Dim rpt As rptLoanScreenPrint = PrintScreen()
            rpt.Document.Printer.DocumentName = rpt.Document.Name
            If printerName Is Nothing Then printerName = rpt.Document.Printer.PrinterName
            rpt.Document.Printer.PrinterName = ""
            rpt.Run()
            rpt.Document.Printer.PrinterName = printerName
            If GrapeCity.ActiveReports.PrintExtension.Print(rpt.Document, False, True) Then
                MessageBox.Show("The record has been printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Protected Overrides Sub Print_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        PrintLoan(Nothing)
    End Sub

    Protected Overrides Sub miPrinterSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If printSetup.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintLoan(printSetup.PrinterSettings.PrinterName)
        End If
    End Sub

    Private Sub ShowTopic()
        Dim strTemp As String = "crades\Updating_a_Loan_Record.htm"
        If mode = UserMode.ADDCMD Then strTemp = "crades\Adding_a_Loan_Record.htm"
        If mode = UserMode.DELETECMD Then strTemp = "crades\Deleting_a_Loan_Record.htm"
        Help.ShowHelp(Me, IO.Path.Combine(Application.StartupPath, "CRADES.chm"), HelpNavigator.Topic, strTemp)
    End Sub

    Protected Overrides Sub tbsiHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.tbsiHelp_Click(sender, e)
        ShowTopic()
    End Sub

    Protected Overrides Sub miScreenHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miScreenHelp_Click(sender, e)
        ShowTopic()
    End Sub

    Protected Overrides Sub miContents_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miContents_Click(sender, e)
        Help.ShowHelp(Me, IO.Path.Combine(Application.StartupPath, "CRADES.chm"), HelpNavigator.TableOfContents)
    End Sub

    Protected Overrides Sub miHowToUse_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miHowToUse_Click(sender, e)
        Help.ShowHelp(Me, IO.Path.Combine(Application.StartupPath, "CRADES.chm"), HelpNavigator.Topic, "crades\Using_Help.htm")
    End Sub

    Protected Overrides Sub miAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miAbout_Click(sender, e)
        frmAbout.ShowDialog()
    End Sub

End Class
