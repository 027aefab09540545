<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptDataListing
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRID As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblYear As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAgency As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstAddress As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstCityStateZip As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents lblWarning As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtLoanNumber As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLoanType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLoanAmount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtActionType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents txtActionDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMSA As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtState As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCounty As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTract As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtRevCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtIncome As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAff As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtStatus As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblTotal As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Public WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents lblNoRec As GrapeCity.ActiveReports.SectionReportModel.Label
    Public WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
    Public WithEvents lblType As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptDataListing))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAgency = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblInstName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblInstAddress = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblInstCityStateZip = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lblType = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblWarning = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtLoanNumber = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLoanType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLoanAmount = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtActionType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtActionDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMSA = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtState = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCounty = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTract = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtRevCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtIncome = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAff = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStatus = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.lblTotal = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblNoRec = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstCityStateZip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTract, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRevCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNoRec, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblHeader, Me.ReportInfo1, Me.lblDate, Me.lblTime, Me.Label1, Me.lblRID, Me.Label3, Me.lblYear, Me.Label5, Me.lblAgency, Me.lblInstName, Me.lblInstAddress, Me.lblInstCityStateZip, Me.Line1, Me.lblType, Me.Label19, Me.Label20, Me.lblWarning, Me.Label2, Me.Label4, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Line2})
        Me.PageHeader1.Height = 2.3125!
        Me.PageHeader1.Name = "PageHeader1"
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
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblDate.Text = "Label1"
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label1.Text = "Respondent ID:"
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
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label3.Text = "Agency:"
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
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label5.Text = "Activity Year:"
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
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 7.34375!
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
        Me.lblType.Text = "Label19"
        Me.lblType.Visible = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.HyperLink = Nothing
        Me.Label19.Location = CType(resources.GetObject("Label19.Location"), System.Drawing.PointF)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.Label19.Text = "Date:"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.HyperLink = Nothing
        Me.Label20.Location = CType(resources.GetObject("Label20.Location"), System.Drawing.PointF)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.Label20.Text = "Time:"
        '
        'lblWarning
        '
        Me.lblWarning.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.HyperLink = Nothing
        Me.lblWarning.Location = CType(resources.GetObject("lblWarning.Location"), System.Drawing.PointF)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.SizeF(4.125!, 0.3125!)
        Me.lblWarning.Text = "All columns must be completed for each entry.  See the instructions for details."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.Label2.Text = "Loan Information"
        Me.Label2.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label4
        '
        Me.Label4.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.3125!, 0.3125!)
        Me.Label4.Text = "Loan Type"
        Me.Label4.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label6
        '
        Me.Label6.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.4375!, 0.4375!)
        Me.Label6.Text = "Loan Amount (000)"
        Me.Label6.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label7
        '
        Me.Label7.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.375!, 0.4375!)
        Me.Label7.Text = "Action Taken Type"
        Me.Label7.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label8
        '
        Me.Label8.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(0.5!, 0.4375!)
        Me.Label8.Text = "Action Taken Date"
        Me.Label8.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label9
        '
        Me.Label9.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.375!, 0.4375!)
        Me.Label9.Text = "MSA/MD No."
        Me.Label9.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label10
        '
        Me.Label10.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.3125!, 0.4375!)
        Me.Label10.Text = "State Code"
        Me.Label10.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label11
        '
        Me.Label11.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(0.4375!, 0.4375!)
        Me.Label11.Text = "County Code"
        Me.Label11.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label12
        '
        Me.Label12.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.5!, 0.4375!)
        Me.Label12.Text = "Census Tract"
        Me.Label12.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label13
        '
        Me.Label13.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(0.4375!, 0.5625!)
        Me.Label13.Text = "Gross Annual Revenue Code"
        Me.Label13.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label14
        '
        Me.Label14.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(0.5625!, 0.4375!)
        Me.Label14.Text = "Income: Consumer Loans"
        Me.Label14.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label15
        '
        Me.Label15.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(0.4375!, 0.4375!)
        Me.Label15.Text = "Affiliate Lending Flag"
        Me.Label15.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Label16
        '
        Me.Label16.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.HyperLink = Nothing
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.PointF)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(0.6875!, 0.4375!)
        Me.Label16.Text = "Status E=Error I=Incomplete"
        Me.Label16.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 7.364583!
        Me.Line2.Y1 = 2.291667!
        Me.Line2.Y2 = 2.291667!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtLoanNumber, Me.txtLoanType, Me.txtLoanAmount, Me.txtActionType, Me.txtActionDate, Me.txtMSA, Me.txtState, Me.txtCounty, Me.txtTract, Me.txtRevCode, Me.txtIncome, Me.txtAff, Me.txtStatus})
        Me.Detail1.Height = 0.1770834!
        Me.Detail1.Name = "Detail1"
        '
        'txtLoanNumber
        '
        Me.txtLoanNumber.DataField = "LoanNumber"
        Me.txtLoanNumber.DistinctField = Nothing
        Me.txtLoanNumber.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoanNumber.Location = CType(resources.GetObject("txtLoanNumber.Location"), System.Drawing.PointF)
        Me.txtLoanNumber.Name = "txtLoanNumber"
        Me.txtLoanNumber.OutputFormat = Nothing
        Me.txtLoanNumber.Size = New System.Drawing.SizeF(1.5625!, 0.1875!)
        Me.txtLoanNumber.Text = "TextBox1"
        '
        'txtLoanType
        '
        Me.txtLoanType.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtLoanType.DataField = "TypeCode"
        Me.txtLoanType.DistinctField = Nothing
        Me.txtLoanType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoanType.Location = CType(resources.GetObject("txtLoanType.Location"), System.Drawing.PointF)
        Me.txtLoanType.Name = "txtLoanType"
        Me.txtLoanType.OutputFormat = Nothing
        Me.txtLoanType.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.txtLoanType.Text = "TextBox1"
        '
        'txtLoanAmount
        '
        Me.txtLoanAmount.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtLoanAmount.DataField = "LoanAmount"
        Me.txtLoanAmount.DistinctField = Nothing
        Me.txtLoanAmount.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoanAmount.Location = CType(resources.GetObject("txtLoanAmount.Location"), System.Drawing.PointF)
        Me.txtLoanAmount.Name = "txtLoanAmount"
        Me.txtLoanAmount.OutputFormat = Nothing
        Me.txtLoanAmount.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtLoanAmount.Text = "TextBox1"
        '
        'txtActionType
        '
        Me.txtActionType.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtActionType.DataField = "ActionType"
        Me.txtActionType.DistinctField = Nothing
        Me.txtActionType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActionType.Location = CType(resources.GetObject("txtActionType.Location"), System.Drawing.PointF)
        Me.txtActionType.Name = "txtActionType"
        Me.txtActionType.OutputFormat = Nothing
        Me.txtActionType.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.txtActionType.Text = "TextBox2"
        '
        'txtActionDate
        '
        Me.txtActionDate.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtActionDate.DataField = "ActionDate"
        Me.txtActionDate.DistinctField = Nothing
        Me.txtActionDate.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActionDate.Location = CType(resources.GetObject("txtActionDate.Location"), System.Drawing.PointF)
        Me.txtActionDate.Name = "txtActionDate"
        Me.txtActionDate.OutputFormat = Nothing
        Me.txtActionDate.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtActionDate.Text = "TextBox1"
        '
        'txtMSA
        '
        Me.txtMSA.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtMSA.DataField = "MSA_Code"
        Me.txtMSA.DistinctField = Nothing
        Me.txtMSA.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSA.Location = CType(resources.GetObject("txtMSA.Location"), System.Drawing.PointF)
        Me.txtMSA.Name = "txtMSA"
        Me.txtMSA.OutputFormat = Nothing
        Me.txtMSA.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.txtMSA.Text = "TextBox1"
        '
        'txtState
        '
        Me.txtState.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtState.DataField = "State_Code"
        Me.txtState.DistinctField = Nothing
        Me.txtState.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = CType(resources.GetObject("txtState.Location"), System.Drawing.PointF)
        Me.txtState.Name = "txtState"
        Me.txtState.OutputFormat = Nothing
        Me.txtState.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.txtState.Text = "TextBox1"
        '
        'txtCounty
        '
        Me.txtCounty.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtCounty.DataField = "County_Code"
        Me.txtCounty.DistinctField = Nothing
        Me.txtCounty.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCounty.Location = CType(resources.GetObject("txtCounty.Location"), System.Drawing.PointF)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.OutputFormat = Nothing
        Me.txtCounty.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtCounty.Text = "TextBox1"
        '
        'txtTract
        '
        Me.txtTract.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtTract.DataField = "Tract_Code"
        Me.txtTract.DistinctField = Nothing
        Me.txtTract.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTract.Location = CType(resources.GetObject("txtTract.Location"), System.Drawing.PointF)
        Me.txtTract.Name = "txtTract"
        Me.txtTract.OutputFormat = Nothing
        Me.txtTract.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.txtTract.Text = "TextBox1"
        '
        'txtRevCode
        '
        Me.txtRevCode.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtRevCode.DataField = "Rev_Code"
        Me.txtRevCode.DistinctField = Nothing
        Me.txtRevCode.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRevCode.Location = CType(resources.GetObject("txtRevCode.Location"), System.Drawing.PointF)
        Me.txtRevCode.Name = "txtRevCode"
        Me.txtRevCode.OutputFormat = Nothing
        Me.txtRevCode.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtRevCode.Text = "TextBox1"
        '
        'txtIncome
        '
        Me.txtIncome.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtIncome.DataField = "Income"
        Me.txtIncome.DistinctField = Nothing
        Me.txtIncome.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncome.Location = CType(resources.GetObject("txtIncome.Location"), System.Drawing.PointF)
        Me.txtIncome.Name = "txtIncome"
        Me.txtIncome.OutputFormat = Nothing
        Me.txtIncome.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.txtIncome.Text = "TextBox1"
        '
        'txtAff
        '
        Me.txtAff.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtAff.DataField = "AffFlag"
        Me.txtAff.DistinctField = Nothing
        Me.txtAff.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAff.Location = CType(resources.GetObject("txtAff.Location"), System.Drawing.PointF)
        Me.txtAff.Name = "txtAff"
        Me.txtAff.OutputFormat = Nothing
        Me.txtAff.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtAff.Text = "TextBox1"
        '
        'txtStatus
        '
        Me.txtStatus.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtStatus.DataField = "Status"
        Me.txtStatus.DistinctField = Nothing
        Me.txtStatus.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = CType(resources.GetObject("txtStatus.Location"), System.Drawing.PointF)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.OutputFormat = Nothing
        Me.txtStatus.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.txtStatus.Text = "TextBox1"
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
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblTotal, Me.Label17, Me.Label18, Me.lblNoRec})
        Me.GroupFooter1.Height = 1.104167!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.HyperLink = Nothing
        Me.lblTotal.Location = CType(resources.GetObject("lblTotal.Location"), System.Drawing.PointF)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.SizeF(7.25!, 0.1875!)
        Me.lblTotal.Text = ""
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.HyperLink = Nothing
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.PointF)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.SizeF(7.25!, 0.3125!)
        Me.Label17.Text = "This hardcopy report should NOT be sent to your regulator.  Your submission should be sent in electronic format on diskette, CD-ROM, or via Internet e-mail."
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.HyperLink = Nothing
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.PointF)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.SizeF(3.3125!, 0.1875!)
        Me.Label18.Text = "*** End of Data Listing Report"
        '
        'lblNoRec
        '
        Me.lblNoRec.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoRec.HyperLink = Nothing
        Me.lblNoRec.Location = CType(resources.GetObject("lblNoRec.Location"), System.Drawing.PointF)
        Me.lblNoRec.Name = "lblNoRec"
        Me.lblNoRec.Size = New System.Drawing.SizeF(7.25!, 0.1875!)
        Me.lblNoRec.Text = ""
        Me.lblNoRec.Visible = False
        '
        'PdfExport1
        '
        Me.PdfExport1.Security.Permissions = CType((((((GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowPrint Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyContents) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowCopy) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyAnnotations) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowFillIn) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAccessibleReaders) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAssembly, GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions)
        '
        'rptDataListing
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.447917!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstCityStateZip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTract, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRevCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIncome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNoRec, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class
