<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptUtilsAuditTrail
    Inherits GrapeCity.ActiveReports.SectionReport

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptUtilsAuditTrail))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo
        Me.lblTs = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.lblReportName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblSuccessNote = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.lblGeoRec = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblLoanRec = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.lblGeoChanged = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblGeoFound = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblLoanChanged = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblLoanFound = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSuccessNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGeoRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLoanRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGeoChanged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGeoFound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLoanChanged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLoanFound, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.ReportInfo1, Me.lblTs, Me.Line2, Me.lblReportName, Me.lblDate})
        Me.PageHeader1.Height = 0.6770833!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 6.458333!
        Me.Line1.Y1 = 0.40625!
        Me.Line1.Y2 = 0.40625!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportInfo1.FormatString = "Page {PageNumber}  of {PageCount}"
        Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        '
        'lblTs
        '
        Me.lblTs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTs.HyperLink = Nothing
        Me.lblTs.Location = CType(resources.GetObject("lblTs.Location"), System.Drawing.PointF)
        Me.lblTs.Name = "lblTs"
        Me.lblTs.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblTs.Text = ""
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.07291666!
        Me.Line2.X2 = 6.46875!
        Me.Line2.Y1 = 0.6562501!
        Me.Line2.Y2 = 0.6562501!
        '
        'lblReportName
        '
        Me.lblReportName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportName.HyperLink = Nothing
        Me.lblReportName.Location = CType(resources.GetObject("lblReportName.Location"), System.Drawing.PointF)
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Size = New System.Drawing.SizeF(4.1875!, 0.1875!)
        Me.lblReportName.Text = ""
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(2.0625!, 0.1875!)
        Me.lblDate.Text = ""
        '
        'Detail1
        '
        Me.Detail1.Height = 0.1875!
        Me.Detail1.Name = "Detail1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.02083333!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblGeoRec})
        Me.GroupHeader1.Height = 0.2083333!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.lblSuccessNote, Me.Line3, Me.lblLoanChanged, Me.lblLoanFound})
        Me.GroupFooter1.Height = 1.020833!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(3.625!, 0.1875!)
        Me.Label2.Text = "***  END OF AUDIT TRAIL REPORT  ***"
        '
        'lblSuccessNote
        '
        Me.lblSuccessNote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuccessNote.HyperLink = Nothing
        Me.lblSuccessNote.Location = CType(resources.GetObject("lblSuccessNote.Location"), System.Drawing.PointF)
        Me.lblSuccessNote.Name = "lblSuccessNote"
        Me.lblSuccessNote.Size = New System.Drawing.SizeF(3.0!, 0.1875!)
        Me.lblSuccessNote.Text = ""
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 6.458333!
        Me.Line3.Y1 = 0.02083333!
        Me.Line3.Y2 = 0.02083333!
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblLoanRec})
        Me.GroupHeader2.Height = 0.1875!
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line4, Me.lblGeoChanged, Me.lblGeoFound})
        Me.GroupFooter2.Height = 0.5208333!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'lblGeoRec
        '
        Me.lblGeoRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeoRec.HyperLink = Nothing
        Me.lblGeoRec.Location = CType(resources.GetObject("lblGeoRec.Location"), System.Drawing.PointF)
        Me.lblGeoRec.Name = "lblGeoRec"
        Me.lblGeoRec.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblGeoRec.Text = ""
        '
        'lblLoanRec
        '
        Me.lblLoanRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanRec.HyperLink = Nothing
        Me.lblLoanRec.Location = CType(resources.GetObject("lblLoanRec.Location"), System.Drawing.PointF)
        Me.lblLoanRec.Name = "lblLoanRec"
        Me.lblLoanRec.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblLoanRec.Text = ""
        '
        'Line4
        '
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 0.0625!
        Me.Line4.X2 = 6.458333!
        Me.Line4.Y1 = 0.01041667!
        Me.Line4.Y2 = 0.01041667!
        '
        'lblGeoChanged
        '
        Me.lblGeoChanged.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeoChanged.HyperLink = Nothing
        Me.lblGeoChanged.Location = CType(resources.GetObject("lblGeoChanged.Location"), System.Drawing.PointF)
        Me.lblGeoChanged.Name = "lblGeoChanged"
        Me.lblGeoChanged.Size = New System.Drawing.SizeF(3.5!, 0.1875!)
        Me.lblGeoChanged.Text = ""
        '
        'lblGeoFound
        '
        Me.lblGeoFound.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeoFound.HyperLink = Nothing
        Me.lblGeoFound.Location = CType(resources.GetObject("lblGeoFound.Location"), System.Drawing.PointF)
        Me.lblGeoFound.Name = "lblGeoFound"
        Me.lblGeoFound.Size = New System.Drawing.SizeF(3.5!, 0.1875!)
        Me.lblGeoFound.Text = ""
        '
        'lblLoanChanged
        '
        Me.lblLoanChanged.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanChanged.HyperLink = Nothing
        Me.lblLoanChanged.Location = CType(resources.GetObject("lblLoanChanged.Location"), System.Drawing.PointF)
        Me.lblLoanChanged.Name = "lblLoanChanged"
        Me.lblLoanChanged.Size = New System.Drawing.SizeF(3.5!, 0.1875!)
        Me.lblLoanChanged.Text = ""
        '
        'lblLoanFound
        '
        Me.lblLoanFound.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanFound.HyperLink = Nothing
        Me.lblLoanFound.Location = CType(resources.GetObject("lblLoanFound.Location"), System.Drawing.PointF)
        Me.lblLoanFound.Name = "lblLoanFound"
        Me.lblLoanFound.Size = New System.Drawing.SizeF(3.5!, 0.1875!)
        Me.lblLoanFound.Text = ""
        '
        'rptUtilsAuditTrail
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSuccessNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGeoRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLoanRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGeoChanged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGeoFound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLoanChanged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLoanFound, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblSuccessNote As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblTs As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lblReportName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblGeoRec As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents lblLoanChanged As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblLoanFound As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblLoanRec As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lblGeoChanged As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblGeoFound As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
