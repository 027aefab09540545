''' <summary>
''' Builds an ActiveReports section report that prints an error legend. The constructor runs
''' InitializeComponent and then names the document. Sections print top to bottom in the order they
''' are added: a page header with a blank title label, a page counter and a hidden label; a group
''' header with column captions and a rule; one detail row per record, bound to EditNumber, EditType
''' and Description; a group footer with an end marker; and an empty page footer. Most control
''' positions load from the class's resource file rather than from code.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptLegend
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
        ' The name is set after InitializeComponent, so nothing in the layout code overwrites it.
        Document.Name = "Error Report Legend"
    End Sub

#Region "ActiveReports Designer generated code"
    Private components As System.ComponentModel.IContainer
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components is never assigned in this class, so it can still be Nothing here; the
            ' guard avoids a null reference on disposal.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptLegend))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.txtErrNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtErrType = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtErrMessage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblType = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErrNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErrType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErrMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblHeader, Me.ReportInfo1, Me.lblType})
        Me.PageHeader1.Height = 0.8437503!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'lblHeader
        '
        Me.lblHeader.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblHeader.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.HyperLink = Nothing
        Me.lblHeader.Location = CType(resources.GetObject("lblHeader.Location"), System.Drawing.PointF)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.SizeF(2.5625!, 0.75!)
        Me.lblHeader.Text = ""
        '
        'ReportInfo1
        '
        Me.ReportInfo1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.ReportInfo1.FormatString = "Page {PageNumber} of  {PageCount}"
        Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.ReportInfo1.WrapMode = GrapeCity.ActiveReports.Document.Section.WrapMode.WordWrap
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtErrNum, Me.txtErrType, Me.txtErrMessage})
        Me.Detail1.Height = 0.1979167!
        Me.Detail1.Name = "Detail1"
        '
        'txtErrNum
        '
        Me.txtErrNum.DataField = "EditNumber"
        Me.txtErrNum.DistinctField = Nothing
        Me.txtErrNum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrNum.Location = CType(resources.GetObject("txtErrNum.Location"), System.Drawing.PointF)
        Me.txtErrNum.Name = "txtErrNum"
        Me.txtErrNum.OutputFormat = Nothing
        Me.txtErrNum.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.txtErrNum.Text = "TextBox1"
        '
        'txtErrType
        '
        Me.txtErrType.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtErrType.DataField = "EditType"
        Me.txtErrType.DistinctField = Nothing
        Me.txtErrType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrType.Location = CType(resources.GetObject("txtErrType.Location"), System.Drawing.PointF)
        Me.txtErrType.Name = "txtErrType"
        Me.txtErrType.OutputFormat = Nothing
        Me.txtErrType.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.txtErrType.Text = "TextBox2"
        '
        'txtErrMessage
        '
        Me.txtErrMessage.DataField = "Description"
        Me.txtErrMessage.DistinctField = Nothing
        Me.txtErrMessage.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrMessage.Location = CType(resources.GetObject("txtErrMessage.Location"), System.Drawing.PointF)
        Me.txtErrMessage.Name = "txtErrMessage"
        Me.txtErrMessage.OutputFormat = Nothing
        Me.txtErrMessage.Size = New System.Drawing.SizeF(5.1875!, 0.1875!)
        Me.txtErrMessage.Text = "TextBox3"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.5625!, 0.3125!)
        Me.Label3.Text = "Error Number"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.375!, 0.3125!)
        Me.Label4.Text = "Error Type"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.Label5.Text = "Error Message"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.08333334!
        Me.Line1.X2 = 6.520833!
        Me.Line1.Y1 = 0.34375!
        Me.Line1.Y2 = 0.34375!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label5, Me.Label4, Me.Line1})
        Me.GroupHeader1.Height = 0.375!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label6})
        Me.GroupFooter1.Height = 0.2604167!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(2.625!, 0.1875!)
        Me.Label6.Text = "*** End of Error Legend Report"
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.White
        Me.lblType.HyperLink = Nothing
        Me.lblType.Location = CType(resources.GetObject("lblType.Location"), System.Drawing.PointF)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblType.Text = "Legend"
        Me.lblType.Visible = False
        '
        'PdfExport1
        '
        Me.PdfExport1.Security.Permissions = CType((GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowPrint Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyContents Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowCopy Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyAnnotations Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowFillIn Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAccessibleReaders Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAssembly), GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions)
        '
        'rptLegend
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.5625!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErrNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErrType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErrMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    ''' <summary>
    ''' The detail height of about 0.198 inches just fits its 0.1875-inch text boxes, giving one
    ''' line per record.
    ''' </summary>
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    ''' <summary>
    ''' Its text starts empty, so the header stays blank unless code in this assembly sets it.
    ''' </summary>
    Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' These labels caption the number, type and message columns in the group header.
    ''' </summary>
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Bound to EditNumber; the data source must supply this column name, or the box shows no
    ''' value.
    ''' </summary>
    Friend WithEvents txtErrNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Bound to EditType; the same column-name rule applies.
    ''' </summary>
    Friend WithEvents txtErrType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Bound to Description; the same column-name rule applies.
    ''' </summary>
    Friend WithEvents txtErrMessage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The rule is horizontal at Y 0.34375, inside the 0.375-inch group header, and runs from about
    ''' 0.08 to 6.52 inches, within the 6.5625-inch print width.
    ''' </summary>
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' PageCount is only known once every page has been laid out.
    ''' </summary>
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    ''' <summary>
    ''' Starts hidden, with white text and the value "Legend".
    ''' </summary>
    Public WithEvents lblType As GrapeCity.ActiveReports.SectionReportModel.Label
    Public WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
#End Region
End Class
