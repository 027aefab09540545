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
    ''' The screens' grids (the geography list) rely on Windows' DataGridView where Mono's differs;
    ''' MonoGrid mends them under Mono.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If Not IsDisposed Then MonoGrid.Mend(Me)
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
