<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptAAScreenPrint
    Inherits GrapeCity.ActiveReports.SectionReport

    'Required by the ActiveReports Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptAAScreenPrint))
      Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
      Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.ReportInfo2 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo
      Me.lblAgency = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblName = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblNumber = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblStatus = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblMilitary = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblDesc = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.txtAgency = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtYear = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtName = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtNumber = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtStatus = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtMilitary = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtDesc = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.lblReporterID = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.txtRID = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo
      Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
      Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
      Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
      CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblYear, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblName, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblNumber, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblMilitary, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblDesc, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtAgency, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtYear, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtNumber, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtMilitary, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtDesc, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblReporterID, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtRID, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
      '
      'PageHeader1
      '
      Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.ReportInfo2, Me.lblAgency, Me.lblYear, Me.lblName, Me.lblNumber, Me.lblStatus, Me.lblMilitary, Me.lblDesc, Me.txtAgency, Me.txtYear, Me.txtName, Me.txtNumber, Me.txtStatus, Me.txtMilitary, Me.txtDesc, Me.lblReporterID, Me.txtRID, Me.ReportInfo1, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Line1})
      Me.PageHeader1.Height = 3.625!
      Me.PageHeader1.Name = "PageHeader1"
      '
      'Label1
      '
      Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
      Me.Label1.HyperLink = Nothing
      Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.SizeF(1.96875!, 0.1979167!)
      Me.Label1.Text = "CRA Data Entry System"
      '
      'Label2
      '
      Me.Label2.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
      Me.Label2.HyperLink = Nothing
      Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
      Me.Label2.Text = "Assessment Area Screen Print"
      '
      'ReportInfo2
      '
      Me.ReportInfo2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ReportInfo2.FormatString = "Page {PageNumber} of {PageCount}"
      Me.ReportInfo2.Location = CType(resources.GetObject("ReportInfo2.Location"), System.Drawing.PointF)
      Me.ReportInfo2.Name = "ReportInfo2"
      Me.ReportInfo2.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
      Me.ReportInfo2.SummaryGroup = "PageHeader1"
      Me.ReportInfo2.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.Group
      '
      'lblAgency
      '
      Me.lblAgency.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblAgency.HyperLink = Nothing
      Me.lblAgency.Location = CType(resources.GetObject("lblAgency.Location"), System.Drawing.PointF)
      Me.lblAgency.Name = "lblAgency"
      Me.lblAgency.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
      Me.lblAgency.Text = "Agency:"
      '
      'lblYear
      '
      Me.lblYear.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblYear.HyperLink = Nothing
      Me.lblYear.Location = CType(resources.GetObject("lblYear.Location"), System.Drawing.PointF)
      Me.lblYear.Name = "lblYear"
      Me.lblYear.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
      Me.lblYear.Text = "Year:"
      '
      'lblName
      '
      Me.lblName.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblName.HyperLink = Nothing
      Me.lblName.Location = CType(resources.GetObject("lblName.Location"), System.Drawing.PointF)
      Me.lblName.Name = "lblName"
      Me.lblName.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
      Me.lblName.Text = "Name:"
      '
      'lblNumber
      '
      Me.lblNumber.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblNumber.HyperLink = Nothing
      Me.lblNumber.Location = CType(resources.GetObject("lblNumber.Location"), System.Drawing.PointF)
      Me.lblNumber.Name = "lblNumber"
      Me.lblNumber.Size = New System.Drawing.SizeF(0.8125!, 0.25!)
      Me.lblNumber.Text = "Number:"
      '
      'lblStatus
      '
      Me.lblStatus.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblStatus.HyperLink = Nothing
      Me.lblStatus.Location = CType(resources.GetObject("lblStatus.Location"), System.Drawing.PointF)
      Me.lblStatus.Name = "lblStatus"
      Me.lblStatus.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
      Me.lblStatus.Text = "Status:"
      '
      'lblMilitary
      '
      Me.lblMilitary.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblMilitary.HyperLink = Nothing
      Me.lblMilitary.Location = CType(resources.GetObject("lblMilitary.Location"), System.Drawing.PointF)
      Me.lblMilitary.Name = "lblMilitary"
      Me.lblMilitary.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
      Me.lblMilitary.Text = "Military?"
      '
      'lblDesc
      '
      Me.lblDesc.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDesc.HyperLink = Nothing
      Me.lblDesc.Location = CType(resources.GetObject("lblDesc.Location"), System.Drawing.PointF)
      Me.lblDesc.Name = "lblDesc"
      Me.lblDesc.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
      Me.lblDesc.Text = "Desc:"
      '
      'txtAgency
      '
      Me.txtAgency.DistinctField = Nothing
      Me.txtAgency.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtAgency.Location = CType(resources.GetObject("txtAgency.Location"), System.Drawing.PointF)
      Me.txtAgency.Name = "txtAgency"
      Me.txtAgency.OutputFormat = Nothing
      Me.txtAgency.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
      Me.txtAgency.Text = Nothing
      '
      'txtYear
      '
      Me.txtYear.DistinctField = Nothing
      Me.txtYear.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtYear.Location = CType(resources.GetObject("txtYear.Location"), System.Drawing.PointF)
      Me.txtYear.Name = "txtYear"
      Me.txtYear.OutputFormat = Nothing
      Me.txtYear.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
      Me.txtYear.Text = Nothing
      '
      'txtName
      '
      Me.txtName.DistinctField = Nothing
      Me.txtName.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtName.Location = CType(resources.GetObject("txtName.Location"), System.Drawing.PointF)
      Me.txtName.Name = "txtName"
      Me.txtName.OutputFormat = Nothing
      Me.txtName.Size = New System.Drawing.SizeF(5.25!, 0.1875!)
      Me.txtName.Text = Nothing
      '
      'txtNumber
      '
      Me.txtNumber.DistinctField = Nothing
      Me.txtNumber.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtNumber.Location = CType(resources.GetObject("txtNumber.Location"), System.Drawing.PointF)
      Me.txtNumber.Name = "txtNumber"
      Me.txtNumber.OutputFormat = Nothing
      Me.txtNumber.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
      Me.txtNumber.Text = Nothing
      '
      'txtStatus
      '
      Me.txtStatus.DistinctField = Nothing
      Me.txtStatus.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtStatus.Location = CType(resources.GetObject("txtStatus.Location"), System.Drawing.PointF)
      Me.txtStatus.Name = "txtStatus"
      Me.txtStatus.OutputFormat = Nothing
      Me.txtStatus.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
      Me.txtStatus.Text = Nothing
      '
      'txtMilitary
      '
      Me.txtMilitary.DistinctField = Nothing
      Me.txtMilitary.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtMilitary.Location = CType(resources.GetObject("txtMilitary.Location"), System.Drawing.PointF)
      Me.txtMilitary.Name = "txtMilitary"
      Me.txtMilitary.OutputFormat = Nothing
      Me.txtMilitary.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
      Me.txtMilitary.Text = Nothing
      '
      'txtDesc
      '
      Me.txtDesc.DistinctField = Nothing
      Me.txtDesc.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtDesc.Location = CType(resources.GetObject("txtDesc.Location"), System.Drawing.PointF)
      Me.txtDesc.Name = "txtDesc"
      Me.txtDesc.OutputFormat = Nothing
      Me.txtDesc.Size = New System.Drawing.SizeF(5.25!, 0.1875!)
      Me.txtDesc.Text = Nothing
      '
      'lblReporterID
      '
      Me.lblReporterID.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblReporterID.HyperLink = Nothing
      Me.lblReporterID.Location = CType(resources.GetObject("lblReporterID.Location"), System.Drawing.PointF)
      Me.lblReporterID.Name = "lblReporterID"
      Me.lblReporterID.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
      Me.lblReporterID.Text = "Reporter ID:"
      '
      'txtRID
      '
      Me.txtRID.DistinctField = Nothing
      Me.txtRID.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtRID.Location = CType(resources.GetObject("txtRID.Location"), System.Drawing.PointF)
      Me.txtRID.Name = "txtRID"
      Me.txtRID.OutputFormat = Nothing
      Me.txtRID.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
      Me.txtRID.Text = Nothing
      '
      'ReportInfo1
      '
      Me.ReportInfo1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
      Me.ReportInfo1.FormatString = "{RunDateTime:M/d/yyyy h:mm tt}"
      Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
      Me.ReportInfo1.Name = "ReportInfo1"
      Me.ReportInfo1.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
      '
      'Label3
      '
      Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label3.HyperLink = Nothing
      Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
      Me.Label3.Text = "Assessment Geographies:"
      '
      'Label4
      '
      Me.Label4.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label4.HyperLink = Nothing
      Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.SizeF(0.375!, 0.3125!)
      Me.Label4.Text = "Geo Num"
      Me.Label4.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
      '
      'Label5
      '
      Me.Label5.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label5.HyperLink = Nothing
      Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
      Me.Label5.Name = "Label5"
      Me.Label5.Size = New System.Drawing.SizeF(0.1875!, 0.3125!)
      Me.Label5.Text = "+/-"
      Me.Label5.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
      '
      'Label6
      '
      Me.Label6.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label6.HyperLink = Nothing
      Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
      Me.Label6.Name = "Label6"
      Me.Label6.Size = New System.Drawing.SizeF(0.375!, 0.3125!)
      Me.Label6.Text = "State"
      Me.Label6.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
      '
      'Label7
      '
      Me.Label7.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label7.HyperLink = Nothing
      Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
      Me.Label7.Name = "Label7"
      Me.Label7.Size = New System.Drawing.SizeF(0.4375!, 0.3125!)
      Me.Label7.Text = "County"
      Me.Label7.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
      '
      'Label8
      '
      Me.Label8.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.Label8.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label8.HyperLink = Nothing
      Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
      Me.Label8.Name = "Label8"
      Me.Label8.Size = New System.Drawing.SizeF(0.5!, 0.3125!)
      Me.Label8.Text = "Tract"
      Me.Label8.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
      '
      'Label9
      '
      Me.Label9.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.Label9.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label9.HyperLink = Nothing
      Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
      Me.Label9.Name = "Label9"
      Me.Label9.Size = New System.Drawing.SizeF(0.5625!, 0.3125!)
      Me.Label9.Text = "MSA/MD"
      Me.Label9.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Bottom
      '
      'Line1
      '
      Me.Line1.LineWeight = 1.0!
      Me.Line1.Name = "Line1"
      Me.Line1.X1 = 0.1875!
      Me.Line1.X2 = 2.885417!
      Me.Line1.Y1 = 3.625!
      Me.Line1.Y2 = 3.625!
      '
      'Detail1
      '
      Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox6, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5})
      Me.Detail1.Height = 0.2083334!
      Me.Detail1.Name = "Detail1"
      '
      'TextBox6
      '
      Me.TextBox6.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.TextBox6.DataField = "MSACode"
      Me.TextBox6.DistinctField = Nothing
      Me.TextBox6.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBox6.Location = CType(resources.GetObject("TextBox6.Location"), System.Drawing.PointF)
      Me.TextBox6.Name = "TextBox6"
      Me.TextBox6.OutputFormat = Nothing
      Me.TextBox6.Size = New System.Drawing.SizeF(0.5833333!, 0.1979167!)
      Me.TextBox6.Text = Nothing
      '
      'TextBox1
      '
      Me.TextBox1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.TextBox1.DataField = "Number"
      Me.TextBox1.DistinctField = Nothing
      Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBox1.Location = CType(resources.GetObject("TextBox1.Location"), System.Drawing.PointF)
      Me.TextBox1.Name = "TextBox1"
      Me.TextBox1.OutputFormat = Nothing
      Me.TextBox1.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
      Me.TextBox1.Text = Nothing
      '
      'TextBox2
      '
      Me.TextBox2.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.TextBox2.DataField = "IECode"
      Me.TextBox2.DistinctField = Nothing
      Me.TextBox2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBox2.Location = CType(resources.GetObject("TextBox2.Location"), System.Drawing.PointF)
      Me.TextBox2.Name = "TextBox2"
      Me.TextBox2.OutputFormat = Nothing
      Me.TextBox2.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
      Me.TextBox2.Text = Nothing
      '
      'TextBox3
      '
      Me.TextBox3.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.TextBox3.DataField = "StateCode"
      Me.TextBox3.DistinctField = Nothing
      Me.TextBox3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBox3.Location = CType(resources.GetObject("TextBox3.Location"), System.Drawing.PointF)
      Me.TextBox3.Name = "TextBox3"
      Me.TextBox3.OutputFormat = Nothing
      Me.TextBox3.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
      Me.TextBox3.Text = Nothing
      '
      'TextBox4
      '
      Me.TextBox4.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.TextBox4.DataField = "CountyCode"
      Me.TextBox4.DistinctField = Nothing
      Me.TextBox4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBox4.Location = CType(resources.GetObject("TextBox4.Location"), System.Drawing.PointF)
      Me.TextBox4.Name = "TextBox4"
      Me.TextBox4.OutputFormat = Nothing
      Me.TextBox4.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
      Me.TextBox4.Text = Nothing
      '
      'TextBox5
      '
      Me.TextBox5.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
      Me.TextBox5.DataField = "CensusCode"
      Me.TextBox5.DistinctField = Nothing
      Me.TextBox5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TextBox5.Location = CType(resources.GetObject("TextBox5.Location"), System.Drawing.PointF)
      Me.TextBox5.Name = "TextBox5"
      Me.TextBox5.OutputFormat = Nothing
      Me.TextBox5.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
      Me.TextBox5.Text = Nothing
      '
      'PageFooter1
      '
      Me.PageFooter1.Height = 0.25!
      Me.PageFooter1.Name = "PageFooter1"
      '
      'rptAAScreenPrint
      '
      Me.PageSettings.PaperHeight = 11.0!
      Me.PageSettings.PaperWidth = 8.5!
      Me.Sections.Add(Me.PageHeader1)
      Me.Sections.Add(Me.Detail1)
      Me.Sections.Add(Me.PageFooter1)
      CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblYear, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblName, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblNumber, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblMilitary, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblDesc, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtAgency, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtYear, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtNumber, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtMilitary, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtDesc, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblReporterID, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtRID, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ReportInfo2 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblReporterID As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAgency As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblYear As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblNumber As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblStatus As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblMilitary As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDesc As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtRID As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAgency As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtYear As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumber As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtStatus As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMilitary As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtDesc As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
