' Section report whose detail band picks one caption's wording from a report type the caller sets
' beforehand.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.Drawing.Printing


Public Class rptLoanScreenPrint

    ''' <summary>
    ''' Set this before the report runs, because each detail Format reads it.
    ''' </summary>
    Public WriteOnly Property ReportType() As String
        Set(ByVal Value As String)
            _reportType = Value
        End Set
    End Property

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Select Case _reportType
            ' Types 1, 2 or 3 show "Revenue Code:"; any other value shows "Income:".
            Case 1, 2, 3
                lblRevCode.Text = "Revenue Code:"
            Case Else
                lblRevCode.Text = "Income:"
        End Select
    End Sub

#Region " Variables "
Private _reportType As String
#End Region

End Class
