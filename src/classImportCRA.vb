' Imports a fixed-width CRA text file into a per-submission SQL Server Compact database, whose
' file name comes from the file's transmittal line. ImportPrereqs runs first, on the UI thread: it
' checks the file, asks the user the needed questions, creates or opens the submission database
' and handles the transmittal. It leaves its choices in shared fields and in the frmImportStatus
' flags. ImportRecords then runs on a BackgroundWorker: it reads each later line by record type,
' queues loans in batches of 500 and writes everything in one transaction, which is rolled back on
' cancel or error. When the worker needs a decision, it publishes a message in sMsgDuplicate,
' reports a negative progress value and blocks on semLock until drDuplicate is set and the
' semaphore is released from outside; every outcome is logged to dtAudit for PrintAuditTrail.
Imports System.Text.RegularExpressions
Imports System.ComponentModel
Imports System.Threading
Imports COMMON

Public Class classImportCRA
    ''' <summary>
    ''' Normal merges into an existing submission under the duplicate rules. Overwrite either
    ''' rebuilds the whole submission (ordinary import) or, for a branch import, deletes the loans
    ''' carrying the branch prefix and then inserts the file's loans without any duplicate search.
    ''' </summary>
    Public Enum ImportStyle
        Normal
        Overwrite
    End Enum

    ''' <summary>
    ''' Rule for loans and transmittals that are already known: ReplaceAll queues every duplicate as
    ''' a replacement, IgnoreAll skips it, and DecideAll asks the user about each one, through a
    ''' dialog in ImportPrereqs and through the semaphore handshake in ImportRecords.
    ''' </summary>
    Public Enum ImportDuplicateBehavior
        ReplaceAll
        IgnoreAll
        DecideAll
    End Enum

    ''' <summary>
    ''' Reasons TSCheck can reject a transmittal line; ImportPrereqs turns each one it receives into
    ''' one line of its warning text.
    ''' </summary>
    Public Enum FileCheck
        InvalidYr
        InvalidRecTp
        InvalidRID
    End Enum

    ''' <summary>
    ''' Shared counters and outcome exposed through the manage properties; because they are Shared,
    ''' every import in the process reads and writes the same values.
    ''' </summary>
    Private Shared iNumAdded As Integer = 0
    Private Shared iNumReplaced As Integer = 0
    Private Shared iNumIgnored As Integer = 0
    ''' <summary>
    ''' Set by ImportPrereqs when this import created or recreated the .sdf file, and cleared at the
    ''' start of each ImportPrereqs call. ImportRecords deletes the file on cancel or failure only
    ''' while this is True, so an existing submission is never removed by a failed merge.
    ''' </summary>
    Private Shared bDeleteFlag As Boolean = False
    Private Shared bOutcome As Boolean = False
    ''' <summary>
    ''' Answer the worker reads after WaitOne returns; it is written from outside through
    ''' manageDrDuplicate before the semaphore is released.
    ''' </summary>
    Private Shared drDuplicate As DialogResult = DialogResult.None
    ''' <summary>
    ''' Text the worker wants shown to the user, read from outside through manageSMsgDuplicate when
    ''' progress -2 or -3 is reported.
    ''' </summary>
    Private Shared sMsgDuplicate As String = ""
    ''' <summary>
    ''' Replaced by each ImportRecords call with an initial count of 0 and a maximum of 1, so every
    ''' WaitOne blocks the worker until one Release arrives.
    ''' </summary>
    Private Shared semLock As Semaphore = Nothing
    ''' <summary>
    ''' One-column audit log; ConstructAuditTable empties it at the start of ImportPrereqs, both
    ''' import steps append rows, and PrintAuditTrail prints it.
    ''' </summary>
    Private Shared dtAudit As New DataTable
    ''' <summary>
    ''' Branch prefix that IsBranchFile reads from the transmittal line. The branch warning text and
    ''' RemovePrefixRecords depend on it, so IsBranchFile must have read the same file first.
    ''' </summary>
    Private Shared m_sImpBranchPrefix As String = ""
    Public Shared Property manageNumAdded() As Integer
        Get
            Return iNumAdded
        End Get
        Set(ByVal value As Integer)
            iNumAdded = value
        End Set
    End Property

    Public Shared Property manageNumReplaced() As Integer
        Get
            Return iNumReplaced
        End Get
        Set(ByVal value As Integer)
            iNumReplaced = value
        End Set
    End Property

    Public Shared Property manageNumIgnored() As Integer
        Get
            Return iNumIgnored
        End Get
        Set(ByVal value As Integer)
            iNumIgnored = value
        End Set
    End Property

    ''' <summary>
    ''' Both import steps set this to False when they fail with an exception.
    ''' </summary>
    Public Shared Property manageOutcome() As Boolean
        Get
            Return bOutcome
        End Get
        Set(ByVal value As Boolean)
            bOutcome = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the semaphore so that the code answering a -2 or -3 progress report can release the
    ''' waiting worker.
    ''' </summary>
    Public Shared ReadOnly Property manageSemlock() As Threading.Semaphore
        Get
            Return semLock
        End Get
    End Property

    Public Shared ReadOnly Property manageSMsgDuplicate() As String
        Get
            Return sMsgDuplicate
        End Get
    End Property

    ''' <summary>
    ''' Write-only: the answering side stores the user's DialogResult here, then releases semLock so
    ''' the worker can read it.
    ''' </summary>
    Public Shared WriteOnly Property manageDrDuplicate() As DialogResult
        Set(value As DialogResult)
            drDuplicate = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a one-line, space-separated summary of a transmittal, used in the
    ''' duplicate-transmittal dialog to show the imported record and the stored one.
    ''' </summary>
    Private Shared Function TSString(ByVal ts As classTransmittal) As String
        Return ts.RID & " " & ts.agencyCode & " " & ts.year & " " & ts.institutionName & " " & _
                  ts.streetAddress & " " & ts.city & " " & ts.state & " " & ts.zipCode & " " & ts.contactName & " " & _
                  ts.contactPhone & " " & ts.contactFax & " " & ts.taxID
    End Function

    ''' <summary>
    ''' One-line summary of a loan for the duplicate-loan message; the loan type is printed as its
    ''' integer value, not as the enum name.
    ''' </summary>
    Private Shared Function LoanString(ByVal loan As classLoan) As String

        Return loan.loanNumber & " " & CInt(loan.loanType).ToString & " " & loan.loanAmount & " " & loan.actionTakenType & " " & _
                 loan.actionTakenDate & " " & loan.msa & " " & loan.state & " " & loan.county & " " & loan.tract & " " & _
                 loan.revenueCode & " " & loan.incomeAmount & " " & loan.affiliateCode

    End Function

    ''' <summary>
    ''' Maps the fixed-width transmittal line into a classTransmittal. Offsets are zero-based, so
    ''' the RID at Substring(1, 10) is characters 2 to 11, right after the one-character record
    ''' type.
    ''' </summary>
    Private Shared Function Import_ParseTSLine(ByVal line As String) As classTransmittal
        ' Padding to 380 characters lets a short or cut-off line still be sliced; a missing field
        ' becomes an empty string after Trim instead of throwing ArgumentOutOfRangeException.
        line = line.PadRight(380, CChar(" "))
        ' Create new CRA Transmittal data object
        Dim ts As New classTransmittal()

        ts.RID = line.Substring(1, 10).Trim
        ts.agencyCode = line.Substring(11, 1).Trim
        ' The year is the only field not trimmed, so it keeps all four characters it takes from
        ' the line when it becomes part of the submission file name.
        ts.year = line.Substring(25, 4)
        ts.taxID = line.Substring(256, 10).Trim
        ts.institutionName = line.Substring(29, 30).Trim
        ts.streetAddress = line.Substring(59, 40).Trim
        ts.city = line.Substring(99, 25).Trim
        ' The state is stored upper-case whatever case the file uses.
        ts.state = line.Substring(124, 2).Trim.ToUpper
        ts.zipCode = line.Substring(126, 10).Trim
        ts.contactName = line.Substring(136, 30).Trim
        ts.contactPhone = line.Substring(166, 12).Trim
        ts.contactFax = line.Substring(178, 12).Trim
        ts.contactEmail = line.Substring(190, 66).Trim
        ' Edit code fields start empty and the status is set to 3, so an imported transmittal
        ' starts with no edit results recorded.
        ts.validityEdits = ""
        ts.syntaxEdits = ""
        ts.qualityEdits = ""
        ts.localEdits = ""

        ts.status = 3
        Return ts
    End Function

    ''' <summary>
    ''' Maps a loan line (record type 9) into a classLoan. There is no padding here; ImportRecords
    ''' pads every line to 314 characters before calling, which keeps even Substring(79, 1) in
    ''' range.
    ''' </summary>
    Private Shared Function Import_ParseLoanLine(ByVal line As String) As classLoan
        ' Create new CRA Loan data object
        Dim loan As New classLoan()

        ' Columns 41–42 hold the two-digit loan type; ImportRecords reads the same columns on its
        ' own to decide whether the line was selected.
        loan.loanType = line.Substring(41, 2).Trim
        loan.loanNumber = line.Substring(16, 25).Trim
        loan.loanAmount = line.Substring(43, 5).Trim
        loan.actionTakenType = line.Substring(48, 1).Trim
        loan.actionTakenDate = line.Substring(49, 8).Trim
        loan.msa = line.Substring(57, 5).Trim
        loan.state = line.Substring(62, 2).Trim.ToUpper
        loan.county = line.Substring(64, 3).Trim
        loan.tract = line.Substring(67, 7).Trim
        loan.revenueCode = line.Substring(74, 1).Trim
        loan.incomeAmount = line.Substring(75, 4).Trim
        loan.affiliateCode = line.Substring(79, 1).Trim
        loan.lnRecNumber = ""
        loan.syntaxEdits = ""
        loan.qualityEdits = ""
        loan.validityEdits = ""
        loan.localEdits = ""
        loan.status = CType(3, classLoan.LoanStatus)
        Return loan
    End Function

    ''' <summary>
    ''' Builds the community development record (file type 6) as a classLoan with loanType 10.
    ''' Fields alternate a six-character count and an eight-character amount from column 16 on, e.g.
    ''' InstTotal in 16–21 and InstTotalAmt in 22–29.
    ''' </summary>
    Private Shared Function Import_ParseCommDevLoanLine(ByVal line As String) As classLoan
        ' Create new CRA Loan data object
        Dim loan As New classLoan()

        loan.loanType = 10
        loan.InstTotal = line.Substring(16, 6).Trim
        loan.InstTotalAmt = line.Substring(22, 8).Trim
        loan.AffTotal = line.Substring(30, 6).Trim
        loan.AffTotalAmt = line.Substring(36, 8).Trim
        loan.InstOrig = line.Substring(44, 6).Trim
        loan.InstOrigAmt = line.Substring(50, 8).Trim
        loan.InstPurch = line.Substring(58, 6).Trim
        loan.InstPurchAmt = line.Substring(64, 8).Trim
        loan.AffOrig = line.Substring(72, 6).Trim
        loan.AffOrigAmt = line.Substring(78, 8).Trim
        loan.AffPurch = line.Substring(86, 6).Trim
        loan.AffPurchAmt = line.Substring(92, 8).Trim
        loan.syntaxEdits = ""
        loan.qualityEdits = ""
        loan.validityEdits = ""
        loan.localEdits = ""
        loan.status = CType(3, classLoan.LoanStatus)
        Return loan
    End Function

    ''' <summary>
    ''' Maps an assessment area line (file type 8). A numeric assessment number is normalised
    ''' through CInt, so "0007" becomes "7" and "0000" becomes "0". A non-numeric number is kept as
    ''' text so that ImportRecords can reject it.
    ''' </summary>
    Private Shared Function Import_ParseAsmtAreaLine(ByVal line As String) As classAA
        Dim aa As New classAA

        aa.MilitaryCode = line.Substring(16, 1).Trim
        If IsNumeric(line.Substring(17, 4).Trim) Then
            aa.AsmtNumber = CInt(line.Substring(17, 4).Trim).ToString
        Else
            aa.AsmtNumber = line.Substring(17, 4).Trim
        End If
        ' A military code of 2 forces the assessment number to "1", whatever columns 17–20
        ' contain.
        If IsNumeric(aa.MilitaryCode) AndAlso CInt(aa.MilitaryCode) = 2 Then
            aa.AsmtNumber = "1"
        End If
        aa.IECode = line.Substring(21, 1).Trim
        aa.MSACode = line.Substring(22, 5).Trim
        aa.StateCode = line.Substring(27, 2).Trim
        aa.CountyCode = line.Substring(29, 3).Trim
        aa.CensusCode = line.Substring(32, 7).Trim
        ' The description is a fixed label followed by the local date and time of the import.
        aa.Description = "Imported Assessment Area" & Environment.NewLine & "(" & DateTime.Now.ToString & ")"
        aa.DisplayNames = "1"
        aa.ValidityEditCodes = ""
        aa.status = CType(3, String)
        Return aa
    End Function

    ''' <summary>
    ''' Consortium/third-party record (file type 7), stored as loanType 11. It only has institution
    ''' totals, originations and purchases, so the affiliate fields are set to empty strings to fill
    ''' the 17-value insert in AddCommDevLoan.
    ''' </summary>
    Private Shared Function Import_ParseConsortiumLine(ByVal line As String) As classLoan
        ' Create new CRA Loan data object
        Dim loan As New classLoan()

        loan.loanType = 11
        loan.InstTotal = line.Substring(16, 6).Trim
        loan.InstTotalAmt = line.Substring(22, 8).Trim
        loan.InstOrig = line.Substring(30, 6).Trim
        loan.InstOrigAmt = line.Substring(36, 8).Trim
        loan.InstPurch = line.Substring(44, 6).Trim
        loan.InstPurchAmt = line.Substring(50, 8).Trim
        loan.AffTotal = ""
        loan.AffTotalAmt = ""
        loan.AffOrig = ""
        loan.AffOrigAmt = ""
        loan.AffPurch = ""
        loan.AffPurchAmt = ""
        loan.syntaxEdits = ""
        loan.qualityEdits = ""
        loan.validityEdits = ""
        loan.localEdits = ""
        loan.status = CType(3, classLoan.LoanStatus)
        Return loan
    End Function

    ''' <summary>
    ''' Inserts each queued loan with the caller's command, so the rows join the caller's open
    ''' transaction. Any exception is logged and turned into False; ImportRecords then throws, and
    ''' its Catch rolls the whole import back.
    ''' </summary>
    Private Shared Function Import_AddLoanBatch(ByVal ts As classTransmittal, ByVal loans As List(Of classLoan), ByRef loanENTally As List(Of Integer), ByVal cmd As SqlServerCe.SqlCeCommand) As Boolean
        Try
            For Each loan As classLoan In loans
                ' loanENTally holds the highest entry number per loan type and is incremented
                ' before the insert, so numbering continues from the stored maximum. For example,
                ' a stored maximum of 41 for type 1 gives the next type 1 loan entry number 42.
                ' The list is one shared object, so the count carries over from batch to batch.
                loanENTally(CInt(loan.loanType)) += 1
                cmd.CommandText = "INSERT INTO LOAN (TypeCode, lnEntryNumber, LoanNumber, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, " & _
                                  " County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, " & _
                                  " SyntaxEditCodes, QualityEditCodes, ValidityEditCodes, Status) " & _
                                  "values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                ' Parameters are cleared on every pass because one command object is reused. The ?
                ' placeholders take the values in the order they are added, so this order must
                ' follow the column list above.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("TypeCode", CInt(loan.loanType).ToString)
                cmd.Parameters.AddWithValue("lnEntryNumber", loanENTally(CInt(loan.loanType)))
                cmd.Parameters.AddWithValue("LoanNumber", loan.loanNumber)
                cmd.Parameters.AddWithValue("LoanAmount", loan.loanAmount)
                cmd.Parameters.AddWithValue("ActionType", loan.actionTakenType)
                cmd.Parameters.AddWithValue("ActionDate", loan.actionTakenDate)
                cmd.Parameters.AddWithValue("MSA_Code", loan.msa)
                cmd.Parameters.AddWithValue("State_Code", loan.state)
                cmd.Parameters.AddWithValue("County_Code", loan.county)
                cmd.Parameters.AddWithValue("Tract_Code", loan.tract)
                cmd.Parameters.AddWithValue("RevenueCode", loan.revenueCode)
                cmd.Parameters.AddWithValue("IncomeAmt", loan.incomeAmount)
                cmd.Parameters.AddWithValue("AffiliateCode", loan.affiliateCode)
                cmd.Parameters.AddWithValue("SyntaxEditCodes", loan.syntaxEdits)
                cmd.Parameters.AddWithValue("QualityEditCodes", loan.qualityEdits)
                cmd.Parameters.AddWithValue("ValidityEditCodes", loan.validityEdits)
                cmd.Parameters.AddWithValue("Status", CInt(loan.status).ToString)
                cmd.ExecuteNonQuery()
            Next

        Catch ex As Exception
            Call classSubmission.LogError("Import_AddLoans Failed - " & ex.Message)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Updates existing loan rows matched on loan number and type code. lnEntryNumber is not in the
    ''' SET list, so a replaced loan keeps its entry number. Failures are logged and reported as
    ''' False so the caller can abandon the transaction.
    ''' </summary>
    Private Shared Function Import_ReplaceLoanBatch(ByVal ts As classTransmittal, ByVal loans As List(Of classLoan), ByVal cmd As SqlServerCe.SqlCeCommand) As Boolean
        Try
            ' The SQL text is set once outside the loop because every pass uses the same
            ' statement; only the parameters change.
            cmd.CommandText = "UPDATE Loan SET LoanAmount = ?, ActionType = ?, ActionDate = ?, MSA_Code = ?, State_Code = ?, " & _
                    " County_Code = ?, Tract_Code = ?, RevenueCode = ?, IncomeAmt = ?, AffiliateCode = ?, " & _
                    " SyntaxEditCodes = ?, QualityEditCodes = ?, ValidityEditCodes = ?, Status = ? " & _
                    "WHERE LoanNumber = ? And TypeCode =?"

            For Each loan As classLoan In loans
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("LoanAmount", loan.loanAmount)
                cmd.Parameters.AddWithValue("ActionType", loan.actionTakenType)
                cmd.Parameters.AddWithValue("ActionDate", loan.actionTakenDate)
                cmd.Parameters.AddWithValue("MSA_Code", loan.msa)
                cmd.Parameters.AddWithValue("State_Code", loan.state)
                cmd.Parameters.AddWithValue("County_Code", loan.county)
                cmd.Parameters.AddWithValue("Tract_Code", loan.tract)
                cmd.Parameters.AddWithValue("RevenueCode", loan.revenueCode)
                cmd.Parameters.AddWithValue("IncomeAmt", loan.incomeAmount)
                cmd.Parameters.AddWithValue("AffiliateCode", loan.affiliateCode)
                cmd.Parameters.AddWithValue("SyntaxEditCodes", loan.syntaxEdits)
                cmd.Parameters.AddWithValue("QualityEditCodes", loan.qualityEdits)
                cmd.Parameters.AddWithValue("ValidityEditCodes", loan.validityEdits)
                ' Replaced rows always get status 3, whatever status the loan object carries.
                cmd.Parameters.AddWithValue("Status", (3).ToString)

                ' The key values are added last because they fill the two placeholders in the
                ' WHERE clause, which come after the SET placeholders.
                cmd.Parameters.AddWithValue("LoanNumber", loan.loanNumber)
                cmd.Parameters.AddWithValue("TypeCode", CInt(loan.loanType).ToString)
                cmd.ExecuteNonQuery()
            Next

        Catch ex As Exception
            Call classSubmission.LogError("Import_ReplaceLoans Failed - " & ex.Message)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' First step of an import; it shows dialogs, so it belongs on the UI thread. It returns False
    ''' when the user cancels or a check fails. It returns True once the submission database exists
    ''' and the transmittal has been added, replaced, ignored or kept. ImportRecords relies on its
    ''' side effects: bDeleteFlag, m_sImpBranchPrefix, the frmImportStatus record-type flags and the
    ''' emptied audit table.
    ''' </summary>
    Public Shared Function ImportPrereqs(ByVal fileName As String, _
                      ByVal style As ImportStyle, _
                      ByVal dupeBehavior As ImportDuplicateBehavior, _
                      ByVal branchImport As Boolean, _
                      ByVal audit As Boolean, _
                      ByVal doImRecTypes As List(Of Integer)) As Boolean
        ' Shown for any unexpected failure; the details of the exception go only to the log.
        Dim errMsg As String = "A critical error has occurred." & Environment.NewLine _
                               & "The attempted import procedure has been rolled back." & Environment.NewLine _
                               & Environment.NewLine _
                               & "Please try the import procedure again " _
                               & "or contact technical support for further assistance."
        Dim fsFileStream As System.IO.FileStream = Nothing
        Dim subFilePath As String = ""
        Dim ts As classTransmittal = Nothing
        Dim subName As String = ""
        Dim fileChecks As List(Of FileCheck) = Nothing
        Dim strFileError As String = ""

        Dim sqlCEConnection As SqlServerCe.SqlCeConnection = Nothing
        Dim sqlCETransaction As SqlServerCe.SqlCeTransaction = Nothing

        Call ConstructAuditTable()
        Try
            ' Cleared so that a file created by an earlier import does not lead ImportRecords to
            ' delete this submission.
            bDeleteFlag = False
            If MessageBox.Show("The time required to import this file may vary significantly depending on the size of the file. " &
                               "Click OK to continue with the import or Cancel to return to the previous menu.", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If
            ' Returns false if file is not a branch file but import was run in branch mode
            If branchImport And Not IsBranchFile(fileName) Then
                ' IsBranchFile runs in the condition above whatever branchImport is, because VB's
                ' And evaluates both sides, so m_sImpBranchPrefix is always refreshed from this
                ' file. A branch file must be imported in branch mode, and any other file in
                ' normal mode.
                Dim drGThing As DialogResult = MessageBox.Show("The file you are attempting to import is not a branch file." & _
                                                               " Please try again with a valid file. " & Environment.NewLine & _
                                                               "Branch Site Import will now Cancel.", "W A R N I N G", _
                                                               MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            ElseIf Not branchImport And IsBranchFile(fileName) Then
                Dim drGThing As DialogResult = MessageBox.Show("The file you are attempting to import is a branch file." & _
                                                                " Please try again in branch mode, or using a valid file. " & Environment.NewLine & _
                                                                "Import will now Cancel.", "W A R N I N G", _
                                                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' TSCheck returns every problem it found, not only the first, so the message below can
            ' list all of them.
            fileChecks = TSCheck(fileName)

            'Returns false if file is not a supported (CRA) file
            If fileChecks.Count <> 0 Then
                strFileError = "Your file is not a supported CRA data file." & Environment.NewLine & Environment.NewLine
                For Each Err As FileCheck In fileChecks
                    Select Case Err
                        Case FileCheck.InvalidRecTp
                            strFileError &= "(Invalid Record ID in Transmittal Line)" & Environment.NewLine
                        Case FileCheck.InvalidRID
                            strFileError &= "(Invalid and/or Improperly Formatted Respondent ID in Transmittal Line)" & Environment.NewLine
                        Case FileCheck.InvalidYr
                            strFileError &= "(Invalid Activity Year in Transmittal Line)" & Environment.NewLine
                    End Select
                Next
                strFileError &= Environment.NewLine & "Please try again with a valid file."

                Dim drGThing As DialogResult = MessageBox.Show(strFileError, "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Dim sub2Add As New classSubmission()

            ' Open the file and read the transmittal line
            fsFileStream = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            ' Only the first line is read here; the stream is closed in Finally. The transmittal's
            ' RID, agency code and year name the database: RID 1234567890 with agency 2 gives
            ' data/1234567890-2- followed by the year and .sdf.
            ts = Import_ParseTSLine(New System.IO.StreamReader(fsFileStream).ReadLine)

            ' Determine import data path
            subFilePath = "data/" & ts.RID & "-" & ts.agencyCode & "-" & ts.year & ".sdf"
            subName = ts.RID & "-" & ts.agencyCode & "-" & ts.year

            Dim bAddTS As Boolean = False
            ' Three paths follow: an existing file in Overwrite mode, an existing file in Normal
            ' mode, and no file yet. Each path settles the frmImportStatus flags that
            ' ImportRecords checks for assessment area, community development and consortium
            ' records.
            If System.IO.File.Exists(subFilePath) Then
                If style = ImportStyle.Overwrite Then
                    If Not branchImport Then
                        ' Ordinary overwrite: after confirmation, the loaded submission is
                        ' unloaded before its file is deleted and recreated from the transmittal.
                        ' All three record-type flags are set, and bDeleteFlag marks the new file
                        ' as belonging to this import.
                        Dim drGeeThingamabob As DialogResult = MessageBox.Show("Are you sure you want to overwrite the existing submission for " & subName & "? All pre-existing data for that submission will be lost." & Environment.NewLine & _
                                                                                "Click OK to continue or Cancel " & _
                                                                                "to return to the Front Page or Submission Window.", _
                                                                                "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                        If drGeeThingamabob = DialogResult.OK Then
                            frmImportStatus.bConsortiumTPOK = True
                            frmImportStatus.bCommDevOK = True
                            frmImportStatus.bAsmtOk = True
                            classDESApp.submission.UnloadSubmission()
                            bAddTS = True
                            System.IO.File.Delete(subFilePath)
                            bDeleteFlag = True
                            ' A False result from CreateSubmissionFile becomes a bare exception,
                            ' so the Catch logs it, rolls back and shows the generic error.
                            If Not classSubmission.CreateSubmissionFile(ts) Then
                                Throw New Exception
                            End If
                        ElseIf drGeeThingamabob = DialogResult.Cancel Then
                            Return False
                        End If
                    Else
                        ' A branch overwrite keeps the file. The prefixed loans are removed later
                        ' inside ImportRecords' transaction, so choosing Cancel here changes
                        ' nothing.
                        Dim drGeeT As DialogResult = MessageBox.Show("You are performing a branch import. Any exisiting loan/application records for submission " & ts.RID & "-" & ts.agencyCode & "-" & ts.year & " with the prefix [" & m_sImpBranchPrefix & "] will be deleted and replaced with the loan/application record being imported.  All other loan/application records for the home office or other branches will not be affected.  Click Help for further instructions. " & "Click OK to proceed with the import.  Click Cancel to return without making changes.", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                        If drGeeT = DialogResult.Cancel Then Return False
                    End If
                Else
                    ' BinarySearch needs a sorted list; Sort changes the caller's list in place.
                    ' Codes 2, 12 and 13 (assessment areas, community development,
                    ' consortium/third party) each replace stored data, so each one is confirmed
                    ' on its own. A flag is set only when its code is in the list.
                    doImRecTypes.Sort()

                    ' We need to ask about assessment area import if doImRecTypes contains 2.
                    If doImRecTypes.BinarySearch(2) >= 0 Then

                        Dim drThng As DialogResult = MessageBox.Show("You have indicated that you wish to import Assessment Area records" & _
                        " along with your other selected records. " & Environment.NewLine & "If you continue, your current Assessment Area(s) " & _
                        "will be overwritten with the Assessment Area(s) on your import file." & Environment.NewLine & Environment.NewLine & _
                        "- Click ‘YES’ to import the Assessment Area(s) and overwrite other Assessment Data" & Environment.NewLine & _
                          Environment.NewLine & "- Click ‘NO’ to cancel the assessment area import but continue importing the other selected record types" & _
                          Environment.NewLine & Environment.NewLine & "- Click ‘CANCEL’ to end this import" & Environment.NewLine, "W A R N I N G", _
                                   MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                        Select Case drThng
                            Case DialogResult.Yes
                                frmImportStatus.bAsmtOk = True
                            Case DialogResult.No
                                frmImportStatus.bAsmtOk = False
                            Case DialogResult.Cancel
                                Return False
                        End Select
                    End If

                    If doImRecTypes.BinarySearch(12) >= 0 Then
                        Dim drThng As DialogResult = MessageBox.Show("You have indicated that you wish to import the Community Development Record" & _
                    " along with your other selected records. " & Environment.NewLine & "If you continue, your current Community Development Record " & _
                    "will be overwritten with the Community Development Record on your import file." & Environment.NewLine & Environment.NewLine & _
                    "- Click ‘YES’ to import the Community Development Record and overwrite the previous Community Development Record" & Environment.NewLine & _
                      Environment.NewLine & "- Click ‘NO’ to cancel the Community Development Record import but continue importing the other selected record types" & _
                      Environment.NewLine & Environment.NewLine & "- Click ‘CANCEL’ to end this import" & Environment.NewLine, "W A R N I N G", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                        Select Case drThng
                            Case DialogResult.Yes
                                frmImportStatus.bCommDevOK = True
                            Case DialogResult.No
                                frmImportStatus.bCommDevOK = False
                            Case DialogResult.Cancel
                                Return False
                        End Select
                    End If

                    If doImRecTypes.BinarySearch(13) >= 0 Then
                        Dim drThng As DialogResult = MessageBox.Show("You have indicated that you wish to import the Consortium/Third Party Record" & _
              " along with your other selected records. " & Environment.NewLine & "If you continue, your current Consortium/Third Party Record " & _
             "will be overwritten with the Consortium/Third Party Record on your import file." & Environment.NewLine & Environment.NewLine & _
         "- Click ‘YES’ to import the Consortium/Third Party Record and overwrite the previous Consortium/Third Party Record" & Environment.NewLine & _
                    Environment.NewLine & "- Click ‘NO’ to cancel the Consortium/Third Party Record import but continue importing the other selected record types" & _
                    Environment.NewLine & Environment.NewLine & "- Click ‘CANCEL’ to end this import" & Environment.NewLine, "W A R N I N G", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)

                        Select Case drThng
                            Case DialogResult.Yes
                                frmImportStatus.bConsortiumTPOK = True
                            Case DialogResult.No
                                frmImportStatus.bConsortiumTPOK = False
                            Case DialogResult.Cancel
                                Return False
                        End Select
                    End If
                End If
            Else
                '  The transmitted data has no prior data (main frame file)
                'Create new submission
                bDeleteFlag = True
                ' bDeleteFlag was set before asking, so if ImportRecords later fails or is
                ' cancelled, the new submission file is removed instead of being left half filled.
                Dim dr As DialogResult = MessageBox.Show("A submission for " & ts.RID & "-" & ts.agencyCode & "-" & ts.year & " does not exist. Would you like to create one?" & Environment.NewLine & _
                                     "Click Yes to create a submission or No to cancel and " & _
                                     "return to the Front Page or Submission Window.", "Q U E S T I O N", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If dr = DialogResult.Yes Then
                    bAddTS = True
                    frmImportStatus.bConsortiumTPOK = True
                    frmImportStatus.bCommDevOK = True
                    frmImportStatus.bAsmtOk = True

                    If Not classSubmission.CreateSubmissionFile(ts) Then
                        Throw New Exception
                    End If
                ElseIf dr = DialogResult.No Then
                    Return False
                End If
            End If

            ' Create the connection, transaction and command
            sqlCEConnection = New SqlServerCe.SqlCeConnection("Data Source=" & subFilePath & ";Max Database Size = 4000;Max Buffer Size = 32768")
            sqlCEConnection.Open()
            sqlCETransaction = sqlCEConnection.BeginTransaction()
            Dim sqlCECommand As SqlServerCe.SqlCeCommand = sqlCEConnection.CreateCommand()
            sqlCECommand.Transaction = sqlCETransaction

            ' Add the transmittal line data
            If bAddTS Then
                ' A new or recreated submission only gets the transmittal added. Otherwise the
                ' existing submission is loaded and its transmittal handled by style and duplicate
                ' rule.
                If sub2Add.AddTransmittal(ts) Then
                    dtAudit.Rows.Add("ADDED TRANSMITTAL [" & subName & "]")
                Else
                    Throw New Exception
                End If
            Else
                'function creates new compacted file; path is the file path for compacted file location (new file path is returned)
                If classDESApp.strAutoBack <> "NB" Then
                    ' Unless auto-backup is set to "NB", a modal backup form runs on the named
                    ' submission before that submission is loaded.
                    Dim frmAutoW As New frmAutobackWorking
                    frmAutoW.selectFile = ts.RID & "-" & ts.agencyCode & "-" & ts.year
                    frmAutoW.StartPosition = FormStartPosition.CenterParent
                    frmAutoW.ShowDialog()
                End If

                ' Loads the existing submission so that its stored transmittal can be compared
                ' with the imported one.
                sub2Add.Load(ts.RID & "-" & ts.agencyCode & "-" & ts.year)

                ' Branch import assumes that there is no transmittal deltas
                If style = ImportStyle.Normal Then ' If we are in normal mode we check for delta.
                    ' The comparison uses the = operator defined for classTransmittal. The
                    ' duplicate rules only apply when it reports a match; otherwise the stored
                    ' transmittal is left as it is.
                    If ts = sub2Add.Transmittal Then
                        Select Case dupeBehavior
                            Case ImportDuplicateBehavior.DecideAll
                                ' do the popup on that transmittal
                                ' ----- \/ this was Import_AddOrPopupTransmittal \/ -----
                                Dim drTransmittal As DialogResult
                                ' DecideAll asks the user directly here because this code runs on
                                ' the UI thread. Cancel closes the database and the file and
                                ' returns False without committing.
                                drTransmittal = MessageBox.Show("A duplicate transmittal was encountered:" & Environment.NewLine & Environment.NewLine & "Duplicate:" & Environment.NewLine & _
                                                              TSString(ts) & Environment.NewLine & Environment.NewLine & "Existing: " & Environment.NewLine & _
                                                               TSString((sub2Add.Transmittal)) & Environment.NewLine & Environment.NewLine & "Do you want to replace the existing transmittal?", "W A R N I N G", _
                                                              MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                                Select Case drTransmittal
                                    Case System.Windows.Forms.DialogResult.Yes
                                        ' then update
                                        If sub2Add.UpdateTransmittal(ts) Then
                                            dtAudit.Rows.Add("REPLACED TRANSMITTAL [" & subName & "]")
                                        Else
                                            Throw New Exception
                                        End If
                                    Case System.Windows.Forms.DialogResult.No
                                        dtAudit.Rows.Add("IGNORED TRANSMITTAL [" & subName & "]")
                                    Case System.Windows.Forms.DialogResult.Cancel
                                        sqlCETransaction.Rollback()
                                        sqlCEConnection.Close()
                                        If fsFileStream IsNot Nothing Then
                                            fsFileStream.Close()
                                        End If
                                        ' cancel the whole operation
                                        ' back rollback any deletes/updates/inserts
                                        Return False
                                End Select
                                ' ----- /\ this was Import_AddOrPopupTransmittal /\ -----
                            Case ImportDuplicateBehavior.IgnoreAll
                                dtAudit.Rows.Add("IGNORED TRANSMITTAL [" & subName & "]")
                            Case ImportDuplicateBehavior.ReplaceAll
                                If sub2Add.UpdateTransmittal(ts) Then
                                    dtAudit.Rows.Add("REPLACED TRANSMITTAL [" & subName & "]")
                                Else
                                    Throw New Exception
                                End If
                        End Select

                    End If
                ElseIf style = ImportStyle.Overwrite Then
                    If Not branchImport Then
                        If sub2Add.AddTransmittal(ts) Then
                            dtAudit.Rows.Add("ADDED TRANSMITTAL [" & subName & "]")
                        Else
                            Throw New Exception
                        End If
                    Else
                        ' A branch import keeps the existing transmittal; the audit only records
                        ' that it was used.
                        dtAudit.Rows.Add("USING TRANSMITTAL [" & subName & "]")
                    End If
                End If
            End If

            sqlCETransaction.Commit()

        Catch ex As Exception
            ' Every failure lands here, including the bare exceptions raised when a transmittal
            ' step returns False. It is logged, the transaction rolled back and the generic error
            ' shown. Finally then closes the file and the connection, on this path and on every
            ' early Return.
            bOutcome = False
            classSubmission.LogError("Import_PrereqImport - " & ex.Message)
            If sqlCETransaction IsNot Nothing Then sqlCETransaction.Rollback()
            MessageBox.Show(errMsg, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            If fsFileStream IsNot Nothing Then fsFileStream.Close()
            If sqlCEConnection IsNot Nothing Then sqlCEConnection.Close()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Second step, run on a BackgroundWorker after ImportPrereqs succeeded. It expects the
    ''' submission file to exist and uses bDeleteFlag, m_sImpBranchPrefix and the frmImportStatus
    ''' flags. Each line after the transmittal is read once, sent to a handler by its first
    ''' character, and written through one transaction. A cancel request, a Cancel answer or an
    ''' exception rolls everything back and deletes the file if this import created it.
    ''' </summary>
    Public Shared Function ImportRecords(ByVal fileName As String, _
                          ByVal style As ImportStyle, _
                          ByVal dupeBehavior As ImportDuplicateBehavior, _
                          ByVal branchImport As Boolean, _
                          ByVal audit As Boolean, _
                          ByVal doImRecTypes As List(Of Integer), _
                        ByVal worker As BackgroundWorker, _
                        ByVal e As System.ComponentModel.DoWorkEventArgs) As Boolean
        Dim errMsg As String = "A critical error has occurred." & Environment.NewLine _
                               & "The attempted import procedure has been rolled back." & Environment.NewLine _
                               & Environment.NewLine _
                               & "Please try the import procedure again " _
                               & "or contact technical support for further assistance."
        Dim subFilePath As String = ""
        Dim fsFileStream As System.IO.FileStream = Nothing
        Dim ts As classTransmittal = Nothing
        Dim addBTN As Integer = 0
        Dim replaceBTN As Integer = 0
        Dim ignoreBTN As Integer = 0

        Dim sqlCEConnection As SqlServerCe.SqlCeConnection = Nothing
        Dim sqlCECommand As SqlServerCe.SqlCeCommand = Nothing
        Dim sqlCETransaction As SqlServerCe.SqlCeTransaction = Nothing
        Dim Reccount As Integer = 0
        Dim CurrentPercent As Integer = 0
        Dim PercentVal As Integer = 0
        Dim LastPercent As Integer = 0
        Dim bTimeToCleanAA As Boolean = False
        Dim lnIndexA As Integer = 0

        ' Create a list of all the loan numbers sorted alphabetically
        Dim lstDuplicates As New List(Of List(Of String))

        ' Added and ignored tallies for each kind of record; they are given to frmImportStatus
        ' only after a successful commit.
        Dim addedCount As Integer = 0
        Dim ignoredCount As Integer = 0

        Dim ignoredComDevCt As Integer = 0
        Dim addedComDevCt As Integer = 0
        Dim ignoredLmfaConTPCt As Integer = 0

        Dim addedLmfaConTPCt As Integer = 0
        Dim ignoredAaLineCt As Integer = 0
        Dim addedAaLineCt As Integer = 0

        Dim ignoredCSBCt As Integer = 0
        Dim ignoredCSFCt As Integer = 0
        Try
            fsFileStream = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim streamOfDataInFile As New System.IO.StreamReader(fsFileStream)
            ' Number of detail lines (all lines minus the transmittal), used to compute progress.
            ' RecLength reads the whole file a second time with its own reader and rethrows on
            ' failure.
            Reccount = (RecLength(fileName)) - 1

            ' Parse the import file transmittal line
            ts = Import_ParseTSLine(streamOfDataInFile.ReadLine)
            subFilePath = "data/" & ts.RID & "-" & ts.agencyCode & "-" & ts.year & ".sdf"
            'create sqlCECommand object and connection
            sqlCEConnection = New SqlServerCe.SqlCeConnection("Data Source=" & subFilePath & ";Max Database Size = 4000;Max Buffer Size = 32768")
            sqlCEConnection.Open()
            sqlCETransaction = sqlCEConnection.BeginTransaction()
            sqlCECommand = sqlCEConnection.CreateCommand()
            sqlCECommand.Transaction = sqlCETransaction

            ' A branch overwrite first deletes every loan whose number starts with the branch
            ' prefix. The delete runs inside this transaction, so a later rollback restores those
            ' loans. The returned count, or -1, goes into the audit.
            If style = ImportStyle.Overwrite And branchImport Then
                ' First we must remove everything with prefix (if any)
                dtAudit.Rows.Add("DELETED ALL (" & RemovePrefixRecords(sqlCECommand).ToString & ") loans with prefix [" & m_sImpBranchPrefix & "]")
            End If

            ' Create a little sub object to load the existing file
            Dim sub2Add As New classSubmission()
            ' Used only for lookups here: the loan number lists, CheckLoanNumber and GetLoan.
            ' Every write in this method goes through sqlCECommand.
            sub2Add.Load(ts.RID & "-" & ts.agencyCode & "-" & ts.year)
            ' Create the lists that will be used for inserting and updating
            Dim loansToAdd As New List(Of classLoan)
            Dim loansToReplace As New List(Of classLoan)
            Dim loansToAddOrPopUp As New List(Of classLoan)

            ' Sort order only matters if we are forced to call GetLoanList
            sub2Add.sortOrder = CType(2, classSubmission.enumLoanSortOrder)

            ' Initialize this list of lists with 9 lists of loan numbers
            For lnIndexA = 1 To 9
                ' Add the list of loan numbers
                lstDuplicates.Add(New List(Of String)(sub2Add.GetLoanNumberList(CStr(lnIndexA))))
                ' Sort it
                lstDuplicates(lnIndexA - 1).Sort()
            Next

            ' Retrieve the sequences of loan entry numbers
            Dim loanENTally As List(Of Integer) = TallyLoanEntryNumber(sqlCECommand)

            ' Now that we have enumerated the existing loans we can find them
            ' Prep some parameters
            Dim strMapRecord As String
            ' These variables are reused on every line. strLoanType holds the record type from the
            ' first character; iLoanTypeFromString holds the loan type from columns 41–42 of a
            ' type 9 line.
            Dim loan As classLoan
            Dim comDevLoan As classLoan = Nothing
            Dim consortiumThirdPartyLoan As classLoan = Nothing
            Dim aa As classAA = Nothing
            Dim strLoanType As Integer = 0
            Dim iLoanTypeFromString As Integer = 0
            Dim lnContIndex As Integer = 0

            ' A new semaphore on every run means that a Release left over from an earlier import
            ' cannot let this worker past a WaitOne early.
            semLock = New Semaphore(0, 1)

            ' Ok here we go
            Dim AAListPrimary As New List(Of Boolean)
            ' AAListPrimary gets one entry per accepted area line with military code 1 (False) or
            ' 2 (True). AAListRows gets one entry per accepted area line, saying whether columns
            ' 17–38 hold anything. Together they allow at most one military area, and no military
            ' area alongside a line that carries data.
            Dim AAListRows As New List(Of Boolean)
            ' Both flags start True and are never set back, so once a line trips one, it stays
            ' tripped for the rest of the run.
            Dim bPrimaryOK As Boolean = True
            Dim bOneAAmax As Boolean = True
            ' loop line by line, 1st check/handle comdev, loan amount edit table
            ' then do 1-9-lines
            Do Until streamOfDataInFile.EndOfStream
                ' Checked before every line, so a cancel request stops the import within one line.
                ' The rollback undoes every insert, update and delete made so far, including the
                ' branch prefix delete.
                If worker.CancellationPending Then
                    sqlCETransaction.Rollback()
                    sqlCEConnection.Close()
                    If fsFileStream IsNot Nothing Then
                        fsFileStream.Close()
                    End If
                    If bDeleteFlag AndAlso System.IO.File.Exists(subFilePath) Then
                        System.IO.File.Delete(subFilePath)
                    End If
                    e.Cancel = True
                    Return False
                End If

                'determine value to report backgroundworker's progress and report progress
                CurrentPercent += 1
                PercentVal = CInt((CSng(CurrentPercent) / CSng(Reccount)) * 100)
                If PercentVal > LastPercent Then
                    LastPercent = PercentVal
                    If PercentVal <= 100 Then
                        worker.ReportProgress(PercentVal)
                    End If
                End If
                ' Read the a new map record to memory
                strMapRecord = streamOfDataInFile.ReadLine.PadRight(314, " "c)

                ' Figure out what record it is and if needed the loan type
                If IsNumeric(strMapRecord.Substring(0, 1)) Then
                    ' The line was padded to 314 characters, so every parse below can slice its
                    ' columns. The first character is the record type; a non-numeric one becomes
                    ' -1, which no Case handles, so that line is neither stored nor counted.
                    strLoanType = CInt(strMapRecord.Substring(0, 1))
                    If strLoanType = 9 Then
                        ' For a loan line, the loan type in columns 41–42 is kept separately; a
                        ' non-numeric value becomes -1 so that the line counts as not selected.
                        If IsNumeric(strMapRecord.Substring(41, 2)) Then
                            iLoanTypeFromString = CInt(strMapRecord.Substring(41, 2))
                        Else
                            iLoanTypeFromString = -1
                        End If
                    End If
                Else
                    strLoanType = -1
                End If

                ' Sorted again for every line because BinarySearch needs sorted input; this
                ' changes the caller's list in place.
                doImRecTypes.Sort()
                Select Case strLoanType
                    ' Record types 4 and 5 are never imported; they are only counted for the
                    ' status form.
                    Case 4 ' Count CSB record
                        ignoredCSBCt += 1
                    Case 5 ' Count CSF record
                        ignoredCSFCt += 1
                    Case 6 ' Community Development case
                        ' The community development line is stored only if code 12 is selected and
                        ' bCommDevOK was set by ImportPrereqs. AddCommDevLoan replaces the stored
                        ' record of that type, so a second such line in the file overwrites the
                        ' first.
                        comDevLoan = Import_ParseCommDevLoanLine(strMapRecord)
                        If doImRecTypes.BinarySearch(12) >= 0 Then
                            If frmImportStatus.bCommDevOK Then
                                AddCommDevLoan(comDevLoan, sqlCECommand)
                                dtAudit.Rows.Add("ADDED/UPDATED Community Development Record")
                                addedComDevCt += 1
                            Else
                                ignoredComDevCt += 1
                                dtAudit.Rows.Add("IGNORED Community Development Record")
                            End If
                        Else
                            ignoredComDevCt += 1
                            dtAudit.Rows.Add("IGNORED Community Development Record")
                        End If
                    Case 7 ' Consortiumthirdyparty case
                        ' Consortium/third-party lines follow the same rule, gated by code 13 and
                        ' bConsortiumTPOK, and are written through AddCommDevLoan under loanType
                        ' 11.
                        consortiumThirdPartyLoan = Import_ParseConsortiumLine(strMapRecord)
                        ' yes import
                        If doImRecTypes.BinarySearch(13) >= 0 Then
                            If frmImportStatus.bConsortiumTPOK Then
                                AddCommDevLoan(consortiumThirdPartyLoan, sqlCECommand)
                                dtAudit.Rows.Add("ADDED/UPDATED Consortium/Third Party Record")
                                addedLmfaConTPCt += 1
                            Else
                                ignoredLmfaConTPCt += 1
                                dtAudit.Rows.Add("IGNORED Consortium/Third Party Record")
                            End If
                            ' no don't import
                        Else
                            ignoredLmfaConTPCt += 1
                            dtAudit.Rows.Add("IGNORED Consortium/Third Party Record")
                        End If

                    Case 8 ' AA Parse Function
                        ' Call function that creates the CRA Asmt Area object from map record
                        aa = Import_ParseAsmtAreaLine(strMapRecord)
                        ' Assessment area lines need code 2 and bAsmtOk. The first accepted line
                        ' wipes all stored areas and geographies, so the file's areas replace the
                        ' existing set instead of merging with it.
                        If doImRecTypes.BinarySearch(2) >= 0 Then
                            ' yes import
                            If frmImportStatus.bAsmtOk Then
                                If bTimeToCleanAA = False Then
                                    RemoveAsmtArea(sqlCECommand)
                                    bTimeToCleanAA = True
                                End If
                                ' An assessment number is rejected when it is not numeric or not
                                ' above zero, e.g. "ABCD", or "0000", which the parser turns into
                                ' "0".
                                If Not IsNumeric(aa.AsmtNumber) Then
                                    bPrimaryOK = False
                                End If
                                If IsNumeric(aa.AsmtNumber) AndAlso Not (aa.AsmtNumber > 0) Then
                                    bPrimaryOK = False
                                End If
                                If Not bPrimaryOK Then
                                    sMsgDuplicate = "Import has encountered an assessment area with an assessment number that is not numeric or numeric between 1 and 9999." & Environment.NewLine & Environment.NewLine & _
                                        "Assessment area line:" & Environment.NewLine & _
                                        strMapRecord.Trim & Environment.NewLine & Environment.NewLine & _
                                        "Invalid attempted number:" & Environment.NewLine & _
                                        strMapRecord.Substring(17, 4) & Environment.NewLine & Environment.NewLine & _
                                        "Please correct your submission and try importing again." & Environment.NewLine & _
                                        "Import will now cancel."
                                    ' -3 tells the progress handler to show sMsgDuplicate, and the
                                    ' worker then waits on semLock. Only an OK answer rolls back
                                    ' and cancels; with any other answer the line goes on to be
                                    ' stored.
                                    worker.ReportProgress(-3)

                                    semLock.WaitOne()
                                    Select Case drDuplicate
                                        Case System.Windows.Forms.DialogResult.OK
                                            ' cancel the whole operation
                                            ' back rollback any deletes/updates/inserts
                                            sqlCETransaction.Rollback()
                                            sqlCEConnection.Close()
                                            If fsFileStream IsNot Nothing Then
                                                fsFileStream.Close()
                                            End If
                                            If bDeleteFlag AndAlso System.IO.File.Exists(subFilePath) Then
                                                System.IO.File.Delete(subFilePath)
                                            End If
                                            e.Cancel = True
                                            Return False
                                    End Select
                                End If
                                ' Column 16 is the military code: 1 adds False and 2 adds True to
                                ' AAListPrimary; any other value adds nothing.
                                If IsNumeric(strMapRecord.Substring(16, 1)) Then
                                    If CInt(strMapRecord.Substring(16, 1)) = 1 Then
                                        AAListPrimary.Add(False)
                                    ElseIf CInt(strMapRecord.Substring(16, 1)) = 2 Then
                                        AAListPrimary.Add(True)
                                    End If
                                End If
                                ' Columns 17–38 span the assessment number and every geography
                                ' field (IE code, MSA, state, county, census tract).
                                If strMapRecord.Substring(17, 22).Trim <> "" Then
                                    AAListRows.Add(True)
                                Else
                                    AAListRows.Add(False)
                                End If
                                ' Different first and last positions of True mean two military
                                ' lines. For example, codes 2, 1, 2 give [True, False, True]:
                                ' IndexOf is 0 and LastIndexOf is 2, so the check fails.
                                If AAListPrimary.IndexOf(True) <> AAListPrimary.LastIndexOf(True) Then
                                    bOneAAmax = False
                                End If
                                ' A military line together with any line that has data in columns
                                ' 17–38 also fails, whatever order the lines come in, because both
                                ' lists keep every earlier line.
                                If AAListPrimary.Contains(True) And AAListRows.Contains(True) Then
                                    bOneAAmax = False
                                End If
                                If Not bOneAAmax Then
                                    sMsgDuplicate = "An assessment area record with a military flag of ‘2’ has been " & _
                                                    "encountered with either geographic data present, mixed with " & _
                                                    "non-military assessment area records, or with more than one " & _
                                                    "valid military assessment row in the import file.  This is not " & _
                                                    "permitted for a valid submission according to the CRA file " & _
                                                    "specifications." & Environment.NewLine & Environment.NewLine & _
                                                    "Please correct your submission and try importing again." & Environment.NewLine & Environment.NewLine & _
                                                    "Import will now cancel."
                                    worker.ReportProgress(-3)

                                    semLock.WaitOne()
                                    Select Case drDuplicate
                                        Case System.Windows.Forms.DialogResult.OK
                                            ' cancel the whole operation
                                            ' back rollback any deletes/updates/inserts
                                            sqlCETransaction.Rollback()
                                            sqlCEConnection.Close()
                                            If fsFileStream IsNot Nothing Then
                                                fsFileStream.Close()
                                            End If
                                            If bDeleteFlag AndAlso System.IO.File.Exists(subFilePath) Then
                                                System.IO.File.Delete(subFilePath)
                                            End If
                                            e.Cancel = True
                                            Return False
                                    End Select
                                End If
                                ' AddAA rethrows on failure, which sends control to the Catch and
                                ' rolls back the import.
                                AddAA(aa, sqlCECommand)
                                dtAudit.Rows.Add("ADDED/UPDATED Assessment Area Number [" & aa.AsmtNumber & "]")
                                addedAaLineCt += 1
                            Else
                                ignoredAaLineCt += 1
                                dtAudit.Rows.Add("IGNORED Assessment Area Number [" & aa.AsmtNumber & "]")
                            End If
                        Else
                            ignoredAaLineCt += 1
                            dtAudit.Rows.Add("IGNORED Assessment Area Number [" & aa.AsmtNumber & "]")
                        End If

                    Case 9 ' Loan line case 
                        ' Loan type n counts as selected when code n + 2 is in doImRecTypes, so
                        ' type 1 needs code 3 and type 9 needs code 11. A loan type of -1 or 0 is
                        ' always treated as ignored.
                        loan = Import_ParseLoanLine(strMapRecord)
                        ' This should be dependent on whether or not we allow the user to pick which loans and of which types:
                        If iLoanTypeFromString > 0 And doImRecTypes.BinarySearch(iLoanTypeFromString + 2) >= 0 Then
                            ' Branch overwrite: the prefixed loans were already deleted, so every
                            ' selected loan is queued as new without any duplicate search.
                            If style = ImportStyle.Overwrite And branchImport Then
                                ' Prefix records already deleted and tallied. DON'T DUPLICATE LOAN NUMBER REQUIREMENT.
                                loansToAdd.Add(loan)
                                addBTN += 1
                                dtAudit.Rows.Add("ADDED App/Loan Number [" & loan.loanNumber.Trim() & "] OF TYPE " & CType(CInt(loan.loanType), classLoan.CRALoanType).ToString)
                                addedCount += 1
                            Else
                                ' crazy nested skinny logic here
                                ' Attempt to find the loan (returns the index if found, a negative number if not)
                                lnContIndex = lstDuplicates(iLoanTypeFromString - 1).BinarySearch(loan.loanNumber, StringComparer.InvariantCultureIgnoreCase)
                                ' lstDuplicates holds each type's known loan numbers, index 0 for
                                ' type 1; the search above gives a negative result when the number
                                ' is not there.
                                If lnContIndex < 0 Then
                                    loansToAdd.Add(loan)
                                    ' A negative search result is the complement of the insertion
                                    ' point, so Xor -1 recovers it: -3 gives 2, and inserting
                                    ' there keeps the list sorted. Adding the new number means a
                                    ' later line with the same number in this file is treated as a
                                    ' duplicate.
                                    addBTN += 1
                                    dtAudit.Rows.Add("ADDED App/Loan Number [" & loan.loanNumber.Trim() & "] of type " & CType(CInt(loan.loanType), classLoan.CRALoanType).ToString)
                                    ' Insert it so it is ready to be checked later (Note this only keeps the list accurate as a number value, not a list value)
                                    lstDuplicates(iLoanTypeFromString - 1).Insert(lnContIndex Xor (-1), loan.loanNumber)
                                    addedCount += 1
                                Else
                                    ' The number is already known, either stored in the submission
                                    ' or queued earlier from this file.
                                    Select Case dupeBehavior
                                        Case ImportDuplicateBehavior.DecideAll
                                            ' CheckLoanNumber decides where a duplicate goes: on
                                            ' False, to loansToAddOrPopUp, where AddUniqueToList
                                            ' keeps one copy per number and type; on True, to
                                            ' loansToReplace. The message shows the earlier copy
                                            ' from loansToAddOrPopUp or loansToAdd if one is
                                            ' pending, otherwise only the new loan.
                                            If Not sub2Add.CheckLoanNumber(loan.loanNumber, CInt(loan.loanType).ToString(), "") Then
                                                If (Not GetLoanFromList(loan.loanNumber, loan.loanType, loansToAddOrPopUp) Is Nothing) Then
                                                    sMsgDuplicate = "A duplicate Loan was encountered:" & Environment.NewLine & Environment.NewLine & "Duplicate:" & Environment.NewLine & _
                                                                    LoanString(loan) & Environment.NewLine & Environment.NewLine & "Existing: " & Environment.NewLine & _
                                                                     LoanString((GetLoanFromList(loan.loanNumber, loan.loanType, loansToAddOrPopUp))) & Environment.NewLine & Environment.NewLine & "Do you want to replace the existing Loan?"
                                                ElseIf (Not GetLoanFromList(loan.loanNumber, loan.loanType, loansToAdd) Is Nothing) Then
                                                    sMsgDuplicate = "A duplicate Loan was encountered:" & Environment.NewLine & Environment.NewLine & "Duplicate:" & Environment.NewLine & _
                                                                    LoanString(loan) & Environment.NewLine & Environment.NewLine & "Existing: " & Environment.NewLine & _
                                                                     LoanString((GetLoanFromList(loan.loanNumber, loan.loanType, loansToAdd))) & Environment.NewLine & Environment.NewLine & "Do you want to replace the existing Loan?"
                                                Else
                                                    sMsgDuplicate = "A duplicate Loan was encountered:" & Environment.NewLine & Environment.NewLine & "Duplicate:" & Environment.NewLine & _
                                                                    LoanString(loan) & Environment.NewLine & Environment.NewLine & "Do you want to replace the existing Loan with the Loan above?"
                                                End If

                                                ' -2 tells the progress handler to show
                                                ' sMsgDuplicate. WaitOne then blocks this worker
                                                ' until semLock is released, and drDuplicate holds
                                                ' the answer.
                                                worker.ReportProgress(-2)
                                                semLock.WaitOne()

                                                Select Case drDuplicate
                                                    Case System.Windows.Forms.DialogResult.Yes
                                                        ' then Replace there is always just 1 copy
                                                        AddUniqueToList(loan, loansToAddOrPopUp)
                                                        replaceBTN += 1
                                                        dtAudit.Rows.Add("REPLACED App/Loan Number [" & loan.loanNumber.Trim() & "] of type " & CType(CInt(loan.loanType), classLoan.CRALoanType).ToString)
                                                        addedCount += 1
                                                    Case System.Windows.Forms.DialogResult.No
                                                        ignoreBTN += 1
                                                        dtAudit.Rows.Add("IGNORED App/Loan Number [" & loan.loanNumber.Trim() & "] of type " & CType(CInt(loan.loanType), classLoan.CRALoanType).ToString)
                                                        ignoredCount += 1
                                                    ' Cancel takes the same cleanup as a cancelled
                                                    ' worker: roll back, close the database and file,
                                                    ' delete the file if this import created it, and set
                                                    ' e.Cancel.
                                                    Case System.Windows.Forms.DialogResult.Cancel
                                                        ' cancel the whole operation
                                                        ' back rollback any deletes/updates/inserts
                                                        sqlCETransaction.Rollback()
                                                        sqlCEConnection.Close()
                                                        If fsFileStream IsNot Nothing Then
                                                            fsFileStream.Close()
                                                        End If
                                                        If bDeleteFlag AndAlso System.IO.File.Exists(subFilePath) Then
                                                            System.IO.File.Delete(subFilePath)
                                                        End If
                                                        e.Cancel = True
                                                        Return False
                                                End Select
                                            Else
                                                ' On this path the existing copy shown comes from
                                                ' the submission itself, through GetLoan.
                                                sMsgDuplicate = "A duplicate Loan was encountered:" & Environment.NewLine & Environment.NewLine & "Duplicate:" & Environment.NewLine & _
                                                              LoanString(loan) & Environment.NewLine & Environment.NewLine & "Existing:" & Environment.NewLine & _
                                                               LoanString(CType(sub2Add.GetLoan(loan.loanNumber, CInt(loan.loanType)), classLoan)) & Environment.NewLine & Environment.NewLine & "Do you want to replace the existing Loan?"

                                                worker.ReportProgress(-2)
                                                semLock.WaitOne()

                                                Select Case drDuplicate
                                                    Case System.Windows.Forms.DialogResult.Yes
                                                        ' then Replace there is always just 1 copy
                                                        loansToReplace.Add(loan)
                                                        replaceBTN += 1
                                                        dtAudit.Rows.Add("REPLACED App/Loan Number [" & loan.loanNumber.Trim() & "] of type " & CType(CInt(loan.loanType), classLoan.CRALoanType).ToString)
                                                        addedCount += 1
                                                    Case System.Windows.Forms.DialogResult.No
                                                        ignoreBTN += 1
                                                        dtAudit.Rows.Add("IGNORED App/Loan Number [" & loan.loanNumber.Trim() & "] of type " & CType(CInt(loan.loanType), classLoan.CRALoanType).ToString)
                                                        ignoredCount += 1
                                                    Case System.Windows.Forms.DialogResult.Cancel
                                                        ' cancel the whole operation
                                                        ' back rollback any deletes/updates/inserts
                                                        sqlCETransaction.Rollback()
                                                        sqlCEConnection.Close()
                                                        If fsFileStream IsNot Nothing Then
                                                            fsFileStream.Close()
                                                        End If
                                                        If bDeleteFlag AndAlso System.IO.File.Exists(subFilePath) Then
                                                            System.IO.File.Delete(subFilePath)
                                                        End If
                                                        e.Cancel = True
                                                        Return False
                                                End Select
                                            End If
                                        ' IgnoreAll skips every duplicate, whether it is stored or
                                        ' came earlier in the file.
                                        Case ImportDuplicateBehavior.IgnoreAll
                                            ignoreBTN += 1
                                            dtAudit.Rows.Add("IGNORED App/Loan [" & loan.loanNumber.Trim() & "] of type " & CType(CInt(loan.loanType), classLoan.CRALoanType).ToString)
                                            ignoredCount += 1
                                        Case ImportDuplicateBehavior.ReplaceAll
                                            ' ReplaceAll sends duplicates to the same lists that
                                            ' DecideAll uses after a Yes, without asking.
                                            If Not sub2Add.CheckLoanNumber(loan.loanNumber, CInt(loan.loanType).ToString(), "") Then
                                                AddUniqueToList(loan, loansToAddOrPopUp)
                                                replaceBTN += 1
                                                dtAudit.Rows.Add("REPLACED App/Loan [" & loan.loanNumber.Trim() & "] of type " & CType(CInt(loan.loanType), classLoan.CRALoanType).ToString)
                                                addedCount += 1
                                            Else
                                                loansToReplace.Add(loan)
                                                replaceBTN += 1
                                                dtAudit.Rows.Add("REPLACED App/Loan [" & loan.loanNumber.Trim() & "] of type " & CType(CInt(loan.loanType), classLoan.CRALoanType).ToString)
                                                addedCount += 1
                                            End If
                                    End Select
                                End If 'end checking for existing loan list
                            End If ' end checking for prefix replace style and branch import
                        Else
                            ' Unselected or unreadable loan types are counted as ignored. The
                            ' audit shows the raw type text when it is not numeric, and the enum
                            ' name otherwise.
                            ignoreBTN += 1
                            If Not IsNumeric(loan.loanType) Then
                                dtAudit.Rows.Add("IGNORED App/Loan [" & loan.loanNumber.Trim() & "] of type " & loan.loanType.ToString)
                            Else
                                dtAudit.Rows.Add("IGNORED App/Loan [" & loan.loanNumber.Trim() & "] of type " & CType(CInt(loan.loanType), classLoan.CRALoanType).ToString)
                            End If
                            ignoredCount += 1
                            ' We don't want to import and  won't import these loan types, but they count.
                        End If
                End Select

                ' Batch this thing as soon as we get 500 to a list
                If loansToAdd.Count = 500 Then
                    If Import_AddLoanBatch(ts, loansToAdd, loanENTally, sqlCECommand) Then
                        loansToAdd.Clear()
                    Else
                        Throw New Exception
                    End If
                End If
                If loansToReplace.Count = 500 Then
                    If Import_ReplaceLoanBatch(ts, loansToReplace, sqlCECommand) Then
                        loansToReplace.Clear()
                    Else
                        Throw New Exception
                    End If
                End If

            Loop
            ' Clear out the list for anything that has not yet been batched
            If Import_AddLoanBatch(ts, loansToAdd, loanENTally, sqlCECommand) Then
                loansToAdd.Clear()
            Else
                Throw New Exception
            End If
            If Import_ReplaceLoanBatch(ts, loansToReplace, sqlCECommand) Then
                loansToReplace.Clear()
            Else
                Throw New Exception
            End If
            If Import_ReplaceLoanBatch(ts, loansToAddOrPopUp, sqlCECommand) Then
                loansToAddOrPopUp.Clear()
            Else
                Throw New Exception
            End If
            ' The transaction is committed only here. Everything before it, including prefix
            ' deletes and assessment area removal, is undone if any earlier step failed.
            sqlCETransaction.Commit()
            dtAudit.Rows.Add("*** END OF REPORT ***")
            ' clean up resources and return
            If fsFileStream IsNot Nothing Then
                fsFileStream.Close()
            End If
            If sqlCEConnection IsNot Nothing Then sqlCEConnection.Close()

        Catch ex As System.Exception
            ' Repeats the cancel cleanup, deleting the file only when bDeleteFlag shows this
            ' import created it, then logs the error and shows the generic message.
            bOutcome = False
            If sqlCETransaction IsNot Nothing Then sqlCETransaction.Rollback()
            If fsFileStream IsNot Nothing Then
                fsFileStream.Close()
            End If
            If sqlCEConnection IsNot Nothing Then sqlCEConnection.Close()
            If bDeleteFlag AndAlso System.IO.File.Exists(subFilePath) Then
                System.IO.File.Delete(subFilePath)
            End If
            classSubmission.LogError("Import_Records - " & ex.Message)
            MessageBox.Show(errMsg, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        ' The tallies reach the status form only after a successful commit. The application's
        ' current submission is then unloaded and loaded again so that it reflects the imported
        ' rows.
        frmImportStatus.microImported = addedCount
        frmImportStatus.microIgnored = ignoredCount
        frmImportStatus.CommDevImported = addedComDevCt
        frmImportStatus.CommDevIgnored = ignoredComDevCt
        frmImportStatus.TPConImported = addedLmfaConTPCt
        frmImportStatus.TPConIgnored = ignoredLmfaConTPCt
        frmImportStatus.AALineImported = addedAaLineCt
        frmImportStatus.AALineIgnored = ignoredAaLineCt
        frmImportStatus.CompoSmBusIgnored = ignoredCSBCt
        frmImportStatus.CompoSmFrmIgnored = ignoredCSFCt
        classDESApp.submission.UnloadSubmission()
        classDESApp.submission.Load(ts.RID & "-" & ts.agencyCode & "-" & ts.year)
        Return True
    End Function

    ''' <summary>
    ''' Reads the transmittal line, pads it to 318 characters and takes columns 314–317 as the
    ''' branch prefix. Only a prefix that still has four characters after trimming makes it a branch
    ''' file: "AB01" qualifies, "AB" does not. On a read error it logs, shows an error and returns
    ''' False.
    ''' </summary>
    Private Shared Function IsBranchFile(ByVal fileName As String) As Boolean
        Dim fsFileStream As System.IO.FileStream = Nothing
        Dim isBranch As Boolean = False
        ' Returns true if the transmittal line carries a branch prefix
        Try
            fsFileStream = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim TS As String = New System.IO.StreamReader(fsFileStream).ReadLine.PadRight(318, " "c).Substring(314, 4).Trim()
            m_sImpBranchPrefix = TS
            If m_sImpBranchPrefix.Length >= 4 Then
                isBranch = True
            Else
                isBranch = False
            End If
        Catch ex As Exception
            classSubmission.LogError("Import_IsBranchFile - " & ex.Message)
            MessageBox.Show("File Error!", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If fsFileStream IsNot Nothing Then
                fsFileStream.Close()
            End If
        End Try
        Return isBranch
    End Function

    ''' <summary>
    ''' Adds the single Audit column on the first call. On later calls it deletes every row and
    ''' accepts the changes, so each import starts with an empty log. It always returns True.
    ''' </summary>
    Private Shared Function ConstructAuditTable() As Boolean
        Dim index As Integer = 0

        ' Setup Audit datatable
        If dtAudit.Columns.Count <= 0 Then
            dtAudit.Columns.Add("Audit")
        Else
            For index = 0 To (dtAudit.Rows.Count - 1)
                dtAudit.Rows(dtAudit.Rows.Count - 1).Delete()
            Next
            dtAudit.AcceptChanges()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Binds dtAudit to the rptAuditTrail report, runs it, and prints the resulting document
    ''' through ActiveReports. It reports whatever the last import logged.
    ''' </summary>
    Public Shared Function PrintAuditTrail() As Boolean

        Dim printAT As New rptAuditTrail
        printAT.Document.Name = "CRA Import Audit Trail Report"
        printAT.DataSource = dtAudit
        printAT.DataMember = "Audit"
        printAT.txtAudit.Text = printAT.DataMember
        printAT.riDate.FormatString = "{RunDateTime}"
        printAT.riPage.FormatString = "Page : {PageNumber}"
        printAT.Document.Printer.PrinterName = ""
        printAT.Run()
        ' Print the report.
        GrapeCity.ActiveReports.PrintExtension.Print(printAT.Document, True, True, False)
        Return True
    End Function

    ''' <summary>
    ''' Deletes, in the caller's transaction, every loan whose number starts with the branch prefix;
    ''' prefix AB01 removes loan AB01-123. Returns the number of rows deleted, or -1 when the prefix
    ''' is empty or the delete failed. Failures are only logged, so the import goes on.
    ''' </summary>
    Private Shared Function RemovePrefixRecords(ByVal cmd As SqlServerCe.SqlCeCommand) As Integer
        Dim numDeleted As Integer = -1
        ' First we must remove everything with prefix (if any)
        Try
            If m_sImpBranchPrefix.Length >= 1 Then
                cmd.CommandText = "DELETE FROM Loan WHERE LoanNumber LIKE ?"
                cmd.Parameters.Clear()
                ' The % wildcard after the prefix makes LIKE a starts-with match.
                cmd.Parameters.AddWithValue("Prefix", m_sImpBranchPrefix & "%")
                numDeleted = cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            classSubmission.LogError("Import_RemovePrefixRecords - " & ex.Message)
        End Try
        Return numDeleted
    End Function

    ''' <summary>
    ''' Clears all assessment areas and then their geographies in the caller's transaction and
    ''' returns the total rows deleted. It returns -1 if the first delete throws. Errors are only
    ''' logged, not rethrown.
    ''' </summary>
    Private Shared Function RemoveAsmtArea(ByVal cmd As SqlServerCe.SqlCeCommand) As Integer
        Dim numDeleted As Integer = -1
        ' Remove all existing assessment areas and their geographies
        Try
            cmd.CommandText = "DELETE FROM AssessmentArea"
            numDeleted = cmd.ExecuteNonQuery()
            cmd.CommandText = "DELETE FROM AssessmentGeographies"
            numDeleted += cmd.ExecuteNonQuery()
        Catch ex As Exception
            classSubmission.LogError("Import_RemoveAsmtArea - " & ex.Message)
        End Try
        Return numDeleted
    End Function

    ' These are done for each row in original import file
    Private Shared Sub AddAA(ByVal AsmtRow As classAA, ByRef cmd As SqlServerCe.SqlCeCommand)
        ' Stores one assessment area line. A number not yet stored creates the area row and,
        ' unless the area is military, its first geography row. A number already stored only gets
        ' another geography row. Errors are logged and rethrown so the caller's transaction is
        ' rolled back.
        Dim bMilitary As Boolean
        If IsNumeric(AsmtRow.MilitaryCode) AndAlso CInt(AsmtRow.MilitaryCode) = 2 Then
            bMilitary = True
        End If
        Try
            cmd.CommandText = "Select count(*) From AssessmentArea where AsmtNumber = ?"
            cmd.Parameters.Clear()
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("AsmtNumber", AsmtRow.AsmtNumber))
            ' The new geography's Number is the area's current row count plus one: with two
            ' geographies stored for area 3, the new row gets Number 3.
            If CInt(cmd.ExecuteScalar()) > 0 Then
                cmd.CommandText = "Select count(*) From AssessmentGeographies Where AsmtNumber = ?"
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("AANumber", AsmtRow.AsmtNumber))
                Dim numDiffArea As Integer = CInt(cmd.ExecuteScalar())
                ' Number is a count not a key
                numDiffArea += 1
                cmd.CommandText = "Insert into AssessmentGeographies values (?,?,?,?,?,?,?,?)"
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("AANumber", AsmtRow.AsmtNumber))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("Number", numDiffArea))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("IECode", AsmtRow.IECode))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("State", AsmtRow.StateCode))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("County", AsmtRow.CountyCode))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("Census", AsmtRow.CensusCode))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("MSA", AsmtRow.MSACode))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("ValidityEditCodes", AsmtRow.ValidityEditCodes))
                cmd.ExecuteNonQuery()
            Else
                ' The second column is the literal 3 written in the SQL, so only five parameters
                ' follow for the six columns.
                cmd.CommandText = "Insert into AssessmentArea values (?,3,?,?,?,?)"
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("AANumber", AsmtRow.AsmtNumber))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("Description", AsmtRow.Description))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("MilitaryCode", AsmtRow.MilitaryCode))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("DisplayNames", AsmtRow.DisplayNames))
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("ValidityEditCodes", AsmtRow.ValidityEditCodes))
                cmd.ExecuteNonQuery()
                ' A military area (code 2) is stored without any geography row.
                If Not bMilitary Then
                    ' Number is a count not a key
                    Dim numDiffArea As Integer = 1
                    cmd.CommandText = "Insert into AssessmentGeographies values (?,?,?,?,?,?,?,?)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("AANumber", AsmtRow.AsmtNumber))
                    cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("Number", numDiffArea))
                    cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("IECode", AsmtRow.IECode))
                    cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("State", AsmtRow.StateCode))
                    cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("County", AsmtRow.CountyCode))
                    cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("Census", AsmtRow.CensusCode))
                    cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("MSA", AsmtRow.MSACode))
                    cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("ValidityEditCodes", AsmtRow.ValidityEditCodes))
                    cmd.ExecuteNonQuery()
                End If
            End If
        Catch ex As Exception
            classSubmission.LogError(" AddAA Failed - " & ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes a community development (type 10) or consortium/third-party (type 11) record. It
    ''' deletes the stored row of that type and inserts the new one, so at most one row per type
    ''' remains. Both statements run in the caller's transaction; errors are logged with the date
    ''' and rethrown.
    ''' </summary>
    Private Shared Sub AddCommDevLoan(ByVal loan As classLoan, ByVal cmd As SqlServerCe.SqlCeCommand)
        Try
            cmd.Parameters.Clear()
            cmd.CommandText = "delete from CommDevLoan where LoanType = ?"
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("loanType", loan.loanType))
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            cmd.CommandText = "insert into commdevloan values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("loanType", loan.loanType))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("instTotal", loan.InstTotal))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("instTotalAmt", loan.InstTotalAmt))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("affTotal", loan.AffTotal))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("affTotalAmt", loan.AffTotalAmt))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("instOrig", loan.InstOrig))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("instOrigAmt", loan.InstOrigAmt))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("instPurch", loan.InstPurch))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("instPurchAmt", loan.InstPurchAmt))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("affOrig", loan.AffOrig))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("affOrigAmt", loan.AffOrigAmt))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("affPurch", loan.AffPurch))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("affPurchAmt", loan.AffPurchAmt))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("sEdit", loan.syntaxEdits))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("qEdit", loan.qualityEdits))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("vEdit", loan.validityEdits))
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("status", CType(loan.status, Integer).ToString))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            classSubmission.LogError(Date.Now.ToShortDateString & " AddCommDevLoan Failed - " & ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Checks the transmittal line and returns every problem found; an empty list means the line
    ''' passed. If the file cannot be read, the error is logged and shown, and the empty list is
    ''' returned.
    ''' </summary>
    Private Shared Function TSCheck(ByVal fileName As String) As List(Of FileCheck)
        ' List used to return all File Check errors
        Dim lstReturn As New List(Of FileCheck)
        Dim fsFileStream As System.IO.FileStream = Nothing
        Dim recType As String = ""
        Dim year As String = ""
        Dim RID As String = ""
        ' Allows for dash or non-dash (non-delimited) input validation
        Dim ridPattern As Regex = New Regex("[0-9]{10}|[0-9]{2}-[0-9]{7}")

        ' Returns list of errors if file is not a supported (CRA) file
        Try
            fsFileStream = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim TS As String = New System.IO.StreamReader(fsFileStream).ReadLine.PadRight(314, " "c)
            recType = TS.Substring(0, 1).Trim()
            year = TS.Substring(25, 4).Trim()
            RID = TS.Substring(1, 10).Trim()
            ' Handle all possible file error cases
            If Not (InStr(classDESApp.validYears, year, CompareMethod.Binary) > 0 And year.Length = 4) Then
                lstReturn.Add(FileCheck.InvalidYr)
            End If
            ' The transmittal line must start with record type 3.
            If Not recType = "3" Then
                lstReturn.Add(FileCheck.InvalidRecTp)
            End If
            ' The pattern is not anchored, so it only needs ten digits, or two digits, a dash and
            ' seven digits, somewhere in the trimmed ten-character field; 12-3456789 matches the
            ' dashed form.
            If Not ridPattern.IsMatch(RID) Then
                lstReturn.Add(FileCheck.InvalidRID)
            End If

        Catch ex As Exception
            classSubmission.LogError("Import_IsBranchFile - " & ex.Message)
            MessageBox.Show("File Error!", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If fsFileStream IsNot Nothing Then
                fsFileStream.Close()
            End If
        End Try
        Return lstReturn
    End Function

    ''' <summary>
    ''' Scans the whole list and returns the last loan with the same number and type, or Nothing if
    ''' there is none. Both keys must match, so one number under two loan types counts as two
    ''' different loans.
    ''' </summary>
    Private Shared Function GetLoanFromList(ByVal LoanNumber As String, ByVal LoanType As String, ByVal Loans As List(Of classLoan)) As classLoan
        Dim retLoan As classLoan = Nothing
        For Each tryLn As classLoan In Loans
            If tryLn.loanNumber = LoanNumber And tryLn.loanType = LoanType Then
                retLoan = tryLn
            End If
        Next
        Return retLoan
    End Function

    ''' <summary>
    ''' Keeps at most one loan per number and type: an existing match is removed and the new loan
    ''' appended, so the latest copy from the file wins. The list is changed in place and also
    ''' returned.
    ''' </summary>
    Private Shared Function AddUniqueToList(ByVal loan As classLoan, ByVal loans As List(Of classLoan)) As List(Of classLoan)
        Dim thingyWithMagicHats As classLoan = Nothing

        thingyWithMagicHats = GetLoanFromList(loan.loanNumber, loan.loanType, loans)
        If thingyWithMagicHats Is Nothing Then
            loans.Add(loan)
        Else
            loans.Remove(thingyWithMagicHats)
            loans.Add(loan)
        End If

        Return loans
    End Function

    ''' <summary>
    ''' Builds ten slots so that slot n belongs to loan type n; slot 0 stays 0. Each slot holds the
    ''' highest stored entry number for its type. MAX over no rows returns DBNull, which becomes 0,
    ''' so the first inserted loan of a new type gets entry number 1.
    ''' </summary>
    Private Shared Function TallyLoanEntryNumber(ByVal cmd As SqlServerCe.SqlCeCommand) As List(Of Integer)
        Dim lnEN As New List(Of Integer)
        Dim index As Integer = 0

        'create all the empty entry number tallies
        index = 0
        For index = 0 To 9
            lnEN.Add(0)
        Next

        index = 1
        Do While index <= 9
            cmd.CommandText = "SELECT MAX(lnEntryNumber) FROM Loan WHERE typecode = ?"
            cmd.Parameters.Clear()
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("TypeCode", index))
            Dim strEN = cmd.ExecuteScalar
            If strEN Is System.DBNull.Value Then
                lnEN.Item(index) = 0
            Else
                lnEN.Item(index) = CType(strEN, Integer)
            End If
            index += 1
        Loop
        Return lnEN
    End Function

    ''' <summary>
    ''' Counts lines by reading to the end with its own reader; the total includes the transmittal
    ''' line. Errors are logged, shown and rethrown.
    ''' </summary>
    Private Shared Function RecLength(ByVal strFilePath As String) As Integer
        Dim reader As System.IO.StreamReader
        Dim recCount As Integer = 0
        Try
            reader = New System.IO.StreamReader(strFilePath)
            Do Until IsNothing(reader.ReadLine)
                recCount += 1
            Loop
            reader.Close()
        Catch ex As Exception
            classSubmission.LogError("RecLength - " & ex.Message)
            MessageBox.Show("FileLength-Count Error", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw
        End Try
        Return recCount
    End Function

End Class
