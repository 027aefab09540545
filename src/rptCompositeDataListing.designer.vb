<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptCompositeDataListing
    Inherits GrapeCity.ActiveReports.SectionReport

    Private components As System.ComponentModel.IContainer

    'This method is required by the Active Report Designer
    'DO NOT MODIFY contents
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptCompositeDataListing))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo
        Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblAgency = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblInstName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblInstAddress = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblInstCityStateZip = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.lblType = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblAffiliate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblAffNumLoans = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblAffDollarAmt = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.lineAffiliate = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txtOrigLoans = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchLoans = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtTotalAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffOrig = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffOrigAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffPurch = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffPurcAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffTotalAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtNoLoans = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.lblWarning = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblEOF = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstCityStateZip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAffiliate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAffNumLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAffDollarAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffOrig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffOrigAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffPurch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffPurcAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffTotalAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEOF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblDate, Me.lblHeader, Me.ReportInfo1, Me.lblTime, Me.Label4, Me.lblRID, Me.Label6, Me.lblYear, Me.Label8, Me.lblAgency, Me.lblInstName, Me.lblInstAddress, Me.lblInstCityStateZip, Me.Line1, Me.lblType, Me.Label2, Me.Label9})
        Me.PageHeader1.Height = 1.416667!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblDate.Text = "Label1"
        '
        'lblHeader
        '
        Me.lblHeader.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblHeader.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader.HyperLink = Nothing
        Me.lblHeader.Location = CType(resources.GetObject("lblHeader.Location"), System.Drawing.PointF)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.SizeF(3.0!, 0.625!)
        Me.lblHeader.Text = "Label1"
        '
        'ReportInfo1
        '
        Me.ReportInfo1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.ReportInfo1.FormatString = "Page {PageNumber} of  {PageCount}"
        Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        '
        'lblTime
        '
        Me.lblTime.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.HyperLink = Nothing
        Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"), System.Drawing.PointF)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblTime.Text = "Label2"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label4.Text = "Respondent ID:"
        '
        'lblRID
        '
        Me.lblRID.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblRID.HyperLink = Nothing
        Me.lblRID.Location = CType(resources.GetObject("lblRID.Location"), System.Drawing.PointF)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblRID.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label6.Text = "Agency:"
        '
        'lblYear
        '
        Me.lblYear.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblYear.HyperLink = Nothing
        Me.lblYear.Location = CType(resources.GetObject("lblYear.Location"), System.Drawing.PointF)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblYear.Text = ""
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label8.Text = "Activity Year:"
        '
        'lblAgency
        '
        Me.lblAgency.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAgency.HyperLink = Nothing
        Me.lblAgency.Location = CType(resources.GetObject("lblAgency.Location"), System.Drawing.PointF)
        Me.lblAgency.Name = "lblAgency"
        Me.lblAgency.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblAgency.Text = ""
        '
        'lblInstName
        '
        Me.lblInstName.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblInstName.HyperLink = Nothing
        Me.lblInstName.Location = CType(resources.GetObject("lblInstName.Location"), System.Drawing.PointF)
        Me.lblInstName.Name = "lblInstName"
        Me.lblInstName.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.lblInstName.Text = ""
        '
        'lblInstAddress
        '
        Me.lblInstAddress.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblInstAddress.HyperLink = Nothing
        Me.lblInstAddress.Location = CType(resources.GetObject("lblInstAddress.Location"), System.Drawing.PointF)
        Me.lblInstAddress.Name = "lblInstAddress"
        Me.lblInstAddress.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.lblInstAddress.Text = ""
        '
        'lblInstCityStateZip
        '
        Me.lblInstCityStateZip.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblInstCityStateZip.HyperLink = Nothing
        Me.lblInstCityStateZip.Location = CType(resources.GetObject("lblInstCityStateZip.Location"), System.Drawing.PointF)
        Me.lblInstCityStateZip.Name = "lblInstCityStateZip"
        Me.lblInstCityStateZip.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.lblInstCityStateZip.Text = ""
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.09375!
        Me.Line1.X2 = 6.385417!
        Me.Line1.Y1 = 1.385417!
        Me.Line1.Y2 = 1.385417!
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.White
        Me.lblType.HyperLink = Nothing
        Me.lblType.Location = CType(resources.GetObject("lblType.Location"), System.Drawing.PointF)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblType.Text = "Label2"
        Me.lblType.Visible = False
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5, Me.lblAffiliate, Me.Label7, Me.lblAffNumLoans, Me.Label10, Me.lblAffDollarAmt, Me.Label12, Me.Label13, Me.Label14, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.lineAffiliate, Me.txtOrigLoans, Me.txtOrigAmt, Me.txtPurchLoans, Me.txtPurchAmt, Me.txtTotal, Me.txtTotalAmt, Me.txtAffOrig, Me.txtAffOrigAmt, Me.txtAffPurch, Me.txtAffPurcAmt, Me.txtAffTotal, Me.txtAffTotalAmt, Me.txtNoLoans})
        Me.Detail1.Height = 1.729167!
        Me.Detail1.Name = "Detail1"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label5.Text = "INSTITUTION"
        '
        'lblAffiliate
        '
        Me.lblAffiliate.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblAffiliate.HyperLink = Nothing
        Me.lblAffiliate.Location = CType(resources.GetObject("lblAffiliate.Location"), System.Drawing.PointF)
        Me.lblAffiliate.Name = "lblAffiliate"
        Me.lblAffiliate.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblAffiliate.Text = "AFFILIATE"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label7.Text = "Number of Loans"
        '
        'lblAffNumLoans
        '
        Me.lblAffNumLoans.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAffNumLoans.HyperLink = Nothing
        Me.lblAffNumLoans.Location = CType(resources.GetObject("lblAffNumLoans.Location"), System.Drawing.PointF)
        Me.lblAffNumLoans.Name = "lblAffNumLoans"
        Me.lblAffNumLoans.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblAffNumLoans.Text = "Number of Loans"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(1.25!, 0.1875!)
        Me.Label10.Text = "Dollar Amount (in 000s)"
        '
        'lblAffDollarAmt
        '
        Me.lblAffDollarAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAffDollarAmt.HyperLink = Nothing
        Me.lblAffDollarAmt.Location = CType(resources.GetObject("lblAffDollarAmt.Location"), System.Drawing.PointF)
        Me.lblAffDollarAmt.Name = "lblAffDollarAmt"
        Me.lblAffDollarAmt.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.lblAffDollarAmt.Text = "Dollar Amount (in 000s)"
        '
        'Label12
        '
        Me.Label12.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label12.Text = "ORIGINATED"
        '
        'Label13
        '
        Me.Label13.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label13.Text = "PURCHASED"
        '
        'Label14
        '
        Me.Label14.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label14.Text = "TOTAL"
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.5!
        Me.Line2.X2 = 1.5!
        Me.Line2.Y1 = 0.3333333!
        Me.Line2.Y2 = 0.3333333!
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 2.572917!
        Me.Line3.X2 = 3.572917!
        Me.Line3.Y1 = 0.3333333!
        Me.Line3.Y2 = 0.3333333!
        '
        'Line4
        '
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 3.989583!
        Me.Line4.X2 = 4.989583!
        Me.Line4.Y1 = 0.3333333!
        Me.Line4.Y2 = 0.3333333!
        '
        'Line5
        '
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 5.447917!
        Me.Line5.X2 = 6.447917!
        Me.Line5.Y1 = 0.3333333!
        Me.Line5.Y2 = 0.3333333!
        '
        'lineAffiliate
        '
        Me.lineAffiliate.LineWeight = 1.0!
        Me.lineAffiliate.Name = "lineAffiliate"
        Me.lineAffiliate.X1 = 0.4895833!
        Me.lineAffiliate.X2 = 1.489583!
        Me.lineAffiliate.Y1 = 1.083333!
        Me.lineAffiliate.Y2 = 1.083333!
        '
        'txtOrigLoans
        '
        Me.txtOrigLoans.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigLoans.DataField = "OrigCnt"
        Me.txtOrigLoans.DistinctField = Nothing
        Me.txtOrigLoans.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtOrigLoans.Location = CType(resources.GetObject("txtOrigLoans.Location"), System.Drawing.PointF)
        Me.txtOrigLoans.Name = "txtOrigLoans"
        Me.txtOrigLoans.OutputFormat = "#,##0"
        Me.txtOrigLoans.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtOrigLoans.Text = "0"
        '
        'txtOrigAmt
        '
        Me.txtOrigAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigAmt.DataField = "OrigAmt"
        Me.txtOrigAmt.DistinctField = Nothing
        Me.txtOrigAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtOrigAmt.Location = CType(resources.GetObject("txtOrigAmt.Location"), System.Drawing.PointF)
        Me.txtOrigAmt.Name = "txtOrigAmt"
        Me.txtOrigAmt.OutputFormat = "$#,##0"
        Me.txtOrigAmt.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtOrigAmt.Text = "0"
        '
        'txtPurchLoans
        '
        Me.txtPurchLoans.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchLoans.DataField = "PurcCnt"
        Me.txtPurchLoans.DistinctField = Nothing
        Me.txtPurchLoans.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtPurchLoans.Location = CType(resources.GetObject("txtPurchLoans.Location"), System.Drawing.PointF)
        Me.txtPurchLoans.Name = "txtPurchLoans"
        Me.txtPurchLoans.OutputFormat = "#,##0"
        Me.txtPurchLoans.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtPurchLoans.Text = "0"
        '
        'txtPurchAmt
        '
        Me.txtPurchAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchAmt.DataField = "PurcAmt"
        Me.txtPurchAmt.DistinctField = Nothing
        Me.txtPurchAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtPurchAmt.Location = CType(resources.GetObject("txtPurchAmt.Location"), System.Drawing.PointF)
        Me.txtPurchAmt.Name = "txtPurchAmt"
        Me.txtPurchAmt.OutputFormat = "$#,##0"
        Me.txtPurchAmt.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtPurchAmt.Text = "0"
        '
        'txtTotal
        '
        Me.txtTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtTotal.DataField = "LoanCnt"
        Me.txtTotal.DistinctField = Nothing
        Me.txtTotal.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"), System.Drawing.PointF)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = "#,##0"
        Me.txtTotal.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtTotal.Text = "0"
        '
        'txtTotalAmt
        '
        Me.txtTotalAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtTotalAmt.DataField = "LoanAmt"
        Me.txtTotalAmt.DistinctField = Nothing
        Me.txtTotalAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtTotalAmt.Location = CType(resources.GetObject("txtTotalAmt.Location"), System.Drawing.PointF)
        Me.txtTotalAmt.Name = "txtTotalAmt"
        Me.txtTotalAmt.OutputFormat = "$#,##0"
        Me.txtTotalAmt.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtTotalAmt.Text = "0"
        '
        'txtAffOrig
        '
        Me.txtAffOrig.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffOrig.DataField = "AffOrigCnt"
        Me.txtAffOrig.DistinctField = Nothing
        Me.txtAffOrig.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffOrig.Location = CType(resources.GetObject("txtAffOrig.Location"), System.Drawing.PointF)
        Me.txtAffOrig.Name = "txtAffOrig"
        Me.txtAffOrig.OutputFormat = "#,##0"
        Me.txtAffOrig.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffOrig.Text = "0"
        '
        'txtAffOrigAmt
        '
        Me.txtAffOrigAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffOrigAmt.DataField = "AffOrigAmt"
        Me.txtAffOrigAmt.DistinctField = Nothing
        Me.txtAffOrigAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffOrigAmt.Location = CType(resources.GetObject("txtAffOrigAmt.Location"), System.Drawing.PointF)
        Me.txtAffOrigAmt.Name = "txtAffOrigAmt"
        Me.txtAffOrigAmt.OutputFormat = "$#,##0"
        Me.txtAffOrigAmt.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffOrigAmt.Text = "0"
        '
        'txtAffPurch
        '
        Me.txtAffPurch.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffPurch.DataField = "AffPurcCnt"
        Me.txtAffPurch.DistinctField = Nothing
        Me.txtAffPurch.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffPurch.Location = CType(resources.GetObject("txtAffPurch.Location"), System.Drawing.PointF)
        Me.txtAffPurch.Name = "txtAffPurch"
        Me.txtAffPurch.OutputFormat = "#,##0"
        Me.txtAffPurch.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffPurch.Text = "0"
        '
        'txtAffPurcAmt
        '
        Me.txtAffPurcAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffPurcAmt.DataField = "AffPurcAmt"
        Me.txtAffPurcAmt.DistinctField = Nothing
        Me.txtAffPurcAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffPurcAmt.Location = CType(resources.GetObject("txtAffPurcAmt.Location"), System.Drawing.PointF)
        Me.txtAffPurcAmt.Name = "txtAffPurcAmt"
        Me.txtAffPurcAmt.OutputFormat = "$#,##0"
        Me.txtAffPurcAmt.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffPurcAmt.Text = "0"
        '
        'txtAffTotal
        '
        Me.txtAffTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffTotal.DataField = "AffLoanCnt"
        Me.txtAffTotal.DistinctField = Nothing
        Me.txtAffTotal.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffTotal.Location = CType(resources.GetObject("txtAffTotal.Location"), System.Drawing.PointF)
        Me.txtAffTotal.Name = "txtAffTotal"
        Me.txtAffTotal.OutputFormat = "#,##0"
        Me.txtAffTotal.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffTotal.Text = "0"
        '
        'txtAffTotalAmt
        '
        Me.txtAffTotalAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffTotalAmt.DataField = "AffLoanAmt"
        Me.txtAffTotalAmt.DistinctField = Nothing
        Me.txtAffTotalAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffTotalAmt.Location = CType(resources.GetObject("txtAffTotalAmt.Location"), System.Drawing.PointF)
        Me.txtAffTotalAmt.Name = "txtAffTotalAmt"
        Me.txtAffTotalAmt.OutputFormat = "$#,##0"
        Me.txtAffTotalAmt.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffTotalAmt.Text = "0"
        '
        'txtNoLoans
        '
        Me.txtNoLoans.DistinctField = Nothing
        Me.txtNoLoans.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoLoans.Location = CType(resources.GetObject("txtNoLoans.Location"), System.Drawing.PointF)
        Me.txtNoLoans.Name = "txtNoLoans"
        Me.txtNoLoans.OutputFormat = Nothing
        Me.txtNoLoans.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtNoLoans.Text = "TextBox1"
        Me.txtNoLoans.Visible = False
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblWarning})
        Me.GroupHeader1.Height = 0.2145833!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblWarning.HyperLink = Nothing
        Me.lblWarning.Location = CType(resources.GetObject("lblWarning.Location"), System.Drawing.PointF)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.SizeF(3.9375!, 0.1875!)
        Me.lblWarning.Text = "This report contains loan records with errors or incomplete loan records."
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblEOF, Me.Label3})
        Me.GroupFooter1.Height = 0.7187501!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(5.9375!, 0.1875!)
        Me.Label1.Text = "This hardcopy report should NOT be sent to your regulator."
        '
        'lblEOF
        '
        Me.lblEOF.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblEOF.HyperLink = Nothing
        Me.lblEOF.Location = CType(resources.GetObject("lblEOF.Location"), System.Drawing.PointF)
        Me.lblEOF.Name = "lblEOF"
        Me.lblEOF.Size = New System.Drawing.SizeF(3.3125!, 0.1875!)
        Me.lblEOF.Text = "*** End of Data Listing Report"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(5.9375!, 0.1875!)
        Me.Label3.Text = "Your submission should be sent in electronic format on diskette, CD-ROM, or via I" & _
            "nternet e-mail."
        '
        'PdfExport1
        '
        Me.PdfExport1.Security.Permissions = CType(((((((GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowPrint Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyContents) _
                    Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowCopy) _
                    Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyAnnotations) _
                    Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowFillIn) _
                    Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAccessibleReaders) _
                    Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAssembly), GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.Label2.Text = "Date:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.Label9.Text = "Time:"
        '
        'rptCompositeDataListing
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstCityStateZip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAffiliate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAffNumLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAffDollarAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffOrig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffOrigAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffPurch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffPurcAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffTotalAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEOF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRID As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblYear As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAgency As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstAddress As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstCityStateZip As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblEOF As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAffiliate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAffNumLoans As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAffDollarAmt As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblWarning As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lineAffiliate As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents txtOrigLoans As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchLoans As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTotalAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffOrig As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffOrigAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffPurch As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffPurcAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffTotalAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNoLoans As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Public WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
    Public WithEvents lblType As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
