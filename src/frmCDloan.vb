' Edits the single composite loan record of one type in the current submission, either the
' community development kind or the consortium/third party kind, chosen by frmMain.loanType, in
' the add, update or delete mode held by the base form. Load looks up the existing record through
' submission and fills the screen from it. Key and text handlers keep each
' originated-plus-purchased pair summed into its total label, and LostFocus zero-pads entries to
' six digits for counts or eight for amounts. Saving builds a fresh classLoan from the screen with
' LoanData, can run Edit_Click to check it and set loanComplete, and then SaveLoan adds or updates
' it in submission. Closing restores frmMain's title, main panel, MDI state and the application
' mode.
Imports COMMON

Public Class frmCDloan
    Inherits COMMON.frmLTBase
    ''' <summary>
    ''' Set in Load from the loan type and used in messages, the report title and the print document
    ''' name. PrintScreen cuts its last 10 characters, so it must end in " Composite".
    ''' </summary>
    Dim loanName As String
    ''' <summary>
    ''' Set only by Edit_Click (True when the checked loan's status is COMPLETE) and by the no-check
    ''' branch of Save_Click (False). Save_Click reads it to decide whether blnSaveIncomplete
    ''' matters.
    ''' </summary>
    Dim loanComplete As Boolean
    ''' <summary>
    ''' The record being edited. In add mode Load sets it to whatever GetCommDevLoan returns, which
    ''' is Nothing when no record exists. Save_Click replaces it with LoanData before reading it,
    ''' and Edit_Click does the same, so after a check it holds the screen values rather than the
    ''' stored ones.
    ''' </summary>
    Dim loan As New classLoan

    Protected Overrides Sub frmLTBase_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The parent is set before the base load runs, so the base form's setup sees the form
        ' already inside frmMain.
        Me.MdiParent = frmMain
        MyBase.frmLTBase_Load(sender, e)
    End Sub

    Private Sub frmCDloan_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Load appended a loan-type suffix to frmMain.Text, so the title is reset here instead of
        ' trimmed.
        frmMain.Text = "CRA Data Entry System"
        frmMain.panelMain.Visible = True
        frmMain.IsMdiContainer = False
    End Sub

    Private Sub frmCDloan_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Make sure you reset the application's mode to it's original value
        If frmMain.tempMode <> classDESApp.mode Then
            classDESApp.mode = frmMain.tempMode
        End If
    End Sub

    Private Sub frmCDloan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Type 11 is the consortium/third party record, which has no affiliate section. Any other
        ' type gets the community development labels with the affiliate group left visible.
        If frmMain.loanType = 11 Then
            Me.grpAffiliate.Visible = False
            frmMain.Text = frmMain.Text & " - Consortium/Third Party Composite Loans"
            Me.lblInstCDLoan.Text = "Total number of Consortium or Third Party Loans "
            Me.lblInstCDamt.Text = "Total dollar amount of Consortium or Third Party Loans "
            loanName = "Consortium/Third Party Composite"
        Else
            frmMain.Text = frmMain.Text & " - Community Development Composite Loans"
            loanName = "Community Development Composite"
        End If

        Me.lblStatus.Text = ""
        ' Each mode fetches the one record of this type from submission. Add refuses to open when
        ' one already exists, while update and delete refuse when none exists. Me.Close is
        ' followed by Exit Sub so the rest of the setup does not run on a closing form.
        If mode = UserMode.ADDCMD Then
            Me.miDelete.Enabled = False
            Me.tbsiDelete.Visible = False
            ' No LoadScreen in add mode, so the inputs keep their designer defaults.
            loan = submission.GetCommDevLoan(frmMain.loanType)
            If loan IsNot Nothing Then
                MessageBox.Show("There is already a " & loanName & " record in this submission.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
                Exit Sub
            End If
        ElseIf mode = UserMode.UPDATECMD Then
            loan = submission.GetCommDevLoan(frmMain.loanType)
            If loan Is Nothing Then
                MessageBox.Show("There is no " & loanName & " record to update in this submission.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
                Exit Sub
            End If
            LoadScreen()
        ElseIf mode = UserMode.DELETECMD Then
            ' Delete mode shows the record read-only. Saving, editing and undo are switched off
            ' along with all eight inputs, leaving delete as the only action.
            Me.miEditCmd.Enabled = False
            Me.miSave.Enabled = False
            Me.miUndoChanges.Enabled = False
            txtAffAmtOrig.Enabled = False
            txtAffAmtPurch.Enabled = False
            txtAffOrig.Enabled = False
            txtAffPurch.Enabled = False
            txtInstAmtOrig.Enabled = False
            txtInstAmtPurch.Enabled = False
            txtInstOrig.Enabled = False
            txtInstPurch.Enabled = False
            loan = submission.GetCommDevLoan(frmMain.loanType)
            If loan Is Nothing Then
                MessageBox.Show("There is no " & loanName & " record to delete in this submission.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
                Exit Sub
            End If
            LoadScreen()
        End If

        ' Only one record of each type can exist per submission, so record navigation, find and
        ' sort are hidden.
        Me.ToolStripSeparator2.Visible = False
        Me.ToolStripSeparator3.Visible = False
        Me.miPrevious.Visible = False
        Me.miNext.Visible = False
        Me.miFind.Visible = False
        Me.miSort.Visible = False
        Me.tbsiPrev.Visible = False
        Me.tbsiNext.Visible = False
        Me.tbsiSort.Visible = False
        Me.tbsiFind.Visible = False
        Me.del_prev_separator.Visible = False
        Me.miScreenHelp.Text = "Loan " & Me.miScreenHelp.Text
        Me.miAbout.Text = Me.miAbout.Text & " CRA"
        frmMain.panelLoanInfo.Visible = False

        If mode = UserMode.ADDCMD Then
            Me.lblStatus.Text = "New"
        Else
            ' The status label shows the stored status. A status outside these four cases leaves
            ' the label blank, as it was cleared earlier in Load.
            Select Case loan.status
                Case classLoan.LoanStatus.COMPLETE
                    Me.lblStatus.Text = "Complete"
                Case classLoan.LoanStatus.ERROR
                    Me.lblStatus.Text = "Error(s)"
                Case classLoan.LoanStatus.INCOMPLETE
                    Me.lblStatus.Text = "Incomplete"
                Case classLoan.LoanStatus.EXPORTED
                    Me.lblStatus.Text = "Exported"
            End Select
        End If
    End Sub

    Private Sub textKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAffOrig.KeyDown, txtAffPurch.KeyDown, txtAffAmtOrig.KeyDown, txtAffAmtPurch.KeyDown, txtInstOrig.KeyDown, txtInstPurch.KeyDown, txtInstAmtOrig.KeyDown, txtInstAmtPurch.KeyDown

        ' A field holding only zeros, for example the padded "000000", or nothing at all is
        ' emptied first, so the next key works on an empty field instead of the padding.
        If CStr(sender.Text).Trim("0").Length = 0 Then
            sender.Clear()
        End If

        Select Case e.KeyCode

            ' e.Handled is never set here, so the control still applies the Delete itself. This
            ' handler only refreshes the total from the predicted result.
            Case Keys.Delete
                Dim iTotal As Integer
                Dim strTextAmt As String = sender.Text
                Dim strProcessAmt As String
                ' KeyDown fires before the control applies the key, so the total is computed from
                ' a predicted text. That text drops the selection, or the character after the
                ' caret when there is one.
                Dim strSelectedLength As String = sender.SelectedText.Length

                ' Example: "000150" with the caret at 2 and no selection becomes "00150". With the
                ' caret at the end, the text is left as it is.
                If strSelectedLength > 0 Then
                    strTextAmt = strTextAmt.Remove(sender.SelectionStart, strSelectedLength)
                Else
                    If sender.SelectionStart >= strTextAmt.Length Then
                        strTextAmt = strTextAmt
                    Else
                        strTextAmt = strTextAmt.Remove(sender.SelectionStart, 1)
                    End If
                End If

                ' An empty prediction is summed as "0", so deleting the last digit makes the total
                ' equal the partner field alone.
                If strTextAmt.Length = 0 Then
                    sender.Clear()
                    strTextAmt = 0

                End If

                ' Each case adds the predicted value of this field to the current text of its
                ' partner (an empty partner counts as 0) and writes the unpadded sum to the shared
                ' total label. A text that CInt cannot convert, or a sum that overflows Integer,
                ' throws, and the empty Catch leaves the label unchanged.
                Try
                    Select Case sender.Name
                        Case "txtAffAmtOrig"
                            If txtAffAmtPurch.Text = "" Then
                                strProcessAmt = "0"

                            Else
                                strProcessAmt = txtAffAmtPurch.Text
                            End If
                            iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                            lblAffAmtTotal.Text = iTotal
                        Case "txtAffAmtPurch"
                            If txtAffAmtOrig.Text = "" Then
                                strProcessAmt = "0"

                            Else
                                strProcessAmt = txtAffAmtOrig.Text
                            End If
                            iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                            lblAffAmtTotal.Text = iTotal
                        Case "txtAffOrig"
                            If txtAffPurch.Text = "" Then
                                strProcessAmt = "0"

                            Else
                                strProcessAmt = txtAffPurch.Text
                            End If
                            iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                            lblAffTotal.Text = iTotal
                        Case "txtAffPurch"
                            If txtAffOrig.Text = "" Then
                                strProcessAmt = "0"

                            Else
                                strProcessAmt = txtAffOrig.Text
                            End If
                            iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                            lblAffTotal.Text = iTotal
                        Case "txtInstAmtOrig"
                            If txtInstAmtPurch.Text = "" Then
                                strProcessAmt = "0"

                            Else
                                strProcessAmt = txtInstAmtPurch.Text
                            End If
                            iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                            lblInstAmtTotal.Text = iTotal
                        Case "txtInstAmtPurch"
                            If txtInstAmtOrig.Text = "" Then
                                strProcessAmt = "0"

                            Else
                                strProcessAmt = txtInstAmtOrig.Text
                            End If
                            iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                            lblInstAmtTotal.Text = iTotal
                        Case "txtInstOrig"
                            If txtInstPurch.Text = "" Then
                                strProcessAmt = "0"

                            Else
                                strProcessAmt = txtInstPurch.Text
                            End If
                            iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                            lblInstTotal.Text = iTotal
                        Case "txtInstPurch"
                            If txtInstOrig.Text = "" Then
                                strProcessAmt = "0"

                            Else
                                strProcessAmt = txtInstOrig.Text
                            End If
                            iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                            lblInstTotal.Text = iTotal
                    End Select
                Catch ex As Exception
                End Try
                ' Set even when the total could not be computed, so a Delete always counts as a
                ' change.
                Me.FormChanged = True
        End Select
    End Sub

    ''' <summary>
    ''' KeyPress handles three cases: Backspace, which refreshes the total from a predicted text;
    ''' digits, which are length-limited and may auto-tab; and anything else, which is refused with
    ''' a beep.
    ''' </summary>
    Private Sub textKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAffOrig.KeyPress, txtAffPurch.KeyPress, txtAffAmtOrig.KeyPress, txtAffAmtPurch.KeyPress, txtInstOrig.KeyPress, txtInstPurch.KeyPress, txtInstAmtOrig.KeyPress, txtInstAmtPurch.KeyPress
        Dim iTotal As Integer = 0
        If CStr(sender.Text).Trim("0").Length = 0 Then
            sender.Clear()
        End If

        Dim strKeyPress As String = e.KeyChar.ToString

        ' Backspace removes the selection if there is one, otherwise the character before the
        ' caret. Example: "000150" with the caret at 6 becomes "00015", and 15 plus the partner is
        ' shown as the total. With the caret at 0 nothing is removed.
        If strKeyPress = Chr(Keys.Back) Then

            Dim strTextAmt As String = sender.Text
            Dim strProcessAmt As String
            Dim strSelectedLength As Integer = sender.SelectedText.Length

            If strSelectedLength > 0 Then
                strTextAmt = strTextAmt.Remove(sender.SelectionStart, strSelectedLength)
            Else
                If sender.SelectionStart = 0 Then
                    strTextAmt = strTextAmt
                Else
                    strTextAmt = strTextAmt.Remove(sender.SelectionStart - 1, 1)
                End If
            End If

            If strTextAmt.Length = 0 Then
                sender.Clear()
                ' Assigning the number 0 to the String stores "0", so the CInt calls below get a
                ' valid number.
                strTextAmt = 0
            End If

            ' Same pairing as in textKeyDown, but the total is padded to the label width: six
            ' digits for counts and eight for amounts. Example: "00015" plus a partner of "000030"
            ' gives "000045". There is no Try here, so a partner text that CInt cannot convert
            ' raises an exception out of the handler.
            Select Case sender.Name
                Case "txtAffAmtOrig"
                    If txtAffAmtPurch.Text = "" Then
                        strProcessAmt = "0"

                    Else
                        strProcessAmt = txtAffAmtPurch.Text
                    End If
                    iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                    lblAffAmtTotal.Text = iTotal.ToString.PadLeft(8, "0")
                Case "txtAffAmtPurch"
                    If txtAffAmtOrig.Text = "" Then
                        strProcessAmt = "0"

                    Else
                        strProcessAmt = txtAffAmtOrig.Text
                    End If
                    iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                    lblAffAmtTotal.Text = iTotal.ToString.PadLeft(8, "0")
                Case "txtAffOrig"
                    If txtAffPurch.Text = "" Then
                        strProcessAmt = "0"

                    Else
                        strProcessAmt = txtAffPurch.Text
                    End If
                    iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                    lblAffTotal.Text = iTotal.ToString.PadLeft(6, "0")
                Case "txtAffPurch"
                    If txtAffOrig.Text = "" Then
                        strProcessAmt = "0"

                    Else
                        strProcessAmt = txtAffOrig.Text
                    End If
                    iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                    lblAffTotal.Text = iTotal.ToString.PadLeft(6, "0")
                Case "txtInstAmtOrig"
                    If txtInstAmtPurch.Text = "" Then
                        strProcessAmt = "0"

                    Else
                        strProcessAmt = txtInstAmtPurch.Text
                    End If
                    iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                    lblInstAmtTotal.Text = iTotal.ToString.PadLeft(8, "0")
                Case "txtInstAmtPurch"
                    If txtInstAmtOrig.Text = "" Then
                        strProcessAmt = "0"

                    Else
                        strProcessAmt = txtInstAmtOrig.Text
                    End If
                    iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                    lblInstAmtTotal.Text = iTotal.ToString.PadLeft(8, "0")
                Case "txtInstOrig"
                    If txtInstPurch.Text = "" Then
                        strProcessAmt = "0"

                    Else
                        strProcessAmt = txtInstPurch.Text
                    End If
                    iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                    lblInstTotal.Text = iTotal.ToString.PadLeft(6, "0")
                Case "txtInstPurch"
                    If txtInstOrig.Text = "" Then
                        strProcessAmt = "0"

                    Else
                        strProcessAmt = txtInstOrig.Text
                    End If
                    iTotal = CInt(strTextAmt) + CInt(strProcessAmt)
                    lblInstTotal.Text = iTotal.ToString.PadLeft(6, "0")
            End Select

            Me.FormChanged = True

        ElseIf strKeyPress >= CStr(0) AndAlso strKeyPress <= CStr(9) Then

            ' A full field only accepts a digit when some text is selected, because the typed
            ' digit then replaces the selection. Example: with MaxLength 6, a seventh digit typed
            ' with no selection beeps and is dropped.
            If sender.Text.Length > sender.MaxLength - 1 And sender.SelectedText.Length = 0 Then
                Beep()
                e.Handled = True
            End If

            ' Marked as changed even when the digit was refused above.
            Me.FormChanged = True

            ' When this digit fills the field, it is inserted at the caret by hand and focus moves to the next
            ' control in tab order. For example, the 6th digit of a count jumps on. A digit
            ' refused above has already been handled, so this branch only sees fields with room
            ' left.
            If blnAutoTab = True AndAlso sender.Text.Length + 1 = sender.MaxLength AndAlso sender.SelectedText.Length = 0 Then
                sender.SelectedText = e.KeyChar.ToString
                e.Handled = True
                Me.GetNextControl(sender, True).Focus()
            End If
        Else
            ' Any key that is not Backspace or a digit is refused with a beep, so only digits can
            ' be typed.
            Beep()
            e.Handled = True

        End If
    End Sub

    Private Sub textLostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAffPurch.LostFocus, txtAffOrig.LostFocus, txtAffAmtPurch.LostFocus, txtAffAmtOrig.LostFocus, txtInstAmtPurch.LostFocus, txtInstAmtOrig.LostFocus, txtInstOrig.LostFocus, txtInstPurch.LostFocus
        ' Only partly filled, non-empty fields are padded. An empty field stays empty, which
        ' LoadScreen and PrintScreen treat as no value. Example: "45" in a count field becomes
        ' "000045", and "1200" in an amount field becomes "00001200". The width comes from the
        ' control name, not from MaxLength.
        If Not sender.Text.Length = sender.MaxLength And sender.Text.Length > 0 Then
            Dim strvalue As String = sender.Text
            Dim objname As Object = sender.Name
            If objname = "txtAffAmtOrig" _
                OrElse objname = "txtAffAmtPurch" _
                OrElse objname = "txtInstAmtOrig" _
                OrElse objname = "txtInstAmtPurch" Then
                sender.Text = strvalue.PadLeft(8, "0")
            ElseIf objname = "txtAffOrig" _
                OrElse objname = "txtAffPurch" _
                OrElse objname = "txtInstOrig" _
                OrElse objname = "txtInstPurch" Then
                sender.Text = strvalue.PadLeft(6, "0")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Builds a new classLoan from the current screen text, so its edit strings and status start at
    ''' classLoan's defaults rather than the stored record's values. The four totals are copied from
    ''' the labels as shown, not recomputed here.
    ''' </summary>
    Private Function LoanData() As classLoan
        LoanData = New classLoan
        LoanData.loanType = frmMain.loanType
        LoanData.InstOrig = txtInstOrig.Text
        LoanData.InstPurch = txtInstPurch.Text
        LoanData.InstOrigAmt = txtInstAmtOrig.Text
        LoanData.InstPurchAmt = txtInstAmtPurch.Text
        LoanData.AffOrig = txtAffOrig.Text
        LoanData.AffPurch = txtAffPurch.Text
        LoanData.AffOrigAmt = txtAffAmtOrig.Text
        LoanData.AffPurchAmt = txtAffAmtPurch.Text
        LoanData.InstTotal = lblInstTotal.Text
        LoanData.InstTotalAmt = lblInstAmtTotal.Text
        LoanData.AffTotal = lblAffTotal.Text
        LoanData.AffTotalAmt = lblAffAmtTotal.Text
    End Function

    Private Function SaveLoan() As Boolean
        ' Comparing a String to Nothing in VB is also true for "", so each edit list that is null
        ' or empty is stored as "". This matters because LoanData starts a fresh object whose edit
        ' lists may never have been filled.
        If loan.syntaxEdits = Nothing Then
            loan.syntaxEdits = ""
        End If

        If loan.validityEdits = Nothing Then
            loan.validityEdits = ""
        End If

        If loan.qualityEdits = Nothing Then
            loan.qualityEdits = ""
        End If

        ' A total can be one digit longer than its inputs. Example: counts 999999 and 1 sum to
        ' 1000000, which is 7 characters against a MaxLength of 6, so the record is refused.
        If loan.InstTotalAmt.Length > Me.txtInstAmtOrig.MaxLength Or loan.AffTotalAmt.Length > Me.txtAffAmtOrig.MaxLength _
        Or loan.InstTotal.Length > Me.txtInstOrig.MaxLength Or loan.AffTotal.Length > Me.txtAffOrig.MaxLength Then
            Dim AMessage As String = String.Concat("(3163) The field is too small to accept the amount of data you attempted", Environment.NewLine, "to add.  Try inserting or pasting less data.")
            MessageBox.Show(AMessage, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If


        ' Only add and update store anything. In any other mode, such as delete, the function
        ' returns False and FormSaved stays False.
        Select Case mode
            Case UserMode.ADDCMD
                Return submission.NewCommDevLoan(loan)
            Case UserMode.UPDATECMD
                Return submission.UpdateCommDevLoan(loan)
        End Select
        Return False

    End Function

    ''' <summary>
    ''' An empty stored value is shown as an empty field. Any other value is left-padded to six
    ''' digits for counts or eight for amounts. The totals are always padded, so an empty stored
    ''' total shows as all zeros.
    ''' </summary>
    Private Sub LoadScreen()
        If loan.InstOrig.Length = 0 Then
            txtInstOrig.Text = ""
        Else
            txtInstOrig.Text = loan.InstOrig.ToString.PadLeft(6, "0")
        End If

        If loan.InstPurch.Length = 0 Then
            txtInstPurch.Text = ""
        Else
            txtInstPurch.Text = loan.InstPurch.ToString.PadLeft(6, "0")
        End If

        If loan.InstOrigAmt.Length = 0 Then
            txtInstAmtOrig.Text = ""
        Else
            txtInstAmtOrig.Text = loan.InstOrigAmt.ToString.PadLeft(8, "0")
        End If

        If loan.InstPurchAmt.Length = 0 Then
            txtInstAmtPurch.Text = ""
        Else
            txtInstAmtPurch.Text = loan.InstPurchAmt.ToString.PadLeft(8, "0")
        End If

        If loan.AffOrig.Length = 0 Then
            txtAffOrig.Text = ""
        Else
            txtAffOrig.Text = loan.AffOrig.ToString.PadLeft(6, "0")
        End If

        If loan.AffPurch.Length = 0 Then
            txtAffPurch.Text = ""
        Else
            txtAffPurch.Text = loan.AffPurch.ToString.PadLeft(6, "0")
        End If

        If loan.AffOrigAmt.Length = 0 Then
            txtAffAmtOrig.Text = ""
        Else
            txtAffAmtOrig.Text = loan.AffOrigAmt.ToString.PadLeft(8, "0")
        End If

        If loan.AffPurchAmt.Length = 0 Then
            txtAffAmtPurch.Text = ""
        Else
            txtAffAmtPurch.Text = loan.AffPurchAmt.ToString.PadLeft(8, "0")
        End If

        lblInstTotal.Text = loan.InstTotal.ToString.PadLeft(6, "0")
        lblInstAmtTotal.Text = loan.InstTotalAmt.ToString.PadLeft(8, "0")
        lblAffTotal.Text = loan.AffTotal.ToString.PadLeft(6, "0")
        lblAffAmtTotal.Text = loan.AffTotalAmt.ToString.PadLeft(8, "0")
    End Sub

    ''' <summary>
    ''' Builds a report from what is on screen, not from the stored record. Each padded text goes
    ''' through CInt to drop its leading zeros, for example "000045" prints as 45, and an empty
    ''' field prints as 0.
    ''' </summary>
    Private Function PrintScreen() As rptCompositeLoan
        Dim rptLoanRecord As New rptCompositeLoan
        ' Removing the last 10 characters drops " Composite". "Community Development Composite"
        ' becomes "Community Development Screen Print", and "Consortium/Third Party Composite"
        ' becomes "Consortium/Third Party Screen Print".
        rptLoanRecord.lblType.Text = Me.loanName.Remove(Me.loanName.Length - 10, 10) & " Screen Print"
        rptLoanRecord.txtAgency.Text = submission.Transmittal.agencyCode
        rptLoanRecord.txtName.Text = submission.Transmittal.institutionName
        rptLoanRecord.txtRID.Text = submission.Transmittal.RID
        rptLoanRecord.txtStatus.Text = Me.lblStatus.Text
        rptLoanRecord.txtYear.Text = submission.Transmittal.year
        rptLoanRecord.txtInstOrig.Text = CInt(IIf(CStr(txtInstOrig.Text).Length = 0, 0, CStr(txtInstOrig.Text)))
        rptLoanRecord.txtInstPurch.Text = CInt(IIf(CStr(txtInstPurch.Text).Length = 0, 0, CStr(txtInstPurch.Text)))
        rptLoanRecord.txtInstTotal.Text = CInt(IIf(CStr(lblInstTotal.Text).Length = 0, 0, CStr(lblInstTotal.Text)))
        rptLoanRecord.txtInstOrigAmt.Text = CInt(IIf(CStr(txtInstAmtOrig.Text).Length = 0, 0, CStr(txtInstAmtOrig.Text)))
        rptLoanRecord.txtInstPurchAmt.Text = CInt(IIf(CStr(txtInstAmtPurch.Text).Length = 0, 0, CStr(txtInstAmtPurch.Text)))
        rptLoanRecord.txtTotalAmt.Text = CInt(IIf(CStr(lblInstAmtTotal.Text).Length = 0, 0, CStr(lblInstAmtTotal.Text)))

        'If this is loan type 11 then this doesn't apply
        If frmMain.loanType = 10 Then
            ' The affiliate figures print only for type 10. For any other type, including 11,
            ' whose affiliate group Load hides, the affiliate labels and fields are hidden on the
            ' report.
            rptLoanRecord.txtAffOrig.Text = CInt(IIf(CStr(txtAffOrig.Text).Length = 0, 0, CStr(txtAffOrig.Text)))
            rptLoanRecord.txtAffPurch.Text = CInt(IIf(CStr(txtAffPurch.Text).Length = 0, 0, CStr(txtAffPurch.Text)))
            rptLoanRecord.txtAffTotal.Text = CInt(IIf(CStr(lblAffTotal.Text).Length = 0, 0, CStr(lblAffTotal.Text)))
            rptLoanRecord.txtAffOrigAmt.Text = CInt(IIf(CStr(txtAffAmtOrig.Text).Length = 0, 0, CStr(txtAffAmtOrig.Text)))
            rptLoanRecord.txtAffPurchAmt.Text = CInt(IIf(CStr(txtAffAmtPurch.Text).Length = 0, 0, CStr(txtAffAmtPurch.Text)))
            rptLoanRecord.txtAffTotalAmt.Text = CInt(IIf(CStr(lblAffAmtTotal.Text).Length = 0, 0, CStr(lblAffAmtTotal.Text)))
        Else
            rptLoanRecord.lblAffAmt.Visible = False
            rptLoanRecord.lblAffiliate.Visible = False
            rptLoanRecord.lblAffNum.Visible = False
            rptLoanRecord.txtAffOrig.Visible = False
            rptLoanRecord.txtAffPurch.Visible = False
            rptLoanRecord.txtAffTotal.Visible = False
            rptLoanRecord.txtAffOrigAmt.Visible = False
            rptLoanRecord.txtAffPurchAmt.Visible = False
            rptLoanRecord.txtAffTotalAmt.Visible = False
        End If

        rptLoanRecord.Document.Name = "CRA " & Me.loanName & " Loan"

        Return rptLoanRecord
    End Function

    ''' <summary>
    ''' Save flow: do nothing if unchanged, optionally confirm, optionally run Edit_Click to check
    ''' the record and set loanComplete, refuse totals wider than their fields, then store. A record
    ''' that is not complete is stored only when blnSaveIncomplete allows it. A successful store
    ''' marks the submission as changed and closes the form.
    ''' </summary>
    Protected Overrides Sub Save_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Save_Click(sender, e)

        If Not FormChanged Then
            MessageBox.Show("There has been no change to this loan.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim result As DialogResult
            If classDESApp.blnWarnBeforeSave Then
                result = MessageBox.Show("The " & loanName & " record is ready to be stored." & Environment.NewLine & "Do you wish to continue?", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
            Else
                result = DialogResult.OK
            End If

            If result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            If classDESApp.blnEditBeforeSave Then
                ' Edit_Click is passed the save control as sender, so its "record is
                ' complete/incomplete" message box is skipped. The error list dialog still appears
                ' when there are edits to show.
                Edit_Click(sender, e)
            Else
                ' Without a check the record is treated as not complete, so storing it then
                ' depends only on blnSaveIncomplete.
                loan = LoanData()
                loanComplete = False
            End If

            If loanComplete Then
                ' The same width test as in SaveLoan, run before the store so the message appears
                ' before anything else is attempted.
                If loan.InstTotal.Length > Me.txtInstOrig.MaxLength Or loan.InstTotalAmt.Length > Me.txtInstAmtOrig.MaxLength Or loan.AffTotal.Length > Me.txtAffOrig.MaxLength Or loan.AffTotalAmt.Length > Me.txtAffAmtOrig.MaxLength Then
                    Dim AMessage As String = String.Concat("(3163) The field is too small to accept the amount of data you attempted", Environment.NewLine, "to add.  Try inserting or pasting less data.")
                    MessageBox.Show(AMessage, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                FormSaved = SaveLoan()
                If FormSaved Then
                    subChanged = True
                    MessageBox.Show("Record stored successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            Else
                If loan.InstTotal.Length > Me.txtInstOrig.MaxLength Or loan.InstTotalAmt.Length > Me.txtInstAmtOrig.MaxLength Or loan.AffTotal.Length > Me.txtAffOrig.MaxLength Or loan.AffTotalAmt.Length > Me.txtAffAmtOrig.MaxLength Then
                    Dim AMessage As String = String.Concat("(3163) The field is too small to accept the amount of data you attempted", Environment.NewLine, "to add.  Try inserting or pasting less data.")
                    MessageBox.Show(AMessage, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                If classDESApp.blnSaveIncomplete Then
                    FormSaved = SaveLoan()
                    If FormSaved Then
                        subChanged = True
                        MessageBox.Show("Record stored successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                Else
                    ' Leaves the form open with its entries. Nothing is stored and FormSaved stays
                    ' False.
                    Dim AMessage As String = String.Concat("This " & loanName & " is incomplete or contains", Environment.NewLine, "validity errors.  You must either correct the errors and save the record or", Environment.NewLine, "exit the " & loanName & " screen and change the 'CRA", Environment.NewLine, "Configuration Options' to allow storage of records that are incomplete or", Environment.NewLine, "contain error(s).  If you exit the " & loanName, Environment.NewLine, "screen to change the system configuration, you will lose the information", Environment.NewLine, "entered on this record.")
                    MessageBox.Show(AMessage, "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Protected Overrides Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Close_Click(sender, e)

        ' Unsaved changes lead to a prompt. OK tries a save, and Cancel closes and discards the
        ' entries.
        If FormChanged And Not FormSaved Then
            If MessageBox.Show("This record has been modified, but has not been saved.  Click OK to " & Environment.NewLine & _
                "save or Cancel to exit without saving.", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = DialogResult.OK Then
                ' The form closes after Save_Click returns only if the record was stored; a
                ' cancelled or refused save leaves it open.
                Save_Click(sender, e)
                If FormSaved Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs the submission's checks on a fresh LoanData copy. The status tested is the one on that
    ''' copy after submission.LoanEdit has been given it, and the edit lists come back through
    ''' GetCommDevLoanEdits. loanComplete is set here for Save_Click to read.
    ''' </summary>
    Protected Overrides Sub Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Edit_Click(sender, e)

        Dim se As classLoan
        Dim allEdits As String
        loan = LoanData()
        submission.LoanEdit(loan)
        se = submission.GetCommDevLoanEdits
        ' The three lists are joined in validity, syntax, quality order. The Remove calls below
        ' drop the last comma and the character after it, for example "A, B, " becomes "A, B", so
        ' the joined text needs at least one comma whenever the dialog is shown.
        allEdits = se.validityEdits & se.syntaxEdits & se.qualityEdits
        If loan.status = classLoan.LoanStatus.COMPLETE Then
            ' A complete record can still carry quality edits. Only those are copied onto the
            ' loan, and the dialog lists them.
            If se.qualityEdits.Length > 0 Then
                loan.qualityEdits = se.qualityEdits
                Dim frmEditErr As New frmEditErrors
                frmEditErr.LoanType = frmMain.loanType
                frmEditErr.Edits = allEdits.Remove(allEdits.LastIndexOf(","), 2)
                frmEditErr.ShowDialog()
            End If
            ' The result message appears only when the check came from the edit toolbar button or
            ' menu item, not when Save_Click called it.
            If sender.Name = "tbsiEdit" Or sender.Name = "miEditCmd" Then
                MessageBox.Show("This " & loanName & " record is complete.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            loanComplete = True
        Else
            loan.validityEdits = se.validityEdits
            loan.syntaxEdits = se.syntaxEdits
            loan.qualityEdits = se.qualityEdits
            Dim frmEditErr As New frmEditErrors
            frmEditErr.LoanType = frmMain.loanType
            frmEditErr.Edits = allEdits.Remove(allEdits.LastIndexOf(","), 2)
            frmEditErr.ShowDialog()
            If sender.Name = "tbsiEdit" Or sender.Name = "miEditCmd" Then
                MessageBox.Show("This " & loanName & " record is incomplete or contains" & Environment.NewLine & _
                    "errors.  This " & loanName & " record must be" & Environment.NewLine & _
                    "complete before you can export the submission to the Federal Reserve" & Environment.NewLine & _
                    "Board.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            loanComplete = False
        End If
    End Sub

    ''' <summary>
    ''' Add mode blanks every input and shows zero totals at their label widths. Other modes refill
    ''' the screen from loan, padding even empty values, so an empty stored field comes back as
    ''' zeros. Because Edit_Click and Save_Click replace loan with the screen values, undo after a
    ''' check returns to the screen as it was at that check.
    ''' </summary>
    Protected Overrides Sub Undo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Undo_Click(sender, e)

        If mode = UserMode.ADDCMD Then
            txtAffAmtOrig.ResetText()
            txtAffAmtPurch.ResetText()
            lblAffAmtTotal.Text = "00000000"
            txtAffOrig.ResetText()
            txtAffPurch.ResetText()
            lblAffTotal.Text = "000000"


            txtInstAmtOrig.ResetText()
            txtInstAmtPurch.ResetText()
            lblInstAmtTotal.Text = "00000000"
            txtInstOrig.ResetText()
            txtInstPurch.ResetText()
            lblInstTotal.Text = "000000"
        Else
            txtAffAmtOrig.Text = loan.AffOrigAmt.ToString.PadLeft(8, "0")
            txtAffAmtPurch.Text = loan.AffPurchAmt.ToString.PadLeft(8, "0")
            lblAffAmtTotal.Text = loan.AffTotalAmt.ToString.PadLeft(8, "0")
            txtAffOrig.Text = loan.AffOrig.ToString.PadLeft(6, "0")
            txtAffPurch.Text = loan.AffPurch.ToString.PadLeft(6, "0")
            lblAffTotal.Text = loan.AffTotal.ToString.PadLeft(6, "0")

            txtInstAmtOrig.Text = loan.InstOrigAmt.ToString.PadLeft(8, "0")
            txtInstAmtPurch.Text = loan.InstPurchAmt.ToString.PadLeft(8, "0")
            lblInstAmtTotal.Text = loan.InstTotalAmt.ToString.PadLeft(8, "0")
            txtInstOrig.Text = loan.InstOrig.ToString.PadLeft(6, "0")
            txtInstPurch.Text = loan.InstPurch.ToString.PadLeft(6, "0")
            lblInstTotal.Text = loan.InstTotal.ToString.PadLeft(6, "0")
        End If

        ' Reset after the refill, since setting the Text properties above also counts as a change.
        Me.FormChanged = False
        txtInstOrig.Focus()
    End Sub

    Protected Overrides Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Delete_Click(sender, e)

        If MessageBox.Show("Are you sure you want to delete this record?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' Records are keyed by loan type, so the record removed is the single one of this
            ' form's type.
            submission.DeleteCommDevLoan(loan.loanType)
            subChanged = True
            MessageBox.Show("Record Deleted Successfully", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Protected Overrides Sub miPrinterSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The report is built and rendered only when the printer dialog is confirmed, and it
        ' prints to the printer chosen there.
        If printSetup.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim CRALoanPrint As New rptCompositeLoan
            CRALoanPrint = PrintScreen()
            CRALoanPrint.Document.Printer.PrinterName = printSetup.PrinterSettings.PrinterName
            CRALoanPrint.Document.Printer.DocumentName = CRALoanPrint.Document.Name
            CRALoanPrint.Run()
            If GrapeCity.ActiveReports.PrintExtension.Print(CRALoanPrint.Document, False, True) Then
                MessageBox.Show("The record has been printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prints without a setup dialog. The success message appears only if the print call returned
    ''' True and the report's printer settings are valid. Any exception is shown in a message box
    ''' instead of escaping the handler.
    ''' </summary>
    Protected Overrides Sub Print_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim blnStatus As Boolean
        Dim CRALoanPrintPreview As New rptCompositeLoan

        Try
            CRALoanPrintPreview = PrintScreen()
            CRALoanPrintPreview.Document.Printer.DocumentName = CRALoanPrintPreview.Document.Name
            CRALoanPrintPreview.Run()
            blnStatus = GrapeCity.ActiveReports.PrintExtension.Print(CRALoanPrintPreview.Document, False, True)
            If CRALoanPrintPreview.Document.Printer.PrinterSettings.IsValid Then
                If blnStatus Then
                    MessageBox.Show("The record has been printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Protected Overrides Sub miContents_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miContents_Click(sender, e)
        System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.TableOfContents)
    End Sub

    Protected Overrides Sub miHowToUse_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miHowToUse_Click(sender, e)
        System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "crades\Using_Help.htm")
    End Sub

    ''' <summary>
    ''' The help topic follows the current mode. Any other mode opens the help file with an empty
    ''' topic.
    ''' </summary>
    Protected Overrides Sub tbsiHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.tbsiHelp_Click(sender, e)
        Dim strTemp As String

        Select Case mode
            Case UserMode.ADDCMD
                strTemp = "crades\Adding_a_Loan_Record.htm"
            Case UserMode.DELETECMD
                strTemp = "crades\Deleting_a_Loan_Record.htm"
            Case UserMode.UPDATECMD
                strTemp = "crades\Updating_a_Loan_Record.htm"
            Case Else
                strTemp = ""
        End Select
        System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, strTemp)
    End Sub

    Protected Overrides Sub miScreenHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miScreenHelp_Click(sender, e)
        Dim strTemp As String

        Select Case mode
            Case UserMode.ADDCMD
                strTemp = "crades\Adding_a_Loan_Record.htm"
            Case UserMode.DELETECMD
                strTemp = "crades\Deleting_a_Loan_Record.htm"
            Case UserMode.UPDATECMD
                strTemp = "crades\Updating_a_Loan_Record.htm"
            Case Else
                strTemp = ""
        End Select
        System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, strTemp)
    End Sub

    Protected Overrides Sub miAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miAbout_Click(sender, e)
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Recomputes both totals of the kind that changed, counts or amounts, but only for pairs whose
    ''' two fields are both non-empty. Example: "000120" and "000030" give "000150". A pair with an
    ''' empty side keeps its old total, and a text that cannot convert, or a sum that overflows
    ''' Int32, is ignored by the empty Catch.
    ''' </summary>
    Private Sub FieldsTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAffOrig.TextChanged, txtAffPurch.TextChanged, txtAffAmtOrig.TextChanged, txtAffAmtPurch.TextChanged, txtInstOrig.TextChanged, txtInstPurch.TextChanged, txtInstAmtOrig.TextChanged, txtInstAmtPurch.TextChanged
        Try
            Select Case sender.name
                Case "txtAffAmtOrig", "txtAffAmtPurch", "txtInstAmtOrig", "txtInstAmtPurch"
                    If Not txtAffAmtOrig.Text = "" And Not txtAffAmtPurch.Text = "" Then
                        lblAffAmtTotal.Text = (CType(txtAffAmtOrig.Text, Int32) + CType(txtAffAmtPurch.Text, Int32)).ToString.PadLeft(8, "0")
                    End If
                    If Not txtInstAmtOrig.Text = "" And Not txtInstAmtPurch.Text = "" Then
                        lblInstAmtTotal.Text = (CType(txtInstAmtOrig.Text, Int32) + CType(txtInstAmtPurch.Text, Int32)).ToString.PadLeft(8, "0")
                    End If
                Case "txtAffOrig", "txtAffPurch", "txtInstOrig", "txtInstPurch"
                    If Not txtAffOrig.Text = "" And Not txtAffPurch.Text = "" Then
                        lblAffTotal.Text = (CType(txtAffOrig.Text, Int32) + CType(txtAffPurch.Text, Int32)).ToString.PadLeft(6, "0")
                    End If
                    If Not txtInstOrig.Text = "" And Not txtInstPurch.Text = "" Then
                        lblInstTotal.Text = (CType(txtInstOrig.Text, Int32) + CType(txtInstPurch.Text, Int32)).ToString.PadLeft(6, "0")
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

End Class
