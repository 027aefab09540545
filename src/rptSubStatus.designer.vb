Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
#Disable Warning IDE1006 ' Naming Styles

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptSubStatus : Inherits GrapeCity.ActiveReports.SectionReport
  Private components As System.ComponentModel.IContainer

  Protected Overloads Overrides Sub Dispose(disposing As Boolean)
    If disposing AndAlso (components IsNot Nothing) Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

#Region "ActiveReports Designer generated code"
  <System.Diagnostics.DebuggerStepThrough>
  Private Sub InitializeComponent()
    Dim resources = New System.ComponentModel.ComponentResourceManager(GetType(rptSubStatus))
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
    Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
    Me.txtName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.txtIncomplete = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
    Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
    Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
    Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.txtTotalIncomp = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.txtTotalErrors = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.txtTotalComp = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.txtTotalExported = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.txtGrandTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
    Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
    CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtIncomplete, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalIncomp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalErrors, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalComp, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalExported, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader1
    '
    Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.ReportInfo1, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.lblYear, Me.lblAgency, Me.lblRID, Me.Label12, Me.Label13, Me.Label14, Me.Line1})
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
    Me.lblHeader.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
    Me.lblHeader.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lblHeader.HyperLink = Nothing
    Me.lblHeader.Location = CType(resources.GetObject("lblHeader.Location"), System.Drawing.PointF)
    Me.lblHeader.Name = "lblHeader"
    Me.lblHeader.Size = New System.Drawing.SizeF(3.0!, 0.8125!)
    Me.lblHeader.Text = ""
    '
    'ReportInfo1
    '
    Me.ReportInfo1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.ReportInfo1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
    Me.ReportInfo1.FormatString = "Page {PageNumber} of  {PageCount}"
    Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
    Me.ReportInfo1.Name = "ReportInfo1"
    Me.ReportInfo1.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
    Me.ReportInfo1.WrapMode = GrapeCity.ActiveReports.Document.Section.WrapMode.NoWrap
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
    Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtName, Me.txtIncomplete, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4})
    Me.Detail1.Height = 0.2083333!
    Me.Detail1.Name = "Detail1"
    '
    'txtName
    '
    Me.txtName.DataField = "LoanType"
    Me.txtName.DistinctField = Nothing
    Me.txtName.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtName.Location = CType(resources.GetObject("txtName.Location"), System.Drawing.PointF)
    Me.txtName.Name = "txtName"
    Me.txtName.OutputFormat = Nothing
    Me.txtName.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
    Me.txtName.Text = Nothing
    '
    'txtIncomplete
    '
    Me.txtIncomplete.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.txtIncomplete.DataField = "Incomplete"
    Me.txtIncomplete.DistinctField = Nothing
    Me.txtIncomplete.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtIncomplete.Location = CType(resources.GetObject("txtIncomplete.Location"), System.Drawing.PointF)
    Me.txtIncomplete.Name = "txtIncomplete"
    Me.txtIncomplete.OutputFormat = Nothing
    Me.txtIncomplete.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.txtIncomplete.Text = Nothing
    '
    'TextBox1
    '
    Me.TextBox1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.TextBox1.DataField = "Errors"
    Me.TextBox1.DistinctField = Nothing
    Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox1.Location = CType(resources.GetObject("TextBox1.Location"), System.Drawing.PointF)
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.OutputFormat = Nothing
    Me.TextBox1.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.TextBox1.Text = Nothing
    '
    'TextBox2
    '
    Me.TextBox2.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.TextBox2.DataField = "Complete"
    Me.TextBox2.DistinctField = Nothing
    Me.TextBox2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox2.Location = CType(resources.GetObject("TextBox2.Location"), System.Drawing.PointF)
    Me.TextBox2.Name = "TextBox2"
    Me.TextBox2.OutputFormat = Nothing
    Me.TextBox2.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.TextBox2.Text = Nothing
    '
    'TextBox3
    '
    Me.TextBox3.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.TextBox3.DataField = "Exported"
    Me.TextBox3.DistinctField = Nothing
    Me.TextBox3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox3.Location = CType(resources.GetObject("TextBox3.Location"), System.Drawing.PointF)
    Me.TextBox3.Name = "TextBox3"
    Me.TextBox3.OutputFormat = Nothing
    Me.TextBox3.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.TextBox3.Text = Nothing
    '
    'TextBox4
    '
    Me.TextBox4.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.TextBox4.DataField = "Total"
    Me.TextBox4.DistinctField = Nothing
    Me.TextBox4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox4.Location = CType(resources.GetObject("TextBox4.Location"), System.Drawing.PointF)
    Me.TextBox4.Name = "TextBox4"
    Me.TextBox4.OutputFormat = Nothing
    Me.TextBox4.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.TextBox4.Text = Nothing
    '
    'PageFooter1
    '
    Me.PageFooter1.Height = 0.25!
    Me.PageFooter1.Name = "PageFooter1"
    '
    'GroupHeader1
    '
    Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label21, Me.Line2, Me.Label22, Me.Line3, Me.Label23, Me.Line4, Me.Label24, Me.Line5, Me.Label25, Me.Line6})
    Me.GroupHeader1.Height = 0.3020834!
    Me.GroupHeader1.Name = "GroupHeader1"
    '
    'Label21
    '
    Me.Label21.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.Label21.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label21.HyperLink = Nothing
    Me.Label21.Location = CType(resources.GetObject("Label21.Location"), System.Drawing.PointF)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.Label21.Text = "Error(s)"
    '
    'Line2
    '
    Me.Line2.LineWeight = 1.0!
    Me.Line2.Name = "Line2"
    Me.Line2.X1 = 3.677083!
    Me.Line2.X2 = 4.4375!
    Me.Line2.Y1 = 0.28125!
    Me.Line2.Y2 = 0.28125!
    '
    'Label22
    '
    Me.Label22.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.Label22.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label22.HyperLink = Nothing
    Me.Label22.Location = CType(resources.GetObject("Label22.Location"), System.Drawing.PointF)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.Label22.Text = "Complete"
    '
    'Line3
    '
    Me.Line3.LineWeight = 1.0!
    Me.Line3.Name = "Line3"
    Me.Line3.X1 = 4.5!
    Me.Line3.X2 = 5.25!
    Me.Line3.Y1 = 0.28125!
    Me.Line3.Y2 = 0.28125!
    '
    'Label23
    '
    Me.Label23.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.Label23.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label23.HyperLink = Nothing
    Me.Label23.Location = CType(resources.GetObject("Label23.Location"), System.Drawing.PointF)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.Label23.Text = "Exported"
    '
    'Line4
    '
    Me.Line4.LineWeight = 1.0!
    Me.Line4.Name = "Line4"
    Me.Line4.X1 = 5.302083!
    Me.Line4.X2 = 6.072917!
    Me.Line4.Y1 = 0.28125!
    Me.Line4.Y2 = 0.28125!
    '
    'Label24
    '
    Me.Label24.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.Label24.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label24.HyperLink = Nothing
    Me.Label24.Location = CType(resources.GetObject("Label24.Location"), System.Drawing.PointF)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.Label24.Text = "Total"
    '
    'Line5
    '
    Me.Line5.LineWeight = 1.0!
    Me.Line5.Name = "Line5"
    Me.Line5.X1 = 6.114583!
    Me.Line5.X2 = 6.895833!
    Me.Line5.Y1 = 0.28125!
    Me.Line5.Y2 = 0.28125!
    '
    'Label25
    '
    Me.Label25.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.Label25.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label25.HyperLink = Nothing
    Me.Label25.Location = CType(resources.GetObject("Label25.Location"), System.Drawing.PointF)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.Label25.Text = "Incomplete"
    '
    'Line6
    '
    Me.Line6.LineWeight = 1.0!
    Me.Line6.Name = "Line6"
    Me.Line6.X1 = 2.864583!
    Me.Line6.X2 = 3.635417!
    Me.Line6.Y1 = 0.28125!
    Me.Line6.Y2 = 0.28125!
    '
    'GroupFooter1
    '
    Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.TextBox5, Me.txtTotalIncomp, Me.txtTotalErrors, Me.txtTotalComp, Me.txtTotalExported, Me.txtGrandTotal, Me.Label2})
    Me.GroupFooter1.Height = 0.8645833!
    Me.GroupFooter1.Name = "GroupFooter1"
    '
    'Line7
    '
    Me.Line7.LineWeight = 1.0!
    Me.Line7.Name = "Line7"
    Me.Line7.X1 = 2.864583!
    Me.Line7.X2 = 3.645833!
    Me.Line7.Y1 = 0.02083333!
    Me.Line7.Y2 = 0.02083333!
    '
    'Line8
    '
    Me.Line8.LineWeight = 1.0!
    Me.Line8.Name = "Line8"
    Me.Line8.X1 = 3.666667!
    Me.Line8.X2 = 4.447917!
    Me.Line8.Y1 = 0.02083333!
    Me.Line8.Y2 = 0.02083333!
    '
    'Line9
    '
    Me.Line9.LineWeight = 1.0!
    Me.Line9.Name = "Line9"
    Me.Line9.X1 = 4.479167!
    Me.Line9.X2 = 5.260417!
    Me.Line9.Y1 = 0.02083333!
    Me.Line9.Y2 = 0.02083333!
    '
    'Line10
    '
    Me.Line10.LineWeight = 1.0!
    Me.Line10.Name = "Line10"
    Me.Line10.X1 = 5.302083!
    Me.Line10.X2 = 6.083333!
    Me.Line10.Y1 = 0.02083333!
    Me.Line10.Y2 = 0.02083333!
    '
    'Line11
    '
    Me.Line11.LineWeight = 1.0!
    Me.Line11.Name = "Line11"
    Me.Line11.X1 = 6.125!
    Me.Line11.X2 = 6.90625!
    Me.Line11.Y1 = 0.02083333!
    Me.Line11.Y2 = 0.02083333!
    '
    'TextBox5
    '
    Me.TextBox5.DistinctField = Nothing
    Me.TextBox5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox5.Location = CType(resources.GetObject("TextBox5.Location"), System.Drawing.PointF)
    Me.TextBox5.Name = "TextBox5"
    Me.TextBox5.OutputFormat = Nothing
    Me.TextBox5.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
    Me.TextBox5.Text = "Total"
    '
    'txtTotalIncomp
    '
    Me.txtTotalIncomp.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.txtTotalIncomp.DistinctField = Nothing
    Me.txtTotalIncomp.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTotalIncomp.Location = CType(resources.GetObject("txtTotalIncomp.Location"), System.Drawing.PointF)
    Me.txtTotalIncomp.Name = "txtTotalIncomp"
    Me.txtTotalIncomp.OutputFormat = Nothing
    Me.txtTotalIncomp.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.txtTotalIncomp.Text = Nothing
    '
    'txtTotalErrors
    '
    Me.txtTotalErrors.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.txtTotalErrors.DistinctField = Nothing
    Me.txtTotalErrors.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTotalErrors.Location = CType(resources.GetObject("txtTotalErrors.Location"), System.Drawing.PointF)
    Me.txtTotalErrors.Name = "txtTotalErrors"
    Me.txtTotalErrors.OutputFormat = Nothing
    Me.txtTotalErrors.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.txtTotalErrors.Text = Nothing
    '
    'txtTotalComp
    '
    Me.txtTotalComp.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.txtTotalComp.DistinctField = Nothing
    Me.txtTotalComp.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTotalComp.Location = CType(resources.GetObject("txtTotalComp.Location"), System.Drawing.PointF)
    Me.txtTotalComp.Name = "txtTotalComp"
    Me.txtTotalComp.OutputFormat = Nothing
    Me.txtTotalComp.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.txtTotalComp.Text = Nothing
    '
    'txtTotalExported
    '
    Me.txtTotalExported.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.txtTotalExported.DistinctField = Nothing
    Me.txtTotalExported.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTotalExported.Location = CType(resources.GetObject("txtTotalExported.Location"), System.Drawing.PointF)
    Me.txtTotalExported.Name = "txtTotalExported"
    Me.txtTotalExported.OutputFormat = Nothing
    Me.txtTotalExported.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.txtTotalExported.Text = Nothing
    '
    'txtGrandTotal
    '
    Me.txtGrandTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.txtGrandTotal.DistinctField = Nothing
    Me.txtGrandTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtGrandTotal.Location = CType(resources.GetObject("txtGrandTotal.Location"), System.Drawing.PointF)
    Me.txtGrandTotal.Name = "txtGrandTotal"
    Me.txtGrandTotal.OutputFormat = Nothing
    Me.txtGrandTotal.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
    Me.txtGrandTotal.Text = Nothing
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.HyperLink = Nothing
    Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
    Me.Label2.Text = "*** End of Report"
    '
    'rptSubStatus
    '
    Me.PageSettings.PaperHeight = 11.0!
    Me.PageSettings.PaperWidth = 8.5!
    Me.PrintWidth = 6.989583!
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
    CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtIncomplete, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalIncomp, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalErrors, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalComp, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalExported, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
#End Region

  Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
  Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
  Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
  Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
  Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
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
  Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents txtName As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtIncomplete As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtTotalIncomp As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtTotalErrors As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtTotalComp As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtTotalExported As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtGrandTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
#Enable Warning IDE1006 ' Naming Styles
