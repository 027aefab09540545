<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rptAADataListing
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptAADataListing))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAgency = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblInstName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblInstAddress = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblInstCityStateZip = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.SubReport1 = New GrapeCity.ActiveReports.SectionReportModel.SubReport()
        Me.lblMilAA = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTract = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblCounty = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblState = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblPlusMinus = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblGeoNum = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblmsa = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblDesc = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAANum = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAANumber = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtDescription = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMilAA = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblErrorFree = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lineGeo = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lblRows = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageBreak1 = New GrapeCity.ActiveReports.SectionReportModel.PageBreak()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.lblNoRec = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.lblHardCopy = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblEOF = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblSubmission = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInstCityStateZip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMilAA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTract, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCounty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPlusMinus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGeoNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblmsa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAANum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAANumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMilAA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblErrorFree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNoRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHardCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEOF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSubmission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblDate, Me.lblHeader, Me.ReportInfo1, Me.lblTime, Me.Label4, Me.lblRID, Me.Label6, Me.lblYear, Me.Label8, Me.lblAgency, Me.lblInstName, Me.lblInstAddress, Me.lblInstCityStateZip, Me.Line1, Me.Label2, Me.Label3})
        Me.PageHeader1.Height = 1.395834!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblDate.Text = "Label1"
        '
        'lblHeader
        '
        Me.lblHeader.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblHeader.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader.HyperLink = Nothing
        Me.lblHeader.Location = CType(resources.GetObject("lblHeader.Location"), System.Drawing.PointF)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.SizeF(3.0!, 0.625!)
        Me.lblHeader.Text = "Label1"
        '
        'ReportInfo1
        '
        Me.ReportInfo1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.ReportInfo1.FormatString = "Page {PageNumber} of  {PageCount}"
        Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        '
        'lblTime
        '
        Me.lblTime.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.HyperLink = Nothing
        Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"), System.Drawing.PointF)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblTime.Text = "Label2"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label4.Text = "Respondent ID:"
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
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label6.Text = "Agency:"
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
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label8.Text = "Activity Year:"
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
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.03125!
        Me.Line1.X2 = 6.322917!
        Me.Line1.Y1 = 1.385417!
        Me.Line1.Y2 = 1.385417!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.SubReport1, Me.lblMilAA, Me.lblTract, Me.lblCounty, Me.lblState, Me.lblPlusMinus, Me.lblGeoNum, Me.lblmsa, Me.lblDesc, Me.lblAANum, Me.txtAANumber, Me.txtDescription, Me.txtMilAA, Me.lblErrorFree, Me.lineGeo, Me.lblRows, Me.PageBreak1})
        Me.Detail1.Height = 2.40625!
        Me.Detail1.Name = "Detail1"
        '
        'SubReport1
        '
        Me.SubReport1.CloseBorder = False
        Me.SubReport1.Location = CType(resources.GetObject("SubReport1.Location"), System.Drawing.PointF)
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Report = Nothing
        Me.SubReport1.ReportName = "SubReport1"
        Me.SubReport1.Size = New System.Drawing.SizeF(3.3125!, 0.25!)
        '
        'lblMilAA
        '
        Me.lblMilAA.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.lblMilAA.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilAA.HyperLink = Nothing
        Me.lblMilAA.Location = CType(resources.GetObject("lblMilAA.Location"), System.Drawing.PointF)
        Me.lblMilAA.Name = "lblMilAA"
        Me.lblMilAA.Size = New System.Drawing.SizeF(1.5625!, 0.1875!)
        Me.lblMilAA.Text = "Military Assessment Area:"
        '
        'lblTract
        '
        Me.lblTract.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblTract.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblTract.HyperLink = Nothing
        Me.lblTract.Location = CType(resources.GetObject("lblTract.Location"), System.Drawing.PointF)
        Me.lblTract.Name = "lblTract"
        Me.lblTract.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.lblTract.Text = "Tract"
        '
        'lblCounty
        '
        Me.lblCounty.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblCounty.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblCounty.HyperLink = Nothing
        Me.lblCounty.Location = CType(resources.GetObject("lblCounty.Location"), System.Drawing.PointF)
        Me.lblCounty.Name = "lblCounty"
        Me.lblCounty.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.lblCounty.Text = "County"
        '
        'lblState
        '
        Me.lblState.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblState.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblState.HyperLink = Nothing
        Me.lblState.Location = CType(resources.GetObject("lblState.Location"), System.Drawing.PointF)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.lblState.Text = "State"
        '
        'lblPlusMinus
        '
        Me.lblPlusMinus.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblPlusMinus.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblPlusMinus.HyperLink = Nothing
        Me.lblPlusMinus.Location = CType(resources.GetObject("lblPlusMinus.Location"), System.Drawing.PointF)
        Me.lblPlusMinus.Name = "lblPlusMinus"
        Me.lblPlusMinus.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.lblPlusMinus.Text = "+/-"
        '
        'lblGeoNum
        '
        Me.lblGeoNum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblGeoNum.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblGeoNum.HyperLink = Nothing
        Me.lblGeoNum.Location = CType(resources.GetObject("lblGeoNum.Location"), System.Drawing.PointF)
        Me.lblGeoNum.Name = "lblGeoNum"
        Me.lblGeoNum.Size = New System.Drawing.SizeF(0.6875!, 0.3125!)
        Me.lblGeoNum.Text = "Geography Number"
        '
        'lblmsa
        '
        Me.lblmsa.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblmsa.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblmsa.HyperLink = Nothing
        Me.lblmsa.Location = CType(resources.GetObject("lblmsa.Location"), System.Drawing.PointF)
        Me.lblmsa.Name = "lblmsa"
        Me.lblmsa.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.lblmsa.Text = "MSA/MD"
        '
        'lblDesc
        '
        Me.lblDesc.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.lblDesc.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc.HyperLink = Nothing
        Me.lblDesc.Location = CType(resources.GetObject("lblDesc.Location"), System.Drawing.PointF)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblDesc.Text = "Description:"
        '
        'lblAANum
        '
        Me.lblAANum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.lblAANum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAANum.HyperLink = Nothing
        Me.lblAANum.Location = CType(resources.GetObject("lblAANum.Location"), System.Drawing.PointF)
        Me.lblAANum.Name = "lblAANum"
        Me.lblAANum.Size = New System.Drawing.SizeF(1.5!, 0.1875!)
        Me.lblAANum.Text = "Assessment Area Number:"
        '
        'txtAANumber
        '
        Me.txtAANumber.DataField = "AsmtNumber"
        Me.txtAANumber.DistinctField = Nothing
        Me.txtAANumber.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAANumber.Location = CType(resources.GetObject("txtAANumber.Location"), System.Drawing.PointF)
        Me.txtAANumber.Name = "txtAANumber"
        Me.txtAANumber.OutputFormat = Nothing
        Me.txtAANumber.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.txtAANumber.Text = Nothing
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.DistinctField = Nothing
        Me.txtDescription.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = CType(resources.GetObject("txtDescription.Location"), System.Drawing.PointF)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.OutputFormat = Nothing
        Me.txtDescription.Size = New System.Drawing.SizeF(3.8125!, 0.5!)
        Me.txtDescription.Text = Nothing
        '
        'txtMilAA
        '
        Me.txtMilAA.DataField = "MilitaryCode"
        Me.txtMilAA.DistinctField = Nothing
        Me.txtMilAA.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMilAA.Location = CType(resources.GetObject("txtMilAA.Location"), System.Drawing.PointF)
        Me.txtMilAA.Name = "txtMilAA"
        Me.txtMilAA.OutputFormat = Nothing
        Me.txtMilAA.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.txtMilAA.Text = Nothing
        '
        'lblErrorFree
        '
        Me.lblErrorFree.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrorFree.HyperLink = Nothing
        Me.lblErrorFree.Location = CType(resources.GetObject("lblErrorFree.Location"), System.Drawing.PointF)
        Me.lblErrorFree.Name = "lblErrorFree"
        Me.lblErrorFree.Size = New System.Drawing.SizeF(2.6875!, 0.1875!)
        Me.lblErrorFree.Text = "This assessment area is error free."
        '
        'lineGeo
        '
        Me.lineGeo.LineWeight = 1.0!
        Me.lineGeo.Name = "lineGeo"
        Me.lineGeo.X1 = 0.07291666!
        Me.lineGeo.X2 = 3.385417!
        Me.lineGeo.Y1 = 1.53125!
        Me.lineGeo.Y2 = 1.53125!
        '
        'lblRows
        '
        Me.lblRows.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRows.HyperLink = Nothing
        Me.lblRows.Location = CType(resources.GetObject("lblRows.Location"), System.Drawing.PointF)
        Me.lblRows.Name = "lblRows"
        Me.lblRows.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
        Me.lblRows.Text = "Number of rows in Asmt Area:"
        '
        'PageBreak1
        '
        Me.PageBreak1.Location = CType(resources.GetObject("PageBreak1.Location"), System.Drawing.PointF)
        Me.PageBreak1.Name = "PageBreak1"
        Me.PageBreak1.Size = New System.Drawing.SizeF(6.5!, 0.0625!)
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'PdfExport1
        '
        Me.PdfExport1.Security.Permissions = CType(((((((GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowPrint Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyContents) _
                    Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowCopy) _
                    Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyAnnotations) _
                    Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowFillIn) _
                    Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAccessibleReaders) _
                    Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAssembly), GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.1!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'lblNoRec
        '
        Me.lblNoRec.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoRec.HyperLink = Nothing
        Me.lblNoRec.Location = CType(resources.GetObject("lblNoRec.Location"), System.Drawing.PointF)
        Me.lblNoRec.Name = "lblNoRec"
        Me.lblNoRec.Size = New System.Drawing.SizeF(4.0!, 0.1875!)
        Me.lblNoRec.Text = "There are no Assessment Area records."
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblHardCopy, Me.lblEOF, Me.lblSubmission})
        Me.GroupFooter1.Height = 1.010417!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'lblHardCopy
        '
        Me.lblHardCopy.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHardCopy.HyperLink = Nothing
        Me.lblHardCopy.Location = CType(resources.GetObject("lblHardCopy.Location"), System.Drawing.PointF)
        Me.lblHardCopy.Name = "lblHardCopy"
        Me.lblHardCopy.Size = New System.Drawing.SizeF(3.25!, 0.25!)
        Me.lblHardCopy.Text = "This hard copy report should NOT be sent to your regulator."
        '
        'lblEOF
        '
        Me.lblEOF.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEOF.HyperLink = Nothing
        Me.lblEOF.Location = CType(resources.GetObject("lblEOF.Location"), System.Drawing.PointF)
        Me.lblEOF.Name = "lblEOF"
        Me.lblEOF.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
        Me.lblEOF.Text = "*** End of Data Listing Report"
        '
        'lblSubmission
        '
        Me.lblSubmission.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubmission.HyperLink = Nothing
        Me.lblSubmission.Location = CType(resources.GetObject("lblSubmission.Location"), System.Drawing.PointF)
        Me.lblSubmission.Name = "lblSubmission"
        Me.lblSubmission.Size = New System.Drawing.SizeF(4.9375!, 0.25!)
        Me.lblSubmission.Text = "Your submission should be sent in electronic format on diskette, CD-ROM, or via In" &
    "ternet e-mail."
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblNoRec})
        Me.GroupHeader2.Height = 0.25!
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1})
        Me.GroupFooter2.Height = 0.2666667!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(2.125!, 0.1875!)
        Me.Label1.Text = "*** End of Data Listing Report"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.Label2.Text = "Date:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.Label3.Text = "Time:"
        '
        'rptAADataListing
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.5625!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInstCityStateZip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMilAA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTract, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCounty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPlusMinus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGeoNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblmsa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDesc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAANum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAANumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMilAA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblErrorFree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNoRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHardCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEOF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSubmission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRID As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblYear As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAgency As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstAddress As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblInstCityStateZip As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lblAANum As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDesc As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblMilAA As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblGeoNum As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblPlusMinus As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblState As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblCounty As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTract As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblmsa As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lineGeo As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents lblRows As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblHardCopy As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblEOF As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblSubmission As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAANumber As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtDescription As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMilAA As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblNoRec As GrapeCity.ActiveReports.SectionReportModel.Label
    Public WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblErrorFree As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents SubReport1 As GrapeCity.ActiveReports.SectionReportModel.SubReport
    Friend WithEvents PageBreak1 As GrapeCity.ActiveReports.SectionReportModel.PageBreak
    Public WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
