Imports COMMON

Public Class LoanTests

    <Fact>
    Public Sub Scratch()
        NewWorkFolder()
        Dim main As CRA.frmMain = ShowMainWindow()
        OpenNewSubmission()
        submission.AddLoan(New classLoan With {.loanType = "1", .loanNumber = "SB-1", .loanAmount = "150", .actionTakenType = "1", .actionTakenDate = "20260315", .msa = "12580", .state = "24", .county = "003", .tract = "7022.00", .revenueCode = "1", .incomeAmount = "0000", .affiliateCode = "2", .syntaxEdits = "", .qualityEdits = "", .validityEdits = "", .status = 2})
        main.optUpdate.Checked = True
        main.btnBusiness.PerformClick()
        Dim ln As CRA.frmLoan = CRA.My.MyProject.Forms.frmLoan
        Console.WriteLine(ln.txtLoanNumber.Text & " " & main.lblRecord.Text)
        Answer(Sub(f As Form)
                   Console.WriteLine("dlg: " & f.Text & " / " & String.Join("|", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                   f.DialogResult = DialogResult.OK
               End Sub, DialogResult.OK, DialogResult.OK)
        CType(ln.Controls.Find("tsLT", True)(0), ToolStrip).Items("tbsiPrint").PerformClick()
        Console.WriteLine("unanswered " & Unanswered)
    End Sub

End Class
