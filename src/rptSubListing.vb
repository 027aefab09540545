''' <summary>
''' ActiveReports section report whose constructor builds its designed layout, then names the
''' document and sets 0.5 left and right margins.
''' </summary>
Public Class rptSubListing
	Inherits GrapeCity.ActiveReports.SectionReport

    Sub New()
        MyBase.new()
        InitializeComponent()
        Me.Document.Name = "Submission Listing Report"
        Me.PageSettings.Margins.Left = 0.5
        Me.PageSettings.Margins.Right = 0.5
    End Sub

End Class
