''' <summary>
''' Builds a report named "Institution Register Summary" whose left and right margins are both 0.5.
''' </summary>
Public Class rptIRS

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Assigned after InitializeComponent, so these values override any that it sets.
        Me.Document.Name = "Institution Register Summary"
        Me.PageSettings.Margins.Left = 0.5
        Me.PageSettings.Margins.Right = 0.5

    End Sub

    Private Sub GroupHeader1_Format(sender As Object, e As EventArgs) Handles GroupHeader1.Format
    End Sub
End Class
