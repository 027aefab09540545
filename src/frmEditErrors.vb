' Fills the base error form's grid with descriptions of edit codes. Load first lets the base form
' load, then picks one source of codes: the TS checks, then AAEdits, then Edits chosen by
' LoanType. That source goes through a classLoanEdits lookup, and the first two columns of the
' returned table become grid rows sorted on the first column. Callers set the properties before
' showing the form, because Load reads them.
Imports COMMON

Public Class frmEditErrors
    Inherits frmEditError

#Region "Custom Properties"
    Private _edits As String
    Public Property Edits() As String
        Get
            Return _edits
        End Get
        Set(ByVal value As String)
            _edits = value
        End Set
    End Property

    Private _loanType As String
    Public Property LoanType() As String
        Get
            Return _loanType
        End Get
        Set(ByVal value As String)
            _loanType = value
        End Set
    End Property

    Private _loanNumber As String
    Public Property LoanNumber() As String
        Get
            Return _loanNumber
        End Get
        Set(ByVal value As String)
            _loanNumber = value
        End Set
    End Property

    ''' <summary>
    ''' When non-Nothing and TS is not set, this takes priority over Edits and LoanType.
    ''' </summary>
    Public AAEdits As String

#End Region


    Protected Overrides Sub frmEditError_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.frmEditError_Load(sender, e)
        Dim dt As New DataTable
        Dim strb As System.Text.StringBuilder
        ' TS wins over every other source, so AAEdits and Edits are ignored whenever it is set.
        If Not TS Is Nothing Then
            strb = New System.Text.StringBuilder
            If TS.validityEdits.Length > 0 Then
                strb.Append(TS.validityEdits + " ")
            End If
            If TS.qualityEdits.Length > 0 Then
                strb.Append(TS.qualityEdits + " ")
            End If
            If TS.syntaxEdits.Length > 0 Then
                strb.Append(TS.syntaxEdits + " ")
            End If
            If TS.localEdits.Length > 0 Then
                strb.Append(TS.localEdits + " ")
            End If
            ' Each non-empty category adds its codes plus a space. With validityEdits "V1",
            ' qualityEdits "Q2" and the rest empty, the lookup receives "V1 Q2 ".
            dt = classLoanEdits.TransmittalLookUp(strb.ToString)
        ElseIf Not AAEdits Is Nothing Then
            dt = classLoanEdits.AAEditLookup(AAEdits)
        Else
            ' LoanType is a string compared against integer cases, so "10" picks the community
            ' lookup, "11" the consortium lookup, and any other number the general lookup.
            Select Case LoanType
                Case 10
                    dt = classLoanEdits.CommDevEditLookup(Edits)
                Case 11
                    dt = classLoanEdits.ConsortEditLookup(Edits)

                Case Else
                    dt = classLoanEdits.EditLookup(Edits)
            End Select
        End If

        ' Only columns 0 and 1 of each lookup row are shown.
        For Each r As DataRow In dt.Rows
            Me.dgvErrorMessage.Rows.Add(New Object() {r.Item(0), r.Item(1)})
        Next
        dgvErrorMessage.ClearSelection()
        dgvErrorMessage.Sort(dgvErrorMessage.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Protected Overrides Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.btnHelp_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath + "\CRADES.chm", HelpNavigator.Topic, "CRADES\2008_Error_Messages.htm")
    End Sub

    Private Sub frmEditErrors_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Load appends rows without clearing them, so emptying the grid on close stops a reused
        ' instance from showing duplicates.
        Me.dgvErrorMessage.Rows.Clear()
    End Sub

End Class
