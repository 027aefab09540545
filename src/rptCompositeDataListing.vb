Public Class rptCompositeDataListing

#Region " ActiveReport Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReport Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        'Set Report Name. Substitute a "meaningful" name for your report
        Me.Document.Name = "Data Listing Report"
        ' Margins are in inches, the same unit as the designer's 8.5 by 11 page.
        Me.PageSettings.Margins.Left = 0.5
        Me.PageSettings.Margins.Top = 0.5
    End Sub

#End Region

End Class
