<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class rptAAGeoScreenPrint
	Inherits GrapeCity.ActiveReports.SectionReport

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'NOTE: The following procedure is required by the ActiveReport Designer
	'It can be modified using the ActiveReports Designer.
	'Do not modify it using the code editor.
	Private components As System.ComponentModel.IContainer
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
		Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
		Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
		'
		'PageHeader1
		'
		Me.PageHeader1.Height = 0.25!
		Me.PageHeader1.Name = "PageHeader1"
		'
		'Detail1
		'
		Me.Detail1.Height = 2!
		Me.Detail1.Name = "Detail1"
		'
		'PageFooter1
		'
		Me.PageFooter1.Height = 0.25!
		Me.PageFooter1.Name = "PageFooter1"
		'
		'rptAAGeoScreenPrint
		'
		Me.PageSettings.PaperHeight = 11!
		Me.PageSettings.PaperWidth = 8.5!
		Me.Sections.Add(Me.PageHeader1)
		Me.Sections.Add(Me.Detail1)
		Me.Sections.Add(Me.PageFooter1)

	End Sub
End Class
