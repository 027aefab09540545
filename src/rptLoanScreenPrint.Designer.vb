<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptLoanScreenPrint

    Inherits GrapeCity.ActiveReports.SectionReport

    'Required by the Active Reports Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptLoanScreenPrint))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblPrintHeader = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.dateInfo = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRevCode = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtLoanType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtRID = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAgency = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtYear = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStatus = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLoanNumber = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLoanAmount = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtActionTaken = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtActionDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMSAMD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtState = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCounty = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTract = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtRevCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAffCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMSAlbl = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStateLbl = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCountyLbl = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTractLbl = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPrintHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRevCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionTaken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMSAMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTract, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRevCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAffCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMSAlbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStateLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountyLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTractLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblPrintHeader, Me.dateInfo})
        Me.PageHeader1.Height = 0.8229167!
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
        'lblPrintHeader
        '
        Me.lblPrintHeader.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblPrintHeader.HyperLink = Nothing
        Me.lblPrintHeader.Location = CType(resources.GetObject("lblPrintHeader.Location"), System.Drawing.PointF)
        Me.lblPrintHeader.Name = "lblPrintHeader"
        Me.lblPrintHeader.Size = New System.Drawing.SizeF(3.375!, 0.1875!)
        Me.lblPrintHeader.Text = "Loan Screen Print"
        '
        'dateInfo
        '
        Me.dateInfo.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.dateInfo.FormatString = "{RunDateTime:M/d/yyyy h:mm tt}"
        Me.dateInfo.Location = CType(resources.GetObject("dateInfo.Location"), System.Drawing.PointF)
        Me.dateInfo.Name = "dateInfo"
        Me.dateInfo.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.lblRevCode, Me.Label19, Me.txtLoanType, Me.txtRID, Me.txtAgency, Me.txtYear, Me.txtName, Me.txtStatus, Me.txtLoanNumber, Me.txtLoanAmount, Me.txtActionTaken, Me.txtActionDate, Me.txtMSAMD, Me.txtState, Me.txtCounty, Me.txtTract, Me.txtRevCode, Me.txtAffCode, Me.txtMSAlbl, Me.txtStateLbl, Me.txtCountyLbl, Me.txtTractLbl})
        Me.Detail1.Height = 5.802082!
        Me.Detail1.Name = "Detail1"
        '
        'Label3
        '
        Me.Label3.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label3.Text = "Loan Type:"
        '
        'Label4
        '
        Me.Label4.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label4.Text = "Respondent ID:"
        '
        'Label5
        '
        Me.Label5.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label5.Text = "Agency:"
        '
        'Label6
        '
        Me.Label6.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label6.Text = "Year:"
        '
        'Label7
        '
        Me.Label7.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label7.Text = "Name:"
        '
        'Label8
        '
        Me.Label8.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label8.Text = "Status:"
        '
        'Label9
        '
        Me.Label9.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label9.Text = "Loan Number:"
        '
        'Label10
        '
        Me.Label10.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label10.Text = "Amount:"
        '
        'Label11
        '
        Me.Label11.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label11.Text = "Action Taken:"
        '
        'Label12
        '
        Me.Label12.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label12.Text = "Action Date:"
        '
        'Label14
        '
        Me.Label14.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label14.Text = "MSA/MD:"
        '
        'Label15
        '
        Me.Label15.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label15.Text = "State:"
        '
        'Label16
        '
        Me.Label16.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.HyperLink = Nothing
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.PointF)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label16.Text = "County:"
        '
        'Label17
        '
        Me.Label17.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.HyperLink = Nothing
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.PointF)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label17.Text = "Tract:"
        '
        'lblRevCode
        '
        Me.lblRevCode.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblRevCode.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRevCode.HyperLink = Nothing
        Me.lblRevCode.Location = CType(resources.GetObject("lblRevCode.Location"), System.Drawing.PointF)
        Me.lblRevCode.Name = "lblRevCode"
        Me.lblRevCode.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.lblRevCode.Text = "Revenue Code:"
        '
        'Label19
        '
        Me.Label19.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.HyperLink = Nothing
        Me.Label19.Location = CType(resources.GetObject("Label19.Location"), System.Drawing.PointF)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label19.Text = "Affiliate Code:"
        '
        'txtLoanType
        '
        Me.txtLoanType.DistinctField = Nothing
        Me.txtLoanType.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtLoanType.Location = CType(resources.GetObject("txtLoanType.Location"), System.Drawing.PointF)
        Me.txtLoanType.Name = "txtLoanType"
        Me.txtLoanType.OutputFormat = Nothing
        Me.txtLoanType.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtLoanType.Text = "TextBox1"
        '
        'txtRID
        '
        Me.txtRID.DistinctField = Nothing
        Me.txtRID.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtRID.Location = CType(resources.GetObject("txtRID.Location"), System.Drawing.PointF)
        Me.txtRID.Name = "txtRID"
        Me.txtRID.OutputFormat = Nothing
        Me.txtRID.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtRID.Text = "TextBox1"
        '
        'txtAgency
        '
        Me.txtAgency.DistinctField = Nothing
        Me.txtAgency.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtAgency.Location = CType(resources.GetObject("txtAgency.Location"), System.Drawing.PointF)
        Me.txtAgency.Name = "txtAgency"
        Me.txtAgency.OutputFormat = Nothing
        Me.txtAgency.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtAgency.Text = "TextBox1"
        '
        'txtYear
        '
        Me.txtYear.DistinctField = Nothing
        Me.txtYear.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtYear.Location = CType(resources.GetObject("txtYear.Location"), System.Drawing.PointF)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.OutputFormat = Nothing
        Me.txtYear.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtYear.Text = "TextBox1"
        '
        'txtName
        '
        Me.txtName.DistinctField = Nothing
        Me.txtName.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtName.Location = CType(resources.GetObject("txtName.Location"), System.Drawing.PointF)
        Me.txtName.Name = "txtName"
        Me.txtName.OutputFormat = Nothing
        Me.txtName.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtName.Text = "TextBox1"
        '
        'txtStatus
        '
        Me.txtStatus.DistinctField = Nothing
        Me.txtStatus.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtStatus.Location = CType(resources.GetObject("txtStatus.Location"), System.Drawing.PointF)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.OutputFormat = Nothing
        Me.txtStatus.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtStatus.Text = "TextBox1"
        '
        'txtLoanNumber
        '
        Me.txtLoanNumber.DistinctField = Nothing
        Me.txtLoanNumber.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtLoanNumber.Location = CType(resources.GetObject("txtLoanNumber.Location"), System.Drawing.PointF)
        Me.txtLoanNumber.Name = "txtLoanNumber"
        Me.txtLoanNumber.OutputFormat = Nothing
        Me.txtLoanNumber.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtLoanNumber.Text = "TextBox1"
        '
        'txtLoanAmount
        '
        Me.txtLoanAmount.DistinctField = Nothing
        Me.txtLoanAmount.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtLoanAmount.Location = CType(resources.GetObject("txtLoanAmount.Location"), System.Drawing.PointF)
        Me.txtLoanAmount.Name = "txtLoanAmount"
        Me.txtLoanAmount.OutputFormat = Nothing
        Me.txtLoanAmount.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtLoanAmount.Text = "TextBox1"
        '
        'txtActionTaken
        '
        Me.txtActionTaken.DistinctField = Nothing
        Me.txtActionTaken.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtActionTaken.Location = CType(resources.GetObject("txtActionTaken.Location"), System.Drawing.PointF)
        Me.txtActionTaken.Name = "txtActionTaken"
        Me.txtActionTaken.OutputFormat = Nothing
        Me.txtActionTaken.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtActionTaken.Text = "TextBox1"
        '
        'txtActionDate
        '
        Me.txtActionDate.DistinctField = Nothing
        Me.txtActionDate.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtActionDate.Location = CType(resources.GetObject("txtActionDate.Location"), System.Drawing.PointF)
        Me.txtActionDate.Name = "txtActionDate"
        Me.txtActionDate.OutputFormat = Nothing
        Me.txtActionDate.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtActionDate.Text = "TextBox1"
        '
        'txtMSAMD
        '
        Me.txtMSAMD.DistinctField = Nothing
        Me.txtMSAMD.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtMSAMD.Location = CType(resources.GetObject("txtMSAMD.Location"), System.Drawing.PointF)
        Me.txtMSAMD.Name = "txtMSAMD"
        Me.txtMSAMD.OutputFormat = Nothing
        Me.txtMSAMD.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtMSAMD.Text = "TextBox1"
        '
        'txtState
        '
        Me.txtState.DistinctField = Nothing
        Me.txtState.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtState.Location = CType(resources.GetObject("txtState.Location"), System.Drawing.PointF)
        Me.txtState.Name = "txtState"
        Me.txtState.OutputFormat = Nothing
        Me.txtState.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtState.Text = "TextBox1"
        '
        'txtCounty
        '
        Me.txtCounty.DistinctField = Nothing
        Me.txtCounty.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCounty.Location = CType(resources.GetObject("txtCounty.Location"), System.Drawing.PointF)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.OutputFormat = Nothing
        Me.txtCounty.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtCounty.Text = "TextBox1"
        '
        'txtTract
        '
        Me.txtTract.DistinctField = Nothing
        Me.txtTract.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtTract.Location = CType(resources.GetObject("txtTract.Location"), System.Drawing.PointF)
        Me.txtTract.Name = "txtTract"
        Me.txtTract.OutputFormat = Nothing
        Me.txtTract.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtTract.Text = "TextBox1"
        '
        'txtRevCode
        '
        Me.txtRevCode.DistinctField = Nothing
        Me.txtRevCode.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtRevCode.Location = CType(resources.GetObject("txtRevCode.Location"), System.Drawing.PointF)
        Me.txtRevCode.Name = "txtRevCode"
        Me.txtRevCode.OutputFormat = Nothing
        Me.txtRevCode.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtRevCode.Text = "TextBox1"
        '
        'txtAffCode
        '
        Me.txtAffCode.DistinctField = Nothing
        Me.txtAffCode.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtAffCode.Location = CType(resources.GetObject("txtAffCode.Location"), System.Drawing.PointF)
        Me.txtAffCode.Name = "txtAffCode"
        Me.txtAffCode.OutputFormat = Nothing
        Me.txtAffCode.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.txtAffCode.Text = "TextBox1"
        '
        'txtMSAlbl
        '
        Me.txtMSAlbl.DistinctField = Nothing
        Me.txtMSAlbl.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtMSAlbl.Location = CType(resources.GetObject("txtMSAlbl.Location"), System.Drawing.PointF)
        Me.txtMSAlbl.Name = "txtMSAlbl"
        Me.txtMSAlbl.OutputFormat = Nothing
        Me.txtMSAlbl.Size = New System.Drawing.SizeF(4.3125!, 0.1875!)
        Me.txtMSAlbl.Text = "TextBox16"
        '
        'txtStateLbl
        '
        Me.txtStateLbl.DistinctField = Nothing
        Me.txtStateLbl.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtStateLbl.Location = CType(resources.GetObject("txtStateLbl.Location"), System.Drawing.PointF)
        Me.txtStateLbl.Name = "txtStateLbl"
        Me.txtStateLbl.OutputFormat = Nothing
        Me.txtStateLbl.Size = New System.Drawing.SizeF(4.3125!, 0.1875!)
        Me.txtStateLbl.Text = "TextBox16"
        '
        'txtCountyLbl
        '
        Me.txtCountyLbl.DistinctField = Nothing
        Me.txtCountyLbl.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCountyLbl.Location = CType(resources.GetObject("txtCountyLbl.Location"), System.Drawing.PointF)
        Me.txtCountyLbl.Name = "txtCountyLbl"
        Me.txtCountyLbl.OutputFormat = Nothing
        Me.txtCountyLbl.Size = New System.Drawing.SizeF(4.3125!, 0.1875!)
        Me.txtCountyLbl.Text = "TextBox16"
        '
        'txtTractLbl
        '
        Me.txtTractLbl.DistinctField = Nothing
        Me.txtTractLbl.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtTractLbl.Location = CType(resources.GetObject("txtTractLbl.Location"), System.Drawing.PointF)
        Me.txtTractLbl.Name = "txtTractLbl"
        Me.txtTractLbl.OutputFormat = Nothing
        Me.txtTractLbl.Size = New System.Drawing.SizeF(4.3125!, 0.1875!)
        Me.txtTractLbl.Text = "TextBox16"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'rptLoanScreenPrint
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPrintHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRevCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionTaken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMSAMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTract, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRevCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAffCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMSAlbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStateLbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountyLbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTractLbl, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents dateInfo As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRevCode As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtLoanType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtRID As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAgency As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtYear As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtStatus As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLoanNumber As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLoanAmount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtActionTaken As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtActionDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMSAMD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtState As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCounty As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTract As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtRevCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMSAlbl As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtStateLbl As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCountyLbl As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTractLbl As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Public WithEvents lblPrintHeader As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
