<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class rptAAGeographies
	Inherits GrapeCity.ActiveReports.SectionReport

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

    Friend WithEvents txtGeoNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtInEx As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtState As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCounty As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTract As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMSA As GrapeCity.ActiveReports.SectionReportModel.TextBox
	'NOTE: The following procedure is required by the ActiveReport Designer
	'It can be modified using the ActiveReports Designer.
	'Do not modify it using the code editor.
	Private components As System.ComponentModel.IContainer
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptAAGeographies))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtGeoNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtInEx = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtState = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCounty = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTract = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMSA = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.txtGeoNum,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtInEx,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtState,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtCounty,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtTract,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtMSA,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0.25!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtGeoNum, Me.txtInEx, Me.txtState, Me.txtCounty, Me.txtTract, Me.txtMSA})
        Me.Detail1.Height = 0.2395833!
        Me.Detail1.Name = "Detail1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'txtGeoNum
        '
        Me.txtGeoNum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtGeoNum.DataField = "Number"
        Me.txtGeoNum.DistinctField = Nothing
        Me.txtGeoNum.Font = New System.Drawing.Font("Times New Roman", 8!)
        Me.txtGeoNum.Location = CType(resources.GetObject("txtGeoNum.Location"),System.Drawing.PointF)
        Me.txtGeoNum.Name = "txtGeoNum"
        Me.txtGeoNum.OutputFormat = Nothing
        Me.txtGeoNum.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtGeoNum.Text = Nothing
        '
        'txtInEx
        '
        Me.txtInEx.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtInEx.DataField = "IECode"
        Me.txtInEx.DistinctField = Nothing
        Me.txtInEx.Font = New System.Drawing.Font("Times New Roman", 8!)
        Me.txtInEx.Location = CType(resources.GetObject("txtInEx.Location"),System.Drawing.PointF)
        Me.txtInEx.Name = "txtInEx"
        Me.txtInEx.OutputFormat = Nothing
        Me.txtInEx.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtInEx.Text = Nothing
        '
        'txtState
        '
        Me.txtState.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtState.DataField = "StateCode"
        Me.txtState.DistinctField = Nothing
        Me.txtState.Font = New System.Drawing.Font("Times New Roman", 8!)
        Me.txtState.Location = CType(resources.GetObject("txtState.Location"),System.Drawing.PointF)
        Me.txtState.Name = "txtState"
        Me.txtState.OutputFormat = Nothing
        Me.txtState.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.txtState.Text = Nothing
        '
        'txtCounty
        '
        Me.txtCounty.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtCounty.DataField = "CountyCode"
        Me.txtCounty.DistinctField = Nothing
        Me.txtCounty.Font = New System.Drawing.Font("Times New Roman", 8!)
        Me.txtCounty.Location = CType(resources.GetObject("txtCounty.Location"),System.Drawing.PointF)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.OutputFormat = Nothing
        Me.txtCounty.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtCounty.Text = Nothing
        '
        'txtTract
        '
        Me.txtTract.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtTract.DataField = "CensusCode"
        Me.txtTract.DistinctField = Nothing
        Me.txtTract.Font = New System.Drawing.Font("Times New Roman", 8!)
        Me.txtTract.Location = CType(resources.GetObject("txtTract.Location"),System.Drawing.PointF)
        Me.txtTract.Name = "txtTract"
        Me.txtTract.OutputFormat = Nothing
        Me.txtTract.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.txtTract.Text = Nothing
        '
        'txtMSA
        '
        Me.txtMSA.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtMSA.DataField = "MSACode"
        Me.txtMSA.DistinctField = Nothing
        Me.txtMSA.Font = New System.Drawing.Font("Times New Roman", 8!)
        Me.txtMSA.Location = CType(resources.GetObject("txtMSA.Location"),System.Drawing.PointF)
        Me.txtMSA.Name = "txtMSA"
        Me.txtMSA.OutputFormat = Nothing
        Me.txtMSA.Size = New System.Drawing.SizeF(0.5833333!, 0.1979167!)
        Me.txtMSA.Text = Nothing
        '
        'rptAAGeographies
        '
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.txtGeoNum,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtInEx,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtState,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtCounty,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtTract,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtMSA,System.ComponentModel.ISupportInitialize).EndInit

End Sub
End Class
