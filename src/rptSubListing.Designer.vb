<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptSubListing
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptSubListing))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo
        Me.lblName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblAddress = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblCityStateZip = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblAgency = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblContactName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblContactPhone = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblContactFax = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.txtCensus = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txtOrigNumLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchNumLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigAmtLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchAmtLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigNumGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigAmtGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchAmtGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigNumGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigAmtGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchAmtGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchNumGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigNumRevLE1M = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigAmtRevLE1M = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchAmtRevLE1M = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchNumRevLE1M = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffOrigNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffOrigAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffPurchAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffPurchNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.txtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txtOrigNumLE100KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchNumLE100KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigAmtLE100KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchAmtLE100KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigNumGT100KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigAmtGT100KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchAmtGT100KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchGT100KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigNumGT250KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigAmtGT250KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchAmtGT250KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchNumGT250KTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigNumRevLE1MTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtOrigAmtRevLE1MTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchAmtRevLE1MTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtPurchNumRevLE1MTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffOrigNumTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffOrigAmtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffPurchAmtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAffPurchNumTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.lblCount = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCityStateZip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblContactName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblContactPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblContactFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCensus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigNumLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchNumLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigAmtLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchAmtLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigNumGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigAmtGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchAmtGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigNumGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigAmtGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchAmtGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchNumGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigNumRevLE1M, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigAmtRevLE1M, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchAmtRevLE1M, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchNumRevLE1M, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffOrigNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffOrigAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffPurchAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffPurchNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigNumLE100KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchNumLE100KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigAmtLE100KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchAmtLE100KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigNumGT100KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigAmtGT100KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchAmtGT100KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchGT100KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigNumGT250KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigAmtGT250KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchAmtGT250KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchNumGT250KTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigNumRevLE1MTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrigAmtRevLE1MTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchAmtRevLE1MTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchNumRevLE1MTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffOrigNumTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffOrigAmtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffPurchAmtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffPurchNumTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.ReportInfo1, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.lblYear, Me.lblAgency, Me.lblRID, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.lblContactName, Me.lblContactPhone, Me.lblContactFax, Me.Line1, Me.Line2, Me.Label4, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label2, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Label10, Me.Label11, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Line7})
        Me.PageHeader1.Height = 2.40625!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.Label1.Text = "Date:"
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblDate.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.Label3.Text = "Time:"
        '
        'lblTime
        '
        Me.lblTime.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblTime.HyperLink = Nothing
        Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"), System.Drawing.PointF)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblTime.Text = ""
        '
        'lblHeader
        '
        Me.lblHeader.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblHeader.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHeader.HyperLink = Nothing
        Me.lblHeader.Location = CType(resources.GetObject("lblHeader.Location"), System.Drawing.PointF)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.SizeF(3.0!, 0.8125!)
        Me.lblHeader.Text = ""
        '
        'ReportInfo1
        '
        Me.ReportInfo1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.ReportInfo1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.ReportInfo1.FormatString = "Page {PageNumber} of  {PageCount}"
        Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.ReportInfo1.WrapMode = GrapeCity.ActiveReports.Document.Section.WrapMode.WordWrap
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblName.HyperLink = Nothing
        Me.lblName.Location = CType(resources.GetObject("lblName.Location"), System.Drawing.PointF)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.lblName.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAddress.HyperLink = Nothing
        Me.lblAddress.Location = CType(resources.GetObject("lblAddress.Location"), System.Drawing.PointF)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.lblAddress.Text = ""
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblCityStateZip.HyperLink = Nothing
        Me.lblCityStateZip.Location = CType(resources.GetObject("lblCityStateZip.Location"), System.Drawing.PointF)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.lblCityStateZip.Text = ""
        '
        'lblYear
        '
        Me.lblYear.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblYear.HyperLink = Nothing
        Me.lblYear.Location = CType(resources.GetObject("lblYear.Location"), System.Drawing.PointF)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.lblYear.Text = ""
        '
        'lblAgency
        '
        Me.lblAgency.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAgency.HyperLink = Nothing
        Me.lblAgency.Location = CType(resources.GetObject("lblAgency.Location"), System.Drawing.PointF)
        Me.lblAgency.Name = "lblAgency"
        Me.lblAgency.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.lblAgency.Text = ""
        '
        'lblRID
        '
        Me.lblRID.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblRID.HyperLink = Nothing
        Me.lblRID.Location = CType(resources.GetObject("lblRID.Location"), System.Drawing.PointF)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.lblRID.Text = "0000000000"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label12.Text = "Respondent ID:"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label13.Text = "Agency:"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label14.Text = "Activity Year:"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label15.Text = "Contact:"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.HyperLink = Nothing
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.PointF)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label16.Text = "Phone:"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.HyperLink = Nothing
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.PointF)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label17.Text = "Fax:"
        '
        'lblContactName
        '
        Me.lblContactName.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactName.HyperLink = Nothing
        Me.lblContactName.Location = CType(resources.GetObject("lblContactName.Location"), System.Drawing.PointF)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblContactName.Text = "Label6"
        Me.lblContactName.WrapMode = GrapeCity.ActiveReports.Document.Section.WrapMode.WordWrap
        '
        'lblContactPhone
        '
        Me.lblContactPhone.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactPhone.HyperLink = Nothing
        Me.lblContactPhone.Location = CType(resources.GetObject("lblContactPhone.Location"), System.Drawing.PointF)
        Me.lblContactPhone.Name = "lblContactPhone"
        Me.lblContactPhone.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblContactPhone.Text = "Label7"
        '
        'lblContactFax
        '
        Me.lblContactFax.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactFax.HyperLink = Nothing
        Me.lblContactFax.Location = CType(resources.GetObject("lblContactFax.Location"), System.Drawing.PointF)
        Me.lblContactFax.Name = "lblContactFax"
        Me.lblContactFax.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblContactFax.Text = "Label8"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0833334!
        Me.Line1.X2 = 7.427083!
        Me.Line1.Y1 = 1.5!
        Me.Line1.Y2 = 1.5!
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 1.989583!
        Me.Line2.X2 = 2.989583!
        Me.Line2.Y1 = 1.916667!
        Me.Line2.Y2 = 1.916667!
        '
        'Label4
        '
        Me.Label4.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label4.Text = "<=$100K"
        '
        'Label6
        '
        Me.Label6.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label6.Text = "$100K to $250K"
        '
        'Label7
        '
        Me.Label7.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label7.Text = ">$250K"
        '
        'Label8
        '
        Me.Label8.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label8.Text = "Revenues <=$1M"
        '
        'Label9
        '
        Me.Label9.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label9.Text = "Affiliate Loans"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(1.1875!, 0.3125!)
        Me.Label2.Text = "MSA-MD/ ST/CTY/TRACT"
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 3.125!
        Me.Line3.X2 = 4.125!
        Me.Line3.Y1 = 1.916667!
        Me.Line3.Y2 = 1.916667!
        '
        'Line4
        '
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 4.25!
        Me.Line4.X2 = 5.25!
        Me.Line4.Y1 = 1.916667!
        Me.Line4.Y2 = 1.916667!
        '
        'Line5
        '
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 5.364583!
        Me.Line5.X2 = 6.364583!
        Me.Line5.Y1 = 1.916667!
        Me.Line5.Y2 = 1.916667!
        '
        'Line6
        '
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 6.427083!
        Me.Line6.X2 = 7.427083!
        Me.Line6.Y1 = 1.916667!
        Me.Line6.Y2 = 1.916667!
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.5!, 0.3125!)
        Me.Label10.Text = "Number of"
        '
        'Label11
        '
        Me.Label11.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(0.5!, 0.4375!)
        Me.Label11.Text = "Total Amount (000s)"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.HyperLink = Nothing
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.PointF)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.SizeF(0.5!, 0.3125!)
        Me.Label18.Text = "Number of"
        '
        'Label19
        '
        Me.Label19.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.HyperLink = Nothing
        Me.Label19.Location = CType(resources.GetObject("Label19.Location"), System.Drawing.PointF)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.SizeF(0.5!, 0.4375!)
        Me.Label19.Text = "Total Amount (000s)"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.HyperLink = Nothing
        Me.Label20.Location = CType(resources.GetObject("Label20.Location"), System.Drawing.PointF)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.SizeF(0.5!, 0.3125!)
        Me.Label20.Text = "Number of"
        '
        'Label21
        '
        Me.Label21.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.HyperLink = Nothing
        Me.Label21.Location = CType(resources.GetObject("Label21.Location"), System.Drawing.PointF)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.SizeF(0.5!, 0.4375!)
        Me.Label21.Text = "Total Amount (000s)"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.HyperLink = Nothing
        Me.Label22.Location = CType(resources.GetObject("Label22.Location"), System.Drawing.PointF)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.SizeF(0.5!, 0.3125!)
        Me.Label22.Text = "Number of"
        '
        'Label23
        '
        Me.Label23.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.HyperLink = Nothing
        Me.Label23.Location = CType(resources.GetObject("Label23.Location"), System.Drawing.PointF)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.SizeF(0.5!, 0.4375!)
        Me.Label23.Text = "Total Amount (000s)"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.HyperLink = Nothing
        Me.Label24.Location = CType(resources.GetObject("Label24.Location"), System.Drawing.PointF)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.SizeF(0.5!, 0.3125!)
        Me.Label24.Text = "Number of"
        '
        'Label25
        '
        Me.Label25.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.HyperLink = Nothing
        Me.Label25.Location = CType(resources.GetObject("Label25.Location"), System.Drawing.PointF)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.SizeF(0.5!, 0.4375!)
        Me.Label25.Text = "Total Amount (000s)"
        '
        'Line7
        '
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.X1 = 0.05208333!
        Me.Line7.X2 = 7.427083!
        Me.Line7.Y1 = 2.375!
        Me.Line7.Y2 = 2.375!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtCensus, Me.Label26, Me.Label27, Me.txtOrigNumLE100K, Me.txtPurchNumLE100K, Me.txtOrigAmtLE100K, Me.txtPurchAmtLE100K, Me.txtOrigNumGT100K, Me.txtOrigAmtGT100K, Me.txtPurchAmtGT100K, Me.txtPurchGT100K, Me.txtOrigNumGT250K, Me.txtOrigAmtGT250K, Me.txtPurchAmtGT250K, Me.txtPurchNumGT250K, Me.txtOrigNumRevLE1M, Me.txtOrigAmtRevLE1M, Me.txtPurchAmtRevLE1M, Me.txtPurchNumRevLE1M, Me.txtAffOrigNum, Me.txtAffOrigAmt, Me.txtAffPurchAmt, Me.txtAffPurchNum})
        Me.Detail1.Height = 0.3958332!
        Me.Detail1.Name = "Detail1"
        '
        'txtCensus
        '
        Me.txtCensus.DataField = "CensusData"
        Me.txtCensus.DistinctField = Nothing
        Me.txtCensus.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCensus.Location = CType(resources.GetObject("txtCensus.Location"), System.Drawing.PointF)
        Me.txtCensus.Name = "txtCensus"
        Me.txtCensus.OutputFormat = Nothing
        Me.txtCensus.Size = New System.Drawing.SizeF(1.3125!, 0.375!)
        Me.txtCensus.Text = Nothing
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.HyperLink = Nothing
        Me.Label26.Location = CType(resources.GetObject("Label26.Location"), System.Drawing.PointF)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label26.Text = "Originated"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.HyperLink = Nothing
        Me.Label27.Location = CType(resources.GetObject("Label27.Location"), System.Drawing.PointF)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label27.Text = "Purchased"
        '
        'txtOrigNumLE100K
        '
        Me.txtOrigNumLE100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigNumLE100K.DataField = "NumOrigLE100K"
        Me.txtOrigNumLE100K.DistinctField = Nothing
        Me.txtOrigNumLE100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigNumLE100K.Location = CType(resources.GetObject("txtOrigNumLE100K.Location"), System.Drawing.PointF)
        Me.txtOrigNumLE100K.Name = "txtOrigNumLE100K"
        Me.txtOrigNumLE100K.OutputFormat = "#,##0"
        Me.txtOrigNumLE100K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigNumLE100K.Text = "0"
        '
        'txtPurchNumLE100K
        '
        Me.txtPurchNumLE100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchNumLE100K.DataField = "NumPurchLE100K"
        Me.txtPurchNumLE100K.DistinctField = Nothing
        Me.txtPurchNumLE100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchNumLE100K.Location = CType(resources.GetObject("txtPurchNumLE100K.Location"), System.Drawing.PointF)
        Me.txtPurchNumLE100K.Name = "txtPurchNumLE100K"
        Me.txtPurchNumLE100K.OutputFormat = "#,##0"
        Me.txtPurchNumLE100K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchNumLE100K.Text = "0"
        '
        'txtOrigAmtLE100K
        '
        Me.txtOrigAmtLE100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigAmtLE100K.DataField = "AmtOrigLE100K"
        Me.txtOrigAmtLE100K.DistinctField = Nothing
        Me.txtOrigAmtLE100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigAmtLE100K.Location = CType(resources.GetObject("txtOrigAmtLE100K.Location"), System.Drawing.PointF)
        Me.txtOrigAmtLE100K.Name = "txtOrigAmtLE100K"
        Me.txtOrigAmtLE100K.OutputFormat = "#,##0"
        Me.txtOrigAmtLE100K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigAmtLE100K.Text = "0"
        '
        'txtPurchAmtLE100K
        '
        Me.txtPurchAmtLE100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchAmtLE100K.DataField = "AmtPurchLE100K"
        Me.txtPurchAmtLE100K.DistinctField = Nothing
        Me.txtPurchAmtLE100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchAmtLE100K.Location = CType(resources.GetObject("txtPurchAmtLE100K.Location"), System.Drawing.PointF)
        Me.txtPurchAmtLE100K.Name = "txtPurchAmtLE100K"
        Me.txtPurchAmtLE100K.OutputFormat = "#,##0"
        Me.txtPurchAmtLE100K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchAmtLE100K.Text = "0"
        '
        'txtOrigNumGT100K
        '
        Me.txtOrigNumGT100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigNumGT100K.DataField = "NumOrigGT100K"
        Me.txtOrigNumGT100K.DistinctField = Nothing
        Me.txtOrigNumGT100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigNumGT100K.Location = CType(resources.GetObject("txtOrigNumGT100K.Location"), System.Drawing.PointF)
        Me.txtOrigNumGT100K.Name = "txtOrigNumGT100K"
        Me.txtOrigNumGT100K.OutputFormat = "#,##0"
        Me.txtOrigNumGT100K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigNumGT100K.Text = "0"
        '
        'txtOrigAmtGT100K
        '
        Me.txtOrigAmtGT100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigAmtGT100K.DataField = "AmtOrigGT100K"
        Me.txtOrigAmtGT100K.DistinctField = Nothing
        Me.txtOrigAmtGT100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigAmtGT100K.Location = CType(resources.GetObject("txtOrigAmtGT100K.Location"), System.Drawing.PointF)
        Me.txtOrigAmtGT100K.Name = "txtOrigAmtGT100K"
        Me.txtOrigAmtGT100K.OutputFormat = "#,##0"
        Me.txtOrigAmtGT100K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigAmtGT100K.Text = "0"
        '
        'txtPurchAmtGT100K
        '
        Me.txtPurchAmtGT100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchAmtGT100K.DataField = "AmtPurchGT100K"
        Me.txtPurchAmtGT100K.DistinctField = Nothing
        Me.txtPurchAmtGT100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchAmtGT100K.Location = CType(resources.GetObject("txtPurchAmtGT100K.Location"), System.Drawing.PointF)
        Me.txtPurchAmtGT100K.Name = "txtPurchAmtGT100K"
        Me.txtPurchAmtGT100K.OutputFormat = "#,##0"
        Me.txtPurchAmtGT100K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchAmtGT100K.Text = "0"
        '
        'txtPurchGT100K
        '
        Me.txtPurchGT100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchGT100K.DataField = "NumPurchGT100K"
        Me.txtPurchGT100K.DistinctField = Nothing
        Me.txtPurchGT100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchGT100K.Location = CType(resources.GetObject("txtPurchGT100K.Location"), System.Drawing.PointF)
        Me.txtPurchGT100K.Name = "txtPurchGT100K"
        Me.txtPurchGT100K.OutputFormat = "#,##0"
        Me.txtPurchGT100K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchGT100K.Text = "0"
        '
        'txtOrigNumGT250K
        '
        Me.txtOrigNumGT250K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigNumGT250K.DataField = "NumOrigGT250K"
        Me.txtOrigNumGT250K.DistinctField = Nothing
        Me.txtOrigNumGT250K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigNumGT250K.Location = CType(resources.GetObject("txtOrigNumGT250K.Location"), System.Drawing.PointF)
        Me.txtOrigNumGT250K.Name = "txtOrigNumGT250K"
        Me.txtOrigNumGT250K.OutputFormat = "#,##0"
        Me.txtOrigNumGT250K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigNumGT250K.Text = "0"
        '
        'txtOrigAmtGT250K
        '
        Me.txtOrigAmtGT250K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigAmtGT250K.DataField = "AmtOrigGT250K"
        Me.txtOrigAmtGT250K.DistinctField = Nothing
        Me.txtOrigAmtGT250K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigAmtGT250K.Location = CType(resources.GetObject("txtOrigAmtGT250K.Location"), System.Drawing.PointF)
        Me.txtOrigAmtGT250K.Name = "txtOrigAmtGT250K"
        Me.txtOrigAmtGT250K.OutputFormat = "#,##0"
        Me.txtOrigAmtGT250K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigAmtGT250K.Text = "0"
        '
        'txtPurchAmtGT250K
        '
        Me.txtPurchAmtGT250K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchAmtGT250K.DataField = "AmtPurchGT250K"
        Me.txtPurchAmtGT250K.DistinctField = Nothing
        Me.txtPurchAmtGT250K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchAmtGT250K.Location = CType(resources.GetObject("txtPurchAmtGT250K.Location"), System.Drawing.PointF)
        Me.txtPurchAmtGT250K.Name = "txtPurchAmtGT250K"
        Me.txtPurchAmtGT250K.OutputFormat = "#,##0"
        Me.txtPurchAmtGT250K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchAmtGT250K.Text = "0"
        '
        'txtPurchNumGT250K
        '
        Me.txtPurchNumGT250K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchNumGT250K.DataField = "NumPurchGT250K"
        Me.txtPurchNumGT250K.DistinctField = Nothing
        Me.txtPurchNumGT250K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchNumGT250K.Location = CType(resources.GetObject("txtPurchNumGT250K.Location"), System.Drawing.PointF)
        Me.txtPurchNumGT250K.Name = "txtPurchNumGT250K"
        Me.txtPurchNumGT250K.OutputFormat = "#,##0"
        Me.txtPurchNumGT250K.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchNumGT250K.Text = "0"
        '
        'txtOrigNumRevLE1M
        '
        Me.txtOrigNumRevLE1M.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigNumRevLE1M.DataField = "NumOrigRevLE1M"
        Me.txtOrigNumRevLE1M.DistinctField = Nothing
        Me.txtOrigNumRevLE1M.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigNumRevLE1M.Location = CType(resources.GetObject("txtOrigNumRevLE1M.Location"), System.Drawing.PointF)
        Me.txtOrigNumRevLE1M.Name = "txtOrigNumRevLE1M"
        Me.txtOrigNumRevLE1M.OutputFormat = "#,##0"
        Me.txtOrigNumRevLE1M.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigNumRevLE1M.Text = "0"
        '
        'txtOrigAmtRevLE1M
        '
        Me.txtOrigAmtRevLE1M.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigAmtRevLE1M.DataField = "AmtOrigRevLE1M"
        Me.txtOrigAmtRevLE1M.DistinctField = Nothing
        Me.txtOrigAmtRevLE1M.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigAmtRevLE1M.Location = CType(resources.GetObject("txtOrigAmtRevLE1M.Location"), System.Drawing.PointF)
        Me.txtOrigAmtRevLE1M.Name = "txtOrigAmtRevLE1M"
        Me.txtOrigAmtRevLE1M.OutputFormat = "#,##0"
        Me.txtOrigAmtRevLE1M.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigAmtRevLE1M.Text = "0"
        '
        'txtPurchAmtRevLE1M
        '
        Me.txtPurchAmtRevLE1M.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchAmtRevLE1M.DataField = "AmtPurchRevLE1M"
        Me.txtPurchAmtRevLE1M.DistinctField = Nothing
        Me.txtPurchAmtRevLE1M.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchAmtRevLE1M.Location = CType(resources.GetObject("txtPurchAmtRevLE1M.Location"), System.Drawing.PointF)
        Me.txtPurchAmtRevLE1M.Name = "txtPurchAmtRevLE1M"
        Me.txtPurchAmtRevLE1M.OutputFormat = "#,##0"
        Me.txtPurchAmtRevLE1M.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchAmtRevLE1M.Text = "0"
        '
        'txtPurchNumRevLE1M
        '
        Me.txtPurchNumRevLE1M.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchNumRevLE1M.DataField = "NumPurchRevLE1M"
        Me.txtPurchNumRevLE1M.DistinctField = Nothing
        Me.txtPurchNumRevLE1M.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchNumRevLE1M.Location = CType(resources.GetObject("txtPurchNumRevLE1M.Location"), System.Drawing.PointF)
        Me.txtPurchNumRevLE1M.Name = "txtPurchNumRevLE1M"
        Me.txtPurchNumRevLE1M.OutputFormat = "#,##0"
        Me.txtPurchNumRevLE1M.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchNumRevLE1M.Text = "0"
        '
        'txtAffOrigNum
        '
        Me.txtAffOrigNum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffOrigNum.DataField = "NumOrigAff"
        Me.txtAffOrigNum.DistinctField = Nothing
        Me.txtAffOrigNum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffOrigNum.Location = CType(resources.GetObject("txtAffOrigNum.Location"), System.Drawing.PointF)
        Me.txtAffOrigNum.Name = "txtAffOrigNum"
        Me.txtAffOrigNum.OutputFormat = "#,##0"
        Me.txtAffOrigNum.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtAffOrigNum.Text = "0"
        '
        'txtAffOrigAmt
        '
        Me.txtAffOrigAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffOrigAmt.DataField = "AmtOrigAff"
        Me.txtAffOrigAmt.DistinctField = Nothing
        Me.txtAffOrigAmt.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffOrigAmt.Location = CType(resources.GetObject("txtAffOrigAmt.Location"), System.Drawing.PointF)
        Me.txtAffOrigAmt.Name = "txtAffOrigAmt"
        Me.txtAffOrigAmt.OutputFormat = "#,##0"
        Me.txtAffOrigAmt.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtAffOrigAmt.Text = "0"
        '
        'txtAffPurchAmt
        '
        Me.txtAffPurchAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffPurchAmt.DataField = "AmtPurchAff"
        Me.txtAffPurchAmt.DistinctField = Nothing
        Me.txtAffPurchAmt.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffPurchAmt.Location = CType(resources.GetObject("txtAffPurchAmt.Location"), System.Drawing.PointF)
        Me.txtAffPurchAmt.Name = "txtAffPurchAmt"
        Me.txtAffPurchAmt.OutputFormat = "#,##0"
        Me.txtAffPurchAmt.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtAffPurchAmt.Text = "0"
        '
        'txtAffPurchNum
        '
        Me.txtAffPurchNum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffPurchNum.DataField = "NumPurchAff"
        Me.txtAffPurchNum.DistinctField = Nothing
        Me.txtAffPurchNum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffPurchNum.Location = CType(resources.GetObject("txtAffPurchNum.Location"), System.Drawing.PointF)
        Me.txtAffPurchNum.Name = "txtAffPurchNum"
        Me.txtAffPurchNum.OutputFormat = "#,##0"
        Me.txtAffPurchNum.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtAffPurchNum.Text = "0"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.1!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtTotal, Me.Label28, Me.Label29, Me.txtOrigNumLE100KTotal, Me.txtPurchNumLE100KTotal, Me.txtOrigAmtLE100KTotal, Me.txtPurchAmtLE100KTotal, Me.txtOrigNumGT100KTotal, Me.txtOrigAmtGT100KTotal, Me.txtPurchAmtGT100KTotal, Me.txtPurchGT100KTotal, Me.txtOrigNumGT250KTotal, Me.txtOrigAmtGT250KTotal, Me.txtPurchAmtGT250KTotal, Me.txtPurchNumGT250KTotal, Me.txtOrigNumRevLE1MTotal, Me.txtOrigAmtRevLE1MTotal, Me.txtPurchAmtRevLE1MTotal, Me.txtPurchNumRevLE1MTotal, Me.txtAffOrigNumTotal, Me.txtAffOrigAmtTotal, Me.txtAffPurchAmtTotal, Me.txtAffPurchNumTotal, Me.Line8, Me.Line9, Me.lblCount, Me.Label30, Me.Label31})
        Me.GroupFooter1.Height = 1.4375!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'txtTotal
        '
        Me.txtTotal.DistinctField = Nothing
        Me.txtTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"), System.Drawing.PointF)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = Nothing
        Me.txtTotal.Size = New System.Drawing.SizeF(1.3125!, 0.375!)
        Me.txtTotal.Text = "Composite Loan Totals"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.HyperLink = Nothing
        Me.Label28.Location = CType(resources.GetObject("Label28.Location"), System.Drawing.PointF)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label28.Text = "Originated"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.HyperLink = Nothing
        Me.Label29.Location = CType(resources.GetObject("Label29.Location"), System.Drawing.PointF)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label29.Text = "Purchased"
        '
        'txtOrigNumLE100KTotal
        '
        Me.txtOrigNumLE100KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigNumLE100KTotal.DistinctField = Nothing
        Me.txtOrigNumLE100KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigNumLE100KTotal.Location = CType(resources.GetObject("txtOrigNumLE100KTotal.Location"), System.Drawing.PointF)
        Me.txtOrigNumLE100KTotal.Name = "txtOrigNumLE100KTotal"
        Me.txtOrigNumLE100KTotal.OutputFormat = "#,##0"
        Me.txtOrigNumLE100KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigNumLE100KTotal.Text = "0"
        '
        'txtPurchNumLE100KTotal
        '
        Me.txtPurchNumLE100KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchNumLE100KTotal.DistinctField = Nothing
        Me.txtPurchNumLE100KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchNumLE100KTotal.Location = CType(resources.GetObject("txtPurchNumLE100KTotal.Location"), System.Drawing.PointF)
        Me.txtPurchNumLE100KTotal.Name = "txtPurchNumLE100KTotal"
        Me.txtPurchNumLE100KTotal.OutputFormat = "#,##0"
        Me.txtPurchNumLE100KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchNumLE100KTotal.Text = "0"
        '
        'txtOrigAmtLE100KTotal
        '
        Me.txtOrigAmtLE100KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigAmtLE100KTotal.DistinctField = Nothing
        Me.txtOrigAmtLE100KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigAmtLE100KTotal.Location = CType(resources.GetObject("txtOrigAmtLE100KTotal.Location"), System.Drawing.PointF)
        Me.txtOrigAmtLE100KTotal.Name = "txtOrigAmtLE100KTotal"
        Me.txtOrigAmtLE100KTotal.OutputFormat = "#,##0"
        Me.txtOrigAmtLE100KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigAmtLE100KTotal.Text = "0"
        '
        'txtPurchAmtLE100KTotal
        '
        Me.txtPurchAmtLE100KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchAmtLE100KTotal.DistinctField = Nothing
        Me.txtPurchAmtLE100KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchAmtLE100KTotal.Location = CType(resources.GetObject("txtPurchAmtLE100KTotal.Location"), System.Drawing.PointF)
        Me.txtPurchAmtLE100KTotal.Name = "txtPurchAmtLE100KTotal"
        Me.txtPurchAmtLE100KTotal.OutputFormat = "#,##0"
        Me.txtPurchAmtLE100KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchAmtLE100KTotal.Text = "0"
        '
        'txtOrigNumGT100KTotal
        '
        Me.txtOrigNumGT100KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigNumGT100KTotal.DistinctField = Nothing
        Me.txtOrigNumGT100KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigNumGT100KTotal.Location = CType(resources.GetObject("txtOrigNumGT100KTotal.Location"), System.Drawing.PointF)
        Me.txtOrigNumGT100KTotal.Name = "txtOrigNumGT100KTotal"
        Me.txtOrigNumGT100KTotal.OutputFormat = "#,##0"
        Me.txtOrigNumGT100KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigNumGT100KTotal.Text = "0"
        '
        'txtOrigAmtGT100KTotal
        '
        Me.txtOrigAmtGT100KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigAmtGT100KTotal.DistinctField = Nothing
        Me.txtOrigAmtGT100KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigAmtGT100KTotal.Location = CType(resources.GetObject("txtOrigAmtGT100KTotal.Location"), System.Drawing.PointF)
        Me.txtOrigAmtGT100KTotal.Name = "txtOrigAmtGT100KTotal"
        Me.txtOrigAmtGT100KTotal.OutputFormat = "#,##0"
        Me.txtOrigAmtGT100KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigAmtGT100KTotal.Text = "0"
        '
        'txtPurchAmtGT100KTotal
        '
        Me.txtPurchAmtGT100KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchAmtGT100KTotal.DistinctField = Nothing
        Me.txtPurchAmtGT100KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchAmtGT100KTotal.Location = CType(resources.GetObject("txtPurchAmtGT100KTotal.Location"), System.Drawing.PointF)
        Me.txtPurchAmtGT100KTotal.Name = "txtPurchAmtGT100KTotal"
        Me.txtPurchAmtGT100KTotal.OutputFormat = "#,##0"
        Me.txtPurchAmtGT100KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchAmtGT100KTotal.Text = "0"
        '
        'txtPurchGT100KTotal
        '
        Me.txtPurchGT100KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchGT100KTotal.DistinctField = Nothing
        Me.txtPurchGT100KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchGT100KTotal.Location = CType(resources.GetObject("txtPurchGT100KTotal.Location"), System.Drawing.PointF)
        Me.txtPurchGT100KTotal.Name = "txtPurchGT100KTotal"
        Me.txtPurchGT100KTotal.OutputFormat = "#,##0"
        Me.txtPurchGT100KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchGT100KTotal.Text = "0"
        '
        'txtOrigNumGT250KTotal
        '
        Me.txtOrigNumGT250KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigNumGT250KTotal.DistinctField = Nothing
        Me.txtOrigNumGT250KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigNumGT250KTotal.Location = CType(resources.GetObject("txtOrigNumGT250KTotal.Location"), System.Drawing.PointF)
        Me.txtOrigNumGT250KTotal.Name = "txtOrigNumGT250KTotal"
        Me.txtOrigNumGT250KTotal.OutputFormat = "#,##0"
        Me.txtOrigNumGT250KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigNumGT250KTotal.Text = "0"
        '
        'txtOrigAmtGT250KTotal
        '
        Me.txtOrigAmtGT250KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigAmtGT250KTotal.DistinctField = Nothing
        Me.txtOrigAmtGT250KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigAmtGT250KTotal.Location = CType(resources.GetObject("txtOrigAmtGT250KTotal.Location"), System.Drawing.PointF)
        Me.txtOrigAmtGT250KTotal.Name = "txtOrigAmtGT250KTotal"
        Me.txtOrigAmtGT250KTotal.OutputFormat = "#,##0"
        Me.txtOrigAmtGT250KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigAmtGT250KTotal.Text = "0"
        '
        'txtPurchAmtGT250KTotal
        '
        Me.txtPurchAmtGT250KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchAmtGT250KTotal.DistinctField = Nothing
        Me.txtPurchAmtGT250KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchAmtGT250KTotal.Location = CType(resources.GetObject("txtPurchAmtGT250KTotal.Location"), System.Drawing.PointF)
        Me.txtPurchAmtGT250KTotal.Name = "txtPurchAmtGT250KTotal"
        Me.txtPurchAmtGT250KTotal.OutputFormat = "#,##0"
        Me.txtPurchAmtGT250KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchAmtGT250KTotal.Text = "0"
        '
        'txtPurchNumGT250KTotal
        '
        Me.txtPurchNumGT250KTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchNumGT250KTotal.DistinctField = Nothing
        Me.txtPurchNumGT250KTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchNumGT250KTotal.Location = CType(resources.GetObject("txtPurchNumGT250KTotal.Location"), System.Drawing.PointF)
        Me.txtPurchNumGT250KTotal.Name = "txtPurchNumGT250KTotal"
        Me.txtPurchNumGT250KTotal.OutputFormat = "#,##0"
        Me.txtPurchNumGT250KTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchNumGT250KTotal.Text = "0"
        '
        'txtOrigNumRevLE1MTotal
        '
        Me.txtOrigNumRevLE1MTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigNumRevLE1MTotal.DistinctField = Nothing
        Me.txtOrigNumRevLE1MTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigNumRevLE1MTotal.Location = CType(resources.GetObject("txtOrigNumRevLE1MTotal.Location"), System.Drawing.PointF)
        Me.txtOrigNumRevLE1MTotal.Name = "txtOrigNumRevLE1MTotal"
        Me.txtOrigNumRevLE1MTotal.OutputFormat = "#,##0"
        Me.txtOrigNumRevLE1MTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigNumRevLE1MTotal.Text = "0"
        '
        'txtOrigAmtRevLE1MTotal
        '
        Me.txtOrigAmtRevLE1MTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtOrigAmtRevLE1MTotal.DistinctField = Nothing
        Me.txtOrigAmtRevLE1MTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrigAmtRevLE1MTotal.Location = CType(resources.GetObject("txtOrigAmtRevLE1MTotal.Location"), System.Drawing.PointF)
        Me.txtOrigAmtRevLE1MTotal.Name = "txtOrigAmtRevLE1MTotal"
        Me.txtOrigAmtRevLE1MTotal.OutputFormat = "#,##0"
        Me.txtOrigAmtRevLE1MTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtOrigAmtRevLE1MTotal.Text = "0"
        '
        'txtPurchAmtRevLE1MTotal
        '
        Me.txtPurchAmtRevLE1MTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchAmtRevLE1MTotal.DistinctField = Nothing
        Me.txtPurchAmtRevLE1MTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchAmtRevLE1MTotal.Location = CType(resources.GetObject("txtPurchAmtRevLE1MTotal.Location"), System.Drawing.PointF)
        Me.txtPurchAmtRevLE1MTotal.Name = "txtPurchAmtRevLE1MTotal"
        Me.txtPurchAmtRevLE1MTotal.OutputFormat = "#,##0"
        Me.txtPurchAmtRevLE1MTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchAmtRevLE1MTotal.Text = "0"
        '
        'txtPurchNumRevLE1MTotal
        '
        Me.txtPurchNumRevLE1MTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtPurchNumRevLE1MTotal.DistinctField = Nothing
        Me.txtPurchNumRevLE1MTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchNumRevLE1MTotal.Location = CType(resources.GetObject("txtPurchNumRevLE1MTotal.Location"), System.Drawing.PointF)
        Me.txtPurchNumRevLE1MTotal.Name = "txtPurchNumRevLE1MTotal"
        Me.txtPurchNumRevLE1MTotal.OutputFormat = "#,##0"
        Me.txtPurchNumRevLE1MTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtPurchNumRevLE1MTotal.Text = "0"
        '
        'txtAffOrigNumTotal
        '
        Me.txtAffOrigNumTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffOrigNumTotal.DistinctField = Nothing
        Me.txtAffOrigNumTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffOrigNumTotal.Location = CType(resources.GetObject("txtAffOrigNumTotal.Location"), System.Drawing.PointF)
        Me.txtAffOrigNumTotal.Name = "txtAffOrigNumTotal"
        Me.txtAffOrigNumTotal.OutputFormat = "#,##0"
        Me.txtAffOrigNumTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtAffOrigNumTotal.Text = "0"
        '
        'txtAffOrigAmtTotal
        '
        Me.txtAffOrigAmtTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffOrigAmtTotal.DistinctField = Nothing
        Me.txtAffOrigAmtTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffOrigAmtTotal.Location = CType(resources.GetObject("txtAffOrigAmtTotal.Location"), System.Drawing.PointF)
        Me.txtAffOrigAmtTotal.Name = "txtAffOrigAmtTotal"
        Me.txtAffOrigAmtTotal.OutputFormat = "#,##0"
        Me.txtAffOrigAmtTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtAffOrigAmtTotal.Text = "0"
        '
        'txtAffPurchAmtTotal
        '
        Me.txtAffPurchAmtTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffPurchAmtTotal.DistinctField = Nothing
        Me.txtAffPurchAmtTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffPurchAmtTotal.Location = CType(resources.GetObject("txtAffPurchAmtTotal.Location"), System.Drawing.PointF)
        Me.txtAffPurchAmtTotal.Name = "txtAffPurchAmtTotal"
        Me.txtAffPurchAmtTotal.OutputFormat = "#,##0"
        Me.txtAffPurchAmtTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtAffPurchAmtTotal.Text = "0"
        '
        'txtAffPurchNumTotal
        '
        Me.txtAffPurchNumTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffPurchNumTotal.DistinctField = Nothing
        Me.txtAffPurchNumTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffPurchNumTotal.Location = CType(resources.GetObject("txtAffPurchNumTotal.Location"), System.Drawing.PointF)
        Me.txtAffPurchNumTotal.Name = "txtAffPurchNumTotal"
        Me.txtAffPurchNumTotal.OutputFormat = "#,##0"
        Me.txtAffPurchNumTotal.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtAffPurchNumTotal.Text = "0"
        '
        'Line8
        '
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.X1 = 0.0625!
        Me.Line8.X2 = 7.4375!
        Me.Line8.Y1 = 0.0625!
        Me.Line8.Y2 = 0.0625!
        '
        'Line9
        '
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.X1 = 0.05208333!
        Me.Line9.X2 = 7.427083!
        Me.Line9.Y1 = 0.4270833!
        Me.Line9.Y2 = 0.4270833!
        '
        'lblCount
        '
        Me.lblCount.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.HyperLink = Nothing
        Me.lblCount.Location = CType(resources.GetObject("lblCount.Location"), System.Drawing.PointF)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.SizeF(2.875!, 0.1875!)
        Me.lblCount.Text = "Total Count:"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.HyperLink = Nothing
        Me.Label30.Location = CType(resources.GetObject("Label30.Location"), System.Drawing.PointF)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.SizeF(5.3125!, 0.1875!)
        Me.Label30.Text = "This report does not contain information from loan records that are either incomp" & _
            "lete or contain errors."
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.HyperLink = Nothing
        Me.Label31.Location = CType(resources.GetObject("Label31.Location"), System.Drawing.PointF)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.SizeF(2.875!, 0.1875!)
        Me.Label31.Text = "*** End of Submission Listing Report"
        '
        'rptSubListing
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.489583!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCityStateZip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblContactName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblContactPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblContactFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCensus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigNumLE100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchNumLE100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigAmtLE100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchAmtLE100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigNumGT100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigAmtGT100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchAmtGT100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchGT100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigNumGT250K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigAmtGT250K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchAmtGT250K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchNumGT250K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigNumRevLE1M, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigAmtRevLE1M, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchAmtRevLE1M, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchNumRevLE1M, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffOrigNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffOrigAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffPurchAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffPurchNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigNumLE100KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchNumLE100KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigAmtLE100KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchAmtLE100KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigNumGT100KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigAmtGT100KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchAmtGT100KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchGT100KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigNumGT250KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigAmtGT250KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchAmtGT250KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchNumGT250KTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigNumRevLE1MTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrigAmtRevLE1MTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchAmtRevLE1MTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchNumRevLE1MTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffOrigNumTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffOrigAmtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffPurchAmtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffPurchNumTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAddress As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblCityStateZip As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblYear As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAgency As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRID As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblContactName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblContactPhone As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblContactFax As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents txtCensus As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtOrigNumLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchNumLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigAmtLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchAmtLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigNumGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigAmtGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchAmtGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigNumGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigAmtGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchAmtGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchNumGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigNumRevLE1M As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigAmtRevLE1M As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchAmtRevLE1M As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchNumRevLE1M As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffOrigNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffOrigAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffPurchAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffPurchNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtOrigNumLE100KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchNumLE100KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigAmtLE100KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchAmtLE100KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigNumGT100KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigAmtGT100KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchAmtGT100KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchGT100KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigNumGT250KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigAmtGT250KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchAmtGT250KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchNumGT250KTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigNumRevLE1MTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOrigAmtRevLE1MTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchAmtRevLE1MTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchNumRevLE1MTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffOrigNumTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffOrigAmtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffPurchAmtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffPurchNumTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lblCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
