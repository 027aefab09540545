Imports COMMON.classDESApp
Imports COMMON.frmFind

''' <summary>
''' Lookup dialog for loan records. findLoanNum is a position in compList, not a loan number, and
''' every navigation handler moves it.
''' </summary>
Public Class frmFindLoan
    Inherits COMMON.frmFind

    Private loan As New classLoan
    ''' <summary>
    ''' Loaded on the first incomplete-loan jump and then kept for the life of the form, so a loan
    ''' completed while the form is open is still treated as incomplete.
    ''' </summary>
    Private incompList As List(Of String)
    ''' <summary>
    ''' Taken from frmLoan when the form is created. Its order defines first, last, next and
    ''' previous.
    ''' </summary>
    Private compList As List(Of String) = frmLoan.loanNums
    Private findLoanNum As Integer 'current loan through iterations

    'Abort on FrontPage_Click from Parent class common.frmFind
    Protected Overrides Sub FrontPage_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.FrontPage_Click(sender, e)
        ' Abort is set after the base handler so the caller can tell "front page" apart from OK
        ' and Cancel.
        DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    'Find loan record
    Protected Overrides Sub Find_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Find_Click(sender, e)

        'if find called with no loan number then close form
        If txtLoanNumber.Text = "" Then
            ' An empty loan number closes the form as Cancel rather than searching.
            DialogResult = Windows.Forms.DialogResult.Cancel
            Close()
        Else
            loan = submission.GetLoan(txtLoanNumber.Text, frmMain.loanType)
            'if loan not in arraylist because add to current submission then writes yellow flag file but does not switch to new loan book 
            'as in did switch would interfere with d/e sequence and since now dupe records written can be in an incosistent state if user
            'restarts program and finishes entering thinking his or her additions are there.  Below, if loan number isn't found is displayed
            'where as when record still in display buffer changes to user dupe record would seem to not have been saved...
            If loan Is Nothing Then
                MessageBox.Show("Requested Loan Number, """ & txtLoanNumber.Text & """, cannot be found.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form stays open with no DialogResult set, so the user can type another
                ' number.
                Return
            End If

            frmLoan.LoadScreen(loan)
            frmLoan.loan = loan
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub

    'get and display the first loan record
    Protected Overrides Sub FirstLoan_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.FirstLoan_Click(sender, e)

        'get the first loan record
        findLoanNum = 0
        ' compList must hold at least one loan number.
        loan = submission.GetLoan(compList(0), frmMain.loanType)
        ' frmLoan.txtLoanNumber holds the loan on the entry screen. findLoanNum is already reset
        ' to 0 even when nothing is reloaded.
        If loan.loanNumber = frmLoan.txtLoanNumber.Text Then
            MessageBox.Show("First loan record is already displayed.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtLoanNumber.Text = loan.loanNumber
            Return
        End If

        frmLoan.LoadScreen(loan)
        frmLoan.loan = loan
        txtLoanNumber.Text = loan.loanNumber
    End Sub

    'get the last loan record
    Protected Overrides Sub LastLoan_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.LastLoan_Click(sender, e)

        'get the last loan (compList indexing is 0 based)
        findLoanNum = compList.Count - 1
        loan = submission.GetLoan(compList(findLoanNum), frmMain.loanType)
        If loan.loanNumber = frmLoan.txtLoanNumber.Text Then
            MessageBox.Show("Last loan record is already displayed.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtLoanNumber.Text = loan.loanNumber
            Return
        End If

        frmLoan.LoadScreen(loan)
        frmLoan.loan = loan
        txtLoanNumber.Text = loan.loanNumber
    End Sub

    'find the next incomplete loan record
    Protected Overrides Sub NextIncompleteLoan_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.NextIncompleteLoan_Click(sender, e)

        Dim i As Integer
        Dim CompLoanIndex As Integer

        'if correct/add mode then can ignore incompleteness of loan as it must be done because don/e
        If mode = UserMode.CheckingA Then
            'get next loan (compList index is 0 based)
            If findLoanNum < compList.Count - 1 Then
                findLoanNum += 1
            Else
                MessageBox.Show("There are no loans after the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            loan = submission.GetLoan(compList(findLoanNum), frmMain.loanType)
            frmLoan.LoadScreen(loan)
            frmLoan.loan = loan
            txtLoanNumber.Text = loan.loanNumber
            Return
        End If

        'get incomplete loan list sorted by loanNum (frmMain when opening the submission filled incompList)
        If incompList Is Nothing Then incompList = submission.GetIncompleteLoanList(frmMain.loanType)

        If incompList.Count = 0 Then 'there are now no incomplete loan records
            MessageBox.Show("There are no incomplete loans after the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' CompLoanIndex takes the compList position of each incompList entry in turn. The loop
        ' stops on the pass after a position beyond findLoanNum is found. For example, compList
        ' [A,B,C,D,E], findLoanNum 1 and incompList [A,D,E] give 0, then 3, then exit, so D is
        ' chosen. An entry missing from compList gives -1 and never wins. This relies on
        ' incompList being in compList order.
        CompLoanIndex = 0 'next completeLoanList index to display
        'find the index of next loan in incomplist that follows current loan in completelooanlist
        For i = 0 To incompList.Count - 1
            If findLoanNum < CompLoanIndex Then Exit For Else CompLoanIndex = compList.IndexOf(incompList(i))
        Next

        ' If no incomplete loan lies past the current one, CompLoanIndex ends at or before
        ' findLoanNum.
        If findLoanNum < CompLoanIndex Then
            findLoanNum = CompLoanIndex
            'get next incomplete loan
            loan = submission.GetLoan(compList(CompLoanIndex), frmMain.loanType)
            frmLoan.LoadScreen(loan)
            frmLoan.loan = loan
            txtLoanNumber.Text = loan.loanNumber
        Else
            MessageBox.Show("There are no incomplete loans after the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    'find the previous incomplete loan record
    Protected Overrides Sub PrevIncompleteLoan_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.PrevIncompleteLoan_Click(sender, e)

        Dim i As Integer
        Dim CompLoanIndex As Integer

        ' Position 0 has nothing before it, in every mode.
        If findLoanNum = 0 Then
            MessageBox.Show("There are no loans before the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        'if correct/add mode then can ignore incompleteness of loan as it must be done because don/e
        If mode = UserMode.CheckingA Then
            If findLoanNum >= 1 Then
                findLoanNum -= 1
            Else
                MessageBox.Show("There are no loans before the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            loan = submission.GetLoan(compList(findLoanNum), frmMain.loanType)
            frmLoan.LoadScreen(loan)
            frmLoan.loan = loan
            txtLoanNumber.Text = loan.loanNumber
            Return
        End If

        'get incomplete loan list sorted by loanNum (frmMain when opening the submission filled incompList)
        If incompList Is Nothing Then incompList = submission.GetIncompleteLoanList(frmMain.loanType)

        If incompList.Count = 0 Then 'there are now no incomplete loan records
            MessageBox.Show("There are no incomplete loans before the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Starting past the last position lets the first pass of the test succeed.
        CompLoanIndex = compList.Count
        ' The start is the smaller of findLoanNum - 1 and the last incompList index. Entry i of an
        ' ordered subset sits at compList position i or later, so higher entries cannot precede
        ' the current loan. For example, compList [A,B,C,D,E], findLoanNum 3 and incompList
        ' [A,B,E] start at i 2: E gives 4, B gives 1, then the loop exits and B is chosen.
        For i = If(findLoanNum - 1 > incompList.Count - 1, incompList.Count - 1, findLoanNum - 1) To 0 Step -1 'index for incomplete loans
            'find the index of previous previous loan in incomplist (if mult entries use highest index) that precedes current 
            'loan in completelooanlist
            If findLoanNum <= CompLoanIndex OrElse CompLoanIndex < 0 Then
                CompLoanIndex = compList.IndexOf(incompList(i))
            Else 'exit loop as incomplete loan precedes current loan in completeloanList
                Exit For
            End If
        Next

        If findLoanNum > CompLoanIndex AndAlso CompLoanIndex >= 0 Then
            findLoanNum = CompLoanIndex
            'get previous incomplete loan
            loan = submission.GetLoan(compList(CompLoanIndex), frmMain.loanType)
            frmLoan.LoadScreen(loan)
            frmLoan.loan = loan
            txtLoanNumber.Text = loan.loanNumber
        Else
            MessageBox.Show("There are no incomplete loans before the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    'Special help process for correct/add/update/delete screen...
    Protected Overrides Sub Help_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Help_Click(sender, e)
        Dim strHelpFile As String

        ' Any mode other than Update shows the deleting topic.
        If mode = UserMode.Update Then
            strHelpFile = "CRADES\Updating_a_Loan_Record.htm"
        Else
            strHelpFile = "CRADES\Deleting_a_Loan_Record.htm"
        End If

        ' The help file is resolved from the startup folder, not the working directory.
        Help.ShowHelp(Me, Application.StartupPath & "\CRADES.chm", HelpNavigator.Topic, strHelpFile)
    End Sub

#Region " Properties "


    Private Sub frmFindLoan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Seeds findLoanNum, which every navigation handler uses as a compList index.
        findLoanNum = frmLoan.CurrentLoanNumber
    End Sub

#End Region

End Class
