''' <summary>
''' A CRA loan, community development or consortium record. Its fields and codes are those of
''' COMMON.classLoan.
''' </summary>
Public Class classLoan
    Inherits COMMON.classLoan
End Class
