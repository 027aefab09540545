'''<summary>
'''Summary description for rptIRS.
'''</summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptIRS
    Inherits GrapeCity.ActiveReports.SectionReport
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptIRS))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.lblName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAddress = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblCityStateZip = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAgency = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblContactName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblContactPhone = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblContactFax = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtSmBusNumTracts = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmBusNumLoans = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmBusAmount = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmBusAffLoans = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmBusAffAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmBusNumGE1m = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmBusAmtGE1m = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmBusLE100k = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmBusAmtLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmBusGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtSmBusAmtGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmBusGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtSmBusAmtGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmNumTracts = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmNumLoans = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmAmount = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmAffLoans = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmAffAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmNumGE1m = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmAmtGE1m = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmLE100k = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmAmtLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmAmtGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSmFarmAmtGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCommDevNumLoans = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCommDevAmount = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCommDevAffLoans = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCommDevAffAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtConsortNumLoans = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtConsortAmount = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lblNoSmBus = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblNoSmFarm = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblNoCommDev = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblNoConsortium = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblContactName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblContactPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblContactFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusNumTracts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusNumLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusAffLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusAffAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusNumGE1m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusAmtGE1m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusLE100k, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusAmtLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusAmtGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmBusAmtGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmNumTracts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmNumLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmAffLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmAffAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmNumGE1m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmAmtGE1m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmLE100k, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmAmtLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmAmtGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmFarmAmtGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommDevNumLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommDevAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommDevAffLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommDevAffAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsortNumLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsortAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNoSmBus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNoSmFarm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNoCommDev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNoConsortium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.ReportInfo1, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.lblYear, Me.lblAgency, Me.lblRID, Me.Label12, Me.Label13, Me.Label14, Me.Label2, Me.Label4, Me.Label5, Me.lblContactName, Me.lblContactPhone, Me.lblContactFax, Me.Line1})
        Me.PageHeader1.Height = 1.510417!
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
        Me.lblName.MultiLine = False
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblName.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAddress.HyperLink = Nothing
        Me.lblAddress.Location = CType(resources.GetObject("lblAddress.Location"), System.Drawing.PointF)
        Me.lblAddress.MultiLine = False
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblAddress.Text = ""
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblCityStateZip.HyperLink = Nothing
        Me.lblCityStateZip.Location = CType(resources.GetObject("lblCityStateZip.Location"), System.Drawing.PointF)
        Me.lblCityStateZip.MultiLine = False
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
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
        Me.lblRID.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label12.Text = "Respondent ID:"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label13.Text = "Agency:"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label14.Text = "Activity Year:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.Label2.Text = "Contact:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.Label4.Text = "Phone:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.Label5.Text = "Fax:"
        '
        'lblContactName
        '
        Me.lblContactName.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactName.HyperLink = Nothing
        Me.lblContactName.Location = CType(resources.GetObject("lblContactName.Location"), System.Drawing.PointF)
        Me.lblContactName.MultiLine = False
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.lblContactName.Text = "Label6"
        Me.lblContactName.WrapMode = GrapeCity.ActiveReports.Document.Section.WrapMode.WordWrap
        '
        'lblContactPhone
        '
        Me.lblContactPhone.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactPhone.HyperLink = Nothing
        Me.lblContactPhone.Location = CType(resources.GetObject("lblContactPhone.Location"), System.Drawing.PointF)
        Me.lblContactPhone.MultiLine = False
        Me.lblContactPhone.Name = "lblContactPhone"
        Me.lblContactPhone.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.lblContactPhone.Text = "Label7"
        '
        'lblContactFax
        '
        Me.lblContactFax.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactFax.HyperLink = Nothing
        Me.lblContactFax.Location = CType(resources.GetObject("lblContactFax.Location"), System.Drawing.PointF)
        Me.lblContactFax.MultiLine = False
        Me.lblContactFax.Name = "lblContactFax"
        Me.lblContactFax.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.lblContactFax.Text = "Label8"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.08333337!
        Me.Line1.X2 = 6.927083!
        Me.Line1.Y1 = 1.5!
        Me.Line1.Y2 = 1.5!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.txtSmBusNumTracts, Me.txtSmBusNumLoans, Me.txtSmBusAmount, Me.txtSmBusAffLoans, Me.txtSmBusAffAmt, Me.txtSmBusNumGE1m, Me.txtSmBusAmtGE1m, Me.txtSmBusLE100k, Me.txtSmBusAmtLE100K, Me.txtSmBusGT250K, Me.Label34, Me.txtSmBusAmtGT100K, Me.txtSmBusGT100K, Me.Label38, Me.txtSmBusAmtGT250K, Me.txtSmFarmNumTracts, Me.txtSmFarmNumLoans, Me.txtSmFarmAmount, Me.txtSmFarmAffLoans, Me.txtSmFarmAffAmt, Me.txtSmFarmNumGE1m, Me.txtSmFarmAmtGE1m, Me.txtSmFarmLE100k, Me.txtSmFarmAmtLE100K, Me.txtSmFarmGT250K, Me.txtSmFarmAmtGT100K, Me.txtSmFarmGT100K, Me.txtSmFarmAmtGT250K, Me.txtCommDevNumLoans, Me.txtCommDevAmount, Me.txtCommDevAffLoans, Me.txtCommDevAffAmt, Me.txtConsortNumLoans, Me.txtConsortAmount, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21})
        Me.Detail1.Height = 4.552085!
        Me.Detail1.Name = "Detail1"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.HyperLink = Nothing
        Me.Label24.Location = CType(resources.GetObject("Label24.Location"), System.Drawing.PointF)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
        Me.Label24.Text = "Small Business or Farm Loans <= $100,000"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.HyperLink = Nothing
        Me.Label25.Location = CType(resources.GetObject("Label25.Location"), System.Drawing.PointF)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.Label25.Text = "Total Loan Amount (000s)"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.HyperLink = Nothing
        Me.Label26.Location = CType(resources.GetObject("Label26.Location"), System.Drawing.PointF)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.SizeF(1.25!, 0.1875!)
        Me.Label26.Text = "# of Tracts with Loans"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.HyperLink = Nothing
        Me.Label27.Location = CType(resources.GetObject("Label27.Location"), System.Drawing.PointF)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label27.Text = "Number"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.HyperLink = Nothing
        Me.Label28.Location = CType(resources.GetObject("Label28.Location"), System.Drawing.PointF)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.SizeF(1.25!, 0.1875!)
        Me.Label28.Text = "Total # of Loans on File"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.HyperLink = Nothing
        Me.Label29.Location = CType(resources.GetObject("Label29.Location"), System.Drawing.PointF)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.SizeF(1.6875!, 0.1875!)
        Me.Label29.Text = "Total Loan Amounts on File (000s)"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.HyperLink = Nothing
        Me.Label30.Location = CType(resources.GetObject("Label30.Location"), System.Drawing.PointF)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.SizeF(1.6875!, 0.1875!)
        Me.Label30.Text = "Total # of Affiliate Loans on File"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.HyperLink = Nothing
        Me.Label31.Location = CType(resources.GetObject("Label31.Location"), System.Drawing.PointF)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.Label31.Text = "Total Affiliate Loan Amounts  on File (000s)"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.HyperLink = Nothing
        Me.Label32.Location = CType(resources.GetObject("Label32.Location"), System.Drawing.PointF)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.SizeF(1.75!, 0.3125!)
        Me.Label32.Text = "Total Small Business or Farm Loans with <= $1 million in Revenues"
        '
        'txtSmBusNumTracts
        '
        Me.txtSmBusNumTracts.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusNumTracts.DistinctField = Nothing
        Me.txtSmBusNumTracts.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusNumTracts.Location = CType(resources.GetObject("txtSmBusNumTracts.Location"), System.Drawing.PointF)
        Me.txtSmBusNumTracts.Name = "txtSmBusNumTracts"
        Me.txtSmBusNumTracts.OutputFormat = "#,##0"
        Me.txtSmBusNumTracts.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusNumTracts.Text = Nothing
        '
        'txtSmBusNumLoans
        '
        Me.txtSmBusNumLoans.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusNumLoans.DistinctField = Nothing
        Me.txtSmBusNumLoans.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusNumLoans.Location = CType(resources.GetObject("txtSmBusNumLoans.Location"), System.Drawing.PointF)
        Me.txtSmBusNumLoans.Name = "txtSmBusNumLoans"
        Me.txtSmBusNumLoans.OutputFormat = "#,##0"
        Me.txtSmBusNumLoans.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusNumLoans.Text = Nothing
        '
        'txtSmBusAmount
        '
        Me.txtSmBusAmount.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusAmount.DistinctField = Nothing
        Me.txtSmBusAmount.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusAmount.Location = CType(resources.GetObject("txtSmBusAmount.Location"), System.Drawing.PointF)
        Me.txtSmBusAmount.Name = "txtSmBusAmount"
        Me.txtSmBusAmount.OutputFormat = "#,##0"
        Me.txtSmBusAmount.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusAmount.Text = Nothing
        '
        'txtSmBusAffLoans
        '
        Me.txtSmBusAffLoans.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusAffLoans.DistinctField = Nothing
        Me.txtSmBusAffLoans.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusAffLoans.Location = CType(resources.GetObject("txtSmBusAffLoans.Location"), System.Drawing.PointF)
        Me.txtSmBusAffLoans.Name = "txtSmBusAffLoans"
        Me.txtSmBusAffLoans.OutputFormat = "#,##0"
        Me.txtSmBusAffLoans.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusAffLoans.Text = Nothing
        '
        'txtSmBusAffAmt
        '
        Me.txtSmBusAffAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusAffAmt.DistinctField = Nothing
        Me.txtSmBusAffAmt.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusAffAmt.Location = CType(resources.GetObject("txtSmBusAffAmt.Location"), System.Drawing.PointF)
        Me.txtSmBusAffAmt.Name = "txtSmBusAffAmt"
        Me.txtSmBusAffAmt.OutputFormat = "#,##0"
        Me.txtSmBusAffAmt.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusAffAmt.Text = Nothing
        '
        'txtSmBusNumGE1m
        '
        Me.txtSmBusNumGE1m.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusNumGE1m.DistinctField = Nothing
        Me.txtSmBusNumGE1m.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusNumGE1m.Location = CType(resources.GetObject("txtSmBusNumGE1m.Location"), System.Drawing.PointF)
        Me.txtSmBusNumGE1m.Name = "txtSmBusNumGE1m"
        Me.txtSmBusNumGE1m.OutputFormat = "#,##0"
        Me.txtSmBusNumGE1m.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusNumGE1m.Text = Nothing
        '
        'txtSmBusAmtGE1m
        '
        Me.txtSmBusAmtGE1m.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusAmtGE1m.DistinctField = Nothing
        Me.txtSmBusAmtGE1m.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusAmtGE1m.Location = CType(resources.GetObject("txtSmBusAmtGE1m.Location"), System.Drawing.PointF)
        Me.txtSmBusAmtGE1m.Name = "txtSmBusAmtGE1m"
        Me.txtSmBusAmtGE1m.OutputFormat = "#,##0"
        Me.txtSmBusAmtGE1m.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusAmtGE1m.Text = Nothing
        '
        'txtSmBusLE100k
        '
        Me.txtSmBusLE100k.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusLE100k.DistinctField = Nothing
        Me.txtSmBusLE100k.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusLE100k.Location = CType(resources.GetObject("txtSmBusLE100k.Location"), System.Drawing.PointF)
        Me.txtSmBusLE100k.Name = "txtSmBusLE100k"
        Me.txtSmBusLE100k.OutputFormat = "#,##0"
        Me.txtSmBusLE100k.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusLE100k.Text = Nothing
        '
        'txtSmBusAmtLE100K
        '
        Me.txtSmBusAmtLE100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusAmtLE100K.DistinctField = Nothing
        Me.txtSmBusAmtLE100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusAmtLE100K.Location = CType(resources.GetObject("txtSmBusAmtLE100K.Location"), System.Drawing.PointF)
        Me.txtSmBusAmtLE100K.Name = "txtSmBusAmtLE100K"
        Me.txtSmBusAmtLE100K.OutputFormat = "#,##0"
        Me.txtSmBusAmtLE100K.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusAmtLE100K.Text = Nothing
        '
        'txtSmBusGT250K
        '
        Me.txtSmBusGT250K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusGT250K.DistinctField = Nothing
        Me.txtSmBusGT250K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusGT250K.Location = CType(resources.GetObject("txtSmBusGT250K.Location"), System.Drawing.PointF)
        Me.txtSmBusGT250K.Name = "txtSmBusGT250K"
        Me.txtSmBusGT250K.OutputFormat = "#,##0"
        Me.txtSmBusGT250K.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusGT250K.Text = Nothing
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.HyperLink = Nothing
        Me.Label34.Location = CType(resources.GetObject("Label34.Location"), System.Drawing.PointF)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.SizeF(2.6875!, 0.1875!)
        Me.Label34.Text = "Small Business or Farm Loans > $100,000 to $250,000"
        '
        'txtSmBusAmtGT100K
        '
        Me.txtSmBusAmtGT100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusAmtGT100K.DistinctField = Nothing
        Me.txtSmBusAmtGT100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusAmtGT100K.Location = CType(resources.GetObject("txtSmBusAmtGT100K.Location"), System.Drawing.PointF)
        Me.txtSmBusAmtGT100K.Name = "txtSmBusAmtGT100K"
        Me.txtSmBusAmtGT100K.OutputFormat = "#,##0"
        Me.txtSmBusAmtGT100K.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusAmtGT100K.Text = Nothing
        '
        'txtSmBusGT100K
        '
        Me.txtSmBusGT100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusGT100K.DistinctField = Nothing
        Me.txtSmBusGT100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusGT100K.Location = CType(resources.GetObject("txtSmBusGT100K.Location"), System.Drawing.PointF)
        Me.txtSmBusGT100K.Name = "txtSmBusGT100K"
        Me.txtSmBusGT100K.OutputFormat = "#,##0"
        Me.txtSmBusGT100K.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusGT100K.Text = Nothing
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.HyperLink = Nothing
        Me.Label38.Location = CType(resources.GetObject("Label38.Location"), System.Drawing.PointF)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
        Me.Label38.Text = "Small Business or Farm Loans > $250,000"
        '
        'txtSmBusAmtGT250K
        '
        Me.txtSmBusAmtGT250K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmBusAmtGT250K.DistinctField = Nothing
        Me.txtSmBusAmtGT250K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmBusAmtGT250K.Location = CType(resources.GetObject("txtSmBusAmtGT250K.Location"), System.Drawing.PointF)
        Me.txtSmBusAmtGT250K.Name = "txtSmBusAmtGT250K"
        Me.txtSmBusAmtGT250K.OutputFormat = "#,##0"
        Me.txtSmBusAmtGT250K.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtSmBusAmtGT250K.Text = Nothing
        '
        'txtSmFarmNumTracts
        '
        Me.txtSmFarmNumTracts.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmNumTracts.DistinctField = Nothing
        Me.txtSmFarmNumTracts.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmNumTracts.Location = CType(resources.GetObject("txtSmFarmNumTracts.Location"), System.Drawing.PointF)
        Me.txtSmFarmNumTracts.Name = "txtSmFarmNumTracts"
        Me.txtSmFarmNumTracts.OutputFormat = "#,##0"
        Me.txtSmFarmNumTracts.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmNumTracts.Text = Nothing
        '
        'txtSmFarmNumLoans
        '
        Me.txtSmFarmNumLoans.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmNumLoans.DistinctField = Nothing
        Me.txtSmFarmNumLoans.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmNumLoans.Location = CType(resources.GetObject("txtSmFarmNumLoans.Location"), System.Drawing.PointF)
        Me.txtSmFarmNumLoans.Name = "txtSmFarmNumLoans"
        Me.txtSmFarmNumLoans.OutputFormat = "#,##0"
        Me.txtSmFarmNumLoans.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmNumLoans.Text = Nothing
        '
        'txtSmFarmAmount
        '
        Me.txtSmFarmAmount.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmAmount.DistinctField = Nothing
        Me.txtSmFarmAmount.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmAmount.Location = CType(resources.GetObject("txtSmFarmAmount.Location"), System.Drawing.PointF)
        Me.txtSmFarmAmount.Name = "txtSmFarmAmount"
        Me.txtSmFarmAmount.OutputFormat = "#,##0"
        Me.txtSmFarmAmount.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmAmount.Text = Nothing
        '
        'txtSmFarmAffLoans
        '
        Me.txtSmFarmAffLoans.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmAffLoans.DistinctField = Nothing
        Me.txtSmFarmAffLoans.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmAffLoans.Location = CType(resources.GetObject("txtSmFarmAffLoans.Location"), System.Drawing.PointF)
        Me.txtSmFarmAffLoans.Name = "txtSmFarmAffLoans"
        Me.txtSmFarmAffLoans.OutputFormat = "#,##0"
        Me.txtSmFarmAffLoans.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmAffLoans.Text = Nothing
        '
        'txtSmFarmAffAmt
        '
        Me.txtSmFarmAffAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmAffAmt.DistinctField = Nothing
        Me.txtSmFarmAffAmt.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmAffAmt.Location = CType(resources.GetObject("txtSmFarmAffAmt.Location"), System.Drawing.PointF)
        Me.txtSmFarmAffAmt.Name = "txtSmFarmAffAmt"
        Me.txtSmFarmAffAmt.OutputFormat = "#,##0"
        Me.txtSmFarmAffAmt.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmAffAmt.Text = Nothing
        '
        'txtSmFarmNumGE1m
        '
        Me.txtSmFarmNumGE1m.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmNumGE1m.DistinctField = Nothing
        Me.txtSmFarmNumGE1m.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmNumGE1m.Location = CType(resources.GetObject("txtSmFarmNumGE1m.Location"), System.Drawing.PointF)
        Me.txtSmFarmNumGE1m.Name = "txtSmFarmNumGE1m"
        Me.txtSmFarmNumGE1m.OutputFormat = "#,##0"
        Me.txtSmFarmNumGE1m.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmNumGE1m.Text = Nothing
        '
        'txtSmFarmAmtGE1m
        '
        Me.txtSmFarmAmtGE1m.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmAmtGE1m.DistinctField = Nothing
        Me.txtSmFarmAmtGE1m.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmAmtGE1m.Location = CType(resources.GetObject("txtSmFarmAmtGE1m.Location"), System.Drawing.PointF)
        Me.txtSmFarmAmtGE1m.Name = "txtSmFarmAmtGE1m"
        Me.txtSmFarmAmtGE1m.OutputFormat = "#,##0"
        Me.txtSmFarmAmtGE1m.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmAmtGE1m.Text = Nothing
        '
        'txtSmFarmLE100k
        '
        Me.txtSmFarmLE100k.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmLE100k.DistinctField = Nothing
        Me.txtSmFarmLE100k.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmLE100k.Location = CType(resources.GetObject("txtSmFarmLE100k.Location"), System.Drawing.PointF)
        Me.txtSmFarmLE100k.Name = "txtSmFarmLE100k"
        Me.txtSmFarmLE100k.OutputFormat = "#,##0"
        Me.txtSmFarmLE100k.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmLE100k.Text = Nothing
        '
        'txtSmFarmAmtLE100K
        '
        Me.txtSmFarmAmtLE100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmAmtLE100K.DistinctField = Nothing
        Me.txtSmFarmAmtLE100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmAmtLE100K.Location = CType(resources.GetObject("txtSmFarmAmtLE100K.Location"), System.Drawing.PointF)
        Me.txtSmFarmAmtLE100K.Name = "txtSmFarmAmtLE100K"
        Me.txtSmFarmAmtLE100K.OutputFormat = "#,##0"
        Me.txtSmFarmAmtLE100K.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmAmtLE100K.Text = Nothing
        '
        'txtSmFarmGT250K
        '
        Me.txtSmFarmGT250K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmGT250K.DistinctField = Nothing
        Me.txtSmFarmGT250K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmGT250K.Location = CType(resources.GetObject("txtSmFarmGT250K.Location"), System.Drawing.PointF)
        Me.txtSmFarmGT250K.Name = "txtSmFarmGT250K"
        Me.txtSmFarmGT250K.OutputFormat = "#,##0"
        Me.txtSmFarmGT250K.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmGT250K.Text = Nothing
        '
        'txtSmFarmAmtGT100K
        '
        Me.txtSmFarmAmtGT100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmAmtGT100K.DistinctField = Nothing
        Me.txtSmFarmAmtGT100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmAmtGT100K.Location = CType(resources.GetObject("txtSmFarmAmtGT100K.Location"), System.Drawing.PointF)
        Me.txtSmFarmAmtGT100K.Name = "txtSmFarmAmtGT100K"
        Me.txtSmFarmAmtGT100K.OutputFormat = "#,##0"
        Me.txtSmFarmAmtGT100K.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmAmtGT100K.Text = Nothing
        '
        'txtSmFarmGT100K
        '
        Me.txtSmFarmGT100K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmGT100K.DistinctField = Nothing
        Me.txtSmFarmGT100K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmGT100K.Location = CType(resources.GetObject("txtSmFarmGT100K.Location"), System.Drawing.PointF)
        Me.txtSmFarmGT100K.Name = "txtSmFarmGT100K"
        Me.txtSmFarmGT100K.OutputFormat = "#,##0"
        Me.txtSmFarmGT100K.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmGT100K.Text = Nothing
        '
        'txtSmFarmAmtGT250K
        '
        Me.txtSmFarmAmtGT250K.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtSmFarmAmtGT250K.DistinctField = Nothing
        Me.txtSmFarmAmtGT250K.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmFarmAmtGT250K.Location = CType(resources.GetObject("txtSmFarmAmtGT250K.Location"), System.Drawing.PointF)
        Me.txtSmFarmAmtGT250K.Name = "txtSmFarmAmtGT250K"
        Me.txtSmFarmAmtGT250K.OutputFormat = "#,##0"
        Me.txtSmFarmAmtGT250K.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtSmFarmAmtGT250K.Text = Nothing
        '
        'txtCommDevNumLoans
        '
        Me.txtCommDevNumLoans.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtCommDevNumLoans.DistinctField = Nothing
        Me.txtCommDevNumLoans.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommDevNumLoans.Location = CType(resources.GetObject("txtCommDevNumLoans.Location"), System.Drawing.PointF)
        Me.txtCommDevNumLoans.Name = "txtCommDevNumLoans"
        Me.txtCommDevNumLoans.OutputFormat = "#,##0"
        Me.txtCommDevNumLoans.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtCommDevNumLoans.Text = Nothing
        '
        'txtCommDevAmount
        '
        Me.txtCommDevAmount.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtCommDevAmount.DistinctField = Nothing
        Me.txtCommDevAmount.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommDevAmount.Location = CType(resources.GetObject("txtCommDevAmount.Location"), System.Drawing.PointF)
        Me.txtCommDevAmount.Name = "txtCommDevAmount"
        Me.txtCommDevAmount.OutputFormat = "#,##0"
        Me.txtCommDevAmount.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtCommDevAmount.Text = Nothing
        '
        'txtCommDevAffLoans
        '
        Me.txtCommDevAffLoans.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtCommDevAffLoans.DistinctField = Nothing
        Me.txtCommDevAffLoans.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommDevAffLoans.Location = CType(resources.GetObject("txtCommDevAffLoans.Location"), System.Drawing.PointF)
        Me.txtCommDevAffLoans.Name = "txtCommDevAffLoans"
        Me.txtCommDevAffLoans.OutputFormat = "#,##0"
        Me.txtCommDevAffLoans.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtCommDevAffLoans.Text = Nothing
        '
        'txtCommDevAffAmt
        '
        Me.txtCommDevAffAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtCommDevAffAmt.DistinctField = Nothing
        Me.txtCommDevAffAmt.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommDevAffAmt.Location = CType(resources.GetObject("txtCommDevAffAmt.Location"), System.Drawing.PointF)
        Me.txtCommDevAffAmt.Name = "txtCommDevAffAmt"
        Me.txtCommDevAffAmt.OutputFormat = "#,##0"
        Me.txtCommDevAffAmt.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtCommDevAffAmt.Text = Nothing
        '
        'txtConsortNumLoans
        '
        Me.txtConsortNumLoans.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtConsortNumLoans.DistinctField = Nothing
        Me.txtConsortNumLoans.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsortNumLoans.Location = CType(resources.GetObject("txtConsortNumLoans.Location"), System.Drawing.PointF)
        Me.txtConsortNumLoans.Name = "txtConsortNumLoans"
        Me.txtConsortNumLoans.OutputFormat = "#,##0"
        Me.txtConsortNumLoans.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtConsortNumLoans.Text = Nothing
        '
        'txtConsortAmount
        '
        Me.txtConsortAmount.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtConsortAmount.DistinctField = Nothing
        Me.txtConsortAmount.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsortAmount.Location = CType(resources.GetObject("txtConsortAmount.Location"), System.Drawing.PointF)
        Me.txtConsortAmount.Name = "txtConsortAmount"
        Me.txtConsortAmount.OutputFormat = "#,##0"
        Me.txtConsortAmount.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtConsortAmount.Text = Nothing
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.HyperLink = Nothing
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.PointF)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label16.Text = "Number"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.HyperLink = Nothing
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.PointF)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.Label17.Text = "Total Loan Amount (000s)"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.HyperLink = Nothing
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.PointF)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label18.Text = "Number"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.HyperLink = Nothing
        Me.Label19.Location = CType(resources.GetObject("Label19.Location"), System.Drawing.PointF)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.Label19.Text = "Total Loan Amount (000s)"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.HyperLink = Nothing
        Me.Label20.Location = CType(resources.GetObject("Label20.Location"), System.Drawing.PointF)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label20.Text = "Number"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.HyperLink = Nothing
        Me.Label21.Location = CType(resources.GetObject("Label21.Location"), System.Drawing.PointF)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.Label21.Text = "Total Loan Amount (000s)"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Line2, Me.Line3})
        Me.GroupHeader1.Height = 0.3541667!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label6.Text = "Small Business Loans"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label7.Text = "Small Farm Loans"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(1.0!, 0.3125!)
        Me.Label8.Text = "Community Development Loans"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.9375!, 0.3125!)
        Me.Label9.Text = "Consortium/ Third Pary Loans"
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 4.9375!
        Me.Line2.X2 = 5.9375!
        Me.Line2.Y1 = 0.3229167!
        Me.Line2.Y2 = 0.3229167!
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 6.0!
        Me.Line3.X2 = 6.927083!
        Me.Line3.Y1 = 0.3229167!
        Me.Line3.Y2 = 0.3229167!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line4, Me.lblNoSmBus, Me.lblNoSmFarm, Me.lblNoCommDev, Me.lblNoConsortium, Me.Label10, Me.Label15, Me.Label11})
        Me.GroupFooter1.Height = 1.729167!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Line4
        '
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 0.0625!
        Me.Line4.X2 = 6.958333!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.0!
        '
        'lblNoSmBus
        '
        Me.lblNoSmBus.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoSmBus.HyperLink = Nothing
        Me.lblNoSmBus.Location = CType(resources.GetObject("lblNoSmBus.Location"), System.Drawing.PointF)
        Me.lblNoSmBus.Name = "lblNoSmBus"
        Me.lblNoSmBus.Size = New System.Drawing.SizeF(5.875!, 0.1875!)
        Me.lblNoSmBus.Text = "There are no loan records for loan type Small Business."
        '
        'lblNoSmFarm
        '
        Me.lblNoSmFarm.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoSmFarm.HyperLink = Nothing
        Me.lblNoSmFarm.Location = CType(resources.GetObject("lblNoSmFarm.Location"), System.Drawing.PointF)
        Me.lblNoSmFarm.Name = "lblNoSmFarm"
        Me.lblNoSmFarm.Size = New System.Drawing.SizeF(5.875!, 0.1875!)
        Me.lblNoSmFarm.Text = "There are no loan records for loan type Small Farm"
        '
        'lblNoCommDev
        '
        Me.lblNoCommDev.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoCommDev.HyperLink = Nothing
        Me.lblNoCommDev.Location = CType(resources.GetObject("lblNoCommDev.Location"), System.Drawing.PointF)
        Me.lblNoCommDev.Name = "lblNoCommDev"
        Me.lblNoCommDev.Size = New System.Drawing.SizeF(5.875!, 0.1875!)
        Me.lblNoCommDev.Text = "There are no loan records for loan type Community Development Composite"
        '
        'lblNoConsortium
        '
        Me.lblNoConsortium.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoConsortium.HyperLink = Nothing
        Me.lblNoConsortium.Location = CType(resources.GetObject("lblNoConsortium.Location"), System.Drawing.PointF)
        Me.lblNoConsortium.Name = "lblNoConsortium"
        Me.lblNoConsortium.Size = New System.Drawing.SizeF(5.875!, 0.1875!)
        Me.lblNoConsortium.Text = "There are no loan records for loan type Consortium/Third Party Composite"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.Label10.Text = "Warning:"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(2.5625!, 0.1875!)
        Me.Label15.Text = "*** End of Institution Register Summary Report"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(4.5!, 0.1875!)
        Me.Label11.Text = "This report excludes all loan records with errors or records that are incomplete." &
    ""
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
        'rptIRS
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.010417!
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblContactName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblContactPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblContactFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusNumTracts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusNumLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusAffLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusAffAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusNumGE1m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusAmtGE1m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusLE100k, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusAmtLE100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusGT250K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusAmtGT100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusGT100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmBusAmtGT250K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmNumTracts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmNumLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmAffLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmAffAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmNumGE1m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmAmtGE1m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmLE100k, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmAmtLE100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmGT250K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmAmtGT100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmGT100K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmFarmAmtGT250K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommDevNumLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommDevAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommDevAffLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommDevAffAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsortNumLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsortAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNoSmBus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNoSmFarm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNoCommDev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNoConsortium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()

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
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblContactName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblContactPhone As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblContactFax As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lblNoSmBus As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblNoSmFarm As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblNoCommDev As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblNoConsortium As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtSmBusNumTracts As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmBusNumLoans As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmBusAmount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmBusAffLoans As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmBusAffAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmBusNumGE1m As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmBusAmtGE1m As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmBusLE100k As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmBusAmtLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmBusGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtSmBusAmtGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmBusGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtSmBusAmtGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmNumTracts As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmNumLoans As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmAmount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmAffLoans As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmAffAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmNumGE1m As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmAmtGE1m As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmLE100k As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmAmtLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmAmtGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSmFarmAmtGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCommDevNumLoans As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCommDevAmount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCommDevAffLoans As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCommDevAffAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtConsortNumLoans As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtConsortAmount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
End Class
