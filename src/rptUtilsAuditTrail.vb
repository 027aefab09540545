Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Document

Public Class rptUtilsAuditTrail
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' Setting page options after InitializeComponent means these values replace any page
        ' settings assigned while the report's sections and controls are built.
        Me.PageSettings.Orientation = PageOrientation.Portrait
        ' Printable width is 8.5 - 0.75 - 0.25 = 7.5 inches, which fits the rules drawn out to
        ' 6.47 inches.
        Me.PageSettings.Margins.Left = 0.75
        Me.PageSettings.Margins.Right = 0.25
        Me.PageSettings.Margins.Top = 0.25
        Me.PageSettings.Margins.Bottom = 0.25
    End Sub

    ''' <summary>
    ''' The footer's Format event is handled but does nothing, so the footer prints as laid out.
    ''' </summary>
    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format

    End Sub
End Class
