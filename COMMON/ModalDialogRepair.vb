''' <summary>
''' Under Mono, a dialog that disposes itself while it is shown with ShowDialog (the report forms'
''' and Batch Edit's Cancel) ends ShowDialog without its closed event, so the windows it disabled
''' stay disabled; Windows closes it as cancelled. Under Mono only, this filter watches each modal
''' dialog it sees a message for and gives one that is disposed while still modal the result
''' Cancel, which closes it the way Mono closes a dialog and enables those windows again.
''' </summary>
Public Class ModalDialogRepair
    Implements IMessageFilter

    Private ReadOnly watched As New List(Of Form)

    ''' <summary>Puts the repair in place under Mono; returns True.</summary>
    Public Shared Function Install() As Boolean
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Application.AddMessageFilter(New ModalDialogRepair)
        Return True
    End Function

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Dim c As Control = Control.FromHandle(m.HWnd)
        Dim f As Form = If(c Is Nothing, Nothing, TryCast(c.TopLevelControl, Form))
        If f IsNot Nothing AndAlso f.Modal AndAlso Not watched.Contains(f) Then
            watched.Add(f)
            AddHandler f.Disposed, AddressOf DialogDisposed
        End If
        Return False
    End Function

    Private Sub DialogDisposed(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As Form = CType(sender, Form)
        watched.Remove(f)
        If f.Modal AndAlso f.DialogResult = DialogResult.None Then f.DialogResult = DialogResult.Cancel
    End Sub

End Class
