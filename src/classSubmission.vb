' Reads and writes a submission's transmittal record and its loan records in SQL Server Compact
' .sdf files, and runs edit checks that attach codes such as "V110 " or "V902, " to them. Load
' fills the transmittal from a named file, EditTS checks its fields in memory and sets its status,
' and SaveTransmittalToDB replaces the stored row in a file named from RID, agency code and year.
' The loan methods build a new connection to MyBase.Filename on each call. LoanEdit copies a loan
' into the TempLoan or TempCommDevLoan scratch table, appends codes there through SQL updates,
' resource script statements and CheckCensusData, then reads them back to set the loan's status.
' GetEdits and GetCommDevLoanEdits read that scratch row afterwards, so they depend on LoanEdit
' having run first.
Imports System.Data.SqlServerCe
Imports COMMON
Imports System.Text.RegularExpressions
Imports System.Text
Imports System.IO

''' <summary>
''' SQL Server Compact version of COMMON.classSubmission; it works on inherited state: Filename and
''' CensusFilename for file paths, Transmittal and _Transmittal for the header record, and sortOrder
''' for loan lists.
''' </summary>
Public Class classSubmission
    Inherits COMMON.classSubmission

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Reads the first Transmittal row of data\&lt;fileName&gt;.sdf into a new classTransmittal and
    ''' stores it in _Transmittal only if its year is in classDESApp.validYears. As a Sub it reports
    ''' nothing to the caller: any failure, including an empty table or a year outside the list, is
    ''' only logged, and _Transmittal keeps whatever it held before.
    ''' </summary>
    Public Overrides Sub Load(ByVal fileName As String)
        Dim TS As New COMMON.classTransmittal
        ' The path is relative, so it resolves against the process's current directory; ".sdf" is
        ' appended here, so callers pass the name without an extension, matching the name
        ' SaveTransmittalToDB builds.
        Dim cn As New SqlCeConnection("Data Source=data\" & fileName & ".sdf;Max Database Size = 4000;")
        Dim cmd As SqlCeCommand
        Dim rdr As SqlCeDataReader


        Try
            'Open the TS sdf file
            cn.Open()
            cmd = cn.CreateCommand
            ' Columns are fetched by name below, so the table's column order does not matter for
            ' this read.
            cmd.CommandText = "select * from Transmittal"
            rdr = cmd.ExecuteReader
            ' Only the first row is used; if the table is empty, the field reads that follow throw
            ' and the Catch logs the failure.
            rdr.Read()
            'Create new TS
            TS.agencyCode = rdr!AgcyCode
            ' Database column names differ from the property names (RespName to institutionName,
            ' RespID to RID, ActvYear to year, PostalCode to zipCode), so a renamed column must be
            ' changed on both sides.
            TS.city = rdr!City
            TS.contactEmail = rdr!ContactEmail
            TS.contactFax = rdr!FaxNumber
            TS.contactName = rdr!ContactName
            TS.contactPhone = rdr!ContactPhone
            TS.institutionName = rdr!RespName
            TS.RID = rdr!RespID
            TS.state = rdr!State
            TS.streetAddress = rdr!RespStreet
            TS.taxID = rdr!TaxID
            TS.year = rdr!ActvYear
            TS.zipCode = rdr!PostalCode
            ' The stored status is the enum's integer value, which SaveTransmittalToDB writes as
            ' CInt(status).ToString; CType turns it back into TSStatus.
            TS.status = CType(rdr!Status, classTransmittal.TSStatus)
            rdr.Close()
            ' The reader and connection are closed before the year check, so the Throw below
            ' leaves nothing open; the Finally covers failures that happen earlier.
            cn.Close()
            'Check that activity year for TS is equal to this version of CRA Tool 
            If classDESApp.validYears.Contains(TS.year) Then
                Me._Transmittal = TS
            Else
                ' This exception goes straight to the Catch below, which logs it; the out-of-range
                ' transmittal is dropped and not stored.
                Throw New Exception("Invalid activity year. (" & TS.year & ")")
            End If
        Catch ex As Exception
            LogError(Date.Now.ToShortDateString & " Load Failed - " & ex.Message)
        Finally
            ' On success the connection is already closed, so this Close runs only when an
            ' exception was raised while it was open.
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Runs the transmittal edits on TS in memory. It clears all four edit strings, then appends a
    ''' code and a trailing space for each failed rule: S007 to syntaxEdits, V-codes to
    ''' validityEdits, and L9050 to localEdits when phone and fax are equal. No rule here adds to
    ''' qualityEdits. Status becomes Complete when syntax, validity and local strings are all empty,
    ''' otherwise HasEdits. Example: a phone of "123-4567" fails phonePattern, so validityEdits is
    ''' "V110 " and status is HasEdits. It returns False only when a check throws.
    ''' </summary>
    Public Overrides Function EditTS(ByVal TS As COMMON.classTransmittal) As Boolean
        ' The base check runs first and its Boolean result is discarded; any edit text it leaves
        ' on TS is wiped by the clearing step below.
        MyBase.EditTS(TS)
        ' Declare variables.
        Dim TaxID, phonePattern, emailPattern, validStates As String
        ' Placeholder Tax ID that is not accepted
        TaxID = "00-0000000"
        ' Validates the proper format of an E-mail address.
        emailPattern = "^\S+@\S+\.\S+$"
        ' Validates the proper format of a phone number XXX-XXX-XXXX.
        phonePattern = "^\d{3}-\d{3}-\d{4}$"
        ' Used by V150: the text after the last '.' of the e-mail is taken as the top-level domain
        ' and must be at least two characters long.
        Dim periodIndex As Integer
        Dim topLevelDomain As String

        ' A field that is Nothing where .Length, .Contains or Regex.IsMatch is applied makes a
        ' check throw; the Catch then logs the error and returns False before any status is set.
        Try
            'Clear the edits from any earlier check
            TS.validityEdits = ""
            TS.syntaxEdits = ""
            TS.qualityEdits = ""
            TS.localEdits = ""

            ''''        SYNTAX EDITS           ''''
            ' S007
            If TS.year.Length <> 4 Or Not classDESApp.validYears.Contains(TS.year) Then
                ' VB's Or evaluates both sides, and the code is appended once even when both the
                ' length test and the list test fail.
                TS.syntaxEdits &= "S007 "
            End If

            ''''        VALIDITY EDITS           ''''
            ' V100
            If TS.institutionName = "" Or _
                TS.streetAddress = "" Or _
                TS.city = "" Or _
                TS.state = "" Or _
                TS.zipCode = "" _
                Then TS.validityEdits &= "V100 "

            ' V105
            If TS.contactName = "" Then TS.validityEdits &= "V105 "

            ' V110
            If Not Regex.IsMatch(TS.contactPhone, phonePattern) Then TS.validityEdits &= "V110 "

            ' V115
            If TS.taxID = TaxID Or Not Regex.IsMatch(TS.taxID, "^\d{2}-\d{7}$") Then
                ' Passes only two digits, a hyphen and seven digits that are not the rejected
                ' value; "12-3456789" passes, while "123456789" and "12-345678" both get V115.
                TS.validityEdits &= "V115 "
            End If

            ' V120
            If Not Regex.IsMatch(TS.contactFax, phonePattern) Then TS.validityEdits &= "V120 "

            ' V130
            If TS.RID = "" Or TS.RID.Length <> 10 Then TS.validityEdits &= "V130 "

            ' V135
            If Not (TS.agencyCode = "1" Or TS.agencyCode = "2" Or TS.agencyCode = "3") Then TS.validityEdits &= "V135 "

            ' V140
            validStates = Nothing
            ' The state must be two characters that occur in this space-separated list; the test
            ' is a case-sensitive substring search, so "ny" gets V140 while "NY" passes.
            validStates = "AL AK AR AZ CA CO CT DE DC FL GA HI ID IL IN IA KS KY LA ME MD MA MI MN MS MO MT NE NV NH NJ NM NY NC ND OH OK OR PA RI SC SD TN TX UT VT VA WA WV WI WY AS GU MP PW PR VI"
            If TS.state.Length <> 2 Or Not validStates.Contains(TS.state) Then
                TS.validityEdits &= "V140 "
            End If

            ' V145
            If Not Regex.IsMatch(TS.zipCode, "^\d{5}\-\d{4}$|^\d{5}$") Then
                ' Accepts five digits or five digits, a hyphen and four digits; "12345" and
                ' "12345-6789" pass, "123456789" and "1234" get V145.
                TS.validityEdits &= "V145 "
            End If

            ''''        LOCAL EDITS           ''''
            ' L9050 
            If TS.contactPhone = TS.contactFax Then TS.localEdits &= "L9050 "

            ' V150
            periodIndex = TS.contactEmail.LastIndexOf(".")

            ' LastIndexOf returns -1 when there is no period, which selects the fallback below.
            If periodIndex > -1 Then
                topLevelDomain = TS.contactEmail.Substring(periodIndex + 1, TS.contactEmail.Length - periodIndex - 1)
            Else
                topLevelDomain = "x"
            End If

            If TS.contactEmail.Contains(".@") Or _
                TS.contactEmail.Contains("@.") Or _
                TS.contactEmail.Contains("..") Or _
                (Not Regex.IsMatch(TS.contactEmail, emailPattern) OrElse _
                topLevelDomain.Length < 2 OrElse _
                TS.contactEmail.IndexOf("@") <> TS.contactEmail.LastIndexOf("@")) _
            Then
                TS.validityEdits &= "V150 "
            End If

            'Make sure that all of the global edit variables equal the newly generated ones
            TS.validityEdits = TS.validityEdits
            TS.localEdits = TS.localEdits
            TS.qualityEdits = TS.qualityEdits
            TS.syntaxEdits = TS.syntaxEdits
        Catch ex As Exception
            LogError("Error in Transmittal Edit Check" & ex.Message)
            ' Returning here skips the status block, so TS.status keeps its earlier value while
            ' the edit strings hold whatever was appended before the exception.
            Return False
        End Try

        'Set submission status
        If (TS.validityEdits & TS.syntaxEdits & TS.localEdits) = "" Then
            TS.status = classTransmittal.TSStatus.Complete
        Else
            TS.status = classTransmittal.TSStatus.HasEdits
        End If

        Return True

    End Function

    ''' <summary>
    ''' Writes MyBase.Transmittal into data\&lt;RID&gt;-&lt;agencyCode&gt;-&lt;year&gt;.sdf. Inside
    ''' one transaction it deletes every Transmittal row and inserts this record, so after a commit
    ''' the table holds exactly one row. On failure it rolls back, logs and rethrows, so callers see
    ''' an exception rather than False. The connection string opens an existing file; the file and
    ''' its table must already be there.
    ''' </summary>
    Protected Overrides Function SaveTransmittalToDB() As Boolean
        Dim sdfName As String
        Dim cn As SqlCeConnection = Nothing
        Dim tran As SqlCeTransaction = Nothing
        Dim cmd As SqlCeCommand

        'Set the file name to be institution ID concatenated with .sdf in the data folder
        sdfName = MyBase.Transmittal.RID() & "-" & MyBase.Transmittal.agencyCode & "-" & MyBase.Transmittal.year & ".sdf"

        Try
            'Open the connection
            cn = New SqlCeConnection("Data Source=data\" & sdfName & " ;Max Database Size = 4000;")
            cn.Open()
            'Start a transaction
            tran = cn.BeginTransaction
            cmd = cn.CreateCommand()
            cmd.Transaction = tran
            'Delete existing transmittal and insert a new one
            cmd.CommandText = "delete from transmittal"
            cmd.ExecuteNonQuery()
            ' The ? placeholders are filled in the order the parameters are added, and the insert
            ' gives no column list, so the order below must follow the Transmittal table's column
            ' order; the parameter names are labels only.
            cmd.CommandText = "insert into transmittal values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.Parameters.AddWithValue("agencyCode", MyBase.Transmittal.agencyCode)
            cmd.Parameters.AddWithValue("RID", MyBase.Transmittal.RID)
            cmd.Parameters.AddWithValue("year", MyBase.Transmittal.year)
            cmd.Parameters.AddWithValue("taxID", MyBase.Transmittal.taxID)
            cmd.Parameters.AddWithValue("InstName", MyBase.Transmittal.institutionName)
            cmd.Parameters.AddWithValue("InstAddress", MyBase.Transmittal.streetAddress)
            cmd.Parameters.AddWithValue("city", MyBase.Transmittal.city)
            cmd.Parameters.AddWithValue("state", MyBase.Transmittal.state)
            cmd.Parameters.AddWithValue("zipCode", MyBase.Transmittal.zipCode)
            cmd.Parameters.AddWithValue("contactName", MyBase.Transmittal.contactName)
            cmd.Parameters.AddWithValue("contactPhone", MyBase.Transmittal.contactPhone)
            cmd.Parameters.AddWithValue("contactFax", MyBase.Transmittal.contactFax)
            cmd.Parameters.AddWithValue("contactEmail", MyBase.Transmittal.contactEmail)
            cmd.Parameters.AddWithValue("sEdits", MyBase.Transmittal.syntaxEdits)
            cmd.Parameters.AddWithValue("qEdits", MyBase.Transmittal.qualityEdits)
            cmd.Parameters.AddWithValue("vEdits", MyBase.Transmittal.validityEdits)
            ' The status is stored as the enum's integer value in text form, the format Load casts
            ' back with CType.
            cmd.Parameters.AddWithValue("status", CInt(MyBase.Transmittal.status).ToString())
            cmd.ExecuteNonQuery()
            tran.Commit()
        Catch ex As Exception
            If tran IsNot Nothing Then
                ' If Open or BeginTransaction failed, tran is still Nothing, so only the log and
                ' the rethrow happen.
                tran.Rollback()
            End If
            LogError(Date.Now.ToShortDateString & " SaveTransmittalToDB Failed - " & ex.Message)
            ' Throw rethrows the same exception, and the Finally still closes the connection;
            ' Return True is reached only after a successful commit.
            Throw
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try

        Return True

    End Function

#Region "Comm Dev Loan"
    ''' <summary>
    ''' Inserts one CommDevLoan row from the loan's counts, amounts, edit strings and status into
    ''' MyBase.Filename, which is used as given without the data\ prefix that Load adds. The insert
    ''' has no column list, so the parameter order below must follow the table's column order.
    ''' Returns True after the insert and False after logging any exception; the ByRef loan is not
    ''' changed.
    ''' </summary>
    Public Overrides Function NewCommDevLoan(ByRef loan As COMMON.classLoan) As Boolean
        Dim cmd As SqlCeCommand
        Dim cmdString As String
        Dim loanTemp As classLoan
        loanTemp = loan
        Dim strConnect As String = "Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;"
        Dim cn As New SqlCeConnection(strConnect)

        Try
            cmd = cn.CreateCommand()
            cmdString = "insert into commdevloan values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.CommandText = cmdString
            cmd.Parameters.Add(New SqlCeParameter("loanType", loanTemp.loanType))
            cmd.Parameters.Add(New SqlCeParameter("instTotal", loanTemp.InstTotal))
            cmd.Parameters.Add(New SqlCeParameter("instTotalAmt", loanTemp.InstTotalAmt))
            cmd.Parameters.Add(New SqlCeParameter("affTotal", loanTemp.AffTotal))
            cmd.Parameters.Add(New SqlCeParameter("affTotalAmt", loanTemp.AffTotalAmt))
            cmd.Parameters.Add(New SqlCeParameter("instOrig", loanTemp.InstOrig))
            cmd.Parameters.Add(New SqlCeParameter("instOrigAmt", loanTemp.InstOrigAmt))
            cmd.Parameters.Add(New SqlCeParameter("instPurch", loanTemp.InstPurch))
            cmd.Parameters.Add(New SqlCeParameter("instPurchAmt", loanTemp.InstPurchAmt))
            cmd.Parameters.Add(New SqlCeParameter("affOrig", loanTemp.AffOrig))
            cmd.Parameters.Add(New SqlCeParameter("affOrigAmt", loanTemp.AffOrigAmt))
            cmd.Parameters.Add(New SqlCeParameter("affPurch", loanTemp.AffPurch))
            cmd.Parameters.Add(New SqlCeParameter("affPurchAmt", loanTemp.AffPurchAmt))
            cmd.Parameters.Add(New SqlCeParameter("sEdit", loanTemp.syntaxEdits))
            cmd.Parameters.Add(New SqlCeParameter("qEdit", loanTemp.qualityEdits))
            cmd.Parameters.Add(New SqlCeParameter("vEdit", loanTemp.validityEdits))
            cmd.Parameters.Add(New SqlCeParameter("status", CInt(loanTemp.status).ToString()))

            ' The connection opens only after the command is fully built, and the Finally closes
            ' it on every path, including the Return inside Try.
            cn.Open()
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            LogError(Date.Now.ToShortDateString & " NewCommDevLoan Failed - " & ex.Message)
            Return False
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the CommDevLoan row whose LoanType equals type, or Nothing when none exists or any
    ''' step fails, so callers cannot tell a missing row from an error. It counts matching rows
    ''' first and only then selects the full row. Text columns go through ToString, so a database
    ''' null arrives as ""; the status goes through CInt, so an empty status throws and the result
    ''' is Nothing.
    ''' </summary>
    Public Overrides Function GetCommDevLoan(ByRef type As String) As COMMON.classLoan
        Dim cmd As New SqlCeCommand
        Dim loan As New classLoan
        Dim rdr As SqlCeDataReader
        Dim strCnn As String = "Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;"
        Dim cn As New SqlCeConnection(strCnn)

        Try
            cmd.Connection = cn
            'Check that this loan type exists
            cmd.CommandText = "Select Count(*) from CommDevLoan where LoanType = ?"
            cmd.Parameters.AddWithValue("LoanType", type)
            cn.Open()
            ' The same command object is reused for the second query, so its parameter list is
            ' cleared and refilled to keep exactly one positional value.
            If CInt(cmd.ExecuteScalar) > 0 Then
                'Loan exists
                cmd.Parameters.Clear()
                cmd.CommandText = "select LoanType, Status, LoanCnt, LoanAmt, AffLoanCnt, AffLoanAmt, OrigCnt, OrigAmt, PurcCnt, PurcAmt, AffOrigCnt, AffOrigAmt, AffPurcCnt, AffPurcAmt, SyntaxEditCodes, ValidityEditCodes, QualityEditCodes from CommDevLoan where LoanType = ?"
                cmd.Parameters.AddWithValue("LoanType", type)
                rdr = cmd.ExecuteReader
                ' If several rows share the loan type, only the first one returned is read.
                rdr.Read()
                'get data
                loan.loanType = rdr!LoanType.ToString()
                ' CInt of the status text turns a stored integer code such as "2" back into the
                ' status; non-numeric text throws and sends control to the Catch.
                loan.status = CInt(rdr!Status.ToString())
                loan.InstTotal = rdr!LoanCnt.ToString()
                loan.InstTotalAmt = rdr!LoanAmt.ToString()
                loan.AffTotal = rdr!AffLoanCnt.ToString()
                loan.AffTotalAmt = rdr!AffLoanAmt.ToString()
                loan.InstOrig = rdr!OrigCnt.ToString()
                loan.InstOrigAmt = rdr!OrigAmt.ToString()
                loan.InstPurch = rdr!PurcCnt.ToString()
                loan.InstPurchAmt = rdr!PurcAmt.ToString()
                loan.AffOrig = rdr!AffOrigCnt.ToString()
                loan.AffOrigAmt = rdr!AffOrigAmt.ToString()
                loan.AffPurch = rdr!AffPurcCnt.ToString()
                loan.AffPurchAmt = rdr!AffPurcAmt.ToString()
                loan.syntaxEdits = rdr!SyntaxEditCodes.ToString()
                loan.validityEdits = rdr!ValidityEditCodes.ToString()
                loan.qualityEdits = rdr!QualityEditCodes.ToString()
                rdr.Close()

            Else
                'Loan doesn't exist, return blank
                Return Nothing
            End If
        Catch ex As Exception
            ' Any failure, including an open or read error, is logged and reported as Nothing, the
            ' same result as a loan type that is not present.
            LogError(" GetCommDevLoan failed - " & ex.Message)
            Return Nothing
        Finally
            cn.Close()
        End Try

        Return loan

    End Function

    ''' <summary>
    ''' Overwrites the counts, amounts, edit strings and status of the CommDevLoan row or rows whose
    ''' LoanType equals the loan's type. The number of affected rows is not examined, so it returns
    ''' True even when no row matched; it returns False only after logging an exception.
    ''' </summary>
    Public Overrides Function UpdateCommDevLoan(ByRef loan As COMMON.classLoan) As Boolean
        Dim cmd As SqlCeCommand
        Dim cmdString As String
        Dim loanTemp As classLoan = loan
        Dim strConnect As String = "Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;"

        Dim cn As New SqlCeConnection(strConnect)

        Try
            cmd = cn.CreateCommand()
            cmdString = "update commdevloan set LoanCnt = ?, LoanAmt = ?, AffLoanCnt = ?, AffLoanAmt = ?, OrigCnt = ?, OrigAmt = ?, PurcCnt = ?, PurcAmt = ?, AffOrigCnt = ?, AffOrigAmt = ?, AffPurcCnt = ?, AffPurcAmt = ?, SyntaxEditCodes = ?, ValidityEditCodes = ?, QualityEditCodes = ?, Status = ? where LoanType = ?"

            cmd.CommandText = cmdString
            ' The parameters fill the placeholders in order: the twelve counts and amounts, then
            ' syntax, validity and quality edits to match the SET list's SyntaxEditCodes,
            ' ValidityEditCodes, QualityEditCodes order, then status, and finally the loan type
            ' for the WHERE clause.
            cmd.Parameters.Add(New SqlCeParameter("instTotal", loanTemp.InstTotal))
            cmd.Parameters.Add(New SqlCeParameter("instTotalAmt", loanTemp.InstTotalAmt))
            cmd.Parameters.Add(New SqlCeParameter("affTotal", loanTemp.AffTotal))
            cmd.Parameters.Add(New SqlCeParameter("affTotalAmt", loanTemp.AffTotalAmt))
            cmd.Parameters.Add(New SqlCeParameter("instOrig", loanTemp.InstOrig))
            cmd.Parameters.Add(New SqlCeParameter("instOrigAmt", loanTemp.InstOrigAmt))
            cmd.Parameters.Add(New SqlCeParameter("instPurch", loanTemp.InstPurch))
            cmd.Parameters.Add(New SqlCeParameter("instPurchAmt", loanTemp.InstPurchAmt))
            cmd.Parameters.Add(New SqlCeParameter("affOrig", loanTemp.AffOrig))
            cmd.Parameters.Add(New SqlCeParameter("affOrigAmt", loanTemp.AffOrigAmt))
            cmd.Parameters.Add(New SqlCeParameter("affPurch", loanTemp.AffPurch))
            cmd.Parameters.Add(New SqlCeParameter("affPurchAmt", loanTemp.AffPurchAmt))
            cmd.Parameters.Add(New SqlCeParameter("sEdit", loanTemp.syntaxEdits))
            cmd.Parameters.Add(New SqlCeParameter("vEdit", loanTemp.validityEdits))
            cmd.Parameters.Add(New SqlCeParameter("qEdit", loanTemp.qualityEdits))
            cmd.Parameters.Add(New SqlCeParameter("status", CInt(loanTemp.status).ToString()))
            cmd.Parameters.Add(New SqlCeParameter("loanType", loanTemp.loanType))

            cn.Open()
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            LogError(" UpdateCommDevLoan failed - " & ex.Message)
            Return False
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Deletes every CommDevLoan row with the given type; it returns True even when nothing was
    ''' deleted, and False after logging an exception.
    ''' </summary>
    Public Overrides Function DeleteCommDevLoan(ByVal loanType As String) As Boolean
        'Set connection object
        Dim strConnect As String = "Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;"
        Dim cn As New SqlCeConnection(strConnect)
        Dim cmd As SqlCeCommand
        Dim deleteString As String

        Try
            'Create command, assign text, parameters
            cmd = cn.CreateCommand
            deleteString = "delete from CommDevLoan where LoanType = ?"
            cmd.CommandText = deleteString
            cmd.Parameters.Add(New SqlCeParameter("loanType", loanType))

            'Open connection and execute
            cn.Open()
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            LogError(" DeleteCommDevLoan failed - " & ex.Message)
            Return False
        Finally
            cn.Close()
        End Try

    End Function
#End Region

#Region "Consortium Loans"
    ''' <summary>
    ''' Inserts a new Loan row whose LnEntryNumber is one more than the highest number already used
    ''' for that TypeCode, starting at 1 when the type has no loans; for example, a maximum of 7
    ''' gives 8. After the insert it empties TempLoan. The computed entry number is not copied back
    ''' into the loan object. Returns True, or False after logging any failure.
    ''' </summary>
    Public Overrides Function AddLoan(ByRef loan As COMMON.classLoan) As Boolean
        Dim cmd As SqlCeCommand
        Dim count As String
        Dim loanTemp As classLoan
        loanTemp = loan
        Dim cnString As String = "Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;"
        Dim cn As New SqlCeConnection(cnString)

        Try
            cmd = cn.CreateCommand

            'Get next loan rec id
            cmd.CommandText = "Select Max(lnEntryNumber) from loan where TypeCode = ?"
            cmd.Parameters.AddWithValue("loanType", loan.loanType)
            cn.Open()
            ' Max over no rows returns DBNull, whose ToString is "", which the next line maps to
            ' "0" before the increment.
            count = cmd.ExecuteScalar.ToString
            If count = "" Then count = "0"
            ' CDbl, add one, then back to text: "0" becomes "1" and "7" becomes "8".
            count = CStr(CDbl(count) + 1)

            ' A fresh command keeps the Max query's parameter out of the insert's positional
            ' parameter list.
            cmd = cn.CreateCommand()

            'Insert new loan
            cmd.CommandText = "insert into loan (TypeCode, LnEntryNumber, LoanNumber, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, SyntaxEditCodes, QualityEditCodes, ValidityEditCodes, Status) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            ' The type goes through CInt, so "03" is stored as "3"; a non-numeric type throws and
            ' the add returns False. DeleteLoan and GetLoan match TypeCode against the caller's
            ' text unchanged.
            cmd.Parameters.Add(New SqlCeParameter("loanType", CInt(loanTemp.loanType).ToString))
            cmd.Parameters.Add(New SqlCeParameter("entryNumber", count))
            cmd.Parameters.Add(New SqlCeParameter("loanNumber", loanTemp.loanNumber))
            cmd.Parameters.Add(New SqlCeParameter("loanAmount", loanTemp.loanAmount))
            cmd.Parameters.Add(New SqlCeParameter("actionTakenType", loanTemp.actionTakenType))
            cmd.Parameters.Add(New SqlCeParameter("actionTakenDate", loanTemp.actionTakenDate))
            cmd.Parameters.Add(New SqlCeParameter("msa", loanTemp.msa))
            cmd.Parameters.Add(New SqlCeParameter("state", loanTemp.state))
            cmd.Parameters.Add(New SqlCeParameter("county", loanTemp.county))
            cmd.Parameters.Add(New SqlCeParameter("tract", loanTemp.tract))
            cmd.Parameters.Add(New SqlCeParameter("revenueCode", loanTemp.revenueCode))
            cmd.Parameters.Add(New SqlCeParameter("incomeAmount", loanTemp.incomeAmount))
            cmd.Parameters.Add(New SqlCeParameter("affiliateCode", loanTemp.affiliateCode))
            cmd.Parameters.Add(New SqlCeParameter("syntaxEdits", loanTemp.syntaxEdits))
            cmd.Parameters.Add(New SqlCeParameter("qualityEdits", loanTemp.qualityEdits))
            cmd.Parameters.Add(New SqlCeParameter("validityEdits", loanTemp.validityEdits))
            cmd.Parameters.Add(New SqlCeParameter("status", CInt(loanTemp.status).ToString))

            cmd.ExecuteNonQuery()
            ' TempDelete reuses the open connection, clears the scratch loan rows and closes cn;
            ' the Finally's Close then runs on an already closed connection.
            TempDelete(cn)
            Return True
        Catch ex As Exception
            LogError(" AddLoan failed - " & ex.Message)
            Return False
        Finally
            cn.Close()
        End Try


    End Function

    ''' <summary>
    ''' Deletes Loan rows matching both the loan number and TypeCode; with the default loanType of
    ''' "" only rows whose TypeCode is "" match. Returns True even when no row was deleted, and
    ''' False after logging an exception.
    ''' </summary>
    Public Overrides Function DeleteLoan(ByVal loanNumber As String, Optional ByVal loanType As String = "") As Boolean

        Dim deleteString As String
        'Set connection object
        Dim strConnect As String = "Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;"
        Dim cn As New SqlCeConnection(strConnect)
        Dim cmd As SqlCeCommand

        Try

            'Create command, assign text, parameters
            cmd = cn.CreateCommand
            deleteString = "delete from loan where LoanNumber = ? and TypeCode = ?"
            cmd.CommandText = deleteString
            cmd.Parameters.Add(New SqlCeParameter("loanNumber", loanNumber))
            cmd.Parameters.Add(New SqlCeParameter("loanType", loanType))
            'Open connection and execute
            cn.Open()
            cmd.ExecuteNonQuery()

            Return True

        Catch ex As Exception

            LogError(Date.Now.ToShortDateString & " DeleteLoan failed - " & ex.Message)
            Return False

        Finally

            cn.Close()

        End Try
    End Function

    ''' <summary>
    ''' Saves an edited loan; loanNum is the number the row is stored under before the edit. If the
    ''' number is unchanged, the row is updated in place and keeps its LnEntryNumber. If it changed,
    ''' the old row is deleted and a new one is inserted with loan.lnRecNumber, so the loan keeps
    ''' its place in entry order. The delete and the insert are separate statements with no
    ''' transaction, so if the insert fails the old row stays deleted and False is returned.
    ''' </summary>
    Public Overrides Function UpdateLoan(ByVal loanNum As String, ByRef loan As COMMON.classLoan) As Boolean

        Dim loanTemp As classLoan
        loanTemp = loan
        Dim strConnect As String = "Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;"
        Dim cn As New SqlCeConnection(strConnect)
        Dim cmd As SqlCeCommand

        Try

            cmd = cn.CreateCommand
            ' Plain string comparison, so a difference only in case or spacing also takes the
            ' delete-and-insert path.
            If loanNum = loanTemp.loanNumber Then
                'If loan num is same just update
                cmd.CommandText = "update loan set LoanAmount = ?, ActionType = ?, " & _
                    "ActionDate = ?, MSA_Code = ?, State_Code = ?, County_Code = ?, Tract_Code = ?, " & _
                    "RevenueCode = ?, IncomeAmt = ?, AffiliateCode = ?, " & _
                    "SyntaxEditCodes = ?, QualityEditCodes = ?, ValidityEditCodes = ?, " & _
                    "Status = ? " & _
                    "where LoanNumber = ? and TypeCode = ?"
                cmd.Parameters.Add(New SqlCeParameter("loanAmount", loanTemp.loanAmount))
                cmd.Parameters.Add(New SqlCeParameter("actionTakenType", loanTemp.actionTakenType))
                cmd.Parameters.Add(New SqlCeParameter("actionTakenDate", loanTemp.actionTakenDate))
                cmd.Parameters.Add(New SqlCeParameter("msa", loanTemp.msa))
                cmd.Parameters.Add(New SqlCeParameter("state", loanTemp.state))
                cmd.Parameters.Add(New SqlCeParameter("county", loanTemp.county))
                cmd.Parameters.Add(New SqlCeParameter("tract", loanTemp.tract))
                cmd.Parameters.Add(New SqlCeParameter("revenueCode", loanTemp.revenueCode))
                cmd.Parameters.Add(New SqlCeParameter("incomeAmount", loanTemp.incomeAmount))
                cmd.Parameters.Add(New SqlCeParameter("affiliateCode", loanTemp.affiliateCode))
                cmd.Parameters.Add(New SqlCeParameter("syntaxEdits", loanTemp.syntaxEdits))
                cmd.Parameters.Add(New SqlCeParameter("qualityEdits", loanTemp.qualityEdits))
                cmd.Parameters.Add(New SqlCeParameter("validityEdits", loanTemp.validityEdits))
                cmd.Parameters.Add(New SqlCeParameter("status", CInt(loanTemp.status).ToString))
                cmd.Parameters.Add(New SqlCeParameter("loanNumber", loanTemp.loanNumber))
                ' The WHERE clause matches TypeCode against the loan type text as is, while the
                ' insert branch stores CInt(loanType).ToString.
                cmd.Parameters.Add(New SqlCeParameter("TypeCode", loanTemp.loanType))

            Else
                '(cheaper than deleting entire set of records)
                'If loan num different delete and re-add
                cmd.CommandText = "delete from loan where loanNumber = ? and TypeCode = ?"
                cmd.Parameters.Add(New SqlCeParameter("loanNumber", loanNum))
                cmd.Parameters.Add(New SqlCeParameter("TypeCode", loanTemp.loanType))
                cn.Open()
                cmd.ExecuteNonQuery()
                ' The connection is closed after the delete so that both branches can share the
                ' single Open and ExecuteNonQuery below; the parameters are cleared so the
                ' insert's positional list starts empty.
                cn.Close()
                cmd.Parameters.Clear()


                'Add new loan
                cmd.CommandText = "insert into loan (TypeCode, LnEntryNumber, LoanNumber, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, SyntaxEditCodes, QualityEditCodes, ValidityEditCodes, Status) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                cmd.Parameters.Add(New SqlCeParameter("loanType", CInt(loanTemp.loanType).ToString))
                ' The new row reuses the previous entry number rather than taking a new maximum as
                ' AddLoan does.
                cmd.Parameters.Add(New SqlCeParameter("entryNumber", loanTemp.lnRecNumber))
                cmd.Parameters.Add(New SqlCeParameter("loanNumber", loanTemp.loanNumber))
                cmd.Parameters.Add(New SqlCeParameter("loanAmount", loanTemp.loanAmount))
                cmd.Parameters.Add(New SqlCeParameter("actionTakenType", loanTemp.actionTakenType))
                cmd.Parameters.Add(New SqlCeParameter("actionTakenDate", loanTemp.actionTakenDate))
                cmd.Parameters.Add(New SqlCeParameter("msa", loanTemp.msa))
                cmd.Parameters.Add(New SqlCeParameter("state", loanTemp.state))
                cmd.Parameters.Add(New SqlCeParameter("county", loanTemp.county))
                cmd.Parameters.Add(New SqlCeParameter("tract", loanTemp.tract))
                cmd.Parameters.Add(New SqlCeParameter("revenueCode", loanTemp.revenueCode))
                cmd.Parameters.Add(New SqlCeParameter("incomeAmount", loanTemp.incomeAmount))
                cmd.Parameters.Add(New SqlCeParameter("affiliateCode", loanTemp.affiliateCode))
                cmd.Parameters.Add(New SqlCeParameter("syntaxEdits", loanTemp.syntaxEdits))
                cmd.Parameters.Add(New SqlCeParameter("qualityEdits", loanTemp.qualityEdits))
                cmd.Parameters.Add(New SqlCeParameter("validityEdits", loanTemp.validityEdits))
                cmd.Parameters.Add(New SqlCeParameter("status", CInt(loanTemp.status).ToString))
            End If

            cn.Open()
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            LogError(" UpdateLoan failed - " & ex.Message)
            Return False
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the loan numbers of the given TypeCode whose status is the NoSet or HasEdits code,
    ''' in the chosen sort order. The result is an empty list when there are none and Nothing on
    ''' failure. The sort setting is read from the shared classDESApp.submission, while
    ''' GetLoanNumberList uses this instance's MyBase.sortOrder.
    ''' </summary>
    Public Overrides Function GetIncompleteLoanList(Optional ByVal loanType As String = "") As System.Collections.Generic.List(Of String)
        Dim select1 As String
        Dim lnList As New List(Of String)
        Dim strCnn As String = "Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;"
        Dim cn As New SqlCeConnection(strCnn)
        Dim cmd As SqlCeCommand
        Dim rdr As SqlCeDataReader
        Dim sortOrder As String

        ' ActionTakenDate sorts on ActionDate, LoanNumber sorts on LoanNumber, and any other value
        ' falls back to LnEntryNumber, which is the order of entry.
        Select Case classDESApp.submission.sortOrder
            Case classSubmission.enumLoanSortOrder.ActionTakenDate
                sortOrder = "ActionDate"
            Case classSubmission.enumLoanSortOrder.LoanNumber
                sortOrder = "LoanNumber"
            Case Else
                sortOrder = "LnEntryNumber"
        End Select

        Try
            cmd = cn.CreateCommand()
            ' The two status codes are inserted into the SQL as quoted integer text, the same
            ' format statuses are stored in; the ORDER BY column is always one of the three fixed
            ' names chosen above.
            select1 = "Select loanNumber from loan where (TypeCode = ?) " & _
                        "and (Status = '" & CInt(classLoan.LoanStatus.NoSet).ToString & "' or Status = '" & CInt(classLoan.LoanStatus.HasEdits).ToString & "') " & _
                        "order by " & sortOrder
            cmd.CommandText = select1
            cmd.Parameters.AddWithValue("loanType", loanType)

            cn.Open()

            rdr = cmd.ExecuteReader()

            While rdr.Read
                ' Rows are added in the order the query returns them, so the list follows the
                ' chosen sort column.
                lnList.Add(rdr!loanNumber)
            End While

            rdr.Close()
            Return lnList
        Catch ex As Exception
            LogError(" GetIncompleteLoanList failed - " & ex.Message)
            Return Nothing
        Finally
            cn.Close()
        End Try


    End Function

    ''' <summary>
    ''' Reads the first Loan row matching the number and TypeCode into a new classLoan. Every column
    ''' goes through ToString, so a null becomes "", and the status goes through CInt. If no row
    ''' matches, Read returns False and the field reads throw, so "not found" and "failed" both come
    ''' back as Nothing.
    ''' </summary>
    Public Overrides Function GetLoan(ByVal loanNumber As String, Optional ByVal loanType As String = "") As COMMON.classLoan

        Dim loanTemp As New classLoan
        Dim cmd As New SqlCeCommand
        Dim rdr As SqlCeDataReader
        Dim strConnect As String = "Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;"
        Dim cn As New SqlCeConnection(strConnect)

        Try

            ' The connection opens first; the command from New is then replaced by one created
            ' from cn, which carries the connection.
            cn.Open()
            'Get actual loan
            cmd = cn.CreateCommand
            cmd.CommandText = "Select * from loan where loanNumber = ? and TypeCode = ?"
            cmd.Parameters.AddWithValue("loanNumber", loanNumber)
            cmd.Parameters.AddWithValue("TypeCode", loanType)
            rdr = cmd.ExecuteReader

            rdr.Read()

            loanTemp.loanType = rdr!TypeCode.ToString
            loanTemp.lnRecNumber = rdr!LnEntryNumber.ToString
            loanTemp.loanNumber = rdr!LoanNumber.ToString
            loanTemp.loanAmount = rdr!LoanAmount.ToString
            loanTemp.actionTakenType = rdr!ActionType.ToString
            loanTemp.actionTakenDate = rdr!ActionDate.ToString
            loanTemp.msa = rdr!MSA_Code.ToString
            loanTemp.state = rdr!State_Code.ToString
            loanTemp.county = rdr!County_Code.ToString
            loanTemp.tract = rdr!Tract_Code.ToString
            loanTemp.revenueCode = rdr!RevenueCode.ToString
            loanTemp.incomeAmount = rdr!IncomeAmt.ToString
            loanTemp.affiliateCode = rdr!AffiliateCode.ToString
            loanTemp.syntaxEdits = rdr!SyntaxEditCodes.ToString()
            loanTemp.qualityEdits = rdr!QualityEditCodes.ToString()
            loanTemp.validityEdits = rdr!ValidityEditCodes.ToString()
            ' An empty or non-numeric status makes CInt throw, and the method then returns
            ' Nothing.
            loanTemp.status = CInt(rdr!Status.ToString())
            rdr.Close()

            Return loanTemp

        Catch ex As Exception
            LogError(" GetLoan failed - " & ex.Message)
            Return Nothing
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns all loan numbers for the TypeCode, sorted by this instance's sortOrder setting. The
    ''' result is an empty list when there are none and Nothing on failure.
    ''' </summary>
    Public Overrides Function GetLoanNumberList(Optional ByVal loanType As String = "") As System.Collections.Generic.List(Of String)

        Dim select1 As String
        Dim lnList As New List(Of String)
        Dim strCnn As String = "Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;"
        Dim cn As New SqlCeConnection(strCnn)
        Dim cmd As SqlCeCommand
        Dim rdr As SqlCeDataReader
        Dim sortOrder As String

        Select Case MyBase.sortOrder
            Case classSubmission.enumLoanSortOrder.ActionTakenDate
                sortOrder = "ActionDate"
            Case classSubmission.enumLoanSortOrder.LoanNumber
                sortOrder = "LoanNumber"
            Case Else
                sortOrder = "LnEntryNumber"
        End Select


        Try
            ' Get Loan List
            cmd = cn.CreateCommand()
            ' Only the type is a bound parameter; the ORDER BY text is one of the three fixed
            ' column names selected above.
            select1 = "Select loanNumber from loan where TypeCode = ? Order By " & sortOrder
            cmd.CommandText = select1
            cmd.Parameters.AddWithValue("loanType", loanType)
            cn.Open()
            rdr = cmd.ExecuteReader()

            While rdr.Read
                lnList.Add(rdr!loanNumber)
            End While

            rdr.Close()
            Return lnList

        Catch ex As Exception
            LogError(" GetLoanNumberList failed - " & ex.Message)
            Return Nothing
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the loan with the highest LnEntryNumber for the type, which is the one most recently
    ''' added by AddLoan, or Nothing when the type has no loans or any step fails. Unlike GetLoan,
    ''' the columns are assigned without ToString, so a null column fails the DBNull-to-String
    ''' conversion and the result is Nothing.
    ''' </summary>
    Public Overrides Function GetLastLoanEntered(Optional ByVal loantype As String = "") As COMMON.classLoan

        Dim loan As New classLoan
        Dim cn As New SqlCeConnection("Data Source=" + Me.Filename + " ;" + "Max Database Size = 4000;")
        Dim rdr As SqlCeDataReader
        Dim cmd As New SqlCeCommand
        Dim maxLoan As String

        cmd = cn.CreateCommand
        cmd.CommandText = "Select max(LnEntryNumber) From Loan where TypeCode = ?"
        cmd.Parameters.AddWithValue("type", loantype)
        Try
            cn.Open()
            maxLoan = cmd.ExecuteScalar.ToString()
            ' Max over no rows gives DBNull, whose text is "", so an empty result means the type
            ' has no loans.
            If maxLoan.ToString = "" Then
                'No loans
                Return Nothing
            End If
            cmd.CommandText = "Select * from Loan where TypeCode = ? and LnEntryNumber = ?"
            ' The command keeps its first parameter, so the two values fill the TypeCode and
            ' LnEntryNumber placeholders in that order.
            cmd.Parameters.AddWithValue("entryNumber", maxLoan)
            rdr = cmd.ExecuteReader
            rdr.Read()

            loan.loanType = rdr!TypeCode
            loan.lnRecNumber = rdr!LnEntryNumber
            loan.loanNumber = rdr!LoanNumber
            loan.loanAmount = rdr!LoanAmount
            loan.actionTakenType = rdr!ActionType
            loan.actionTakenDate = rdr!ActionDate
            loan.msa = rdr!MSA_Code
            loan.state = rdr!State_Code
            loan.county = rdr!County_Code
            loan.tract = rdr!Tract_Code
            loan.revenueCode = rdr!RevenueCode
            loan.incomeAmount = rdr!IncomeAmt
            loan.affiliateCode = rdr!AffiliateCode
            loan.syntaxEdits = rdr!SyntaxEditCodes
            loan.qualityEdits = rdr!QualityEditCodes
            loan.validityEdits = rdr!ValidityEditCodes
            loan.status = rdr!Status

            rdr.Close()
            ' The connection is closed explicitly before returning; the Finally then finds it
            ' closed and does nothing.
            cn.Close()
            Return loan

        Catch ex As Exception
            LogError(" GetLastLoanEntered failed - " & ex.Message)
            Return Nothing
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the loan number is already used under the same TypeCode. With no
    ''' loanRecNum (adding) it counts every matching row. With loanRecNum (editing) it skips the row
    ''' with that entry number, so a loan whose number is unchanged is not counted against itself;
    ''' editing entry 4 under its own number counts 0 and returns False. A database error returns
    ''' True, so a failed check reads as "number taken".
    ''' </summary>
    Public Overrides Function CheckLoanNumber(ByVal loanNumber As String, Optional ByVal loanType As String = "", _
            Optional ByVal loanRecNum As String = "") As Boolean

        Dim cn As New SqlCeConnection("Data Source=" + Me.Filename + " ;" + "Max Database Size = 4000;")
        Dim cmd As New SqlCeCommand
        Dim count As Integer

        cmd = cn.CreateCommand

        'Get count of loans with passed in number
        If loanRecNum = "" Or loanRecNum Is Nothing Then
            'Adding
            cmd.CommandText = "Select count(*) from Loan where LoanNumber = ? and TypeCode = ?"
            cmd.Parameters.AddWithValue("loanNumber", loanNumber)
            cmd.Parameters.AddWithValue("loanType", loanType)
        Else
            'Editing
            cmd.CommandText = "Select count(*) from Loan where LoanNumber = ? and TypeCode = ? and lnEntryNumber <> ?"
            ' This is the editing path; the third value excludes the loan's own LnEntryNumber from
            ' the count.
            cmd.Parameters.AddWithValue("loanNumber", loanNumber)
            cmd.Parameters.AddWithValue("loanType", loanType)
            cmd.Parameters.AddWithValue("loanRecNum", loanRecNum)
        End If

        Try

            cn.Open()
            ' Count(*) comes back as a boxed number; CInt turns it into the count tested after the
            ' Try.
            count = CInt(cmd.ExecuteScalar)

        Catch ex As Exception
            LogError("CheckLoanNumber failed - " & ex.Message)
            Return True
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try

        'Check count of loans with passed in number
        If count >= 1 Then
            'Loan number exists
            Return True
        Else
            ' A count of 0 means the number is free for this type.
            Return False
        End If

    End Function

    ''' <summary>
    ''' Sets the status of every row in Loan, AssessmentArea and CommDevLoan to the NoSet code, so
    ''' that GetIncompleteLoanList lists every loan again. The three updates run one after another
    ''' without a transaction: if a later update fails, the earlier ones stay applied and False is
    ''' returned.
    ''' </summary>
    Public Overrides Function SetAllLoansToIncomplete() As Boolean
        Dim cn As SqlCeConnection = Nothing

        Try

            cn = New SqlCeConnection("Data Source=" + MyBase.Filename() + ";Max Database Size = 4000;")
            cn.Open()
            Dim cmd As SqlCeCommand = cn.CreateCommand
            cmd.CommandText = "update Loan set status = '" & CInt(classLoan.LoanStatus.NoSet).ToString & "'"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "update AssessmentArea set status = '" & CInt(classLoan.LoanStatus.NoSet).ToString & "'"
            cmd.ExecuteNonQuery()

            cmd.CommandText = "update CommDevLoan set status = '" & CInt(classLoan.LoanStatus.NoSet).ToString & "'"
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            LogError("SetAllLoansToIncomplete Failed - " & ex.Message)
            Return False
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Checks one loan and sets its status. By loan type: 10 or 11 copies it into TempCommDevLoan
    ''' with the CommDev or Consortium script, 99 uses no scratch row and no script, and any other
    ''' type copies it into TempLoan with the LoanEdits_SP script. In-code checks and the
    ''' ';'-separated script statements then append codes to the scratch row, census checks follow
    ''' for types below 10, and the codes are read back. Returns True with Complete or HasEdits, or
    ''' False when setup, census checking or the main block fails.
    ''' </summary>
    Public Overrides Function LoanEdit(ByRef loan As COMMON.classLoan) As Boolean

        Dim syntaxEdits As String = ""
        Dim validityEdits As String = ""
        Dim cmd As New SqlCeCommand

        'Get connection for everything after the AddLoan and UpdateLoan edits
        Dim cn As New SqlCeConnection("Data Source=" + Me.Filename + " ;" + "Max Database Size = 4000;")

        ' The year from the shared submission's transmittal is bound to @year in the script
        ' statements.
        Dim activityYear As String = classDESApp.submission.Transmittal.year
        Dim loanTemp As classLoan = loan
        Dim tempCommand As New SqlCeCommand
        Dim asm As System.Reflection.Assembly
        Dim editCodesList As String = ""
        Dim editCodes() As String
        Dim editCommand As New SqlCeCommand

        ' The string type is compared numerically with the Case values, so "10" and "10.0" both
        ' select the CommDev branch and "03" falls to Case Else.
        Select Case loanTemp.loanType
            Case 10, 11
                'Comm Dev Loans
                Try
                    ' Clears TempCommDevLoan, writes this loan as its row and blanks the loan's
                    ' edit strings; a failure there has already been logged, so this only returns
                    ' False.
                    CreateNewTempCDTable(cn, loanTemp)
                Catch ex As Exception
                    Return False
                End Try

                If loanTemp.loanType = 10 Then
                    asm = System.Reflection.Assembly.GetExecutingAssembly
                    ' The embedded script for type 10 is read whole; its statements run later
                    ' against the scratch row through editCommand.
                    Using editReader As New System.IO.StreamReader(asm.GetManifestResourceStream("CRA.spCommDevEdits.txt"))
                        editCodesList = editReader.ReadToEnd()
                    End Using
                Else
                    asm = System.Reflection.Assembly.GetExecutingAssembly
                    Using editReader As New System.IO.StreamReader(asm.GetManifestResourceStream("CRA.spConsortiumEdits.txt"))
                        editCodesList = editReader.ReadToEnd()
                    End Using
                End If

            ' Type 99 opens and closes the resource without reading it and creates no scratch row;
            ' the empty list splits into one "" entry, which the loop skips.
            Case 99
                asm = System.Reflection.Assembly.GetExecutingAssembly
                Dim editReader As New System.IO.StreamReader(asm.GetManifestResourceStream("CRA.LoanEdits_SP.txt"))
                editReader.Close()
                editCodesList = ""

            Case Else
                Try
                    ' Clears TempLoan and inserts this loan as its row; on failure the error is
                    ' already logged and the check reports False.
                    CreateNewTempTable(loanTemp, cn)
                Catch ex As Exception
                    Return False
                End Try

                asm = System.Reflection.Assembly.GetExecutingAssembly
                Using editReader As New System.IO.StreamReader(asm.GetManifestResourceStream("CRA.LoanEdits_SP.txt"))
                    editCodesList = editReader.ReadToEnd()
                End Using
        End Select

        ' Splitting "A;B;" gives "A", "B" and "", and the empty piece is skipped in the loop, so a
        ' trailing ';' in the script is harmless.
        editCodes = editCodesList.Split(";"c)

        ' The script statements share cn with the in-code checks, so they act on the same scratch
        ' row.
        editCommand.Connection = cn
        Try


            ''''''''''''''''''               Edits For All Loans                      ''''''''''''''''''''''

            cn.Open()

            'Check for duplicate loans within a consortium
            Dim bool As Boolean

            'Test for 'Consortium Loans Only
            If loanTemp.loanType < 10 Then
                'Check For Reported Duplicate within a Consortium 
                If loanTemp.lnRecNumber Is Nothing Then
                    'Means we aren't editing, we are adding
                    tempCommand.Parameters.Clear()
                    ' V902 for a new loan: the scratch row gets the code when Loan already holds
                    ' this number under the same TypeCode. The Not Like guard keeps the code from
                    ' being appended twice. Its placeholders are filled by the type here, then the
                    ' number and type added after the If.
                    tempCommand.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V902, '" & _
                        " where LoanNumber In (Select LoanNumber from Loan Where TypeCode = ?) and LoanNumber = ?" & _
                               " and TypeCode = ? and ValidityEditCodes Not Like '%V902%';"
                    tempCommand.Parameters.AddWithValue("typecode", loanTemp.loanType)
                Else
                    'Editing an existing loan
                    tempCommand.Parameters.Clear()
                    ' V902 for an edited loan: rows with the loan's own entry number are left out
                    ' of the subquery, so keeping the same number is not reported as a duplicate.
                    tempCommand.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V902, '" & _
                        " where LoanNumber In (Select LoanNumber from Loan Where TypeCode = ? and LnEntryNumber <> ?) and LoanNumber = ?" & _
                               " and TypeCode = ? and ValidityEditCodes Not Like '%V902%';"
                    tempCommand.Parameters.AddWithValue("typecode", loanTemp.loanType)
                    tempCommand.Parameters.AddWithValue("lnEntryNumber", loanTemp.lnRecNumber)
                End If

                tempCommand.Parameters.AddWithValue("loanNumber", loanTemp.loanNumber)
                ' Placeholders are filled by position, so this unnamed parameter fills the final
                ' TypeCode placeholder.
                tempCommand.Parameters.AddWithValue("", loanTemp.loanType)
                tempCommand.Connection = cn
                tempCommand.ExecuteNonQuery()

                'V910
                bool = IsNumeric(loanTemp.loanAmount)
                ' V910: an amount that is not numeric gets the code unless it is exactly "NA"; a
                ' numeric amount gets it when it is zero or less or contains a '.' after its first
                ' character. "1500.50" and "-5" get V910, while "NA" and "1500" do not.
                If bool = False Then
                    If loanTemp.loanAmount <> "NA" Then
                        tempCommand.Parameters.Clear()
                        tempCommand.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V910, '" & _
                            " where LoanNumber = ? and TypeCode = ? and loanAmount = ? and ValidityEditCodes Not Like '%V910%'"
                        tempCommand.Parameters.AddWithValue("loanNumber", loanTemp.loanNumber)
                        tempCommand.Parameters.AddWithValue("typecode", loanTemp.loanType)
                        tempCommand.Parameters.AddWithValue("loanAmount", loanTemp.loanAmount)
                        tempCommand.Connection = cn
                        tempCommand.ExecuteNonQuery()
                    End If
                ElseIf CDbl(loanTemp.loanAmount) <= 0 Or loanTemp.loanAmount.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V910, '" & _
                        " where LoanNumber = ? and TypeCode = ? and loanAmount = ? and ValidityEditCodes Not Like '%V910%'"
                    tempCommand.Parameters.AddWithValue("loanNumber", loanTemp.loanNumber)
                    tempCommand.Parameters.AddWithValue("typecode", loanTemp.loanType)
                    tempCommand.Parameters.AddWithValue("loanAmount", loanTemp.loanAmount)
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()
                End If

                ' V920
                If IsNumeric(loanTemp.actionTakenDate) = False Then
                    ' V920 when the action date is not numeric at all; the row is matched on its
                    ' date as well as its number and type.
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V920, '" & _
                            " where LoanNumber = ? and TypeCode = ? and actionDate = ? and ValidityEditCodes Not Like '%V920%'"
                    tempCommand.Parameters.AddWithValue("loanNumber", loanTemp.loanNumber)
                    tempCommand.Parameters.AddWithValue("typecode", loanTemp.loanType)
                    tempCommand.Parameters.AddWithValue("actionDate", loanTemp.actionTakenDate)
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()
                Else

                    ' A numeric date must also parse exactly as yyyyMMdd: eight digits whose month
                    ' part is 13 is numeric but fails here and gets V920.
                    Dim y As String = loanTemp.actionTakenDate
                    Dim fmt As String = "yyyyMMdd"
                    Dim dt As DateTime
                    If DateTime.TryParseExact(y, fmt, Nothing, Nothing, dt) = False Then
                        tempCommand.Parameters.Clear()
                        tempCommand.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V920, '" & _
                                " where LoanNumber = ? and TypeCode = ? and actionDate = ? and ValidityEditCodes Not Like '%V920%'"
                        tempCommand.Parameters.AddWithValue("loanNumber", loanTemp.loanNumber)
                        tempCommand.Parameters.AddWithValue("typecode", loanTemp.loanType)
                        tempCommand.Parameters.AddWithValue("actionDate", loanTemp.actionTakenDate)
                        tempCommand.Connection = cn
                        tempCommand.ExecuteNonQuery()

                    End If
                End If
                ' V905: the loan type must be numeric and contain no '.'.
                If IsNumeric(loanTemp.loanType) = False Or loanTemp.loanType.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V905, '" & _
                        " where LoanNumber = ? and TypeCode = ? and loanAmount = ? and ValidityEditCodes Not Like '%V905%'"
                    tempCommand.Parameters.AddWithValue("loanNumber", loanTemp.loanNumber)
                    tempCommand.Parameters.AddWithValue("typecode", loanTemp.loanType)
                    tempCommand.Parameters.AddWithValue("loanAmount", loanTemp.loanAmount)
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                ' V965: the income amount must be numeric with no '.'; unlike V910, "NA" and empty
                ' values are not exempt, and zero is accepted.
                If IsNumeric(loanTemp.incomeAmount) = False Or loanTemp.incomeAmount.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + 'V965, '" & _
                        " where LoanNumber = ? and TypeCode = ? and loanAmount = ? and ValidityEditCodes Not Like '%V965%'"
                    tempCommand.Parameters.AddWithValue("loanNumber", loanTemp.loanNumber)
                    tempCommand.Parameters.AddWithValue("typecode", loanTemp.loanType)
                    tempCommand.Parameters.AddWithValue("loanAmount", loanTemp.loanAmount)
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If

            ElseIf loanTemp.loanType = 10 Then

                'Comm Dev EDITS
                'Check for an Integer 600
                If IsNumeric(loanTemp.InstTotal) = False Or loanTemp.InstTotal.IndexOf(".") > 0 Then
                    ' CommDev (type 10) fields must each be numeric with no '.': InstTotal V600,
                    ' InstTotalAmt V605, InstOrig V620, InstOrigAmt V625, InstPurch V630,
                    ' InstPurchAmt V635, AffOrig V645, AffOrigAmt V650, AffTotal V610, AffTotalAmt
                    ' V615, AffPurch V655, AffPurchAmt V660. They read the loan object, which
                    ' keeps values that CreateNewTempCDTable blanked in the scratch row.
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V600, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V600%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 605
                If IsNumeric(loanTemp.InstTotalAmt) = False Or loanTemp.InstTotalAmt.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V605, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V605%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 620
                If IsNumeric(loanTemp.InstOrig) = False Or loanTemp.InstOrig.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V620, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V620%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 625
                If IsNumeric(loanTemp.InstOrigAmt) = False Or loanTemp.InstOrigAmt.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V625, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V625%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 630
                If IsNumeric(loanTemp.InstPurch) = False Or loanTemp.InstPurch.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V630, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V630%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 635
                If IsNumeric(loanTemp.InstPurchAmt) = False Or loanTemp.InstPurchAmt.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V635, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V635%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 645
                If IsNumeric(loanTemp.AffOrig) = False Or loanTemp.AffOrig.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V645, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V645%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If

                'Check for an Integer 650
                If IsNumeric(loanTemp.AffOrigAmt) = False Or loanTemp.AffOrigAmt.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V650, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V650%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If

                'Check for an Integer 610
                If IsNumeric(loanTemp.AffTotal) = False Or loanTemp.AffTotal.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V610, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V610%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 615
                If IsNumeric(loanTemp.AffTotalAmt) = False Or loanTemp.AffTotalAmt.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V615, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V615%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 655
                If IsNumeric(loanTemp.AffPurch) = False Or loanTemp.AffPurch.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V655, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V655%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 660
                If IsNumeric(loanTemp.AffPurchAmt) = False Or loanTemp.AffPurchAmt.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V660, '" & _
                        " where LoanType = 10 and ValidityEditCodes Not Like '%V660%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
            ElseIf loanTemp.loanType = 11 Then
                'Consortium Dev EDITS
                'Check for an Integer 700
                If IsNumeric(loanTemp.InstTotal) = False Or loanTemp.InstTotal.IndexOf(".") > 0 Then
                    ' Consortium (type 11) rows get integer checks on the six institution fields
                    ' only, V700 to V725; affiliate fields are not checked in this code for type
                    ' 11.
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V700, '" & _
                        " where LoanType = 11 and ValidityEditCodes Not Like '%V700%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 705
                If IsNumeric(loanTemp.InstTotalAmt) = False Or loanTemp.InstTotalAmt.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V705, '" & _
                        " where LoanType = 11 and ValidityEditCodes Not Like '%V705%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 710
                If IsNumeric(loanTemp.InstOrig) = False Or loanTemp.InstOrig.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V710, '" & _
                        " where LoanType = 11 and ValidityEditCodes Not Like '%V710%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 715
                If IsNumeric(loanTemp.InstOrigAmt) = False Or loanTemp.InstOrigAmt.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V715, '" & _
                        " where LoanType = 11 and ValidityEditCodes Not Like '%V715%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 720
                If IsNumeric(loanTemp.InstPurch) = False Or loanTemp.InstPurch.IndexOf(".") > 0 Then
                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V720, '" & _
                        " where LoanType = 11 and ValidityEditCodes Not Like '%V720%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
                'Check for an Integer 725
                If IsNumeric(loanTemp.InstPurchAmt) = False Or loanTemp.InstPurchAmt.IndexOf(".") > 0 Then

                    tempCommand.Parameters.Clear()
                    tempCommand.CommandText = "Update TempCommDevLoan Set ValidityEditCodes = ValidityEditCodes + 'V725, '" & _
                        " where LoanType = 11 and ValidityEditCodes Not Like '%V725%'"
                    tempCommand.Connection = cn
                    tempCommand.ExecuteNonQuery()

                End If
            End If

            Dim editCode As String
            ' Each script statement runs inside its own Try, so a failing statement is logged and
            ' the rest still run. When a statement has '@' after its first character, @year and
            ' @TypeCode are rebound; statements without one run with the parameters left from the
            ' last statement that had them.
            For Each editCode In editCodes

                If editCode.IndexOf("@") > 0 Then
                    editCommand.Parameters.Clear()
                    editCommand.Parameters.AddWithValue("@year", activityYear)
                    editCommand.Parameters.AddWithValue("@TypeCode", loanTemp.loanType)
                End If
                Try
                    If editCode <> "" Then
                        editCommand.CommandText = editCode
                        editCommand.ExecuteNonQuery()

                    End If
                Catch ex As Exception
                    LogError(" LoanEdit error - " & ex.Message)
                End Try

            Next

            'Finally Run the census info edits, if (any) permit files are loaded
            cn.Close()

            ' Census checks apply only to types below 10. cn is closed just before this, because
            ' CheckCensusData opens it again to write its codes; when that check fails, LoanEdit
            ' returns False and the scratch row stays as it is.
            If loan.loanType < 10 Then
                If CheckCensusData(loanTemp.msa, loanTemp.state, loanTemp.county, loanTemp.tract, cn, loanTemp.loanType, loanTemp.loanNumber) = False Then
                    Return False
                End If
            End If


            'Now get the edits from the temp table
            Dim selectEdits As New SqlCeCommand
            ' Reads the codes back from whichever scratch table this loan type used; type 99 reads
            ' TempLoan, which this call did not write.
            selectEdits = cn.CreateCommand

            Select Case loanTemp.loanType
                Case 10, 11
                    selectEdits.CommandText = "Select SyntaxEditCodes, ValidityEditCodes from TempCommDevLoan where SyntaxEditCodes Is Not Null Or ValidityEditCodes Is Not Null"

                Case Else
                    selectEdits.CommandText = "Select SyntaxEditCodes, ValidityEditCodes from TempLoan where SyntaxEditCodes Is Not Null Or ValidityEditCodes Is Not Null"

            End Select

            cn.Open()
            Dim reader As SqlCeDataReader

            ' SingleRow limits the reader to one row, so the loop takes that row's codes; with no
            ' row both strings stay "".
            reader = selectEdits.ExecuteReader(CommandBehavior.SingleRow)
            'Get the syntax and validity edits from the reader
            While reader.Read
                syntaxEdits = CStr(reader!SyntaxEditCodes)
                validityEdits = CStr(reader!ValidityEditCodes)
            End While
            reader.Close()

        Catch ex As Exception
            ' On failure the TempLoan rows are cleared, so a later GetEdits finds no codes from
            ' the failed run.
            TempDelete(cn)
            LogError(" LoanEdit failed - " & ex.Message)
            Return False
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try

        'Set loan status
        If (syntaxEdits.Length + validityEdits.Length) = 0 Then
            ' The codes stay in the scratch table; the loan's own edit strings were blanked when
            ' the scratch row was created, so callers fetch the codes with GetEdits or
            ' GetCommDevLoanEdits. Quality codes do not count here, and both branches return True:
            ' for example, validity "V910, " gives HasEdits.
            loan.status = classLoan.LoanStatus.Complete
            Return True
        Else
            loan.status = classLoan.LoanStatus.HasEdits
            Return True
        End If

    End Function

    ''' <summary>
    ''' Checks the loan's location against the census database at MyBase.CensusFilename. It builds
    ''' codes such as "V930, " in sb and appends them to the matching TempLoan row through cnEdits,
    ''' which must be closed on entry. When the census file is absent it appends "V930, V935, "
    ''' without any lookup. The order is MSA, state, county within state, the state-county-MSA
    ''' combination, and the tract only when that combination exists. It returns False after logging
    ''' any failure; rewriting msa or tract here does not reach the caller.
    ''' </summary>
    Private Function CheckCensusData(ByVal msa As String, ByVal state As String, ByVal county As String, ByVal tract As String, ByVal cnEdits As SqlCeConnection, ByVal loanType As String, _
            ByVal loanNumber As String) As Boolean


        Dim sb As New StringBuilder
        Dim cnEdit As New SqlCeConnection("Data Source=" + MyBase.CensusFilename + "; Max Database Size = 4000;")
        ' Each variable gets its own new command with empty CommandText; a lookup is run further
        ' down only if its text was set, which is how the skipped checks are marked.
        Dim cmdMsa, cmdState, cmdTract, cmdCheck, cmdStateCountyMsa As New SqlCeCommand

        Try
            If File.Exists(MyBase.CensusFilename) Then

                'MSA Check
                If msa <> "" Then
                    cmdMsa = cnEdit.CreateCommand
                    ' An "NA" MSA is checked by counting rows with MSA code '00000' in
                    ' StateCountyMSANames, not by looking in the MSA table.
                    If msa = "NA" Then
                        cmdMsa.CommandText = "Select Count(*) from StateCountyMSANames Where MSA_Code = '00000'"
                    Else
                        cmdMsa.CommandText = "Select Count(*) from MSA Where MSA_Code = ?"
                        cmdMsa.Parameters.AddWithValue("msa_code", msa)
                    End If
                Else
                    ' An empty MSA gets V930 directly; the same code is given below when a
                    ' supplied MSA is not found.
                    sb.Append("V930, ")
                End If

                If state <> "" Then
                    cmdState = cnEdit.CreateCommand
                    cmdState.CommandText = "Select Count(*) from State Where State_Code = ?"
                    cmdState.Parameters.AddWithValue("state_code", state)

                    If county <> "" Then
                        cmdCheck = cnEdit.CreateCommand
                        cmdCheck.CommandText = "Select Count(*) from County Where State_Code = ? and County_Code = ?"
                        cmdCheck.Parameters.AddWithValue("state_code", state)
                        cmdCheck.Parameters.AddWithValue("county_code", county)
                    Else
                        ' A state without a county gets V940, and the county lookup is skipped.
                        sb.Append("V940, ")
                    End If
                Else
                    ' An empty state gets V935, and neither the state lookup nor the county lookup
                    ' is prepared.
                    sb.Append("V935, ")
                End If
                ' The combination lookup needs all three values; an "NA" MSA is replaced by
                ' '00000' first so that it matches the census rows.
                If msa <> "" And state <> "" And county <> "" Then
                    If msa = "NA" Then
                        msa = "00000"
                    End If
                    cmdStateCountyMsa = cnEdit.CreateCommand
                    cmdStateCountyMsa.CommandText = "Select Count(*) from StateCountyMSANames where State_code = ? and County_Code = ? and MSA_Code = ?"
                    cmdStateCountyMsa.Parameters.AddWithValue("state_code", state)
                    cmdStateCountyMsa.Parameters.AddWithValue("county_code", county)
                    cmdStateCountyMsa.Parameters.AddWithValue("msa_code", msa)
                End If

                cnEdit.Open()
                If cmdMsa.CommandText <> "" Then
                    ' ExecuteScalar returns the count as an Object compared with 0; a count of
                    ' zero means the MSA is unknown and adds V930.
                    If cmdMsa.ExecuteScalar = 0 Then
                        sb.Append("V930, ")
                    End If
                End If

                If cmdState.CommandText <> "" Then
                    If cmdState.ExecuteScalar = 0 Then
                        sb.Append("V935, ")
                    End If
                End If

                If cmdCheck.CommandText <> "" Then
                    If cmdCheck.ExecuteScalar = 0 Then
                        sb.Append("V940, ")
                    End If

                End If

                If cmdStateCountyMsa.CommandText <> "" Then
                    ' When the combination is not found the code is V947 if the MSA is '00000'
                    ' (including a former "NA") and V945 otherwise; the tract is then not looked
                    ' up.
                    If cmdStateCountyMsa.ExecuteScalar = 0 Then
                        If msa = "NA" Then
                            msa = "00000"
                        End If

                        If msa = "00000" Then
                            sb.Append("V947, ")
                        Else
                            sb.Append("V945, ")
                        End If
                    Else
                        'NA can be passed in as the tract code
                        If tract <> "" Then
                            If tract = "NA" Then
                                ' An "NA" tract is looked up as "9999.99"; if that lookup finds no
                                ' row, the check below adds no V950, so "NA" is never reported as
                                ' an unknown tract.
                                tract = "9999.99"
                            End If
                            cmdTract = cnEdit.CreateCommand
                            cmdTract.CommandText = "Select Count(*) from Census where State_code = ? and County_Code = ? and MSA_Code = ? and Tract_Code = ?"
                            cmdTract.Parameters.AddWithValue("state_code", state)
                            cmdTract.Parameters.AddWithValue("county_code", county)
                            cmdTract.Parameters.AddWithValue("msa_code", msa)
                            cmdTract.Parameters.AddWithValue("tract_code", tract)
                        Else
                            ' An empty tract gets V950 once the state-county-MSA combination is
                            ' known to exist.
                            sb.Append("V950, ")
                        End If
                    End If
                End If

                If cmdTract.CommandText <> "" Then
                    If cmdTract.ExecuteScalar = 0 Then
                        If tract <> "9999.99" Then
                            sb.Append("V950, ")
                        End If
                    End If
                End If
                cnEdit.Close()

            Else
                ' Without the census file, only these two codes are added, whatever the loan's
                ' values are.
                sb.Append("V930, V935, ")
            End If

            Dim updateTempTable As SqlCeCommand
            updateTempTable = cnEdits.CreateCommand()

            ' sb holds only the fixed codes above and is joined into the SQL text; when it is
            ' empty, "" is appended and the row is unchanged. ExecuteScalar here just runs the
            ' update.
            updateTempTable.CommandText = "Update TempLoan Set ValidityEditCodes = ValidityEditCodes + '" & _
                sb.ToString & "' where TypeCode = ? and LoanNumber = ?"
            updateTempTable.Parameters.AddWithValue("loanType", loanType)
            updateTempTable.Parameters.AddWithValue("loanNum", loanNumber)
            ' This is LoanEdit's connection; it is opened here, and this method or its Finally
            ' closes it again.
            cnEdits.Open()
            updateTempTable.ExecuteScalar()
            cnEdits.Close()

        Catch ex As Exception
            LogError(Date.Now.ToShortDateString & " CheckCensusData failed - " & ex.Message)
            Return False
        Finally
            If cnEdit.State = ConnectionState.Open Then cnEdit.Close()
            If cnEdits.State = ConnectionState.Open Then cnEdits.Close()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Empties TempLoan and inserts the loan as its only row, then leaves cn closed. A new loan,
    ''' whose lnRecNumber is Nothing, gets entry number "0". The loan's three edit strings are
    ''' blanked first and written blank, so the scratch row starts with "" codes for LoanEdit to
    ''' append to. Because loan is ByRef, the caller's object also loses its edit text.
    ''' </summary>
    Private Sub CreateNewTempTable(ByRef loan As classLoan, ByVal cn As SqlCeConnection)

        'Create TempLoan should be called before any more error checks
        'This function is also called if the consistency edits are all filled out
        'Assume success

        Try

            ' TempDelete opens cn if needed and always closes it, so cn is opened again before the
            ' insert.
            TempDelete(cn)
            Dim entryNumber As String

            'For right now Assume All New EntryNumber is 0, in future this may change to another default number
            If loan.lnRecNumber Is Nothing Then
                ' "0" marks an entry not yet saved to Loan; LoanEdit likewise treats a Nothing
                ' lnRecNumber as an add when checking for V902.
                entryNumber = "0"
            Else
                entryNumber = loan.lnRecNumber
            End If
            'Reset any edits before populating the TempLoan table
            loan.syntaxEdits = ""
            loan.qualityEdits = ""
            loan.validityEdits = ""


            Dim cmd As SqlCeCommand
            cmd = cn.CreateCommand()

            Dim strInsert As String

            strInsert = "insert into TempLoan (TypeCode, LnEntryNumber, LoanNumber, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, SyntaxEditCodes, QualityEditCodes, ValidityEditCodes, Status) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.CommandText = strInsert
            ' As in AddLoan, the type is normalised through CInt; a non-numeric type throws and
            ' takes the Catch path.
            cmd.Parameters.Add(New SqlCeParameter("loanType", CInt(loan.loanType).ToString))
            cmd.Parameters.Add(New SqlCeParameter("entryNumber", entryNumber))
            cmd.Parameters.Add(New SqlCeParameter("loanNumber", loan.loanNumber))
            cmd.Parameters.Add(New SqlCeParameter("loanAmount", loan.loanAmount))
            cmd.Parameters.Add(New SqlCeParameter("actionTakenType", loan.actionTakenType))
            cmd.Parameters.Add(New SqlCeParameter("actionTakenDate", loan.actionTakenDate))
            cmd.Parameters.Add(New SqlCeParameter("msa", loan.msa))
            cmd.Parameters.Add(New SqlCeParameter("state", loan.state))
            cmd.Parameters.Add(New SqlCeParameter("county", loan.county))
            cmd.Parameters.Add(New SqlCeParameter("tract", loan.tract))
            cmd.Parameters.Add(New SqlCeParameter("revenueCode", loan.revenueCode))
            cmd.Parameters.Add(New SqlCeParameter("incomeAmount", loan.incomeAmount))
            cmd.Parameters.Add(New SqlCeParameter("affiliateCode", loan.affiliateCode))
            cmd.Parameters.Add(New SqlCeParameter("syntaxEdits", loan.syntaxEdits))
            cmd.Parameters.Add(New SqlCeParameter("qualityEdits", loan.qualityEdits))
            cmd.Parameters.Add(New SqlCeParameter("validityEdits", loan.validityEdits))
            cmd.Parameters.Add(New SqlCeParameter("status", CInt(loan.status).ToString))

            cn.Open()

            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' On failure the scratch row is cleared, the error is logged and passed on, and
            ' LoanEdit then reports the check as failed.
            TempDelete(cn)
            LogError("Error in CreateNewTempTable - " & ex.Message)
            Throw
            'Bail out 
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the one TempCommDevLoan row with this loan and clears the loan's edit fields,
    ''' leaving cn closed. Failures are logged and passed on.
    ''' </summary>
    Private Sub CreateNewTempCDTable(ByVal cn As SqlCeConnection, ByRef loan As classLoan)

        'Create TempLoan should be called before any more error checks
        'This function is also called if the consistency edits are all filled out
        'Assume success
        Dim instTotal, instOrig, instPurch, instTotalAmt, instOrigAmt, instPurchAmt As String
        ' Copies of the loan's fields; these go into the scratch row, while the loan object keeps
        ' its original values.
        Dim affTotal, affOrig, affPurch, affTotalAmt, affOrigAmt, affPurchAmt As String


        Try

            ' TempDeleteCD leaves cn closed, which the later Open relies on.
            TempDeleteCD(cn)
            'If No TempLoan Table is found, create and populate it, assume that none exist or need to be removed
            loan.syntaxEdits = ""
            loan.qualityEdits = ""
            loan.validityEdits = ""

            ' Only the total field's length is tested for each group: when InstTotal is longer
            ' than six characters (for example "1234567"), all three institution counts are
            ' written as "", and the same applies to the amounts when InstTotalAmt is longer than
            ' eight. The affiliate groups below follow the same rule.
            If loan.InstTotal.Length > 6 Then
                instTotal = ""
                instOrig = ""
                instPurch = ""
            Else
                instTotal = loan.InstTotal
                instOrig = loan.InstOrig
                instPurch = loan.InstPurch
            End If

            If loan.InstTotalAmt.Length > 8 Then
                instTotalAmt = ""
                instOrigAmt = ""
                instPurchAmt = ""
            Else
                instTotalAmt = loan.InstTotalAmt
                instOrigAmt = loan.InstOrigAmt
                instPurchAmt = loan.InstPurchAmt
            End If


            If loan.AffTotal.Length > 6 Then
                affTotal = ""
                affOrig = ""
                affPurch = ""
            Else
                affTotal = loan.AffTotal
                affOrig = loan.AffOrig
                affPurch = loan.AffPurch
            End If

            If loan.AffTotalAmt.Length > 8 Then
                affTotalAmt = ""
                affOrigAmt = ""
                affPurchAmt = ""
            Else
                affTotalAmt = loan.AffTotalAmt
                affOrigAmt = loan.AffOrigAmt
                affPurchAmt = loan.AffPurchAmt
            End If

            Dim cmd As SqlCeCommand = cn.CreateCommand
            ' The insert has no column list, so values follow the table's column order. All three
            ' edit values are "" at this point, so their order among the placeholders does not
            ' change what is stored.
            cmd.CommandText = "insert into tempcommdevloan values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            ' Unlike the TempLoan copy, the loan type is stored without CInt normalisation.
            cmd.Parameters.Add(New SqlCeParameter("loanType", loan.loanType))
            cmd.Parameters.Add(New SqlCeParameter("instTotal", instTotal))
            cmd.Parameters.Add(New SqlCeParameter("instTotalAmt", instTotalAmt))
            cmd.Parameters.Add(New SqlCeParameter("affTotal", affTotal))
            cmd.Parameters.Add(New SqlCeParameter("affTotalAmt", affTotalAmt))
            cmd.Parameters.Add(New SqlCeParameter("instOrig", instOrig))
            cmd.Parameters.Add(New SqlCeParameter("instOrigAmt", instOrigAmt))
            cmd.Parameters.Add(New SqlCeParameter("instPurch", instPurch))
            cmd.Parameters.Add(New SqlCeParameter("instPurchAmt", instPurchAmt))
            cmd.Parameters.Add(New SqlCeParameter("affOrig", affOrig))
            cmd.Parameters.Add(New SqlCeParameter("affOrigAmt", affOrigAmt))
            cmd.Parameters.Add(New SqlCeParameter("affPurch", affPurch))
            cmd.Parameters.Add(New SqlCeParameter("affPurchAmt", affPurchAmt))
            cmd.Parameters.Add(New SqlCeParameter("sEdit", loan.syntaxEdits))
            cmd.Parameters.Add(New SqlCeParameter("vEdit", loan.validityEdits))
            cmd.Parameters.Add(New SqlCeParameter("qEdit", loan.qualityEdits))
            cmd.Parameters.Add(New SqlCeParameter("status", CInt(loan.status).ToString))

            cn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            TempDeleteCD(cn)
            LogError("Error in CreateNewTempCDTable - " & ex.Message)
            Throw
            'Bail out 
        Finally
            ' The Finally closes cn on every path, so LoanEdit always gets it back closed.
            cn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Deletes every TempLoan row. It opens cn only when cn is closed and always closes it
    ''' afterwards, even if the caller had it open, so callers that go on using cn must open it
    ''' again. Exceptions are not caught here.
    ''' </summary>
    Private Sub TempDelete(ByVal cn As SqlCeConnection)
        Dim cmd As New SqlCeCommand

        cmd = cn.CreateCommand
        cmd.CommandText = "Delete from TempLoan"

        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd.ExecuteNonQuery()
        cn.Close()

    End Sub

    ''' <summary>
    ''' Same as TempDelete but for TempCommDevLoan: it empties the table and leaves cn closed.
    ''' </summary>
    Private Sub TempDeleteCD(ByVal cn As SqlCeConnection)
        Dim cmd As New SqlCeCommand

        cmd = cn.CreateCommand
        cmd.CommandText = "Delete from TempCommDevLoan"

        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd.ExecuteNonQuery()
        cn.Close()

    End Sub

    ''' <summary>
    ''' Returns a new classLoan carrying only the syntax, quality and validity codes of the TempLoan
    ''' row that LoanEdit left behind. If the table is empty, those fields keep their defaults; if
    ''' several rows exist, the last row read wins. A null code fails the conversion, and the
    ''' scratch rows are then cleared and Nothing returned.
    ''' </summary>
    Public Overrides Function GetEdits() As COMMON.classLoan
        Dim loanTemp As New classLoan
        Dim cmd As New SqlCeCommand
        Dim rdr As SqlCeDataReader
        Dim cn As New SqlCeConnection("Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;")

        Try
            'Get edits
            cmd = cn.CreateCommand
            cmd.CommandText = "Select SyntaxEditCodes, QualityEditCodes, ValidityEditCodes From TempLoan"
            cn.Open()
            ' CloseConnection makes rdr.Close also close cn, so the Finally usually has nothing
            ' left to close.
            rdr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            While rdr.Read
                'Assign edit codes.
                loanTemp.syntaxEdits = rdr!SyntaxEditCodes
                loanTemp.qualityEdits = rdr!QualityEditCodes
                loanTemp.validityEdits = rdr!ValidityEditCodes
            End While

            rdr.Close()
        Catch ex As Exception
            TempDelete(cn)
            LogError(" GetEdits failed - " & ex.Message)
            Return Nothing
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
        Return loanTemp
    End Function

    ''' <summary>
    ''' Same as GetEdits, but reads the codes of the TempCommDevLoan row written for types 10 and
    ''' 11. On failure its Catch calls TempDelete, which empties TempLoan, not TempCommDevLoan, and
    ''' then returns Nothing.
    ''' </summary>
    Public Overrides Function GetCommDevLoanEdits() As COMMON.classLoan
        Dim loanTemp As New classLoan
        Dim cmd As New SqlCeCommand
        Dim rdr As SqlCeDataReader
        'Set CnString
        Dim cn As New SqlCeConnection("Data Source=" + MyBase.Filename + " ;" + "Max Database Size = 4000;")

        Try

            'Get edits
            cmd = cn.CreateCommand
            cmd.CommandText = "Select ValidityEditCodes, SyntaxEditCodes, QualityEditCodes From TempCommDevLoan"
            cn.Open()
            ' Closing the reader also closes cn because of CloseConnection.
            rdr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            While rdr.Read
                'Assign edit codes.
                loanTemp.syntaxEdits = rdr!SyntaxEditCodes
                loanTemp.qualityEdits = rdr!QualityEditCodes
                loanTemp.validityEdits = rdr!ValidityEditCodes
            End While
            rdr.Close()
        Catch ex As Exception
            ' The cleanup here works on TempLoan; the TempCommDevLoan row is left in place.
            TempDelete(cn)
            LogError(" GetCommDevLoanEdits failed - " & ex.Message)
            Return Nothing
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
        Return loanTemp


    End Function
#End Region

End Class
