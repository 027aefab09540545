''' <summary>
''' One loan record (types 1-9) or one community development / consortium record (types 10, 11).
''' All data are text as stored.
''' </summary>
Public Class classLoan

    ''' <summary>
    ''' Status codes as stored: 1 has errors, 2 complete, 3 incomplete (not yet edited), 4 exported.
    ''' </summary>
    Public Enum LoanStatus
        HasEdits = 1
        [Error] = 1
        Complete = 2
        NoSet = 3
        Incomplete = 3
        Exported = 4
    End Enum

    ''' <summary>
    ''' Loan type codes (TypeCode / LoanType).
    ''' </summary>
    Public Enum CRALoanType
        SmallBusiness = 1
        SmallFarm = 2
        OtherSmallBusiness = 3
        HomeEquity = 4
        MotorVehicle = 5
        CreditCard = 6
        Secured = 7
        Unsecured = 8
        Miscellaneous = 9
        CommunityDevelopment = 10
        Consortium = 11
    End Enum

    Public loanType As String
    Public status As LoanStatus = LoanStatus.NoSet

    ' Loans
    Public loanNumber As String
    Public lnRecNumber As String
    Public loanAmount As String
    Public actionTakenType As String
    Public actionTakenDate As String
    Public msa As String
    Public state As String
    Public county As String
    Public tract As String
    Public revenueCode As String
    Public incomeAmount As String
    Public affiliateCode As String

    ' Community development and consortium counts and amounts
    Public InstTotal As String
    Public InstTotalAmt As String
    Public AffTotal As String
    Public AffTotalAmt As String
    Public InstOrig As String
    Public InstOrigAmt As String
    Public InstPurch As String
    Public InstPurchAmt As String
    Public AffOrig As String
    Public AffOrigAmt As String
    Public AffPurch As String
    Public AffPurchAmt As String

    Public syntaxEdits As String = ""
    Public validityEdits As String = ""
    Public qualityEdits As String = ""
    Public localEdits As String = ""

End Class
