<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptInVsOutAA
	Inherits GrapeCity.ActiveReports.SectionReport

	'NOTE: The following procedure is required by the ActiveReports Designer
	'It can be modified using the ActiveReports Designer.
	'Do not modify it using the code editor.
	Private components As System.ComponentModel.IContainer

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso Not components Is Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

#Region "ActiveReports Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptInVsOutAA))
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
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox22 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox23 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.TextBox24 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label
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
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.Left = 0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.Label1.Text = "Date:"
        Me.Label1.Top = 0!
        Me.Label1.Width = 0.375!
        '
        'lblDate
        '
        Me.lblDate.Height = 0.1875!
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Left = 0.4375!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblDate.Text = ""
        Me.lblDate.Top = 0!
        Me.lblDate.Width = 0.8125!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0!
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
        Me.lblTime.Left = 0.4375!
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
        Me.lblHeader.Left = 1.3125!
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: cen" & _
            "ter; ddo-char-set: 238"
        Me.lblHeader.Text = ""
        Me.lblHeader.Top = 0!
        Me.lblHeader.Width = 3.875!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "Page {PageNumber} of  {PageCount}"
        Me.ReportInfo1.Height = 0.1875!
        Me.ReportInfo1.Left = 5.625!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-family: Times New Roman; font-size: 8pt; text-align: right; white-space: no" & _
            "wrap"
        Me.ReportInfo1.Top = 0!
        Me.ReportInfo1.Width = 0.75!
        '
        'lblName
        '
        Me.lblName.Height = 0.1875!
        Me.lblName.HyperLink = Nothing
        Me.lblName.Left = 2!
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
        Me.lblAddress.Left = 2!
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
        Me.lblCityStateZip.Left = 2!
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
        Me.lblYear.Left = 0.9375!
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
        Me.lblAgency.Left = 0.9375!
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
        Me.lblRID.Left = 0.9375!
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
        Me.Label12.Left = 0!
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
        Me.Label13.Left = 0!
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
        Me.Label14.Left = 0!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.Label14.Text = "Activity Year:"
        Me.Label14.Top = 1.3125!
        Me.Label14.Width = 0.875!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0.0208334!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 1.5!
        Me.Line1.Width = 6.400001!
        Me.Line1.X1 = 0.0208334!
        Me.Line1.X2 = 6.420834!
        Me.Line1.Y1 = 1.5!
        Me.Line1.Y2 = 1.5!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label18, Me.Label20, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox21, Me.TextBox22, Me.TextBox23, Me.TextBox24, Me.Line2, Me.Label27, Me.Label28})
        Me.Detail1.Height = 2.222222!
        Me.Detail1.Name = "Detail1"
        '
        'Label18
        '
        Me.Label18.Height = 0.3125!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 2.3125!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
            "enter; vertical-align: bottom; ddo-char-set: 0"
        Me.Label18.Text = "Inside"
        Me.Label18.Top = 0!
        Me.Label18.Width = 0.5625!
        '
        'Label20
        '
        Me.Label20.Height = 0.3125!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 3.9375!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
            "enter; vertical-align: bottom; ddo-char-set: 0"
        Me.Label20.Text = "Outside"
        Me.Label20.Top = 0!
        Me.Label20.Width = 0.5625!
        '
        'Label22
        '
        Me.Label22.Height = 0.3125!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 5.875!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: c" & _
            "enter; vertical-align: bottom; ddo-char-set: 0"
        Me.Label22.Text = "Total"
        Me.Label22.Top = 0!
        Me.Label22.Width = 0.5625!
        '
        'Label23
        '
        Me.Label23.Height = 0.1979167!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 0.1875!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.Label23.Text = "Number of Loans"
        Me.Label23.Top = 0.5!
        Me.Label23.Width = 1.0!
        '
        'Label24
        '
        Me.Label24.Height = 0.1979167!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 0.1875!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.Label24.Text = "% of Loans"
        Me.Label24.Top = 0.75!
        Me.Label24.Width = 1.0!
        '
        'Label25
        '
        Me.Label25.Height = 0.2!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.1875!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.Label25.Text = "Amount of Loans (000s)"
        Me.Label25.Top = 1.0!
        Me.Label25.Width = 1.19!
        '
        'Label26
        '
        Me.Label26.Height = 0.1979167!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 0.1875!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.Label26.Text = "% of Total Amount"
        Me.Label26.Top = 1.25!
        Me.Label26.Width = 1.0!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "NumIn"
        Me.TextBox5.Height = 0.1875!
        Me.TextBox5.Left = 2.0625!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox5.Text = "0"
        Me.TextBox5.Top = 0.5!
        Me.TextBox5.Width = 0.75!
        '
        'TextBox6
        '
        Me.TextBox6.CharacterSpacing = 1.0!
        Me.TextBox6.DataField = "NumInPerc"
        Me.TextBox6.Height = 0.1875!
        Me.TextBox6.Left = 2.0625!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox6.Text = "0 %"
        Me.TextBox6.Top = 0.75!
        Me.TextBox6.Width = 0.75!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "AmtIn"
        Me.TextBox7.Height = 0.1875!
        Me.TextBox7.Left = 2.0625!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox7.Text = "0"
        Me.TextBox7.Top = 1.0!
        Me.TextBox7.Width = 0.75!
        '
        'TextBox8
        '
        Me.TextBox8.CharacterSpacing = 1.0!
        Me.TextBox8.DataField = "AmtInPerc"
        Me.TextBox8.Height = 0.1875!
        Me.TextBox8.Left = 2.0625!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.OutputFormat = resources.GetString("TextBox8.OutputFormat")
        Me.TextBox8.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox8.Text = "0 %"
        Me.TextBox8.Top = 1.25!
        Me.TextBox8.Width = 0.75!
        '
        'TextBox13
        '
        Me.TextBox13.DataField = "NumOut"
        Me.TextBox13.Height = 0.188!
        Me.TextBox13.Left = 3.6875!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.OutputFormat = resources.GetString("TextBox13.OutputFormat")
        Me.TextBox13.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox13.Text = "0"
        Me.TextBox13.Top = 0.5!
        Me.TextBox13.Width = 0.75!
        '
        'TextBox14
        '
        Me.TextBox14.CharacterSpacing = 1.0!
        Me.TextBox14.DataField = "NumOutPerc"
        Me.TextBox14.Height = 0.188!
        Me.TextBox14.Left = 3.6875!
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.OutputFormat = resources.GetString("TextBox14.OutputFormat")
        Me.TextBox14.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox14.Text = "0 %"
        Me.TextBox14.Top = 0.75!
        Me.TextBox14.Width = 0.75!
        '
        'TextBox15
        '
        Me.TextBox15.DataField = "AmtOut"
        Me.TextBox15.Height = 0.188!
        Me.TextBox15.Left = 3.6875!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.OutputFormat = resources.GetString("TextBox15.OutputFormat")
        Me.TextBox15.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox15.Text = "0"
        Me.TextBox15.Top = 1.0!
        Me.TextBox15.Width = 0.75!
        '
        'TextBox16
        '
        Me.TextBox16.CharacterSpacing = 1.0!
        Me.TextBox16.DataField = "AmtOutPerc"
        Me.TextBox16.Height = 0.188!
        Me.TextBox16.Left = 3.6875!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
        Me.TextBox16.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox16.Text = "0 %"
        Me.TextBox16.Top = 1.25!
        Me.TextBox16.Width = 0.75!
        '
        'TextBox21
        '
        Me.TextBox21.DataField = "TotalNum"
        Me.TextBox21.Height = 0.188!
        Me.TextBox21.Left = 5.5625!
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.OutputFormat = resources.GetString("TextBox21.OutputFormat")
        Me.TextBox21.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox21.Text = "0"
        Me.TextBox21.Top = 0.5!
        Me.TextBox21.Width = 0.75!
        '
        'TextBox22
        '
        Me.TextBox22.CharacterSpacing = 1.0!
        Me.TextBox22.DataField = "TotalNumPerc"
        Me.TextBox22.Height = 0.188!
        Me.TextBox22.Left = 5.5625!
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.OutputFormat = resources.GetString("TextBox22.OutputFormat")
        Me.TextBox22.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox22.Text = "0 %"
        Me.TextBox22.Top = 0.75!
        Me.TextBox22.Width = 0.75!
        '
        'TextBox23
        '
        Me.TextBox23.DataField = "TotalAmt"
        Me.TextBox23.Height = 0.188!
        Me.TextBox23.Left = 5.5625!
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.OutputFormat = resources.GetString("TextBox23.OutputFormat")
        Me.TextBox23.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox23.Text = "0"
        Me.TextBox23.Top = 1.0!
        Me.TextBox23.Width = 0.75!
        '
        'TextBox24
        '
        Me.TextBox24.CharacterSpacing = 1.0!
        Me.TextBox24.DataField = "TotalAmtPerc"
        Me.TextBox24.Height = 0.188!
        Me.TextBox24.Left = 5.5625!
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.OutputFormat = resources.GetString("TextBox24.OutputFormat")
        Me.TextBox24.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set:" & _
            " 0"
        Me.TextBox24.Text = "0 %"
        Me.TextBox24.Top = 1.25!
        Me.TextBox24.Width = 0.75!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 1.5625!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.3125!
        Me.Line2.Width = 4.802083!
        Me.Line2.X1 = 1.5625!
        Me.Line2.X2 = 6.364583!
        Me.Line2.Y1 = 0.3125!
        Me.Line2.Y2 = 0.3125!
        '
        'Label27
        '
        Me.Label27.Height = 0.1875!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 0.1875!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
            " 0"
        Me.Label27.Text = "Loan records containing 'NA' in the census tract field are counted as loans outsi" & _
            "de the assessment area."
        Me.Label27.Top = 1.75!
        Me.Label27.Width = 5.375!
        '
        'Label28
        '
        Me.Label28.Height = 0.1875!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 0.1875!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; white-space: " & _
            "nowrap; ddo-char-set: 0"
        Me.Label28.Text = "This report excludes those loan records that are incomplete or contain errors."
        Me.Label28.Top = 1.9375!
        Me.Label28.Width = 4.75!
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
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label17})
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label17
        '
        Me.Label17.Height = 0.1875!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 0!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set:" & _
            " 0"
        Me.Label17.Text = "*** End of Report"
        Me.Label17.Top = 0!
        Me.Label17.Width = 4.75!
        '
        'rptInVsOutAA
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" & _
                    "ont-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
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
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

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
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox14 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox15 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox16 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox22 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox23 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox24 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
