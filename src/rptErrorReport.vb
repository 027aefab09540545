Imports COMMON.CommonRoutines
Imports COMMON.AppConstants
Imports CRA.ClassLibrary.ShelperOD
Imports CRA.Worksheet.WKSHT
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Export.Pdf
Imports CRA.ClassLibrary.Utilities
Imports COMMON.AppForms
Imports COMMON.WindowsAPI
Imports COMMON.ErrorHandling
Imports CRA.ClassLibrary.ReportFunctions

''' <summary>
''' Summary description for rptErrorReport.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Class rptErrorReport
    Inherits SectionReport
    ''' <summary>
    ''' Stays Nothing because InitializeComponent never creates it, so Dispose must check before
    ''' disposing it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Document.Name is set after InitializeComponent and becomes the report's name in the document
    ''' map.
    ''' </summary>
    Public Sub New()
        ' The base SectionReport has to exist before InitializeComponent adds sections and
        ' controls to it, and Visual Basic requires this call to come first in the constructor.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'document name initializations
        'This section alters the name of the report
        '  document which is built in the Document Map
        Me.Document.Name = "Error Report"
    End Sub

    ''' <summary>
    ''' When disposing is True the owned container is released; on a finalizer pass (False) only the
    ''' base cleanup runs.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases and comes last, so the report's own resources are freed
        ' even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ActiveReports Designer
    'DO NOT REMOVE THIS METHOD.
    'DO NOT MODIFY THIS METHOD USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptErrorReport))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAgency = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblInstName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblInstAddress = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblInstCityStateZip = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageInfo = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.lblType = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblNumberTxt = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblErrLabel = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtNumber = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMessage = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtSummary = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtEOF = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstCityStateZip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNumberTxt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblErrLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEOF, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblDate, Me.lblTime, Me.lblHeader, Me.Label1, Me.Label2, Me.Label4, Me.Label5, Me.Label6, Me.lblRID, Me.lblAgency, Me.lblYear, Me.lblInstName, Me.lblInstAddress, Me.lblInstCityStateZip, Me.PageInfo, Me.lblType, Me.lblNumberTxt, Me.lblErrLabel, Me.Line1})
        Me.PageHeader1.Height = 1.906251!
        Me.PageHeader1.Name = "PageHeader1"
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
        Me.lblHeader.Size = New System.Drawing.SizeF(3.4375!, 0.8125!)
        Me.lblHeader.Text = ""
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
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.Label2.Text = "Time:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label4.Text = "Respondent ID:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label5.Text = "Agency:"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label6.Text = "Activity Year:"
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
        'lblAgency
        '
        Me.lblAgency.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAgency.HyperLink = Nothing
        Me.lblAgency.Location = CType(resources.GetObject("lblAgency.Location"), System.Drawing.PointF)
        Me.lblAgency.Name = "lblAgency"
        Me.lblAgency.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblAgency.Text = ""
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
        'PageInfo
        '
        Me.PageInfo.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.PageInfo.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.PageInfo.FormatString = "Page {PageNumber} of  {PageCount}"
        Me.PageInfo.Location = CType(resources.GetObject("PageInfo.Location"), System.Drawing.PointF)
        Me.PageInfo.Name = "PageInfo"
        Me.PageInfo.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.PageInfo.WrapMode = GrapeCity.ActiveReports.Document.Section.WrapMode.NoWrap
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.White
        Me.lblType.HyperLink = Nothing
        Me.lblType.Location = CType(resources.GetObject("lblType.Location"), System.Drawing.PointF)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblType.Text = "Label3"
        Me.lblType.Visible = False
        '
        'lblNumberTxt
        '
        Me.lblNumberTxt.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumberTxt.HyperLink = Nothing
        Me.lblNumberTxt.Location = CType(resources.GetObject("lblNumberTxt.Location"), System.Drawing.PointF)
        Me.lblNumberTxt.Name = "lblNumberTxt"
        Me.lblNumberTxt.Size = New System.Drawing.SizeF(1.5625!, 0.1875!)
        Me.lblNumberTxt.Text = ""
        '
        'lblErrLabel
        '
        Me.lblErrLabel.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblErrLabel.HyperLink = Nothing
        Me.lblErrLabel.Location = CType(resources.GetObject("lblErrLabel.Location"), System.Drawing.PointF)
        Me.lblErrLabel.Name = "lblErrLabel"
        Me.lblErrLabel.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.lblErrLabel.Text = ""
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.05208333!
        Me.Line1.X2 = 6.4375!
        Me.Line1.Y1 = 1.875!
        Me.Line1.Y2 = 1.875!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtNumber, Me.txtMessage})
        Me.Detail1.Height = 0.2604167!
        Me.Detail1.Name = "Detail1"
        '
        'txtNumber
        '
        Me.txtNumber.DataField = "LoanNumber"
        Me.txtNumber.DistinctField = Nothing
        Me.txtNumber.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtNumber.Location = CType(resources.GetObject("txtNumber.Location"), System.Drawing.PointF)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.OutputFormat = Nothing
        Me.txtNumber.Size = New System.Drawing.SizeF(1.5625!, 0.1875!)
        Me.txtNumber.Text = Nothing
        '
        'txtMessage
        '
        Me.txtMessage.DataField = "EditCodes"
        Me.txtMessage.DistinctField = Nothing
        Me.txtMessage.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtMessage.Location = CType(resources.GetObject("txtMessage.Location"), System.Drawing.PointF)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.OutputFormat = Nothing
        Me.txtMessage.Size = New System.Drawing.SizeF(4.75!, 0.1875!)
        Me.txtMessage.Text = Nothing
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.1458333!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'txtSummary
        '
        Me.txtSummary.DistinctField = Nothing
        Me.txtSummary.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.txtSummary.Location = CType(resources.GetObject("txtSummary.Location"), System.Drawing.PointF)
        Me.txtSummary.Name = "txtSummary"
        Me.txtSummary.OutputFormat = Nothing
        Me.txtSummary.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.txtSummary.Text = "TextBox1"
        '
        'txtEOF
        '
        Me.txtEOF.DistinctField = Nothing
        Me.txtEOF.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtEOF.Location = CType(resources.GetObject("txtEOF.Location"), System.Drawing.PointF)
        Me.txtEOF.Name = "txtEOF"
        Me.txtEOF.OutputFormat = Nothing
        Me.txtEOF.Size = New System.Drawing.SizeF(2.6875!, 0.1875!)
        Me.txtEOF.Text = "TextBox1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.1!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtSummary, Me.txtEOF})
        Me.GroupFooter1.Height = 0.5833333!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'PdfExport1
        '
        Me.PdfExport1.Security.Permissions = CType((GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowPrint Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyContents Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowCopy Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyAnnotations Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowFillIn Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAccessibleReaders Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAssembly), GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions)
        '
        'rptErrorReport
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstCityStateZip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNumberTxt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblErrLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEOF, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' The header is 1.906 inches tall and its rule is drawn at 1.875, so shrinking the header
    ''' below that clips the line.
    ''' </summary>
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    ''' <summary>
    ''' Detail1 repeats once per data record and holds only txtNumber and txtMessage, so each record
    ''' prints as one 0.26-inch row.
    ''' </summary>
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    ''' <summary>
    ''' PageFooter1 has no controls, so the page numbering comes from PageInfo in the page header
    ''' instead.
    ''' </summary>
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    ''' <summary>
    ''' lblDate and lblTime start with empty text, so they print nothing until code in the same
    ''' assembly sets them; Label1 and Label2 hold the fixed "Date:" and "Time:" captions.
    ''' </summary>
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Label4 to Label6 are fixed captions; lblRID, lblAgency and lblYear start empty and must be
    ''' filled at run time.
    ''' </summary>
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRID As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAgency As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblYear As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The three institution labels are 2.25 inches wide and one line tall, so longer text may not
    ''' fit.
    ''' </summary>
    Friend WithEvents lblInstName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstAddress As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstCityStateZip As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' ActiveReports fills the tokens at render time, giving text such as "Page 2 of  5", including
    ''' the double space from the format string; NoWrap keeps it on one line within 1.06 inches.
    ''' </summary>
    Friend WithEvents PageInfo As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    ''' <summary>
    ''' Bound to the "LoanNumber" field, and txtMessage to "EditCodes"; the data source must supply
    ''' these exact names or the cells print blank.
    ''' </summary>
    Friend WithEvents txtNumber As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMessage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Sits in GroupFooter1 with txtEOF, so both print after the detail rows rather than on every
    ''' page.
    ''' </summary>
    Friend WithEvents txtSummary As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtEOF As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Public, hidden and white, so callers can set it without it showing.
    ''' </summary>
    Public WithEvents lblType As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' GroupHeader1 has no controls and only adds 0.1 inch of space above the detail rows.
    ''' </summary>
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    ''' <summary>
    ''' lblNumberTxt is 1.5625 inches wide, the same as txtNumber; both it and lblErrLabel start
    ''' empty.
    ''' </summary>
    Friend WithEvents lblNumberTxt As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblErrLabel As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Y1 equals Y2, so Line1 is a horizontal rule running from 0.052 to 6.4375 inches across the
    ''' page.
    ''' </summary>
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Public so callers can export; its permissions allow print, copy and modify.
    ''' </summary>
    Public WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
End Class
