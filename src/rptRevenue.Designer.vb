<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptRevenue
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRevenue))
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
        Me.lblColLT100K = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblColGE100K = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblColGT250K = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblColTotal = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblNumTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblNumAll = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtNumAllLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumAllGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumAllGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumAllTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblNumAllPerc = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtNumAllPercLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumAllPercGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumAllPercGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumAllPercTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblNumRevLE1M = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtNumRevLE1MLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumRevLE1MGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumRevLE1MGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumRevLE1MTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblNumRevLE1MPerc = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtNumRevLE1MPercLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumRevLE1MPercGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumRevLE1MPercGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumRevLE1MPercTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblNumRevGT1M = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtNumRevGT1MLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumRevGT1MGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumRevGT1MGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumRevGT1MTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblNumNoRev = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtNumNoRevLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumNoRevGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumNoRevGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNumNoRevTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblAmtTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAmtAll = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAmtAllLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtAllGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtAllGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtAllTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblAmtAllPerc = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAmtAllPercLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtAllPercGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtAllPercGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtAllPercTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblAmtRevLE1M = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAmtRevLE1MLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtRevLE1MGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtRevLE1MGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtRevLE1MTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblAmtRevLE1MPerc = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAmtRevLE1MPercLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtRevLE1MPercGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtRevLE1MPercGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtRevLE1MPercTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblAmtRevGT1M = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAmtRevGT1MLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtRevGT1MGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtRevGT1MGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtRevGT1MTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblAmtNoRev = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAmtNoRevLT100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtNoRevGE100K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtNoRevGT250K = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmtNoRevTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblErrorWarning = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.ReportInfo1, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.lblYear, Me.lblAgency, Me.lblRID, Me.Label12, Me.Label13, Me.Label14, Me.Line1})
        Me.PageHeader1.Height = 1.510417!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.PointF(0.0625!, 0.0!)
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.Label1.Text = "Date:"
        Me.Label1.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.PointF(0.5!, 0.0!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblDate.Text = ""
        Me.lblDate.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.PointF(0.0625!, 0.1875!)
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.Label3.Text = "Time:"
        Me.Label3.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.PointF(0.5!, 0.1875!)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblTime.Text = ""
        Me.lblTime.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        '
        'lblHeader
        '
        Me.lblHeader.Location = New System.Drawing.PointF(1.375!, 0.0!)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: cen" & _
    "ter; ddo-char-set: 238"
        Me.lblHeader.Text = ""
        Me.lblHeader.Size = New System.Drawing.SizeF(3.875!, 0.8125!)
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "Page {PageNumber} of  {PageCount}"
        Me.ReportInfo1.Location = New System.Drawing.PointF(5.6875!, 0.0!)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-family: Times New Roman; font-size: 8pt; text-align: right; white-space: no" & _
    "wrap; ddo-wrap-mode: nowrap"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.PointF(2.0625!, 0.9375!)
        Me.lblName.Name = "lblName"
        Me.lblName.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblName.Text = ""
        Me.lblName.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.PointF(2.0625!, 1.125!)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblAddress.Text = ""
        Me.lblAddress.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.Location = New System.Drawing.PointF(2.0625!, 1.3125!)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblCityStateZip.Text = ""
        Me.lblCityStateZip.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        '
        'lblYear
        '
        Me.lblYear.Location = New System.Drawing.PointF(1.0!, 1.3125!)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblYear.Text = ""
        Me.lblYear.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        '
        'lblAgency
        '
        Me.lblAgency.Location = New System.Drawing.PointF(1.0!, 1.125!)
        Me.lblAgency.Name = "lblAgency"
        Me.lblAgency.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblAgency.Text = ""
        Me.lblAgency.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        '
        'lblRID
        '
        Me.lblRID.Location = New System.Drawing.PointF(1.0!, 0.9375!)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.lblRID.Text = ""
        Me.lblRID.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.PointF(0.0625!, 0.9375!)
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.Label12.Text = "Respondent ID:"
        Me.Label12.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.PointF(0.0625!, 1.125!)
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.Label13.Text = "Agency:"
        Me.Label13.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.PointF(0.0625!, 1.3125!)
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-family: Times New Roman; font-size: 8pt"
        Me.Label14.Text = "Activity Year:"
        Me.Label14.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        '
        'Line1
        '
        Me.Line1.Location = New System.Drawing.PointF(0.0833334!, 1.5!)
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.SizeF(6.385417!, 0.0!)
        Me.Line1.X1 = 0.0833334!
        Me.Line1.X2 = 6.46875!
        Me.Line1.Y1 = 1.5!
        Me.Line1.Y2 = 1.5!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.PageBreak1, Me.Label2, Me.lblAA, Me.lblColLT100K, Me.lblColGE100K, Me.lblColGT250K, Me.lblColTotal, Me.lblNumTitle, Me.lblNumAll, Me.txtNumAllLT100K, Me.txtNumAllGE100K, Me.txtNumAllGT250K, Me.txtNumAllTotal, Me.lblNumAllPerc, Me.txtNumAllPercLT100K, Me.txtNumAllPercGE100K, Me.txtNumAllPercGT250K, Me.txtNumAllPercTotal, Me.lblNumRevLE1M, Me.txtNumRevLE1MLT100K, Me.txtNumRevLE1MGE100K, Me.txtNumRevLE1MGT250K, Me.txtNumRevLE1MTotal, Me.lblNumRevLE1MPerc, Me.txtNumRevLE1MPercLT100K, Me.txtNumRevLE1MPercGE100K, Me.txtNumRevLE1MPercGT250K, Me.txtNumRevLE1MPercTotal, Me.lblNumRevGT1M, Me.txtNumRevGT1MLT100K, Me.txtNumRevGT1MGE100K, Me.txtNumRevGT1MGT250K, Me.txtNumRevGT1MTotal, Me.lblNumNoRev, Me.txtNumNoRevLT100K, Me.txtNumNoRevGE100K, Me.txtNumNoRevGT250K, Me.txtNumNoRevTotal, Me.lblAmtTitle, Me.lblAmtAll, Me.txtAmtAllLT100K, Me.txtAmtAllGE100K, Me.txtAmtAllGT250K, Me.txtAmtAllTotal, Me.lblAmtAllPerc, Me.txtAmtAllPercLT100K, Me.txtAmtAllPercGE100K, Me.txtAmtAllPercGT250K, Me.txtAmtAllPercTotal, Me.lblAmtRevLE1M, Me.txtAmtRevLE1MLT100K, Me.txtAmtRevLE1MGE100K, Me.txtAmtRevLE1MGT250K, Me.txtAmtRevLE1MTotal, Me.lblAmtRevLE1MPerc, Me.txtAmtRevLE1MPercLT100K, Me.txtAmtRevLE1MPercGE100K, Me.txtAmtRevLE1MPercGT250K, Me.txtAmtRevLE1MPercTotal, Me.lblAmtRevGT1M, Me.txtAmtRevGT1MLT100K, Me.txtAmtRevGT1MGE100K, Me.txtAmtRevGT1MGT250K, Me.txtAmtRevGT1MTotal, Me.lblAmtNoRev, Me.txtAmtNoRevLT100K, Me.txtAmtNoRevGE100K, Me.txtAmtNoRevGT250K, Me.txtAmtNoRevTotal, Me.lblErrorWarning})
        Me.Detail1.Height = 3.75!
        Me.Detail1.Name = "Detail1"
        '
        'PageBreak1
        '
        Me.PageBreak1.Height = 0.01!
        Me.PageBreak1.Left = 0.0!
        Me.PageBreak1.Name = "PageBreak1"
        Me.PageBreak1.Size = New System.Drawing.SizeF(6.5!, 0.01!)
        Me.PageBreak1.Top = 3.75!
        Me.PageBreak1.Width = 6.5!
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.PointF(0.125!, 0.0!)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.Label2.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
        Me.Label2.Text = "Assessment Area:"
        '
        'lblAA
        '
        Me.lblAA.DataField = "AANumber"
        Me.lblAA.Location = New System.Drawing.PointF(1.0625!, 0.0!)
        Me.lblAA.Name = "lblAA"
        Me.lblAA.Size = New System.Drawing.SizeF(2.625!, 0.1875!)
        Me.lblAA.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
        Me.lblAA.Text = ""
        '
        'lblColLT100K
        '
        Me.lblColLT100K.Location = New System.Drawing.PointF(2.75!, 0.25!)
        Me.lblColLT100K.Name = "lblColLT100K"
        Me.lblColLT100K.Size = New System.Drawing.SizeF(0.875!, 0.4375!)
        Me.lblColLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: center; vertical-align: bottom; ddo-char-set: 0"
        Me.lblColLT100K.Text = "$100,000 or less"
        '
        'lblColGE100K
        '
        Me.lblColGE100K.Location = New System.Drawing.PointF(3.6875!, 0.25!)
        Me.lblColGE100K.Name = "lblColGE100K"
        Me.lblColGE100K.Size = New System.Drawing.SizeF(0.875!, 0.4375!)
        Me.lblColGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: center; vertical-align: bottom; ddo-char-set: 0"
        Me.lblColGE100K.Text = "Over $100,000 to less than $250,000"
        '
        'lblColGT250K
        '
        Me.lblColGT250K.Location = New System.Drawing.PointF(4.625!, 0.25!)
        Me.lblColGT250K.Name = "lblColGT250K"
        Me.lblColGT250K.Size = New System.Drawing.SizeF(0.875!, 0.4375!)
        Me.lblColGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: center; vertical-align: bottom; ddo-char-set: 0"
        Me.lblColGT250K.Text = "$250,000 or more"
        '
        'lblColTotal
        '
        Me.lblColTotal.Location = New System.Drawing.PointF(5.5625!, 0.25!)
        Me.lblColTotal.Name = "lblColTotal"
        Me.lblColTotal.Size = New System.Drawing.SizeF(0.875!, 0.4375!)
        Me.lblColTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; text-align: center; vertical-align: bottom; ddo-char-set: 0"
        Me.lblColTotal.Text = "Total"
        '
        'lblNumTitle
        '
        Me.lblNumTitle.Location = New System.Drawing.PointF(0.125!, 0.75!)
        Me.lblNumTitle.Name = "lblNumTitle"
        Me.lblNumTitle.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblNumTitle.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
        Me.lblNumTitle.Text = "Number of Loans"
        '
        'lblNumAll
        '
        Me.lblNumAll.Location = New System.Drawing.PointF(0.1875!, 0.9375!)
        Me.lblNumAll.Name = "lblNumAll"
        Me.lblNumAll.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblNumAll.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblNumAll.Text = "All loans"
        '
        'txtNumAllLT100K
        '
        Me.txtNumAllLT100K.DataField = "LoansLT100K"
        Me.txtNumAllLT100K.Location = New System.Drawing.PointF(2.75!, 0.9375!)
        Me.txtNumAllLT100K.Name = "txtNumAllLT100K"
        Me.txtNumAllLT100K.OutputFormat = resources.GetString("txtNumAllLT100K.OutputFormat")
        Me.txtNumAllLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumAllLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumAllLT100K.Text = "0"
        '
        'txtNumAllGE100K
        '
        Me.txtNumAllGE100K.DataField = "LoansGE100K"
        Me.txtNumAllGE100K.Location = New System.Drawing.PointF(3.6875!, 0.9375!)
        Me.txtNumAllGE100K.Name = "txtNumAllGE100K"
        Me.txtNumAllGE100K.OutputFormat = resources.GetString("txtNumAllGE100K.OutputFormat")
        Me.txtNumAllGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumAllGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumAllGE100K.Text = "0"
        '
        'txtNumAllGT250K
        '
        Me.txtNumAllGT250K.DataField = "LoansGT250K"
        Me.txtNumAllGT250K.Location = New System.Drawing.PointF(4.625!, 0.9375!)
        Me.txtNumAllGT250K.Name = "txtNumAllGT250K"
        Me.txtNumAllGT250K.OutputFormat = resources.GetString("txtNumAllGT250K.OutputFormat")
        Me.txtNumAllGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumAllGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumAllGT250K.Text = "0"
        '
        'txtNumAllTotal
        '
        Me.txtNumAllTotal.DataField = "TotalLoanCount"
        Me.txtNumAllTotal.Location = New System.Drawing.PointF(5.5625!, 0.9375!)
        Me.txtNumAllTotal.Name = "txtNumAllTotal"
        Me.txtNumAllTotal.OutputFormat = resources.GetString("txtNumAllTotal.OutputFormat")
        Me.txtNumAllTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumAllTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumAllTotal.Text = "0"
        '
        'lblNumAllPerc
        '
        Me.lblNumAllPerc.Location = New System.Drawing.PointF(0.1875!, 1.125!)
        Me.lblNumAllPerc.Name = "lblNumAllPerc"
        Me.lblNumAllPerc.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblNumAllPerc.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblNumAllPerc.Text = "% of all loans"
        '
        'txtNumAllPercLT100K
        '
        Me.txtNumAllPercLT100K.DataField = "LoansLT100KPerc"
        Me.txtNumAllPercLT100K.Location = New System.Drawing.PointF(2.75!, 1.125!)
        Me.txtNumAllPercLT100K.Name = "txtNumAllPercLT100K"
        Me.txtNumAllPercLT100K.OutputFormat = resources.GetString("txtNumAllPercLT100K.OutputFormat")
        Me.txtNumAllPercLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumAllPercLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumAllPercLT100K.Text = "0 %"
        '
        'txtNumAllPercGE100K
        '
        Me.txtNumAllPercGE100K.DataField = "LoansGE100KPerc"
        Me.txtNumAllPercGE100K.Location = New System.Drawing.PointF(3.6875!, 1.125!)
        Me.txtNumAllPercGE100K.Name = "txtNumAllPercGE100K"
        Me.txtNumAllPercGE100K.OutputFormat = resources.GetString("txtNumAllPercGE100K.OutputFormat")
        Me.txtNumAllPercGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumAllPercGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumAllPercGE100K.Text = "0 %"
        '
        'txtNumAllPercGT250K
        '
        Me.txtNumAllPercGT250K.DataField = "LoansGT250KPerc"
        Me.txtNumAllPercGT250K.Location = New System.Drawing.PointF(4.625!, 1.125!)
        Me.txtNumAllPercGT250K.Name = "txtNumAllPercGT250K"
        Me.txtNumAllPercGT250K.OutputFormat = resources.GetString("txtNumAllPercGT250K.OutputFormat")
        Me.txtNumAllPercGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumAllPercGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumAllPercGT250K.Text = "0 %"
        '
        'txtNumAllPercTotal
        '
        Me.txtNumAllPercTotal.DataField = "TotalLoanCountPerc"
        Me.txtNumAllPercTotal.Location = New System.Drawing.PointF(5.5625!, 1.125!)
        Me.txtNumAllPercTotal.Name = "txtNumAllPercTotal"
        Me.txtNumAllPercTotal.OutputFormat = resources.GetString("txtNumAllPercTotal.OutputFormat")
        Me.txtNumAllPercTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumAllPercTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumAllPercTotal.Text = "0 %"
        '
        'lblNumRevLE1M
        '
        Me.lblNumRevLE1M.Location = New System.Drawing.PointF(0.1875!, 1.3125!)
        Me.lblNumRevLE1M.Name = "lblNumRevLE1M"
        Me.lblNumRevLE1M.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblNumRevLE1M.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblNumRevLE1M.Text = "Revenue $1 million or less"
        '
        'txtNumRevLE1MLT100K
        '
        Me.txtNumRevLE1MLT100K.DataField = "RevLE1M_LT100K"
        Me.txtNumRevLE1MLT100K.Location = New System.Drawing.PointF(2.75!, 1.3125!)
        Me.txtNumRevLE1MLT100K.Name = "txtNumRevLE1MLT100K"
        Me.txtNumRevLE1MLT100K.OutputFormat = resources.GetString("txtNumRevLE1MLT100K.OutputFormat")
        Me.txtNumRevLE1MLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevLE1MLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevLE1MLT100K.Text = "0"
        '
        'txtNumRevLE1MGE100K
        '
        Me.txtNumRevLE1MGE100K.DataField = "RevLE1M_GE100K"
        Me.txtNumRevLE1MGE100K.Location = New System.Drawing.PointF(3.6875!, 1.3125!)
        Me.txtNumRevLE1MGE100K.Name = "txtNumRevLE1MGE100K"
        Me.txtNumRevLE1MGE100K.OutputFormat = resources.GetString("txtNumRevLE1MGE100K.OutputFormat")
        Me.txtNumRevLE1MGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevLE1MGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevLE1MGE100K.Text = "0"
        '
        'txtNumRevLE1MGT250K
        '
        Me.txtNumRevLE1MGT250K.DataField = "RevLE1M_GT250K"
        Me.txtNumRevLE1MGT250K.Location = New System.Drawing.PointF(4.625!, 1.3125!)
        Me.txtNumRevLE1MGT250K.Name = "txtNumRevLE1MGT250K"
        Me.txtNumRevLE1MGT250K.OutputFormat = resources.GetString("txtNumRevLE1MGT250K.OutputFormat")
        Me.txtNumRevLE1MGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevLE1MGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevLE1MGT250K.Text = "0"
        '
        'txtNumRevLE1MTotal
        '
        Me.txtNumRevLE1MTotal.DataField = "RevLE1M_Total"
        Me.txtNumRevLE1MTotal.Location = New System.Drawing.PointF(5.5625!, 1.3125!)
        Me.txtNumRevLE1MTotal.Name = "txtNumRevLE1MTotal"
        Me.txtNumRevLE1MTotal.OutputFormat = resources.GetString("txtNumRevLE1MTotal.OutputFormat")
        Me.txtNumRevLE1MTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevLE1MTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevLE1MTotal.Text = "0"
        '
        'lblNumRevLE1MPerc
        '
        Me.lblNumRevLE1MPerc.Location = New System.Drawing.PointF(0.1875!, 1.5!)
        Me.lblNumRevLE1MPerc.Name = "lblNumRevLE1MPerc"
        Me.lblNumRevLE1MPerc.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblNumRevLE1MPerc.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblNumRevLE1MPerc.Text = "% of loans, revenue $1 million or less"
        '
        'txtNumRevLE1MPercLT100K
        '
        Me.txtNumRevLE1MPercLT100K.DataField = "RevLE1M_LT100KPerc"
        Me.txtNumRevLE1MPercLT100K.Location = New System.Drawing.PointF(2.75!, 1.5!)
        Me.txtNumRevLE1MPercLT100K.Name = "txtNumRevLE1MPercLT100K"
        Me.txtNumRevLE1MPercLT100K.OutputFormat = resources.GetString("txtNumRevLE1MPercLT100K.OutputFormat")
        Me.txtNumRevLE1MPercLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevLE1MPercLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevLE1MPercLT100K.Text = "0 %"
        '
        'txtNumRevLE1MPercGE100K
        '
        Me.txtNumRevLE1MPercGE100K.DataField = "RevLE1M_GE100KPerc"
        Me.txtNumRevLE1MPercGE100K.Location = New System.Drawing.PointF(3.6875!, 1.5!)
        Me.txtNumRevLE1MPercGE100K.Name = "txtNumRevLE1MPercGE100K"
        Me.txtNumRevLE1MPercGE100K.OutputFormat = resources.GetString("txtNumRevLE1MPercGE100K.OutputFormat")
        Me.txtNumRevLE1MPercGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevLE1MPercGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevLE1MPercGE100K.Text = "0 %"
        '
        'txtNumRevLE1MPercGT250K
        '
        Me.txtNumRevLE1MPercGT250K.DataField = "RevLE1M_GT250KPerc"
        Me.txtNumRevLE1MPercGT250K.Location = New System.Drawing.PointF(4.625!, 1.5!)
        Me.txtNumRevLE1MPercGT250K.Name = "txtNumRevLE1MPercGT250K"
        Me.txtNumRevLE1MPercGT250K.OutputFormat = resources.GetString("txtNumRevLE1MPercGT250K.OutputFormat")
        Me.txtNumRevLE1MPercGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevLE1MPercGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevLE1MPercGT250K.Text = "0 %"
        '
        'txtNumRevLE1MPercTotal
        '
        Me.txtNumRevLE1MPercTotal.DataField = "RevLE1M_TotalPerc"
        Me.txtNumRevLE1MPercTotal.Location = New System.Drawing.PointF(5.5625!, 1.5!)
        Me.txtNumRevLE1MPercTotal.Name = "txtNumRevLE1MPercTotal"
        Me.txtNumRevLE1MPercTotal.OutputFormat = resources.GetString("txtNumRevLE1MPercTotal.OutputFormat")
        Me.txtNumRevLE1MPercTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevLE1MPercTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevLE1MPercTotal.Text = "0 %"
        '
        'lblNumRevGT1M
        '
        Me.lblNumRevGT1M.Location = New System.Drawing.PointF(0.1875!, 1.6875!)
        Me.lblNumRevGT1M.Name = "lblNumRevGT1M"
        Me.lblNumRevGT1M.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblNumRevGT1M.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblNumRevGT1M.Text = "Revenue over $1 million"
        '
        'txtNumRevGT1MLT100K
        '
        Me.txtNumRevGT1MLT100K.DataField = "RevGT1M_LT100K"
        Me.txtNumRevGT1MLT100K.Location = New System.Drawing.PointF(2.75!, 1.6875!)
        Me.txtNumRevGT1MLT100K.Name = "txtNumRevGT1MLT100K"
        Me.txtNumRevGT1MLT100K.OutputFormat = resources.GetString("txtNumRevGT1MLT100K.OutputFormat")
        Me.txtNumRevGT1MLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevGT1MLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevGT1MLT100K.Text = "0"
        '
        'txtNumRevGT1MGE100K
        '
        Me.txtNumRevGT1MGE100K.DataField = "RevGT1M_GE100K"
        Me.txtNumRevGT1MGE100K.Location = New System.Drawing.PointF(3.6875!, 1.6875!)
        Me.txtNumRevGT1MGE100K.Name = "txtNumRevGT1MGE100K"
        Me.txtNumRevGT1MGE100K.OutputFormat = resources.GetString("txtNumRevGT1MGE100K.OutputFormat")
        Me.txtNumRevGT1MGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevGT1MGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevGT1MGE100K.Text = "0"
        '
        'txtNumRevGT1MGT250K
        '
        Me.txtNumRevGT1MGT250K.DataField = "RevGT1M_GT250K"
        Me.txtNumRevGT1MGT250K.Location = New System.Drawing.PointF(4.625!, 1.6875!)
        Me.txtNumRevGT1MGT250K.Name = "txtNumRevGT1MGT250K"
        Me.txtNumRevGT1MGT250K.OutputFormat = resources.GetString("txtNumRevGT1MGT250K.OutputFormat")
        Me.txtNumRevGT1MGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevGT1MGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevGT1MGT250K.Text = "0"
        '
        'txtNumRevGT1MTotal
        '
        Me.txtNumRevGT1MTotal.DataField = "RevGT1M_Total"
        Me.txtNumRevGT1MTotal.Location = New System.Drawing.PointF(5.5625!, 1.6875!)
        Me.txtNumRevGT1MTotal.Name = "txtNumRevGT1MTotal"
        Me.txtNumRevGT1MTotal.OutputFormat = resources.GetString("txtNumRevGT1MTotal.OutputFormat")
        Me.txtNumRevGT1MTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumRevGT1MTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumRevGT1MTotal.Text = "0"
        '
        'lblNumNoRev
        '
        Me.lblNumNoRev.Location = New System.Drawing.PointF(0.1875!, 1.875!)
        Me.lblNumNoRev.Name = "lblNumNoRev"
        Me.lblNumNoRev.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblNumNoRev.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblNumNoRev.Text = "Revenue not known"
        '
        'txtNumNoRevLT100K
        '
        Me.txtNumNoRevLT100K.DataField = "NoRev_LT100K"
        Me.txtNumNoRevLT100K.Location = New System.Drawing.PointF(2.75!, 1.875!)
        Me.txtNumNoRevLT100K.Name = "txtNumNoRevLT100K"
        Me.txtNumNoRevLT100K.OutputFormat = resources.GetString("txtNumNoRevLT100K.OutputFormat")
        Me.txtNumNoRevLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumNoRevLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumNoRevLT100K.Text = "0"
        '
        'txtNumNoRevGE100K
        '
        Me.txtNumNoRevGE100K.DataField = "NoRev_GE100K"
        Me.txtNumNoRevGE100K.Location = New System.Drawing.PointF(3.6875!, 1.875!)
        Me.txtNumNoRevGE100K.Name = "txtNumNoRevGE100K"
        Me.txtNumNoRevGE100K.OutputFormat = resources.GetString("txtNumNoRevGE100K.OutputFormat")
        Me.txtNumNoRevGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumNoRevGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumNoRevGE100K.Text = "0"
        '
        'txtNumNoRevGT250K
        '
        Me.txtNumNoRevGT250K.DataField = "NoRev_GT250K"
        Me.txtNumNoRevGT250K.Location = New System.Drawing.PointF(4.625!, 1.875!)
        Me.txtNumNoRevGT250K.Name = "txtNumNoRevGT250K"
        Me.txtNumNoRevGT250K.OutputFormat = resources.GetString("txtNumNoRevGT250K.OutputFormat")
        Me.txtNumNoRevGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumNoRevGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumNoRevGT250K.Text = "0"
        '
        'txtNumNoRevTotal
        '
        Me.txtNumNoRevTotal.DataField = "NoRev_Total"
        Me.txtNumNoRevTotal.Location = New System.Drawing.PointF(5.5625!, 1.875!)
        Me.txtNumNoRevTotal.Name = "txtNumNoRevTotal"
        Me.txtNumNoRevTotal.OutputFormat = resources.GetString("txtNumNoRevTotal.OutputFormat")
        Me.txtNumNoRevTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtNumNoRevTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtNumNoRevTotal.Text = "0"
        '
        'lblAmtTitle
        '
        Me.lblAmtTitle.Location = New System.Drawing.PointF(0.125!, 2.125!)
        Me.lblAmtTitle.Name = "lblAmtTitle"
        Me.lblAmtTitle.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblAmtTitle.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
        Me.lblAmtTitle.Text = "Amount of Loans (000s)"
        '
        'lblAmtAll
        '
        Me.lblAmtAll.Location = New System.Drawing.PointF(0.1875!, 2.3125!)
        Me.lblAmtAll.Name = "lblAmtAll"
        Me.lblAmtAll.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblAmtAll.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblAmtAll.Text = "All loans"
        '
        'txtAmtAllLT100K
        '
        Me.txtAmtAllLT100K.DataField = "AmtLoansLT100K"
        Me.txtAmtAllLT100K.Location = New System.Drawing.PointF(2.75!, 2.3125!)
        Me.txtAmtAllLT100K.Name = "txtAmtAllLT100K"
        Me.txtAmtAllLT100K.OutputFormat = resources.GetString("txtAmtAllLT100K.OutputFormat")
        Me.txtAmtAllLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtAllLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtAllLT100K.Text = "0"
        '
        'txtAmtAllGE100K
        '
        Me.txtAmtAllGE100K.DataField = "AmtLoansGE100K"
        Me.txtAmtAllGE100K.Location = New System.Drawing.PointF(3.6875!, 2.3125!)
        Me.txtAmtAllGE100K.Name = "txtAmtAllGE100K"
        Me.txtAmtAllGE100K.OutputFormat = resources.GetString("txtAmtAllGE100K.OutputFormat")
        Me.txtAmtAllGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtAllGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtAllGE100K.Text = "0"
        '
        'txtAmtAllGT250K
        '
        Me.txtAmtAllGT250K.DataField = "AmtLoansGT250K"
        Me.txtAmtAllGT250K.Location = New System.Drawing.PointF(4.625!, 2.3125!)
        Me.txtAmtAllGT250K.Name = "txtAmtAllGT250K"
        Me.txtAmtAllGT250K.OutputFormat = resources.GetString("txtAmtAllGT250K.OutputFormat")
        Me.txtAmtAllGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtAllGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtAllGT250K.Text = "0"
        '
        'txtAmtAllTotal
        '
        Me.txtAmtAllTotal.DataField = "AmtTotalLoanCount"
        Me.txtAmtAllTotal.Location = New System.Drawing.PointF(5.5625!, 2.3125!)
        Me.txtAmtAllTotal.Name = "txtAmtAllTotal"
        Me.txtAmtAllTotal.OutputFormat = resources.GetString("txtAmtAllTotal.OutputFormat")
        Me.txtAmtAllTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtAllTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtAllTotal.Text = "0"
        '
        'lblAmtAllPerc
        '
        Me.lblAmtAllPerc.Location = New System.Drawing.PointF(0.1875!, 2.5!)
        Me.lblAmtAllPerc.Name = "lblAmtAllPerc"
        Me.lblAmtAllPerc.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblAmtAllPerc.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblAmtAllPerc.Text = "% of all loans"
        '
        'txtAmtAllPercLT100K
        '
        Me.txtAmtAllPercLT100K.DataField = "AmtLoansLT100KPerc"
        Me.txtAmtAllPercLT100K.Location = New System.Drawing.PointF(2.75!, 2.5!)
        Me.txtAmtAllPercLT100K.Name = "txtAmtAllPercLT100K"
        Me.txtAmtAllPercLT100K.OutputFormat = resources.GetString("txtAmtAllPercLT100K.OutputFormat")
        Me.txtAmtAllPercLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtAllPercLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtAllPercLT100K.Text = "0 %"
        '
        'txtAmtAllPercGE100K
        '
        Me.txtAmtAllPercGE100K.DataField = "AmtLoansGE100KPerc"
        Me.txtAmtAllPercGE100K.Location = New System.Drawing.PointF(3.6875!, 2.5!)
        Me.txtAmtAllPercGE100K.Name = "txtAmtAllPercGE100K"
        Me.txtAmtAllPercGE100K.OutputFormat = resources.GetString("txtAmtAllPercGE100K.OutputFormat")
        Me.txtAmtAllPercGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtAllPercGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtAllPercGE100K.Text = "0 %"
        '
        'txtAmtAllPercGT250K
        '
        Me.txtAmtAllPercGT250K.DataField = "AmtLoansGT250KPerc"
        Me.txtAmtAllPercGT250K.Location = New System.Drawing.PointF(4.625!, 2.5!)
        Me.txtAmtAllPercGT250K.Name = "txtAmtAllPercGT250K"
        Me.txtAmtAllPercGT250K.OutputFormat = resources.GetString("txtAmtAllPercGT250K.OutputFormat")
        Me.txtAmtAllPercGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtAllPercGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtAllPercGT250K.Text = "0 %"
        '
        'txtAmtAllPercTotal
        '
        Me.txtAmtAllPercTotal.DataField = "AmtTotalLoanCountPerc"
        Me.txtAmtAllPercTotal.Location = New System.Drawing.PointF(5.5625!, 2.5!)
        Me.txtAmtAllPercTotal.Name = "txtAmtAllPercTotal"
        Me.txtAmtAllPercTotal.OutputFormat = resources.GetString("txtAmtAllPercTotal.OutputFormat")
        Me.txtAmtAllPercTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtAllPercTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtAllPercTotal.Text = "0 %"
        '
        'lblAmtRevLE1M
        '
        Me.lblAmtRevLE1M.Location = New System.Drawing.PointF(0.1875!, 2.6875!)
        Me.lblAmtRevLE1M.Name = "lblAmtRevLE1M"
        Me.lblAmtRevLE1M.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblAmtRevLE1M.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblAmtRevLE1M.Text = "Revenue $1 million or less"
        '
        'txtAmtRevLE1MLT100K
        '
        Me.txtAmtRevLE1MLT100K.DataField = "AmtRevLE1M_LT100K"
        Me.txtAmtRevLE1MLT100K.Location = New System.Drawing.PointF(2.75!, 2.6875!)
        Me.txtAmtRevLE1MLT100K.Name = "txtAmtRevLE1MLT100K"
        Me.txtAmtRevLE1MLT100K.OutputFormat = resources.GetString("txtAmtRevLE1MLT100K.OutputFormat")
        Me.txtAmtRevLE1MLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevLE1MLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevLE1MLT100K.Text = "0"
        '
        'txtAmtRevLE1MGE100K
        '
        Me.txtAmtRevLE1MGE100K.DataField = "AmtRevLE1M_GE100K"
        Me.txtAmtRevLE1MGE100K.Location = New System.Drawing.PointF(3.6875!, 2.6875!)
        Me.txtAmtRevLE1MGE100K.Name = "txtAmtRevLE1MGE100K"
        Me.txtAmtRevLE1MGE100K.OutputFormat = resources.GetString("txtAmtRevLE1MGE100K.OutputFormat")
        Me.txtAmtRevLE1MGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevLE1MGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevLE1MGE100K.Text = "0"
        '
        'txtAmtRevLE1MGT250K
        '
        Me.txtAmtRevLE1MGT250K.DataField = "AmtRevLE1M_GT250K"
        Me.txtAmtRevLE1MGT250K.Location = New System.Drawing.PointF(4.625!, 2.6875!)
        Me.txtAmtRevLE1MGT250K.Name = "txtAmtRevLE1MGT250K"
        Me.txtAmtRevLE1MGT250K.OutputFormat = resources.GetString("txtAmtRevLE1MGT250K.OutputFormat")
        Me.txtAmtRevLE1MGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevLE1MGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevLE1MGT250K.Text = "0"
        '
        'txtAmtRevLE1MTotal
        '
        Me.txtAmtRevLE1MTotal.DataField = "AmtRevLE1M_Total"
        Me.txtAmtRevLE1MTotal.Location = New System.Drawing.PointF(5.5625!, 2.6875!)
        Me.txtAmtRevLE1MTotal.Name = "txtAmtRevLE1MTotal"
        Me.txtAmtRevLE1MTotal.OutputFormat = resources.GetString("txtAmtRevLE1MTotal.OutputFormat")
        Me.txtAmtRevLE1MTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevLE1MTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevLE1MTotal.Text = "0"
        '
        'lblAmtRevLE1MPerc
        '
        Me.lblAmtRevLE1MPerc.Location = New System.Drawing.PointF(0.1875!, 2.875!)
        Me.lblAmtRevLE1MPerc.Name = "lblAmtRevLE1MPerc"
        Me.lblAmtRevLE1MPerc.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblAmtRevLE1MPerc.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblAmtRevLE1MPerc.Text = "% of loans, revenue $1 million or less"
        '
        'txtAmtRevLE1MPercLT100K
        '
        Me.txtAmtRevLE1MPercLT100K.DataField = "AmtRevLE1M_LT100KPerc"
        Me.txtAmtRevLE1MPercLT100K.Location = New System.Drawing.PointF(2.75!, 2.875!)
        Me.txtAmtRevLE1MPercLT100K.Name = "txtAmtRevLE1MPercLT100K"
        Me.txtAmtRevLE1MPercLT100K.OutputFormat = resources.GetString("txtAmtRevLE1MPercLT100K.OutputFormat")
        Me.txtAmtRevLE1MPercLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevLE1MPercLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevLE1MPercLT100K.Text = "0 %"
        '
        'txtAmtRevLE1MPercGE100K
        '
        Me.txtAmtRevLE1MPercGE100K.DataField = "AmtRevLE1M_GE100KPerc"
        Me.txtAmtRevLE1MPercGE100K.Location = New System.Drawing.PointF(3.6875!, 2.875!)
        Me.txtAmtRevLE1MPercGE100K.Name = "txtAmtRevLE1MPercGE100K"
        Me.txtAmtRevLE1MPercGE100K.OutputFormat = resources.GetString("txtAmtRevLE1MPercGE100K.OutputFormat")
        Me.txtAmtRevLE1MPercGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevLE1MPercGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevLE1MPercGE100K.Text = "0 %"
        '
        'txtAmtRevLE1MPercGT250K
        '
        Me.txtAmtRevLE1MPercGT250K.DataField = "AmtRevLE1M_GT250KPerc"
        Me.txtAmtRevLE1MPercGT250K.Location = New System.Drawing.PointF(4.625!, 2.875!)
        Me.txtAmtRevLE1MPercGT250K.Name = "txtAmtRevLE1MPercGT250K"
        Me.txtAmtRevLE1MPercGT250K.OutputFormat = resources.GetString("txtAmtRevLE1MPercGT250K.OutputFormat")
        Me.txtAmtRevLE1MPercGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevLE1MPercGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevLE1MPercGT250K.Text = "0 %"
        '
        'txtAmtRevLE1MPercTotal
        '
        Me.txtAmtRevLE1MPercTotal.DataField = "AmtRevLE1M_TotalPerc"
        Me.txtAmtRevLE1MPercTotal.Location = New System.Drawing.PointF(5.5625!, 2.875!)
        Me.txtAmtRevLE1MPercTotal.Name = "txtAmtRevLE1MPercTotal"
        Me.txtAmtRevLE1MPercTotal.OutputFormat = resources.GetString("txtAmtRevLE1MPercTotal.OutputFormat")
        Me.txtAmtRevLE1MPercTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevLE1MPercTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevLE1MPercTotal.Text = "0 %"
        '
        'lblAmtRevGT1M
        '
        Me.lblAmtRevGT1M.Location = New System.Drawing.PointF(0.1875!, 3.0625!)
        Me.lblAmtRevGT1M.Name = "lblAmtRevGT1M"
        Me.lblAmtRevGT1M.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblAmtRevGT1M.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblAmtRevGT1M.Text = "Revenue over $1 million"
        '
        'txtAmtRevGT1MLT100K
        '
        Me.txtAmtRevGT1MLT100K.DataField = "AmtRevGT1M_LT100K"
        Me.txtAmtRevGT1MLT100K.Location = New System.Drawing.PointF(2.75!, 3.0625!)
        Me.txtAmtRevGT1MLT100K.Name = "txtAmtRevGT1MLT100K"
        Me.txtAmtRevGT1MLT100K.OutputFormat = resources.GetString("txtAmtRevGT1MLT100K.OutputFormat")
        Me.txtAmtRevGT1MLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevGT1MLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevGT1MLT100K.Text = "0"
        '
        'txtAmtRevGT1MGE100K
        '
        Me.txtAmtRevGT1MGE100K.DataField = "AmtRevGT1M_GE100K"
        Me.txtAmtRevGT1MGE100K.Location = New System.Drawing.PointF(3.6875!, 3.0625!)
        Me.txtAmtRevGT1MGE100K.Name = "txtAmtRevGT1MGE100K"
        Me.txtAmtRevGT1MGE100K.OutputFormat = resources.GetString("txtAmtRevGT1MGE100K.OutputFormat")
        Me.txtAmtRevGT1MGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevGT1MGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevGT1MGE100K.Text = "0"
        '
        'txtAmtRevGT1MGT250K
        '
        Me.txtAmtRevGT1MGT250K.DataField = "AmtRevGT1M_GT250K"
        Me.txtAmtRevGT1MGT250K.Location = New System.Drawing.PointF(4.625!, 3.0625!)
        Me.txtAmtRevGT1MGT250K.Name = "txtAmtRevGT1MGT250K"
        Me.txtAmtRevGT1MGT250K.OutputFormat = resources.GetString("txtAmtRevGT1MGT250K.OutputFormat")
        Me.txtAmtRevGT1MGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevGT1MGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevGT1MGT250K.Text = "0"
        '
        'txtAmtRevGT1MTotal
        '
        Me.txtAmtRevGT1MTotal.DataField = "AmtRevGT1M_Total"
        Me.txtAmtRevGT1MTotal.Location = New System.Drawing.PointF(5.5625!, 3.0625!)
        Me.txtAmtRevGT1MTotal.Name = "txtAmtRevGT1MTotal"
        Me.txtAmtRevGT1MTotal.OutputFormat = resources.GetString("txtAmtRevGT1MTotal.OutputFormat")
        Me.txtAmtRevGT1MTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtRevGT1MTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtRevGT1MTotal.Text = "0"
        '
        'lblAmtNoRev
        '
        Me.lblAmtNoRev.Location = New System.Drawing.PointF(0.1875!, 3.25!)
        Me.lblAmtNoRev.Name = "lblAmtNoRev"
        Me.lblAmtNoRev.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblAmtNoRev.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.lblAmtNoRev.Text = "Revenue not known"
        '
        'txtAmtNoRevLT100K
        '
        Me.txtAmtNoRevLT100K.DataField = "AmtNoRev_LT100K"
        Me.txtAmtNoRevLT100K.Location = New System.Drawing.PointF(2.75!, 3.25!)
        Me.txtAmtNoRevLT100K.Name = "txtAmtNoRevLT100K"
        Me.txtAmtNoRevLT100K.OutputFormat = resources.GetString("txtAmtNoRevLT100K.OutputFormat")
        Me.txtAmtNoRevLT100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtNoRevLT100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtNoRevLT100K.Text = "0"
        '
        'txtAmtNoRevGE100K
        '
        Me.txtAmtNoRevGE100K.DataField = "AmtNoRev_GE100K"
        Me.txtAmtNoRevGE100K.Location = New System.Drawing.PointF(3.6875!, 3.25!)
        Me.txtAmtNoRevGE100K.Name = "txtAmtNoRevGE100K"
        Me.txtAmtNoRevGE100K.OutputFormat = resources.GetString("txtAmtNoRevGE100K.OutputFormat")
        Me.txtAmtNoRevGE100K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtNoRevGE100K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtNoRevGE100K.Text = "0"
        '
        'txtAmtNoRevGT250K
        '
        Me.txtAmtNoRevGT250K.DataField = "AmtNoRev_GT250K"
        Me.txtAmtNoRevGT250K.Location = New System.Drawing.PointF(4.625!, 3.25!)
        Me.txtAmtNoRevGT250K.Name = "txtAmtNoRevGT250K"
        Me.txtAmtNoRevGT250K.OutputFormat = resources.GetString("txtAmtNoRevGT250K.OutputFormat")
        Me.txtAmtNoRevGT250K.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtNoRevGT250K.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtNoRevGT250K.Text = "0"
        '
        'txtAmtNoRevTotal
        '
        Me.txtAmtNoRevTotal.DataField = "AmtNoRev_Total"
        Me.txtAmtNoRevTotal.Location = New System.Drawing.PointF(5.5625!, 3.25!)
        Me.txtAmtNoRevTotal.Name = "txtAmtNoRevTotal"
        Me.txtAmtNoRevTotal.OutputFormat = resources.GetString("txtAmtNoRevTotal.OutputFormat")
        Me.txtAmtNoRevTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmtNoRevTotal.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: right; ddo-char-set: 0"
        Me.txtAmtNoRevTotal.Text = "0"
        '
        'lblErrorWarning
        '
        Me.lblErrorWarning.Location = New System.Drawing.PointF(0.1875!, 3.5!)
        Me.lblErrorWarning.Name = "lblErrorWarning"
        Me.lblErrorWarning.Size = New System.Drawing.SizeF(4.75!, 0.1875!)
        Me.lblErrorWarning.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
        Me.lblErrorWarning.Text = "This report excludes those loan records that are incomplete or contain errors."
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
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
        Me.Label18.Location = New System.Drawing.PointF(0.0625!, 0.0625!)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.SizeF(4.75!, 0.1875!)
        Me.Label18.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
        Me.Label18.Text = "*** End of Report"
        '
        'rptRevenue
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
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
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents PageBreak1 As GrapeCity.ActiveReports.SectionReportModel.PageBreak
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAA As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblColLT100K As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblColGE100K As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblColGT250K As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblColTotal As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblNumTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblNumAll As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtNumAllLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumAllGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumAllGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumAllTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblNumAllPerc As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtNumAllPercLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumAllPercGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumAllPercGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumAllPercTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblNumRevLE1M As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtNumRevLE1MLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumRevLE1MGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumRevLE1MGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumRevLE1MTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblNumRevLE1MPerc As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtNumRevLE1MPercLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumRevLE1MPercGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumRevLE1MPercGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumRevLE1MPercTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblNumRevGT1M As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtNumRevGT1MLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumRevGT1MGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumRevGT1MGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumRevGT1MTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblNumNoRev As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtNumNoRevLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumNoRevGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumNoRevGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNumNoRevTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblAmtTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAmtAll As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAmtAllLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtAllGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtAllGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtAllTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblAmtAllPerc As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAmtAllPercLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtAllPercGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtAllPercGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtAllPercTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblAmtRevLE1M As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAmtRevLE1MLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtRevLE1MGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtRevLE1MGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtRevLE1MTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblAmtRevLE1MPerc As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAmtRevLE1MPercLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtRevLE1MPercGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtRevLE1MPercGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtRevLE1MPercTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblAmtRevGT1M As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAmtRevGT1MLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtRevGT1MGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtRevGT1MGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtRevGT1MTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblAmtNoRev As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAmtNoRevLT100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtNoRevGE100K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtNoRevGT250K As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmtNoRevTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblErrorWarning As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
