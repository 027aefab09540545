' Edits the assessment areas of one submission in an MDI child window. Each area has a number, a
' description, a status, a military flag, a display-names flag and an ordered grid of geography
' rows holding state, county, census tract and MSA/MD codes. The load handler picks add, update or
' read-only delete behaviour from the shared classDESApp.mode and fills dsGeo from
' classAA.GetAAGeo. The grid binds to dsGeo's AssessmentGeographies table, while the code treats
' Tables(1) as the single area-level row. Grid key handlers filter and pad each code, and the side
' buttons insert, remove, duplicate or look up values directly in dsGeo. Saving validates through
' Edit_Click and then sends the dataset through SaveAA, while AANums and AAIndex decide which area
' Next, Previous, Find, Undo and Delete reload.
Option Explicit On 
Imports COMMON
Imports COMMON.classCensusData
Imports COMMON.classDESApp
Imports COMMON.classSubmission
Imports System.Text
Imports GrapeCity.ActiveReports

''' <summary>
''' Relies on its base form for the FormChanged and FormSaved flags, the base load routine and the
''' toolbar click handlers it overrides. Each override below calls the base version first where it
''' does so, then adds the assessment-area behaviour.
''' </summary>
Public Class frmAA

#Region " Member Variables "
    ''' <summary>
    ''' Gate for the code-column branches of the KeyPress handler. It is set only when an editing
    ''' TextBox is shown for a column other than 0 and is cleared at the end of every KeyPress.
    ''' Because each accepted key also ends the edit, the next key reopens the editor and sets the
    ''' gate again.
    ''' </summary>
    Private myKeyPress As Boolean
    ''' <summary>
    ''' True right after Tab or after leaving a cell. While it is set, the next digit or NA key
    ''' replaces the cell's value instead of appending to it, and CellLeave skips its padding
    ''' because the Tab path in KeyDown has already padded.
    ''' </summary>
    Private firstcell As Boolean

    ''' <summary>
    ''' Single data-access and validation object for the whole form. Its status and
    ''' ValidityEditCodes fields carry validation results from Edit_Click over to SaveAA.
    ''' </summary>
    Public assessment As New classAA
    ''' <summary>
    ''' Numeric form of the area number most recently loaded by Next or Previous; it is passed to
    ''' GetAAGeo.
    ''' </summary>
    Public currentAA As Integer

    ''' <summary>
    ''' Set by Edit_Click, or by Save_Click for military areas, and read by Save_Click to choose the
    ''' status label shown after storing.
    ''' </summary>
    Public AAComplete As Boolean

    ''' <summary>
    ''' Area numbers of the submission as returned by GetAANumberList. The code treats the last
    ''' entry as the highest number when it assigns the next new area number and when it checks
    ''' against the 9999 limit.
    ''' </summary>
    Public AANums As List(Of String)
    ''' <summary>
    ''' Position in AANums of the area on screen. Next, Previous, Find and Undo all index AANums
    ''' with it, so it must stay within 0 to AANums.Count - 1.
    ''' </summary>
    Public AAIndex As Integer
    ''' <summary>
    ''' Submission key built as RID, agency code and year joined by hyphens; every classAA call on
    ''' this form passes it.
    ''' </summary>
    Public SubID As String
    ''' <summary>
    ''' Dataset the grid is bound to. Navigation and Undo replace it with a new dataset from
    ''' GetAAGeo and rebind, so code must not hold on to an older instance.
    ''' </summary>
    Public dsGeo As New DataSet
    ''' <summary>
    ''' Raw military column value as loaded, where "2" marks a military area.
    ''' </summary>
    Public OrigMil As String
    ''' <summary>
    ''' Column and row of the cell most recently left in the grid, recorded by CellLeave.
    ''' </summary>
    Private lastCellX As Integer
    ''' <summary>
    ''' Used by the Duplicate and List buttons as the row to act on. Clicking a button takes focus
    ''' out of the grid, and the row recorded here is the one the user was working in.
    ''' </summary>
    Private lastCellY As Integer

    ''' <summary>
    ''' Recomputed from the checkbox at each save and used to choose the warning, the save call's
    ''' follow-up and whether the form closes afterwards.
    ''' </summary>
    Private MilitaryArea As Boolean
    ''' <summary>
    ''' True only after the user ticks the military box and confirms, or cancels an un-tick, in
    ''' chkMilitary_MouseClick. It selects the stronger save warning that other areas will be
    ''' deleted.
    ''' </summary>
    Private MilitaryChange As Boolean = False

#End Region

#Region " Initialization Functions "

    ''' <summary>
    ''' Attaches this form to the main window as an MDI child before the base load runs, so the base
    ''' sees the final parent.
    ''' </summary>
    Protected Overrides Sub frmLTBase_Load(ByVal sender As Object, ByVal e As EventArgs)
        Me.MdiParent = frmMain
        MyBase.frmLTBase_Load(sender, e)
    End Sub

    Private Sub frmAA_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The EndsWith test keeps the suffix from being appended again each time the form is
        ' reactivated.
        If Not frmMain.Text.EndsWith(" - [Assessment Area]") Then frmMain.Text = frmMain.Text & " - [Assessment Area]"
    End Sub

    Private Sub frmAA_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Restores the main window's title, front panel and non-MDI state that opening this screen
        ' changed.
        frmMain.Text = "CRA Data Entry System"
        frmMain.panelMain.Visible = True
        frmMain.IsMdiContainer = False
    End Sub

    Private Sub frmAA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' classDESApp.mode is shared state read by this and other screens. It is put back to the
        ' value the main window saved in tempMode, because Find and Delete flows can leave it
        ' altered.
        If (frmMain.tempMode <> classDESApp.mode) Then
            classDESApp.mode = frmMain.tempMode
        End If

    End Sub

    ''' <summary>
    ''' Configures menus and controls for the current mode and loads the first area to show. Add
    ''' mode prepares a blank area numbered after the last existing one; update and delete modes
    ''' show AANums(0), with delete mode disabling all editing.
    ''' </summary>
    Private Sub frmAA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        miSort.Visible = False
        tbsiSort.Visible = False
        ' Example: RID R, agency code A and year Y give the key "R-A-Y", which every later classAA
        ' call uses.
        Me.SubID = submission.Transmittal.RID & "-" & submission.Transmittal.agencyCode & "-" & submission.Transmittal.year
        miPrevious.Text = miPrevious.Text + " Asmt Area"
        miNext.Text = miNext.Text + " Asmt Area"
        miScreenHelp.Text = "Assessment Area " + miScreenHelp.Text
        miAbout.Text = miAbout.Text + " CRA"

        ' Loaded before the mode branches because all three use the list, to number a new area or
        ' to find the first area to show.
        Me.AANums = assessment.GetAANumberList(Me.SubID)
        Me.AAIndex = 0

        ' Add mode works on one new area only, so navigation, find and delete are switched off in
        ' both the menu and the toolbar.
        If classDESApp.mode = classDESApp.UserMode.Add_mode Then
            miDelete.Enabled = False
            miPrevious.Enabled = False
            miNext.Enabled = False
            miFind.Enabled = False
            tbsiDelete.Visible = False
            tbsiPrev.Visible = False
            tbsiNext.Visible = False
            tbsiFind.Visible = False
            del_prev_separator.Visible = False

            ' Area 1 marked military blocks any further areas. Exit Sub is needed because Close
            ' does not stop the rest of this handler from running.
            If assessment.CheckForMilitary(1, SubID) Then
                MessageBox.Show("You have designated your first assessment area as a military personnel assessment area.  By doing " & _
                                "this, you have indicated that your institution is predominantly serving the military.  " & _
                                "Therefore you cannot create further assessment areas.", "W A R N I N G", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Me.Close()
                Exit Sub
            End If

            ' The new area gets number 1 when none exist, otherwise the last listed number plus
            ' one. Example: AANums "1","2","5" gives "5" + 1, which with implicit conversion is 6.
            If AANums.Count = 0 Then
                lblAANumber.Text = 1
            Else
                ' The string entry is compared numerically with 9999, the highest area number this
                ' screen assigns.
                If AANums(AANums.Count - 1) = 9999 Then
                    MessageBox.Show("The maximum number of assessment areas has been reached." & Environment.NewLine & _
                    "In order to continue you must delete an assessment area. " & Environment.NewLine & _
                    "You will now be taken to the Front Page.  ", "W A R N I N G", _
                     MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Me.Close()
                Else
                    lblAANumber.Text = AANums(AANums.Count - 1) + 1
                End If
            End If

            ' Passes 0 as the area number for a new area. The returned dataset supplies the
            ' AssessmentGeographies table that the grid binds to and that the buttons below add
            ' rows to.
            dsGeo = assessment.GetAAGeo(0, SubID)
            ' Automatic columns are turned off so the grid keeps its designed columns. The rest of
            ' the form addresses these columns by index: 1 Number, 2 IECode, 3 StateCode, 4
            ' CountyCode, 5 CensusCode and 6 MSACode.
            dgGeoList.AutoGenerateColumns = False
            dgGeoList.DataSource = dsGeo
            dgGeoList.DataMember = "AssessmentGeographies"
            lblStatus.Text = "New"
            ' Only area 1 may be military, which Save_Click also enforces, so the checkbox is
            ' hidden for every other number.
            If Not (lblAANumber.Text = "1") Then chkMilitary.Visible = False

            ' Resets the dirty flag after setup so that only user edits count as changes.
            FormChanged = False

        ElseIf classDESApp.mode = classDESApp.UserMode.Update_mode Then
            ' Update mode needs an existing area; with an empty list there is nothing to show and
            ' the form closes.
            If AANums.Count = 0 Then
                MessageBox.Show("There is no Assessment Area in this submission to update.", _
                                 "M E S S A G E", _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Information)
                Me.Close()
                Exit Sub
            End If

            ' Starts on the first area in the list, matching AAIndex = 0 set above.
            dsGeo = assessment.GetAAGeo(AANums(0), SubID)
            dgGeoList.AutoGenerateColumns = False
            dgGeoList.DataSource = dsGeo
            dgGeoList.DataMember = "AssessmentGeographies"
            Dim dt As DataTable = dsGeo.Tables("AssessmentArea")

            ' The area row's columns used here are 0 for the number, 2 for the description and 3
            ' for the military flag. Assigning the description fires TextChanged and sets
            ' FormChanged, which is reset at the end of this branch.
            lblAANumber.Text = dt.Rows(0).Item(0)
            txtAADesc.Text = dt.Rows(0).Item(2)
            OrigMil = dt.Rows(0).Item(3)

            ' Flip the military check box to the proper value
            If dt.Rows(0).Item(3) = "2" Then
                ' Setting Checked in code does not raise MouseClick, so the military warning
                ' dialogs are not shown while loading. A military area has no geography list, so
                ' the grid groups and previous/next buttons are hidden.
                chkMilitary.Checked = True
                tbsiNext.Visible = False
                tbsiPrev.Visible = False
                grpGeoNames.Visible = False
                grpGeoList.Visible = False
                chkDispGeoNames.Visible = False
            Else
                chkMilitary.Checked = False
                grpGeoNames.Visible = True
                grpGeoList.Visible = True
            End If

            ' Only area 1 may be military, so the checkbox is hidden for every other number.
            If Not (lblAANumber.Text = "1") Then chkMilitary.Visible = False

            ' Maps the stored status code to its label: 1 Error(s), 2 Complete, 3 Incomplete, 4
            ' Exported, and any other non-blank value Incomplete. A blank status leaves the label
            ' as designed.
            If Not (dsGeo.Tables(1).Rows(0).Item(1).ToString = "") Then
                Select Case dsGeo.Tables(1).Rows(0).Item(1)
                    Case 1 : lblStatus.Text = ("Error(s)")
                    Case 2 : lblStatus.Text = ("Complete")
                    Case 3 : lblStatus.Text = ("Incomplete")
                    Case 4 : lblStatus.Text = ("Exported")
                    Case Else : lblStatus.Text = ("Incomplete")
                End Select
            End If

            ' The binding makes the checkbox follow the DisplayNames column. Its CheckedChanged
            ' handler sets FormChanged, which the next step resets.
            chkDispGeoNames.DataBindings.Add("checked", dt, "DisplayNames")

            FormChanged = False

        ElseIf classDESApp.mode = classDESApp.UserMode.Delete_mode Then

            'read only mode
            miEditCmd.Enabled = False
            miSave.Enabled = False
            miUndoChanges.Enabled = False
            tbsiSave.Visible = False
            tbsiUndo.Visible = False
            tbsiEdit.Visible = False
            save_undo_separator.Visible = False

            ' Delete mode is view-only. Every input is disabled so the user can only look,
            ' navigate, find and delete.
            txtAADesc.Enabled = False
            dgGeoList.Enabled = False
            chkMilitary.Enabled = False
            chkDispGeoNames.Enabled = False

            If AANums.Count = 0 Then
                MessageBox.Show("There is no Assessment Area in this submission to update.", _
                                 "M E S S A G E", _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Information)
                Me.Close()
                Exit Sub
            End If

            ' Shows the first area in the list, the same as update mode.
            dsGeo = assessment.GetAAGeo(AANums(0), SubID)
            dgGeoList.AutoGenerateColumns = False
            dgGeoList.DataSource = dsGeo
            dgGeoList.DataMember = "AssessmentGeographies"
            Dim dt As DataTable = dsGeo.Tables("AssessmentArea")

            lblAANumber.Text = dt.Rows(0).Item(0)
            txtAADesc.Text = dt.Rows(0).Item(2)


            ' Besides hiding the geography groups as update mode does, delete mode also locks the
            ' checkbox.
            If dt.Rows(0).Item(3) = "2" Then
                chkMilitary.Checked = True
                grpGeoNames.Visible = False
                grpGeoList.Visible = False
                chkMilitary.Enabled = False
                chkDispGeoNames.Visible = False
            Else
                chkMilitary.Checked = False
                grpGeoNames.Visible = True
                grpGeoList.Visible = True
            End If

            If Not (lblAANumber.Text = "1") Then chkMilitary.Visible = False

            chkDispGeoNames.DataBindings.Add("checked", dt, "DisplayNames")

            ' Same status mapping as update mode, except that an unknown non-blank code leaves the
            ' label unchanged.
            If dsGeo.Tables(1).Rows(0).Item(1) <> "" Then
                Select Case dsGeo.Tables(1).Rows(0).Item(1)
                    Case 1 : lblStatus.Text = ("Error(s)")
                    Case 2 : lblStatus.Text = ("Complete")
                    Case 3 : lblStatus.Text = ("Incomplete")
                    Case 4 : lblStatus.Text = ("Exported")
                End Select
            End If
            FormChanged = False

        End If

    End Sub

#End Region

#Region "fndlist/geo-sensitive"

    Private Sub dgGeoList_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgGeoList.GotFocus
        ' Reveals the grid's button panel (insert, remove, duplicate, list); entering the
        ' description box hides it again.
        panelAAControls.Visible = True
    End Sub

    Private Sub dgGeoList_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgGeoList.EditingControlShowing
        ' Column 0 is skipped. The editing TextBox can be reused between edits, so the handler is
        ' removed before it is added to keep exactly one subscription, and each key is then
        ' filtered once by dgGeoList_KeyPress.
        If dgGeoList.CurrentCell.ColumnIndex <> 0 And Not (e.Control Is Nothing) Then
            myKeyPress = True
            RemoveHandler CType(e.Control, TextBox).KeyPress, AddressOf dgGeoList_KeyPress
            AddHandler CType(e.Control, TextBox).KeyPress, AddressOf dgGeoList_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Runs before editing starts. It clears a cell on Delete or Backspace, pads the current code
    ''' when Tab leaves it, and wraps Left and Right arrows across rows.
    ''' </summary>
    Private Sub dgGeoList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgGeoList.KeyDown
        Dim iX As Integer = dgGeoList.CurrentCellAddress.X
        Dim iY As Integer = dgGeoList.CurrentCellAddress.Y
        Dim ColName As String

        Dim strval As String
        If iX <> -1 Then
            ColName = dgGeoList.Columns(iX).Name
            ' Convert.ToString turns a DBNull cell into an empty string, so the length tests below
            ' work on empty cells.
            strval = Convert.ToString(dgGeoList.Item(iX, iY).Value)
            If strval Is Nothing Then strval = ""
            ' The Number column holds the row sequence and is never edited from the keyboard.
            If ColName <> "Number" Then
                Select Case e.KeyCode
                    ' Delete and Backspace clear the whole cell here, rather than one character,
                    ' and mark the form changed only when there was something to clear.
                    Case Keys.Delete, Keys.Back
                        If strval.Length > 0 Then
                            dgGeoList.Item(iX, iY).Value = ""
                            FormChanged = True
                        End If
                    Case Keys.Tab
                        ' After Tab, the next digit typed into the new cell replaces its value
                        ' instead of appending to it.
                        firstcell = True

                        If strval.Length > 0 Then
                            Select Case ColName
                                Case "StateCode"
                                    ' Example: state "6" becomes "06".
                                    If strval.Length < 2 Then
                                        dgGeoList.CurrentCell.Value = strval.PadLeft(2, "0")
                                    End If
                                Case "CountyCode"
                                    ' Example: county "7" becomes "007". The padded value is also
                                    ' kept in strval so the name lookup below uses the full
                                    ' three-digit code.
                                    If strval.Length < 3 And strval <> "NA" Then

                                        dgGeoList.CurrentCell.Value = strval.PadLeft(3, "0")
                                        strval = strval.PadLeft(3, "0")

                                        If chkDispGeoNames.Checked Then
                                            Dim rowIdx As Integer = dgGeoList.CurrentCellAddress.Y

                                            Dim s As String
                                            ' The lookup uses the state code in column 3 of the
                                            ' same row; without a state no lookup is made.
                                            Dim st As String = dgGeoList.Item(3, rowIdx).Value.ToString
                                            If Not dgGeoList.CurrentCell.Value Is DBNull.Value AndAlso Not dgGeoList.CurrentCell.Value Is Nothing Then
                                                If st.Length > 0 Then
                                                    ' The result is read as semicolon-separated county
                                                    ' name, MSA code and MSA name. An MSA code of
                                                    ' "00000" is treated as no MSA, so the row's MSA
                                                    ' cell becomes "NA".
                                                    s = GetCountyandMSA(st, strval)
                                                    If s.Length > 0 Then
                                                        Dim tempStr() As String = s.Split(";"c)
                                                        txtCounty.Text = tempStr(0)

                                                        If tempStr(1) = "00000" Then
                                                            dgGeoList.Item(6, rowIdx).Value = "NA"

                                                            txtMSA.Text = "Not in MSA/MD"
                                                        Else
                                                            dgGeoList.Item(6, rowIdx).Value = tempStr(1)
                                                            txtMSA.Text = tempStr(2)
                                                        End If
                                                    Else
                                                        txtCounty.Text = ""
                                                    End If

                                                End If
                                            End If
                                        End If
                                    End If
                                Case "CensusCode"
                                    ' Normalises the tract to the "0000.00" shape. Examples:
                                    ' "12.5" becomes "0012.50", "12345" is padded to "012345" and
                                    ' becomes "0123.45", and "12" becomes "0012.00".
                                    If strval.Length < 7 And strval <> "NA" Then
                                        Dim tempStr As String = dgGeoList.CurrentCell.Value
                                        If tempStr.Length > 0 Then
                                            ' Only a dot after the first character is taken as the
                                            ' decimal point. The part before it is left-padded to
                                            ' four digits and the part after it is right-padded to
                                            ' two.
                                            If tempStr.IndexOf(".") > 0 Then
                                                Dim ss() As String

                                                ss = tempStr.Split("."c)
                                                dgGeoList.Item(5, iY).Value = ss(0).PadLeft(4, "0"c) & "." & ss(1).PadRight(2, "0"c)
                                            Else
                                                If tempStr.Length > 4 Then
                                                    If tempStr.Length >= 7 Then
                                                        dgGeoList.Item(5, iY).Value = tempStr.Substring(0, 4) & "." & tempStr.Substring(4, 2)
                                                    Else
                                                        tempStr = tempStr.PadLeft(6, "0")
                                                        dgGeoList.Item(5, iY).Value = tempStr.Substring(0, 4) & "." & tempStr.Substring(4, 2)
                                                    End If
                                                Else
                                                    dgGeoList.Item(5, iY).Value = tempStr.PadLeft(4, "0"c) & ".00"
                                                End If
                                            End If
                                        End If
                                    End If
                                Case "MSACode"
                                    ' Example: MSA "123" becomes "00123".
                                    If strval.Length < 5 And strval <> "NA" Then
                                        dgGeoList.CurrentCell.Value = strval.PadLeft(5, "0")

                                    End If
                            End Select
                        End If
                    Case Keys.Left
                        ' Left from IECode (column 2) jumps to the previous row's MSA column, and
                        ' on the first row it stays put. Handling the key keeps the cursor out of
                        ' the read-only Number column.
                        If iX = 2 And iY > 0 Then
                            dgGeoList.CurrentCell = dgGeoList("msacode", iY - 1)
                            e.Handled = True
                        ElseIf iX = 2 And iY = 0 Then
                            dgGeoList.CurrentCell = dgGeoList("iecode", iY)
                            e.Handled = True
                        End If
                    Case Keys.Right
                        ' Right from the MSA column (6) wraps to IECode on the next row, except on
                        ' the last row.
                        If iX = 6 And iY >= 0 AndAlso iY < dgGeoList.RowCount - 1 Then
                            dgGeoList.CurrentCell = dgGeoList("iecode", iY + 1)
                            e.Handled = True
                        End If
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filters every key for the current column and writes the value straight into the cell, ending
    ''' the edit after each key. The cell text is therefore built by this code, by appending to
    ''' strVal, rather than by the editing control. Rejected keys put back the old value and beep.
    ''' </summary>
    Private Sub dgGeoList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dgGeoList.KeyPress
        Dim iX As Integer = dgGeoList.CurrentCellAddress.X
        Dim iY As Integer = dgGeoList.CurrentCellAddress.Y
        Dim ColName As String
        ColName = dgGeoList.Columns(iX).Name
        Dim strVal As String
        ' A DBNull cell gives an empty string here, so the length checks treat a blank cell as
        ' empty.
        strVal = dgGeoList.CurrentCell.Value.ToString
        If strVal Is Nothing Then strVal = ""

        Select Case ColName
            Case "Number"
                ' Swallows every key in the Number column, which the code maintains itself.
                e.Handled = True
                dgGeoList.EndEdit()

            ' IECode accepts only "+" or "-". A period or Backspace clears the cell, and any other
            ' key restores the old value and beeps.
            Case "IECode" '1 is character field
                Select Case e.KeyChar.ToString
                    Case ".", Chr(8)
                        If strVal.Length > 0 Then
                            dgGeoList.CurrentCell.Value = ""
                            e.Handled = True
                            dgGeoList.EndEdit()
                            FormChanged = True
                        Else
                            Beep()
                            e.Handled = True
                            dgGeoList.EndEdit()
                        End If

                    Case "+", "-", 107, 187, 109, 189
                        ' On the grid's new row there is no data row yet. newRow inserts one at
                        ' this index carrying the typed sign, the grid row left at iY + 1 is
                        ' removed, and focus returns to the same cell.
                        If dgGeoList.CurrentRow.IsNewRow Then
                            newRow(ColName, e)
                            Dim myrow As New DataGridViewRow
                            myrow = dgGeoList.Rows(iY + 1)

                            If Not myrow Is Nothing Then dgGeoList.Rows.Remove(myrow)

                            e.Handled = True
                            dgGeoList.EndEdit()

                        Else
                            ' On an existing row the sign replaces whatever was in the cell.
                            dgGeoList.CurrentCell.Value = e.KeyChar.ToString()
                            e.Handled = True
                            dgGeoList.EndEdit()

                        End If
                        dgGeoList.CurrentCell = dgGeoList(iX, iY)
                        FormChanged = True

                    ' Tab is left unhandled so the grid can move to the next cell.
                    Case 9, vbTab
                    Case Else
                        dgGeoList.CurrentCell.Value = strVal

                        e.Handled = True
                        dgGeoList.EndEdit()
                        Beep()
                End Select
            ' StateCode holds up to two digits or "NA". Example: typing "0" then "6" gives "06",
            ' and a third digit beeps; after Tab, typing "4" gives "4", not "064".
            Case "StateCode" '2 is numeric field
                If Not myKeyPress Then Exit Select

                Select Case e.KeyChar.ToString
                    Case ".", Chr(8)
                        If strVal.Length > 0 Then
                            If strVal = "NA" Then
                                dgGeoList.CurrentCell.Value = ""
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                ' Backspace removes one character, so "06" becomes "0", while "NA"
                                ' is cleared as a whole.
                                dgGeoList.CurrentCell.Value = strVal.Remove(strVal.Length - 1, 1)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                            FormChanged = True
                        End If
                    Case 0 To 9
                        ' The first key in a freshly entered cell starts a new value; on the
                        ' grid's new row that also means creating the data row through newRow.
                        If firstcell Then
                            FormChanged = True
                            If dgGeoList.CurrentRow.IsNewRow Then
                                newRow(ColName, e)
                                Dim myrow As New DataGridViewRow
                                myrow = dgGeoList.Rows(iY + 1)
                                dgGeoList.Rows.Remove(myrow)
                                dgGeoList.CurrentCell = dgGeoList(iX, iY)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = e.KeyChar.ToString
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        Else
                            If strVal.Length < 2 Then
                                dgGeoList.CurrentCell.Value = strVal & e.KeyChar.ToString
                                FormChanged = True
                                e.Handled = True
                                dgGeoList.EndEdit()

                            Else
                                Beep()
                                dgGeoList.CurrentCell.Value = strVal
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        End If
                    ' Any of n, N, a or A sets the whole value to "NA", whatever was in the cell.
                    Case "n", "N", "a", "A" '1 is character field
                        If firstcell Then
                            If dgGeoList.CurrentRow.IsNewRow Then
                                newRow(ColName, e)
                                Dim myrow As New DataGridViewRow
                                myrow = dgGeoList.Rows(iY + 1)
                                dgGeoList.Rows.Remove(myrow)
                                dgGeoList.CurrentCell = dgGeoList(iX, iY)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = "NA"
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        Else
                            dgGeoList.CurrentCell.Value = "NA"
                            e.Handled = True
                            dgGeoList.EndEdit()
                        End If
                        FormChanged = True
                    Case Else
                        dgGeoList.CurrentCell.Value = strVal
                        Beep()
                        e.Handled = True
                        dgGeoList.EndEdit()
                End Select
            ' CountyCode holds up to three digits or "NA", with the same replace-versus-append
            ' rule as the state column.
            Case "CountyCode" '3 is numeric field
                If Not myKeyPress Then Exit Select
                Select Case e.KeyChar.ToString
                    Case ".", Chr(8)
                        If strVal.Length > 0 Then
                            If strVal = "NA" Then
                                dgGeoList.CurrentCell.Value = ""
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = strVal.Remove(strVal.Length - 1, 1)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                            FormChanged = True
                        End If
                    Case 0 To 9
                        If firstcell Then
                            FormChanged = True
                            If dgGeoList.CurrentRow.IsNewRow Then
                                newRow(ColName, e)
                                Dim myrow As New DataGridViewRow
                                myrow = dgGeoList.Rows(iY + 1)
                                dgGeoList.Rows.Remove(myrow)
                                dgGeoList.CurrentCell = dgGeoList(iX, iY)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = e.KeyChar.ToString
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        Else
                            ' The "NA" test keeps a digit from being appended to "NA".
                            If strVal.Length < 3 And strVal <> "NA" Then

                                dgGeoList.CurrentCell.Value = strVal & e.KeyChar.ToString
                                FormChanged = True
                                e.Handled = True
                                dgGeoList.EndEdit()
                                ' strVal still holds the value before this key, so length 2 means
                                ' the cell now has all three digits and the county and MSA names
                                ' can be looked up. Example: "00" followed by "1" gives "001",
                                ' which is looked up with the row's state code.
                                If strVal.Length = 2 And chkDispGeoNames.Checked Then
                                    Dim s As String
                                    Dim st As String = dgGeoList.Item(3, iY).Value.ToString

                                    If Not dgGeoList.CurrentCell.Value Is DBNull.Value AndAlso Not dgGeoList.CurrentCell.Value Is Nothing Then
                                        Dim cty As String = dgGeoList.CurrentCell.Value

                                        If cty.Length = 3 And st.Length > 0 Then
                                            s = GetCountyandMSA(st, cty)
                                            If s.Length > 0 Then
                                                Dim tempStr() As String = s.Split(";"c)
                                                txtCounty.Text = tempStr(0)

                                                ' An MSA code of "00000" in the lookup result means
                                                ' the county has no MSA, so the row's MSA cell is
                                                ' set to "NA".
                                                If tempStr(1) = "00000" Then
                                                    dgGeoList.Item(6, iY).Value = "NA"

                                                    txtMSA.Text = "Not in MSA/MD"
                                                Else
                                                    dgGeoList.Item(6, iY).Value = tempStr(1)
                                                    txtMSA.Text = tempStr(2)
                                                End If
                                            Else
                                                txtCounty.Text = ""
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                Beep()
                                dgGeoList.CurrentCell.Value = strVal
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        End If
                    Case "n", "N", "a", "A" '1 is character field
                        If firstcell Then
                            If dgGeoList.CurrentRow.IsNewRow Then
                                newRow(ColName, e)
                                Dim myrow As New DataGridViewRow
                                myrow = dgGeoList.Rows(iY + 1)
                                dgGeoList.Rows.Remove(myrow)
                                dgGeoList.CurrentCell = dgGeoList(iX, iY)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = "NA"
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        Else
                            dgGeoList.CurrentCell.Value = "NA"
                            e.Handled = True
                            dgGeoList.EndEdit()
                        End If
                        FormChanged = True
                    Case Else
                        dgGeoList.CurrentCell.Value = strVal
                        Beep()
                        e.Handled = True
                        dgGeoList.EndEdit()
                End Select
            ' CensusCode accepts up to seven characters. Only Backspace deletes here; the decimal
            ' point is normally added by the padding done on Tab or on leaving the cell.
            Case "CensusCode" '4 is numeric field
                If Not myKeyPress Then Exit Select
                Select Case e.KeyChar.ToString
                    ' Backspace removes one character, while "NA" is cleared as a whole.
                    Case Chr(8)
                        If strVal.Length > 0 Then
                            If strVal = "NA" Then
                                dgGeoList.CurrentCell.Value = ""
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = strVal.Remove(strVal.Length - 1, 1)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                            FormChanged = True
                        End If
                    Case 0 To 9
                        If firstcell Then
                            FormChanged = True

                            If dgGeoList.CurrentRow.IsNewRow Then
                                newRow(ColName, e)
                                Dim myrow As New DataGridViewRow
                                myrow = dgGeoList.Rows(iY + 1)
                                dgGeoList.Rows.Remove(myrow)
                                dgGeoList.CurrentCell = dgGeoList(iX, iY)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = e.KeyChar.ToString
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        Else
                            ' The "NA" test keeps digits from being appended to "NA", and seven
                            ' characters is the most this column accepts by key.
                            If strVal.Length < 7 And strVal <> "NA" Then
                                dgGeoList.CurrentCell.Value = strVal & e.KeyChar.ToString
                                FormChanged = True
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                Beep()
                                dgGeoList.CurrentCell.Value = strVal
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        End If
                    ' Any of n, N, a or A sets the whole value to "NA".
                    Case "n", "N", "a", "A" '1 is character field

                        If firstcell Then

                            If dgGeoList.CurrentRow.IsNewRow Then
                                newRow(ColName, e)
                                Dim myrow As New DataGridViewRow

                                myrow = dgGeoList.Rows(iY + 1)

                                dgGeoList.Rows.Remove(myrow)

                                dgGeoList.CurrentCell = dgGeoList(iX, iY)
                                e.Handled = True
                                dgGeoList.EndEdit()

                            Else
                                dgGeoList.CurrentCell.Value = "NA"
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If

                        Else
                            dgGeoList.CurrentCell.Value = "NA"
                            e.Handled = True
                            dgGeoList.EndEdit()

                        End If
                        FormChanged = True

                    Case Else
                        dgGeoList.CurrentCell.Value = strVal
                        Beep()
                        e.Handled = True
                        dgGeoList.EndEdit()
                End Select
            ' MSACode holds up to five digits or "NA".
            Case "MSACode" '5 is numeric field
                If Not myKeyPress Then Exit Select
                Select Case e.KeyChar.ToString
                    Case Chr(8)
                        If strVal.Length > 0 Then
                            If strVal = "NA" Then
                                dgGeoList.CurrentCell.Value = ""
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = strVal.Remove(strVal.Length - 1, 1)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                            FormChanged = True
                        End If
                    Case 0 To 9
                        If firstcell Then
                            FormChanged = True
                            If dgGeoList.CurrentRow.IsNewRow Then
                                newRow(ColName, e)

                                Dim myrow As New DataGridViewRow
                                myrow = dgGeoList.Rows(iY + 1)

                                dgGeoList.Rows.Remove(myrow)

                                dgGeoList.CurrentCell = dgGeoList(iX, iY)
                                e.Handled = True
                                dgGeoList.EndEdit()

                            Else
                                dgGeoList.CurrentCell.Value = e.KeyChar.ToString
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        Else
                            ' Example: "0012" followed by "3" gives "00123", and a sixth digit
                            ' beeps.
                            If strVal.Length < 5 And strVal <> "NA" Then
                                dgGeoList.CurrentCell.Value = strVal & e.KeyChar.ToString
                                FormChanged = True
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                Beep()
                                dgGeoList.CurrentCell.Value = strVal
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        End If
                    Case "n", "N", "a", "A"

                        If firstcell Then
                            If dgGeoList.CurrentRow.IsNewRow Then
                                newRow(ColName, e)
                                Dim myrow As New DataGridViewRow

                                myrow = dgGeoList.Rows(iY + 1)

                                dgGeoList.Rows.Remove(myrow)

                                dgGeoList.CurrentCell = dgGeoList(iX, iY)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = "NA"
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If

                        Else
                            dgGeoList.CurrentCell.Value = "NA"
                            e.Handled = True
                            dgGeoList.EndEdit()

                        End If
                        FormChanged = True
                    ' A period is appended to the current MSA value without the five-character
                    ' length check.
                    Case "."
                        dgGeoList.CurrentCell.Value = (strVal + e.KeyChar.ToString)
                        e.Handled = True
                        dgGeoList.EndEdit()
                    Case Else
                        dgGeoList.CurrentCell.Value = strVal
                        Beep()
                        e.Handled = True
                        dgGeoList.EndEdit()
                End Select
            ' Any other named column follows the five-character numeric rules used for MSA codes.
            Case Else
                If Not myKeyPress Then Exit Select
                Select Case e.KeyChar.ToString

                    Case ".", Chr(8)
                        If strVal.Length > 0 Then
                            If strVal = "NA" Then
                                dgGeoList.CurrentCell.Value = ""
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = strVal.Remove(strVal.Length - 1, 1)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                            FormChanged = True
                        End If
                    Case 0 To 9
                        If firstcell Then
                            FormChanged = True
                            If dgGeoList.CurrentRow.IsNewRow Then
                                newRow(ColName, e)
                                Dim myrow As New DataGridViewRow
                                myrow = dgGeoList.Rows(iY + 1)
                                dgGeoList.Rows.Remove(myrow)
                                dgGeoList.CurrentCell = dgGeoList(iX, iY)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = e.KeyChar.ToString
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        Else
                            If strVal.Length < 5 And strVal <> "NA" Then
                                dgGeoList.CurrentCell.Value = strVal & e.KeyChar.ToString
                                FormChanged = True
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                Beep()
                                dgGeoList.CurrentCell.Value = strVal
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If
                        End If
                    Case "n", "N", "a", "A"

                        If firstcell Then
                            If dgGeoList.CurrentRow.IsNewRow Then
                                newRow(ColName, e)
                                Dim myrow As New DataGridViewRow

                                myrow = dgGeoList.Rows(iY + 1)

                                dgGeoList.Rows.Remove(myrow)

                                dgGeoList.CurrentCell = dgGeoList(iX, iY)
                                e.Handled = True
                                dgGeoList.EndEdit()
                            Else
                                dgGeoList.CurrentCell.Value = "NA"
                                e.Handled = True
                                dgGeoList.EndEdit()
                            End If

                        Else
                            dgGeoList.CurrentCell.Value = "NA"
                            e.Handled = True
                            dgGeoList.EndEdit()

                        End If
                        FormChanged = True
                    Case Else
                        dgGeoList.CurrentCell.Value = strVal
                        e.Handled = True
                        Beep()
                        dgGeoList.EndEdit()
                End Select
        End Select
        ' Closes the gate until the next editor is shown. A Tab key marks the next cell for
        ' replace-on-first-key, and any other key switches that off.
        myKeyPress = False
        If e.KeyChar = Chr(9) Then
            firstcell = True
        Else
            firstcell = False
        End If
    End Sub

    ''' <summary>
    ''' Creates the data row behind the grid's new row at the current index. Column 0 gets the area
    ''' number, Number starts at 0, columns 2 to 7 start blank, and the first key typed goes into
    ''' its column, with n or a becoming "NA". The grid's Number column is then renumbered from 1.
    ''' </summary>
    Private Sub newRow(ByVal col As String, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim AArows As DataRow = dsGeo.Tables("AssessmentGeographies").NewRow()

        AArows(0) = lblAANumber.Text
        ' Number is a placeholder here; the loop below renumbers every row from its position.
        AArows(1) = 0
        AArows(2) = ""
        AArows(3) = ""
        AArows(4) = ""
        AArows(5) = ""
        AArows(6) = ""
        AArows(7) = ""


        Select Case col
            Case "IECode" : AArows(2) = e.KeyChar.ToString
            Case "StateCode" : If e.KeyChar.ToString.ToUpper = "N" Or e.KeyChar.ToString.ToUpper = "A" Then
                    AArows(3) = "NA"
                Else
                    AArows(3) = e.KeyChar.ToString
                End If
            Case "CountyCode" : If e.KeyChar.ToString.ToUpper = "N" Or e.KeyChar.ToString.ToUpper = "A" Then
                    AArows(4) = "NA"
                Else
                    AArows(4) = e.KeyChar.ToString
                End If
            Case "CensusCode" : If e.KeyChar.ToString.ToUpper = "N" Or e.KeyChar.ToString.ToUpper = "A" Then
                    AArows(5) = "NA"
                Else
                    AArows(5) = e.KeyChar.ToString
                End If
            Case "MSACode" : If e.KeyChar.ToString.ToUpper = "N" Or e.KeyChar.ToString.ToUpper = "A" Then
                    AArows(6) = "NA"
                Else
                    AArows(6) = e.KeyChar.ToString
                End If
        End Select

        ' Inserting at the grid's current index keeps the new data row where the user is typing.
        dsGeo.Tables("AssessmentGeographies").Rows.InsertAt(AArows, dgGeoList.CurrentRow.Index)

        ' Renumbers through the grid's Number column. Example: inserting at index 1 among three
        ' rows gives four rows numbered 1 to 4. Any exception, such as the grid showing fewer rows
        ' than the table holds, is swallowed.
        Try
            For i As Integer = (dsGeo.Tables("AssessmentGeographies").Rows.Count - 1) To 0 Step -1
                dgGeoList.Item(1, i).Value = i + 1
            Next
        Catch ex As Exception

        End Try
        ' Marks every row unchanged, so row state cannot be used later to tell which rows were
        ' edited; the whole dataset is passed to the save call.
        dsGeo.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Deletes the data row under the current grid row, renumbers the rest and then returns focus
    ''' to the same coordinates, so the row that moved up becomes current.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim iX As Integer = dgGeoList.CurrentCellAddress.X
        Dim iY As Integer = dgGeoList.CurrentCellAddress.Y

        dsGeo.Tables("AssessmentGeographies").Rows.RemoveAt(dgGeoList.CurrentRow.Index)
        dsGeo.AcceptChanges()


        ' Example: removing row 2 of 4 leaves rows numbered 1, 2, 3 in the Number column.
        For i As Integer = dsGeo.Tables("AssessmentGeographies").Rows.Count - 1 To 0 Step -1
            dsGeo.Tables("AssessmentGeographies").Rows(i).Item("Number") = i + 1
        Next

        FormChanged = True
        ' Hides the Remove button when no rows are left, since there is nothing to remove.
        If dsGeo.Tables("AssessmentGeographies").Rows.Count = 0 Then
            btnRemove.Visible = False
        Else
            btnRemove.Visible = True
        End If

        dsGeo.AcceptChanges()

        dgGeoList.CurrentCell = dgGeoList(iX, iY)
        dgGeoList.Focus()
        ' The first row has no row above it to copy from, so the Duplicate button is hidden there.
        If dgGeoList.CurrentRow.Index = 0 Then
            btnDupField.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Inserts a blank geography row above the current row, renumbers all rows from 1 and keeps the
    ''' cursor at the same grid coordinates, which is now on the inserted row.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Dim iX As Integer = dgGeoList.CurrentCellAddress.X
        Dim iY As Integer = dgGeoList.CurrentCellAddress.Y

        Dim AArows As DataRow = dsGeo.Tables("AssessmentGeographies").NewRow()

        AArows(0) = lblAANumber.Text
        AArows(1) = 0
        AArows(2) = ""
        AArows(3) = ""
        AArows(4) = ""
        AArows(5) = ""
        AArows(6) = ""
        AArows(7) = ""

        dsGeo.Tables("AssessmentGeographies").Rows.InsertAt(AArows, dgGeoList.CurrentRow.Index)

        Try
            For i = (dsGeo.Tables("AssessmentGeographies").Rows.Count - 1) To 0 Step -1
                dgGeoList.Item(1, i).Value = i + 1
            Next
        Catch ex As Exception

        End Try
        dsGeo.AcceptChanges()

        dgGeoList.CurrentCell = dgGeoList(iX, iY)
        dgGeoList.Focus()
        If dgGeoList.CurrentRow.Index = 0 Then
            btnDupField.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the value in the current column from the row above into the row last left, lastCellY,
    ''' then moves one column right. Example: with the cursor in the state column of row 3 and "06"
    ''' in row 2, row 3 gets "06" and the county column becomes current.
    ''' </summary>
    Private Sub btnDupField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDupField.Click
        Dim rowID As Integer = lastCellY
        Dim iX As Integer = dgGeoList.CurrentCellAddress.X


        ' Row 0 has no row above it, so nothing is copied there.
        If dgGeoList.Rows(rowID).Index <> 0 Then
            ' Duplicating onto the grid's new row first creates a real data row at that index, so
            ' the copied value has a data row to hold it.
            If dgGeoList.Rows(rowID).IsNewRow Then
                'If it's the new row, insert it!
                Dim AArows As DataRow = dsGeo.Tables("AssessmentGeographies").NewRow()

                AArows(0) = lblAANumber.Text
                AArows(1) = 0
                AArows(2) = ""
                AArows(3) = ""
                AArows(4) = ""
                AArows(5) = ""
                AArows(6) = ""
                AArows(7) = ""

                dsGeo.Tables("AssessmentGeographies").Rows.InsertAt(AArows, rowID)

                Try
                    For i = (dsGeo.Tables("AssessmentGeographies").Rows.Count - 1) To 0 Step -1
                        dsGeo.Tables("AssessmentGeographies").Rows.Item(i).Item("Number") = i + 1
                    Next
                Catch ex As Exception
                    LogError("Error in Duplicate Field" & ex.Message)
                End Try
                dsGeo.AcceptChanges()
                ' Removes the extra grid row left after the insert, unless it is the new-row
                ' placeholder.
                If Not dgGeoList.Rows(rowID + 1).IsNewRow Then
                    dgGeoList.Rows.RemoveAt(rowID + 1)
                End If
            End If

            dsGeo.AcceptChanges()

            Dim s As String

            ' The value is written to both the grid cell and the data row. A DBNull above becomes
            ' an empty string in the data row.
            If Not dgGeoList(iX, rowID - 1).Value Is DBNull.Value Then

                s = dgGeoList(iX, rowID - 1).Value

                dgGeoList(iX, rowID).Value = s
                dsGeo.Tables("AssessmentGeographies").Rows.Item(rowID).Item(iX) = s
            Else
                dsGeo.Tables("AssessmentGeographies").Rows.Item(rowID).Item(iX) = ""

            End If
        End If
        dsGeo.AcceptChanges()
        ' When the table holds more rows than the grid shows, the grid is unbound, the last data
        ' row is dropped, the area number is restamped on the new last row, and the grid is
        ' rebound to the dataset.
        If dsGeo.Tables(0).Rows.Count > dgGeoList.Rows.Count Then
            dgGeoList.DataSource = Nothing
            dgGeoList.DataMember = Nothing
            Try
                dsGeo.Tables(0).Rows.RemoveAt(dsGeo.Tables(0).Rows.Count - 1)
                dsGeo.Tables(0).Rows(dsGeo.Tables(0).Rows.Count - 1).Item(0) = lblAANumber.Text

            Catch ex As Exception
                LogError("Error in Duplicate Field" & ex.Message)
            End Try
            dsGeo.AcceptChanges()
            dgGeoList.DataSource = dsGeo
            dgGeoList.DataMember = "AssessmentGeographies"
        End If
        dsGeo.AcceptChanges()
        ' MSA (column 6) is the last code column, so focus stays there instead of moving right.
        If iX <> 6 Then
            dgGeoList.CurrentCell = dgGeoList(iX + 1, rowID)
        Else
            dgGeoList.CurrentCell = dgGeoList(iX, rowID)
        End If

        dgGeoList.Focus()
        FormChanged = True

    End Sub

    ''' <summary>
    ''' Opens the frmProbLocation picker for state, county or MSA/MD, depending on the caption set
    ''' by CurrentCellChanged. Existing codes on the row are used as filters, and the chosen entry
    ''' is parsed by fixed character positions into the row. It acts on lastCellY because pressing
    ''' the button takes focus out of the grid.
    ''' </summary>
    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        'Locate Current Cell and get the row that cell is in by getting the row number of the current cell address
        Dim pLoc As New frmProbLocation

        Dim rowID As Integer = lastCellY
        Dim colNum As Integer = 0
        Dim aa As String
        Dim ma As String
        Dim tr As String
        Dim ct As String

        ' The grid's new row has no data row yet, so one is added with the area number and the
        ' rows are renumbered; any error while renumbering is ignored.
        If dgGeoList.Rows(rowID).IsNewRow Then
            Dim AArows As DataRow = dsGeo.Tables("AssessmentGeographies").NewRow()

            AArows(0) = lblAANumber.Text
            AArows(1) = 0
            AArows(2) = ""
            AArows(3) = ""
            AArows(4) = ""
            AArows(5) = ""
            AArows(6) = ""
            AArows(7) = ""
            dsGeo.Tables("AssessmentGeographies").Rows.Add(AArows)
            Try
                For i = (dsGeo.Tables("AssessmentGeographies").Rows.Count - 1) To 0 Step -1
                    dsGeo.Tables("AssessmentGeographies").Rows.Item(i).Item("Number") = i + 1
                Next
            Catch ex As Exception
            End Try

        End If

        ' Same reconciliation as in the Duplicate button: a surplus last data row is dropped while
        ' the grid is unbound, and the area number is restamped on the new last row.
        If dsGeo.Tables(0).Rows.Count > dgGeoList.Rows.Count Then
            dgGeoList.DataSource = Nothing
            dgGeoList.DataMember = Nothing
            dsGeo.Tables(0).Rows.RemoveAt(dsGeo.Tables(0).Rows.Count - 1)
            dsGeo.Tables(0).Rows(dsGeo.Tables(0).Rows.Count - 1).Item(0) = lblAANumber.Text
            dgGeoList.DataSource = dsGeo
            dgGeoList.DataMember = "AssessmentGeographies"
        End If
        ' With no row at all in the grid, a first data row numbered 1 is created so the picker has
        ' a row to write into.
        If rowID = -1 And dgGeoList.CurrentRow Is Nothing Then
            rowID = 0
            Dim dr As DataRow
            dr = dsGeo.Tables("AssessmentGeographies").NewRow()
            dr.Item("AsmtNumber") = lblAANumber.Text
            dr.Item("number") = 1
            dsGeo.Tables("AssessmentGeographies").Rows.InsertAt(dr, 0)
        End If

        ' Column 3 holds the state code and column 6 the MSA code; DBNull is read as empty so the
        ' filters below can test for "".
        If dgGeoList.Item(3, rowID).Value Is DBNull.Value Then
            aa = ""
        Else
            aa = dgGeoList.Item(3, rowID).Value
        End If

        If dgGeoList.Item(6, rowID).Value Is DBNull.Value Then
            ma = ""
        Else
            ma = dgGeoList.Item(6, rowID).Value
        End If

        If Not dgGeoList.Item(4, rowID).Value Is DBNull.Value Then
            ct = dgGeoList.Item(4, rowID).Value
        End If

        If Not dgGeoList.Item(5, rowID).Value Is DBNull.Value Then
            tr = dgGeoList.Item(5, rowID).Value
        End If

        ' State picker. Its entries are read as the code in the first two characters and the name
        ' from index 4 on. The row's MSA, if any, is passed to filter the list, and Abort means
        ' the list was empty.
        If btnList.Text = "State &List" Then
            colNum = 3

            Dim tmploc As New frmProbLocation
            If ma = "" Then

                tmploc.MSA = ""
            Else
                tmploc.MSA = ma
            End If

            locType = locationType.State

            tmploc.ShowDialog()

            If tmploc.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim strLoc As String = tmploc.lstLocation.SelectedItem.ToString
                Dim stCode As String = strLoc.Substring(0, 2)
                Dim stName As String = strLoc.Substring(4)
                ' Written to the data table rather than the grid cell, so leading spaces are
                ' trimmed off the code first.
                dsGeo.Tables(0).Rows(rowID).Item(3) = stCode.TrimStart(" "c)
                If chkDispGeoNames.Checked Then SetGeoNames()
                FormChanged = True
            ElseIf tmploc.DialogResult = Windows.Forms.DialogResult.Abort Then
                frmError.lblError.Text = "There are no states to choose from."
                Beep()
                frmError.ShowDialog()
            End If

        ElseIf btnList.Text = "County &List" Then
            ' County picker filtered by the row's state, and also by its MSA if one is set.
            ' Characters 0 to 2 of the chosen entry are the county code. If characters 5 to 6 are
            ' "NA", that is what goes into the MSA cell; otherwise the five characters from index
            ' 5, held in cName, do.
            colNum = 4
            If aa <> "" Then
                Dim tmploc As New frmProbLocation
                locType = locationType.County
                tmploc.State = aa

                If ma.Length > 0 Then
                    tmploc.MSA = ma
                Else
                    tmploc.MSA = ""
                End If

                tmploc.ShowDialog()
                If tmploc.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim strLoc As String = tmploc.lstLocation.SelectedItem.ToString
                    Dim cCode As String = strLoc.Substring(0, 3)
                    Dim cName As String
                    Dim msacode As String
                    If strLoc.Substring(5, 2) = "NA" Then
                        cName = strLoc.Substring(5, 2)
                        msacode = strLoc.Substring(12)
                    Else
                        cName = strLoc.Substring(5, 5)
                        msacode = strLoc.Substring(12, strLoc.IndexOf(",") - 12)

                        Dim msaName As String = strLoc.Substring(strLoc.IndexOf(",") + 3)

                    End If

                    dgGeoList.Item(4, rowID).Value = cCode
                    dgGeoList.Item(6, rowID).Value = cName

                    If chkDispGeoNames.Checked Then SetGeoNames()
                    FormChanged = True
                ElseIf tmploc.DialogResult = Windows.Forms.DialogResult.Abort Then
                    frmError.lblError.Text = "There are no counties to choose from."
                    Beep()
                    frmError.ShowDialog()
                End If
            ElseIf aa = "" And ma <> "" Then
                Dim tmploc As New frmProbLocation

                locType = locationType.County

                tmploc.MSA = ma
                tmploc.State = ""

                tmploc.ShowDialog()
                If tmploc.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim strLoc As String = tmploc.lstLocation.SelectedItem.ToString
                    Dim cCode As String = strLoc.Substring(0, 3)
                    Dim sCode As String
                    Dim msacode As String
                    If strLoc.Substring(5, 2) = "NA" Then 'cty is in the non-metro
                        sCode = ""
                        msacode = strLoc.Substring(9)
                    Else 'cty is in the metro
                        sCode = strLoc.Substring(5, 2)
                        msacode = strLoc.Substring(9, strLoc.IndexOf(",") - 9)

                        Dim msaName As String = strLoc.Substring(strLoc.IndexOf(",") + 3)

                    End If
                    dgGeoList.Item(4, rowID).Value = cCode
                    dgGeoList.Item(3, rowID).Value = sCode
                    If chkDispGeoNames.Checked Then SetGeoNames()
                    FormChanged = True
                ElseIf tmploc.DialogResult = Windows.Forms.DialogResult.Abort Then
                    frmError.lblError.Text = "There are no counties to choose from."
                    Beep()
                    frmError.ShowDialog()
                End If
            Else
                frmError.lblError.Text = "There are no counties to choose from."
                Beep()
                frmError.ShowDialog()
            End If


        ElseIf btnList.Text = "MSA/MD &List" Then
            ' MSA/MD picker, filtered by the row's state when one is set. The chosen entry is
            ' either "NA" or starts with the five-digit code.
            colNum = 6
            If aa = "" Then
                pLoc.State = ""
            Else
                pLoc.State = aa
            End If

            locType = locationType.MSAMD

            pLoc.ShowDialog()

            If pLoc.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim strLoc As String = pLoc.lstLocation.SelectedItem.ToString
                If strLoc = "NA" Then
                    ma = "NA"
                    dgGeoList.Item(6, rowID).Value = ma
                Else
                    Dim msaCode As String = strLoc.Substring(0, 5)
                    Dim msaName As String = strLoc.Substring(7)
                    dgGeoList.Item(6, rowID).Value = msaCode
                End If
                If chkDispGeoNames.Checked Then SetGeoNames()
                FormChanged = True

            ElseIf pLoc.DialogResult = Windows.Forms.DialogResult.Abort Then
                frmError.lblError.Text = "There are no MSA/MDs to choose from."
                Beep()
                frmError.ShowDialog()
            End If
        End If

        ' Commits the dataset and puts the cursor back on the column that was filled.
        dsGeo.AcceptChanges()
        dgGeoList.CurrentCell = dgGeoList(colNum, rowID)
        dgGeoList.Focus()
    End Sub

    ''' <summary>
    ''' While the cell being left is still current, pads its code: state to 2 digits, county to 3
    ''' (with a name lookup), tract to "0000.00" and MSA to 5. Padding is skipped when firstcell
    ''' shows the Tab path already did it. It then records the cell left and sets firstcell for the
    ''' next cell.
    ''' </summary>
    Private Sub dgGeoList_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGeoList.CellLeave
        If Not firstcell Then
            Select Case e.ColumnIndex

                Case 3
                    ' "NA" and empty values are left unpadded.
                    If Not dgGeoList.CurrentCell.Value Is DBNull.Value And dgGeoList.CurrentCell.Value.ToString <> "NA" Then
                        Dim s As String = dgGeoList.CurrentCell.Value
                        If s.Length > 0 Then
                            s = s.PadLeft(2, "0"c)
                            dgGeoList.CurrentCell.Value = s
                        End If
                    End If
                Case 4
                    If Not dgGeoList.CurrentCell.Value Is DBNull.Value And dgGeoList.CurrentCell.Value.ToString <> "NA" Then
                        Dim s As String = dgGeoList.CurrentCell.Value
                        If s.Length > 0 Then
                            s = s.PadLeft(3, "0"c)
                            dgGeoList.CurrentCell.Value = s
                            If chkDispGeoNames.Checked Then
                                Dim IY As Integer = dgGeoList.CurrentCellAddress.Y

                                Dim n As String
                                Dim ms As String
                                ' The county lookup needs the row's state and a full three-digit
                                ' county; on a match it also fills the MSA cell, with "NA" when
                                ' the MSA code is "00000".
                                ms = dgGeoList.Item(3, IY).Value.ToString
                                If Not dgGeoList.CurrentCell.Value Is DBNull.Value AndAlso Not dgGeoList.CurrentCell.Value Is Nothing AndAlso _
                                       (s.Length = 3 And ms.Length > 0) Then
                                    n = GetCountyandMSA(ms, s)
                                    If n.Length > 0 Then
                                        Dim tempStr() As String = n.Split(";"c)
                                        txtCounty.Text = tempStr(0)

                                        If tempStr(1) = "00000" Then
                                            dgGeoList.Item(6, IY).Value = "NA"

                                            txtMSA.Text = "Not in MSA/MD"
                                        Else
                                            dgGeoList.Item(6, IY).Value = tempStr(1)
                                            txtMSA.Text = tempStr(2)
                                        End If
                                    Else
                                        txtCounty.Text = ""
                                    End If

                                End If
                            End If


                        End If
                    End If
                ' Same tract normalisation as the Tab path, plus seven or more characters without
                ' a dot, where the first six are used. Example: "1234567" becomes "1234.56".
                Case 5
                    If Not dgGeoList.CurrentCell.Value Is DBNull.Value And dgGeoList.CurrentCell.Value.ToString <> "NA" Then

                        Dim s As String = dgGeoList.CurrentCell.Value
                        If s.Length > 0 Then
                            If s.IndexOf(".") > 0 Then
                                Dim ss() As String

                                ss = s.Split("."c)
                                dgGeoList.Item(5, e.RowIndex).Value = ss(0).PadLeft(4, "0"c) & "." & ss(1).PadRight(2, "0"c)
                            Else
                                If s.Length > 4 Then
                                    If s.Length >= 7 Then
                                        dgGeoList.Item(5, e.RowIndex).Value = s.Substring(0, 4) & "." & s.Substring(4, 2)
                                    Else
                                        s = s.PadLeft(6, "0")
                                        dgGeoList.Item(5, e.RowIndex).Value = s.Substring(0, 4) & "." & s.Substring(4, 2)
                                    End If
                                Else
                                    dgGeoList.Item(5, e.RowIndex).Value = s.PadLeft(4, "0"c) & ".00"
                                End If
                            End If
                        End If

                    End If
                Case 6
                    If Not dgGeoList.CurrentCell.Value Is DBNull.Value And dgGeoList.CurrentCell.Value.ToString <> "NA" Then
                        Dim s As String = dgGeoList.CurrentCell.Value
                        If s.Length > 0 Then
                            ' Example: "45" becomes "00045".
                            s = s.PadLeft(5, "0"c)
                            dgGeoList.CurrentCell.Value = s
                        End If

                    End If
            End Select

        End If
        ' Recorded here because the Duplicate and List buttons need the row the user was in after
        ' focus has moved to the button.
        lastCellY = dgGeoList.CurrentCellAddress.Y
        lastCellX = dgGeoList.CurrentCellAddress.X
        firstcell = True
    End Sub

    ''' <summary>
    ''' Updates the side controls for the new cell. It sets the Duplicate button's visibility, the
    ''' format hint and List button caption for the column, and the Insert/Remove buttons'
    ''' visibility, then refreshes the name boxes.
    ''' </summary>
    Private Sub dgGeoList_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgGeoList.CurrentCellChanged
        Dim iY As Integer = dgGeoList.CurrentCellAddress.Y
        If Not iY = -1 Then
            ' Duplicate is hidden on the Number column and on the first row while the grid has
            ' focus, because there is no row above to copy.
            If dgGeoList.CurrentCellAddress.X = 1 Or (dgGeoList.Focused And iY = 0) Then
                btnDupField.Visible = False
            Else
                If dsGeo.Tables("AssessmentGeographies").Rows.Count = 0 Then
                    btnDupField.Visible = False
                Else
                    btnDupField.Visible = True
                End If
            End If

            'change the field formatting
            Select Case dgGeoList.CurrentCellAddress.X
                ' Column 1 is Number, which has no format hint or lookup list.
                Case 1 : btnList.Visible = False : lblFormat.Visible = False : lblFormatTxt.Text = ""

                Case 2 : lblFormat.Visible = True : lblFormatTxt.Text = """ + "" or "" - """ : btnList.Visible = False

                ' The List button's caption decides which picker btnList_Click opens, so the
                ' caption text and the strings tested there must match exactly.
                Case 3 : lblFormat.Visible = True : lblFormatTxt.Text = """00""" : btnList.Text = "State &List" : btnList.Visible = True

                Case 4 : lblFormat.Visible = True : lblFormatTxt.Text = """000""" : btnList.Text = "County &List" : btnList.Visible = True

                Case 5 : lblFormat.Visible = True : lblFormatTxt.Text = """0000.00""" : btnList.Visible = False

                Case 6 : lblFormat.Visible = True : lblFormatTxt.Text = """00000""" : btnList.Text = "MSA/MD &List" : btnList.Visible = True
            End Select


            ' The difference is 1 only on the grid's new-row placeholder, where Insert and Remove
            ' have no row to act on. Example: 4 grid rows and iY = 3 hides both buttons.
            If dgGeoList.Rows.Count - iY <> 1 Then
                btnInsert.Visible = True
                btnRemove.Visible = True
            Else
                btnInsert.Visible = False
                btnRemove.Visible = False
            End If

            ' Clears the names from the previous row so they do not stay visible when the new
            ' row's lookups find nothing.
            txtState.Text = ""
            txtMSA.Text = ""
            txtTract.Text = ""
            txtCounty.Text = ""

            If chkDispGeoNames.Checked Then SetGeoNames()
        End If
    End Sub

#End Region

#Region " Toolbar Events "

    ''' <summary>
    ''' Stores the area only when something changed. It enforces the rule that only area 1 may be
    ''' military and asks for confirmation. A non-military area is validated through Edit_Click,
    ''' which sets the status and AAComplete. SaveAA is then called and the mode decides what
    ''' happens next.
    ''' </summary>
    Protected Overrides Sub Save_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If FormChanged Then
            If chkMilitary.CheckState = CheckState.Checked Then
                MilitaryArea = True
            Else
                MilitaryArea = False
            End If

            ' lblAANumber.Text is compared numerically with 1.
            If MilitaryArea And lblAANumber.Text <> 1 Then
                MessageBox.Show("Only assessement area 1 can be military.", "E R R O R", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf MilitaryArea And MilitaryChange Then
                If MessageBox.Show("This Assessment Area is ready to be stored. " & Environment.NewLine & _
                                 "You have changed this assessement area to a military personnel area. If" & Environment.NewLine & _
                                 "you have any other assessment areas currently defined THEY WILL BE" & Environment.NewLine & _
                                 "DELETED WHEN YOU SAVE THIS ASSESSMENT AREA." & Environment.NewLine & _
                                 "Do you wish to continue?", _
                                 "W A R N I N G", _
                                  MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Exclamation) = DialogResult.No Then
                    Exit Sub
                End If

            Else
                If MessageBox.Show("This Assessment Area is ready to be stored. " & Environment.NewLine & "Do you wish to continue?", _
                                 "W A R N I N G", _
                                  MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Exclamation) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' Non-military areas are validated again so the stored status reflects the current
            ' grid. Military areas have no geography to check and are marked status 2, Complete.
            If chkMilitary.CheckState = CheckState.Unchecked Then
                Edit_Click(sender, e)
            Else
                assessment.status = 2
                AAComplete = True
            End If

            ' Both branches store the area; AAComplete only chooses which status label is shown.
            If Me.AAComplete Then
                FormSaved = Me.SaveAA()
                lblStatus.Text = "Complete"
            Else
                FormSaved = Me.SaveAA()
                lblStatus.Text = "Error(s)"
            End If

            If FormSaved Then
                ' After a military save, no further areas may be added, so the form closes.
                If MilitaryArea Then
                    subChanged = True
                    MessageBox.Show("Military Assessment Area updated Successfully." & Environment.NewLine & _
                                    Environment.NewLine & _
                                    "All other assessment areas have been deleted and you will not be able" & Environment.NewLine & _
                                    "add more Assessment Areas.", _
                                    "M E S S A G E", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information)
                    Me.Close()
                ElseIf classDESApp.mode = classDESApp.UserMode.Update_mode Then
                    subChanged = True
                    If MessageBox.Show("Record stored successfully." & Environment.NewLine & _
                                    Environment.NewLine & _
                                    "Do you wish to update more records?", _
                                    "M E S S A G E", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Information) = DialogResult.No Then
                        Me.Close()
                    Else
                        ' Continuing in update mode clears the dirty flags and reopens the Find
                        ' dialog to choose the next area.
                        FormSaved = False
                        FormChanged = False
                        Find_Click(sender, e)
                    End If
                ElseIf classDESApp.mode = classDESApp.UserMode.Add_mode Then
                    subChanged = True
                    If MilitaryArea Then
                        subChanged = True
                        MessageBox.Show("Military Assessment Area added Successfully." & Environment.NewLine & _
                                        "(You cannot add more Assessment Areas.)", _
                                        "M E S S A G E", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Information)
                        Me.Close()
                    ElseIf MessageBox.Show("Record stored successfully." & Environment.NewLine & _
                                    Environment.NewLine & _
                                    "Do you wish to add more records?", _
                                    "M E S S A G E", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Information) = DialogResult.No Then
                        'close form
                        Me.Close()

                    Else
                        ' Continuing in add mode empties the bound dataset and reloads the number
                        ' list. The next new number is the last listed number plus one, with the
                        ' same 9999 limit as the load handler.
                        Me.dsGeo.Clear()
                        Me.AANums = assessment.GetAANumberList(Me.SubID)

                        If AANums.Count = 0 Then
                            lblAANumber.Text = "1"
                            AAIndex = 0
                        Else
                            If AANums(AANums.Count - 1) = 9999 Then
                                MessageBox.Show("The maximum number of assessment areas has been reached." & Environment.NewLine & _
                                     "In order to continue you must delete an assessment area. " & Environment.NewLine & _
                                     "You will now be taken to the Front Page.  ", "W A R N I N G", _
                                     MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Me.Close()
                            Else
                                lblAANumber.Text = AANums(AANums.Count - 1) + 1
                                AAIndex += 1
                            End If
                        End If

                        txtAADesc.Text = ""
                        txtMSA.Text = ""
                        txtState.Text = ""
                        txtCounty.Text = ""
                        txtTract.Text = ""

                        lblStatus.Text = "New"
                        ' The checkbox is hidden for the next new area.
                        chkMilitary.Visible = False
                        chkMilitary.Checked = False

                        btnRemove.Visible = False
                        btnInsert.Visible = False

                        FormSaved = False
                        FormChanged = False
                    End If
                Else
                    MessageBox.Show("An error occurred while saving, please try again or contact CRA technical support.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("An error occurred while saving, please try again or contact CRA technical support.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MessageBox.Show("There has been no change to this Assessment Area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    ''' <summary>
    ''' Commits pending edits, replaces the area row with one built from the controls and drops
    ''' geography rows whose column 0 is null. It then sorts the validity edit codes between area
    ''' level and row level and calls SaveMilitary, SaveNewAA or UpdateAA for the mode. The returned
    ''' flag is the result; in any other mode no save call is made and the result is False.
    ''' </summary>
    Private Function SaveAA() As Boolean
        Dim removenullrows As Boolean
        ' Validate pushes any cell still being edited into the dataset before it is copied.
        Me.Validate()
        ' Makes sure the codes string is not Nothing, so the Length test below does not fail.
        If Me.assessment.ValidityEditCodes = Nothing Then Me.assessment.ValidityEditCodes = ""
        Dim dr As DataRow = dsGeo.Tables(1).NewRow()
        dr(0) = Me.lblAANumber.Text
        dr(1) = Me.assessment.status
        dr(2) = Me.txtAADesc.Text

        If chkMilitary.CheckState = CheckState.Checked Then
            ' Stores the military flag as "2" for military and "1" otherwise, the same values the
            ' load handler reads.
            dr(3) = "2"
        Else
            dr(3) = "1"
        End If

        ' CheckState is stored as its integer value: 0 for unchecked, 1 for checked.
        dr(4) = Me.chkDispGeoNames.CheckState
        dr(5) = ""
        ' Inserting the new row at index 0 and removing the one pushed to index 1 keeps a single
        ' area row, the one later code reads as Rows(0).
        dsGeo.Tables(1).Rows.InsertAt(dr, 0)

        If dsGeo.Tables(1).Rows.Count > 1 Then
            dsGeo.Tables(1).Rows.RemoveAt(1)
        End If
        Dim i As Integer = 0
        If dsGeo.Tables(0).Rows.Count > 0 Then
            ' Rows not stamped with the area number in column 0 are removed. The index only
            ' advances when a row is kept, because RemoveAt shifts the following rows up.
            While (i <= dsGeo.Tables(0).Rows.Count - 1)
                If dsGeo.Tables(0).Rows(i).Item(0) Is DBNull.Value Then
                    dsGeo.Tables(0).Rows.RemoveAt(i)
                Else
                    i = i + 1
                End If
            End While
        End If
        dsGeo.AcceptChanges()

        'Extra Code to fix new rows
        If Me.assessment.ValidityEditCodes.Length > 0 Then
            ' Entries are separated by semicolons. An entry whose first comma is after index 3 is
            ' kept as an area-level edit. Otherwise the text before the comma is a row Number and
            ' the rest goes into that row's column 7. Example: "3,X" puts "X" on the row numbered
            ' 3.
            Dim aaEdits() As String = Me.assessment.ValidityEditCodes.Split(";"c)
            Dim aaEditsSB As New StringBuilder
            Dim aaRowEdit As String = ""

            For Each e As String In aaEdits
                If e.Length > 0 Then

                    For Each row As DataRow In Me.dsGeo.Tables(0).Rows

                        Dim iII As Integer = e.IndexOf(",")
                        If iII > 3 Then
                            ' This check sits inside the per-row loop, so aaRowEdit stops the same
                            ' area-level entry from being appended once for every row.
                            If aaRowEdit <> e Then
                                aaRowEdit = e
                                aaEditsSB.Append(e)

                            End If
                        Else
                            Dim value As String = e.Substring(0, iII)
                            Dim newv As String = e.Substring(iII + 1, e.Length - (iII + 1))

                            If row.Item(1) = value Then
                                row.Item(7) = newv
                            End If
                        End If
                    Next
                End If
            Next
            ' Area-level entries are concatenated with no separator into column 5 of the area row.
            dsGeo.Tables(1).Rows(0).Item(5) = aaEditsSB.ToString
            Me.dsGeo.AcceptChanges()
        End If

        ' The military test comes first, so a military area is saved through SaveMilitary in both
        ' add and update mode.
        If chkMilitary.CheckState = CheckState.Checked Then
            removenullrows = assessment.SaveMilitary(dsGeo, SubID)
        ElseIf classDESApp.mode = classDESApp.UserMode.Add_mode Then
            removenullrows = assessment.SaveNewAA(dsGeo, SubID)
        ElseIf classDESApp.mode = classDESApp.UserMode.Update_mode Then
            removenullrows = assessment.UpdateAA(lblAANumber.Text, dsGeo, SubID)
        End If

        SaveAA = removenullrows
    End Function

    ''' <summary>
    ''' Closes at once when nothing is unsaved; otherwise the user must confirm discarding the
    ''' changes.
    ''' </summary>
    Protected Overrides Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Close_Click(sender, e)

        If FormChanged And Not FormSaved Then
            If MessageBox.Show("This record has been modified, but has not been stored.  Are you sure " & Environment.NewLine & _
                              "that you want to exit without storing this record?", "W A R N I N G", _
                              MessageBoxButtons.YesNo, MessageBoxIcon.Information) = _
                            Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If

        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Validates the current area. A non-military area gets a fresh area row with its status code
    ''' and its empty geography rows removed, then classAA.EditSingleAA checks it. An empty result
    ''' is complete, "error" is a failure without details, and any other string is edit codes shown
    ''' in frmEditErrors. Military areas are marked complete without checking.
    ''' </summary>
    Protected Overrides Sub Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Validate()
        If chkMilitary.CheckState = CheckState.Unchecked Then

            Dim dr As DataRow = dsGeo.Tables(1).NewRow()
            dr(0) = Me.lblAANumber.Text
            ' The status label text is stored first and then replaced by its code for the four
            ' known labels. For any other label, such as "New", the text itself stays in the row.
            dr(1) = Me.lblStatus.Text

            Select Case lblStatus.Text
                Case "Complete" : dr(1) = 2
                Case "Error(s)" : dr(1) = 1
                Case "Incomplete" : dr(1) = 3
                Case "Exported" : dr(1) = 4
            End Select

            dr(2) = Me.txtAADesc.Text
            ' Unlike SaveAA, the military column here gets the raw CheckState, 0 or 1.
            dr(3) = Me.chkMilitary.CheckState
            dr(4) = Me.chkDispGeoNames.CheckState
            dr(5) = ""
            dsGeo.Tables(1).Rows.InsertAt(dr, 0)

            If dsGeo.Tables(1).Rows.Count > 1 Then
                dsGeo.Tables(1).Rows.RemoveAt(1)
            End If
            dsGeo.AcceptChanges()


            Dim i As Integer = 0
            If dsGeo.Tables(0).Rows.Count > 0 Then
                While ((dsGeo.Tables(0).Rows.Count - 1) >= i)
                    If dsGeo.Tables(0).Rows(i).Item(0) Is DBNull.Value Then
                        dsGeo.Tables(0).Rows.RemoveAt(i)
                    Else
                        i = i + 1
                    End If
                End While
            End If
            dsGeo.AcceptChanges()

            ' The edit codes returned here are kept in ValidityEditCodes, which SaveAA later
            ' attaches to the area row and the geography rows.
            Dim str As String = assessment.EditSingleAA(dsGeo)

            Dim aaEdit As New frmEditErrors
            If Not str = "" AndAlso Not str = "error" Then
                AAComplete = False
                assessment.status = classAA.AssessmentStatus.Errors
                aaEdit.AAEdits = str
                aaEdit.ShowDialog(Me)
                MessageBox.Show("This Assessment Area is incomplete or contains errors.  " & _
                                "All Assessment Areas must be complete and error-free " & _
                                "before you can export the submission to the Federal Reserve " & _
                                "Board.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf str = "error" Then
                assessment.status = classAA.AssessmentStatus.Errors
                MessageBox.Show("This Assessment Area is incomplete or contains errors.  " & _
                                "All Assessment Areas must be complete and error-free " & _
                                "before you can export the submission to the Federal Reserve " & _
                                "Board.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                AAComplete = False
            Else
                assessment.status = classAA.AssessmentStatus.Complete
                MessageBox.Show("This Assessment Area is complete and error-free.", "M E S S A G E", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                AAComplete = True
            End If
            assessment.ValidityEditCodes = str

        Else
            assessment.ValidityEditCodes = ""
            assessment.status = classAA.AssessmentStatus.Complete
            MessageBox.Show("This Assessment Area is complete and error-free.", "M E S S A G E", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            AAComplete = True
        End If

    End Sub

    ''' <summary>
    ''' Discards unsaved changes. In add mode the inputs and geography rows are cleared; in other
    ''' modes the area at AAIndex is reloaded from storage and rebound. Both leave the form
    ''' unchanged.
    ''' </summary>
    Protected Overrides Sub Undo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Undo_Click(sender, e)

        If Not FormChanged Then
            MessageBox.Show("There has been no change to this Assessment Area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            If classDESApp.mode = classDESApp.UserMode.Add_mode Then
                txtAADesc.Clear()
                chkMilitary.Checked = False
                ' The display-names box returns to checked, the starting state for a new area.
                chkDispGeoNames.Checked = True
                txtState.Clear()
                txtCounty.Clear()
                txtMSA.Clear()
                txtTract.Clear()

                Me.dsGeo.Tables(0).Clear()
                dsGeo.AcceptChanges()

            Else

                ' A fresh dataset replaces dsGeo, so the grid is rebound to the new instance.
                dsGeo = assessment.GetAAGeo(AANums(AAIndex), SubID)
                dgGeoList.AutoGenerateColumns = False
                dgGeoList.DataSource = dsGeo
                dgGeoList.DataMember = "AssessmentGeographies"
                Dim dt As DataTable = dsGeo.Tables("AssessmentArea")

                ' Existing bindings are cleared first, because adding a second binding for the
                ' same property of a control raises an exception.
                txtAADesc.DataBindings.Clear()
                chkMilitary.DataBindings.Clear()
                chkDispGeoNames.DataBindings.Clear()

                lblAANumber.Text = dt.Rows(0).Item(0)
                txtAADesc.Text = dt.Rows(0).Item(2)
                OrigMil = dt.Rows(0).Item(3)

                If dt.Rows(0).Item(3) = "2" Then
                    chkMilitary.Checked = True
                    tbsiNext.Visible = False
                    tbsiPrev.Visible = False
                    grpGeoNames.Visible = False
                    grpGeoList.Visible = False
                    chkDispGeoNames.Visible = False
                Else
                    chkMilitary.Checked = False
                    grpGeoNames.Visible = True
                    grpGeoList.Visible = True
                End If


                If Not (lblAANumber.Text = "1") Then chkMilitary.Visible = False

                chkDispGeoNames.DataBindings.Add("Checked", dt, "DisplayNames")
            End If

            FormChanged = False
        End If
    End Sub

    Protected Overrides Sub Find_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Find_Click(sender, e)

        ' The Find dialog supplies newIndex, an index into AANums. Abort closes this form without
        ' the unsaved-changes prompt because FormChanged is cleared first.
        Dim res As DialogResult = frmFindAA.ShowDialog(Me)

        If res = Windows.Forms.DialogResult.Abort Then
            FormChanged = False

            Me.Close_Click("btnClose", e)
        ElseIf res = Windows.Forms.DialogResult.OK Then
            Me.AAIndex = frmFindAA.newIndex

            dsGeo = assessment.GetAAGeo(AANums(AAIndex), SubID)
            LoadAA(dsGeo)
            FormChanged = False
        End If
    End Sub

    ''' <summary>
    ''' Moves to the next area in AANums when there is one; unsaved changes must be discarded first.
    ''' Example: AANums "1","2","4" with AAIndex 1 moves to index 2 and loads area 4.
    ''' </summary>
    Protected Overrides Sub Next_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Next_Click(sender, e)

        If Not FormChanged Then
            If AAIndex < AANums.Count - 1 Then

                AAIndex += 1
                Me.currentAA = CInt(AANums(AAIndex))
                dsGeo = assessment.GetAAGeo(currentAA, SubID)
                LoadAA(dsGeo)
                FormChanged = False
            Else
                MessageBox.Show("There are no assessment areas after the current assessment area.", _
                                "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            If MessageBox.Show("This Assessment Area has been modified but has not been saved.  Are you sure" & Environment.NewLine & _
                                "that you want to move to the next Assessment Area without saving?", _
                                "W A R N I N G", MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then

                If AAIndex < AANums.Count - 1 Then

                    AAIndex += 1
                    Me.currentAA = CInt(AANums(AAIndex))
                    dsGeo = assessment.GetAAGeo(currentAA, SubID)
                    LoadAA(dsGeo)
                    FormChanged = False
                Else
                    MessageBox.Show("There are no assessment areas after the current assessment area.", _
                                    "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirror of Next_Click that moves one position back in AANums, stopping at index 0.
    ''' </summary>
    Protected Overrides Sub Prev_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Prev_Click(sender, e)

        If Not FormChanged Then
            If AAIndex > 0 Then

                AAIndex -= 1
                currentAA = CInt(AANums(AAIndex))
                dsGeo = assessment.GetAAGeo(currentAA, SubID)
                LoadAA(dsGeo)
                FormChanged = False
            Else
                MessageBox.Show("There are no assessment areas before the current assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            If MessageBox.Show("This Assessment Area has been modified but has not been saved.  Are you sure" & _
                               Environment.NewLine & "that you want to move to the previous Assessment Area " & _
                               "without saving?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = _
                    Windows.Forms.DialogResult.Yes Then

                If AAIndex > 0 Then

                    AAIndex -= 1
                    currentAA = CInt(AANums(AAIndex))
                    dsGeo = assessment.GetAAGeo(currentAA, SubID)
                    LoadAA(dsGeo)
                    FormChanged = False
                Else
                    MessageBox.Show("There are no assessment areas before the current assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the shown area and reloads the number list. When none are left the form closes.
    ''' Otherwise the label is compared with the new count plus one: equal means the last area was
    ''' deleted, and anything else warns that later areas are renumbered. Example: deleting 3 of
    ''' 1,2,3 gives 3 = 2 + 1, while deleting 2 gives the warning.
    ''' </summary>
    Protected Overrides Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Delete_Click(sender, e)

        If MessageBox.Show("Are you sure you want to delete this Assessment Area?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then

            If assessment.DeleteAA(lblAANumber.Text, SubID) Then
                Me.AANums = assessment.GetAANumberList(Me.SubID)
                subChanged = True
                If AANums.Count = 0 Then
                    MessageBox.Show("You have deleted the last assessment area.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Me.Close()
                ElseIf lblAANumber.Text = AANums.Count + 1 Then
                    If MessageBox.Show("Assessment area deleted successfully." & Environment.NewLine & _
                                    Environment.NewLine & _
                                    "Do you wish to delete more assessment areas?", _
                                    "M E S S A G E", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Information) = DialogResult.No Then
                        Me.Close()
                    Else
                        ' Continuing loads the first area and opens Find so the user can choose
                        ' the next area to delete.
                        Me.dsGeo = assessment.GetAAGeo(AANums(0), SubID)
                        LoadAA(Me.dsGeo)
                        Me.AAIndex = 0
                        Me.Find_Click(sender, e)
                        FormSaved = False
                        FormChanged = False
                    End If
                Else
                    Dim dr As DialogResult = MessageBox.Show("All assessment areas after the current assessment area (" & lblAANumber.Text & ") will be renumbered to" & Environment.NewLine & _
                                    "adjust for the deleted assessment area.", _
                                    "W A R N I N G", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)

                    If MessageBox.Show("Assessment area deleted successfully." & Environment.NewLine & _
                                    Environment.NewLine & _
                                    "Do you wish to delete more assessment areas?", _
                                    "M E S S A G E", _
                                    MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Information) = DialogResult.No Then
                        Me.Close()
                    Else
                        Me.dsGeo = assessment.GetAAGeo(AANums(0), SubID)
                        LoadAA(Me.dsGeo)
                        ' The first area is not military after another area was deleted, so the
                        ' geography groups are shown again.
                        grpGeoNames.Visible = True
                        grpGeoList.Visible = True
                        chkDispGeoNames.Visible = True
                        Me.AAIndex = 0
                        Me.Find_Click(sender, e)
                        FormSaved = False
                        FormChanged = False
                    End If
                End If
            Else
                MessageBox.Show("An error occurred while deleting, please try again or contact CRA technical support.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the report from the screen through PrintScreen, runs it and sends it to the printer.
    ''' </summary>
    Protected Overrides Sub Print_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myAssessmentPrint As New rptAAScreenPrint

        Dim r As rptAAScreenPrint = PrintScreen()
        r.Run()

        r.Document.Print(False, True)

        MessageBox.Show("The record has been printed successfully.", _
                        "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Protected Overrides Sub miPrinterSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Prints only when the setup dialog is confirmed, sending the report to the chosen
        ' printer.
        If printSetup.ShowDialog() = DialogResult.OK Then
            Dim r As New rptAAScreenPrint
            r = PrintScreen()

            r.Document.Printer.PrinterName = printSetup.PrinterSettings.PrinterName
            r.Document.Printer.DocumentName = r.Document.Name
            r.Run()
            r.Document.Print(False, True)

            MessageBox.Show("The record has been printed successfully.", _
                            "M E S S A G E", _
                            MessageBoxButtons.OK, _
                             MessageBoxIcon.Information)
        End If
    End Sub

    Protected Overrides Sub tbsiHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.tbsiHelp_Click(sender, e)
        Dim htmHelp As String
        ' Picks the help topic by mode; update mode and any other mode share the updating topic.
        Select Case classDESApp.mode
            Case classDESApp.UserMode.Add_mode
                htmHelp = "CRADES\Adding_an_Assessment_Area.htm"
            Case classDESApp.UserMode.Delete_mode
                htmHelp = "CRADES\Deleting_an_Assessment_Area.htm"
            Case Else
                htmHelp = "CRADES\Updating_an_Assessment_Area.htm"
        End Select
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, htmHelp)
    End Sub

    Protected Overrides Sub miScreenHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miScreenHelp_Click(sender, e)
        Dim htmHelp As String
        ' Same topic choice as the toolbar help button.
        Select Case classDESApp.mode
            Case classDESApp.UserMode.Add_mode
                htmHelp = "CRADES\Adding_an_Assessment_Area.htm"
            Case classDESApp.UserMode.Delete_mode
                htmHelp = "CRADES\Deleting_an_Assessment_Area.htm"
            Case Else
                htmHelp = "CRADES\Updating_an_Assessment_Area.htm"
        End Select
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, htmHelp)
    End Sub

    Protected Overrides Sub miContents_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miContents_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.TableOfContents)
    End Sub

    Protected Overrides Sub miHowToUse_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miHowToUse_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "crades\Using_Help.htm")
    End Sub

    Protected Overrides Sub miAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miAbout_Click(sender, e)
        frmAbout.ShowDialog()
    End Sub

    Private Sub chkMilitary_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkMilitary.MouseClick
        If Not chkMilitary.Checked Then
            If MessageBox.Show("You are designating this Assessment Area as a military personnel" & _
                                Environment.NewLine & "Assessment Area.  This Assessment Area will not require a geography list and you will not be able to " & _
                                "enter any additional assessment areas." & Environment.NewLine & _
                                Environment.NewLine & "If you have any other assessment areas currently defined THEY WILL" & _
                                Environment.NewLine & "BE DELETED WHEN YOU SAVE THIS ASSESSMENT AREA." & _
                                Environment.NewLine & Environment.NewLine & _
                                "To continue, click on the OK button.  To cancel click on the Cancel" & Environment.NewLine & "button.", _
                                "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = _
                                Windows.Forms.DialogResult.OK Then
                grpGeoNames.Visible = False
                grpGeoList.Visible = False
                chkDispGeoNames.Visible = False
                chkMilitary.Checked = True
                tbsiNext.Visible = False
                tbsiPrev.Visible = False
                FormChanged = True
                MilitaryChange = True


            Else
                grpGeoNames.Visible = True
                grpGeoList.Visible = True
                chkDispGeoNames.Visible = True
                chkMilitary.Checked = False
                tbsiNext.Visible = True
                tbsiPrev.Visible = True
                MilitaryChange = False
            End If
        Else

            If MessageBox.Show("You are modifying this Assessment Area to a non-military personnel" & _
                                Environment.NewLine & "Assessment Area.  This Assessment Area will now require a geography list and you will be able to " & _
                                "enter additional assessment areas." & Environment.NewLine & _
                                Environment.NewLine & _
                                "To continue, click on the OK button.  To cancel click on the Cancel" & Environment.NewLine & "button.", _
                                "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = _
                                         Windows.Forms.DialogResult.OK Then
                grpGeoNames.Visible = True
                grpGeoList.Visible = True
                chkDispGeoNames.Visible = True
                chkMilitary.Checked = False
                tbsiNext.Visible = True
                tbsiPrev.Visible = True
                FormChanged = True
                MilitaryChange = False
            Else
                chkMilitary.Checked = True
                grpGeoNames.Visible = False
                grpGeoList.Visible = False
                chkDispGeoNames.Visible = False
                tbsiNext.Visible = False
                tbsiPrev.Visible = False
                MilitaryChange = True
            End If
        End If
    End Sub

    Private Sub chkDispGeoNames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDispGeoNames.CheckedChanged
        FormChanged = True
        If chkDispGeoNames.Checked Then
            SetGeoNames()
        Else
            txtMSA.Text = ""
            txtState.Text = ""
            txtCounty.Text = ""
            txtTract.Text = ""
        End If

    End Sub

#End Region

#Region " Printing "

    ''' <summary>
    ''' Fills a report with the submission header, the area's number, status, military flag and
    ''' description, and uses the geography table as the detail rows.
    ''' </summary>
    Public Function PrintScreen() As rptAAScreenPrint
        Dim myAssessmentPrint As New rptAAScreenPrint
        myAssessmentPrint.txtRID.Text = submission.Transmittal.RID
        myAssessmentPrint.txtAgency.Text = submission.Transmittal.agencyCode
        myAssessmentPrint.txtYear.Text = submission.Transmittal.year
        myAssessmentPrint.txtName.Text = submission.Transmittal.institutionName

        With myAssessmentPrint
            .txtNumber.Text = lblAANumber.Text
            .txtStatus.Text = lblStatus.Text
            ' Only the checked and unchecked states set the military text; any other state leaves
            ' it as designed.
            Select Case CInt(chkMilitary.CheckState)
                Case CheckState.Unchecked : .txtMilitary.Text = "No"
                Case CheckState.Checked : .txtMilitary.Text = "Yes"
            End Select
            .txtDesc.Text = txtAADesc.Text
            .DataSource = dsGeo.Tables(0)
        End With
        Return myAssessmentPrint
    End Function

#End Region

    ''' <summary>
    ''' Fills the state, MSA, county and tract name boxes for the current row from lookups on its
    ''' codes. The Number cell of the first row and a cell whose State is None (0) are skipped. A
    ''' county is looked up by state when one is set, otherwise by MSA. The tract is looked up only
    ''' when the state, county and MSA are all known.
    ''' </summary>
    Private Sub SetGeoNames()
        If Not (dgGeoList.CurrentCellAddress.Y = 0 And dgGeoList.CurrentCellAddress.X = 1) Then
            Dim iY As Integer = dgGeoList.CurrentCellAddress.Y
            If Not iY = -1 Then

                Dim st As String = ""
                Dim ms As String = ""
                Dim ct As String = ""
                Dim cy As String = ""
                If Not CInt(dgGeoList.Item(dgGeoList.CurrentCellAddress.X, iY).State) = 0 Then

                    If Not dgGeoList.Item(3, iY).Value Is DBNull.Value AndAlso _
                        Not dgGeoList.Item(3, iY).Value Is Nothing Then
                        st = dgGeoList.Item(3, iY).Value
                        If st.Length > 0 Then
                            txtState.Text = GetStateName(st)
                        End If
                    End If

                    If Not dgGeoList.Item(6, iY).Value Is DBNull.Value AndAlso _
                        Not dgGeoList.Item(6, iY).Value Is Nothing Then
                        ms = dgGeoList.Item(6, iY).Value
                        If ms.Length > 0 Then

                            ' "NA" and "00000" both mean the row has no MSA/MD.
                            If ms = "NA" Or ms = "00000" Then
                                txtMSA.Text = "Not in MSA/MD"
                            Else
                                txtMSA.Text = GetMSAName(ms)
                            End If
                        End If
                    End If

                    If Not dgGeoList.Item(4, iY).Value Is DBNull.Value AndAlso _
                        Not dgGeoList.Item(4, iY).Value Is Nothing Then
                        ct = dgGeoList.Item(4, iY).Value
                        ' The county is looked up only when it has all three digits.
                        If ct.Length = 3 And st.Length > 0 Then

                            cy = GetCountyName(st, ct)
                            If Not cy Is Nothing AndAlso cy.Length > 0 Then
                                txtCounty.Text = cy
                            End If

                        ElseIf ct.Length = 3 And st.Length = 0 And ms.Length > 0 Then

                            cy = GetCountyNameByMSA(ms, ct)
                            If Not cy Is Nothing AndAlso cy.Length > 0 Then
                                txtCounty.Text = cy
                            End If

                        End If
                    End If

                    If Not dgGeoList.Item(5, iY).Value Is DBNull.Value AndAlso _
                        Not dgGeoList.Item(5, iY).Value Is Nothing Then
                        Dim tr As String = dgGeoList.Item(5, iY).Value
                        If tr.Length > 0 And ms.Length > 0 And st.Length > 0 And ct.Length > 0 Then

                            txtTract.Text = GetTractName(ms, st, ct, tr)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub txtAADesc_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAADesc.Enter
        ' Hides the grid's button panel while the description is being edited, since those buttons
        ' act on grid rows.
        panelAAControls.Visible = False
    End Sub

    Private Sub txtAADesc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAADesc.TextChanged
        ' Any change, including one made by code, marks the form dirty, so loaders reset
        ' FormChanged after filling this box.
        FormChanged = True
    End Sub

    ''' <summary>
    ''' Rebinds the grid to the given dataset and fills the number, status, description and military
    ''' checkbox from the area table. It only sets the checkbox, leaving the group and navigation
    ''' visibility as it was. Callers reset FormChanged afterwards, because the checkbox binding
    ''' raises CheckedChanged.
    ''' </summary>
    Public Sub LoadAA(ByRef dsgeo As Object)

        dgGeoList.AutoGenerateColumns = False
        dgGeoList.DataSource = dsgeo
        dgGeoList.DataMember = "AssessmentGeographies"
        Dim dt As DataTable = dsgeo.Tables("AssessmentArea")

        If dt.Rows(0).Item(0) Is DBNull.Value Then
            lblAANumber.Text = ""
        Else
            lblAANumber.Text = dt.Rows(0).Item(0)
        End If

        ' Status is read from the area row. Codes 1 to 4 map to the same labels used elsewhere,
        ' and any other value leaves the label unchanged.
        If dt.Rows(0).Item(1) <> "" Then
            Select Case dsgeo.Tables(1).Rows(0).Item(1)
                Case 1 : lblStatus.Text = ("Error(s)")
                Case 2 : lblStatus.Text = ("Complete")
                Case 3 : lblStatus.Text = ("Incomplete")
                Case 4 : lblStatus.Text = ("Exported")
            End Select
        End If

        If dt.Rows(0).Item(2) Is DBNull.Value Then
            txtAADesc.Text = ""
        Else
            txtAADesc.Text = dt.Rows(0).Item(2)
        End If

        If dt.Rows(0).Item(3) = "2" Then
            chkMilitary.Checked = True
        Else
            chkMilitary.Checked = False
        End If

        ' The military checkbox is offered only on area 1.
        If Not lblAANumber.Text = "1" Then
            chkMilitary.Visible = False
        Else
            chkMilitary.Visible = True
        End If

        ' Clears the old binding first, because adding a second binding for Checked raises an
        ' exception. OnPropertyChanged writes each checkbox change to the DisplayNames column
        ' immediately.
        chkDispGeoNames.DataBindings.Clear()
        chkDispGeoNames.DataBindings.Add("checked", dt, "DisplayNames", False, DataSourceUpdateMode.OnPropertyChanged)
    End Sub

End Class
