<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptTractIncome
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
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptTractIncome))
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
        Me.PageBreak1 = New GrapeCity.ActiveReports.SectionReportModel.PageBreak()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAA = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtLI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPercNumLI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLIAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPercAmtLI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtModI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPercNumModI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtModIAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPercAmtModI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMidI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPercNumMidI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMidIAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPercAmtMidI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtUI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPercNumUI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtUIAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPercAmtUI = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox18 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox20 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPercNumTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTotalAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPercAmtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblErrorWarning = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblExtra = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercNumLI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLIAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercAmtLI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercNumModI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModIAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercAmtModI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMidI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercNumMidI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMidIAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercAmtMidI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercNumUI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUIAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercAmtUI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercNumTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercAmtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblErrorWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.ReportInfo1, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.lblYear, Me.lblAgency, Me.lblRID, Me.Label12, Me.Label13, Me.Label14, Me.Line1})
        Me.PageHeader1.Height = 1.510417!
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
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 0.375!
        '
        'lblDate
        '
        Me.lblDate.Height = 0.1875!
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Left = 0.5!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblDate.Text = ""
        Me.lblDate.Top = 0.0!
        Me.lblDate.Width = 0.8125!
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
        Me.lblTime.Height = 0.1875!
        Me.lblTime.HyperLink = Nothing
        Me.lblTime.Left = 0.5!
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblTime.Text = ""
        Me.lblTime.Top = 0.1875!
        Me.lblTime.Width = 0.8125!
        '
        'lblHeader
        '
        Me.lblHeader.Height = 0.8125!
        Me.lblHeader.HyperLink = Nothing
        Me.lblHeader.Left = 1.375!
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: cen" & _
    "ter; ddo-char-set: 238"
        Me.lblHeader.Text = ""
        Me.lblHeader.Top = 0.0!
        Me.lblHeader.Width = 3.875!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "Page {PageNumber} of  {PageCount}"
        Me.ReportInfo1.Height = 0.1875!
        Me.ReportInfo1.Left = 5.6875!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-family: Times New Roman; font-size: 8pt; text-align: right; white-space: no" & _
    "wrap; ddo-wrap-mode: nowrap"
        Me.ReportInfo1.Top = 0.0!
        Me.ReportInfo1.Width = 0.75!
        '
        'lblName
        '
        Me.lblName.Height = 0.1875!
        Me.lblName.HyperLink = Nothing
        Me.lblName.Left = 2.0625!
        Me.lblName.Name = "lblName"
        Me.lblName.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblName.Text = ""
        Me.lblName.Top = 0.9375!
        Me.lblName.Width = 2.25!
        '
        'lblAddress
        '
        Me.lblAddress.Height = 0.1875!
        Me.lblAddress.HyperLink = Nothing
        Me.lblAddress.Left = 2.0625!
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblAddress.Text = ""
        Me.lblAddress.Top = 1.125!
        Me.lblAddress.Width = 2.25!
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.Height = 0.1875!
        Me.lblCityStateZip.HyperLink = Nothing
        Me.lblCityStateZip.Left = 2.0625!
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblCityStateZip.Text = ""
        Me.lblCityStateZip.Top = 1.3125!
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
        Me.lblYear.Top = 1.3125!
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
        Me.lblAgency.Top = 1.125!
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
        Me.lblRID.Top = 0.9375!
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
        Me.Label12.Top = 0.9375!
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
        Me.Label13.Top = 1.125!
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
        Me.Label14.Top = 1.3125!
        Me.Label14.Width = 0.875!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0833334!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 1.5!
        Me.Line1.Width = 6.385417!
        Me.Line1.X1 = 0.0833334!
        Me.Line1.X2 = 6.46875!
        Me.Line1.Y1 = 1.5!
        Me.Line1.Y2 = 1.5!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.PageBreak1, Me.Label2, Me.lblAA, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label15, Me.Label16, Me.txtLI, Me.txtPercNumLI, Me.txtLIAmt, Me.txtPercAmtLI, Me.txtModI, Me.txtPercNumModI, Me.txtModIAmt, Me.txtPercAmtModI, Me.txtMidI, Me.txtPercNumMidI, Me.txtMidIAmt, Me.txtPercAmtMidI, Me.txtUI, Me.txtPercNumUI, Me.txtUIAmt, Me.txtPercAmtUI, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20, Me.txtTotal, Me.txtPercNumTotal, Me.txtTotalAmt, Me.txtPercAmtTotal, Me.Line2, Me.Label17, Me.lblErrorWarning, Me.lblExtra})
        Me.Detail1.Height = 2.823!
        Me.Detail1.Name = "Detail1"
        '
        'PageBreak1
        '
        Me.PageBreak1.Height = 0.01!
        Me.PageBreak1.Left = 0.0!
        Me.PageBreak1.Name = "PageBreak1"
        Me.PageBreak1.Size = New System.Drawing.SizeF(6.5!, 0.01!)
        Me.PageBreak1.Top = 2.823!
        Me.PageBreak1.Width = 6.5!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.125!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
    " 0"
        Me.Label2.Text = "Assessment Area:"
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 0.9375!
        '
        'lblAA
        '
        Me.lblAA.DataField = "AANumber"
        Me.lblAA.Height = 0.1875!
        Me.lblAA.HyperLink = Nothing
        Me.lblAA.Left = 1.0625!
        Me.lblAA.Name = "lblAA"
        Me.lblAA.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
    " 0"
        Me.lblAA.Text = ""
        Me.lblAA.Top = 0.0!
        Me.lblAA.Width = 2.625!
        '
        'Label4
        '
        Me.Label4.Height = 0.3125!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.5625!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
    "enter; vertical-align: bottom; ddo-char-set: 0"
        Me.Label4.Text = "Low Income"
        Me.Label4.Top = 0.375!
        Me.Label4.Width = 0.5625!
        '
        'Label5
        '
        Me.Label5.Height = 0.3125!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.3125!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
    "enter; vertical-align: bottom; ddo-char-set: 0"
        Me.Label5.Text = "Moderate Income"
        Me.Label5.Top = 0.375!
        Me.Label5.Width = 0.5625!
        '
        'Label6
        '
        Me.Label6.Height = 0.3125!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.125!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
    "enter; vertical-align: bottom; ddo-char-set: 0"
        Me.Label6.Text = "Middle Income"
        Me.Label6.Top = 0.375!
        Me.Label6.Width = 0.5625!
        '
        'Label7
        '
        Me.Label7.Height = 0.3125!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 3.9375!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
    "enter; vertical-align: bottom; ddo-char-set: 0"
        Me.Label7.Text = "Upper Income"
        Me.Label7.Top = 0.375!
        Me.Label7.Width = 0.5625!
        '
        'Label8
        '
        Me.Label8.Height = 0.3125!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 4.656!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
    "enter; vertical-align: bottom; ddo-char-set: 0"
        Me.Label8.Text = "No/Zero Income/MFI"
        Me.Label8.Top = 0.375!
        Me.Label8.Width = 0.8650002!
        '
        'Label9
        '
        Me.Label9.Height = 0.3125!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.875!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
    "enter; vertical-align: bottom; ddo-char-set: 0"
        Me.Label9.Text = "Total"
        Me.Label9.Top = 0.375!
        Me.Label9.Width = 0.5625!
        '
        'Label10
        '
        Me.Label10.Height = 0.1979167!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0.1875!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.Label10.Text = "Number of Loans"
        Me.Label10.Top = 0.875!
        Me.Label10.Width = 1.0!
        '
        'Label11
        '
        Me.Label11.Height = 0.1979167!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0.1875!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.Label11.Text = "% of Loans"
        Me.Label11.Top = 1.125!
        Me.Label11.Width = 1.0!
        '
        'Label15
        '
        Me.Label15.Height = 0.2!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 0.1875!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.Label15.Text = "Amount of Loans (000s)"
        Me.Label15.Top = 1.375!
        Me.Label15.Width = 1.19!
        '
        'Label16
        '
        Me.Label16.Height = 0.1979167!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 0.1875!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.Label16.Text = "% of Total Amount"
        Me.Label16.Top = 1.625!
        Me.Label16.Width = 1.0!
        '
        'txtLI
        '
        Me.txtLI.DataField = "LowIncome"
        Me.txtLI.Height = 0.2!
        Me.txtLI.Left = 1.625!
        Me.txtLI.Name = "txtLI"
        Me.txtLI.OutputFormat = resources.GetString("txtLI.OutputFormat")
        Me.txtLI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtLI.Text = "0"
        Me.txtLI.Top = 0.875!
        Me.txtLI.Width = 0.44!
        '
        'txtPercNumLI
        '
        Me.txtPercNumLI.CharacterSpacing = 1.0!
        Me.txtPercNumLI.DataField = "LowIncomePerc"
        Me.txtPercNumLI.Height = 0.2!
        Me.txtPercNumLI.Left = 1.63!
        Me.txtPercNumLI.Name = "txtPercNumLI"
        Me.txtPercNumLI.OutputFormat = resources.GetString("txtPercNumLI.OutputFormat")
        Me.txtPercNumLI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtPercNumLI.Text = "0 %"
        Me.txtPercNumLI.Top = 1.13!
        Me.txtPercNumLI.Width = 0.44!
        '
        'txtLIAmt
        '
        Me.txtLIAmt.DataField = "LIamount"
        Me.txtLIAmt.Height = 0.2!
        Me.txtLIAmt.Left = 1.63!
        Me.txtLIAmt.Name = "txtLIAmt"
        Me.txtLIAmt.OutputFormat = resources.GetString("txtLIAmt.OutputFormat")
        Me.txtLIAmt.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtLIAmt.Text = "0"
        Me.txtLIAmt.Top = 1.38!
        Me.txtLIAmt.Width = 0.44!
        '
        'txtPercAmtLI
        '
        Me.txtPercAmtLI.CharacterSpacing = 1.0!
        Me.txtPercAmtLI.DataField = "LIamountPerc"
        Me.txtPercAmtLI.Height = 0.2!
        Me.txtPercAmtLI.Left = 1.63!
        Me.txtPercAmtLI.Name = "txtPercAmtLI"
        Me.txtPercAmtLI.OutputFormat = resources.GetString("txtPercAmtLI.OutputFormat")
        Me.txtPercAmtLI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtPercAmtLI.Text = "0 %"
        Me.txtPercAmtLI.Top = 1.63!
        Me.txtPercAmtLI.Width = 0.44!
        '
        'txtModI
        '
        Me.txtModI.DataField = "ModerateIncome"
        Me.txtModI.Height = 0.2!
        Me.txtModI.Left = 2.375!
        Me.txtModI.Name = "txtModI"
        Me.txtModI.OutputFormat = resources.GetString("txtModI.OutputFormat")
        Me.txtModI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtModI.Text = "0"
        Me.txtModI.Top = 0.875!
        Me.txtModI.Width = 0.44!
        '
        'txtPercNumModI
        '
        Me.txtPercNumModI.CharacterSpacing = 1.0!
        Me.txtPercNumModI.DataField = "ModerateIncomePerc"
        Me.txtPercNumModI.Height = 0.2!
        Me.txtPercNumModI.Left = 2.375!
        Me.txtPercNumModI.Name = "txtPercNumModI"
        Me.txtPercNumModI.OutputFormat = resources.GetString("txtPercNumModI.OutputFormat")
        Me.txtPercNumModI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtPercNumModI.Text = "0 %"
        Me.txtPercNumModI.Top = 1.125!
        Me.txtPercNumModI.Width = 0.44!
        '
        'txtModIAmt
        '
        Me.txtModIAmt.DataField = "ModIamount"
        Me.txtModIAmt.Height = 0.2!
        Me.txtModIAmt.Left = 2.375!
        Me.txtModIAmt.Name = "txtModIAmt"
        Me.txtModIAmt.OutputFormat = resources.GetString("txtModIAmt.OutputFormat")
        Me.txtModIAmt.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtModIAmt.Text = "0"
        Me.txtModIAmt.Top = 1.375!
        Me.txtModIAmt.Width = 0.44!
        '
        'txtPercAmtModI
        '
        Me.txtPercAmtModI.CharacterSpacing = 1.0!
        Me.txtPercAmtModI.DataField = "ModIamountPerc"
        Me.txtPercAmtModI.Height = 0.2!
        Me.txtPercAmtModI.Left = 2.375!
        Me.txtPercAmtModI.Name = "txtPercAmtModI"
        Me.txtPercAmtModI.OutputFormat = resources.GetString("txtPercAmtModI.OutputFormat")
        Me.txtPercAmtModI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtPercAmtModI.Text = "0 %"
        Me.txtPercAmtModI.Top = 1.625!
        Me.txtPercAmtModI.Width = 0.44!
        '
        'txtMidI
        '
        Me.txtMidI.DataField = "MiddleIncome"
        Me.txtMidI.Height = 0.2!
        Me.txtMidI.Left = 3.1875!
        Me.txtMidI.Name = "txtMidI"
        Me.txtMidI.OutputFormat = resources.GetString("txtMidI.OutputFormat")
        Me.txtMidI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtMidI.Text = "0"
        Me.txtMidI.Top = 0.875!
        Me.txtMidI.Width = 0.44!
        '
        'txtPercNumMidI
        '
        Me.txtPercNumMidI.CharacterSpacing = 1.0!
        Me.txtPercNumMidI.DataField = "MiddleIncomePerc"
        Me.txtPercNumMidI.Height = 0.2!
        Me.txtPercNumMidI.Left = 3.1875!
        Me.txtPercNumMidI.Name = "txtPercNumMidI"
        Me.txtPercNumMidI.OutputFormat = resources.GetString("txtPercNumMidI.OutputFormat")
        Me.txtPercNumMidI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtPercNumMidI.Text = "0 %"
        Me.txtPercNumMidI.Top = 1.125!
        Me.txtPercNumMidI.Width = 0.44!
        '
        'txtMidIAmt
        '
        Me.txtMidIAmt.DataField = "MidIamount"
        Me.txtMidIAmt.Height = 0.2!
        Me.txtMidIAmt.Left = 3.1875!
        Me.txtMidIAmt.Name = "txtMidIAmt"
        Me.txtMidIAmt.OutputFormat = resources.GetString("txtMidIAmt.OutputFormat")
        Me.txtMidIAmt.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtMidIAmt.Text = "0"
        Me.txtMidIAmt.Top = 1.375!
        Me.txtMidIAmt.Width = 0.44!
        '
        'txtPercAmtMidI
        '
        Me.txtPercAmtMidI.CharacterSpacing = 1.0!
        Me.txtPercAmtMidI.DataField = "MidIamountPerc"
        Me.txtPercAmtMidI.Height = 0.2!
        Me.txtPercAmtMidI.Left = 3.1875!
        Me.txtPercAmtMidI.Name = "txtPercAmtMidI"
        Me.txtPercAmtMidI.OutputFormat = resources.GetString("txtPercAmtMidI.OutputFormat")
        Me.txtPercAmtMidI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtPercAmtMidI.Text = "0 %"
        Me.txtPercAmtMidI.Top = 1.625!
        Me.txtPercAmtMidI.Width = 0.44!
        '
        'txtUI
        '
        Me.txtUI.DataField = "UpperIncome"
        Me.txtUI.Height = 0.2!
        Me.txtUI.Left = 4.0!
        Me.txtUI.Name = "txtUI"
        Me.txtUI.OutputFormat = resources.GetString("txtUI.OutputFormat")
        Me.txtUI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtUI.Text = "0"
        Me.txtUI.Top = 0.875!
        Me.txtUI.Width = 0.44!
        '
        'txtPercNumUI
        '
        Me.txtPercNumUI.CharacterSpacing = 1.0!
        Me.txtPercNumUI.DataField = "UpperIncomePerc"
        Me.txtPercNumUI.Height = 0.2!
        Me.txtPercNumUI.Left = 4.0!
        Me.txtPercNumUI.Name = "txtPercNumUI"
        Me.txtPercNumUI.OutputFormat = resources.GetString("txtPercNumUI.OutputFormat")
        Me.txtPercNumUI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtPercNumUI.Text = "0 %"
        Me.txtPercNumUI.Top = 1.125!
        Me.txtPercNumUI.Width = 0.44!
        '
        'txtUIAmt
        '
        Me.txtUIAmt.DataField = "UIamount"
        Me.txtUIAmt.Height = 0.2!
        Me.txtUIAmt.Left = 4.0!
        Me.txtUIAmt.Name = "txtUIAmt"
        Me.txtUIAmt.OutputFormat = resources.GetString("txtUIAmt.OutputFormat")
        Me.txtUIAmt.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtUIAmt.Text = "0"
        Me.txtUIAmt.Top = 1.375!
        Me.txtUIAmt.Width = 0.44!
        '
        'txtPercAmtUI
        '
        Me.txtPercAmtUI.CharacterSpacing = 1.0!
        Me.txtPercAmtUI.DataField = "UIamountPerc"
        Me.txtPercAmtUI.Height = 0.2!
        Me.txtPercAmtUI.Left = 4.0!
        Me.txtPercAmtUI.Name = "txtPercAmtUI"
        Me.txtPercAmtUI.OutputFormat = resources.GetString("txtPercAmtUI.OutputFormat")
        Me.txtPercAmtUI.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtPercAmtUI.Text = "0 %"
        Me.txtPercAmtUI.Top = 1.625!
        Me.txtPercAmtUI.Width = 0.44!
        '
        'TextBox17
        '
        Me.TextBox17.DataField = "NoIncome"
        Me.TextBox17.Height = 0.2!
        Me.TextBox17.Left = 4.75!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.OutputFormat = resources.GetString("TextBox17.OutputFormat")
        Me.TextBox17.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.TextBox17.Text = "0"
        Me.TextBox17.Top = 0.875!
        Me.TextBox17.Width = 0.44!
        '
        'TextBox18
        '
        Me.TextBox18.CharacterSpacing = 1.0!
        Me.TextBox18.DataField = "NoIncomePerc"
        Me.TextBox18.Height = 0.2!
        Me.TextBox18.Left = 4.75!
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.OutputFormat = resources.GetString("TextBox18.OutputFormat")
        Me.TextBox18.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.TextBox18.Text = "0%"
        Me.TextBox18.Top = 1.125!
        Me.TextBox18.Width = 0.44!
        '
        'TextBox19
        '
        Me.TextBox19.DataField = "NoIncomeAmount"
        Me.TextBox19.Height = 0.2!
        Me.TextBox19.Left = 4.75!
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.OutputFormat = resources.GetString("TextBox19.OutputFormat")
        Me.TextBox19.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.TextBox19.Text = "0"
        Me.TextBox19.Top = 1.375!
        Me.TextBox19.Width = 0.44!
        '
        'TextBox20
        '
        Me.TextBox20.CharacterSpacing = 1.0!
        Me.TextBox20.DataField = "NoIncomeAmountPerc"
        Me.TextBox20.Height = 0.2!
        Me.TextBox20.Left = 4.75!
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.OutputFormat = resources.GetString("TextBox20.OutputFormat")
        Me.TextBox20.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.TextBox20.Text = "0%"
        Me.TextBox20.Top = 1.625!
        Me.TextBox20.Width = 0.44!
        '
        'txtTotal
        '
        Me.txtTotal.DataField = "TotalCount"
        Me.txtTotal.Height = 0.2!
        Me.txtTotal.Left = 5.875!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = resources.GetString("txtTotal.OutputFormat")
        Me.txtTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtTotal.Text = "0"
        Me.txtTotal.Top = 0.875!
        Me.txtTotal.Width = 0.44!
        '
        'txtPercNumTotal
        '
        Me.txtPercNumTotal.CharacterSpacing = 1.0!
        Me.txtPercNumTotal.DataField = "TotalCountPerc"
        Me.txtPercNumTotal.Height = 0.2!
        Me.txtPercNumTotal.Left = 5.875!
        Me.txtPercNumTotal.Name = "txtPercNumTotal"
        Me.txtPercNumTotal.OutputFormat = resources.GetString("txtPercNumTotal.OutputFormat")
        Me.txtPercNumTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtPercNumTotal.Text = "0 %"
        Me.txtPercNumTotal.Top = 1.125!
        Me.txtPercNumTotal.Width = 0.44!
        '
        'txtTotalAmt
        '
        Me.txtTotalAmt.DataField = "TotalAmount"
        Me.txtTotalAmt.Height = 0.2!
        Me.txtTotalAmt.Left = 5.875!
        Me.txtTotalAmt.Name = "txtTotalAmt"
        Me.txtTotalAmt.OutputFormat = resources.GetString("txtTotalAmt.OutputFormat")
        Me.txtTotalAmt.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtTotalAmt.Text = "0"
        Me.txtTotalAmt.Top = 1.375!
        Me.txtTotalAmt.Width = 0.44!
        '
        'txtPercAmtTotal
        '
        Me.txtPercAmtTotal.CharacterSpacing = 1.0!
        Me.txtPercAmtTotal.DataField = "TotalAmountPerc"
        Me.txtPercAmtTotal.Height = 0.2!
        Me.txtPercAmtTotal.Left = 5.875!
        Me.txtPercAmtTotal.Name = "txtPercAmtTotal"
        Me.txtPercAmtTotal.OutputFormat = resources.GetString("txtPercAmtTotal.OutputFormat")
        Me.txtPercAmtTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
    " 0"
        Me.txtPercAmtTotal.Text = "0 %"
        Me.txtPercAmtTotal.Top = 1.625!
        Me.txtPercAmtTotal.Width = 0.44!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 1.5625!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.6875!
        Me.Line2.Width = 4.802083!
        Me.Line2.X1 = 1.5625!
        Me.Line2.X2 = 6.364583!
        Me.Line2.Y1 = 0.6875!
        Me.Line2.Y2 = 0.6875!
        '
        'Label17
        '
        Me.Label17.Height = 0.1875!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 0.1875!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
    " 0"
        Me.Label17.Text = "Loan records containing 'NA' in the census tract field are excluded from this rep" & _
    "ort."
        Me.Label17.Top = 2.0!
        Me.Label17.Width = 4.75!
        '
        'lblErrorWarning
        '
        Me.lblErrorWarning.Height = 0.1875!
        Me.lblErrorWarning.HyperLink = Nothing
        Me.lblErrorWarning.Left = 0.1875!
        Me.lblErrorWarning.Name = "lblErrorWarning"
        Me.lblErrorWarning.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; white-space:" & _
    " nowrap; ddo-char-set: 0; ddo-wrap-mode: nowrap"
        Me.lblErrorWarning.Text = "This report excludes those loan records that are incomplete or contain errors."
        Me.lblErrorWarning.Top = 2.1875!
        Me.lblErrorWarning.Width = 4.75!
        '
        'lblExtra
        '
        Me.lblExtra.DataField = ""
        Me.lblExtra.Height = 0.4480002!
        Me.lblExtra.HyperLink = Nothing
        Me.lblExtra.Left = 0.188!
        Me.lblExtra.Name = "lblExtra"
        Me.lblExtra.Style = "color: Black; font-family: Times New Roman; font-size: 8.25pt; font-weight: bold;" & _
    " white-space: nowrap; ddo-char-set: 0; ddo-wrap-mode: nowrap"
        Me.lblExtra.Text = ""
        Me.lblExtra.Top = 2.375!
        Me.lblExtra.Width = 6.177!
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
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label18})
        Me.GroupFooter1.Height = 0.4479167!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label18
        '
        Me.Label18.Height = 0.1875!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0.0625!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
    " 0"
        Me.Label18.Text = "*** End of Report"
        Me.Label18.Top = 0.0625!
        Me.Label18.Width = 4.75!
        '
        'rptTractIncome
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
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
        CType(Me.lblAA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercNumLI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLIAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercAmtLI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercNumModI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModIAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercAmtModI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMidI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercNumMidI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMidIAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercAmtMidI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercNumUI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUIAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercAmtUI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercNumTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercAmtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblErrorWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblExtra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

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
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents PageBreak1 As GrapeCity.ActiveReports.SectionReportModel.PageBreak
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAA As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtLI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPercNumLI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLIAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPercAmtLI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtModI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPercNumModI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtModIAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPercAmtModI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMidI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPercNumMidI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMidIAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPercAmtMidI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtUI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPercNumUI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtUIAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPercAmtUI As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox17 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox18 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox19 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox20 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPercNumTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTotalAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPercAmtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblErrorWarning As GrapeCity.ActiveReports.SectionReportModel.Label
    Protected Friend WithEvents lblExtra As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
