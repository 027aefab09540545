<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptCompSubListing
    Inherits GrapeCity.ActiveReports.SectionReport

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptCompSubListing))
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
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblContactName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblContactPhone = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblContactFax = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAff = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAffNumLoans = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAffAmt = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.affLine = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAffOrigNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAffOrigAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAffPurchNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAffPurchAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAffNumTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAffAmtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.txtNoRecords = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAffNumLoans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAffAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffOrigNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffOrigAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffPurchNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffPurchAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffNumTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffAmtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.ReportInfo1, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.lblYear, Me.lblAgency, Me.lblRID, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.lblContactName, Me.lblContactPhone, Me.lblContactFax, Me.Line1})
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
        Me.lblYear.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblYear.Text = ""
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
        'lblRID
        '
        Me.lblRID.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblRID.HyperLink = Nothing
        Me.lblRID.Location = CType(resources.GetObject("lblRID.Location"), System.Drawing.PointF)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblRID.Text = ""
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
        Me.lblContactName.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblContactName.Text = "Label6"
        '
        'lblContactPhone
        '
        Me.lblContactPhone.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactPhone.HyperLink = Nothing
        Me.lblContactPhone.Location = CType(resources.GetObject("lblContactPhone.Location"), System.Drawing.PointF)
        Me.lblContactPhone.Name = "lblContactPhone"
        Me.lblContactPhone.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblContactPhone.Text = "Label7"
        '
        'lblContactFax
        '
        Me.lblContactFax.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactFax.HyperLink = Nothing
        Me.lblContactFax.Location = CType(resources.GetObject("lblContactFax.Location"), System.Drawing.PointF)
        Me.lblContactFax.Name = "lblContactFax"
        Me.lblContactFax.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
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
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.lblAff, Me.Label5, Me.lblAffNumLoans, Me.Label7, Me.lblAffAmt, Me.Label9, Me.Label10, Me.Label11, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.affLine, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.txtAffOrigNum, Me.txtAffOrigAmt, Me.txtAffPurchNum, Me.txtAffPurchAmt, Me.txtAffNumTotal, Me.txtAffAmtTotal})
        Me.Detail1.Height = 2.0!
        Me.Detail1.Name = "Detail1"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label2.Text = "INSTITUTION"
        '
        'lblAff
        '
        Me.lblAff.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblAff.HyperLink = Nothing
        Me.lblAff.Location = CType(resources.GetObject("lblAff.Location"), System.Drawing.PointF)
        Me.lblAff.Name = "lblAff"
        Me.lblAff.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblAff.Text = "AFFILIATE"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label5.Text = "Number of Loans"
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
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(1.25!, 0.1875!)
        Me.Label7.Text = "Dollar Amount (in 000s)"
        '
        'lblAffAmt
        '
        Me.lblAffAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAffAmt.HyperLink = Nothing
        Me.lblAffAmt.Location = CType(resources.GetObject("lblAffAmt.Location"), System.Drawing.PointF)
        Me.lblAffAmt.Name = "lblAffAmt"
        Me.lblAffAmt.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.lblAffAmt.Text = "Dollar Amount (in 000s)"
        '
        'Label9
        '
        Me.Label9.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label9.Text = "ORIGINATED"
        '
        'Label10
        '
        Me.Label10.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label10.Text = "PURCHASED"
        '
        'Label11
        '
        Me.Label11.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label11.Text = "TOTAL"
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.4375!
        Me.Line2.X2 = 1.4375!
        Me.Line2.Y1 = 0.3333333!
        Me.Line2.Y2 = 0.3333333!
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 2.510417!
        Me.Line3.X2 = 3.510417!
        Me.Line3.Y1 = 0.3333333!
        Me.Line3.Y2 = 0.3333333!
        '
        'Line4
        '
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 3.927083!
        Me.Line4.X2 = 4.927083!
        Me.Line4.Y1 = 0.3333333!
        Me.Line4.Y2 = 0.3333333!
        '
        'Line5
        '
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 5.385417!
        Me.Line5.X2 = 6.385417!
        Me.Line5.Y1 = 0.3333333!
        Me.Line5.Y2 = 0.3333333!
        '
        'affLine
        '
        Me.affLine.LineWeight = 1.0!
        Me.affLine.Name = "affLine"
        Me.affLine.X1 = 0.4270833!
        Me.affLine.X2 = 1.427083!
        Me.affLine.Y1 = 1.083333!
        Me.affLine.Y2 = 1.083333!
        '
        'TextBox1
        '
        Me.TextBox1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.TextBox1.DataField = "OrigCnt"
        Me.TextBox1.DistinctField = Nothing
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox1.Location = CType(resources.GetObject("TextBox1.Location"), System.Drawing.PointF)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = "#,##0"
        Me.TextBox1.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.TextBox1.Text = "0"
        '
        'TextBox2
        '
        Me.TextBox2.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.TextBox2.DataField = "OrigAmt"
        Me.TextBox2.DistinctField = Nothing
        Me.TextBox2.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox2.Location = CType(resources.GetObject("TextBox2.Location"), System.Drawing.PointF)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.OutputFormat = "$#,##0"
        Me.TextBox2.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.TextBox2.Text = "0"
        '
        'TextBox3
        '
        Me.TextBox3.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.TextBox3.DataField = "PurcCnt"
        Me.TextBox3.DistinctField = Nothing
        Me.TextBox3.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox3.Location = CType(resources.GetObject("TextBox3.Location"), System.Drawing.PointF)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.OutputFormat = "#,##0"
        Me.TextBox3.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.TextBox3.Text = "0"
        '
        'TextBox4
        '
        Me.TextBox4.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.TextBox4.DataField = "PurcAmt"
        Me.TextBox4.DistinctField = Nothing
        Me.TextBox4.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox4.Location = CType(resources.GetObject("TextBox4.Location"), System.Drawing.PointF)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = "$#,##0"
        Me.TextBox4.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.TextBox4.Text = "0"
        '
        'TextBox5
        '
        Me.TextBox5.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.TextBox5.DataField = "LoanCnt"
        Me.TextBox5.DistinctField = Nothing
        Me.TextBox5.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox5.Location = CType(resources.GetObject("TextBox5.Location"), System.Drawing.PointF)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = "#,##0"
        Me.TextBox5.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.TextBox5.Text = "0"
        '
        'TextBox6
        '
        Me.TextBox6.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.TextBox6.DataField = "LoanAmt"
        Me.TextBox6.DistinctField = Nothing
        Me.TextBox6.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.TextBox6.Location = CType(resources.GetObject("TextBox6.Location"), System.Drawing.PointF)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = "$#,##0"
        Me.TextBox6.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.TextBox6.Text = "0"
        '
        'txtAffOrigNum
        '
        Me.txtAffOrigNum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffOrigNum.DataField = "AffOrigCnt"
        Me.txtAffOrigNum.DistinctField = Nothing
        Me.txtAffOrigNum.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffOrigNum.Location = CType(resources.GetObject("txtAffOrigNum.Location"), System.Drawing.PointF)
        Me.txtAffOrigNum.Name = "txtAffOrigNum"
        Me.txtAffOrigNum.OutputFormat = "#,##0"
        Me.txtAffOrigNum.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffOrigNum.Text = "0"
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
        'txtAffPurchNum
        '
        Me.txtAffPurchNum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffPurchNum.DataField = "AffPurcCnt"
        Me.txtAffPurchNum.DistinctField = Nothing
        Me.txtAffPurchNum.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffPurchNum.Location = CType(resources.GetObject("txtAffPurchNum.Location"), System.Drawing.PointF)
        Me.txtAffPurchNum.Name = "txtAffPurchNum"
        Me.txtAffPurchNum.OutputFormat = "#,##0"
        Me.txtAffPurchNum.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffPurchNum.Text = "0"
        '
        'txtAffPurchAmt
        '
        Me.txtAffPurchAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffPurchAmt.DataField = "AffPurcAmt"
        Me.txtAffPurchAmt.DistinctField = Nothing
        Me.txtAffPurchAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffPurchAmt.Location = CType(resources.GetObject("txtAffPurchAmt.Location"), System.Drawing.PointF)
        Me.txtAffPurchAmt.Name = "txtAffPurchAmt"
        Me.txtAffPurchAmt.OutputFormat = "$#,##0"
        Me.txtAffPurchAmt.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffPurchAmt.Text = "0"
        '
        'txtAffNumTotal
        '
        Me.txtAffNumTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffNumTotal.DataField = "AffLoanCnt"
        Me.txtAffNumTotal.DistinctField = Nothing
        Me.txtAffNumTotal.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffNumTotal.Location = CType(resources.GetObject("txtAffNumTotal.Location"), System.Drawing.PointF)
        Me.txtAffNumTotal.Name = "txtAffNumTotal"
        Me.txtAffNumTotal.OutputFormat = "#,##0"
        Me.txtAffNumTotal.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffNumTotal.Text = "0"
        '
        'txtAffAmtTotal
        '
        Me.txtAffAmtTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.txtAffAmtTotal.DataField = "AffLoanAmt"
        Me.txtAffAmtTotal.DistinctField = Nothing
        Me.txtAffAmtTotal.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtAffAmtTotal.Location = CType(resources.GetObject("txtAffAmtTotal.Location"), System.Drawing.PointF)
        Me.txtAffAmtTotal.Name = "txtAffAmtTotal"
        Me.txtAffAmtTotal.OutputFormat = "$#,##0"
        Me.txtAffAmtTotal.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAffAmtTotal.Text = "0"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtNoRecords})
        Me.GroupHeader1.Height = 0.2666667!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'txtNoRecords
        '
        Me.txtNoRecords.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoRecords.HyperLink = Nothing
        Me.txtNoRecords.Location = CType(resources.GetObject("txtNoRecords.Location"), System.Drawing.PointF)
        Me.txtNoRecords.Name = "txtNoRecords"
        Me.txtNoRecords.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtNoRecords.Text = "There are no records for loan type"
        Me.txtNoRecords.Visible = False
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label18})
        Me.GroupFooter1.Height = 0.2916667!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.HyperLink = Nothing
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.PointF)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.SizeF(3.3125!, 0.1875!)
        Me.Label18.Text = "*** End of Submission Listing Report"
        '
        'rptCompSubListing
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.510417!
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAffNumLoans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAffAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffOrigNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffOrigAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffPurchNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffPurchAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffNumTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffAmtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoRecords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()

End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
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
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAff As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAffNumLoans As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAffAmt As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents affLine As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffOrigNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffOrigAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffPurchNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffPurchAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffNumTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffAmtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Public WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents txtNoRecords As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
