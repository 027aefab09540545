<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptCompSummary
    Inherits GrapeCity.ActiveReports.SectionReport

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCompSummary))
      Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
      Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label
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
      Me.lblState = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblCounty = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblTract = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
      Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblMSA = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
      Me.lblLoanCntAmt = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
      Me.lblCategory = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblOrig = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblPurch = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblOrigCnt = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblOrigAmt = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblPurchCnt = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblPurchAmt = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblLE100K = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblGT100K = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblGT250K = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.txtOrigNumLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtOrigNumGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtOrigNumGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtOrigAmtLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtOrigAmtGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtOrigAmtGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPurchNumLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPurchNumGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPurchNumGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPurchAmtLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPurchAmtGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPurchAmtGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
      Me.lblTotalLoanCnt = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.txtOrigNumTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtOrigAmtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPurchNumTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPurchAmtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
      Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.txtPercOrigNumLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercOrigNumGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercOrigNumGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercOrigAmtLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercOrigAmtGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercOrigAmtGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercPurchNumLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercPurchNumGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercPurchNumGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercPurchAmtLE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercPurchAmtGT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercPurchAmtGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
      Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.txtPercOrigNumTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercOrigAmtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercPurchNumTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtPercPurchAmtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line
      Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.txtRevNumLE1M = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtAffLoanNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtRevAmtLE1M = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtAffLoanAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtRevPercNumLE1M = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtAffLoanPercNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtRevPercAmtLE1M = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.txtAffLoanPercAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox
      Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line
      Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.lblNoLoans = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
      Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
      Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
      Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label
      Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label
      CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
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
      CType(Me.lblState, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblCounty, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblTract, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblMSA, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblLoanCntAmt, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblCategory, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblOrig, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblPurch, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblOrigCnt, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblOrigAmt, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblPurchCnt, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblPurchAmt, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtOrigNumLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtOrigNumGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtOrigNumGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtOrigAmtLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtOrigAmtGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtOrigAmtGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPurchNumLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPurchNumGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPurchNumGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPurchAmtLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPurchAmtGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPurchAmtGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblTotalLoanCnt, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtOrigNumTotal, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtOrigAmtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPurchNumTotal, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPurchAmtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercOrigNumLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercOrigNumGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercOrigNumGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercOrigAmtLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercOrigAmtGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercOrigAmtGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercPurchNumLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercPurchNumGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercPurchNumGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercPurchAmtLE100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercPurchAmtGT100K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercPurchAmtGT250K, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercOrigNumTotal, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercOrigAmtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercPurchNumTotal, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtPercPurchAmtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtRevNumLE1M, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtAffLoanNum, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtRevAmtLE1M, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtAffLoanAmt, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtRevPercNumLE1M, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtAffLoanPercNum, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtRevPercAmtLE1M, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtAffLoanPercAmt, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.lblNoLoans, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
      '
      'PageHeader1
      '
      Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.lblYear, Me.lblAgency, Me.lblRID, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.lblState, Me.lblCounty, Me.lblTract, Me.Line1, Me.Label21, Me.lblMSA})
      Me.PageHeader1.Height = 1.333334!
      Me.PageHeader1.Name = "PageHeader1"
      '
      'Label1
      '
      Me.Label1.Height = 0.1875!
      Me.Label1.HyperLink = Nothing
      Me.Label1.Left = 0.0625!
      Me.Label1.Name = "Label1"
      Me.Label1.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.Label1.Text = "Date:"
      Me.Label1.Top = 0!
      Me.Label1.Width = 0.375!
      '
      'lblDate
      '
      Me.lblDate.Height = 0.1979167!
      Me.lblDate.HyperLink = Nothing
      Me.lblDate.Left = 0.5!
      Me.lblDate.Name = "lblDate"
      Me.lblDate.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.lblDate.Text = ""
      Me.lblDate.Top = 0!
      Me.lblDate.Width = 1.0!
      '
      'Label3
      '
      Me.Label3.Height = 0.1875!
      Me.Label3.HyperLink = Nothing
      Me.Label3.Left = 0.0625!
      Me.Label3.Name = "Label3"
      Me.Label3.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.Label3.Text = "Time:"
      Me.Label3.Top = 0.1875!
      Me.Label3.Width = 0.375!
      '
      'lblTime
      '
      Me.lblTime.Height = 0.1979167!
      Me.lblTime.HyperLink = Nothing
      Me.lblTime.Left = 0.5!
      Me.lblTime.Name = "lblTime"
      Me.lblTime.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.lblTime.Text = ""
      Me.lblTime.Top = 0.1875!
      Me.lblTime.Width = 1.0!
      '
      'lblHeader
      '
      Me.lblHeader.Height = 0.625!
      Me.lblHeader.HyperLink = Nothing
      Me.lblHeader.Left = 1.75!
      Me.lblHeader.Name = "lblHeader"
      Me.lblHeader.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: cen" & _
          "ter; ddo-char-set: 238"
      Me.lblHeader.Text = ""
      Me.lblHeader.Top = 0!
      Me.lblHeader.Width = 3.0!
      '
      'lblName
      '
      Me.lblName.Height = 0.1875!
      Me.lblName.HyperLink = Nothing
      Me.lblName.Left = 2.1875!
      Me.lblName.Name = "lblName"
      Me.lblName.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.lblName.Text = ""
      Me.lblName.Top = 0.75!
      Me.lblName.Width = 2.25!
      '
      'lblAddress
      '
      Me.lblAddress.Height = 0.1875!
      Me.lblAddress.HyperLink = Nothing
      Me.lblAddress.Left = 2.1875!
      Me.lblAddress.Name = "lblAddress"
      Me.lblAddress.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.lblAddress.Text = ""
      Me.lblAddress.Top = 0.9375!
      Me.lblAddress.Width = 2.25!
      '
      'lblCityStateZip
      '
      Me.lblCityStateZip.Height = 0.1875!
      Me.lblCityStateZip.HyperLink = Nothing
      Me.lblCityStateZip.Left = 2.1875!
      Me.lblCityStateZip.Name = "lblCityStateZip"
      Me.lblCityStateZip.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.lblCityStateZip.Text = ""
      Me.lblCityStateZip.Top = 1.125!
      Me.lblCityStateZip.Width = 2.25!
      '
      'lblYear
      '
      Me.lblYear.Height = 0.1979167!
      Me.lblYear.HyperLink = Nothing
      Me.lblYear.Left = 1.0!
      Me.lblYear.Name = "lblYear"
      Me.lblYear.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.lblYear.Text = ""
      Me.lblYear.Top = 1.125!
      Me.lblYear.Width = 1.0!
      '
      'lblAgency
      '
      Me.lblAgency.Height = 0.1979167!
      Me.lblAgency.HyperLink = Nothing
      Me.lblAgency.Left = 1.0!
      Me.lblAgency.Name = "lblAgency"
      Me.lblAgency.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.lblAgency.Text = ""
      Me.lblAgency.Top = 0.9375!
      Me.lblAgency.Width = 1.0!
      '
      'lblRID
      '
      Me.lblRID.Height = 0.1979167!
      Me.lblRID.HyperLink = Nothing
      Me.lblRID.Left = 1.0!
      Me.lblRID.Name = "lblRID"
      Me.lblRID.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.lblRID.Text = ""
      Me.lblRID.Top = 0.75!
      Me.lblRID.Width = 1.0!
      '
      'Label12
      '
      Me.Label12.Height = 0.1875!
      Me.Label12.HyperLink = Nothing
      Me.Label12.Left = 0.0625!
      Me.Label12.Name = "Label12"
      Me.Label12.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.Label12.Text = "Respondent ID:"
      Me.Label12.Top = 0.75!
      Me.Label12.Width = 0.875!
      '
      'Label13
      '
      Me.Label13.Height = 0.1875!
      Me.Label13.HyperLink = Nothing
      Me.Label13.Left = 0.0625!
      Me.Label13.Name = "Label13"
      Me.Label13.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.Label13.Text = "Agency:"
      Me.Label13.Top = 0.9375!
      Me.Label13.Width = 0.875!
      '
      'Label14
      '
      Me.Label14.Height = 0.1875!
      Me.Label14.HyperLink = Nothing
      Me.Label14.Left = 0.0625!
      Me.Label14.Name = "Label14"
      Me.Label14.Style = "font-family: Times New Roman; font-size: 8pt"
      Me.Label14.Text = "Activity Year:"
      Me.Label14.Top = 1.125!
      Me.Label14.Width = 0.875!
      '
      'Label15
      '
      Me.Label15.Height = 0.1875!
      Me.Label15.HyperLink = Nothing
      Me.Label15.Left = 4.875!
      Me.Label15.Name = "Label15"
      Me.Label15.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.Label15.Text = "State:"
      Me.Label15.Top = 0.75!
      Me.Label15.Width = 0.5!
      '
      'Label16
      '
      Me.Label16.Height = 0.1875!
      Me.Label16.HyperLink = Nothing
      Me.Label16.Left = 4.875!
      Me.Label16.Name = "Label16"
      Me.Label16.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.Label16.Text = "County:"
      Me.Label16.Top = 0.9375!
      Me.Label16.Width = 0.5!
      '
      'Label17
      '
      Me.Label17.Height = 0.1875!
      Me.Label17.HyperLink = Nothing
      Me.Label17.Left = 4.875!
      Me.Label17.Name = "Label17"
      Me.Label17.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.Label17.Text = "Tract:"
      Me.Label17.Top = 1.125!
      Me.Label17.Width = 0.5!
      '
      'lblState
      '
      Me.lblState.Height = 0.1979167!
      Me.lblState.HyperLink = Nothing
      Me.lblState.Left = 5.4375!
      Me.lblState.Name = "lblState"
      Me.lblState.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.lblState.Text = "Label6"
      Me.lblState.Top = 0.75!
      Me.lblState.Width = 1.0!
      '
      'lblCounty
      '
      Me.lblCounty.Height = 0.1979167!
      Me.lblCounty.HyperLink = Nothing
      Me.lblCounty.Left = 5.4375!
      Me.lblCounty.Name = "lblCounty"
      Me.lblCounty.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.lblCounty.Text = "Label7"
      Me.lblCounty.Top = 0.9375!
      Me.lblCounty.Width = 1.0!
      '
      'lblTract
      '
      Me.lblTract.Height = 0.1979167!
      Me.lblTract.HyperLink = Nothing
      Me.lblTract.Left = 5.4375!
      Me.lblTract.Name = "lblTract"
      Me.lblTract.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.lblTract.Text = "Label8"
      Me.lblTract.Top = 1.125!
      Me.lblTract.Width = 1.0!
      '
      'Line1
      '
      Me.Line1.Height = 0!
      Me.Line1.Left = 0.0833334!
      Me.Line1.LineWeight = 1.0!
      Me.Line1.Name = "Line1"
      Me.Line1.Top = 1.3125!
      Me.Line1.Width = 7.34375!
      Me.Line1.X1 = 0.0833334!
      Me.Line1.X2 = 7.427083!
      Me.Line1.Y1 = 1.3125!
      Me.Line1.Y2 = 1.3125!
      '
      'Label21
      '
      Me.Label21.Height = 0.1875!
      Me.Label21.HyperLink = Nothing
      Me.Label21.Left = 4.875!
      Me.Label21.Name = "Label21"
      Me.Label21.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.Label21.Text = "MSA/MD:"
      Me.Label21.Top = 0.5625!
      Me.Label21.Width = 0.5625!
      '
      'lblMSA
      '
      Me.lblMSA.Height = 0.1979167!
      Me.lblMSA.HyperLink = Nothing
      Me.lblMSA.Left = 5.4375!
      Me.lblMSA.Name = "lblMSA"
      Me.lblMSA.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.lblMSA.Text = "Label6"
      Me.lblMSA.Top = 0.5625!
      Me.lblMSA.Width = 1.0!
      '
      'Detail1
      '
      Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblLoanCntAmt, Me.Line2, Me.lblCategory, Me.lblOrig, Me.lblPurch, Me.lblOrigCnt, Me.lblOrigAmt, Me.lblPurchCnt, Me.lblPurchAmt, Me.lblLE100K, Me.lblGT100K, Me.lblGT250K, Me.txtOrigNumLE100K, Me.txtOrigNumGT100K, Me.txtOrigNumGT250K, Me.txtOrigAmtLE100K, Me.txtOrigAmtGT100K, Me.txtOrigAmtGT250K, Me.txtPurchNumLE100K, Me.txtPurchNumGT100K, Me.txtPurchNumGT250K, Me.txtPurchAmtLE100K, Me.txtPurchAmtGT100K, Me.txtPurchAmtGT250K, Me.Line3, Me.lblTotalLoanCnt, Me.txtOrigNumTotal, Me.txtOrigAmtTotal, Me.txtPurchNumTotal, Me.txtPurchAmtTotal, Me.Line4, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label18, Me.Label19, Me.txtPercOrigNumLE100K, Me.txtPercOrigNumGT100K, Me.txtPercOrigNumGT250K, Me.txtPercOrigAmtLE100K, Me.txtPercOrigAmtGT100K, Me.txtPercOrigAmtGT250K, Me.txtPercPurchNumLE100K, Me.txtPercPurchNumGT100K, Me.txtPercPurchNumGT250K, Me.txtPercPurchAmtLE100K, Me.txtPercPurchAmtGT100K, Me.txtPercPurchAmtGT250K, Me.Line5, Me.Label20, Me.txtPercOrigNumTotal, Me.txtPercOrigAmtTotal, Me.txtPercPurchNumTotal, Me.txtPercPurchAmtTotal, Me.Label22, Me.Line6, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.txtRevNumLE1M, Me.txtAffLoanNum, Me.txtRevAmtLE1M, Me.txtAffLoanAmt, Me.txtRevPercNumLE1M, Me.txtAffLoanPercNum, Me.txtRevPercAmtLE1M, Me.txtAffLoanPercAmt, Me.Line7, Me.Label34})
      Me.Detail1.Height = 4.645833!
      Me.Detail1.Name = "Detail1"
      '
      'lblLoanCntAmt
      '
      Me.lblLoanCntAmt.Height = 0.1875!
      Me.lblLoanCntAmt.HyperLink = Nothing
      Me.lblLoanCntAmt.Left = 0.0625!
      Me.lblLoanCntAmt.Name = "lblLoanCntAmt"
      Me.lblLoanCntAmt.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set" & _
          ": 0"
      Me.lblLoanCntAmt.Text = "LOAN COUNTS AND AMOUNTS BY LOAN VALUE CATEGORY"
      Me.lblLoanCntAmt.Top = 0.25!
      Me.lblLoanCntAmt.Width = 3.625!
      '
      'Line2
      '
      Me.Line2.Height = 0!
      Me.Line2.Left = 0.04166667!
      Me.Line2.LineWeight = 1.0!
      Me.Line2.Name = "Line2"
      Me.Line2.Top = 0.90625!
      Me.Line2.Width = 6.385417!
      Me.Line2.X1 = 0.04166667!
      Me.Line2.X2 = 6.427083!
      Me.Line2.Y1 = 0.90625!
      Me.Line2.Y2 = 0.90625!
      '
      'lblCategory
      '
      Me.lblCategory.Height = 0.1875!
      Me.lblCategory.HyperLink = Nothing
      Me.lblCategory.Left = 0.0625!
      Me.lblCategory.Name = "lblCategory"
      Me.lblCategory.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set" & _
          ": 0"
      Me.lblCategory.Text = "LOAN VALUE CATEGORY"
      Me.lblCategory.Top = 0.75!
      Me.lblCategory.Width = 1.5625!
      '
      'lblOrig
      '
      Me.lblOrig.Height = 0.1875!
      Me.lblOrig.HyperLink = Nothing
      Me.lblOrig.Left = 3.125!
      Me.lblOrig.Name = "lblOrig"
      Me.lblOrig.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
          "enter; ddo-char-set: 0"
      Me.lblOrig.Text = "ORIGINATED"
      Me.lblOrig.Top = 0.5625!
      Me.lblOrig.Width = 0.8125!
      '
      'lblPurch
      '
      Me.lblPurch.Height = 0.1875!
      Me.lblPurch.HyperLink = Nothing
      Me.lblPurch.Left = 5.1875!
      Me.lblPurch.Name = "lblPurch"
      Me.lblPurch.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
          "enter; ddo-char-set: 0"
      Me.lblPurch.Text = "PURCHASED"
      Me.lblPurch.Top = 0.5625!
      Me.lblPurch.Width = 0.8125!
      '
      'lblOrigCnt
      '
      Me.lblOrigCnt.Height = 0.1875!
      Me.lblOrigCnt.HyperLink = Nothing
      Me.lblOrigCnt.Left = 2.8125!
      Me.lblOrigCnt.Name = "lblOrigCnt"
      Me.lblOrigCnt.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.lblOrigCnt.Text = "COUNT"
      Me.lblOrigCnt.Top = 0.75!
      Me.lblOrigCnt.Width = 0.5!
      '
      'lblOrigAmt
      '
      Me.lblOrigAmt.Height = 0.1875!
      Me.lblOrigAmt.HyperLink = Nothing
      Me.lblOrigAmt.Left = 3.625!
      Me.lblOrigAmt.Name = "lblOrigAmt"
      Me.lblOrigAmt.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.lblOrigAmt.Text = "AMOUNT"
      Me.lblOrigAmt.Top = 0.75!
      Me.lblOrigAmt.Width = 0.5625!
      '
      'lblPurchCnt
      '
      Me.lblPurchCnt.Height = 0.1875!
      Me.lblPurchCnt.HyperLink = Nothing
      Me.lblPurchCnt.Left = 4.9375!
      Me.lblPurchCnt.Name = "lblPurchCnt"
      Me.lblPurchCnt.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.lblPurchCnt.Text = "COUNT"
      Me.lblPurchCnt.Top = 0.75!
      Me.lblPurchCnt.Width = 0.5!
      '
      'lblPurchAmt
      '
      Me.lblPurchAmt.Height = 0.1875!
      Me.lblPurchAmt.HyperLink = Nothing
      Me.lblPurchAmt.Left = 5.625!
      Me.lblPurchAmt.Name = "lblPurchAmt"
      Me.lblPurchAmt.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.lblPurchAmt.Text = "AMOUNT"
      Me.lblPurchAmt.Top = 0.75!
      Me.lblPurchAmt.Width = 0.5625!
      '
      'lblLE100K
      '
      Me.lblLE100K.Height = 0.1979167!
      Me.lblLE100K.HyperLink = Nothing
      Me.lblLE100K.Left = 0.0625!
      Me.lblLE100K.Name = "lblLE100K"
      Me.lblLE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.lblLE100K.Text = "<=$100,000"
      Me.lblLE100K.Top = 0.9375!
      Me.lblLE100K.Width = 1.0!
      '
      'lblGT100K
      '
      Me.lblGT100K.Height = 0.1875!
      Me.lblGT100K.HyperLink = Nothing
      Me.lblGT100K.Left = 0.0625!
      Me.lblGT100K.Name = "lblGT100K"
      Me.lblGT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.lblGT100K.Text = ">$100,000 and $250,000"
      Me.lblGT100K.Top = 1.125!
      Me.lblGT100K.Width = 1.25!
      '
      'lblGT250K
      '
      Me.lblGT250K.Height = 0.1979167!
      Me.lblGT250K.HyperLink = Nothing
      Me.lblGT250K.Left = 0.0625!
      Me.lblGT250K.Name = "lblGT250K"
      Me.lblGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.lblGT250K.Text = ">$250,000"
      Me.lblGT250K.Top = 1.3125!
      Me.lblGT250K.Width = 1.0!
      '
      'txtOrigNumLE100K
      '
      Me.txtOrigNumLE100K.Height = 0.1875!
      Me.txtOrigNumLE100K.Left = 2.875!
      Me.txtOrigNumLE100K.Name = "txtOrigNumLE100K"
      Me.txtOrigNumLE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtOrigNumLE100K.Text = "0"
      Me.txtOrigNumLE100K.Top = 0.9375!
      Me.txtOrigNumLE100K.Width = 0.4375!
      '
      'txtOrigNumGT100K
      '
      Me.txtOrigNumGT100K.Height = 0.1875!
      Me.txtOrigNumGT100K.Left = 2.875!
      Me.txtOrigNumGT100K.Name = "txtOrigNumGT100K"
      Me.txtOrigNumGT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtOrigNumGT100K.Text = "0"
      Me.txtOrigNumGT100K.Top = 1.125!
      Me.txtOrigNumGT100K.Width = 0.4375!
      '
      'txtOrigNumGT250K
      '
      Me.txtOrigNumGT250K.Height = 0.1875!
      Me.txtOrigNumGT250K.Left = 2.875!
      Me.txtOrigNumGT250K.Name = "txtOrigNumGT250K"
      Me.txtOrigNumGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtOrigNumGT250K.Text = "0"
      Me.txtOrigNumGT250K.Top = 1.3125!
      Me.txtOrigNumGT250K.Width = 0.4375!
      '
      'txtOrigAmtLE100K
      '
      Me.txtOrigAmtLE100K.Height = 0.1875!
      Me.txtOrigAmtLE100K.Left = 3.75!
      Me.txtOrigAmtLE100K.Name = "txtOrigAmtLE100K"
      Me.txtOrigAmtLE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtOrigAmtLE100K.Text = "0"
      Me.txtOrigAmtLE100K.Top = 0.9375!
      Me.txtOrigAmtLE100K.Width = 0.4375!
      '
      'txtOrigAmtGT100K
      '
      Me.txtOrigAmtGT100K.Height = 0.1875!
      Me.txtOrigAmtGT100K.Left = 3.75!
      Me.txtOrigAmtGT100K.Name = "txtOrigAmtGT100K"
      Me.txtOrigAmtGT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtOrigAmtGT100K.Text = "0"
      Me.txtOrigAmtGT100K.Top = 1.125!
      Me.txtOrigAmtGT100K.Width = 0.4375!
      '
      'txtOrigAmtGT250K
      '
      Me.txtOrigAmtGT250K.Height = 0.1875!
      Me.txtOrigAmtGT250K.Left = 3.75!
      Me.txtOrigAmtGT250K.Name = "txtOrigAmtGT250K"
      Me.txtOrigAmtGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtOrigAmtGT250K.Text = "0"
      Me.txtOrigAmtGT250K.Top = 1.3125!
      Me.txtOrigAmtGT250K.Width = 0.4375!
      '
      'txtPurchNumLE100K
      '
      Me.txtPurchNumLE100K.Height = 0.1875!
      Me.txtPurchNumLE100K.Left = 5.0!
      Me.txtPurchNumLE100K.Name = "txtPurchNumLE100K"
      Me.txtPurchNumLE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPurchNumLE100K.Text = "0"
      Me.txtPurchNumLE100K.Top = 0.9375!
      Me.txtPurchNumLE100K.Width = 0.4375!
      '
      'txtPurchNumGT100K
      '
      Me.txtPurchNumGT100K.Height = 0.1875!
      Me.txtPurchNumGT100K.Left = 5.0!
      Me.txtPurchNumGT100K.Name = "txtPurchNumGT100K"
      Me.txtPurchNumGT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPurchNumGT100K.Text = "0"
      Me.txtPurchNumGT100K.Top = 1.125!
      Me.txtPurchNumGT100K.Width = 0.4375!
      '
      'txtPurchNumGT250K
      '
      Me.txtPurchNumGT250K.Height = 0.1875!
      Me.txtPurchNumGT250K.Left = 5.0!
      Me.txtPurchNumGT250K.Name = "txtPurchNumGT250K"
      Me.txtPurchNumGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPurchNumGT250K.Text = "0"
      Me.txtPurchNumGT250K.Top = 1.3125!
      Me.txtPurchNumGT250K.Width = 0.4375!
      '
      'txtPurchAmtLE100K
      '
      Me.txtPurchAmtLE100K.Height = 0.1875!
      Me.txtPurchAmtLE100K.Left = 5.75!
      Me.txtPurchAmtLE100K.Name = "txtPurchAmtLE100K"
      Me.txtPurchAmtLE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPurchAmtLE100K.Text = "0"
      Me.txtPurchAmtLE100K.Top = 0.9375!
      Me.txtPurchAmtLE100K.Width = 0.4375!
      '
      'txtPurchAmtGT100K
      '
      Me.txtPurchAmtGT100K.Height = 0.1875!
      Me.txtPurchAmtGT100K.Left = 5.75!
      Me.txtPurchAmtGT100K.Name = "txtPurchAmtGT100K"
      Me.txtPurchAmtGT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPurchAmtGT100K.Text = "0"
      Me.txtPurchAmtGT100K.Top = 1.125!
      Me.txtPurchAmtGT100K.Width = 0.4375!
      '
      'txtPurchAmtGT250K
      '
      Me.txtPurchAmtGT250K.Height = 0.1875!
      Me.txtPurchAmtGT250K.Left = 5.75!
      Me.txtPurchAmtGT250K.Name = "txtPurchAmtGT250K"
      Me.txtPurchAmtGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPurchAmtGT250K.Text = "0"
      Me.txtPurchAmtGT250K.Top = 1.3125!
      Me.txtPurchAmtGT250K.Width = 0.4375!
      '
      'Line3
      '
      Me.Line3.Height = 0!
      Me.Line3.Left = 0.06250001!
      Me.Line3.LineWeight = 1.0!
      Me.Line3.Name = "Line3"
      Me.Line3.Top = 1.46875!
      Me.Line3.Width = 6.385417!
      Me.Line3.X1 = 0.06250001!
      Me.Line3.X2 = 6.447917!
      Me.Line3.Y1 = 1.46875!
      Me.Line3.Y2 = 1.46875!
      '
      'lblTotalLoanCnt
      '
      Me.lblTotalLoanCnt.Height = 0.1979167!
      Me.lblTotalLoanCnt.HyperLink = Nothing
      Me.lblTotalLoanCnt.Left = 0.0625!
      Me.lblTotalLoanCnt.Name = "lblTotalLoanCnt"
      Me.lblTotalLoanCnt.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; ddo-char-set: 0"
      Me.lblTotalLoanCnt.Text = "Total"
      Me.lblTotalLoanCnt.Top = 1.5!
      Me.lblTotalLoanCnt.Width = 1.0!
      '
      'txtOrigNumTotal
      '
      Me.txtOrigNumTotal.Height = 0.1875!
      Me.txtOrigNumTotal.Left = 2.875!
      Me.txtOrigNumTotal.Name = "txtOrigNumTotal"
      Me.txtOrigNumTotal.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: rig" & _
          "ht; ddo-char-set: 0"
      Me.txtOrigNumTotal.Text = "0"
      Me.txtOrigNumTotal.Top = 1.5!
      Me.txtOrigNumTotal.Width = 0.4375!
      '
      'txtOrigAmtTotal
      '
      Me.txtOrigAmtTotal.Height = 0.1875!
      Me.txtOrigAmtTotal.Left = 3.75!
      Me.txtOrigAmtTotal.Name = "txtOrigAmtTotal"
      Me.txtOrigAmtTotal.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: rig" & _
          "ht; ddo-char-set: 0"
      Me.txtOrigAmtTotal.Text = "0"
      Me.txtOrigAmtTotal.Top = 1.5!
      Me.txtOrigAmtTotal.Width = 0.4375!
      '
      'txtPurchNumTotal
      '
      Me.txtPurchNumTotal.Height = 0.1875!
      Me.txtPurchNumTotal.Left = 5.0!
      Me.txtPurchNumTotal.Name = "txtPurchNumTotal"
      Me.txtPurchNumTotal.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: rig" & _
          "ht; ddo-char-set: 0"
      Me.txtPurchNumTotal.Text = "0"
      Me.txtPurchNumTotal.Top = 1.5!
      Me.txtPurchNumTotal.Width = 0.4375!
      '
      'txtPurchAmtTotal
      '
      Me.txtPurchAmtTotal.Height = 0.1875!
      Me.txtPurchAmtTotal.Left = 5.75!
      Me.txtPurchAmtTotal.Name = "txtPurchAmtTotal"
      Me.txtPurchAmtTotal.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: rig" & _
          "ht; ddo-char-set: 0"
      Me.txtPurchAmtTotal.Text = "0"
      Me.txtPurchAmtTotal.Top = 1.5!
      Me.txtPurchAmtTotal.Width = 0.4375!
      '
      'Line4
      '
      Me.Line4.Height = 0!
      Me.Line4.Left = 0.04166667!
      Me.Line4.LineWeight = 1.0!
      Me.Line4.Name = "Line4"
      Me.Line4.Top = 2.541667!
      Me.Line4.Width = 6.385417!
      Me.Line4.X1 = 0.04166667!
      Me.Line4.X2 = 6.427083!
      Me.Line4.Y1 = 2.541667!
      Me.Line4.Y2 = 2.541667!
      '
      'Label4
      '
      Me.Label4.Height = 0.1875!
      Me.Label4.HyperLink = Nothing
      Me.Label4.Left = 0.0625!
      Me.Label4.Name = "Label4"
      Me.Label4.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
          " 0"
      Me.Label4.Text = "LOAN VALUE CATEGORY"
      Me.Label4.Top = 2.375!
      Me.Label4.Width = 1.5625!
      '
      'Label5
      '
      Me.Label5.Height = 0.1875!
      Me.Label5.HyperLink = Nothing
      Me.Label5.Left = 3.125!
      Me.Label5.Name = "Label5"
      Me.Label5.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
          "enter; ddo-char-set: 0"
      Me.Label5.Text = "ORIGINATED"
      Me.Label5.Top = 2.1875!
      Me.Label5.Width = 0.8125!
      '
      'Label6
      '
      Me.Label6.Height = 0.1875!
      Me.Label6.HyperLink = Nothing
      Me.Label6.Left = 5.1875!
      Me.Label6.Name = "Label6"
      Me.Label6.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
          "enter; ddo-char-set: 0"
      Me.Label6.Text = "PURCHASED"
      Me.Label6.Top = 2.1875!
      Me.Label6.Width = 0.8125!
      '
      'Label7
      '
      Me.Label7.Height = 0.1875!
      Me.Label7.HyperLink = Nothing
      Me.Label7.Left = 2.8125!
      Me.Label7.Name = "Label7"
      Me.Label7.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.Label7.Text = "COUNT"
      Me.Label7.Top = 2.375!
      Me.Label7.Width = 0.5!
      '
      'Label8
      '
      Me.Label8.Height = 0.1875!
      Me.Label8.HyperLink = Nothing
      Me.Label8.Left = 3.625!
      Me.Label8.Name = "Label8"
      Me.Label8.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.Label8.Text = "AMOUNT"
      Me.Label8.Top = 2.375!
      Me.Label8.Width = 0.5625!
      '
      'Label9
      '
      Me.Label9.Height = 0.1875!
      Me.Label9.HyperLink = Nothing
      Me.Label9.Left = 4.9375!
      Me.Label9.Name = "Label9"
      Me.Label9.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.Label9.Text = "COUNT"
      Me.Label9.Top = 2.375!
      Me.Label9.Width = 0.5!
      '
      'Label10
      '
      Me.Label10.Height = 0.1875!
      Me.Label10.HyperLink = Nothing
      Me.Label10.Left = 5.625!
      Me.Label10.Name = "Label10"
      Me.Label10.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.Label10.Text = "AMOUNT"
      Me.Label10.Top = 2.375!
      Me.Label10.Width = 0.5625!
      '
      'Label11
      '
      Me.Label11.Height = 0.1979167!
      Me.Label11.HyperLink = Nothing
      Me.Label11.Left = 0.0625!
      Me.Label11.Name = "Label11"
      Me.Label11.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.Label11.Text = "<=$100,000"
      Me.Label11.Top = 2.5625!
      Me.Label11.Width = 1.0!
      '
      'Label18
      '
      Me.Label18.Height = 0.1875!
      Me.Label18.HyperLink = Nothing
      Me.Label18.Left = 0.0625!
      Me.Label18.Name = "Label18"
      Me.Label18.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.Label18.Text = ">$100,000 and $250,000"
      Me.Label18.Top = 2.75!
      Me.Label18.Width = 1.25!
      '
      'Label19
      '
      Me.Label19.Height = 0.1979167!
      Me.Label19.HyperLink = Nothing
      Me.Label19.Left = 0.0625!
      Me.Label19.Name = "Label19"
      Me.Label19.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.Label19.Text = ">$250,000"
      Me.Label19.Top = 2.9375!
      Me.Label19.Width = 1.0!
      '
      'txtPercOrigNumLE100K
      '
      Me.txtPercOrigNumLE100K.CharacterSpacing = 1.0!
      Me.txtPercOrigNumLE100K.Height = 0.1875!
      Me.txtPercOrigNumLE100K.Left = 2.875!
      Me.txtPercOrigNumLE100K.Name = "txtPercOrigNumLE100K"
      Me.txtPercOrigNumLE100K.OutputFormat = resources.GetString("txtPercOrigNumLE100K.OutputFormat")
      Me.txtPercOrigNumLE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercOrigNumLE100K.Text = "0.00%"
      Me.txtPercOrigNumLE100K.Top = 2.5625!
      Me.txtPercOrigNumLE100K.Width = 0.4375!
      '
      'txtPercOrigNumGT100K
      '
      Me.txtPercOrigNumGT100K.CharacterSpacing = 1.0!
      Me.txtPercOrigNumGT100K.Height = 0.1875!
      Me.txtPercOrigNumGT100K.Left = 2.875!
      Me.txtPercOrigNumGT100K.Name = "txtPercOrigNumGT100K"
      Me.txtPercOrigNumGT100K.OutputFormat = resources.GetString("txtPercOrigNumGT100K.OutputFormat")
      Me.txtPercOrigNumGT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercOrigNumGT100K.Text = "0.00%"
      Me.txtPercOrigNumGT100K.Top = 2.75!
      Me.txtPercOrigNumGT100K.Width = 0.4375!
      '
      'txtPercOrigNumGT250K
      '
      Me.txtPercOrigNumGT250K.CharacterSpacing = 1.0!
      Me.txtPercOrigNumGT250K.Height = 0.1875!
      Me.txtPercOrigNumGT250K.Left = 2.875!
      Me.txtPercOrigNumGT250K.Name = "txtPercOrigNumGT250K"
      Me.txtPercOrigNumGT250K.OutputFormat = resources.GetString("txtPercOrigNumGT250K.OutputFormat")
      Me.txtPercOrigNumGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercOrigNumGT250K.Text = "0.00%"
      Me.txtPercOrigNumGT250K.Top = 2.9375!
      Me.txtPercOrigNumGT250K.Width = 0.4375!
      '
      'txtPercOrigAmtLE100K
      '
      Me.txtPercOrigAmtLE100K.CharacterSpacing = 1.0!
      Me.txtPercOrigAmtLE100K.Height = 0.1875!
      Me.txtPercOrigAmtLE100K.Left = 3.75!
      Me.txtPercOrigAmtLE100K.Name = "txtPercOrigAmtLE100K"
      Me.txtPercOrigAmtLE100K.OutputFormat = resources.GetString("txtPercOrigAmtLE100K.OutputFormat")
      Me.txtPercOrigAmtLE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercOrigAmtLE100K.Text = "0.00%"
      Me.txtPercOrigAmtLE100K.Top = 2.5625!
      Me.txtPercOrigAmtLE100K.Width = 0.4375!
      '
      'txtPercOrigAmtGT100K
      '
      Me.txtPercOrigAmtGT100K.CharacterSpacing = 1.0!
      Me.txtPercOrigAmtGT100K.Height = 0.1875!
      Me.txtPercOrigAmtGT100K.Left = 3.75!
      Me.txtPercOrigAmtGT100K.Name = "txtPercOrigAmtGT100K"
      Me.txtPercOrigAmtGT100K.OutputFormat = resources.GetString("txtPercOrigAmtGT100K.OutputFormat")
      Me.txtPercOrigAmtGT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercOrigAmtGT100K.Text = "0.00%"
      Me.txtPercOrigAmtGT100K.Top = 2.75!
      Me.txtPercOrigAmtGT100K.Width = 0.4375!
      '
      'txtPercOrigAmtGT250K
      '
      Me.txtPercOrigAmtGT250K.CharacterSpacing = 1.0!
      Me.txtPercOrigAmtGT250K.Height = 0.1875!
      Me.txtPercOrigAmtGT250K.Left = 3.75!
      Me.txtPercOrigAmtGT250K.Name = "txtPercOrigAmtGT250K"
      Me.txtPercOrigAmtGT250K.OutputFormat = resources.GetString("txtPercOrigAmtGT250K.OutputFormat")
      Me.txtPercOrigAmtGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercOrigAmtGT250K.Text = "0.00%"
      Me.txtPercOrigAmtGT250K.Top = 2.9375!
      Me.txtPercOrigAmtGT250K.Width = 0.4375!
      '
      'txtPercPurchNumLE100K
      '
      Me.txtPercPurchNumLE100K.CharacterSpacing = 1.0!
      Me.txtPercPurchNumLE100K.Height = 0.1875!
      Me.txtPercPurchNumLE100K.Left = 5.0!
      Me.txtPercPurchNumLE100K.Name = "txtPercPurchNumLE100K"
      Me.txtPercPurchNumLE100K.OutputFormat = resources.GetString("txtPercPurchNumLE100K.OutputFormat")
      Me.txtPercPurchNumLE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercPurchNumLE100K.Text = "0.00%"
      Me.txtPercPurchNumLE100K.Top = 2.5625!
      Me.txtPercPurchNumLE100K.Width = 0.4375!
      '
      'txtPercPurchNumGT100K
      '
      Me.txtPercPurchNumGT100K.CharacterSpacing = 1.0!
      Me.txtPercPurchNumGT100K.Height = 0.1875!
      Me.txtPercPurchNumGT100K.Left = 5.0!
      Me.txtPercPurchNumGT100K.Name = "txtPercPurchNumGT100K"
      Me.txtPercPurchNumGT100K.OutputFormat = resources.GetString("txtPercPurchNumGT100K.OutputFormat")
      Me.txtPercPurchNumGT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercPurchNumGT100K.Text = "0.00%"
      Me.txtPercPurchNumGT100K.Top = 2.75!
      Me.txtPercPurchNumGT100K.Width = 0.4375!
      '
      'txtPercPurchNumGT250K
      '
      Me.txtPercPurchNumGT250K.CharacterSpacing = 1.0!
      Me.txtPercPurchNumGT250K.Height = 0.1875!
      Me.txtPercPurchNumGT250K.Left = 5.0!
      Me.txtPercPurchNumGT250K.Name = "txtPercPurchNumGT250K"
      Me.txtPercPurchNumGT250K.OutputFormat = resources.GetString("txtPercPurchNumGT250K.OutputFormat")
      Me.txtPercPurchNumGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercPurchNumGT250K.Text = "0.00%"
      Me.txtPercPurchNumGT250K.Top = 2.9375!
      Me.txtPercPurchNumGT250K.Width = 0.4375!
      '
      'txtPercPurchAmtLE100K
      '
      Me.txtPercPurchAmtLE100K.CharacterSpacing = 1.0!
      Me.txtPercPurchAmtLE100K.Height = 0.1875!
      Me.txtPercPurchAmtLE100K.Left = 5.75!
      Me.txtPercPurchAmtLE100K.Name = "txtPercPurchAmtLE100K"
      Me.txtPercPurchAmtLE100K.OutputFormat = resources.GetString("txtPercPurchAmtLE100K.OutputFormat")
      Me.txtPercPurchAmtLE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercPurchAmtLE100K.Text = "0.00%"
      Me.txtPercPurchAmtLE100K.Top = 2.5625!
      Me.txtPercPurchAmtLE100K.Width = 0.4375!
      '
      'txtPercPurchAmtGT100K
      '
      Me.txtPercPurchAmtGT100K.CharacterSpacing = 1.0!
      Me.txtPercPurchAmtGT100K.Height = 0.1875!
      Me.txtPercPurchAmtGT100K.Left = 5.75!
      Me.txtPercPurchAmtGT100K.Name = "txtPercPurchAmtGT100K"
      Me.txtPercPurchAmtGT100K.OutputFormat = resources.GetString("txtPercPurchAmtGT100K.OutputFormat")
      Me.txtPercPurchAmtGT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercPurchAmtGT100K.Text = "0.00%"
      Me.txtPercPurchAmtGT100K.Top = 2.75!
      Me.txtPercPurchAmtGT100K.Width = 0.4375!
      '
      'txtPercPurchAmtGT250K
      '
      Me.txtPercPurchAmtGT250K.CharacterSpacing = 1.0!
      Me.txtPercPurchAmtGT250K.Height = 0.1875!
      Me.txtPercPurchAmtGT250K.Left = 5.75!
      Me.txtPercPurchAmtGT250K.Name = "txtPercPurchAmtGT250K"
      Me.txtPercPurchAmtGT250K.OutputFormat = resources.GetString("txtPercPurchAmtGT250K.OutputFormat")
      Me.txtPercPurchAmtGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtPercPurchAmtGT250K.Text = "0.00%"
      Me.txtPercPurchAmtGT250K.Top = 2.9375!
      Me.txtPercPurchAmtGT250K.Width = 0.4375!
      '
      'Line5
      '
      Me.Line5.Height = 0!
      Me.Line5.Left = 0.0625!
      Me.Line5.LineWeight = 1.0!
      Me.Line5.Name = "Line5"
      Me.Line5.Top = 3.104167!
      Me.Line5.Width = 6.385417!
      Me.Line5.X1 = 0.0625!
      Me.Line5.X2 = 6.447917!
      Me.Line5.Y1 = 3.104167!
      Me.Line5.Y2 = 3.104167!
      '
      'Label20
      '
      Me.Label20.Height = 0.1979167!
      Me.Label20.HyperLink = Nothing
      Me.Label20.Left = 0.0625!
      Me.Label20.Name = "Label20"
      Me.Label20.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; ddo-char-set: 0"
      Me.Label20.Text = "Total"
      Me.Label20.Top = 3.125!
      Me.Label20.Width = 1.0!
      '
      'txtPercOrigNumTotal
      '
      Me.txtPercOrigNumTotal.CharacterSpacing = 1.0!
      Me.txtPercOrigNumTotal.Height = 0.1875!
      Me.txtPercOrigNumTotal.Left = 2.875!
      Me.txtPercOrigNumTotal.Name = "txtPercOrigNumTotal"
      Me.txtPercOrigNumTotal.OutputFormat = resources.GetString("txtPercOrigNumTotal.OutputFormat")
      Me.txtPercOrigNumTotal.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: rig" & _
          "ht; ddo-char-set: 0"
      Me.txtPercOrigNumTotal.Text = "0.00%"
      Me.txtPercOrigNumTotal.Top = 3.125!
      Me.txtPercOrigNumTotal.Width = 0.4375!
      '
      'txtPercOrigAmtTotal
      '
      Me.txtPercOrigAmtTotal.CharacterSpacing = 1.0!
      Me.txtPercOrigAmtTotal.Height = 0.1875!
      Me.txtPercOrigAmtTotal.Left = 3.75!
      Me.txtPercOrigAmtTotal.Name = "txtPercOrigAmtTotal"
      Me.txtPercOrigAmtTotal.OutputFormat = resources.GetString("txtPercOrigAmtTotal.OutputFormat")
      Me.txtPercOrigAmtTotal.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: rig" & _
          "ht; ddo-char-set: 0"
      Me.txtPercOrigAmtTotal.Text = "0.00%"
      Me.txtPercOrigAmtTotal.Top = 3.125!
      Me.txtPercOrigAmtTotal.Width = 0.4375!
      '
      'txtPercPurchNumTotal
      '
      Me.txtPercPurchNumTotal.CharacterSpacing = 1.0!
      Me.txtPercPurchNumTotal.Height = 0.1875!
      Me.txtPercPurchNumTotal.Left = 5.0!
      Me.txtPercPurchNumTotal.Name = "txtPercPurchNumTotal"
      Me.txtPercPurchNumTotal.OutputFormat = resources.GetString("txtPercPurchNumTotal.OutputFormat")
      Me.txtPercPurchNumTotal.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: rig" & _
          "ht; ddo-char-set: 0"
      Me.txtPercPurchNumTotal.Text = "0.00%"
      Me.txtPercPurchNumTotal.Top = 3.125!
      Me.txtPercPurchNumTotal.Width = 0.4375!
      '
      'txtPercPurchAmtTotal
      '
      Me.txtPercPurchAmtTotal.CharacterSpacing = 1.0!
      Me.txtPercPurchAmtTotal.Height = 0.1875!
      Me.txtPercPurchAmtTotal.Left = 5.75!
      Me.txtPercPurchAmtTotal.Name = "txtPercPurchAmtTotal"
      Me.txtPercPurchAmtTotal.OutputFormat = resources.GetString("txtPercPurchAmtTotal.OutputFormat")
      Me.txtPercPurchAmtTotal.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: rig" & _
          "ht; ddo-char-set: 0"
      Me.txtPercPurchAmtTotal.Text = "0.00%"
      Me.txtPercPurchAmtTotal.Top = 3.125!
      Me.txtPercPurchAmtTotal.Width = 0.4375!
      '
      'Label22
      '
      Me.Label22.Height = 0.1875!
      Me.Label22.HyperLink = Nothing
      Me.Label22.Left = 0.0625!
      Me.Label22.Name = "Label22"
      Me.Label22.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
          " 0"
      Me.Label22.Text = "LOAN COUNTS AND AMOUNT PERCENTAGES BY LOAN VALUE CATEGORY"
      Me.Label22.Top = 1.875!
      Me.Label22.Width = 4.375!
      '
      'Line6
      '
      Me.Line6.Height = 0!
      Me.Line6.Left = 0.04166667!
      Me.Line6.LineWeight = 1.0!
      Me.Line6.Name = "Line6"
      Me.Line6.Top = 4.177083!
      Me.Line6.Width = 6.385417!
      Me.Line6.X1 = 0.04166667!
      Me.Line6.X2 = 6.427083!
      Me.Line6.Y1 = 4.177083!
      Me.Line6.Y2 = 4.177083!
      '
      'Label23
      '
      Me.Label23.Height = 0.1875!
      Me.Label23.HyperLink = Nothing
      Me.Label23.Left = 0.0625!
      Me.Label23.Name = "Label23"
      Me.Label23.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
          " 0"
      Me.Label23.Text = "LOAN VALUE CATEGORY"
      Me.Label23.Top = 4.0!
      Me.Label23.Width = 1.5625!
      '
      'Label24
      '
      Me.Label24.Height = 0.1875!
      Me.Label24.HyperLink = Nothing
      Me.Label24.Left = 2.875!
      Me.Label24.Name = "Label24"
      Me.Label24.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
          "enter; ddo-char-set: 0"
      Me.Label24.Text = "AGGREGATE VALUES"
      Me.Label24.Top = 3.8125!
      Me.Label24.Width = 1.3125!
      '
      'Label25
      '
      Me.Label25.Height = 0.1875!
      Me.Label25.HyperLink = Nothing
      Me.Label25.Left = 4.75!
      Me.Label25.Name = "Label25"
      Me.Label25.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
          "enter; ddo-char-set: 0"
      Me.Label25.Text = "AGGREGATE PERCENTAGE"
      Me.Label25.Top = 3.8125!
      Me.Label25.Width = 1.625!
      '
      'Label26
      '
      Me.Label26.Height = 0.1875!
      Me.Label26.HyperLink = Nothing
      Me.Label26.Left = 2.8125!
      Me.Label26.Name = "Label26"
      Me.Label26.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.Label26.Text = "COUNT"
      Me.Label26.Top = 4.0!
      Me.Label26.Width = 0.5!
      '
      'Label27
      '
      Me.Label27.Height = 0.1875!
      Me.Label27.HyperLink = Nothing
      Me.Label27.Left = 3.625!
      Me.Label27.Name = "Label27"
      Me.Label27.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.Label27.Text = "AMOUNT"
      Me.Label27.Top = 4.0!
      Me.Label27.Width = 0.5625!
      '
      'Label28
      '
      Me.Label28.Height = 0.1875!
      Me.Label28.HyperLink = Nothing
      Me.Label28.Left = 4.9375!
      Me.Label28.Name = "Label28"
      Me.Label28.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.Label28.Text = "COUNT"
      Me.Label28.Top = 4.0!
      Me.Label28.Width = 0.5!
      '
      'Label29
      '
      Me.Label29.Height = 0.1875!
      Me.Label29.HyperLink = Nothing
      Me.Label29.Left = 5.625!
      Me.Label29.Name = "Label29"
      Me.Label29.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: r" & _
          "ight; ddo-char-set: 0"
      Me.Label29.Text = "AMOUNT"
      Me.Label29.Top = 4.0!
      Me.Label29.Width = 0.5625!
      '
      'Label30
      '
      Me.Label30.Height = 0.1875!
      Me.Label30.HyperLink = Nothing
      Me.Label30.Left = 0.0625!
      Me.Label30.Name = "Label30"
      Me.Label30.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.Label30.Text = "Revenues <= 1 Million"
      Me.Label30.Top = 4.1875!
      Me.Label30.Width = 1.625!
      '
      'Label31
      '
      Me.Label31.Height = 0.1875!
      Me.Label31.HyperLink = Nothing
      Me.Label31.Left = 0.0625!
      Me.Label31.Name = "Label31"
      Me.Label31.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
      Me.Label31.Text = "Affiliate Loans"
      Me.Label31.Top = 4.375!
      Me.Label31.Width = 1.25!
      '
      'txtRevNumLE1M
      '
      Me.txtRevNumLE1M.Height = 0.1875!
      Me.txtRevNumLE1M.Left = 2.875!
      Me.txtRevNumLE1M.Name = "txtRevNumLE1M"
      Me.txtRevNumLE1M.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtRevNumLE1M.Text = "0"
      Me.txtRevNumLE1M.Top = 4.1875!
      Me.txtRevNumLE1M.Width = 0.4375!
      '
      'txtAffLoanNum
      '
      Me.txtAffLoanNum.Height = 0.1875!
      Me.txtAffLoanNum.Left = 2.875!
      Me.txtAffLoanNum.Name = "txtAffLoanNum"
      Me.txtAffLoanNum.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtAffLoanNum.Text = "0"
      Me.txtAffLoanNum.Top = 4.375!
      Me.txtAffLoanNum.Width = 0.4375!
      '
      'txtRevAmtLE1M
      '
      Me.txtRevAmtLE1M.Height = 0.1875!
      Me.txtRevAmtLE1M.Left = 3.75!
      Me.txtRevAmtLE1M.Name = "txtRevAmtLE1M"
      Me.txtRevAmtLE1M.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtRevAmtLE1M.Text = "0"
      Me.txtRevAmtLE1M.Top = 4.1875!
      Me.txtRevAmtLE1M.Width = 0.4375!
      '
      'txtAffLoanAmt
      '
      Me.txtAffLoanAmt.Height = 0.1875!
      Me.txtAffLoanAmt.Left = 3.75!
      Me.txtAffLoanAmt.Name = "txtAffLoanAmt"
      Me.txtAffLoanAmt.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtAffLoanAmt.Text = "0"
      Me.txtAffLoanAmt.Top = 4.375!
      Me.txtAffLoanAmt.Width = 0.4375!
      '
      'txtRevPercNumLE1M
      '
      Me.txtRevPercNumLE1M.CharacterSpacing = 1.0!
      Me.txtRevPercNumLE1M.Height = 0.1875!
      Me.txtRevPercNumLE1M.Left = 5.0!
      Me.txtRevPercNumLE1M.Name = "txtRevPercNumLE1M"
      Me.txtRevPercNumLE1M.OutputFormat = resources.GetString("txtRevPercNumLE1M.OutputFormat")
      Me.txtRevPercNumLE1M.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtRevPercNumLE1M.Text = "0.00%"
      Me.txtRevPercNumLE1M.Top = 4.1875!
      Me.txtRevPercNumLE1M.Width = 0.4375!
      '
      'txtAffLoanPercNum
      '
      Me.txtAffLoanPercNum.CharacterSpacing = 1.0!
      Me.txtAffLoanPercNum.Height = 0.1875!
      Me.txtAffLoanPercNum.Left = 5.0!
      Me.txtAffLoanPercNum.Name = "txtAffLoanPercNum"
      Me.txtAffLoanPercNum.OutputFormat = resources.GetString("txtAffLoanPercNum.OutputFormat")
      Me.txtAffLoanPercNum.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtAffLoanPercNum.Text = "0.00%"
      Me.txtAffLoanPercNum.Top = 4.375!
      Me.txtAffLoanPercNum.Width = 0.4375!
      '
      'txtRevPercAmtLE1M
      '
      Me.txtRevPercAmtLE1M.CharacterSpacing = 1.0!
      Me.txtRevPercAmtLE1M.Height = 0.1875!
      Me.txtRevPercAmtLE1M.Left = 5.75!
      Me.txtRevPercAmtLE1M.Name = "txtRevPercAmtLE1M"
      Me.txtRevPercAmtLE1M.OutputFormat = resources.GetString("txtRevPercAmtLE1M.OutputFormat")
      Me.txtRevPercAmtLE1M.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtRevPercAmtLE1M.Text = "0.00%"
      Me.txtRevPercAmtLE1M.Top = 4.1875!
      Me.txtRevPercAmtLE1M.Width = 0.4375!
      '
      'txtAffLoanPercAmt
      '
      Me.txtAffLoanPercAmt.CharacterSpacing = 1.0!
      Me.txtAffLoanPercAmt.Height = 0.1875!
      Me.txtAffLoanPercAmt.Left = 5.75!
      Me.txtAffLoanPercAmt.Name = "txtAffLoanPercAmt"
      Me.txtAffLoanPercAmt.OutputFormat = resources.GetString("txtAffLoanPercAmt.OutputFormat")
      Me.txtAffLoanPercAmt.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set" & _
          ": 0"
      Me.txtAffLoanPercAmt.Text = "0.00%"
      Me.txtAffLoanPercAmt.Top = 4.375!
      Me.txtAffLoanPercAmt.Width = 0.4375!
      '
      'Line7
      '
      Me.Line7.Height = 0!
      Me.Line7.Left = 0.0625!
      Me.Line7.LineWeight = 1.0!
      Me.Line7.Name = "Line7"
      Me.Line7.Top = 4.552083!
      Me.Line7.Width = 6.385417!
      Me.Line7.X1 = 0.0625!
      Me.Line7.X2 = 6.447917!
      Me.Line7.Y1 = 4.552083!
      Me.Line7.Y2 = 4.552083!
      '
      'Label34
      '
      Me.Label34.Height = 0.1875!
      Me.Label34.HyperLink = Nothing
      Me.Label34.Left = 0.0625!
      Me.Label34.Name = "Label34"
      Me.Label34.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
          " 0"
      Me.Label34.Text = "REVENUE AND AFFILIATE LOAN COUNT, AMOUNT AND PERCENTAGES"
      Me.Label34.Top = 3.5!
      Me.Label34.Width = 4.375!
      '
      'lblNoLoans
      '
      Me.lblNoLoans.Height = 0.1875!
      Me.lblNoLoans.HyperLink = Nothing
      Me.lblNoLoans.Left = 0.0625!
      Me.lblNoLoans.Name = "lblNoLoans"
      Me.lblNoLoans.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
          " 0"
      Me.lblNoLoans.Text = "There are no loan records for loan type"
      Me.lblNoLoans.Top = 0!
      Me.lblNoLoans.Visible = False
      Me.lblNoLoans.Width = 4.9375!
      '
      'PageFooter1
      '
      Me.PageFooter1.Name = "PageFooter1"
      '
      'GroupHeader1
      '
      Me.GroupHeader1.Height = 0.1!
      Me.GroupHeader1.Name = "GroupHeader1"
      '
      'GroupFooter1
      '
      Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label32, Me.Label33, Me.Label35, Me.lblNoLoans})
      Me.GroupFooter1.Height = 0.7708333!
      Me.GroupFooter1.Name = "GroupFooter1"
      '
      'Label32
      '
      Me.Label32.Height = 0.1875!
      Me.Label32.HyperLink = Nothing
      Me.Label32.Left = 0.0625!
      Me.Label32.Name = "Label32"
      Me.Label32.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
          " 0"
      Me.Label32.Text = "All amounts are in thousands of dollars."
      Me.Label32.Top = 0!
      Me.Label32.Width = 2.0!
      '
      'Label33
      '
      Me.Label33.Height = 0.1875!
      Me.Label33.HyperLink = Nothing
      Me.Label33.Left = 0.0625!
      Me.Label33.Name = "Label33"
      Me.Label33.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
          " 0"
      Me.Label33.Text = "Warning: This report does not contain information from loan records that are eith" & _
          "er incomplete or contain errors."
      Me.Label33.Top = 0.1875!
      Me.Label33.Width = 5.6875!
      '
      'Label35
      '
      Me.Label35.Height = 0.1875!
      Me.Label35.HyperLink = Nothing
      Me.Label35.Left = 0.0625!
      Me.Label35.Name = "Label35"
      Me.Label35.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
          " 0"
      Me.Label35.Text = "*** End of Composite Summary Report"
      Me.Label35.Top = 0.5625!
      Me.Label35.Width = 2.0!
      '
      'rptCompSummary
      '
      Me.MasterReport = False
      Me.PageSettings.PaperHeight = 11.0!
      Me.PageSettings.PaperWidth = 8.5!
      Me.Sections.Add(Me.PageHeader1)
      Me.Sections.Add(Me.GroupHeader1)
      Me.Sections.Add(Me.Detail1)
      Me.Sections.Add(Me.GroupFooter1)
      Me.Sections.Add(Me.PageFooter1)
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fo" & _
            "nt-size: 10pt; color: Black; text-align: left; vertical-align: top; ddo-char-set" & _
            ": 1", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-size: 16pt; font-style: normal; font-weight: bold", "Heading1", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-style: italic; font-weight: bold", "Heading2", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-size: 13pt; font-style: normal; font-weight: bold", "Heading3", "Normal"))
      CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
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
      CType(Me.lblState, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblCounty, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblTract, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblMSA, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblLoanCntAmt, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblCategory, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblOrig, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblPurch, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblOrigCnt, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblOrigAmt, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblPurchCnt, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblPurchAmt, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblLE100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblGT100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblGT250K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtOrigNumLE100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtOrigNumGT100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtOrigNumGT250K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtOrigAmtLE100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtOrigAmtGT100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtOrigAmtGT250K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPurchNumLE100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPurchNumGT100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPurchNumGT250K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPurchAmtLE100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPurchAmtGT100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPurchAmtGT250K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblTotalLoanCnt, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtOrigNumTotal, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtOrigAmtTotal, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPurchNumTotal, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPurchAmtTotal, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercOrigNumLE100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercOrigNumGT100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercOrigNumGT250K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercOrigAmtLE100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercOrigAmtGT100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercOrigAmtGT250K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercPurchNumLE100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercPurchNumGT100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercPurchNumGT250K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercPurchAmtLE100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercPurchAmtGT100K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercPurchAmtGT250K, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercOrigNumTotal, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercOrigAmtTotal, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercPurchNumTotal, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtPercPurchAmtTotal, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtRevNumLE1M, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtAffLoanNum, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtRevAmtLE1M, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtAffLoanAmt, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtRevPercNumLE1M, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtAffLoanPercNum, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtRevPercAmtLE1M, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtAffLoanPercAmt, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.lblNoLoans, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
  Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
  Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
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
  Friend WithEvents lblState As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblCounty As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblTract As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblMSA As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblNoLoans As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblLoanCntAmt As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents lblCategory As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblOrig As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblPurch As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblOrigCnt As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblOrigAmt As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblPurchCnt As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblPurchAmt As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblLE100K As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblGT100K As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblGT250K As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents txtOrigNumLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtOrigNumGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtOrigNumGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtOrigAmtLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtOrigAmtGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtOrigAmtGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPurchNumLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPurchNumGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPurchNumGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPurchAmtLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPurchAmtGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPurchAmtGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents lblTotalLoanCnt As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents txtOrigNumTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtOrigAmtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPurchNumTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPurchAmtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents txtPercOrigNumLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercOrigNumGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercOrigNumGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercOrigAmtLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercOrigAmtGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercOrigAmtGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercPurchNumLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercPurchNumGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercPurchNumGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercPurchAmtLE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercPurchAmtGT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercPurchAmtGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents txtPercOrigNumTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercOrigAmtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercPurchNumTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtPercPurchAmtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents txtRevNumLE1M As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtAffLoanNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtRevAmtLE1M As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtAffLoanAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtRevPercNumLE1M As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtAffLoanPercNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtRevPercAmtLE1M As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents txtAffLoanPercAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
  Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
  Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
  Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
  Public WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
End Class
