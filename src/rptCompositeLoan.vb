''' <summary>
''' Lays out a letter-size (8.5 by 11 inch) section report with a page header, a detail section and
''' an empty page footer, added to Sections in that order. The constructor runs InitializeComponent,
''' which creates every control and reads each control's Location from the class's resource file. It
''' also wraps the property setup between BeginInit and EndInit calls. The header carries the title,
''' respondent, agency, year and status fields, plus a date and time that PageHeader1_Format
''' refreshes. The detail holds institution and affiliate loan counts and dollar amounts for
''' originated, purchased and total.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class rptCompositeLoan
	Inherits GrapeCity.ActiveReports.SectionReport

#Region " Windows Form Designer generated code "

	''' <summary>
	''' Apart from lblDate and lblTime, nothing in this class replaces the placeholder Text values
	''' such as "TextBox1", so those fields keep their placeholders unless other code sets them.
	''' </summary>
	Public Sub New()
		' The base SectionReport must exist before InitializeComponent adds the sections and
		' controls to it.
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' Managed components are released only on an explicit Dispose, not when called from a
		' finalizer.
		If disposing Then
			' components is not assigned anywhere in this class, so this check keeps Dispose from
			' failing while it is still Nothing.
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' The base report is disposed on both paths, whatever the value of disposing.
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptCompositeLoan))
		Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
		Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
		Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
		Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.lblType = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.txtRID = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.txtAgency = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.txtYear = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtStatus = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.lblAffAmt = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.lblAffNum = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.lblAffiliate = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.txtInstOrig = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtInstOrigAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtInstPurch = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtInstPurchAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtInstTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtTotalAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtAffOrig = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtAffOrigAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtAffPurch = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtAffPurchAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtAffTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtAffTotalAmt = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblType, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtRID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAgency, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtYear, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblAffAmt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblAffNum, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblAffiliate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtInstOrig, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtInstOrigAmt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtInstPurch, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtInstPurchAmt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtInstTotal, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtTotalAmt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAffOrig, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAffOrigAmt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAffPurch, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAffPurchAmt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAffTotal, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAffTotalAmt, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'PageHeader1
		'
		Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblType, Me.lblDate, Me.lblTime, Me.Label4, Me.Label5, Me.Label2, Me.txtRID, Me.txtName, Me.Label3, Me.txtAgency, Me.Label6, Me.Label7, Me.txtYear, Me.txtStatus, Me.Line1})
		Me.PageHeader1.Height = 0.8749999!
		Me.PageHeader1.Name = "PageHeader1"
		'
		'Detail1
		'
		Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label8, Me.Label11, Me.lblAffAmt, Me.lblAffNum, Me.Label14, Me.Label15, Me.lblAffiliate, Me.txtInstOrig, Me.txtInstOrigAmt, Me.txtInstPurch, Me.txtInstPurchAmt, Me.txtInstTotal, Me.txtTotalAmt, Me.txtAffOrig, Me.txtAffOrigAmt, Me.txtAffPurch, Me.txtAffPurchAmt, Me.txtAffTotal, Me.txtAffTotalAmt, Me.Label16, Me.Label17})
		Me.Detail1.Height = 1.802083!
		Me.Detail1.Name = "Detail1"
		'
		'PageFooter1
		'
		Me.PageFooter1.Height = 0.25!
		Me.PageFooter1.Name = "PageFooter1"
		'
		'Label1
		'
		Me.Label1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
		Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.HyperLink = Nothing
		Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
		Me.Label1.Text = "COMMUNITY REINVESTMENT ACT (CRA)"
		'
		'lblType
		'
		Me.lblType.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
		Me.lblType.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblType.HyperLink = Nothing
		Me.lblType.Location = CType(resources.GetObject("lblType.Location"), System.Drawing.PointF)
		Me.lblType.Name = "lblType"
		Me.lblType.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
		Me.lblType.Text = "Label2"
		'
		'lblDate
		'
		Me.lblDate.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDate.HyperLink = Nothing
		Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
		Me.lblDate.Name = "lblDate"
		Me.lblDate.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
		Me.lblDate.Text = "Label2"
		'
		'lblTime
		'
		Me.lblTime.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTime.HyperLink = Nothing
		Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"), System.Drawing.PointF)
		Me.lblTime.Name = "lblTime"
		Me.lblTime.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
		Me.lblTime.Text = "Label3"
		'
		'Label4
		'
		Me.Label4.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.HyperLink = Nothing
		Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
		Me.Label4.Text = "Date:"
		'
		'Label5
		'
		Me.Label5.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.HyperLink = Nothing
		Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
		Me.Label5.Text = "Time:"
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.HyperLink = Nothing
		Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
		Me.Label2.Text = "Respondent ID:"
		'
		'txtRID
		'
		Me.txtRID.DistinctField = Nothing
		Me.txtRID.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRID.Location = CType(resources.GetObject("txtRID.Location"), System.Drawing.PointF)
		Me.txtRID.Name = "txtRID"
		Me.txtRID.OutputFormat = Nothing
		Me.txtRID.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
		Me.txtRID.Text = "TextBox1"
		'
		'txtName
		'
		Me.txtName.DistinctField = Nothing
		Me.txtName.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtName.Location = CType(resources.GetObject("txtName.Location"), System.Drawing.PointF)
		Me.txtName.Name = "txtName"
		Me.txtName.OutputFormat = Nothing
		Me.txtName.Size = New System.Drawing.SizeF(1.8125!, 0.1875!)
		Me.txtName.Text = "TextBox1"
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.HyperLink = Nothing
		Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
		Me.Label3.Text = "Agency:"
		'
		'txtAgency
		'
		Me.txtAgency.DistinctField = Nothing
		Me.txtAgency.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAgency.Location = CType(resources.GetObject("txtAgency.Location"), System.Drawing.PointF)
		Me.txtAgency.Name = "txtAgency"
		Me.txtAgency.OutputFormat = Nothing
		Me.txtAgency.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
		Me.txtAgency.Text = "TextBox1"
		'
		'Label6
		'
		Me.Label6.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.Label6.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.HyperLink = Nothing
		Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
		Me.Label6.Text = "Activity Year:"
		'
		'Label7
		'
		Me.Label7.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.Label7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.HyperLink = Nothing
		Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
		Me.Label7.Text = "Status:"
		'
		'txtYear
		'
		Me.txtYear.DistinctField = Nothing
		Me.txtYear.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtYear.Location = CType(resources.GetObject("txtYear.Location"), System.Drawing.PointF)
		Me.txtYear.Name = "txtYear"
		Me.txtYear.OutputFormat = Nothing
		Me.txtYear.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
		Me.txtYear.Text = "TextBox1"
		'
		'txtStatus
		'
		Me.txtStatus.DistinctField = Nothing
		Me.txtStatus.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStatus.Location = CType(resources.GetObject("txtStatus.Location"), System.Drawing.PointF)
		Me.txtStatus.Name = "txtStatus"
		Me.txtStatus.OutputFormat = Nothing
		Me.txtStatus.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
		Me.txtStatus.Text = "TextBox1"
		'
		'Line1
		'
		Me.Line1.LineWeight = 1.0!
		Me.Line1.Name = "Line1"
		Me.Line1.X1 = 0.0625!
		Me.Line1.X2 = 6.479167!
		Me.Line1.Y1 = 0.8229167!
		Me.Line1.Y2 = 0.8229167!
		'
		'Label8
		'
		Me.Label8.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.HyperLink = Nothing
		Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
		Me.Label8.Text = "INSTITUTION"
		'
		'Label11
		'
		Me.Label11.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.Label11.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.HyperLink = Nothing
		Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.Label11.Text = "ORIGINATED"
		'
		'lblAffAmt
		'
		Me.lblAffAmt.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAffAmt.HyperLink = Nothing
		Me.lblAffAmt.Location = CType(resources.GetObject("lblAffAmt.Location"), System.Drawing.PointF)
		Me.lblAffAmt.Name = "lblAffAmt"
		Me.lblAffAmt.Size = New System.Drawing.SizeF(1.25!, 0.1875!)
		Me.lblAffAmt.Text = "Dollar Amount (in 000s)"
		'
		'lblAffNum
		'
		Me.lblAffNum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAffNum.HyperLink = Nothing
		Me.lblAffNum.Location = CType(resources.GetObject("lblAffNum.Location"), System.Drawing.PointF)
		Me.lblAffNum.Name = "lblAffNum"
		Me.lblAffNum.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
		Me.lblAffNum.Text = "Number of Loans"
		'
		'Label14
		'
		Me.Label14.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.Label14.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.HyperLink = Nothing
		Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.Label14.Text = "PURCHASED"
		'
		'Label15
		'
		Me.Label15.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.Label15.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.HyperLink = Nothing
		Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
		Me.Label15.Text = "TOTAL"
		'
		'lblAffiliate
		'
		Me.lblAffiliate.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAffiliate.HyperLink = Nothing
		Me.lblAffiliate.Location = CType(resources.GetObject("lblAffiliate.Location"), System.Drawing.PointF)
		Me.lblAffiliate.Name = "lblAffiliate"
		Me.lblAffiliate.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
		Me.lblAffiliate.Text = "AFFILIATE"
		'
		'txtInstOrig
		'
		Me.txtInstOrig.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtInstOrig.DistinctField = Nothing
		Me.txtInstOrig.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtInstOrig.Location = CType(resources.GetObject("txtInstOrig.Location"), System.Drawing.PointF)
		Me.txtInstOrig.Name = "txtInstOrig"
		Me.txtInstOrig.OutputFormat = "###,##0"
		Me.txtInstOrig.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.txtInstOrig.Text = "TextBox1"
		'
		'txtInstOrigAmt
		'
		Me.txtInstOrigAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtInstOrigAmt.DistinctField = Nothing
		Me.txtInstOrigAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtInstOrigAmt.Location = CType(resources.GetObject("txtInstOrigAmt.Location"), System.Drawing.PointF)
		Me.txtInstOrigAmt.Name = "txtInstOrigAmt"
		Me.txtInstOrigAmt.OutputFormat = "$##,###,##0"
		Me.txtInstOrigAmt.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.txtInstOrigAmt.Text = "TextBox1"
		'
		'txtInstPurch
		'
		Me.txtInstPurch.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtInstPurch.DistinctField = Nothing
		Me.txtInstPurch.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtInstPurch.Location = CType(resources.GetObject("txtInstPurch.Location"), System.Drawing.PointF)
		Me.txtInstPurch.Name = "txtInstPurch"
		Me.txtInstPurch.OutputFormat = "###,##0"
		Me.txtInstPurch.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.txtInstPurch.Text = "TextBox1"
		'
		'txtInstPurchAmt
		'
		Me.txtInstPurchAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtInstPurchAmt.DistinctField = Nothing
		Me.txtInstPurchAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtInstPurchAmt.Location = CType(resources.GetObject("txtInstPurchAmt.Location"), System.Drawing.PointF)
		Me.txtInstPurchAmt.Name = "txtInstPurchAmt"
		Me.txtInstPurchAmt.OutputFormat = "$##,###,##0"
		Me.txtInstPurchAmt.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.txtInstPurchAmt.Text = "TextBox1"
		'
		'txtInstTotal
		'
		Me.txtInstTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtInstTotal.DistinctField = Nothing
		Me.txtInstTotal.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtInstTotal.Location = CType(resources.GetObject("txtInstTotal.Location"), System.Drawing.PointF)
		Me.txtInstTotal.Name = "txtInstTotal"
		Me.txtInstTotal.OutputFormat = "#,###,##0"
		Me.txtInstTotal.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
		Me.txtInstTotal.Text = "TextBox1"
		'
		'txtTotalAmt
		'
		Me.txtTotalAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtTotalAmt.DistinctField = Nothing
		Me.txtTotalAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtTotalAmt.Location = CType(resources.GetObject("txtTotalAmt.Location"), System.Drawing.PointF)
		Me.txtTotalAmt.Name = "txtTotalAmt"
		Me.txtTotalAmt.OutputFormat = "$###,###,##0"
		Me.txtTotalAmt.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
		Me.txtTotalAmt.Text = "TextBox1"
		'
		'txtAffOrig
		'
		Me.txtAffOrig.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtAffOrig.DistinctField = Nothing
		Me.txtAffOrig.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtAffOrig.Location = CType(resources.GetObject("txtAffOrig.Location"), System.Drawing.PointF)
		Me.txtAffOrig.Name = "txtAffOrig"
		Me.txtAffOrig.OutputFormat = "#,##0"
		Me.txtAffOrig.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.txtAffOrig.Text = "TextBox1"
		'
		'txtAffOrigAmt
		'
		Me.txtAffOrigAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtAffOrigAmt.DistinctField = Nothing
		Me.txtAffOrigAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtAffOrigAmt.Location = CType(resources.GetObject("txtAffOrigAmt.Location"), System.Drawing.PointF)
		Me.txtAffOrigAmt.Name = "txtAffOrigAmt"
		Me.txtAffOrigAmt.OutputFormat = "$#,##0"
		Me.txtAffOrigAmt.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.txtAffOrigAmt.Text = "TextBox1"
		'
		'txtAffPurch
		'
		Me.txtAffPurch.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtAffPurch.DistinctField = Nothing
		Me.txtAffPurch.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtAffPurch.Location = CType(resources.GetObject("txtAffPurch.Location"), System.Drawing.PointF)
		Me.txtAffPurch.Name = "txtAffPurch"
		Me.txtAffPurch.OutputFormat = "#,##0"
		Me.txtAffPurch.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.txtAffPurch.Text = "TextBox1"
		'
		'txtAffPurchAmt
		'
		Me.txtAffPurchAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtAffPurchAmt.DistinctField = Nothing
		Me.txtAffPurchAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtAffPurchAmt.Location = CType(resources.GetObject("txtAffPurchAmt.Location"), System.Drawing.PointF)
		Me.txtAffPurchAmt.Name = "txtAffPurchAmt"
		Me.txtAffPurchAmt.OutputFormat = "$#,##0"
		Me.txtAffPurchAmt.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
		Me.txtAffPurchAmt.Text = "TextBox1"
		'
		'txtAffTotal
		'
		Me.txtAffTotal.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtAffTotal.DistinctField = Nothing
		Me.txtAffTotal.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtAffTotal.Location = CType(resources.GetObject("txtAffTotal.Location"), System.Drawing.PointF)
		Me.txtAffTotal.Name = "txtAffTotal"
		Me.txtAffTotal.OutputFormat = "#,##0"
		Me.txtAffTotal.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
		Me.txtAffTotal.Text = "TextBox1"
		'
		'txtAffTotalAmt
		'
		Me.txtAffTotalAmt.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
		Me.txtAffTotalAmt.DistinctField = Nothing
		Me.txtAffTotalAmt.Font = New System.Drawing.Font("Times New Roman", 8.0!)
		Me.txtAffTotalAmt.Location = CType(resources.GetObject("txtAffTotalAmt.Location"), System.Drawing.PointF)
		Me.txtAffTotalAmt.Name = "txtAffTotalAmt"
		Me.txtAffTotalAmt.OutputFormat = "$#,##0"
		Me.txtAffTotalAmt.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
		Me.txtAffTotalAmt.Text = "TextBox1"
		'
		'Label16
		'
		Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.HyperLink = Nothing
		Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.PointF)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
		Me.Label16.Text = "Number of Loans"
		'
		'Label17
		'
		Me.Label17.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.HyperLink = Nothing
		Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.PointF)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.SizeF(1.25!, 0.1875!)
		Me.Label17.Text = "Dollar Amount (in 000s)"
		'
		'rptCompositeLoan
		'
		Me.PageSettings.PaperHeight = 11.0!
		Me.PageSettings.PaperWidth = 8.5!
		Me.Sections.Add(Me.PageHeader1)
		Me.Sections.Add(Me.Detail1)
		Me.Sections.Add(Me.PageFooter1)
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblType, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtRID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAgency, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtYear, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblAffAmt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblAffNum, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblAffiliate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtInstOrig, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtInstOrigAmt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtInstPurch, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtInstPurchAmt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtInstTotal, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtTotalAmt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAffOrig, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAffOrigAmt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAffPurch, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAffPurchAmt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAffTotal, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAffTotalAmt, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
	''' <summary>
	''' WithEvents is required by the Handles PageHeader1.Format clause below. Dropping it stops the
	''' date and time stamp from compiling.
	''' </summary>
	Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
	''' <summary>
	''' Detail1 holds the loan figures and is 1.802083 inches tall, while the empty PageFooter1
	''' reserves 0.25 inch on each page.
	''' </summary>
	Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
	Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblType As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtRID As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAgency As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtYear As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtStatus As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Line1 sits at 0.8229167 inch, just inside the 0.8749999-inch header, so it rules off the
    ''' header on every page. It has no Location resource and is placed only by its end points.
    ''' </summary>
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAffAmt As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAffNum As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAffiliate As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Institution counts use "###,##0" and amounts use "$##,###,##0", so 1234567 renders as
    ''' "1,234,567" and "$1,234,567". The captions say amounts are in thousands, but the format does
    ''' not scale the value.
    ''' </summary>
    Friend WithEvents txtInstOrig As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtInstOrigAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtInstPurch As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtInstPurchAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' These two boxes are 1.0 inch wide, against 0.75 inch for the other number columns. Nothing
    ''' here adds originated and purchased; the boxes only format the value they receive.
    ''' </summary>
    Friend WithEvents txtInstTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTotalAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The affiliate patterns "#,##0" and "$#,##0" are shorter but give the same text, because the
    ''' group separator repeats: 1234567 still renders as "1,234,567".
    ''' </summary>
    Friend WithEvents txtAffOrig As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffOrigAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffPurch As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffPurchAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAffTotalAmt As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Label16 and Label17 carry the same caption text as lblAffNum and lblAffAmt.
    ''' </summary>
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label

#End Region

	''' <summary>
	''' Runs each time a page header is formatted, so every page is stamped with its own render time
	''' rather than one time for the whole run.
	''' </summary>
	Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
		' Uses the current culture's short date and time patterns. Date and time come from two
		' separate Now reads, so they are not guaranteed to be the same instant.
		lblDate.Text = Now.ToShortDateString.ToString
		lblTime.Text = Now.ToShortTimeString.ToString
	End Sub
End Class
