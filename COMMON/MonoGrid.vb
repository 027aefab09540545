Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' The program's grids rely on Windows' DataGridView where Mono's differs. Under Mono (known by a
''' field only its grid has) Mend repairs each grid of a form; under Windows it does nothing.
''' Mono's grid:
''' - bound to a DataSet and a DataMember, shows a blank line of no record (and clears DataMember
'''   when DataSource changes), so it is bound to the member table itself;
''' - entering the line for a new record of an empty list, adds records to the list and keeps them,
'''   so that line is marked as being edited once it is current; the mark is dropped as the grid is
'''   bound to another table, whose rows would otherwise lack the line for a new record;
''' - reads Nothing from the line for a new record, where Windows reads DBNull from the record it
'''   adds for that line, so the line's cells give DBNull;
''' - rebuilding its rows while a key typed into that line inserts a record above it (the screen
'''   then removes the line below the record, Windows' added record), stores the editor's text into
'''   the inserted record and has no line below it, so the edit is dropped as the record comes and
'''   a line is put below it once the rows are rebuilt; it rebuilds them with no line for a new
'''   record while that line is marked as being edited, and the last record would show as that
'''   line, so a line is put below the records then too;
''' - refilled through its list (the list emptied, then records added), moves the list to the first
'''   record before it has the record's row and so is left with no current row, so it follows the
'''   list's position once the row is there;
''' - selects a cell only after making it current, so a cell is selected as it is entered;
''' - raises no CellLeave when it loses the focus;
''' - stores the editor's text at the end of an edit even after the screen has set the cell, so the
'''   editor is given the value;
''' - draws no text in a row lower than a line of it, the cell's margins and its borders (Windows
'''   draws what fits), so rows are at least that high;
''' - leaves the focus nowhere when it takes away the editor that has it (as an edit ends), where
'''   Windows gives it back to the grid, so the grid takes it;
''' - takes Tab as a dialog key in the program's message loop, so its KeyDown and KeyPress never see
'''   it (Windows raises them, and the screens act on Tab there), and tabs into hidden columns too,
'''   which leaves it with no current cell, so Tab is passed on as a key and goes on to the next
'''   visible cell, or the first of the next line, as on Windows (backwards with Shift);
''' - begins an edit as a key is released too, so a cell the screen has just ended an edit in is in
'''   edit again, and Tab there is taken by the editor, past the screen's KeyDown and this Tab
'''   repair; such an edit, begun with nothing typed, is dropped;
''' - has no record behind the line for a new record, where Windows has added one, so what the
'''   screen writes into that line (a refused key writes the cell's value back) is not stored, and
'''   the edit is dropped instead of committed (a commit there fails, and leaves the edit on);
''' - fits columns that are to fit all their cells (the backup list's) to their headers only, so they
'''   are fitted to the cells as the grid is bound and as its list changes.
''' </summary>
Public NotInheritable Class MonoGrid

    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly newRowEditing As FieldInfo = GetType(DataGridView).GetField("new_row_editing", Hidden)

    Private ReadOnly grid As DataGridView
    Private list As CurrencyManager
    Private lineBelow As Boolean
    Private tabTo As DataGridViewCell
    Private editBegun As Boolean

    ''' <summary>Repairs the grids among the control's children, at any depth.</summary>
    Public Shared Sub Mend(ByVal parent As Control)
        If newRowEditing Is Nothing Then Return
        For Each c As Control In parent.Controls
            If TypeOf c Is DataGridView Then Call New MonoGrid(CType(c, DataGridView)).Follow(c, EventArgs.Empty)
            Mend(c)
        Next
    End Sub

    Private Sub New(ByVal g As DataGridView)
        grid = g
        For Each col As DataGridViewColumn In g.Columns
            If g.AllowUserToAddRows AndAlso TypeOf col Is DataGridViewTextBoxColumn Then col.CellTemplate = New NewLineCell
        Next
        Dim fonts As IEnumerable(Of Font) = g.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.DefaultCellStyle.Font).Concat({g.DefaultCellStyle.Font, g.Font})
        g.RowTemplate.MinimumHeight = fonts.Where(Function(f) f IsNot Nothing).Max(Function(f) f.Height) + If(g.CellBorderStyle = DataGridViewCellBorderStyle.None, 4, 6)
        AddHandler g.DataMemberChanged, AddressOf BindToTable
        AddHandler g.DataMemberChanged, AddressOf Follow
        AddHandler g.DataSourceChanged, AddressOf Follow
        AddHandler g.CellEnter, AddressOf SelectCell
        AddHandler g.CurrentCellChanged, AddressOf KeepNewRow
        AddHandler g.PreviewKeyDown, AddressOf TabAsKey
        AddHandler g.KeyDown, AddressOf NoteTabTarget
        AddHandler g.CurrentCellChanged, AddressOf GoToTabTarget
        AddHandler g.Leave, AddressOf LeaveCell
        AddHandler g.ControlRemoved, AddressOf KeepFocus
        AddHandler g.CellValueChanged, AddressOf ShowValueInEditor
        AddHandler g.CellBeginEdit, Sub() editBegun = True
        AddHandler g.KeyDown, Sub() editBegun = False
        AddHandler g.KeyUp, AddressOf DropEditBegunByKeyUp
        BindToTable(g, EventArgs.Empty)
    End Sub

    Private Sub BindToTable(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf grid.DataSource Is DataSet AndAlso grid.DataMember <> "" Then
            newRowEditing.SetValue(grid, False)
            grid.DataSource = CType(grid.DataSource, DataSet).Tables(grid.DataMember)
        End If
    End Sub

    ''' <summary>Listens to the list the grid is bound to, after the grid itself.</summary>
    Private Sub Follow(ByVal sender As Object, ByVal e As EventArgs)
        If list IsNot Nothing Then RemoveHandler list.ListChanged, AddressOf ListChanged
        list = If(grid.DataSource Is Nothing OrElse grid.BindingContext Is Nothing, Nothing, TryCast(grid.BindingContext(grid.DataSource, grid.DataMember), CurrencyManager))
        If list IsNot Nothing Then AddHandler list.ListChanged, AddressOf ListChanged
        FitColumns()
    End Sub

    Private Sub ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
        If e.ListChangedType = ListChangedType.ItemAdded AndAlso grid.CurrentCell Is Nothing AndAlso list.Position >= 0 Then
            GetType(DataGridView).GetMethod("OnListPositionChanged", Hidden).Invoke(grid, New Object() {list, EventArgs.Empty})
        ElseIf e.ListChangedType = ListChangedType.ItemAdded AndAlso grid.IsCurrentCellInEditMode Then
            lineBelow = grid.CurrentRow.IsNewRow
            grid.CancelEdit()
        ElseIf e.ListChangedType = ListChangedType.Reset AndAlso (lineBelow OrElse grid.AllowUserToAddRows AndAlso grid.Rows.Count = list.Count) Then
            lineBelow = False
            GetType(DataGridViewRowCollection).GetMethod("AddInternal", Hidden).Invoke(grid.Rows, New Object() {grid.RowTemplate.Clone(), False})
        End If
        FitColumns()
    End Sub

    Private Sub FitColumns()
        If grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells Then grid.AutoResizeColumns()
    End Sub

    Private Sub SelectCell(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        If grid.SelectionMode = DataGridViewSelectionMode.CellSelect Then grid(e.ColumnIndex, e.RowIndex).Selected = True
    End Sub

    Private Sub KeepNewRow(ByVal sender As Object, ByVal e As EventArgs)
        If grid.CurrentRow IsNot Nothing AndAlso grid.CurrentRow.IsNewRow Then newRowEditing.SetValue(grid, True)
    End Sub

    Private Sub TabAsKey(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        If e.KeyCode = Keys.Tab AndAlso Not e.Control AndAlso Not e.Alt Then e.IsInputKey = True
    End Sub

    ''' <summary>On Tab, after the screen's own KeyDown, notes the cell Windows goes to.</summary>
    Private Sub NoteTabTarget(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Tab OrElse e.Control OrElse e.Alt OrElse grid.CurrentCell Is Nothing Then Return
        Dim columns As List(Of DataGridViewColumn) = grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
        If e.Shift Then columns.Reverse()
        Dim i As Integer = columns.IndexOf(grid.CurrentCell.OwningColumn)
        Dim row As Integer = grid.CurrentCellAddress.Y + If(e.Shift, -1, 1)
        If i + 1 < columns.Count Then
            tabTo = grid(columns(i + 1).Index, grid.CurrentCellAddress.Y)
        ElseIf row >= 0 AndAlso row < grid.Rows.Count Then
            tabTo = grid(columns(0).Index, row)
        End If
    End Sub

    ''' <summary>Once Mono has moved on Tab (to a hidden column, that is to no cell), the grid is put on the noted cell.</summary>
    Private Sub GoToTabTarget(ByVal sender As Object, ByVal e As EventArgs)
        If tabTo Is Nothing Then Return
        Dim cell As DataGridViewCell = tabTo
        tabTo = Nothing
        If grid.CurrentCell Is Nothing OrElse Not grid.CurrentCell.Visible Then grid.CurrentCell = cell
    End Sub

    ''' <summary>An edit begun as a key is released (no KeyDown since), with nothing typed, is dropped.</summary>
    Private Sub DropEditBegunByKeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        If editBegun AndAlso grid.IsCurrentCellInEditMode Then grid.CancelEdit()
        editBegun = False
    End Sub

    Private Sub KeepFocus(ByVal sender As Object, ByVal e As ControlEventArgs)
        If TypeOf e.Control Is IDataGridViewEditingControl AndAlso e.Control.Focused Then grid.BeginInvoke(New MethodInvoker(AddressOf TakeFocus))
    End Sub

    Private Sub TakeFocus()
        If Not grid.ContainsFocus Then grid.Focus()
    End Sub

    Private Sub LeaveCell(ByVal sender As Object, ByVal e As EventArgs)
        If grid.CurrentCell IsNot Nothing Then
            GetType(DataGridView).GetMethod("OnCellLeave", Hidden).Invoke(grid, New Object() {New DataGridViewCellEventArgs(grid.CurrentCell.ColumnIndex, grid.CurrentCell.RowIndex)})
        End If
    End Sub

    Private Sub ShowValueInEditor(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        If grid.IsCurrentCellInEditMode AndAlso grid.CurrentCellAddress = New Point(e.ColumnIndex, e.RowIndex) Then
            grid.EditingControl.Text = Convert.ToString(grid.CurrentCell.Value)
        End If
    End Sub

    ''' <summary>A text cell that reads DBNull on the line for a new record.</summary>
    Private Class NewLineCell
        Inherits DataGridViewTextBoxCell

        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return DBNull.Value
            End Get
        End Property

        Private committing As Boolean

        ''' <summary>Parsing the editor's text begins the commit of an edit (Mono parses there only).</summary>
        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            committing = True
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function

        ''' <summary>
        ''' The line for a new record has no record to store into: committing an edit there fails as
        ''' before (the edit stays until the screen starts the line); what the screen writes into it
        ''' (a refused key writes the cell's value back) is not stored, and the edit is dropped.
        ''' </summary>
        Protected Overrides Function SetValue(ByVal rowIndex As Integer, ByVal value As Object) As Boolean
            Dim commit As Boolean = committing
            committing = False
            If commit OrElse DataGridView Is Nothing OrElse rowIndex <> DataGridView.NewRowIndex Then Return MyBase.SetValue(rowIndex, value)
            If DataGridView.IsCurrentCellInEditMode Then DataGridView.CancelEdit()
            Return True
        End Function
    End Class

End Class
