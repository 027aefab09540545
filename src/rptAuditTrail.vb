Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data
Imports Microsoft.VisualBasic

#Region "Active Reports Definitions"
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
#End Region

''' <summary>
''' Defines a letter-size section report that prints one "Audit" value per record under a page
''' header. The header carries a fixed title, two report-info fields, a rich-text block and three
''' horizontal rules. The constructor calls InitializeComponent, which builds each control, reads
''' several positions and the rich text from the resource file, and then adds the header, detail and
''' footer sections in that order.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptAuditTrail
    Inherits GrapeCity.ActiveReports.SectionReport

#Region " Designer generated code "

    'Required by the Active Reports Designer
    'Do not modify the following code by using the Active Reports Designer
    Public Sub New()
        ' The base report has to exist before InitializeComponent sets its PageSettings and
        ' Sections.
        MyBase.New()

        'This call is required by the Active Reports Designer.
        InitializeComponent()

    End Sub

    'Required by the Active Reports Designer
    'Do not modify the following code by using the Active Reports Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose, and the base Dispose still
        ' runs in either case.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer Do not modify using the code editor.
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    ''' <summary>
    ''' The footer has no controls, so it only reserves 0.25 in at the foot of each page.
    ''' </summary>
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    ''' <summary>
    ''' riDate and riPage take their Location from the resource file, so moving them means editing
    ''' resources, not this code.
    ''' </summary>
    Friend WithEvents riDate As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    ''' <summary>
    ''' Line1 (0.53 in) and Line2 (0.0625 in) span the header from about 0.05 in to 6.4 in.
    ''' </summary>
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents riPage As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Each detail row prints the "Audit" field, so the bound data source must expose a column with
    ''' exactly that name.
    ''' </summary>
    Friend WithEvents txtAudit As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Line3 is drawn at 0.75 in, just inside the page header's 0.76 in height; shrinking the
    ''' header below that leaves the rule outside the section.
    ''' </summary>
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Its RTF comes from resources, and AutoReplaceFields is on, so bracketed field names in that
    ''' text are filled with data as the report runs.
    ''' </summary>
    Friend WithEvents rTxtListing As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
#End Region
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptAuditTrail))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.riDate = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.riPage = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.lblTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtAudit = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.rTxtListing = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
        CType(Me.riDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAudit, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.riDate, Me.Line1, Me.Line2, Me.riPage, Me.lblTitle, Me.Line3, Me.rTxtListing})
        Me.PageHeader1.Height = 0.7604167!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'riDate
        '
        Me.riDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.riDate.FormatString = Nothing
        Me.riDate.Location = CType(resources.GetObject("riDate.Location"), System.Drawing.PointF)
        Me.riDate.Name = "riDate"
        Me.riDate.Size = New System.Drawing.SizeF(2.9375!, 0.1875!)
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.05208333!
        Me.Line1.X2 = 6.40625!
        Me.Line1.Y1 = 0.53125!
        Me.Line1.Y2 = 0.53125!
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 6.416667!
        Me.Line2.Y1 = 0.0625!
        Me.Line2.Y2 = 0.0625!
        '
        'riPage
        '
        Me.riPage.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.riPage.FormatString = Nothing
        Me.riPage.Location = CType(resources.GetObject("riPage.Location"), System.Drawing.PointF)
        Me.riPage.Name = "riPage"
        Me.riPage.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblTitle.HyperLink = Nothing
        Me.lblTitle.Location = CType(resources.GetObject("lblTitle.Location"), System.Drawing.PointF)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblTitle.Text = "CRA Import Audit Trail Report"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtAudit})
        Me.Detail1.Height = 0.1770833!
        Me.Detail1.Name = "Detail1"
        '
        'txtAudit
        '
        Me.txtAudit.DataField = "Audit"
        Me.txtAudit.DistinctField = Nothing
        Me.txtAudit.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAudit.Location = CType(resources.GetObject("txtAudit.Location"), System.Drawing.PointF)
        Me.txtAudit.Name = "txtAudit"
        Me.txtAudit.OutputFormat = Nothing
        Me.txtAudit.Size = New System.Drawing.SizeF(6.25!, 0.1875!)
        Me.txtAudit.Text = Nothing
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.05208333!
        Me.Line3.X2 = 6.40625!
        Me.Line3.Y1 = 0.75!
        Me.Line3.Y2 = 0.75!
        '
        'rTxtListing
        '
        Me.rTxtListing.AutoReplaceFields = True
        Me.rTxtListing.BackColor = System.Drawing.Color.Transparent
        Me.rTxtListing.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.rTxtListing.ForeColor = System.Drawing.Color.Black
        Me.rTxtListing.Location = CType(resources.GetObject("rTxtListing.Location"), System.Drawing.PointF)
        Me.rTxtListing.Name = "rTxtListing"
        Me.rTxtListing.RTF = resources.GetString("rTxtListing.RTF")
        Me.rTxtListing.SelectedText = ""
        Me.rTxtListing.SelectionAlignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Left
        Me.rTxtListing.SelectionBackColor = System.Drawing.Color.Empty
        Me.rTxtListing.SelectionBullet = False
        Me.rTxtListing.SelectionCharOffset = 0!
        Me.rTxtListing.SelectionColor = System.Drawing.Color.Empty
        Me.rTxtListing.SelectionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rTxtListing.SelectionHangingIndent = 0!
        Me.rTxtListing.SelectionIndent = 0!
        Me.rTxtListing.SelectionLength = 0
        Me.rTxtListing.SelectionRightIndent = 0!
        Me.rTxtListing.SelectionStart = 0
        Me.rTxtListing.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        '
        'rptAuditTrail
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.riDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAudit, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
