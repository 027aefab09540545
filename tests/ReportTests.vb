Imports System.Text.RegularExpressions
Imports COMMON
Imports GrapeCity.ActiveReports

''' <summary>
''' The report jobs, each opened from its Reports menu item on one submission: two
''' assessment areas (1: Anne Arundel County MD, 2: Arlington County VA), loans of three types in and
''' out of them, a community development record and a loan with an edit error (SB4, action type 3).
''' </summary>
Public Class ReportTests

    ''' <summary>The submission described above, stored through the program's own classes.</summary>
    Private Shared Sub MakeSubmission()
        NewWorkFolder()
        Dim ts As classTransmittal = OpenNewSubmission()
        StoreArea("1", "2", "12580", "24", "003")
        StoreArea("2", "2", "47894", "51", "013")
        ' type, number, amount, action type, MSA, state, county, tract, revenue code (types 1, 2) or income
        For Each l In {"1 SB1 100 1 12580 24 003 7022.00 1", "1 SB2 300 6 47894 51 013 1017.01 2", "1 SB3 50 1 40060 51 087 2001.04 1",
                       "1 SB4 70 3 12580 24 003 7022.00 1", "2 SF1 200 1 12580 24 003 7512.00 1", "2 SF2 80 1 40060 51 760 0205.00 2",
                       "5 MV1 20 1 12580 24 003 7060.02 40", "5 MV2 15 6 47894 51 013 1001.00 120"}
            Dim v() As String = l.Split(" "c)
            Dim loan As New CRA.classLoan With {.loanType = v(0), .loanNumber = v(1), .loanAmount = v(2), .actionTakenType = v(3),
                .actionTakenDate = ts.year & "0315", .msa = v(4), .state = v(5), .county = v(6), .tract = v(7), .affiliateCode = "2",
                .revenueCode = If(v(0) = "5", "", v(8)), .incomeAmount = If(v(0) = "5", v(8), "0000")}
            submission.LoanEdit(loan)
            Dim se As classLoan = submission.GetEdits
            loan.validityEdits = se.validityEdits
            loan.syntaxEdits = se.syntaxEdits
            loan.qualityEdits = se.qualityEdits
            Assert.True(submission.AddLoan(loan))
        Next
        Dim cd As New CRA.classLoan With {.loanType = "10", .InstOrig = "3", .InstOrigAmt = "900", .InstPurch = "1", .InstPurchAmt = "250",
            .InstTotal = "4", .InstTotalAmt = "1150", .AffOrig = "0", .AffOrigAmt = "0", .AffPurch = "0", .AffPurchAmt = "0", .AffTotal = "0", .AffTotalAmt = "0"}
        submission.LoanEdit(cd)
        Assert.True(submission.NewCommDevLoan(cd))
    End Sub

    ''' <summary>An area of status <paramref name="status"/> with one geography, the county's whole area.</summary>
    Private Shared Sub StoreArea(ByVal number As String, ByVal status As String, ByVal msa As String, ByVal state As String, ByVal county As String)
        Dim ds As New DataSet
        ds.Tables.Add().Columns.AddRange({"AsmtNumber", "Number", "IECode", "StateCode", "CountyCode", "CensusCode", "MSACode", "Codes"}.Select(Function(c) New DataColumn(c)).ToArray)
        ds.Tables(0).Rows.Add(number, "1", "+", state, county, "NA", msa, "")
        ds.Tables.Add().Columns.AddRange({"AsmtNumber", "Status", "Description", "MilitaryCode", "DisplayNames", "Codes"}.Select(Function(c) New DataColumn(c)).ToArray)
        ds.Tables(1).Rows.Add(number, status, "Area " & number, "", False, "")
        Assert.True(New CRA.classAA().SaveNewAA(ds, Path.GetFileNameWithoutExtension(submission.Filename)))
    End Sub

    ''' <summary>A page's text, line by line from the top, each line from the left.</summary>
    Private Shared Function PageText(ByVal page As List(Of Document.PageText)) As String
        Return String.Join(vbLf, page.GroupBy(Function(t) Math.Round(t.Y * 16)).OrderBy(Function(g) g.Key).Select(Function(g) String.Join(" ", g.OrderBy(Function(t) t.X).Select(Function(t) t.Text))))
    End Function

    ''' <summary>The one PDF in the PDFReports folder.</summary>
    Private Shared Function ExportedPdf() As String
        Return PdfText(Directory.GetFiles("PDFReports", "*.pdf").Single())
    End Function

    ''' <summary>
    ''' Opens a report form from its menu item, waits for its own start-up work, answers its record
    ''' type dialog with <paramref name="pick"/> (Nothing: no selection) and then takes steps: each
    ''' step clicks a button or option by name, or fills a box ("txtName=text"), and is followed by
    ''' the answers to the windows it opens, "view" standing for the report viewer. The form is
    ''' closed at the end. Returns the text of every page previewed.
    ''' </summary>
    Private Shared Function RunReport(ByVal open As ToolStripMenuItem, ByVal pick() As String, ByVal ParamArray steps() As Object) As List(Of String)
        Dim pages As New List(Of String)
        Dim done As Boolean = False
        Dim viewer As New Action(Of Form)(Sub(v As Form)
                                              pages.AddRange(CType(v, frmReportViewer).rpt.Document.Pages.Select(AddressOf PageText))
                                              v.Close()
                                          End Sub)
        Answer(New Action(Of Form)(
            Sub(f As Form)
                f.BeginInvoke(Sub()
                                  Try
                                      Dim worker As ComponentModel.BackgroundWorker = CType(f.GetType.GetField("_bgWorker", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ComponentModel.BackgroundWorker)
                                      Pump(Function() Not worker.IsBusy)
                                      If pick IsNot Nothing Then
                                          Answer(New Action(Of Form)(Sub(r As Form)
                                                                         For Each p In pick
                                                                             CType(r, CRA.frmRecordType).lstRecordType.SelectedItems.Add(p)
                                                                         Next
                                                                         CType(r, CRA.frmRecordType).btnOK.PerformClick()
                                                                     End Sub))
                                          CType(f.Controls.Find("btnSelect", True)(0), Button).PerformClick()
                                      End If
                                      Dim i As Integer = 0
                                      Do While i < steps.Length
                                          Dim control() As String = CStr(steps(i)).Split("="c)
                                          i += 1
                                          Do While i < steps.Length AndAlso Not (TypeOf steps(i) Is String AndAlso {"btn", "opt", "txt"}.Contains(CStr(steps(i)).Substring(0, 3)))
                                              Answer(If("view".Equals(steps(i)), viewer, steps(i)))
                                              i += 1
                                          Loop
                                          Dim c As Object = f.Controls.Find(control(0), True)(0)
                                          If control.Length > 1 Then
                                              c.Text = control(1)
                                          ElseIf TypeOf c Is RadioButton Then
                                              c.Checked = True
                                          Else
                                              c.PerformClick()
                                          End If
                                          Pump(Function() Unanswered = 0 AndAlso Not worker.IsBusy, 60)
                                      Loop
                                      done = True
                                  Finally
                                      f.Close()
                                  End Try
                              End Sub)
            End Sub))
        open.PerformClick()
        Assert.True(done)
        Assert.Equal(0, Unanswered)
        Return pages
    End Function

    ''' <summary>Asserts that each line is in the text, white space collapsed.</summary>
    Private Shared Sub Has(ByVal text As String, ByVal ParamArray lines() As String)
        text = Regex.Replace(text, "\s+", " ")
        For Each l In lines
            Assert.Contains(l, text)
        Next
    End Sub

    <Fact>
    Public Sub ErrorReportPreviewsAndExportsTheLoanWithAnEditError()
        MakeSubmission()
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miErrorRpt, {"Small Business"}, "btnPreview", "view", "btnExport", DialogResult.OK)
        Dim expected() As String = {"Small Business", "SB4 V915 - Action taken must be 1", "1 ERRONEOUS AND/OR INCOMPLETE RECORD(S) FOUND"}
        Assert.Equal(1, pages.Count)
        Has(pages(0), expected)
        Assert.DoesNotContain("SB1", pages(0))
        Has(ExportedPdf(), expected)
    End Sub

    ''' <summary>The transmittal's edit numbers, with the report limited to a range of action dates (and its legend).</summary>
    <Fact>
    Public Sub ErrorReportListsTheTransmittalsEditNumbersWithinActionDates()
        MakeSubmission()
        Dim ts As classTransmittal = submission.Transmittal
        ts.contactName = ""
        submission.EditTS(ts)
        Assert.True(submission.UpdateTransmittal(ts))
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miErrorRpt, {"Transmittal Sheet"}, "optErrNumAndLeg", "optActionTaken",
                              "txtBeginDate=01/01/" & ts.year, "txtEndDate=12/31/" & ts.year, "btnPreview", "view", "view")
        Has(String.Join(vbLf, pages), "ERROR REPORT LEGEND", "1 ERRONEOUS AND/OR INCOMPLETE RECORD(S) FOUND")
        Assert.DoesNotContain("Transmittal does not contain errors", String.Join(vbLf, pages))
    End Sub

    <Fact>
    Public Sub DataListingPreviewsAndExportsTheLoansOfAType()
        MakeSubmission()
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miDataListingRpt, {"Small Business"}, "btnPreview", "view", "btnExport", DialogResult.OK)
        Dim expected() As String = {"SB1 1 100 1 03/15/2024 12580 24 003 7022.00 1 0000 2", "SB3 1 50 1 03/15/2024 40060 51 087 2001.04 1",
                                    "SB4 1 70 3 03/15/2024 12580 24 003 7022.00 1 0000 2 E", "Total number of Small Business records: 4"}
        Assert.Equal(1, pages.Count)
        Has(pages(0), expected)
        Assert.DoesNotContain("SF1", pages(0))
        Has(ExportedPdf(), expected)
    End Sub

    <Fact>
    Public Sub InstitutionRegisterSummaryPreviewsAndExportsTheTotals()
        MakeSubmission()
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miIRS, Nothing, "btnPreview", "view", "btnExport", DialogResult.OK)
        ' small business, small farm and community development; SB4 has an error and is left out
        Dim expected() As String = {"# of Tracts with Loans 3 2", "Total # of Loans on File 3 2 4", "Total Loan Amounts on File 450 280 1,150",
                                    "There are no loan records for loan type Consortium/Third Party Composite"}
        Has(String.Join(vbLf, pages), expected)
        Has(ExportedPdf(), expected)
    End Sub

    <Fact>
    Public Sub CompositeSummaryCountsByValueAndRevenue()
        MakeSubmission()
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miCompSumRpt, {"Small Business"}, "btnPreview", "view")
        Has(pages.Single(), "<=$100,000 2 150 0 0", ">$250,000 0 0 1 300", "Total 2 150 1 300", "Revenues <= 1 Million 2 150 66.67% 33.33%")
    End Sub

    <Fact>
    Public Sub SubmissionListingShowsTheCommunityDevelopmentTotals()
        MakeSubmission()
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miSubListRpt, {"Community Development Composite"}, "btnPreview", "view")
        Has(pages.Single(), "ORIGINATED 3 $900 0 $0", "PURCHASED 1 $250 0 $0", "TOTAL 4 $1,150 0 $0")
    End Sub

    <Fact>
    Public Sub InsideOutsideAssessmentAreaCountsTheLoans()
        MakeSubmission()
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miInVsOutRpt, {"Small Business"}, "btnPreview", "view")
        Has(pages.Single(), "Number of Loans 2 1 3", "Amount of Loans (000s) 400 50 450")
    End Sub

    <Fact>
    Public Sub TractIncomeReportHasAPagePerArea()
        MakeSubmission()
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miTractRpt, {"Small Business"}, "btnPreview", "view")
        Assert.Equal(2, pages.Count)
        ' SB1 in a middle-income tract of area 1, SB2 in a moderate-income tract of area 2
        Has(pages(0), "Assessment Area: 1", "Number of Loans 0 0 1 0 0 1", "Amount of Loans (000s) 0 0 100 0 0 100")
        Has(pages(1), "Assessment Area: 2", "Number of Loans 0 1 0 0 0 1", "Amount of Loans (000s) 0 300 0 0 0 300")
    End Sub

    <Fact>
    Public Sub BorrowerIncomeReportRanksIncomeAgainstTheAreaMedian()
        MakeSubmission()
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miBorrowerRpt, {"Motor Vehicle"}, "btnPreview", "view")
        Assert.Equal(2, pages.Count)
        ' 40,000 of 118,200 is low income; 120,000 of 152,100 is moderate
        Has(pages(0), "Number of Loans 1 0 0 0 0 1", "Amount of Loans (000s) 20 0 0 0 0 20")
        Has(pages(1), "Number of Loans 0 1 0 0 0 1", "Amount of Loans (000s) 0 15 0 0 0 15")
    End Sub

    ''' <summary>With the summary after the report every area has its page, an incomplete one too, and the summary follows.</summary>
    <Fact>
    Public Sub BorrowerIncomeSummaryFollowsThePageOfEveryArea()
        MakeSubmission()
        StoreArea("3", "3", "12580", "24", "003")
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miBorrowerRpt, {"Motor Vehicle"}, "optSumRptAfterRpt", "btnPreview", "view")
        Assert.Equal(4, pages.Count)
        Has(pages(1), "Number of Loans 0 1 0 0 0 1")
        Has(pages(3), "Number of Loans 1 1 0 0 0 2", "Amount of Loans (000s) 20 15 0 0 0 35")
    End Sub

    <Fact>
    Public Sub RevenueReportSplitsByLoanSizeAndRevenue()
        MakeSubmission()
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miBusFarmRpt, {"Small Business"}, "btnPreview", "view")
        Assert.Equal(2, pages.Count)
        Has(pages(1), "Assessment Area: 2", "All loans 0 0 1 1", "Revenue over $1 million 0 0 1 1", "All loans 0 0 300 300")
    End Sub

    ''' <summary>
    ''' Each report form's Cancel goes back to the Front Page: the main window is enabled again and
    ''' shows its panel, and the next report opens.
    ''' </summary>
    <Fact>
    Public Sub CancelReturnsToAnEnabledFrontPage()
        Dim main As CRA.frmMain = OpenMain()
        For Each item In {main.miErrorRpt, main.miDataListingRpt, main.miIRS, main.miSubListRpt, main.miCompSumRpt, main.miInVsOutRpt,
                          main.miTractRpt, main.miBorrowerRpt, main.miBusFarmRpt, main.miSubStatusRpt}
            ' The Submission Status report asks first.
            If item Is main.miSubStatusRpt Then Answer(DialogResult.OK)
            Answer(Click("btnCancel"))
            item.PerformClick()
            Assert.True(main.Enabled AndAlso main.panelMain.Visible, item.Text)
        Next
    End Sub

    <Fact>
    Public Sub SubmissionStatusPreviewsAndPrintsAfterAPrinterSetup()
        MakeSubmission()
        Answer(DialogResult.OK)
        Dim before As Date = Date.Now
        ' The printer setup picks a printer other than the default, which calls SetDefaultPrinter, a Windows call.
        Dim pickPrinter As New Action(Of Form)(Sub(d As Form)
                                                   Dim printers As ComboBox = d.Controls(0).Controls.OfType(Of ComboBox).First()
                                                   printers.SelectedItem = printers.Items.Cast(Of String).First(Function(p) p <> New Drawing.Printing.PrinterSettings().PrinterName)
                                                   d.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                               End Sub)
        Dim pages = RunReport(CRA.My.MyProject.Forms.frmMain.miSubStatusRpt, Nothing, "btnPreview", "view", "btnSetup", pickPrinter, "btnPrint", DialogResult.OK)
        Dim expected() As String = {"Transmittal Sheet 1 0 0 0 1", "Assessment Area 0 0 2 0 2", "Small Business 0 1 3 0 4",
                                    "Community Development Composite 0 0 1 0 1", "Total 1 1 8 0 10"}
        Has(pages.Single(), expected)
        ' The printout: a PDF that the CUPS PDF printer writes into the user's PDF folder.
        Has(Printed(before, "Submission Status Report"), expected)
    End Sub

End Class
