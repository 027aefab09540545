''' <summary>
''' Kind of export file (the ExType of the export): encrypted for postal delivery, encrypted for
''' e-mail, or plain for the home office.
''' </summary>
Public Enum EXFILETYPE
    CRA_IMPORT = 1
    CRA_INTERNET = 2
    CRA_HOME = 4
End Enum
