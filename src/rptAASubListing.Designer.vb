<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptAASubListing
    Inherits GrapeCity.ActiveReports.SectionReport

    'ActiveReport overrides dispose to clean up the component list.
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
    private sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptAASubListing))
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
        Me.txtAANumber = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtMilitaryFlag = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lblGeoTotal = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.SubReport1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.PageBreak1 = New GrapeCity.ActiveReports.SectionReportModel.PageBreak()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.lblTotal = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblWarning = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblEOF = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblDate,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblTime,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblHeader,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ReportInfo1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblAddress,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblCityStateZip,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblYear,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblAgency,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblRID,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label12,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label13,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label14,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label15,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label16,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label17,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblContactName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblContactPhone,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblContactFax,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAANumber,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtMilitaryFlag,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label8,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label10,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label11,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblGeoTotal,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblTotal,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblWarning,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblEOF,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.ReportInfo1, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.lblYear, Me.lblAgency, Me.lblRID, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.lblContactName, Me.lblContactPhone, Me.lblContactFax, Me.Line1})
        Me.PageHeader1.Height = 1.59375!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"),System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.Label1.Text = "Date:"
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"),System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblDate.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"),System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.Label3.Text = "Time:"
        '
        'lblTime
        '
        Me.lblTime.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblTime.HyperLink = Nothing
        Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"),System.Drawing.PointF)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblTime.Text = ""
        '
        'lblHeader
        '
        Me.lblHeader.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblHeader.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.lblHeader.HyperLink = Nothing
        Me.lblHeader.Location = CType(resources.GetObject("lblHeader.Location"),System.Drawing.PointF)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.SizeF(3.0!, 0.8125!)
        Me.lblHeader.Text = ""
        '
        'ReportInfo1
        '
        Me.ReportInfo1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.ReportInfo1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.ReportInfo1.FormatString = "Page {PageNumber} of  {PageCount}"
        Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"),System.Drawing.PointF)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.ReportInfo1.WrapMode = GrapeCity.ActiveReports.Document.Section.WrapMode.WordWrap
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblName.HyperLink = Nothing
        Me.lblName.Location = CType(resources.GetObject("lblName.Location"),System.Drawing.PointF)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.lblName.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAddress.HyperLink = Nothing
        Me.lblAddress.Location = CType(resources.GetObject("lblAddress.Location"),System.Drawing.PointF)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.lblAddress.Text = ""
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblCityStateZip.HyperLink = Nothing
        Me.lblCityStateZip.Location = CType(resources.GetObject("lblCityStateZip.Location"),System.Drawing.PointF)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.lblCityStateZip.Text = ""
        '
        'lblYear
        '
        Me.lblYear.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblYear.HyperLink = Nothing
        Me.lblYear.Location = CType(resources.GetObject("lblYear.Location"),System.Drawing.PointF)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblYear.Text = ""
        '
        'lblAgency
        '
        Me.lblAgency.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAgency.HyperLink = Nothing
        Me.lblAgency.Location = CType(resources.GetObject("lblAgency.Location"),System.Drawing.PointF)
        Me.lblAgency.Name = "lblAgency"
        Me.lblAgency.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblAgency.Text = ""
        '
        'lblRID
        '
        Me.lblRID.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblRID.HyperLink = Nothing
        Me.lblRID.Location = CType(resources.GetObject("lblRID.Location"),System.Drawing.PointF)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblRID.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"),System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label12.Text = "Respondent ID:"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"),System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label13.Text = "Agency:"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"),System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label14.Text = "Activity Year:"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"),System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label15.Text = "Contact:"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label16.HyperLink = Nothing
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"),System.Drawing.PointF)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label16.Text = "Phone:"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label17.HyperLink = Nothing
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"),System.Drawing.PointF)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label17.Text = "Fax:"
        '
        'lblContactName
        '
        Me.lblContactName.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblContactName.HyperLink = Nothing
        Me.lblContactName.Location = CType(resources.GetObject("lblContactName.Location"),System.Drawing.PointF)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.SizeF(1.4375!, 0.1875!)
        Me.lblContactName.Text = "Label6"
        '
        'lblContactPhone
        '
        Me.lblContactPhone.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblContactPhone.HyperLink = Nothing
        Me.lblContactPhone.Location = CType(resources.GetObject("lblContactPhone.Location"),System.Drawing.PointF)
        Me.lblContactPhone.Name = "lblContactPhone"
        Me.lblContactPhone.Size = New System.Drawing.SizeF(1.4375!, 0.1875!)
        Me.lblContactPhone.Text = "Label7"
        '
        'lblContactFax
        '
        Me.lblContactFax.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblContactFax.HyperLink = Nothing
        Me.lblContactFax.Location = CType(resources.GetObject("lblContactFax.Location"),System.Drawing.PointF)
        Me.lblContactFax.Name = "lblContactFax"
        Me.lblContactFax.Size = New System.Drawing.SizeF(1.4375!, 0.1875!)
        Me.lblContactFax.Text = "Label8"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0833334!
        Me.Line1.X2 = 6.979167!
        Me.Line1.Y1 = 1.5!
        Me.Line1.Y2 = 1.5!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.txtAANumber, Me.Label5, Me.txtMilitaryFlag, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.lblGeoTotal, Me.SubReport1, Me.PageBreak1})
        Me.Detail1.Height = 1.375!
        Me.Detail1.Name = "Detail1"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"),System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(1.3125!, 0.1875!)
        Me.Label2.Text = "Assessment Area Number:"
        '
        'txtAANumber
        '
        Me.txtAANumber.DataField = "AsmtNumber"
        Me.txtAANumber.DistinctField = Nothing
        Me.txtAANumber.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtAANumber.Location = CType(resources.GetObject("txtAANumber.Location"),System.Drawing.PointF)
        Me.txtAANumber.Name = "txtAANumber"
        Me.txtAANumber.OutputFormat = Nothing
        Me.txtAANumber.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.txtAANumber.Text = "0000"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"),System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.Label5.Text = "Military?"
        '
        'txtMilitaryFlag
        '
        Me.txtMilitaryFlag.DataField = "MilitaryCode"
        Me.txtMilitaryFlag.DistinctField = Nothing
        Me.txtMilitaryFlag.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtMilitaryFlag.Location = CType(resources.GetObject("txtMilitaryFlag.Location"),System.Drawing.PointF)
        Me.txtMilitaryFlag.Name = "txtMilitaryFlag"
        Me.txtMilitaryFlag.OutputFormat = Nothing
        Me.txtMilitaryFlag.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.txtMilitaryFlag.Text = "No"
        '
        'Label6
        '
        Me.Label6.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"),System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.4375!, 0.3125!)
        Me.Label6.Text = "Row Number"
        '
        'Label7
        '
        Me.Label7.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"),System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.5625!, 0.3125!)
        Me.Label7.Text = "Include (+) Exclude (-)"
        '
        'Label8
        '
        Me.Label8.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"),System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label8.Text = "MSA/MD"
        '
        'Label9
        '
        Me.Label9.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"),System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.Label9.Text = "State"
        '
        'Label10
        '
        Me.Label10.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"),System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.Label10.Text = "County"
        '
        'Label11
        '
        Me.Label11.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"),System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.Label11.Text = "Tract"
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 1.114583!
        Me.Line2.X2 = 1.604166!
        Me.Line2.Y1 = 0.6458333!
        Me.Line2.Y2 = 0.6458333!
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 1.947916!
        Me.Line3.X2 = 2.5!
        Me.Line3.Y1 = 0.6458333!
        Me.Line3.Y2 = 0.6458333!
        '
        'Line4
        '
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 2.802083!
        Me.Line4.X2 = 3.354166!
        Me.Line4.Y1 = 0.6458333!
        Me.Line4.Y2 = 0.6458333!
        '
        'Line5
        '
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 3.614583!
        Me.Line5.X2 = 4.0!
        Me.Line5.Y1 = 0.6458333!
        Me.Line5.Y2 = 0.6458333!
        '
        'Line6
        '
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 4.25!
        Me.Line6.X2 = 4.729167!
        Me.Line6.Y1 = 0.6458333!
        Me.Line6.Y2 = 0.6458333!
        '
        'Line7
        '
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.X1 = 4.958333!
        Me.Line7.X2 = 5.395833!
        Me.Line7.Y1 = 0.6458333!
        Me.Line7.Y2 = 0.6458333!
        '
        'Line8
        '
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.X1 = 0.07291666!
        Me.Line8.X2 = 6.958333!
        Me.Line8.Y1 = 1.229167!
        Me.Line8.Y2 = 1.229167!
        '
        'lblGeoTotal
        '
        Me.lblGeoTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblGeoTotal.HyperLink = Nothing
        Me.lblGeoTotal.Location = CType(resources.GetObject("lblGeoTotal.Location"),System.Drawing.PointF)
        Me.lblGeoTotal.Name = "lblGeoTotal"
        Me.lblGeoTotal.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
        Me.lblGeoTotal.Text = ""
        '
        'SubReport1
        '
        Me.SubReport1.CloseBorder = false
        Me.SubReport1.Location = CType(resources.GetObject("SubReport1.Location"),System.Drawing.PointF)
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Report = Nothing
        Me.SubReport1.ReportName = "SubReport1"
        Me.SubReport1.Size = New System.Drawing.SizeF(4.3125!, 0.25!)
        '
        'PageBreak1
        '
        Me.PageBreak1.Location = CType(resources.GetObject("PageBreak1.Location"),System.Drawing.PointF)
        Me.PageBreak1.Name = "PageBreak1"
        Me.PageBreak1.Size = New System.Drawing.SizeF(6.89!, 0.06!)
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
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblTotal, Me.lblWarning, Me.lblEOF})
        Me.GroupFooter1.Height = 0.7187501!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTotal.HyperLink = Nothing
        Me.lblTotal.Location = CType(resources.GetObject("lblTotal.Location"),System.Drawing.PointF)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
        Me.lblTotal.Text = "Total Assessment Area Count:"
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblWarning.HyperLink = Nothing
        Me.lblWarning.Location = CType(resources.GetObject("lblWarning.Location"),System.Drawing.PointF)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.SizeF(5.875!, 0.1875!)
        Me.lblWarning.Text = "This report does not contain information from assessment areas that are either in"& _ 
            "complete or contain errors."
        '
        'lblEOF
        '
        Me.lblEOF.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblEOF.HyperLink = Nothing
        Me.lblEOF.Location = CType(resources.GetObject("lblEOF.Location"),System.Drawing.PointF)
        Me.lblEOF.Name = "lblEOF"
        Me.lblEOF.Size = New System.Drawing.SizeF(3.8125!, 0.1875!)
        Me.lblEOF.Text = "*** End of Submission Listing Report"
        '
        'rptAASubListing
        '
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.010417!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblDate,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblTime,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblHeader,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ReportInfo1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblAddress,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblCityStateZip,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblYear,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblAgency,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblRID,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label12,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label13,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label14,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label15,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label16,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label17,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblContactName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblContactPhone,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblContactFax,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAANumber,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtMilitaryFlag,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label10,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label11,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblGeoTotal,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblTotal,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblWarning,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblEOF,System.ComponentModel.ISupportInitialize).EndInit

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
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents lblTotal As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblWarning As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblEOF As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAANumber As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtMilitaryFlag As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lblGeoTotal As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents SubReport1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Friend WithEvents PageBreak1 As GrapeCity.ActiveReports.SectionReportModel.PageBreak
    Public WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
End Class
