<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptBatchEdit
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Active Reports Designer
    Private components As System.ComponentModel.IContainer
    'NOTE:  The following procedure is required by the report designer
    'It can be modified using the report designer.  Do not modify
    'it using the code editor.  
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptBatchEdit))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo
        Me.lblRIDAgencyYear = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.lblName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.txtRecType = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtRecTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtErrRec = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAsmtCount = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtAsmtErrors = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRIDAgencyYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErrRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAsmtCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAsmtErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.lblDate, Me.lblTime, Me.ReportInfo1, Me.lblRIDAgencyYear, Me.lblName, Me.Line1})
        Me.PageHeader1.Height = 1.104167!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
        Me.Label1.Text = "COMMUNITY REINVESTMENT ACT"
        '
        'Label2
        '
        Me.Label2.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
        Me.Label2.Text = "BATCH EDIT STATUS REPORT"
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblDate.Text = "Label3"
        '
        'lblTime
        '
        Me.lblTime.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.HyperLink = Nothing
        Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"), System.Drawing.PointF)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblTime.Text = "Label4"
        '
        'ReportInfo1
        '
        Me.ReportInfo1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.ReportInfo1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportInfo1.FormatString = "Page {PageNumber} of  {PageCount}"
        Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        '
        'lblRIDAgencyYear
        '
        Me.lblRIDAgencyYear.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRIDAgencyYear.HyperLink = Nothing
        Me.lblRIDAgencyYear.Location = CType(resources.GetObject("lblRIDAgencyYear.Location"), System.Drawing.PointF)
        Me.lblRIDAgencyYear.Name = "lblRIDAgencyYear"
        Me.lblRIDAgencyYear.Size = New System.Drawing.SizeF(2.0625!, 0.1875!)
        Me.lblRIDAgencyYear.Text = "Label3"
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.HyperLink = Nothing
        Me.lblName.Location = CType(resources.GetObject("lblName.Location"), System.Drawing.PointF)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblName.Text = "Label3"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 6.4375!
        Me.Line1.Y1 = 0.875!
        Me.Line1.Y2 = 0.875!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtRecType, Me.txtRecTotal, Me.txtErrRec})
        Me.Detail1.Height = 0.1979165!
        Me.Detail1.Name = "Detail1"
        '
        'txtRecType
        '
        Me.txtRecType.DataField = "RecType"
        Me.txtRecType.DistinctField = Nothing
        Me.txtRecType.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecType.Location = CType(resources.GetObject("txtRecType.Location"), System.Drawing.PointF)
        Me.txtRecType.Name = "txtRecType"
        Me.txtRecType.OutputFormat = Nothing
        Me.txtRecType.Size = New System.Drawing.SizeF(4.1875!, 0.1875!)
        Me.txtRecType.Text = "TextBox1"
        '
        'txtRecTotal
        '
        Me.txtRecTotal.DataField = "TotalRec"
        Me.txtRecTotal.DistinctField = Nothing
        Me.txtRecTotal.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecTotal.Location = CType(resources.GetObject("txtRecTotal.Location"), System.Drawing.PointF)
        Me.txtRecTotal.Name = "txtRecTotal"
        Me.txtRecTotal.OutputFormat = Nothing
        Me.txtRecTotal.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtRecTotal.Text = "TextBox1"
        '
        'txtErrRec
        '
        Me.txtErrRec.DataField = "RecsWithErrors"
        Me.txtErrRec.DistinctField = Nothing
        Me.txtErrRec.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrRec.Location = CType(resources.GetObject("txtErrRec.Location"), System.Drawing.PointF)
        Me.txtErrRec.Name = "txtErrRec"
        Me.txtErrRec.OutputFormat = Nothing
        Me.txtErrRec.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtErrRec.Text = "TextBox1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.625!, 0.375!)
        Me.Label3.Text = "Record Type"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.5625!, 0.375!)
        Me.Label4.Text = "Total Records"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.6875!, 0.375!)
        Me.Label5.Text = "Records With Errors"
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 6.447917!
        Me.Line2.Y1 = 0.34375!
        Me.Line2.Y2 = 0.34375!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5, Me.Line2, Me.Label4, Me.Label3})
        Me.GroupHeader1.Height = 0.375!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label9, Me.Label10, Me.Label11, Me.Line4, Me.TextBox1, Me.txtAsmtCount, Me.txtAsmtErrors})
        Me.GroupFooter1.Height = 2.0625!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.625!, 0.375!)
        Me.Label9.Text = "Record Type"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.6875!, 0.375!)
        Me.Label10.Text = "Total Asmt Area(s)"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(0.5625!, 0.375!)
        Me.Label11.Text = "Number of Errors"
        '
        'Line4
        '
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 0.07291666!
        Me.Line4.X2 = 6.458333!
        Me.Line4.Y1 = 0.5625!
        Me.Line4.Y2 = 0.5625!
        '
        'TextBox1
        '
        Me.TextBox1.DistinctField = Nothing
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = CType(resources.GetObject("TextBox1.Location"), System.Drawing.PointF)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = Nothing
        Me.TextBox1.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.TextBox1.Text = "Assessment Area"
        '
        'txtAsmtCount
        '
        Me.txtAsmtCount.DistinctField = Nothing
        Me.txtAsmtCount.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsmtCount.Location = CType(resources.GetObject("txtAsmtCount.Location"), System.Drawing.PointF)
        Me.txtAsmtCount.Name = "txtAsmtCount"
        Me.txtAsmtCount.OutputFormat = Nothing
        Me.txtAsmtCount.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAsmtCount.Text = "TextBox1"
        '
        'txtAsmtErrors
        '
        Me.txtAsmtErrors.DistinctField = Nothing
        Me.txtAsmtErrors.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsmtErrors.Location = CType(resources.GetObject("txtAsmtErrors.Location"), System.Drawing.PointF)
        Me.txtAsmtErrors.Name = "txtAsmtErrors"
        Me.txtAsmtErrors.OutputFormat = Nothing
        Me.txtAsmtErrors.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtAsmtErrors.Text = "TextBox1"
        '
        'rptBatchEdit
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRIDAgencyYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErrRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAsmtCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAsmtErrors, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblRIDAgencyYear As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents txtRecType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtRecTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtErrRec As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAsmtCount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAsmtErrors As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Public WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Public WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Public WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
End Class
