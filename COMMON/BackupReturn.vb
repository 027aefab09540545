''' <summary>
''' Outcome of classSubmission.CreateBackupFile.
''' </summary>
Public Enum BackupReturn
    Successful
    UnknownLocation
    Failed
End Enum
