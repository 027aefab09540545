Imports System.Data.SqlServerCe
Imports System.ComponentModel
Imports COMMON
''' <summary>
''' Composite Summary screen. Loan types come from the frmRecordType default instance and the
''' location filter from the four code boxes. Reports are built on bgWorker and then previewed or
''' printed.
''' </summary>
Public Class frmCompositeSummary
    Private recordTypes As New List(Of String)() 'used for frmRecordType
    Private numberToCompute As Integer = 0
    Private highestPercentageReached As Integer = 0
    Private isPreview As Boolean = False
    Private dl As DialogResult

    Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" (ByVal name As String) As Boolean

    ''' <summary>
    ''' Disposing the frmRecordType default instance means the next use creates a new one, so
    ''' earlier selections are not carried over. The main panel hidden in Load is shown again here.
    ''' </summary>
    Private Sub frmCompositeSummary_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        frmMain.panelMain.Visible = True
        Me.Dispose()
        frmRecordType.Dispose()

    End Sub

    ''' <summary>
    ''' The main panel stays hidden while this screen is open and is shown again in FormClosing.
    ''' </summary>
    Private Sub frmCompositeSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        frmMain.panelMain.Visible = False
        lblDesc.Text = "This report produces aggregate loan counts, amounts and" + Environment.NewLine + "percentages by loan type and loan value categories." + Environment.NewLine + Environment.NewLine + _
        "The time required to generate this report may vary depending" + Environment.NewLine + "upon the size of your submission.  If you do not want to" + Environment.NewLine + "generate this report, click on the Cancel button to return to" + Environment.NewLine + "the Front Page." + Environment.NewLine + Environment.NewLine + "To view a sample of this report and/or for additional" + Environment.NewLine + "information, click on the Help button."
        'for frmRecordType form
        recordTypes.Add("Small Business")
        recordTypes.Add("Small Farm")
        recordTypes.Add("Other Lines/Loans for Small Business")
        recordTypes.Add("Motor Vehicle")
        recordTypes.Add("Credit Card")
        recordTypes.Add("Other Secured Consumer")
        recordTypes.Add("Other Unsecured Consumer")
        recordTypes.Add("Other Miscellaneous Loan Data")
        ' This list is shared with frmRecordType. btnSelect treats a count of 8 as all types, so
        ' this list and that number must change together.
        frmRecordType.RecordType = recordTypes
    End Sub

    ''' <summary>
    ''' Print and Preview follow the label text, so "&lt;NONE SELECTED&gt;" must match the text set
    ''' in btnSelect and in the designer. The count check runs last, so Preview stays off for more
    ''' than one type whatever the text says.
    ''' </summary>
    Private Sub lblSelected_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSelected.TextChanged
        If lblSelected.Text <> "<NONE SELECTED>" Then
            btnPrint.Enabled = True
            btnPreview.Enabled = True
        Else
            btnPrint.Enabled = False
            btnPreview.Enabled = False
        End If
        If frmRecordType.SelectedType.Count > 1 Then
            btnPreview.Enabled = False
        End If
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        frmRecordType.Text = "Select Micro Loan Data Type(s)"
        frmRecordType.ShowDialog()

        If frmRecordType.DialogResult = Windows.Forms.DialogResult.OK Then
            ' 8 is the number of entries added in frmCompositeSummary_Load.
            If frmRecordType.SelectedType.Count = 8 Then
                lblSelected.Text = "<ALL SELECTED>"
            ElseIf frmRecordType.SelectedType.Count = 0 Then
                lblSelected.Text = "<NONE SELECTED>"
            Else
                lblSelected.Text = frmRecordType.SelectedType.Count & " SELECTED"
            End If
            If frmRecordType.SelectedType.Count > 1 Then
                MessageBox.Show("'Preview' is disabled when you select more than one record type.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' RunWorkerAsync throws InvalidOperationException while the worker is busy. This check
        ' also keeps numberToCompute and isPreview from changing during a run.
        If Not bgWorker.IsBusy Then

            ' Call BackgroundWorker.RunWorkerAsync method to start the background operation.
            lblDescription.Visible = False
            lblDesc.Visible = False
            lblProgress.Visible = True
            ' Progress runs in 1 + 2 steps per selected type: one step before the loop, one after
            ' a type's figures are worked out (or its no-loans layout is set), and one after its
            ' report is added. With 3 types this is 7 steps, so the first step shows CInt(1 / 7 *
            ' 100) = 14%.
            numberToCompute = 1 + (frmRecordType.SelectedType.Count * 2)
            prgReports.Visible = True
            btnCancelReports.Visible = True
            highestPercentageReached = 0
            isPreview = False
            bgWorker.RunWorkerAsync(frmRecordType.SelectedType)

        End If

    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click

        If Not bgWorker.IsBusy Then
            ' Call BackgroundWorker.RunWorkerAsync method to start the background operation.
            lblDescription.Visible = False
            lblDesc.Visible = False
            btnCancelReports.Visible = True
            prgReports.Visible = True
            lblProgress.Visible = True
            ' 3 is 1 + 2 × 1, the step count for a single type. lblSelected_TextChanged turns
            ' Preview off when more than one type is selected, and the completed handler previews
            ' only the first report.
            numberToCompute = 3
            highestPercentageReached = 0
            isPreview = True
            bgWorker.RunWorkerAsync(frmRecordType.SelectedType)
        End If

    End Sub

    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        Dim strPrinter As String

        If printSetup.ShowDialog = DialogResult.OK Then
            ' The chosen printer is applied by making it the Windows default for the user. This
            ' stays in effect after the form closes and for other programs. Nothing changes when
            ' the chosen printer is already the default.
            If printSetup.PrinterSettings.IsDefaultPrinter = False Then
                strPrinter = printSetup.PrinterSettings.PrinterName
                Try : SetDefaultPrinter(strPrinter) : Catch ex As TypeLoadException : End Try
            End If
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click


        frmMain.panelMain.Visible = True
        frmRecordType.Dispose()
        Me.Dispose()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Composite_Summary_Report.htm")
    End Sub

    Private Sub btnMSA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMSA.Click


        Dim frmFind As New frmProbLocation

        'pass the state value to frmProbLocation
        If txtState.Text.Length = 0 Then
            frmFind.State = ""
        Else
            frmFind.State = txtState.Text
        End If
        classCensusData.locType = classCensusData.locationType.MSA
        frmFind.ShowDialog()

        If frmFind.DialogResult = Windows.Forms.DialogResult.OK Then
            'display the MSA code
            Dim Loc As String

            Loc = frmFind.lstLocation.SelectedItem.ToString

            If Loc = "NA" Then
                txtMSA.Text = "NA"

                If classDESApp.blnDispLocNames = True Then
                    lblMSA.Text = "Not in MSA/MD"
                End If

            Else

                ' Items other than "NA" are read by position: the first five characters are the
                ' MSA code and the description starts at index 7. Each item must therefore have at
                ' least 7 characters.
                Dim MSACode As String = Loc.Substring(0, 5)
                Dim MSADesc = Loc.Substring(7)

                txtMSA.Text = MSACode
                If classDESApp.blnDispLocNames = True Then
                    lblMSA.Text = MSADesc
                End If

            End If

        ElseIf frmFind.DialogResult = Windows.Forms.DialogResult.Abort Then
            ' Abort from frmProbLocation means the list had nothing to choose from.
            frmError.lblError.Text = "There are no MSA/MDs to choose from."
            Beep()
            frmError.ShowDialog()

        End If


    End Sub

    Private Sub btnState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnState.Click

        Dim frmFind As New frmProbLocation

        'pass the MSA value to frmProbLocation
        If txtMSA.Text.Length = 0 Then
            frmFind.MSA = ""
        Else
            frmFind.MSA = txtMSA.Text
        End If
        classCensusData.locType = classCensusData.locationType.State
        frmFind.ShowDialog()

        If frmFind.DialogResult = Windows.Forms.DialogResult.OK Then
            'display the state code and name
            Dim Loc As String = frmFind.lstLocation.SelectedItem.ToString
            ' The state code is the first two characters, which may hold a leading space, hence
            ' the TrimStart below. The name starts at index 4.
            Dim stCode = Loc.Substring(0, 2)
            Dim stName = Loc.Substring(4)

            txtState.Text = stCode.TrimStart(" "c)
            If classDESApp.blnDispLocNames = True Then
                lblStateName.Text = stName
            End If
            'if the county is not a blank string, get the new county name
            If txtCounty.TextLength = 3 Then
                ' A complete county code is looked up again, since its name depends on the state
                ' just picked.
                lblCountyName.Text = classCensusData.GetCountyName(stCode, txtCounty.Text)
            End If

        ElseIf frmFind.DialogResult = Windows.Forms.DialogResult.Abort Then
            frmError.lblError.Text = "There are no states to choose from."
            Beep()
            frmError.ShowDialog()

        End If


    End Sub

    Private Sub btnCounty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCounty.Click

        ' Counties are listed per state, so without a state code no list is opened.
        If txtState.Text.Length <> 0 Then

            Dim frmFind As New frmProbLocation

            classCensusData.locType = classCensusData.locationType.County
            frmFind.State = txtState.Text
            If txtMSA.Text.Length > 0 Then
                'pass the MSA and State value to frmProbLocation
                frmFind.MSA = txtMSA.Text
            Else
                frmFind.MSA = ""
            End If

            frmFind.ShowDialog()

            If frmFind.DialogResult = Windows.Forms.DialogResult.OK Then
                'display the MSA code, state code and county name
                Dim Loc As String = frmFind.lstLocation.SelectedItem.ToString
                ' County items are read by fixed position: code in characters 0 to 2, MSA from
                ' index 5, county name from index 12.
                Dim CntyCode = Loc.Substring(0, 3)
                Dim CntyName As String
                Dim MSA As String
                Dim MSAname As String

                ' "NA" at index 5 means the county is in no MSA, and everything from index 12 is
                ' the county name.
                If Loc.Substring(5, 2) = "NA" Then
                    MSA = Loc.Substring(5, 2)
                    CntyName = Loc.Substring(12)
                    MSAname = "Not in MSA/MD"
                Else
                    MSA = Loc.Substring(5, 5)
                    ' With an MSA, the county name runs from index 12 to the first comma, and the
                    ' MSA name starts three characters after that comma. Such an item must have a
                    ' comma at or after index 12.
                    CntyName = Loc.Substring(12, Loc.IndexOf(",") - 12)
                    MSAname = Loc.Substring(Loc.IndexOf(",") + 3)
                End If

                txtCounty.Text = CntyCode
                txtMSA.Text = MSA
                If classDESApp.blnDispLocNames = True Then
                    lblCountyName.Text = CntyName
                    lblMSA.Text = MSAname
                End If


            ElseIf frmFind.DialogResult = Windows.Forms.DialogResult.Abort Then
                frmError.lblError.Text = "There are no counties to choose from."
                Beep()
                frmError.ShowDialog()
            End If
        Else
            frmError.lblError.Text = "There are no counties to choose from."
            Beep()
            frmError.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Both key handlers serve all four location boxes and tell them apart by control name.
    ''' Renaming a box means updating these Case strings as well.
    ''' </summary>
    Private Sub textboxKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTract.KeyDown, txtState.KeyDown, txtMSA.KeyDown, txtCounty.KeyDown
        Dim Str As String = sender.Text

        'if the key pressed is the Delete key, clear the name labels next to
        'the state, county and msa text boxes
        Select Case e.KeyCode
            Case Keys.Delete
                Select Case sender.Name
                    Case "txtCounty"
                        lblCountyName.Text = ""
                    Case "txtState"
                        lblStateName.Text = ""
                    Case "txtMSA"
                        lblMSA.Text = ""
                    Case "txtTract"
                        lblTractName.Text = ""
                End Select
                ' "NA" is not a code, so Delete clears it whole instead of one character.
                If Str.Length > 0 Then
                    If Str = "NA" Then
                        sender.Text = ""
                    End If
                End If
        End Select

    End Sub


    Private Sub textboxKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTract.KeyPress, txtState.KeyPress, txtMSA.KeyPress, txtCounty.KeyPress

        Dim Chr As String
        Dim Str As String = sender.Text

        Chr = e.KeyChar.ToString

        ' A period or backspace is let through, since Handled stays False. It clears the matching
        ' name label because the code is being edited, and an "NA" box is emptied outright.
        If Chr = "." Or Chr = ChrW(8) Then
            Select Case sender.Name
                Case "txtCounty"
                    lblCountyName.Text = ""
                Case "txtState"
                    lblStateName.Text = ""
                Case "txtMSA"
                    lblMSA.Text = ""
                Case "txtTract"
                    lblTractName.Text = ""
            End Select
            If Str.Length > 0 Then
                If Str = "NA" Then
                    sender.Text = ""
                End If
            End If
            Exit Sub
        ElseIf e.KeyChar >= "0"c And e.KeyChar <= "9"c Then
            'check the length of text box for numbers
            If Str.Length > sender.MaxLength Then
                Beep()
                Exit Sub
            End If
        Else
            ' Typing N or A replaces the whole MSA or Tract box with "NA" and swallows the key.
            ' The state and county boxes beep instead, so they never hold "NA".
            If Chr = "n" Or Chr = "N" Or Chr = "a" Or Chr = "A" Then
                Dim nm As String = sender.name
                Select Case nm
                    Case "txtLoanAmount", "txtMSA", "txtTract"
                        sender.Text = "NA"
                        e.Handled = True
                        Exit Sub
                    Case Else
                        Beep()
                        e.Handled = True
                        Exit Sub
                End Select

            Else
                'block any invalid entries
                Beep()
                e.Handled = True
                Exit Sub
            End If
        End If

    End Sub

    Private Sub Loc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTract.TextChanged, txtState.TextChanged, txtMSA.TextChanged, txtCounty.TextChanged

        ' A lookup runs only when a box is full or holds "NA", so partial typing does not query
        ' census data. Padding in the LostFocus handlers also lands here once a box reaches its
        ' MaxLength.
        If sender.Text.Length = sender.MaxLength Or sender.Text = "NA" Then
            If classDESApp.blnDispLocNames = True Then
                ' if the text box has reached its max length of numbers, find the
                'corresponding Census Data Name linked to this location control,
                'display the data name and put the correct value in each of the
                'code variables (whether or not the text boxes were filled in manually
                'or by the Locations form


                getCensusNames(sender.Name)

            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pads to the 2-character code, so "6" becomes "06". Reaching MaxLength then makes
    ''' Loc_TextChanged look up the state name.
    ''' </summary>
    Private Sub txtState_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtState.LostFocus
        If txtState.Text.Length > 0 Then
            txtState.Text = txtState.Text.PadLeft(2, "0")
        End If
    End Sub

    ''' <summary>
    ''' Pads to 3 characters, so "31" becomes "031" and the county lookup can run.
    ''' </summary>
    Private Sub txtCounty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCounty.LostFocus
        If txtCounty.Text.Length > 0 Then
            txtCounty.Text = txtCounty.Text.PadLeft(3, "0")
        End If
    End Sub

    ''' <summary>
    ''' "NA" is left as it is; "123" becomes "00123".
    ''' </summary>
    Private Sub txtMSA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMSA.LostFocus
        If txtMSA.Text.Length > 0 And txtMSA.Text <> "NA" Then
            txtMSA.Text = txtMSA.Text.PadLeft(5, "0")
        End If
    End Sub


    Private Sub txtTract_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTract.LostFocus
        'verify the censustract value by
        'padding the value with leading zeros
        Dim splitStr() As String
        Dim strNum As String
        If txtTract.Text.Length > 0 And txtTract.Text <> "NA" Then
            If txtTract.Text.IndexOf(".") > 0 Then
                'if there is a period in the text string,
                'pad the left of period with zeros until
                'the complete string is 4 in length.
                'pad the right of the period until the
                'complete string is 2 in length
                splitStr = txtTract.Text.Split(".")
                ' "12.5" becomes "0012.50" and "123.45" becomes "0123.45". The check above needs
                ' the period after the first character, so a leading period goes to the no-period
                ' branch.
                txtTract.Text = splitStr(0).PadLeft(4, "0") & "." & splitStr(1).PadRight(2, "0")
            Else
                'if there is no period in the text sting
                'the variable is over 4 in length,
                'start at the most right 6 characters and
                'insert a period in the middle
                If txtTract.TextLength > 4 Then
                    strNum = txtTract.Text
                    ' Seven digits without a period keep the first four and the next two.
                    ' "1234567" becomes "1234.56" and the last digit is dropped.
                    If strNum.Length >= 7 Then
                        txtTract.Text = strNum.Substring(0, 4) & "." & strNum.Substring(4, 2)
                    Else
                        ' Five or six digits are padded to six and then split 4.2, so "12345"
                        ' becomes "0123.45". Up to four digits get ".00" added, so "12" becomes
                        ' "0012.00".
                        strNum = strNum.PadLeft(6, "0")
                        txtTract.Text = strNum.Substring(0, 4) & "." & strNum.Substring(4, 2)
                    End If
                Else
                    'if the variable is under 4 in length,
                    'pad the left of the txtTract.Text with zeros
                    'until the complete string is 4 in length,
                    'add a period to the string
                    'add two zeros to the right of the period

                    txtTract.Text = txtTract.Text.PadLeft(4, "0") & ".00"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' CancelAsync only sets CancellationPending. The run stops at the next check in
    ''' generateReport, so a query already running finishes first.
    ''' </summary>
    Private Sub btnCancelReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelReports.Click
        bgWorker.CancelAsync()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. generateReport returns Nothing when cancelled, and e.Cancel is
    ''' set again below in case cancellation arrived after its last check.
    ''' </summary>
    Private Sub bgWorker_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bgWorker.DoWork

        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        ' Assign the result of the computation
        ' to the Result property of the DoWorkEventArgs
        ' object. This is will be available to the 
        ' RunWorkerCompleted eventhandler.        
        e.Result = generateReport(CType(e.Argument, List(Of String)), worker, e)
        ' If the operation was canceled by the user,  
        ' set the DoWorkEventArgs.Cancel property to true.
        If (worker.CancellationPending) Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Values stay within 0 to 100 only while generateReport's steps match
    ''' numberToCompute.
    ''' </summary>
    Private Sub bgWorker_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles bgWorker.ProgressChanged
        prgReports.Value = e.ProgressPercentage
        lblProgress.Text = e.ProgressPercentage.ToString + "%"
    End Sub

    Private Sub bgWorker_RunWorkerCompleted(ByVal sender As Object, _
                    ByVal e As RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted

        Cursor.Current = Cursors.WaitCursor

        If e.Cancelled Then
            ' Handle the case where the user canceled the operation.
            ' Note that due to a race condition in the DoWork event handler, the Cancelled flag
            ' may not have been set, even though CancelAsync was called.
            MessageBox.Show("The Report has been cancelled by the user." + Environment.NewLine + "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnCancelReports.Visible = False
            prgReports.Visible = False
            lblDescription.Visible = True
            lblDesc.Visible = True
            Return
        End If

        If Not (e.Error Is Nothing) Then
            MessageBox.Show(String.Format("An error occurred: {0}", e.Error.Message))
            btnCancelReports.Visible = False
            prgReports.Visible = False
            lblDescription.Visible = True
            lblDesc.Visible = True
            Return
        End If

        ' Finally, handle the case where the operation succeeded.

        Dim rpt As New List(Of rptCompSummary)
        ' The Cancelled and Error checks above must stay ahead of this line. Reading e.Result
        ' after a cancel, or after an exception in DoWork, raises an exception instead of
        ' returning the list.
        rpt = CType(e.Result, List(Of rptCompSummary))

        ' isPreview was set by the button that started this run, and the IsBusy guard keeps it
        ' fixed until here.
        If isPreview = True Then
            Dim repView As New frmReportViewer
            ' Only the first report is shown; any further reports in the list are ignored in
            ' preview.
            repView.Text = rpt(0).Document.Name
            repView.rpt = rpt(0)
            Cursor.Current = Cursors.Arrow
            repView.ShowDialog()
            repView.Dispose()
        Else

            ' Each report is run before its document is printed. Reports go out one after another
            ' on the UI thread, so the form waits until all have been sent.
            For Each rs As rptCompSummary In rpt
                rs.Run()
                GrapeCity.ActiveReports.PrintExtension.Print(rs.Document, False, False)
            Next
            Cursor.Current = Cursors.Arrow
            MessageBox.Show("The Composite Summary Report(s) have printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        btnCancelReports.Visible = False
        prgReports.Visible = False
        lblProgress.Visible = False
        lblDescription.Visible = True
        lblDesc.Visible = True

    End Sub

    ''' <summary>
    ''' Fills the name labels from census data for whichever codes are complete. When Source is the
    ''' county box, the MSA box is also set from the county's record.
    ''' </summary>
    Private Sub getCensusNames(ByVal Source As String)

        Dim validMSA As String = txtMSA.Text
        Dim validTract As String = txtTract.Text

        'only set value to a variable so that
        'if the text box has "NAs" in it,
        'it will not throw the variable off
        '"NA" is not legal for MSA  or Tract
        Dim CountyMSA As String = ""

        ' "NA" is replaced only in these local copies. "00000" makes the MSA label read "Not in
        ' MSA/MD", and "9999.99" has the 7 characters the tract lookup check below requires.
        If txtMSA.Text = "NA" Then
            validMSA = "00000"
        Else
            validMSA = txtMSA.Text
        End If
        If txtTract.Text = "NA" Then
            validTract = "9999.99"
        Else
            validTract = txtTract.Text
        End If

        If validMSA = "00000" Then
            lblMSA.Text = "Not in MSA/MD"
        ElseIf validMSA.Length = 5 Then
            lblMSA.Text = classCensusData.GetMSAName(validMSA)
        End If

        'state name is retrieved by the code;
        'the code, however, may be retreived by the
        'state name.  frmProbLocations is populated for each record
        'field to give the submitter an easy location
        'to choose from.  Therefore, the state and
        'MSA codes may be provided on the form
        'rather than being looked up from the database


        If txtState.TextLength = 2 Then
            'write the state name on the form first
            lblStateName.Text = classCensusData.GetStateName(txtState.Text)
            'if county is found, compare the name on the
            'form to the name found in the database
            If Source = "txtCounty" Then
                If txtCounty.TextLength = 3 Then
                    CountyMSA = classCensusData.GetCountyandMSA(txtState.Text, txtCounty.Text)
                    If CountyMSA.Length > 0 Then

                        ' CountyMSA is read as county name, MSA code and MSA name, split on ";". A
                        ' found county needs at least two fields, and a county with an MSA other
                        ' than "00000" needs a third.
                        Dim CS As String() = CountyMSA.Split(";")
                        lblCountyName.Text = CS(0)
                        'if there is a name for the county
                        'validate the msa
                        If CS(1) = "00000" Then
                            ' Setting txtMSA here, to "NA" or to a five-digit code, raises
                            ' Loc_TextChanged for txtMSA, which calls this method again with
                            ' Source "txtMSA". That inner call skips the county branch, so the
                            ' re-entry goes only one level deep.
                            txtMSA.Text = "NA"
                            lblMSA.Text = "Not in MSA/MD"
                        Else
                            txtMSA.Text = CS(1)
                            lblMSA.Text = CS(2)
                        End If
                    End If

                End If
            End If
        End If
        ' The tract name is looked up only when all four codes are complete: MSA 5, state 2,
        ' county 3 and tract 7 characters, as in "0123.45".
        If validMSA.Length = 5 And txtState.TextLength = 2 And txtCounty.TextLength = 3 And validTract.Length = 7 Then
            lblTractName.Text = classCensusData.GetTractName(txtMSA.Text, txtState.Text, txtCounty.Text, validTract)
        End If

    End Sub

    ''' <summary>
    ''' Builds one rptCompSummary per selected type, with counts, amounts and shares by amount band
    ''' plus affiliate and revolving figures. Every early return yields Nothing with e.Cancel set.
    ''' </summary>
    Private Function generateReport(ByVal selItem As List(Of String), ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As List(Of rptCompSummary)
        ' Whole numbers with group separators: 1234567 shows as "1,234,567" and 12.6 as "13".
        Dim strFormat As String = "#,##0"
        Dim ds As New DataSet
        Dim cr As New classReport
        Dim reportsList As New List(Of rptCompSummary)()

        ' progressCounter must never pass numberToCompute. Any progress step added or removed in
        ' this method needs the same change to the count set in btnPrint_Click and
        ' btnPreview_Click. Otherwise the percentage goes over 100 and setting ProgressBar.Value
        ' throws.
        Dim progressCounter As Integer = 0

        ' Abort the operation if the user has canceled.
        ' Note that a call to CancelAsync may have set 
        ' CancellationPending to true just after the 
        ' last invocation of this method exits, so this 
        ' code will not have the opportunity to set the 
        ' DoWorkEventArgs.Cancel flag to true. This means
        ' that RunWorkerCompletedEventArgs.Cancelled will
        ' not be set to true in your RunWorkerCompleted
        ' event handler. This is a race condition.

        If (worker.CancellationPending = True) Then
            ' Setting e.Cancel before returning Nothing lets RunWorkerCompleted take its Cancelled
            ' path and never read e.Result.
            e.Cancel = True
            Return Nothing
        ElseIf e.Cancel = False Then
            'increment the progress counter
            progressCounter += 1
            'set the percentage of the progress
            Dim percentageComplete As Integer = CInt(CSng(progressCounter) / CSng(numberToCompute) * 100)
            'if the percentageComplete is higher than the highestPercentageReached
            'which is set originally at 0, set the highestPercentageReached to the progress
            'percentageComplete.
            If percentageComplete > highestPercentageReached Then
                ' Progress is reported only when the whole percentage rises, so equal values raise
                ' no ProgressChanged event. CInt rounds halves to even.
                highestPercentageReached = percentageComplete
                worker.ReportProgress(percentageComplete)
            End If
            ' Reports are built, and later printed, in the order of the selected list.
            For i As Integer = 0 To selItem.Count - 1

                If (worker.CancellationPending = True) Then
                    e.Cancel = True
                    Return Nothing
                ElseIf e.Cancel = False Then
                    Dim rpt As New rptCompSummary

                    'set counters
                    Dim OrigNumLEQ100K As Integer = 0
                    ' Declared inside the loop, so every counter starts at zero for each type's
                    ' report.
                    Dim OrigAmtLEQ100K As Integer = 0
                    Dim PurchNumLEQ100K As Integer = 0
                    Dim PurchAmtLEQ100K As Integer = 0
                    Dim OrigNumGT100K As Integer = 0
                    Dim OrigAmtGT100K As Integer = 0
                    Dim PurchNumGT100K As Integer = 0
                    Dim PurchAmtGT100K As Integer = 0
                    Dim OrigNumGT250K As Integer = 0
                    Dim OrigAmtGT250K As Integer = 0
                    Dim PurchNumGT250K As Integer = 0
                    Dim PurchAmtGT250K As Integer = 0

                    Dim PerOrigNumLEQ100K As Double = 0.0
                    Dim PerOrigAmtLEQ100K As Double = 0.0
                    Dim PerPurchNumLEQ100K As Double = 0.0
                    Dim PerPurchAmtLEQ100K As Double = 0.0
                    Dim perOrigNumGT100K As Double = 0.0
                    Dim perOrigAmtGT100K As Double = 0.0
                    Dim perPurchNumGT100K As Double = 0.0
                    Dim perPurchAmtGT100K As Double = 0.0
                    Dim perOrigNumGT250K As Double = 0.0
                    Dim perOrigAmtGT250K As Double = 0.0
                    Dim perPurchNumGT250K As Double = 0.0
                    Dim perPurchAmtGT250K As Double = 0.0

                    'totals used for the percent calculations
                    Dim dblOrigNumTotal As Double = 0.0
                    ' These totals are Doubles, so the share divisions below are floating point.
                    Dim dblOrigAmtTotal As Double = 0.0
                    Dim dblPurchNumTotal As Double = 0.0
                    Dim dblPurchAmtTotal As Double = 0.0

                    Dim perOrigNumTotal As Double = 0.0
                    Dim perOrigAmtTotal As Double = 0.0
                    Dim perPurchNumTotal As Double = 0.0
                    Dim perPurchAmtTotal As Double = 0.0

                    'revolving credit counts
                    Dim intRNum As Integer = 0
                    Dim intRAmt As Integer = 0
                    Dim dblPerRNum As Double = 0.0
                    Dim dblPerRAmt As Double = 0.0

                    'affiliate loan counts
                    Dim intAffNum As Integer = 0
                    Dim intAffAmt As Integer = 0
                    Dim dblPerAffNum As Double = 0.0
                    Dim dblPerAffAmt As Double = 0.0

                    Dim lblAgencyText As String
                    ' Agency codes 1 to 4 map to names. Any other value is printed as text on the
                    ' report instead of stopping the run.
                    Select Case classDESApp.submission.Transmittal.agencyCode
                        Case 1
                            lblAgencyText = "OCC"
                        Case 2
                            lblAgencyText = "FRS"
                        Case 3
                            lblAgencyText = "FDIC"
                        Case 4
                            lblAgencyText = "OTS"
                        Case Else
                            lblAgencyText = "Invalid Agency Code"
                    End Select

                    rpt.lblAddress.Text = classDESApp.submission.Transmittal.streetAddress
                    rpt.lblAgency.Text = lblAgencyText
                    rpt.lblCityStateZip.Text = classDESApp.submission.Transmittal.city & ", " & classDESApp.submission.Transmittal.state & "  " & classDESApp.submission.Transmittal.zipCode
                    rpt.lblMSA.Text = txtMSA.Text
                    rpt.lblState.Text = txtState.Text
                    rpt.lblCounty.Text = txtCounty.Text
                    rpt.lblTract.Text = txtTract.Text
                    rpt.lblDate.Text = Now.ToShortDateString
                    rpt.lblHeader.Text = "COMMUNITY REINVESTMENT ACT" & Environment.NewLine & "COMPOSITE SUMMARY REPORT" & Environment.NewLine & selItem(i) & " Records"
                    rpt.lblName.Text = classDESApp.submission.Transmittal.institutionName
                    rpt.lblRID.Text = classDESApp.submission.Transmittal.RID
                    rpt.lblTime.Text = Now.ToShortTimeString
                    rpt.lblYear.Text = classDESApp.submission.Transmittal.year

                    ' Abort the operation if the user has canceled.
                    ' Note that a call to CancelAsync may have set 
                    ' CancellationPending to true just after the 
                    ' last invocation of this method exits, so this 
                    ' code will not have the opportunity to set the 
                    ' DoWorkEventArgs.Cancel flag to true. This means
                    ' that RunWorkerCompletedEventArgs.Cancelled will
                    ' not be set to true in your RunWorkerCompleted
                    ' event handler. This is a race condition.

                    If (worker.CancellationPending = True) Then
                        e.Cancel = True
                        Return Nothing
                    ElseIf e.Cancel = False Then
                        ' The query runs again for each type, with the location filter read from
                        ' the four boxes at that moment.
                        ds = cr.getCompositeData(selItem(i), Me.txtMSA.Text, Me.txtState.Text, Me.txtCounty.Text, Me.txtTract.Text)
                    End If
                    ' Only a data set of Nothing takes the no-loans layout below. A table with no
                    ' rows skips the row loop and still prints every figure as zero.
                    If Not ds Is Nothing Then
                        If ds.Tables(0).Rows.Count > 0 Then
                            ' origAmt is a Long, but the Integer sums it is added to raise
                            ' OverflowException once they pass 2,147,483,647. That exception ends
                            ' the run and reaches RunWorkerCompleted through e.Error.
                            Dim origAmt As Long = 0
                            For Each row As DataRow In ds.Tables(0).Rows
                                ' Abort the operation if the user has canceled.
                                ' Note that a call to CancelAsync may have set 
                                ' CancellationPending to true just after the 
                                ' last invocation of this method exits, so this 
                                ' code will not have the opportunity to set the 
                                ' DoWorkEventArgs.Cancel flag to true. This means
                                ' that RunWorkerCompletedEventArgs.Cancelled will
                                ' not be set to true in your RunWorkerCompleted
                                ' event handler. This is a race condition.
                                If (worker.CancellationPending = True) Then
                                    e.Cancel = True
                                    Return Nothing
                                ElseIf e.Cancel = False Then
                                    'change NA to 0
                                    'entries with blank entries of 9
                                    'will have been set to "NA" and not
                                    'checked for valid amount of five
                                    'characters

                                    If row.Item(1) = "NA" Then
                                        ' "NA" amounts still count as loans, with a zero amount.
                                        ' They raise the number columns and the lowest band but
                                        ' leave the amount sums unchanged.
                                        origAmt = 0
                                    Else
                                        origAmt = row.Item(1)
                                    End If


                                    'count affiliate loans
                                    If row.Item(3) = 2 Then
                                        ' Affiliate loans (column 3 = 2) and revolving loans
                                        ' (column 4 = 1) are counted apart from the bands and from
                                        ' each other. One loan can add to both and still to its
                                        ' band.
                                        intAffNum += 1
                                        intAffAmt += origAmt
                                    End If

                                    'count revolving credit loans
                                    If row.Item(4) = 1 Then
                                        intRNum += 1
                                        intRAmt += origAmt
                                    End If

                                    'if origination
                                    If row.Item(2) = 1 Then
                                        ' Column 2 equal to 1 is an origination; any other value
                                        ' is counted as a purchase. Bands are inclusive at the
                                        ' top, in the stored amount units: 100 falls in the first
                                        ' band, 101 and 250 in the second, 251 in the third. The
                                        ' three tests cover every amount exactly once, so each
                                        ' loan adds to one band and to the totals once.
                                        If origAmt <= 100 Then
                                            'add one to the orig number
                                            OrigNumLEQ100K += 1
                                            'add orig amount to amount total
                                            OrigAmtLEQ100K += origAmt
                                            'add one to the orignum total for the percent calculations
                                            dblOrigNumTotal += 1
                                            'add origAmt to orig amount total
                                            dblOrigAmtTotal += origAmt
                                        End If
                                        If origAmt > 100 And origAmt <= 250 Then
                                            'add one to the orig number
                                            OrigNumGT100K += 1
                                            'add orig amount to amount total
                                            OrigAmtGT100K += origAmt
                                            'add one to the orignum total for the percent calculations
                                            dblOrigNumTotal += 1
                                            'add origAmt to orig amount total
                                            dblOrigAmtTotal += origAmt
                                        End If
                                        If origAmt > 250 Then
                                            'add one to the orig number
                                            OrigNumGT250K += 1
                                            'add orig amount to amount total
                                            OrigAmtGT250K += origAmt
                                            'add one to the orignum total for the percent calculations
                                            dblOrigNumTotal += 1
                                            'add origAmt to orig amount total
                                            dblOrigAmtTotal += origAmt
                                        End If
                                    Else
                                        'if purchase
                                        If origAmt <= 100 Then
                                            'add one to the purch number
                                            PurchNumLEQ100K += 1
                                            'add purch amount to amount total
                                            PurchAmtLEQ100K += origAmt
                                            'add one to the purchNum total for the percent calculations
                                            dblPurchNumTotal += 1
                                            'add origAmt to purch amount total
                                            dblPurchAmtTotal += origAmt
                                        End If
                                        ' Purchases use the same three bands and the same total
                                        ' rules as originations above.
                                        If origAmt > 100 And origAmt <= 250 Then
                                            'add one to the purch number
                                            PurchNumGT100K += 1
                                            'add purch amount to amount total
                                            PurchAmtGT100K += origAmt
                                            'add one to the purchNum total for the percent calculations
                                            dblPurchNumTotal += 1
                                            'add origAmt to purch amount total
                                            dblPurchAmtTotal += origAmt
                                        End If
                                        If origAmt > 250 Then
                                            'add one to the purch number
                                            PurchNumGT250K += 1
                                            'add purch amount to amount total
                                            PurchAmtGT250K += origAmt
                                            'add one to the purchNum total for the percent calculations
                                            dblPurchNumTotal += 1
                                            'add origAmt to purch amount total
                                            dblPurchAmtTotal += origAmt
                                        End If
                                    End If
                                End If
                            Next
                        End If

                        ' Abort the operation if the user has canceled.
                        ' Note that a call to CancelAsync may have set 
                        ' CancellationPending to true just after the 
                        ' last invocation of this method exits, so this 
                        ' code will not have the opportunity to set the 
                        ' DoWorkEventArgs.Cancel flag to true. This means
                        ' that RunWorkerCompletedEventArgs.Cancelled will
                        ' not be set to true in your RunWorkerCompleted
                        ' event handler. This is a race condition.
                        If (worker.CancellationPending = True) Then
                            e.Cancel = True
                            Return Nothing
                        ElseIf e.Cancel = False Then
                            'increment the progress counter
                            progressCounter += 1
                            'set the percentage of the progress
                            percentageComplete = CInt(CSng(progressCounter) / CSng(numberToCompute) * 100)
                            'if the percentageComplete is higher than the highestPercentageReached
                            'which is set originally at 0, set the highestPercentageReached to the progress
                            'percentageComplete.
                            If percentageComplete > highestPercentageReached Then
                                highestPercentageReached = percentageComplete
                                worker.ReportProgress(percentageComplete)
                            End If
                            'calculate percentages
                            If dblOrigNumTotal = 0 Then
                                PerOrigNumLEQ100K = 0.0
                                perOrigNumGT100K = 0.0
                                perOrigNumGT250K = 0.0
                            Else
                                ' Each band is its share of the total count. For example, 1 loan
                                ' in the first band and 2 in the third give 33.33%, 0% and 66.67%.
                                ' A zero total keeps all three shares at 0 instead of the NaN that
                                ' 0 / 0.0 would give.
                                PerOrigNumLEQ100K = (OrigNumLEQ100K / dblOrigNumTotal) * 100.0
                                perOrigNumGT100K = (OrigNumGT100K / dblOrigNumTotal) * 100.0
                                perOrigNumGT250K = (OrigNumGT250K / dblOrigNumTotal) * 100.0
                            End If

                            If dblOrigAmtTotal = 0 Then
                                PerOrigAmtLEQ100K = 0.0
                                perOrigAmtGT100K = 0.0
                                perOrigAmtGT250K = 0.0
                            Else
                                PerOrigAmtLEQ100K = (OrigAmtLEQ100K / dblOrigAmtTotal) * 100.0
                                perOrigAmtGT100K = (OrigAmtGT100K / dblOrigAmtTotal) * 100.0
                                perOrigAmtGT250K = (OrigAmtGT250K / dblOrigAmtTotal) * 100.0
                            End If

                            If dblPurchNumTotal = 0 Then
                                PerPurchNumLEQ100K = 0.0
                                perPurchNumGT100K = 0.0
                                perPurchNumGT250K = 0.0
                            Else
                                PerPurchNumLEQ100K = (PurchNumLEQ100K / dblPurchNumTotal) * 100.0
                                perPurchNumGT100K = (PurchNumGT100K / dblPurchNumTotal) * 100.0
                                perPurchNumGT250K = (PurchNumGT250K / dblPurchNumTotal) * 100.0
                            End If

                            If dblPurchAmtTotal = 0 Then
                                PerPurchAmtLEQ100K = 0.0
                                perPurchAmtGT100K = 0.0
                                perPurchAmtGT250K = 0.0
                            Else
                                PerPurchAmtLEQ100K = (PurchAmtLEQ100K / dblPurchAmtTotal) * 100.0
                                perPurchAmtGT100K = (PurchAmtGT100K / dblPurchAmtTotal) * 100.0
                                perPurchAmtGT250K = (PurchAmtGT250K / dblPurchAmtTotal) * 100.0
                            End If


                            ' The totals add the unrounded shares, so they are 100 when any loan
                            ' is counted and 0 otherwise. After each part is rounded to 2 places,
                            ' the parts may not add up exactly to the shown total.
                            perOrigNumTotal = PerOrigNumLEQ100K + perOrigNumGT100K + perOrigNumGT250K
                            perOrigAmtTotal = PerOrigAmtLEQ100K + perOrigAmtGT100K + perOrigAmtGT250K
                            perPurchNumTotal = PerPurchNumLEQ100K + perPurchNumGT100K + perPurchNumGT250K
                            perPurchAmtTotal = PerPurchAmtLEQ100K + perPurchAmtGT100K + perPurchAmtGT250K

                            'calculate affiliate and revolving credit percentages
                            If dblOrigNumTotal + dblPurchNumTotal = 0 Then
                                dblPerAffNum = 0.0
                                dblPerRNum = 0.0
                            Else
                                ' Affiliate and revolving shares are measured against all loans,
                                ' originations plus purchases. For example, 2 affiliate loans
                                ' among 8 give 25%.
                                dblPerAffNum = (intAffNum / (dblOrigNumTotal + dblPurchNumTotal)) * 100.0
                                dblPerRNum = (intRNum / (dblOrigNumTotal + dblPurchNumTotal)) * 100.0
                            End If

                            If dblOrigAmtTotal + dblPurchAmtTotal = 0 Then
                                dblPerAffAmt = 0.0
                                dblPerRAmt = 0.0
                            Else
                                dblPerAffAmt = (intAffAmt / (dblOrigAmtTotal + dblPurchAmtTotal)) * 100.0
                                dblPerRAmt = (intRAmt / (dblOrigAmtTotal + dblPurchAmtTotal)) * 100.0
                            End If

                        End If

                        ' Abort the operation if the user has canceled.
                        ' Note that a call to CancelAsync may have set 
                        ' CancellationPending to true just after the 
                        ' last invocation of this method exits, so this 
                        ' code will not have the opportunity to set the 
                        ' DoWorkEventArgs.Cancel flag to true. This means
                        ' that RunWorkerCompletedEventArgs.Cancelled will
                        ' not be set to true in your RunWorkerCompleted
                        ' event handler. This is a race condition.
                        If (worker.CancellationPending = True) Then
                            e.Cancel = True
                            Return Nothing
                        ElseIf e.Cancel = False Then
                            'fill in labels with the total numbers
                            rpt.txtAffLoanAmt.Text = Format(intAffAmt, strFormat)
                            rpt.txtAffLoanNum.Text = Format(intAffNum, strFormat)
                            ' Math.Round with two places rounds midpoints to even, and the
                            ' concatenated text uses the current culture's decimal separator.
                            rpt.txtAffLoanPercAmt.Text = Math.Round(dblPerAffAmt, 2) & "%"
                            rpt.txtAffLoanPercNum.Text = Math.Round(dblPerAffNum, 2) & "%"
                            rpt.txtOrigAmtGT100K.Text = Format(OrigAmtGT100K, strFormat)
                            rpt.txtOrigAmtGT250K.Text = Format(OrigAmtGT250K, strFormat)
                            rpt.txtOrigAmtLE100K.Text = Format(OrigAmtLEQ100K, strFormat)
                            rpt.txtOrigAmtTotal.Text = Format(dblOrigAmtTotal, strFormat)
                            rpt.txtOrigNumGT100K.Text = Format(OrigNumGT100K, strFormat)
                            rpt.txtOrigNumGT250K.Text = Format(OrigNumGT250K, strFormat)
                            rpt.txtOrigNumLE100K.Text = Format(OrigNumLEQ100K, strFormat)
                            rpt.txtOrigNumTotal.Text = Format(dblOrigNumTotal, strFormat)
                            rpt.txtPercOrigAmtGT100K.Text = Math.Round(perOrigAmtGT100K, 2) & "%"
                            rpt.txtPercOrigAmtGT250K.Text = Math.Round(perOrigAmtGT250K, 2) & "%"
                            rpt.txtPercOrigAmtLE100K.Text = Math.Round(PerOrigAmtLEQ100K, 2) & "%"
                            rpt.txtPercOrigAmtTotal.Text = Math.Round(perOrigAmtTotal, 2) & "%"
                            rpt.txtPercOrigNumGT100K.Text = Math.Round(perOrigNumGT100K, 2) & "%"
                            rpt.txtPercOrigNumGT250K.Text = Math.Round(perOrigNumGT250K, 2) & "%"
                            rpt.txtPercOrigNumLE100K.Text = Math.Round(PerOrigNumLEQ100K, 2) & "%"
                            rpt.txtPercOrigNumTotal.Text = Math.Round(perOrigNumTotal, 2) & "%"

                            rpt.txtPercPurchAmtGT100K.Text = Math.Round(perPurchAmtGT100K, 2) & "%"
                            rpt.txtPercPurchAmtGT250K.Text = Math.Round(perPurchAmtGT250K, 2) & "%"
                            rpt.txtPercPurchAmtLE100K.Text = Math.Round(PerPurchAmtLEQ100K, 2) & "%"
                            rpt.txtPercPurchAmtTotal.Text = Math.Round(perPurchAmtTotal, 2) & "%"
                            rpt.txtPercPurchNumGT100K.Text = Math.Round(perPurchNumGT100K, 2) & "%"
                            rpt.txtPercPurchNumGT250K.Text = Math.Round(perPurchNumGT250K, 2) & "%"
                            rpt.txtPercPurchNumLE100K.Text = Math.Round(PerPurchNumLEQ100K, 2) & "%"
                            rpt.txtPercPurchNumTotal.Text = Math.Round(perPurchNumTotal, 2) & "%"
                            rpt.txtPurchAmtGT100K.Text = Format(PurchAmtGT100K, strFormat)
                            rpt.txtPurchAmtGT250K.Text = Format(PurchAmtGT250K, strFormat)
                            rpt.txtPurchAmtLE100K.Text = Format(PurchAmtLEQ100K, strFormat)
                            rpt.txtPurchAmtTotal.Text = Format(dblPurchAmtTotal, strFormat)
                            rpt.txtPurchNumGT100K.Text = Format(PurchNumGT100K, strFormat)
                            rpt.txtPurchNumGT250K.Text = Format(PurchNumGT250K, strFormat)
                            rpt.txtPurchNumLE100K.Text = Format(PurchNumLEQ100K, strFormat)
                            rpt.txtPurchNumTotal.Text = Format(dblPurchNumTotal, strFormat)
                            rpt.txtRevAmtLE1M.Text = Format(intRAmt, strFormat)
                            rpt.txtRevNumLE1M.Text = Format(intRNum, strFormat)
                            rpt.txtRevPercAmtLE1M.Text = Math.Round(dblPerRAmt, 2) & "%"
                            rpt.txtRevPercNumLE1M.Text = Math.Round(dblPerRNum, 2) & "%"
                        End If
                    Else
                        'no loans for this report and present the no loan
                        'label on the designated report form
                        ' Abort the operation if the user has canceled.
                        ' Note that a call to CancelAsync may have set 
                        ' CancellationPending to true just after the 
                        ' last invocation of this method exits, so this 
                        ' code will not have the opportunity to set the 
                        ' DoWorkEventArgs.Cancel flag to true. This means
                        ' that RunWorkerCompletedEventArgs.Cancelled will
                        ' not be set to true in your RunWorkerCompleted
                        ' event handler. This is a race condition.
                        If (worker.CancellationPending = True) Then
                            e.Cancel = True
                            Return Nothing
                        ElseIf e.Cancel = False Then
                            'increment the progress counter
                            progressCounter += 1
                            'set the percentage of the progress
                            percentageComplete = CInt(CSng(progressCounter) / CSng(numberToCompute) * 100)
                            'if the percentageComplete is higher than the highestPercentageReached
                            'which is set originally at 0, set the highestPercentageReached to the progress
                            'percentageComplete.
                            If percentageComplete > highestPercentageReached Then
                                highestPercentageReached = percentageComplete
                                worker.ReportProgress(percentageComplete)
                            End If
                            ' The type name is added to the report's own no-loans text. The detail
                            ' section and the two labels are hidden so that only this message
                            ' shows.
                            rpt.lblNoLoans.Text = rpt.lblNoLoans.Text & " " & selItem(i)
                            rpt.lblNoLoans.Visible = True
                            rpt.Label32.Visible = False
                            rpt.Label33.Visible = False
                            rpt.Detail1.Visible = False

                        End If

                    End If

                    ' Add report to reportsList
                    reportsList.Add(rpt)

                    'increment the progress counter
                    progressCounter += 1
                    'set the percentage of the progress
                    percentageComplete = CInt(CSng(progressCounter) / CSng(numberToCompute) * 100)
                    'if the percentageComplete is higher than the highestPercentageReached
                    'which is set originally at 0, set the highestPercentageReached to the progress
                    'percentageComplete.
                    If percentageComplete > highestPercentageReached Then
                        highestPercentageReached = percentageComplete
                        worker.ReportProgress(percentageComplete)
                    End If
                End If
            Next  'select entry

        End If

        Return reportsList

    End Function


End Class
