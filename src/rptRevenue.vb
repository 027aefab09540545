''' <summary>
''' Initializes the designed report and names its document, then on each Detail1 format turns
''' PageBreak1 off when PageNumber equals MaxPages and on for every other page.
''' </summary>
Public Class rptRevenue

    Public Sub New()
        MyBase.New()

        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()

        Me.Document.Name = "Distribution of Business/Farm Loans within Assessment Area(s)"

    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If PageNumber = MaxPages Then
            PageBreak1.Enabled = False
        Else
            PageBreak1.Enabled = True
        End If
    End Sub
End Class
