' Shows a modal dialog where the user picks one or more record types from a list the caller
' supplies. The caller sets RecordType before showing the form, may pre-fill SelectedType, and
' reads SelectedType once the result is OK. OK keeps the highlighted items, All takes every listed
' item, and a double-click takes only the clicked one. Cancel leaves SelectedType as it was.
Option Explicit On

Imports System.Collections.Generic

Public Class frmRecordType
    Private _selectedType As New List(Of String)
    Private _recordType As New List(Of String)

    Public ReadOnly Property SelectedType() As List(Of String)
        Get
            Return _selectedType
        End Get
    End Property

    ''' <summary>
    ''' Load fills the list from this value, so it must be set before the form is shown.
    ''' </summary>
    Public WriteOnly Property RecordType() As List(Of String)
        Set(ByVal Value As List(Of String))
            _recordType = Value
        End Set
    End Property

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click

        ' SelectedType is cleared first so that entries from a pre-fill or an earlier use of the
        ' dialog do not stay behind.
        _selectedType.Clear()

        For Each itemChecked As String In Me.lstRecordType.Items
            _selectedType.Add(itemChecked)
        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        _selectedType.Clear()

        For Each Item As String In Me.lstRecordType.SelectedItems
            _selectedType.Add(Item)
        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub lstRecordType_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRecordType.DoubleClick

        ' Makes sure that an item was selected
        If Me.lstRecordType.SelectedIndex >= 0 Then
            _selectedType.Clear()
            ' A double-click returns just this item and drops any other highlighted ones.
            _selectedType.Add(CStr(Me.lstRecordType.SelectedItem))

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' The OK button is switched on once an item is highlighted.
    ''' </summary>
    Private Sub lstRecordType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRecordType.SelectedIndexChanged
        If Me.lstRecordType.SelectedItem IsNot Nothing Then
            btnOK.Enabled = True
        End If
    End Sub

    Private Sub frmRecordType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lstRecordType.Items.Clear()
        For Each item As String In _recordType
            lstRecordType.Items.Add(item)
        Next
        ' Highlights each pre-filled type so the dialog opens showing the caller's earlier choice.
        For Each item As String In _selectedType
            lstRecordType.SelectedItem = item
        Next
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the record-type topic in the help file kept in the application's folder.
        System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, "CRADES\Select_Record_Type_s_.htm")
    End Sub
End Class
