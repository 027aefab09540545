Public Class rptDataListing

    '   Constructor
    Public Sub New()
        '   This call is required by the ActiveReports Designer.
        InitializeComponent()

        '   Give the document a name.
        Me.Document.Name = "Data Listing Report"

        '   Set page margins.
        Me.PageSettings.Margins.Left = 0.5
        ' Left and right margins leave 7.5 inches, enough for the 7.45-inch print width.
        Me.PageSettings.Margins.Right = 0.5
        Me.PageSettings.Margins.Top = 0.5
        Me.PageSettings.Margins.Bottom = 0.5

    End Sub


End Class
