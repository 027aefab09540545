Imports COMMON.CraDataAccess
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports System.Resources

''' <summary>
''' Designer-built layout in inches on an 8.5 by 11 page.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptTransmittalDataListing
    Inherits GrapeCity.ActiveReports.SectionReport

#Region " Windows Form Designer generated code "
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
 Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
  ' InitializeComponent never assigns components, so it can be Nothing here. disposing is False on
  ' the finalizer path, where other managed objects must not be touched.
  If disposing AndAlso Not components Is Nothing Then
   components.Dispose()
  End If
  ' Runs on both paths so the base report always releases its own resources.
  MyBase.Dispose( disposing )
 End Sub
 
 Private components As System.ComponentModel.IContainer

 'NOTE: The following procedure is required by the ActiveReports Designer
 'It can be modified using the ActiveReports Designer.
 'Do not modify it using the code editor.
 <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
  Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptTransmittalDataListing))
  Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
  Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
  Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
  Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
  Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
  Me.txtRID = New GrapeCity.ActiveReports.SectionReportModel.TextBox
  Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
  Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
  Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
  Me.txtAgency = New GrapeCity.ActiveReports.SectionReportModel.TextBox
  Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
  Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
  Me.txtTaxID = New GrapeCity.ActiveReports.SectionReportModel.TextBox
  Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
  Me.txtYear = New GrapeCity.ActiveReports.SectionReportModel.TextBox
  Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label
  Me.txtInstName = New GrapeCity.ActiveReports.SectionReportModel.TextBox
  Me.txtAddress = New GrapeCity.ActiveReports.SectionReportModel.TextBox
  Me.txtCityStateZip = New GrapeCity.ActiveReports.SectionReportModel.TextBox
  Me.txtContactName = New GrapeCity.ActiveReports.SectionReportModel.TextBox
  Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label
  Me.txtContactPhone = New GrapeCity.ActiveReports.SectionReportModel.TextBox
  Me.txtContactFax = New GrapeCity.ActiveReports.SectionReportModel.TextBox
  Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
  Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
  Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line
  Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line
  Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line
  Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line
  Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
  Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
  CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.txtRID, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.txtAgency, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.txtTaxID, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.txtYear, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.txtInstName, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.txtCityStateZip, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.txtContactName, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.txtContactPhone, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.txtContactFax, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
  '
  'PageHeader1
  '
  Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2})
  Me.PageHeader1.Height = 0.2395833!
  Me.PageHeader1.Name = "PageHeader1"
  '
  'Label1
  '
  Me.Label1.Height = 0.1875!
  Me.Label1.HyperLink = Nothing
  Me.Label1.Left = 0.0625!
  Me.Label1.Name = "Label1"
  Me.Label1.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 238"
  Me.Label1.Text = "CRA DATA LISTING REPORT"
  Me.Label1.Top = 0!
  Me.Label1.Width = 1.6875!
  '
  'Label2
  '
  Me.Label2.Height = 0.1979167!
  Me.Label2.HyperLink = Nothing
  Me.Label2.Left = 1.99!
  Me.Label2.Name = "Label2"
  Me.Label2.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
  Me.Label2.Text = "Transmittal Sheet"
  Me.Label2.Top = 0!
  Me.Label2.Width = 1.0!
  '
  'Detail1
  '
  Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.txtRID, Me.Line1, Me.Label4, Me.Label5, Me.txtAgency, Me.Line3, Me.Line2, Me.txtTaxID, Me.Label6, Me.txtYear, Me.Label7, Me.txtInstName, Me.txtAddress, Me.txtCityStateZip, Me.txtContactName, Me.Label8, Me.txtContactPhone, Me.txtContactFax, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9})
  Me.Detail1.Height = 2.364583!
  Me.Detail1.Name = "Detail1"
  '
  'Label3
  '
  Me.Label3.Height = 0.1875!
  Me.Label3.HyperLink = Nothing
  Me.Label3.Left = 0.0625!
  Me.Label3.Name = "Label3"
  Me.Label3.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
  Me.Label3.Text = "Reporter's Identification Number"
  Me.Label3.Top = 0.125!
  Me.Label3.Width = 1.5625!
  '
  'txtRID
  '
  Me.txtRID.Height = 0.1875!
  Me.txtRID.Left = 0.0625!
  Me.txtRID.Name = "txtRID"
  Me.txtRID.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: center; ddo-char-se" & _
    "t: 0"
  Me.txtRID.Text = "TextBox1"
  Me.txtRID.Top = 0.3125!
  Me.txtRID.Width = 1.5625!
  '
  'Line1
  '
  Me.Line1.Height = 0!
  Me.Line1.Left = 0.0625!
  Me.Line1.LineWeight = 1.0!
  Me.Line1.Name = "Line1"
  Me.Line1.Top = 0.5!
  Me.Line1.Width = 1.552083!
  Me.Line1.X1 = 0.0625!
  Me.Line1.X2 = 1.614583!
  Me.Line1.Y1 = 0.5!
  Me.Line1.Y2 = 0.5!
  '
  'Label4
  '
  Me.Label4.Height = 0.3125!
  Me.Label4.HyperLink = Nothing
  Me.Label4.Left = 1.875!
  Me.Label4.Name = "Label4"
  Me.Label4.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: center; ddo-char-set" & _
    ": 0"
  Me.Label4.Text = "Agency Code"
  Me.Label4.Top = 0!
  Me.Label4.Width = 0.4375!
  '
  'Label5
  '
  Me.Label5.Height = 0.1875!
  Me.Label5.HyperLink = Nothing
  Me.Label5.Left = 2.5625!
  Me.Label5.Name = "Label5"
  Me.Label5.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
  Me.Label5.Text = "Reporter's Tax Identification Number"
  Me.Label5.Top = 0.125!
  Me.Label5.Width = 1.8125!
  '
  'txtAgency
  '
  Me.txtAgency.Height = 0.1875!
  Me.txtAgency.Left = 1.9375!
  Me.txtAgency.Name = "txtAgency"
  Me.txtAgency.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: center; ddo-char-se" & _
    "t: 0"
  Me.txtAgency.Text = "TextBox1"
  Me.txtAgency.Top = 0.3125!
  Me.txtAgency.Width = 0.3125!
  '
  'Line3
  '
  Me.Line3.Height = 0!
  Me.Line3.Left = 1.875!
  Me.Line3.LineWeight = 1.0!
  Me.Line3.Name = "Line3"
  Me.Line3.Top = 0.5!
  Me.Line3.Width = 0.4375!
  Me.Line3.X1 = 1.875!
  Me.Line3.X2 = 2.3125!
  Me.Line3.Y1 = 0.5!
  Me.Line3.Y2 = 0.5!
  '
  'Line2
  '
  Me.Line2.Height = 0!
  Me.Line2.Left = 2.5625!
  Me.Line2.LineWeight = 1.0!
  Me.Line2.Name = "Line2"
  Me.Line2.Top = 0.5!
  Me.Line2.Width = 1.760417!
  Me.Line2.X1 = 2.5625!
  Me.Line2.X2 = 4.322917!
  Me.Line2.Y1 = 0.5!
  Me.Line2.Y2 = 0.5!
  '
  'txtTaxID
  '
  Me.txtTaxID.Height = 0.1875!
  Me.txtTaxID.Left = 2.5625!
  Me.txtTaxID.Name = "txtTaxID"
  Me.txtTaxID.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: center; ddo-char-se" & _
    "t: 0"
  Me.txtTaxID.Text = "TextBox1"
  Me.txtTaxID.Top = 0.3125!
  Me.txtTaxID.Width = 1.8125!
  '
  'Label6
  '
  Me.Label6.Height = 0.1875!
  Me.Label6.HyperLink = Nothing
  Me.Label6.Left = 0.0625!
  Me.Label6.Name = "Label6"
  Me.Label6.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
  Me.Label6.Text = "This Transmittal Sheet covers activity during"
  Me.Label6.Top = 0.5625!
  Me.Label6.Width = 2.125!
  '
  'txtYear
  '
  Me.txtYear.Height = 0.1875!
  Me.txtYear.Left = 2.1875!
  Me.txtYear.Name = "txtYear"
  Me.txtYear.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
  Me.txtYear.Text = "TextBox1"
  Me.txtYear.Top = 0.5625!
  Me.txtYear.Width = 0.5625!
  '
  'Label7
  '
  Me.Label7.Height = 0.1875!
  Me.Label7.HyperLink = Nothing
  Me.Label7.Left = 0.0625!
  Me.Label7.Name = "Label7"
  Me.Label7.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
  Me.Label7.Text = "Your CRA disclosure report will be mailed to the address below:"
  Me.Label7.Top = 0.8125!
  Me.Label7.Width = 3.4375!
  '
  'txtInstName
  '
  Me.txtInstName.Height = 0.1875!
  Me.txtInstName.Left = 1.8125!
  Me.txtInstName.Name = "txtInstName"
  Me.txtInstName.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
  Me.txtInstName.Text = "TextBox1"
  Me.txtInstName.Top = 1.0625!
  Me.txtInstName.Width = 2.1875!
  '
  'txtAddress
  '
  Me.txtAddress.Height = 0.1875!
  Me.txtAddress.Left = 1.8125!
  Me.txtAddress.Name = "txtAddress"
  Me.txtAddress.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
  Me.txtAddress.Text = "TextBox1"
  Me.txtAddress.Top = 1.3125!
  Me.txtAddress.Width = 2.1875!
  '
  'txtCityStateZip
  '
  Me.txtCityStateZip.Height = 0.1875!
  Me.txtCityStateZip.Left = 1.8125!
  Me.txtCityStateZip.Name = "txtCityStateZip"
  Me.txtCityStateZip.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
  Me.txtCityStateZip.Text = "TextBox1"
  Me.txtCityStateZip.Top = 1.5625!
  Me.txtCityStateZip.Width = 2.1875!
  '
  'txtContactName
  '
  Me.txtContactName.Height = 0.1875!
  Me.txtContactName.Left = 0.25!
  Me.txtContactName.Name = "txtContactName"
  Me.txtContactName.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: center; ddo-char-se" & _
    "t: 0"
  Me.txtContactName.Text = "TextBox1"
  Me.txtContactName.Top = 2.0625!
  Me.txtContactName.Width = 2.1875!
  '
  'Label8
  '
  Me.Label8.Height = 0.1875!
  Me.Label8.HyperLink = Nothing
  Me.Label8.Left = 0.0625!
  Me.Label8.Name = "Label8"
  Me.Label8.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
  Me.Label8.Text = "Name, telephone, and fax number of a person who may be contacted regarding your r" & _
    "egister:"
  Me.Label8.Top = 1.8125!
  Me.Label8.Width = 4.5625!
  '
  'txtContactPhone
  '
  Me.txtContactPhone.Height = 0.1875!
  Me.txtContactPhone.Left = 2.625!
  Me.txtContactPhone.Name = "txtContactPhone"
  Me.txtContactPhone.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: center; ddo-char-se" & _
    "t: 0"
  Me.txtContactPhone.Text = "TextBox1"
  Me.txtContactPhone.Top = 2.0625!
  Me.txtContactPhone.Width = 1.5!
  '
  'txtContactFax
  '
  Me.txtContactFax.Height = 0.1875!
  Me.txtContactFax.Left = 4.3125!
  Me.txtContactFax.Name = "txtContactFax"
  Me.txtContactFax.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: center; ddo-char-se" & _
    "t: 0"
  Me.txtContactFax.Text = "TextBox1"
  Me.txtContactFax.Top = 2.0625!
  Me.txtContactFax.Width = 1.3125!
  '
  'Line4
  '
  Me.Line4.Height = 0!
  Me.Line4.Left = 1.8125!
  Me.Line4.LineWeight = 1.0!
  Me.Line4.Name = "Line4"
  Me.Line4.Top = 1.239583!
  Me.Line4.Width = 2.177083!
  Me.Line4.X1 = 1.8125!
  Me.Line4.X2 = 3.989583!
  Me.Line4.Y1 = 1.239583!
  Me.Line4.Y2 = 1.239583!
  '
  'Line5
  '
  Me.Line5.Height = 0!
  Me.Line5.Left = 1.8125!
  Me.Line5.LineWeight = 1.0!
  Me.Line5.Name = "Line5"
  Me.Line5.Top = 1.510417!
  Me.Line5.Width = 2.177083!
  Me.Line5.X1 = 1.8125!
  Me.Line5.X2 = 3.989583!
  Me.Line5.Y1 = 1.510417!
  Me.Line5.Y2 = 1.510417!
  '
  'Line6
  '
  Me.Line6.Height = 0!
  Me.Line6.Left = 1.822917!
  Me.Line6.LineWeight = 1.0!
  Me.Line6.Name = "Line6"
  Me.Line6.Top = 1.75!
  Me.Line6.Width = 2.177083!
  Me.Line6.X1 = 1.822917!
  Me.Line6.X2 = 4.0!
  Me.Line6.Y1 = 1.75!
  Me.Line6.Y2 = 1.75!
  '
  'Line7
  '
  Me.Line7.Height = 0!
  Me.Line7.Left = 0.25!
  Me.Line7.LineWeight = 1.0!
  Me.Line7.Name = "Line7"
  Me.Line7.Top = 2.25!
  Me.Line7.Width = 2.177083!
  Me.Line7.X1 = 0.25!
  Me.Line7.X2 = 2.427083!
  Me.Line7.Y1 = 2.25!
  Me.Line7.Y2 = 2.25!
  '
  'Line8
  '
  Me.Line8.Height = 0!
  Me.Line8.Left = 2.625!
  Me.Line8.LineWeight = 1.0!
  Me.Line8.Name = "Line8"
  Me.Line8.Top = 2.25!
  Me.Line8.Width = 1.510417!
  Me.Line8.X1 = 2.625!
  Me.Line8.X2 = 4.135417!
  Me.Line8.Y1 = 2.25!
  Me.Line8.Y2 = 2.25!
  '
  'Line9
  '
  Me.Line9.Height = 0!
  Me.Line9.Left = 4.3125!
  Me.Line9.LineWeight = 1.0!
  Me.Line9.Name = "Line9"
  Me.Line9.Top = 2.25!
  Me.Line9.Width = 1.333333!
  Me.Line9.X1 = 4.3125!
  Me.Line9.X2 = 5.645833!
  Me.Line9.Y1 = 2.25!
  Me.Line9.Y2 = 2.25!
  '
  'PageFooter1
  '
  Me.PageFooter1.Name = "PageFooter1"
  '
  'rptTransmittalDataListing
  '
  Me.MasterReport = False
  Me.PageSettings.PaperHeight = 11.0!
  Me.PageSettings.PaperWidth = 8.5!
  Me.Sections.Add(Me.PageHeader1)
  Me.Sections.Add(Me.Detail1)
  Me.Sections.Add(Me.PageFooter1)
  Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
              "l; font-size: 10pt; color: Black; text-align: left; vertical-align: top; ddo-cha" & _
              "r-set: 1", "Normal"))
  Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-size: 16pt; font-style: normal; font-weight: bold", "He" & _
              "ading1", "Normal"))
  Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-style: italic; font-weight: b" & _
              "old", "Heading2", "Normal"))
  Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-size: 13pt; font-style: normal; font-weight: bold", "He" & _
              "ading3", "Normal"))
  CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.txtRID, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.txtAgency, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.txtTaxID, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.txtYear, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.txtInstName, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.txtCityStateZip, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.txtContactName, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.txtContactPhone, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.txtContactFax, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

 End Sub
    ''' <summary>
    ''' Private, unlike the controls, so callers can't reach the sections directly. The header holds
    ''' the two title labels. Its height of 0.2395833 in is just enough for Label2, which is
    ''' 0.1979167 in tall.
    ''' </summary>
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
 ''' <summary>
 ''' The detail band holds 25 controls. The lowest boxes and lines end at 2.0625 + 0.1875 = 2.25 in,
 ''' which leaves about 0.11 in below them in the 2.364583 in band.
 ''' </summary>
 Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
 ''' <summary>
 ''' The footer has no controls and no height set here, so it takes the report's default.
 ''' </summary>
 Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
 Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
 Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Each text box starts with the placeholder "TextBox1". It is Friend so calling code can set
    ''' Text before the report runs; otherwise the placeholder prints.
    ''' </summary>
    Friend WithEvents txtRID As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Top-row underlines sit at a text box's Top plus Height: 0.3125 + 0.1875 = 0.5 in. Moving a
    ''' text box means moving its line too.
    ''' </summary>
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' At 0.3125 in tall but only 0.4375 in wide, "Agency Code" wraps onto two lines. Its bottom, 0
    ''' + 0.3125, meets the top of txtAgency.
    ''' </summary>
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The box is centered under Line3's span of 1.875 to 2.3125. It runs from 1.9375 to 2.25,
    ''' leaving 0.0625 in on each side.
    ''' </summary>
    Friend WithEvents txtAgency As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents txtTaxID As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Left = Label6.Left + Label6.Width = 0.0625 + 2.125 = 2.1875, so the year continues the
    ''' label's sentence on the same line.
    ''' </summary>
    Friend WithEvents txtYear As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The three address boxes step down 0.25 in each, at tops 1.0625, 1.3125 and 1.5625. Line4,
    ''' Line5 and Line6 sit near each box's bottom edge.
    ''' </summary>
    Friend WithEvents txtInstName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAddress As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCityStateZip As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The contact row shares Top 2.0625 and runs left to right: name from 0.25 to 2.4375, phone
    ''' from 2.625 to 4.125, and fax from 4.3125 to 5.625. Line7, Line8 and Line9 sit underneath at
    ''' 2.25.
    ''' </summary>
    Friend WithEvents txtContactName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtContactPhone As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtContactFax As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Public so callers can export the rendered document to PDF; the report never uses it itself.
    ''' </summary>
    Public WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport

#End Region

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent runs, so it must come first.
    ''' Document.Name is set after that and can be changed there without touching the designer
    ''' layout.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReports Designer
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Document.Name = "Data Listing Report"
    End Sub

End Class
