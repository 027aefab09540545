''' <summary>
''' One submission: the file data\RID-agency-year.sdf and its transmittal. The product's own class
''' overrides the storage and edit members; the file-level work (new file, backup, restore, error
''' log) is shared here.
''' </summary>
Public Class classSubmission

    Public Enum enumLoanSortOrder
        UNSORTED = 0
        ORD_BY_LOANNO = 1
        LoanNumber = 1
        ORD_BY_ACTION_DATE = 2
        ActionTakenDate = 2
    End Enum

    Protected _Transmittal As classTransmittal
    Public sortOrder As enumLoanSortOrder

    ''' <summary>
    ''' The loaded transmittal, Nothing when no submission is open.
    ''' </summary>
    Public ReadOnly Property Transmittal() As classTransmittal
        Get
            Return _Transmittal
        End Get
    End Property

    ''' <summary>
    ''' RID-agency-year, the name of a submission without folder or extension.
    ''' </summary>
    Private Shared Function SubmissionName(ByVal ts As classTransmittal) As String
        Return ts.RID & "-" & ts.agencyCode & "-" & ts.year
    End Function

    Public ReadOnly Property Filename() As String
        Get
            Return Path.Combine("data", SubmissionName(_Transmittal) & ".sdf")
        End Get
    End Property

    Public ReadOnly Property CensusFilename() As String
        Get
            Return Path.Combine("data", "CENSUS.sdf")
        End Get
    End Property

    Public ReadOnly Property ExportFilename() As String
        Get
            Return SubmissionName(_Transmittal) & ".DAT"
        End Get
    End Property

    Public ReadOnly Property ExportEncFilename() As String
        Get
            Return SubmissionName(_Transmittal) & ".ENC"
        End Get
    End Property

    Public Sub UnloadSubmission()
        _Transmittal = Nothing
    End Sub

    Public Function AddTransmittal(ByVal ts As classTransmittal) As Boolean
        _Transmittal = ts
        Return SaveTransmittalToDB()
    End Function

    Public Function UpdateTransmittal(ByVal ts As classTransmittal) As Boolean
        _Transmittal = ts
        Return SaveTransmittalToDB()
    End Function

    ''' <summary>
    ''' Makes an empty submission file for ts by copying data\template.sdf. False (logged) if the
    ''' file exists already or the copy fails.
    ''' </summary>
    Public Shared Function CreateSubmissionFile(ByVal ts As classTransmittal) As Boolean
        Try
            File.Copy(Path.Combine("data", "template.sdf"), Path.Combine("data", SubmissionName(ts) & ".sdf"))
            Return True
        Catch ex As Exception
            LogError(Date.Now.ToShortDateString & " CreateSubmissionFile failed - " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies data\submissionName.sdf into the backup folder as submissionName-timestamp.mbk
    ''' (manual) or .abk (automatic).
    ''' </summary>
    Public Shared Function CreateBackupFile(ByVal submissionName As String, ByVal isManual As Boolean) As BackupReturn
        If Not Directory.Exists(strAutobackDir) Then Return BackupReturn.UnknownLocation
        Try
            Dim backup As String = Path.Combine(strAutobackDir, submissionName & "-" & Date.Now.ToString("yyyyMMddHHmmssfff") & If(isManual, ".mbk", ".abk"))
            File.Copy(Path.Combine("data", submissionName & ".sdf"), backup)
            ' Mono's copy keeps the submission's last write time; Mono's creation time is the earlier of a file's last write and status change times.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then File.SetLastWriteTime(backup, Date.Now)
            Return BackupReturn.Successful
        Catch ex As Exception
            LogError(Date.Now.ToShortDateString & " CreateBackupFile failed - " & ex.Message)
            Return BackupReturn.Failed
        End Try
    End Function

    ''' <summary>
    ''' Copies a backup file back over its submission; the submission name is the first 17
    ''' characters of the backup's file name. The open submission, if it is that one, is read again.
    ''' </summary>
    Public Shared Function RestoreBackupFile(ByVal backupFilePath As String) As Boolean
        Try
            Dim name As String = Path.GetFileName(backupFilePath).Substring(0, 17)
            File.Copy(backupFilePath, Path.Combine("data", name & ".sdf"), True)
            If classDESApp.submission.Transmittal IsNot Nothing AndAlso SubmissionName(classDESApp.submission.Transmittal) = name Then classDESApp.submission.Load(name)
            Return True
        Catch ex As Exception
            LogError(Date.Now.ToShortDateString & " RestoreBackupFile failed - " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends msg as a line to error.log in the program folder. Never throws.
    ''' </summary>
    Public Shared Sub LogError(ByVal msg As String)
        Try
            File.AppendAllText(Path.Combine(Application.StartupPath, "error.log"), msg & Environment.NewLine)
        Catch
        End Try
    End Sub

#Region "Storage and edits, done by the product's own class"
    Public Overridable Sub Load(ByVal fileName As String)
    End Sub

    ''' <summary>
    ''' Common transmittal checks: none beyond the product's own.
    ''' </summary>
    Public Overridable Function EditTS(ByVal TS As classTransmittal) As Boolean
        Return True
    End Function

    Protected Overridable Function SaveTransmittalToDB() As Boolean
        Return False
    End Function

    Public Overridable Function NewCommDevLoan(ByRef loan As classLoan) As Boolean
        Return False
    End Function

    Public Overridable Function GetCommDevLoan(ByRef type As String) As classLoan
        Return Nothing
    End Function

    Public Overridable Function UpdateCommDevLoan(ByRef loan As classLoan) As Boolean
        Return False
    End Function

    Public Overridable Function DeleteCommDevLoan(ByVal loanType As String) As Boolean
        Return False
    End Function

    Public Overridable Function AddLoan(ByRef loan As classLoan) As Boolean
        Return False
    End Function

    Public Overridable Function DeleteLoan(ByVal loanNumber As String, Optional ByVal loanType As String = "") As Boolean
        Return False
    End Function

    Public Overridable Function UpdateLoan(ByVal loanNum As String, ByRef loan As classLoan) As Boolean
        Return False
    End Function

    Public Overridable Function GetIncompleteLoanList(Optional ByVal loanType As String = "") As List(Of String)
        Return Nothing
    End Function

    Public Overridable Function GetLoan(ByVal loanNumber As String, Optional ByVal loanType As String = "") As classLoan
        Return Nothing
    End Function

    Public Overridable Function GetLoanNumberList(Optional ByVal loanType As String = "") As List(Of String)
        Return Nothing
    End Function

    Public Overridable Function GetLastLoanEntered(Optional ByVal loantype As String = "") As classLoan
        Return Nothing
    End Function

    Public Overridable Function CheckLoanNumber(ByVal loanNumber As String, Optional ByVal loanType As String = "", _
            Optional ByVal loanRecNum As String = "") As Boolean
        Return False
    End Function

    Public Overridable Function SetAllLoansToIncomplete() As Boolean
        Return False
    End Function

    Public Overridable Function LoanEdit(ByRef loan As classLoan) As Boolean
        Return False
    End Function

    Public Overridable Function GetEdits() As classLoan
        Return Nothing
    End Function

    Public Overridable Function GetCommDevLoanEdits() As classLoan
        Return Nothing
    End Function
#End Region

End Class
