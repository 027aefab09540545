''' <summary>
''' Base of the data-entry screens: a menu, a toolbar and a status label. Each menu item and toolbar
''' button calls its Overridable handler with the item itself as sender, so derived screens can
''' compare sender.Name. The handlers here do nothing beyond that; the screens decide.
''' A screen fills the main window's MDI area without a frame, and its status label sits at the
''' right of the toolbar: the main window's header strip covers the foot of that area.
''' </summary>
Public Class frmLTBase

    Private _formChanged As Boolean
    ''' <summary>
    ''' Set by the screens when the user changes a field. A new change makes the record unsaved
    ''' again.
    ''' </summary>
    Protected Property FormChanged() As Boolean
        Get
            Return _formChanged
        End Get
        Set(ByVal value As Boolean)
            _formChanged = value
            If value Then FormSaved = False
        End Set
    End Property

    ''' <summary>
    ''' True once the changes on the screen have been stored.
    ''' </summary>
    Protected FormSaved As Boolean

    ''' <summary>
    ''' The screens make themselves children of the program's MDI window in Load. Joining that
    ''' window before this one is first made keeps Mono from remaking it during Load, which leaves
    ''' a window behind that fails once the screen is closed.
    ''' </summary>
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If value AndAlso MdiParent Is Nothing AndAlso Not IsHandleCreated Then
            For Each parent As Form In Application.OpenForms
                If parent.IsMdiContainer Then
                    MdiParent = parent
                    Exit For
                End If
            Next
        End If
        MyBase.SetVisibleCore(value)
    End Sub

    ''' <summary>
    ''' A screen with nothing to show closes itself in Load; Mono still moves it afterwards.
    ''' </summary>
    Protected Overrides Sub OnLocationChanged(ByVal e As EventArgs)
        If Not IsDisposed Then MyBase.OnLocationChanged(e)
    End Sub

    ''' <summary>
    ''' The screens' grids (the geography list) rely on Windows' DataGridView in four ways where
    ''' Mono's differs; under Mono (known by a field only its grid has) each grid is mended here:
    ''' bound to a DataSet and a DataMember, it shows a blank line of no record (and it clears
    ''' DataMember when DataSource changes), so it is bound to the member table itself; it adds
    ''' records as soon as the line for a new record is entered, so that line is marked as being
    ''' edited; it raises no CellLeave when it loses the focus; and it stores the editor's text at
    ''' the end of an edit even after the screen has set the cell, so the editor is given the value.
    ''' </summary>
    Private Shared ReadOnly newRowEditing As Reflection.FieldInfo = GetType(DataGridView).GetField("new_row_editing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If newRowEditing IsNot Nothing AndAlso Not IsDisposed Then MendGrids(Me)
    End Sub

    Private Sub MendGrids(ByVal parent As Control)
        For Each c As Control In parent.Controls
            Dim grid As DataGridView = TryCast(c, DataGridView)
            If grid IsNot Nothing Then
                AddHandler grid.DataMemberChanged, AddressOf BindToTable
                AddHandler grid.CurrentCellChanged, AddressOf KeepNewRow
                AddHandler grid.Leave, AddressOf LeaveCell
                AddHandler grid.CellValueChanged, AddressOf ShowValueInEditor
                BindToTable(grid, EventArgs.Empty)
            End If
            MendGrids(c)
        Next
    End Sub

    Private Sub BindToTable(ByVal sender As Object, ByVal e As EventArgs)
        Dim grid As DataGridView = CType(sender, DataGridView)
        If TypeOf grid.DataSource Is DataSet AndAlso grid.DataMember <> "" Then grid.DataSource = CType(grid.DataSource, DataSet).Tables(grid.DataMember)
    End Sub

    Private Sub KeepNewRow(ByVal sender As Object, ByVal e As EventArgs)
        Dim grid As DataGridView = CType(sender, DataGridView)
        If grid.CurrentRow IsNot Nothing AndAlso grid.CurrentRow.IsNewRow Then newRowEditing.SetValue(grid, True)
    End Sub

    Private Sub LeaveCell(ByVal sender As Object, ByVal e As EventArgs)
        Dim grid As DataGridView = CType(sender, DataGridView)
        If grid.CurrentCell IsNot Nothing Then
            GetType(DataGridView).GetMethod("OnCellLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, New Object() {New DataGridViewCellEventArgs(grid.CurrentCell.ColumnIndex, grid.CurrentCell.RowIndex)})
        End If
    End Sub

    Private Sub ShowValueInEditor(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim grid As DataGridView = CType(sender, DataGridView)
        If grid.IsCurrentCellInEditMode AndAlso grid.CurrentCellAddress = New Point(e.ColumnIndex, e.RowIndex) Then
            grid.EditingControl.Text = Convert.ToString(grid.CurrentCell.Value)
        End If
    End Sub

    Protected Overridable Sub frmLTBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormChanged = False
        FormSaved = False
    End Sub

    Protected Overridable Sub frmLTBase_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Protected Overridable Sub Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSave.Click, tbsiSave.Click
    End Sub

    Protected Overridable Sub Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miEditCmd.Click, tbsiEdit.Click
    End Sub

    Protected Overridable Sub Undo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miUndoChanges.Click, tbsiUndo.Click
    End Sub

    Protected Overridable Sub Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miDelete.Click, tbsiDelete.Click
    End Sub

    Protected Overridable Sub Find_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miFind.Click, tbsiFind.Click
    End Sub

    Protected Overridable Sub Sort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSort.Click, tbsiSort.Click
    End Sub

    Protected Overridable Sub Prev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPrevious.Click, tbsiPrev.Click
    End Sub

    Protected Overridable Sub Next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miNext.Click, tbsiNext.Click
    End Sub

    Protected Overridable Sub Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPrint.Click, tbsiPrint.Click
    End Sub

    Protected Overridable Sub miPrinterSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPrinterSetup.Click
        printSetup.ShowDialog()
    End Sub

    ''' <summary>
    ''' The screens decide whether to ask about unsaved changes, and close themselves.
    ''' </summary>
    Protected Overridable Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miClose.Click, tbsiClose.Click
    End Sub

    Protected Overridable Sub tbsiHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbsiHelp.Click
    End Sub

    Protected Overridable Sub miScreenHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miScreenHelp.Click
    End Sub

    Protected Overridable Sub miContents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miContents.Click
    End Sub

    Protected Overridable Sub miHowToUse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miHowToUse.Click
    End Sub

    Protected Overridable Sub miAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miAbout.Click
    End Sub

End Class
