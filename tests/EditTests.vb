Imports COMMON

Public Class EditTests

    Private Shared Function Loan(ByVal number As String, ByVal actionType As String, ByVal actionDate As String) As CRA.classLoan
        Return New CRA.classLoan With {.loanType = "1", .loanNumber = number, .loanAmount = "100", .actionTakenType = actionType,
            .actionTakenDate = actionDate, .msa = "12580", .state = "24", .county = "003", .tract = "7022.00", .revenueCode = "1",
            .incomeAmount = "0000", .affiliateCode = "2"}
    End Function

    <Fact>
    Public Sub Scratch()
        NewWorkFolder()
        Dim main As CRA.frmMain = ShowMainWindow()
        Dim ts As classTransmittal = OpenNewSubmission()
        For Each l In {Loan("OK1", "1", ts.year & "0315"), Loan("DATE1", "1", "20190315"), Loan("ACT3", "3", ts.year & "0315")}
            Console.WriteLine(submission.LoanEdit(l) & " " & l.status & " " & submission.GetEdits.validityEdits)
            Assert.True(submission.AddLoan(l))
        Next
        Dim cd As New CRA.classLoan With {.loanType = "10", .InstOrig = "3", .InstOrigAmt = "900", .InstPurch = "1", .InstPurchAmt = "250",
            .InstTotal = "5", .InstTotalAmt = "1150", .AffOrig = "0", .AffOrigAmt = "0", .AffPurch = "0", .AffPurchAmt = "0", .AffTotal = "0", .AffTotalAmt = "0"}
        Console.WriteLine(submission.LoanEdit(cd) & " " & cd.status & " " & submission.GetCommDevLoanEdits.validityEdits)
        Assert.True(submission.NewCommDevLoan(cd))
        For Each r As DataRow In Query(submission.Filename, "select LoanNumber, Status, ValidityEditCodes from Loan").Rows
            Console.WriteLine(String.Join("|", r.ItemArray))
        Next
        Dim grid As New List(Of String)
        Answer(New Action(Of Form)(
            Sub(f As Form)
                f.BeginInvoke(Sub()
                                  Try
                                      Answer(DialogResult.OK)
                                      CType(f.Controls.Find("btnBegin", True)(0), Button).PerformClick()
                                      Dim worker = CType(f, CRA.frmBatchEdit).bgWorker
                                      Pump(Function() Not worker.IsBusy AndAlso Unanswered = 0, 60)
                                      For Each g In {CType(f, CRA.frmBatchEdit).dgvMicroLoans, CType(f, CRA.frmBatchEdit).dgvAssessment}
                                          For Each r As DataGridViewRow In g.Rows
                                              grid.Add(String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
                                          Next
                                      Next
                                      CType(f.Controls.Find("btnPrint", True)(0), Button).PerformClick()
                                  Finally
                                      f.Close()
                                  End Try
                              End Sub)
            End Sub))
        main.btnBatchEdit.PerformClick()
        Console.WriteLine(String.Join(vbLf, grid))
        For Each r As DataRow In Query(submission.Filename, "select LoanNumber, Status, ValidityEditCodes from Loan").Rows
            Console.WriteLine(String.Join("|", r.ItemArray))
        Next
        For Each r As DataRow In Query(submission.Filename, "select * from CommDevLoan").Rows
            Console.WriteLine(String.Join("|", r.ItemArray))
        Next
        For Each r As DataRow In Query(submission.Filename, "select Status, ValidityEditCodes from Transmittal").Rows
            Console.WriteLine(String.Join("|", r.ItemArray))
        Next
    End Sub

    Private Shared Function Tool(ByVal f As Form, ByVal name As String) As ToolStripItem
        Return CType(f.Controls.Find("tsLT", True)(0), ToolStrip).Items(name)
    End Function

    Private Shared Function Listed(ByVal rows As List(Of String)) As Action(Of Form)
        Return Sub(f As Form)
                   For Each r As DataGridViewRow In CType(f.Controls.Find("dgvErrorMessage", True)(0), DataGridView).Rows
                       rows.Add(r.Cells(0).Value & " " & r.Cells(1).Value)
                   Next
                   f.Close()
               End Sub
    End Function

    <Fact>
    Public Sub Scratch2()
        NewWorkFolder()
        Dim main As CRA.frmMain = ShowMainWindow()
        Dim ts As classTransmittal = OpenNewSubmission()
        Dim rows As New List(Of String)
        main.miUpdateTransmittal.PerformClick()
        Dim t As Form = CRA.My.MyProject.Forms.frmTransmittal
        t.Controls.Find("txtContactName", True)(0).Text = ""
        t.Controls.Find("txtContactFax", True)(0).Text = ts.contactPhone
        Answer(Listed(rows))
        Tool(t, "tbsiEdit").PerformClick()
        Console.WriteLine("TS: " & String.Join(vbLf, rows) & " left " & Unanswered)
        Answer(DialogResult.Yes)
        t.Close()
        rows.Clear()
        main.miBusAdd.PerformClick()
        Dim l As CRA.frmLoan = CRA.My.MyProject.Forms.frmLoan
        l.txtLoanNumber.Text = "A1" : l.txtLoanAmount.Text = "100" : l.txtActionType.Text = "3" : l.txtActionDate.Text = "20190101"
        l.txtMSA.Text = "12580" : l.txtState.Text = "24" : l.txtCounty.Text = "003" : l.txtTract.Text = "7022.00" : l.txtRevCode.Text = "1" : l.txtAffCode.Text = "2"
        Answer(Listed(rows), DialogResult.OK)
        Tool(l, "tbsiEdit").PerformClick()
        Console.WriteLine("Loan: " & String.Join(vbLf, rows) & " left " & Unanswered & " " & CType(l.Controls.Find("ssLT", True)(0), StatusStrip).Items("lblStatus").Text)
        Answer(DialogResult.Yes)
        l.Close()
        rows.Clear()
        main.miCommDevAdd.PerformClick()
        Dim cd As CRA.frmCDloan = CRA.My.MyProject.Forms.frmCDloan
        cd.txtInstOrig.Text = "3" : cd.txtInstPurch.Text = "1" : cd.txtInstAmtOrig.Text = "0" : cd.txtInstAmtPurch.Text = "250"
        cd.txtAffOrig.Text = "0" : cd.txtAffPurch.Text = "0" : cd.txtAffAmtOrig.Text = "0" : cd.txtAffAmtPurch.Text = "0"
        Answer(DialogResult.OK)
        Tool(cd, "tbsiEdit").PerformClick()
        For Each r As DataRow In Query(submission.Filename, "select * from TempCommDevLoan").Rows
            Console.WriteLine(String.Join("|", r.ItemArray))
        Next
        Console.WriteLine("CD: " & String.Join(vbLf, rows) & " left " & Unanswered)
        Answer(DialogResult.Yes)
        cd.Close()
        rows.Clear()
        main.miConsortiumAdd.PerformClick()
        cd = CRA.My.MyProject.Forms.frmCDloan
        cd.txtInstOrig.Text = "3" : cd.txtInstPurch.Text = "0" : cd.txtInstAmtOrig.Text = "10" : cd.txtInstAmtPurch.Text = "250"
        Answer(Listed(rows), DialogResult.OK)
        Tool(cd, "tbsiEdit").PerformClick()
        Console.WriteLine("Cons: " & String.Join(vbLf, rows) & " left " & Unanswered)
        Answer(DialogResult.Yes)
        cd.Close()
    End Sub

End Class
