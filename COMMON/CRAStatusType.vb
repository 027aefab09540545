''' <summary>
''' Record status written by batch changes: Edited records must be checked again (status 3).
''' </summary>
Public Enum CRAStatusType
    Edited = 3
End Enum
