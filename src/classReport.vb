' Builds report data from the SQL Server Compact file named by classDESApp.submission.Filename,
' turning a report name string into a TypeCode or LoanType filter and handing back DataSets or
' DataTables for the caller to render. Each public method creates its own connection, closes it in
' Finally, logs failures through classSubmission.LogError and returns Nothing, or 0 for the count.
' The assessment-area methods take a DataSet whose table 0 holds areas and table 1 their
' geographies, the shape getAllAAData and getCompleteAAData produce, and match each loan's MSA,
' state, county and tract against those geographies. Income codes come from a second file,
' CensusFilename, through two private lookups.
Imports CRA.classLoan
Imports System.Data.SqlServerCe
Imports COMMON

''' <summary>
''' Holds no fields: every method builds its connection from the current submission's file name, so
''' calls can come in any order and nothing is cached between them.
''' </summary>
Public Class classReport

#Region " Enums "

    Enum summaryOption As Integer
        NoSummary
        SummaryOnly
        SummaryAfterReport
    End Enum

    ''' <summary>
    ''' Chooses which edit-code columns getLoanEdits returns and which rows it keeps. All is reached
    ''' through Case Else there, so any value other than ValidityOnly and QualityOnly behaves like
    ''' All.
    ''' </summary>
    Enum selectedEditType As Integer
        All
        QualityOnly
        ValidityOnly
    End Enum

    ''' <summary>
    ''' Sort order for getLoanEdits and getLoanData. getLoanEdits honours only LoanNumber and sorts
    ''' every other value by LnEntryNumber; getLoanData also maps PropertyLocation and ActionTaken
    ''' to their own ORDER BY clauses.
    ''' </summary>
    Enum selectedOrder As Integer
        EntryOrder
        LoanNumber
        PropertyLocation
        ActionTaken
    End Enum

    ''' <summary>
    ''' Row restriction. ActionTaken makes getLoanEdits and getLoanData drop rows whose ActionDate
    ''' falls outside the given range after the query has run; LoanNumber makes getLoanData bound
    ''' LoanNumber in the SQL; All applies neither.
    ''' </summary>
    Enum selectRange As Integer
        All
        ActionTaken
        LoanNumber
    End Enum

#End Region ' Enums

#Region " Public Functions "

    ''' <summary>
    ''' Returns one table named Edits holding an identifying column, an EditCodes column and, when a
    ''' date range is asked for on a loan report, ActionDate. The SQL is built in three passes: the
    ''' edit-type field and filter, then the ActionDate field and ORDER BY for loan-style reports,
    ''' then the source table chosen by report name. Returns Nothing if the query or the date filter
    ''' throws.
    ''' </summary>
    Public Function getLoanEdits(ByVal reportType As String, ByVal selEditType As selectedEditType, ByVal selOrder As selectedOrder, ByVal actionDate As selectRange, ByVal sDate As Date, ByVal edate As Date) As DataSet

        Dim dsEdits As New DataSet
        Dim dbConn As SqlCeConnection
        Dim dbComm As SqlCeCommand
        Dim dbAdapter As New SqlCeDataAdapter
        Dim strFields As String
        Dim strWhere As String

        ' The connection is never opened here; SqlCeDataAdapter.Fill opens a closed connection
        ' itself and closes it again when it finishes.
        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        dbComm = dbConn.CreateCommand()

        Dim cmd As New SqlCeCommand("Select AsmtNumber as LoanNumber, ValidityEditCodes as EditCodes from AssessmentArea where ValidityEditCodes <> '' Order By AsmtNumber", dbConn)
        Dim drDataAdapter As New SqlCeDataAdapter(cmd)

        ' Build the select fields clause
        Select Case selEditType
            ' ValidityOnly filters on Status = 1 rather than on the code text, while QualityOnly
            ' filters on a non-empty QualityEditCodes. All joins the three code columns with
            ' single spaces and accepts rows that meet either condition, so validity 'V1', quality
            ' '' and syntax 'S2' yield 'V1  S2'.
            Case selectedEditType.ValidityOnly
                strFields = "ValidityEditCodes as EditCodes"
                strWhere = " and Status = 1"
            Case selectedEditType.QualityOnly
                strFields = "QualityEditCodes as EditCodes"
                strWhere = " and QualityEditCodes <> ''"
            Case Else
                strFields = "ValidityEditCodes + ' ' + QualityEditCodes + ' ' + SyntaxEditCodes as EditCodes"
                strWhere = " and (Status = 1 or QualityEditCodes <> '')"
        End Select

        ' include the action date field
        Select Case reportType
            ' These four reports get neither ActionDate nor an ORDER BY from this step. The
            ' Assessment Area query carries its own ordering, the Transmittal query never appends
            ' strWhere, and the two composite queries take only the edit filter built above.
            Case "Transmittal Sheet", "Assessment Area", "Community Development Composite", "Consortium/Third Party Composite"
            Case Else
                ' ActionDate is added only when a date range is requested; otherwise the result
                ' keeps two columns, the Columns.Contains check after Fill fails, and no date
                ' filtering happens.
                If actionDate = selectRange.ActionTaken Then
                    strFields &= ", ActionDate"
                End If
                Select Case selOrder
                    Case selectedOrder.LoanNumber
                        strWhere &= " Order By LoanNumber"
                    Case Else
                        ' EntryOrder, PropertyLocation and ActionTaken all end up here, because
                        ' this method distinguishes only a loan-number sort.
                        strWhere &= " Order By LnEntryNumber"
                End Select
        End Select

        ' now build the select statement
        Select Case reportType
            Case "Transmittal Sheet"
                ' Transmittal rows are limited to status 1 whatever the edit type, and strWhere is
                ' not appended, so the edit-type filter never applies to this report.
                dbComm.CommandText = "Select RespID, " & strFields & " from Transmittal where status = 1"

            Case "Assessment Area"

                If selEditType = selectedEditType.QualityOnly Then
                    ' The 1=2 condition makes both halves of the union return no rows, so
                    ' QualityOnly gives the caller an empty Edits table with LoanNumber and
                    ' EditCodes columns instead of an error.
                    dbComm.CommandText = "Select AsmtNumber as LoanNumber, ';' + ValidityEditCodes as EditCodes From AssessmentArea where ValidityEditCodes <> '' and 1=2 Union Select AsmtNumber as LoanNumber, ';' + Number + ', ' + ValidityEditCodes as EditCodes from AssessmentGeographies where ValidityEditCodes <> ''  and 1=2 Order By AsmtNumber"
                Else
                    ' Area-level and per-geography validity codes are unioned. Each EditCodes
                    ' value starts with ';' and geography rows also carry their Number, so
                    ' geography 3 with codes 'X' reads ';3, X'. Sorting by the numeric LoanNumber
                    ' and then Number keeps each area's codes together.
                    dbComm.CommandText = "Select convert(int, AsmtNumber) as LoanNumber, ';' + ValidityEditCodes as EditCodes, '' as Number From AssessmentArea where ValidityEditCodes <> '' Union Select convert(int, AsmtNumber) as LoanNumber, ';' + Number + ', ' + ValidityEditCodes as EditCodes, convert(int, Number) as Number from AssessmentGeographies where ValidityEditCodes <> '' Order By LoanNumber, Number"
                End If

            Case "Small Business"
                ' Report names map to Loan TypeCodes 1 through 9; each query is LoanNumber plus
                ' the edit-code field and the WHERE and ORDER BY tail built above.
                dbComm.CommandText = "Select LoanNumber, " & strFields & " from Loan where TypeCode = 1" & strWhere

            Case "Small Farm"
                dbComm.CommandText = "Select LoanNumber, " & strFields & " from Loan where TypeCode = 2" & strWhere

            Case "Other Lines/Loans for Small Business"
                dbComm.CommandText = "Select LoanNumber, " & strFields & " from Loan where TypeCode = 3" & strWhere

            Case "Home Equity"
                dbComm.CommandText = "Select LoanNumber, " & strFields & " from Loan where TypeCode = 4" & strWhere

            Case "Motor Vehicle"
                dbComm.CommandText = "Select LoanNumber, " & strFields & " from Loan where TypeCode = 5" & strWhere

            Case "Credit Card"
                dbComm.CommandText = "Select LoanNumber, " & strFields & " from Loan where TypeCode = 6" & strWhere

            Case "Other Secured Consumer"
                dbComm.CommandText = "Select LoanNumber, " & strFields & " from Loan where TypeCode = 7" & strWhere

            Case "Other Unsecured Consumer"
                dbComm.CommandText = "Select LoanNumber, " & strFields & " from Loan where TypeCode = 8" & strWhere

            Case "Other Miscellaneous Loan Data"
                dbComm.CommandText = "Select LoanNumber, " & strFields & " from Loan where TypeCode = 9" & strWhere

            Case "Community Development Composite"
                ' Composite reports read CommDevLoan with LoanType 10; the Case Else below uses
                ' LoanType 11 for every report name not listed.
                dbComm.CommandText = "Select LoanType, " & strFields & " from CommDevLoan where LoanType = 10" & strWhere

            Case Else
                dbComm.CommandText = "Select LoanType, " & strFields & " from CommDevLoan where LoanType = 11" & strWhere
        End Select

        Try
            dbAdapter.SelectCommand = dbComm
            ' Fill names the table Edits, and the code below reaches it as Tables(0), which is the
            ' same table because the DataSet starts empty.
            dbAdapter.Fill(dsEdits, "Edits")

            ' see if we need to restrict by date
            If actionDate = selectRange.ActionTaken And dsEdits.Tables(0).Columns.Contains("ActionDate") Then
                ' The date filter reads column 2 by position, so it depends on ActionDate being
                ' the third field selected. It is skipped for every report whose query has no
                ' ActionDate.
                For Each r As DataRow In dsEdits.Tables(0).Rows()
                    ' we have to format the action date since it is stored yyyymmdd
                    Dim testDate As String = r(2).ToString.PadRight(8, " ")
                    Dim loadDate As Date
                    ' Reorders yyyymmdd into mm/dd/yyyy for IsDate and CDate, which parse with the
                    ' current culture, so the filter relies on a culture that reads month first.
                    ' Shorter values were padded so Substring cannot run past the end: '1234'
                    ' becomes '  /  /1234', which IsDate rejects, so the row is deleted.
                    testDate = testDate.Substring(4, 2) & "/" & testDate.Substring(6, 2) & "/" & testDate.Substring(0, 4)
                    If Not IsDate(testDate) Then
                        ' Delete only marks a filled row as Deleted and leaves it in Rows, so
                        ' deleting inside this For Each does not disturb the enumeration;
                        ' AcceptChanges after the loop removes the marked rows.
                        r.Delete()
                    Else
                        loadDate = CDate(testDate)
                        ' Both bounds are inclusive: a row survives when sDate <= loadDate <=
                        ' edate. A yyyymmdd value parses to midnight, so an edate that carries a
                        ' time of day still keeps rows from its own day.
                        If loadDate < sDate Then
                            r.Delete()
                        ElseIf loadDate > edate Then
                            r.Delete()
                        End If
                    End If
                Next
            End If

            ' Commits the deletions so the returned table holds only the surviving rows; without
            ' this, callers would still find the deleted rows in Rows.
            dsEdits.AcceptChanges()

            Return dsEdits
        Catch ex As Exception
            ' The failure reaches the caller only as a Nothing return, so every caller must test
            ' for Nothing before touching the DataSet.
            classSubmission.LogError(" getLoanEdits in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns full loan detail rows for one loan category, sorted as requested and optionally
    ''' bounded by loan number in SQL or by action date after the fill. strStart and strEnd serve
    ''' both purposes: they are loan number bounds for LoanNumber and date strings for ActionTaken.
    ''' </summary>
    Public Function getLoanData(ByVal reportType As String, ByVal selOrder As selectedOrder, ByVal selectby As selectRange, ByVal strStart As String, ByVal strEnd As String) As DataSet
        Dim dsLoan As New DataSet
        Dim dbConn As SqlCeConnection
        Dim dbComm As SqlCeCommand
        Dim dbAdapter As New SqlCeDataAdapter
        Dim strWhere As String

        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        dbComm = dbConn.CreateCommand()

        ' Build the select fields clause
        If selectby = selectRange.LoanNumber Then
            ' The placeholders carry no names, so the parameters are matched in the order they are
            ' added: start before end. Both bounds are inclusive.
            strWhere = " and LoanNumber >= ? and LoanNumber <= ?"
            dbComm.Parameters.AddWithValue("start", strStart)
            dbComm.Parameters.AddWithValue("end", strEnd)
        Else
            strWhere = ""
        End If
        ' PropertyLocation sorts by MSA, state, county and then tract; ActionTaken sorts on the
        ' stored yyyymmdd values, which puts them in date order.
        Select Case selOrder
            Case selectedOrder.LoanNumber
                strWhere &= " Order By LoanNumber"
            Case selectedOrder.PropertyLocation
                strWhere &= " Order By MSA_Code, State_Code, County_Code, Tract_Code"
            Case selectedOrder.ActionTaken
                strWhere &= " Order By ActionDate"
            Case Else
                strWhere &= " Order By LnEntryNumber"
        End Select


        ' Only the TypeCode differs between branches. All of them select the same thirteen
        ' columns, so ActionDate is always at index 4, where the date filter reads it. Any
        ' unlisted report name falls to TypeCode 9.
        Select Case reportType
            Case "Small Business"
                dbComm.CommandText = "Select LoanNumber, TypeCode, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, Status from Loan where TypeCode = 1" & strWhere
            Case "Small Farm"
                dbComm.CommandText = "Select LoanNumber, TypeCode, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, Status from Loan where TypeCode = 2" & strWhere
            Case "Other Lines/Loans for Small Business"
                dbComm.CommandText = "Select LoanNumber, TypeCode, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, Status from Loan where TypeCode = 3" & strWhere
            Case "Home Equity"
                dbComm.CommandText = "Select LoanNumber, TypeCode, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, Status from Loan where TypeCode = 4" & strWhere
            Case "Motor Vehicle"
                dbComm.CommandText = "Select LoanNumber, TypeCode, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, Status from Loan where TypeCode = 5" & strWhere
            Case "Credit Card"
                dbComm.CommandText = "Select LoanNumber, TypeCode, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, Status from Loan where TypeCode = 6" & strWhere
            Case "Other Secured Consumer"
                dbComm.CommandText = "Select LoanNumber, TypeCode, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, Status from Loan where TypeCode = 7" & strWhere
            Case "Other Unsecured Consumer"
                dbComm.CommandText = "Select LoanNumber, TypeCode, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, Status from Loan where TypeCode = 8" & strWhere
            Case Else
                dbComm.CommandText = "Select LoanNumber, TypeCode, LoanAmount, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode, IncomeAmt, AffiliateCode, Status from Loan where TypeCode = 9" & strWhere
        End Select

        Try
            dbAdapter.SelectCommand = dbComm
            ' Fill without a table name creates a table named Table, reached below as Tables(0).
            dbAdapter.Fill(dsLoan)

            ' if we are sorting by action date, we have to restrict by date
            If selectby = selectRange.ActionTaken Then
                ' Runs whenever selectby is ActionTaken, whatever the sort order. strStart and
                ' strEnd pass through CDate on every row, so a bound that is not a date throws,
                ' and the Catch turns that into a Nothing return.
                For Each r As DataRow In dsLoan.Tables(0).Rows()
                    ' we have to format the action date since it is stored yyyymmdd
                    Dim testDate As String = r(4).ToString.PadRight(8, " ")
                    ' Same yyyymmdd to mm/dd/yyyy reordering and short-value padding as in
                    ' getLoanEdits, here reading ActionDate at index 4.
                    testDate = testDate.Substring(4, 2) & "/" & testDate.Substring(6, 2) & "/" & testDate.Substring(0, 4)
                    If Not IsDate(testDate) Then
                        r.Delete()
                    Else
                        Dim loadDate As Date = CDate(testDate)
                        ' Inclusive range: rows dated before strStart or after strEnd are marked
                        ' Deleted, and AcceptChanges then drops them.
                        If loadDate < CDate(strStart) Then
                            r.Delete()
                        ElseIf loadDate > CDate(strEnd) Then
                            r.Delete()
                        End If
                    End If
                Next
            End If

            ' Removes the rows the date filter marked; when no filter ran there is nothing to
            ' remove.
            dsLoan.AcceptChanges()
            Return dsLoan

        Catch ex As Exception
            classSubmission.LogError(" getLoanData in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns the aggregate rows of one composite category, Status included, in a table named
    ''' Table. The Community Development Composite shape adds affiliate and affiliate origination
    ''' and purchase columns that the other shape lacks, so callers must read columns according to
    ''' the report name; any other name gets the LoanType 11 shape.
    ''' </summary>
    Public Function getCompositeLoanData(ByVal reportType As String) As DataSet
        Dim dsComposite As New DataSet
        Dim dbConn As SqlCeConnection
        Dim dbComm As SqlCeCommand
        Dim dbAdapter As New SqlCeDataAdapter

        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        dbComm = dbConn.CreateCommand()

        Select Case reportType
            Case "Community Development Composite"
                dbComm.CommandText = "Select LoanCnt, LoanAmt, AffLoanCnt, AffLoanAmt, OrigCnt, OrigAmt, PurcCnt, PurcAmt, AffOrigCnt, AffOrigAmt, AffPurcCnt, AffPurcAmt, Status from CommDevLoan where LoanType = 10"

            Case Else
                dbComm.CommandText = "Select LoanCnt, LoanAmt, OrigCnt, OrigAmt, PurcCnt, PurcAmt, Status from CommDevLoan where LoanType = 11"

        End Select

        Try
            dbAdapter.SelectCommand = dbComm
            dbAdapter.Fill(dsComposite)
            Return dsComposite

        Catch ex As Exception
            classSubmission.LogError(" getCompositeLoanData in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns a Geo table with every geography row of the given area number, sorted numerically by
    ''' Number, and a Count table. The Convert(int, Number) sort means a Number that is not an
    ''' integer makes the query fail and the method return Nothing.
    ''' </summary>
    Public Function getAAGeo(ByVal AA As String) As DataSet
        Dim dsGeo As New DataSet
        Dim dbConn As SqlCeConnection
        Dim dbAdapter, dbAdapter2 As SqlCeDataAdapter

        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;Max Database Size = 4000;")
        dbAdapter = New SqlCeDataAdapter("Select * From AssessmentGeographies where AsmtNumber = ? Order By Convert(int, Number)", dbConn)
        dbAdapter.SelectCommand.Parameters.AddWithValue("AsmtArea", AA)
        ' Count(*) runs over the whole AssessmentArea table without the AA filter, so the Count
        ' table holds one row with the total number of areas in the file.
        dbAdapter2 = New SqlCeDataAdapter("Select Count(*) From AssessmentArea", dbConn)

        Try
            ' Opening once keeps the connection open across both fills, because Fill leaves an
            ' already open connection as it found it; Finally does the closing.
            dbConn.Open()
            dbAdapter.Fill(dsGeo, "Geo")
            dbAdapter2.Fill(dsGeo, "Count")
            Return dsGeo
        Catch ex As Exception
            classSubmission.LogError(" getAAGeo in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Gathers four tables, each limited to rows whose status is 2 or 4: CommDevLoan with LoanType
    ''' 10 counts and amounts plus affiliate figures, Consortium with LoanType 11 counts and amounts
    ''' only, and SmallBus and SmallFarm with TypeCode 1 and 2 loans. The loan tables are ordered by
    ''' AffiliateCode, so rows sharing a code sit next to each other.
    ''' </summary>
    Public Function getIRSData() As DataSet
        Dim dsIRS As New DataSet
        Dim dbConn As SqlCeConnection
        Dim dbAdapter, dbAdapter2, dbAdapter3, dbAdapter4 As SqlCeDataAdapter

        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        dbAdapter = New SqlCeDataAdapter("Select LoanCnt, LoanAmt, AffLoanCnt,AffLoanAmt From CommDevLoan where LoanType = 10 and (status = 2 or status = 4)", dbConn)
        dbAdapter2 = New SqlCeDataAdapter("Select LoanCnt, LoanAmt From CommDevLoan where LoanType = 11 and (status = 2 or status = 4)", dbConn)
        dbAdapter3 = New SqlCeDataAdapter("Select TypeCode, LoanAmount, AffiliateCode, State_Code, Tract_Code, RevenueCode, County_Code, MSA_Code From Loan where (status = 2 or status = 4) and TypeCode = 1 Order By TypeCode, AffiliateCode", dbConn)
        dbAdapter4 = New SqlCeDataAdapter("Select TypeCode, LoanAmount, AffiliateCode, State_Code, Tract_Code, RevenueCode, County_Code, MSA_Code From Loan where (status = 2 or status = 4) and TypeCode = 2 Order By TypeCode, AffiliateCode", dbConn)

        Try
            dbConn.Open()
            dbAdapter.Fill(dsIRS, "CommDevLoan")
            dbAdapter2.Fill(dsIRS, "Consortium")
            dbAdapter3.Fill(dsIRS, "SmallBus")
            dbAdapter4.Fill(dsIRS, "SmallFarm")
            dbConn.Close()
            Return dsIRS

        Catch ex As Exception
            classSubmission.LogError(" getIRSData in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns one table of status 2 or 4 rows for a report category, optionally narrowed by
    ''' location. For loan categories each row carries a CensusData key 'MSA / State / County /
    ''' Tract' with amount, action, affiliate and revenue codes, sorted by that key; for the two
    ''' CommDevLoan categories it returns their count and amount columns and ignores the location
    ''' arguments.
    ''' </summary>
    Public Function getCompositeData(ByVal loanType As String, ByVal msa As String, ByVal state As String, ByVal county As String, ByVal tract As String) As DataSet
        Dim dsComposite As New DataSet
        Dim dbConn As New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        Dim dbComm As SqlCeCommand = dbConn.CreateCommand()
        Dim dbAdapter As New SqlCeDataAdapter
        Dim strWhere As String

        ' Build the select clause
        strWhere = ""
        ' Each non-empty argument appends an AND clause and its parameter in the same order as the
        ' placeholders, so msa and tract alone give ' and MSA_Code = ? and Tract_Code = ?' with
        ' two parameters. An empty string means no filter on that field.
        If msa <> "" Then
            strWhere &= " and MSA_Code = ?"
            dbComm.Parameters.AddWithValue("msa", msa)
        End If
        If state <> "" Then
            strWhere &= " and State_Code = ?"
            dbComm.Parameters.AddWithValue("state", state)
        End If
        If county <> "" Then
            strWhere &= " and County_Code = ?"
            dbComm.Parameters.AddWithValue("county", county)
        End If
        If tract <> "" Then
            strWhere &= " and Tract_Code = ?"
            dbComm.Parameters.AddWithValue("tract", tract)
        End If

        Select Case loanType
            Case "Small Business"
                ' The TypeCode placeholder comes after strWhere in the text, so its parameter is
                ' added last to keep the positional order in step with the location parameters.
                dbComm.CommandText = "Select MSA_Code + ' / ' + State_Code + ' / ' + County_Code + ' / ' + Tract_Code as CensusData, LoanAmount, ActionType, AffiliateCode, RevenueCode from Loan where (status = 2 or status = 4)" & strWhere & " and TypeCode = ? Order By CensusData"
                dbComm.Parameters.AddWithValue("TypeCode", 1)

            Case "Small Farm"
                dbComm.CommandText = "Select MSA_Code + ' / ' + State_Code + ' / ' + County_Code + ' / ' + Tract_Code as CensusData, LoanAmount, ActionType, AffiliateCode, RevenueCode from Loan where (status = 2 or status = 4)" & strWhere & " and TypeCode = ? Order By CensusData"
                dbComm.Parameters.AddWithValue("TypeCode", 2)

            Case "Other Lines/Loans for Small Business"
                dbComm.CommandText = "Select MSA_Code + ' / ' + State_Code + ' / ' + County_Code + ' / ' + Tract_Code as CensusData, LoanAmount, ActionType, AffiliateCode, RevenueCode from Loan where (status = 2 or status = 4)" & strWhere & " and TypeCode = ? Order By CensusData"
                dbComm.Parameters.AddWithValue("TypeCode", 3)

            Case "Home Equity"
                dbComm.CommandText = "Select MSA_Code + ' / ' + State_Code + ' / ' + County_Code + ' / ' + Tract_Code as CensusData, LoanAmount, ActionType, AffiliateCode, RevenueCode from Loan where (status = 2 or status = 4)" & strWhere & " and TypeCode = ? Order By CensusData"
                dbComm.Parameters.AddWithValue("TypeCode", 4)

            Case "Motor Vehicle"
                dbComm.CommandText = "Select MSA_Code + ' / ' + State_Code + ' / ' + County_Code + ' / ' + Tract_Code as CensusData, LoanAmount, ActionType, AffiliateCode, RevenueCode from Loan where (status = 2 or status = 4)" & strWhere & " and TypeCode = ? Order By CensusData"
                dbComm.Parameters.AddWithValue("TypeCode", 5)

            Case "Credit Card"
                dbComm.CommandText = "Select MSA_Code + ' / ' + State_Code + ' / ' + County_Code + ' / ' + Tract_Code as CensusData, LoanAmount, ActionType, AffiliateCode, RevenueCode from Loan where (status = 2 or status = 4)" & strWhere & " and TypeCode = ? Order By CensusData"
                dbComm.Parameters.AddWithValue("TypeCode", 6)

            Case "Other Secured Consumer"
                dbComm.CommandText = "Select MSA_Code + ' / ' + State_Code + ' / ' + County_Code + ' / ' + Tract_Code as CensusData, LoanAmount, ActionType, AffiliateCode, RevenueCode from Loan where (status = 2 or status = 4)" & strWhere & " and TypeCode = ? Order By CensusData"
                dbComm.Parameters.AddWithValue("TypeCode", 7)

            Case "Other Unsecured Consumer"
                dbComm.CommandText = "Select MSA_Code + ' / ' + State_Code + ' / ' + County_Code + ' / ' + Tract_Code as CensusData, LoanAmount, ActionType, AffiliateCode, RevenueCode from Loan where (status = 2 or status = 4)" & strWhere & " and TypeCode = ? Order By CensusData"
                dbComm.Parameters.AddWithValue("TypeCode", 8)

            Case "Other Miscellaneous Loan Data"
                dbComm.CommandText = "Select MSA_Code + ' / ' + State_Code + ' / ' + County_Code + ' / ' + Tract_Code as CensusData, LoanAmount, ActionType, AffiliateCode, RevenueCode from Loan where (status = 2 or status = 4)" & strWhere & " and TypeCode = ? Order By CensusData"
                dbComm.Parameters.AddWithValue("TypeCode", 9)

            Case "Community Development Composite"
                dbComm.CommandText = "Select LoanCnt, LoanAmt, AffLoanCnt, AffLoanAmt, OrigCnt, OrigAmt, PurcCnt, PurcAmt, AffOrigCnt, AffOrigAmt, AffPurcCnt, AffPurcAmt from CommDevLoan where (status = 2 or status = 4) and LoanType = ?"
                ' Clear discards any location parameters added above, because this query has only
                ' the LoanType placeholder; for the composite reports the location arguments
                ' therefore have no effect.
                dbComm.Parameters.Clear()
                dbComm.Parameters.AddWithValue("TypeCode", 10)

            Case Else
                ' Every report name not listed above lands here and reads LoanType 11.
                dbComm.CommandText = "Select LoanCnt, LoanAmt, OrigCnt, OrigAmt, PurcCnt, PurcAmt from CommDevLoan where (status = 2 or status = 4) and LoanType = ?"
                dbComm.Parameters.Clear()
                dbComm.Parameters.AddWithValue("TypeCode", 11)
        End Select

        dbAdapter.SelectCommand = dbComm

        Try
            dbConn.Open()
            dbAdapter.Fill(dsComposite)
            dbConn.Close()
            Return dsComposite

        Catch ex As Exception
            classSubmission.LogError(" getCompositeData in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' For each report name in the list, adds a table of status counts, with the count at column 0
    ''' and the status at column 1, under a fixed table name for that category. One command and
    ''' adapter are reused with new text each time. Unlisted names all fill the Consortium table,
    ''' and a name repeated in the list appends its counts to the same table a second time.
    ''' </summary>
    Public Function getSubStatus(ByVal type As List(Of String)) As DataSet

        Dim dbConn As New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        Dim dsStatus As New DataSet
        Dim dbAdapter As New SqlCeDataAdapter
        Dim dbComm As New SqlCeCommand

        dbComm = dbConn.CreateCommand()
        ' Open runs before the Try, so an error opening the file reaches the caller instead of
        ' being logged and turned into Nothing.
        dbConn.Open()
        Try
            ' An empty list returns a DataSet with no tables.
            For Each t In type

                Select Case t

                    Case "Transmittal Sheet"
                        dbComm.CommandText = "Select count(status), status from Transmittal group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "Transmittal")

                    Case "Assessment Area"
                        dbComm.CommandText = "Select Count(status), status from AssessmentArea group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "AsmtArea")

                    Case "Small Business"
                        ' Loan categories share the Loan table, so each query narrows by TypeCode
                        ' before grouping; callers find the result by the table name given to
                        ' Fill, here SmallBusiness.
                        dbComm.CommandText = "Select count(status), status from Loan where TypeCode = 1 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "SmallBusiness")

                    Case "Small Farm"
                        dbComm.CommandText = "Select count(status), status from Loan where TypeCode = 2 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "SmallFarm")

                    Case "Other Lines/Loans for Small Business"
                        dbComm.CommandText = "Select count(status), status from Loan where TypeCode = 3 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "OtherSmallBusiness")

                    Case "Home Equity"
                        dbComm.CommandText = "Select count(status), status from Loan where TypeCode = 4 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "HomeEquity")

                    Case "Motor Vehicle"
                        dbComm.CommandText = "Select count(status), status from Loan where TypeCode = 5 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "MotorVehicle")

                    Case "Credit Card"
                        dbComm.CommandText = "Select count(status), status from Loan where TypeCode = 6 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "CreditCard")

                    Case "Other Secured Consumer"
                        dbComm.CommandText = "Select count(status), status from Loan where TypeCode = 7 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "Secured")

                    Case "Other Unsecured Consumer"
                        dbComm.CommandText = "Select count(status), status from Loan where TypeCode = 8 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "Unsecured")

                    Case "Other Miscellaneous Loan Data"
                        dbComm.CommandText = "Select count(status), status from Loan where TypeCode = 9 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "Misc")

                    Case "Community Development Composite"
                        dbComm.CommandText = "Select count(status), status from CommDevLoan where LoanType = 10 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "CommDev")

                    Case Else
                        dbComm.CommandText = "Select count(status), status from CommDevLoan where LoanType = 11 group by status"
                        dbAdapter.SelectCommand = dbComm
                        dbAdapter.Fill(dsStatus, "Consortium")

                End Select

            Next

            dbConn.Close()

            Return dsStatus

        Catch ex As Exception
            classSubmission.LogError(" getSubStatus in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Counts Loan rows whose TypeCode equals the CRALoanType value picked by report name; every
    ''' name, the two composite ones included, counts the Loan table. Returns 0 both for a category
    ''' with no rows and after a logged failure, so callers cannot tell the two apart.
    ''' </summary>
    Public Function getLoanCount(ByVal type As String) As Integer
        Dim dbConn As New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        Dim intCount As Integer
        Dim iType As CRALoanType

        Select Case type
            Case "Small Business"
                iType = CRALoanType.SmallBusiness
            Case "Small Farm"
                iType = CRALoanType.SmallFarm
            Case "Other Lines/Loans for Small Business"
                iType = CRALoanType.OtherSmallBusiness
            Case "Home Equity"
                iType = CRALoanType.HomeEquity
            Case "Motor Vehicle"
                iType = CRALoanType.MotorVehicle
            Case "Credit Card"
                iType = CRALoanType.CreditCard
            Case "Other Secured Consumer"
                iType = CRALoanType.Secured
            Case "Other Unsecured Consumer"
                iType = CRALoanType.Unsecured
            Case "Other Miscellaneous Loan Data"
                iType = CRALoanType.Miscellaneous
            Case "Community Development Composite"
                iType = CRALoanType.CommunityDevelopment
            Case Else
                iType = CRALoanType.Consortium
        End Select

        Dim dbComm As New SqlCeCommand("Select Count(*) From loan where TypeCode=?", dbConn)

        ' CInt sends the enum's underlying integer, which is the value the query compares with
        ' TypeCode.
        dbComm.Parameters.AddWithValue("TypeCode", CInt(iType))

        Try
            dbConn.Open()
            ' ExecuteScalar returns Count(*) as an Object, which is converted to Integer on
            ' assignment.
            intCount = dbComm.ExecuteScalar()
            dbConn.Close()
            Return intCount
        Catch ex As Exception
            classSubmission.LogError(" getLoanCount in classReport failed - " & ex.Message)
            Return 0
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Loads every assessment area into AssessArea and every geography into AssessGeo, ordered
    ''' numerically by area number and, for geographies, by Number within each area. The income,
    ''' in-versus-out and revenue methods read such a DataSet as Tables(0) and Tables(1). An
    ''' AsmtNumber or Number that is not an integer makes the Convert fail and the method return
    ''' Nothing.
    ''' </summary>
    Public Function getAllAAData() As DataSet
        Dim dsAllAANew As New DataSet
        Dim dbConn As SqlCeConnection
        Dim dbAdapter, dbAdapter2 As SqlCeDataAdapter
        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        dbAdapter = New SqlCeDataAdapter("Select * FROM AssessmentArea ORDER BY Convert(int, AsmtNumber)", dbConn)
        dbAdapter2 = New SqlCeDataAdapter("Select * FROM AssessmentGeographies Order By Convert(int, AsmtNumber), Convert(int, Number)", dbConn)
        Try
            ' The connection starts closed, so each Fill opens and closes it on its own.
            dbAdapter.Fill(dsAllAANew, "AssessArea")
            dbAdapter2.Fill(dsAllAANew, "AssessGeo")
            Return dsAllAANew
        Catch ex As Exception
            classSubmission.LogError(" getAllAAData in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Same two tables as getAllAAData, limited to assessment areas with status 2 or 4.
    ''' </summary>
    Public Function getCompleteAAData() As DataSet
        Dim dsAllAANew As New DataSet
        Dim dbConn As SqlCeConnection
        Dim dbAdapter, dbAdapter2 As SqlCeDataAdapter
        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        dbAdapter = New SqlCeDataAdapter("Select * FROM AssessmentArea Where Status = 2 Or Status = 4 ORDER BY Convert(int, AsmtNumber)", dbConn)
        ' The subquery repeats the area filter, so AssessGeo holds only geographies whose areas
        ' appear in AssessArea and both tables describe the same set of areas.
        dbAdapter2 = New SqlCeDataAdapter("Select * FROM AssessmentGeographies where AsmtNumber In (Select AsmtNumber from AssessmentArea Where Status = 2 Or Status = 4) Order By Convert(int, AsmtNumber), Convert(int, Number)", dbConn)
        Try
            dbAdapter.Fill(dsAllAANew, "AssessArea")
            dbAdapter2.Fill(dsAllAANew, "AssessGeo")
            Return dsAllAANew
        Catch ex As Exception
            classSubmission.LogError(" getAllAAData in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Builds one row per match between an eligible loan and an assessment-area geography, tagged
    ''' with the area number and the census income code for the loan's tract. dsAA must hold areas
    ''' in table 0 and geographies in table 1, with the area number at column 0 of both. A geography
    ''' whose column 2 is '+' adds matching loans; any other value removes matching rows already
    ''' added for that area.
    ''' </summary>
    Public Function getIncomeDataByAA(ByVal dsAA As DataSet, ByVal reportType As String) As DataTable

        Dim dbConn As SqlCeConnection
        Dim dbAdapter As SqlCeDataAdapter
        Dim dsData As New DataSet
        Dim tblInc As New DataTable
        Dim columns = tblInc.Columns
        Dim incomeCode As String
        Dim type As Integer
        Dim tblMedFamIncAA As New DataTable


        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        ' Keeps loans whose Status is neither 1 nor 3; rows with a null Status are also left out,
        ' because neither comparison is true for null.
        dbAdapter = New SqlCeDataAdapter("Select LoanNumber, MSA_Code, State_Code, County_Code, Tract_Code, LoanAmount from Loan where TypeCode = ? and Status <> 1 and Status <> 3", dbConn)
        ' Columns added by name alone are String columns, so every value stored here, LoanAmount
        ' included, is held as text.
        columns.Add("AANumber")
        columns.Add("MSA_Code")
        columns.Add("State_Code")
        columns.Add("County_Code")
        columns.Add("Tract_Code")
        columns.Add("Income_Code")
        columns.Add("LoanAmount")


        ' Clone copies the geography table's schema without its rows, giving a scratch table that
        ' ImportRow fills with one area's geographies at a time.
        tblMedFamIncAA = dsAA.Tables(1).Clone

        ' Report names map to Loan TypeCodes; any name not listed falls to 9.
        Select Case reportType
            Case "Small Business"
                type = 1
            Case "Small Farm"
                type = 2
            Case "Other Lines/Loans for Small Business"
                type = 3
            Case "Home Equity"
                type = 4
            Case "Motor Vehicle"
                type = 5
            Case "Credit Card"
                type = 6
            Case "Other Secured Consumer"
                type = 7
            Case "Other Unsecured Consumer"
                type = 8
            Case Else
                type = 9
        End Select

        dbAdapter.SelectCommand.Parameters.AddWithValue("TypeCode", type)

        Try
            dbConn.Open()
            dbAdapter.Fill(dsData)
            ' All loans are loaded and the connection closed before matching starts, so the loops
            ' below hold no connection to the submission file; GetIncomeCode opens its own census
            ' connection for each match.
            dbConn.Close()


            'start here with the loan table, get the msa, state, county, and tract for each loan
            'get medFamilyIncome for each record
            'Then start with the assessment area table and get the msa, state, county, and tract for each loan area
            '   Compare the loan msa, state, county, and tract to the Assessment area msa, state, county and tract
            '   If they are the same then add make calculation and add to calculation Table

            For Each dsrAA As DataRow In dsData.Tables(0).Rows()
                ' Column 4 is the loan's tract, and a loan whose tract is NA never produces a row.
                ' Otherwise every area is visited, so a loan inside several areas, or matched by
                ' several '+' geographies of one area, gets one row per match.
                If dsrAA(4) <> "NA" Then
                    For Each dsrAssessArea As DataRow In dsAA.Tables(0).Rows()
                        ' The scratch table is cleared and refilled for every pair of loan and
                        ' area, so the geography table is scanned once per pair and the work grows
                        ' with loans times areas times geographies.
                        tblMedFamIncAA.Clear()
                        For Each dsrSecondAA As DataRow In dsAA.Tables(1).Rows()
                            ' Keeps only geographies whose column 0 equals this area's column 0,
                            ' in their order in dsAA.Tables(1); that order decides when exclusions
                            ' run relative to inclusions.
                            If dsrSecondAA(0) = dsrAssessArea(0) Then
                                tblMedFamIncAA.ImportRow(dsrSecondAA)
                            End If
                        Next
                        For Each dsrMedFamIncomeAA As DataRow In tblMedFamIncAA.Rows
                            ' The six branches choose which fields to compare from which of
                            ' geography columns 6, 3, 4 and 5 are not NA; the comparisons check
                            ' them against the loan's MSA, state, county and tract. Any other
                            ' pattern, for example a tract alone, matches nothing. This first
                            ' pattern compares the MSA alone.
                            If ((dsrMedFamIncomeAA(6).ToString <> "NA" And dsrMedFamIncomeAA(3) = "NA" And dsrMedFamIncomeAA(4) = "NA") And (dsrMedFamIncomeAA(5).ToString = "NA")) Then
                                ' '+' marks an inclusion geography; the Else path treats every
                                ' other value as an exclusion.
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    If dsrAA(1) = dsrMedFamIncomeAA(6) Then
                                        ' If the census lookup fails, GetIncomeCode returns
                                        ' Nothing and the row is added with no income code.
                                        incomeCode = GetIncomeCode(dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4))
                                        ' Each row stores the area number from geography column 0,
                                        ' then the loan's location, the income code and the
                                        ' amount, in the order of tblInc's columns.
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    ' The exclusion scans the whole result table, so it removes
                                    ' rows for this area that were added for earlier loans as well
                                    ' as the current one. A row added by an inclusion that follows
                                    ' the exclusion in geography order is removed only when a
                                    ' later loan's pass reaches the exclusion again.
                                    If tblInc.Rows.Count > 0 Then
                                        ' The upper bound is fixed when the loop starts, so the
                                        ' Count check below ends the loop once deletions have
                                        ' shortened the table.
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(1) = dsrMedFamIncomeAA(6) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    ' After Delete and AcceptChanges the row is gone and
                                                    ' later rows shift down one place; stepping r back
                                                    ' makes Next revisit the same index. With rows 0 to
                                                    ' 4 and row 2 deleted, the old row 3 is examined
                                                    ' next at index 2.
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next

                                    End If
                                End If
                            ElseIf ((dsrMedFamIncomeAA(6).ToString <> "NA" And dsrMedFamIncomeAA(3) <> "NA" And dsrMedFamIncomeAA(4) = "NA") And (dsrMedFamIncomeAA(5).ToString = "NA")) Then
                                'msa and cty are not NA and tract is NA then check msa and cty
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    ' Matches on MSA and state: geography column 3 is the value
                                    ' compared with the loan's State_Code.
                                    If dsrAA(1) = dsrMedFamIncomeAA(6) And dsrAA(2) = dsrMedFamIncomeAA(3) Then
                                        incomeCode = GetIncomeCode(dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(1) = dsrMedFamIncomeAA(6) And tblInc.Rows(r)(2) = dsrMedFamIncomeAA(3) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            ElseIf ((dsrMedFamIncomeAA(6).ToString = "NA" And dsrMedFamIncomeAA(3) <> "NA" And dsrMedFamIncomeAA(4) <> "NA") And (dsrMedFamIncomeAA(5).ToString = "NA")) Then
                                ' MSA is NA and state and county are present, so the loan matches
                                ' on state and county whatever its MSA.
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    If dsrAA(3) = dsrMedFamIncomeAA(4) And dsrAA(2) = dsrMedFamIncomeAA(3) Then
                                        incomeCode = GetIncomeCode(dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(3) = dsrMedFamIncomeAA(4) And tblInc.Rows(r)(2) = dsrMedFamIncomeAA(3) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            ElseIf ((dsrMedFamIncomeAA(6).ToString = "NA" And dsrMedFamIncomeAA(3) <> "NA" And dsrMedFamIncomeAA(4) <> "NA") And (dsrMedFamIncomeAA(5).ToString <> "NA")) Then
                                ' State, county and tract are present with MSA NA, and all three
                                ' must equal the loan's values.
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    If dsrAA(3) = dsrMedFamIncomeAA(4) And dsrAA(2) = dsrMedFamIncomeAA(3) And dsrAA(4) = dsrMedFamIncomeAA(5) Then
                                        incomeCode = GetIncomeCode(dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(3) = dsrMedFamIncomeAA(4) And tblInc.Rows(r)(2) = dsrMedFamIncomeAA(3) And tblInc.Rows(r)(4) = dsrMedFamIncomeAA(5) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            ElseIf ((dsrMedFamIncomeAA(6).ToString <> "NA" And dsrMedFamIncomeAA(3) <> "NA" And dsrMedFamIncomeAA(4) <> "NA") And (dsrMedFamIncomeAA(5).ToString = "NA")) Then
                                'msa, cty, tract are not NA then check for msa, cty, tract and msa
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    ' MSA, state and county must all match; the tract is not
                                    ' compared.
                                    If dsrAA(1) = dsrMedFamIncomeAA(6) And dsrAA(3) = dsrMedFamIncomeAA(4) And dsrAA(2) = dsrMedFamIncomeAA(3) Then
                                        incomeCode = GetIncomeCode(dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(1) = dsrMedFamIncomeAA(6) And tblInc.Rows(r)(3) = dsrMedFamIncomeAA(4) And tblInc.Rows(r)(2) = dsrMedFamIncomeAA(3) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            ElseIf ((dsrMedFamIncomeAA(6).ToString <> "NA" And dsrMedFamIncomeAA(3) <> "NA" And dsrMedFamIncomeAA(4) <> "NA") And (dsrMedFamIncomeAA(5).ToString <> "NA")) Then
                                'msa, cty, tract are not NA then check for msa, cty, tract and msa, cty and tract
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    ' All four location fields must equal the loan's values.
                                    If dsrAA(1) = dsrMedFamIncomeAA(6) And dsrAA(3) = dsrMedFamIncomeAA(4) And dsrAA(2) = dsrMedFamIncomeAA(3) And dsrAA(4) = dsrMedFamIncomeAA(5) Then
                                        incomeCode = GetIncomeCode(dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(1) = dsrMedFamIncomeAA(6) And tblInc.Rows(r)(3) = dsrMedFamIncomeAA(4) And tblInc.Rows(r)(2) = dsrMedFamIncomeAA(3) And tblInc.Rows(r)(4) = dsrMedFamIncomeAA(5) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            End If
                        Next
                    Next
                Else
                    Continue For
                End If
            Next

            ' An empty table, not Nothing, comes back when no loan matches; Nothing means
            ' something inside the Try threw.
            Return tblInc

        Catch ex As Exception
            classSubmission.LogError(" getIncomeDataByAA in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Uses the same loan-to-geography matching as getIncomeDataByAA, but the income code comes
    ''' from the loan's own IncomeAmt set against the median family income for its MSA and state,
    ''' rather than from the tract's census code. Only the names Home Equity through Other Unsecured
    ''' Consumer map to TypeCodes 4 to 8; every other name reads TypeCode 9.
    ''' </summary>
    Public Function getIncomeDataByBorrower(ByVal dsAA As DataSet, ByVal reportType As String) As DataTable
        Dim tblInc As New DataTable
        Dim columns = tblInc.Columns
        Dim incomeCode As String
        Dim type As Integer
        Dim tblMedFamIncAA As New DataTable

        Dim dsData As New DataSet
        Dim dbConn As SqlCeConnection
        Dim dbAdapter As SqlCeDataAdapter

        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        ' IncomeAmt is column 6 of each loan row; it is passed to GetIncomeCodeByBorrower, whose
        ' Integer parameter converts it at the call.
        dbAdapter = New SqlCeDataAdapter("Select LoanNumber, MSA_Code, State_Code, County_Code, Tract_Code, LoanAmount, IncomeAmt from Loan where TypeCode = ? and Status <> 1 and Status <> 3", dbConn)
        columns.Add("AANumber")
        columns.Add("MSA_Code")
        columns.Add("State_Code")
        columns.Add("County_Code")
        columns.Add("Tract_Code")
        columns.Add("Income_Code")
        columns.Add("LoanAmount")
        columns.Add("IncomeAmount")

        ' Scratch copy of the geography schema, refilled for each loan and area as in
        ' getIncomeDataByAA.
        tblMedFamIncAA = dsAA.Tables(1).Clone

        Select Case reportType
            Case "Home Equity"
                type = 4
            Case "Motor Vehicle"
                type = 5
            Case "Credit Card"
                type = 6
            Case "Other Secured Consumer"
                type = 7
            Case "Other Unsecured Consumer"
                type = 8
            Case Else
                type = 9
        End Select
        dbAdapter.SelectCommand.Parameters.AddWithValue("TypeCode", type)

        Try
            dbConn.Open()
            dbAdapter.Fill(dsData)
            dbConn.Close()

            For Each dsrAA As DataRow In dsData.Tables(0).Rows()
                ' Loans whose tract is NA are skipped here too, even though the borrower income
                ' code does not use the tract.
                If dsrAA(4) <> "NA" Then
                    For Each dsrAssessArea As DataRow In dsAA.Tables(0).Rows()
                        tblMedFamIncAA.Clear()
                        For Each dsrSecondAA As DataRow In dsAA.Tables(1).Rows()
                            If dsrSecondAA(0) = dsrAssessArea(0) Then
                                tblMedFamIncAA.ImportRow(dsrSecondAA)
                            End If
                        Next
                        For Each dsrMedFamIncomeAA As DataRow In tblMedFamIncAA.Rows
                            ' The six NA patterns and the split between '+' and exclusion
                            ' geographies are the same as in getIncomeDataByAA; only the source of
                            ' the income code changes.
                            If ((dsrMedFamIncomeAA(6).ToString <> "NA" And dsrMedFamIncomeAA(3) = "NA" And dsrMedFamIncomeAA(4) = "NA") And (dsrMedFamIncomeAA(5).ToString = "NA")) Then
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    If dsrAA(1) = dsrMedFamIncomeAA(6) Then
                                        ' County and tract are not passed, so the code depends
                                        ' only on MSA, state and the borrower's income.
                                        incomeCode = GetIncomeCodeByBorrower(dsrAA(1), dsrAA(2), dsrAA(6))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        ' Same whole-table exclusion scan as in getIncomeDataByAA:
                                        ' fixed upper bound, Count check, and r stepped back after
                                        ' each delete.
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(1) = dsrMedFamIncomeAA(6) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            ElseIf ((dsrMedFamIncomeAA(6).ToString <> "NA" And dsrMedFamIncomeAA(3) <> "NA" And dsrMedFamIncomeAA(4) = "NA") And (dsrMedFamIncomeAA(5).ToString = "NA")) Then
                                'msa and cty are not NA and tract is NA then check mas and cty
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    If dsrAA(1) = dsrMedFamIncomeAA(6) And dsrAA(2) = dsrMedFamIncomeAA(3) Then
                                        incomeCode = GetIncomeCodeByBorrower(dsrAA(1), dsrAA(2), dsrAA(6))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(1) = dsrMedFamIncomeAA(6) And tblInc.Rows(r)(2) = dsrMedFamIncomeAA(3) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            ElseIf ((dsrMedFamIncomeAA(6).ToString = "NA" And dsrMedFamIncomeAA(3) <> "NA" And dsrMedFamIncomeAA(4) <> "NA") And (dsrMedFamIncomeAA(5).ToString = "NA")) Then
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    ' MSA is NA here, so only state and county decide the match.
                                    If dsrAA(3) = dsrMedFamIncomeAA(4) And dsrAA(2) = dsrMedFamIncomeAA(3) Then
                                        incomeCode = GetIncomeCodeByBorrower(dsrAA(1), dsrAA(2), dsrAA(6))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(3) = dsrMedFamIncomeAA(4) And tblInc.Rows(r)(2) = dsrMedFamIncomeAA(3) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            ElseIf ((dsrMedFamIncomeAA(6).ToString = "NA" And dsrMedFamIncomeAA(3) <> "NA" And dsrMedFamIncomeAA(4) <> "NA") And (dsrMedFamIncomeAA(5).ToString <> "NA")) Then
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    ' State, county and tract must all match, with the MSA
                                    ' ignored.
                                    If dsrAA(3) = dsrMedFamIncomeAA(4) And dsrAA(2) = dsrMedFamIncomeAA(3) And dsrAA(4) = dsrMedFamIncomeAA(5) Then
                                        incomeCode = GetIncomeCodeByBorrower(dsrAA(1), dsrAA(2), dsrAA(6))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(3) = dsrMedFamIncomeAA(4) And tblInc.Rows(r)(2) = dsrMedFamIncomeAA(3) And tblInc.Rows(r)(4) = dsrMedFamIncomeAA(5) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            ElseIf ((dsrMedFamIncomeAA(6).ToString <> "NA" And dsrMedFamIncomeAA(3) <> "NA" And dsrMedFamIncomeAA(4) <> "NA") And (dsrMedFamIncomeAA(5).ToString = "NA")) Then
                                'msa, cty, tract are not NA then check for msa, cty, tract and msa
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    If dsrAA(1) = dsrMedFamIncomeAA(6) And dsrAA(3) = dsrMedFamIncomeAA(4) And dsrAA(2) = dsrMedFamIncomeAA(3) Then
                                        incomeCode = GetIncomeCodeByBorrower(dsrAA(1), dsrAA(2), dsrAA(6))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(1) = dsrMedFamIncomeAA(6) And tblInc.Rows(r)(3) = dsrMedFamIncomeAA(4) And tblInc.Rows(r)(2) = dsrMedFamIncomeAA(3) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            ElseIf ((dsrMedFamIncomeAA(6).ToString <> "NA" And dsrMedFamIncomeAA(3) <> "NA" And dsrMedFamIncomeAA(4) <> "NA") And (dsrMedFamIncomeAA(5).ToString <> "NA")) Then
                                'msa, cty, tract are not NA then check for msa, cty, tract and msa, cty and tract
                                If dsrMedFamIncomeAA(2) = "+" Then
                                    ' All four location fields must equal the loan's values before
                                    ' a row is added.
                                    If dsrAA(1) = dsrMedFamIncomeAA(6) And dsrAA(3) = dsrMedFamIncomeAA(4) And dsrAA(2) = dsrMedFamIncomeAA(3) And dsrAA(4) = dsrMedFamIncomeAA(5) Then
                                        incomeCode = GetIncomeCodeByBorrower(dsrAA(1), dsrAA(2), dsrAA(6))
                                        tblInc.Rows.Add(dsrMedFamIncomeAA(0), dsrAA(1), dsrAA(2), dsrAA(3), dsrAA(4), incomeCode, dsrAA(5))
                                    End If
                                Else
                                    If tblInc.Rows.Count > 0 Then
                                        For r As Integer = 0 To tblInc.Rows.Count - 1
                                            If tblInc.Rows.Count > r Then
                                                If tblInc.Rows(r)(1) = dsrMedFamIncomeAA(6) And tblInc.Rows(r)(3) = dsrMedFamIncomeAA(4) And tblInc.Rows(r)(2) = dsrMedFamIncomeAA(3) And tblInc.Rows(r)(4) = dsrMedFamIncomeAA(5) And tblInc.Rows(r)(0) = dsrMedFamIncomeAA(0) Then
                                                    tblInc.Rows(r).Delete()
                                                    r = r - 1
                                                    tblInc.AcceptChanges()
                                                End If
                                            Else
                                                Exit For
                                            End If
                                        Next
                                    End If
                                End If
                            End If
                        Next
                    Next
                Else
                    Continue For
                End If
            Next

            Return tblInc

        Catch ex As Exception
            classSubmission.LogError(" getIncomeDataByBorrower in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Classifies each eligible loan of the category as In or Out. Unlike the income methods it
    ''' scans every geography in dsAA.Tables(1) together, whatever area it belongs to. Each loan
    ''' ends with exactly one row: In when a '+' geography matches it, Out when none does or its
    ''' tract is NA. Exclusion geographies flip matching rows to Out instead of deleting them.
    ''' </summary>
    Public Function getInVsOutData(ByVal dsAA As DataSet, ByVal reportType As String) As DataTable
        Dim tblInVsOut As New DataTable
        Dim columns = tblInVsOut.Columns
        Dim type As Integer

        Dim dsData As New DataSet
        Dim dbConn As SqlCeConnection
        Dim dbAdapter As SqlCeDataAdapter

        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        ' Same loan selection as the income methods: the chosen TypeCode with Status neither 1 nor
        ' 3.
        dbAdapter = New SqlCeDataAdapter("Select LoanNumber, MSA_Code, State_Code, County_Code, Tract_Code, LoanAmount from Loan where TypeCode = ? and Status <> 1 and Status <> 3", dbConn)
        columns.Add("MSA_Code")
        columns.Add("State_Code")
        columns.Add("County_Code")
        columns.Add("Tract_Code")
        columns.Add("LoanAmount")
        columns.Add("In_Or_Out")
        columns.Add("LoanNumber")


        Select Case reportType
            Case "Small Business"
                type = 1
            Case "Small Farm"
                type = 2
            Case "Other Lines/Loans for Small Business"
                type = 3
            Case "Home Equity"
                type = 4
            Case "Motor Vehicle"
                type = 5
            Case "Credit Card"
                type = 6
            Case "Other Secured Consumer"
                type = 7
            Case "Other Unsecured Consumer"
                type = 8
            Case Else
                type = 9
        End Select

        dbAdapter.SelectCommand.Parameters.AddWithValue("TypeCode", type)

        Try
            dbConn.Open()
            dbAdapter.Fill(dsData)
            dbConn.Close()

            For Each dsrLoan As DataRow In dsData.Tables(0).Rows()
                ' bIn is reset for each loan and records whether the loan already has its row;
                ' this blocks a second In row and stops the final Out row from being added.
                Dim bIn As Boolean = False
                For Each dsrAA As DataRow In dsAA.Tables(1).Rows()
                    ' The tract test sits inside the geography loop, so a loan with tract NA is
                    ' handled at the first geography: it gets an Out row and the loop exits. With
                    ' no geographies at all the body never runs, and the check after the loop adds
                    ' the Out row instead.
                    If dsrLoan(4) <> "NA" Then
                        If ((dsrAA(6).ToString <> "NA" And dsrAA(3) = "NA" And dsrAA(4) = "NA") And (dsrAA(5).ToString = "NA")) Then
                            ' lets look for the state code only
                            If dsrAA(2) = "+" Then
                                ' Geography column 6 is compared with the loan's MSA_Code, the
                                ' same column roles as in the income methods.
                                If dsrLoan(1) = dsrAA(6) Then
                                    If bIn = False Then
                                        tblInVsOut.Rows.Add(dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4), dsrLoan(5), "In")
                                    End If
                                    bIn = True
                                End If
                            Else
                                ' An exclusion turns every existing row with matching fields to
                                ' Out, rows of earlier loans included. It changes the flag in
                                ' place, so the row count stays the same and no index adjustment
                                ' is needed. A loan matched only by exclusions still gets Out at
                                ' the end, because bIn stays False.
                                If tblInVsOut.Rows.Count > 0 Then
                                    For Me_Row As Integer = 0 To tblInVsOut.Rows.Count - 1
                                        If tblInVsOut.Rows(Me_Row)(0) = dsrAA(6) Then
                                            tblInVsOut.Rows(Me_Row)(5) = "Out"
                                            tblInVsOut.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        ElseIf ((dsrAA(6).ToString <> "NA" And dsrAA(3) <> "NA" And dsrAA(4) = "NA") And (dsrAA(5).ToString = "NA")) Then
                            ' lets look for the state code and the county code
                            If dsrAA(2) = "+" Then
                                If dsrLoan(1) = dsrAA(6) And dsrLoan(2) = dsrAA(3) Then
                                    If bIn = False Then
                                        tblInVsOut.Rows.Add(dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4), dsrLoan(5), "In")
                                    End If
                                    bIn = True
                                End If
                            Else
                                If tblInVsOut.Rows.Count > 0 Then
                                    For Me_Row As Integer = 0 To tblInVsOut.Rows.Count - 1
                                        If tblInVsOut.Rows(Me_Row)(0) = dsrAA(6) And tblInVsOut.Rows(Me_Row)(1) = dsrAA(3) Then
                                            tblInVsOut.Rows(Me_Row)(5) = "Out"
                                            tblInVsOut.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        ElseIf ((dsrAA(6).ToString = "NA" And dsrAA(3) <> "NA" And dsrAA(4) <> "NA") And (dsrAA(5).ToString = "NA")) Then
                            ' lets look for the county code, tract code but get the state code from the loan
                            If dsrAA(2) = "+" Then
                                ' A '+' geography with MSA NA, state S and county C marks a loan
                                ' with state S and county C as In whatever its MSA; a later
                                ' non-'+' geography with state S, county C and tract T then flips
                                ' rows holding those three values to Out.
                                If dsrLoan(3) = dsrAA(4) And dsrLoan(2) = dsrAA(3) Then
                                    If bIn = False Then
                                        tblInVsOut.Rows.Add(dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4), dsrLoan(5), "In")
                                    End If
                                    bIn = True
                                End If
                            Else
                                If tblInVsOut.Rows.Count > 0 Then
                                    For Me_Row As Integer = 0 To tblInVsOut.Rows.Count - 1
                                        If tblInVsOut.Rows(Me_Row)(2) = dsrAA(4) And tblInVsOut.Rows(Me_Row)(1) = dsrAA(3) Then
                                            tblInVsOut.Rows(Me_Row)(5) = "Out"
                                            tblInVsOut.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        ElseIf ((dsrAA(6).ToString = "NA" And dsrAA(3) <> "NA" And dsrAA(4) <> "NA" And dsrAA(5).ToString <> "NA")) Then
                            ' lets look for the county code, tract code and tenth but use the state code from the loan
                            If dsrAA(2) = "+" Then
                                ' State, county and tract must all match; the MSA is not compared.
                                If dsrLoan(3) = dsrAA(4) And dsrLoan(2) = dsrAA(3) And dsrLoan(4) = dsrAA(5) Then
                                    If bIn = False Then
                                        tblInVsOut.Rows.Add(dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4), dsrLoan(5), "In")
                                    End If
                                    bIn = True
                                End If
                            Else
                                If tblInVsOut.Rows.Count > 0 Then
                                    For Me_Row As Integer = 0 To tblInVsOut.Rows.Count - 1
                                        If tblInVsOut.Rows(Me_Row)(2) = dsrAA(4) And tblInVsOut.Rows(Me_Row)(1) = dsrAA(3) And tblInVsOut.Rows(Me_Row)(3) = dsrAA(5) Then
                                            tblInVsOut.Rows(Me_Row)(5) = "Out"
                                            tblInVsOut.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        ElseIf ((dsrAA(6).ToString <> "NA" And dsrAA(3) <> "NA" And dsrAA(4) <> "NA") And (dsrAA(5).ToString = "NA")) Then
                            ' lets look for the state code, county code and the tract code
                            If dsrAA(2) = "+" Then
                                ' MSA, state and county must all match; the tract is not compared.
                                If dsrLoan(1) = dsrAA(6) And dsrLoan(3) = dsrAA(4) And dsrLoan(2) = dsrAA(3) Then
                                    If bIn = False Then
                                        tblInVsOut.Rows.Add(dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4), dsrLoan(5), "In")
                                    End If
                                    bIn = True
                                End If
                            Else
                                If tblInVsOut.Rows.Count > 0 Then
                                    For Me_Row As Integer = 0 To tblInVsOut.Rows.Count - 1
                                        If tblInVsOut.Rows(Me_Row)(0) = dsrAA(6) And tblInVsOut.Rows(Me_Row)(2) = dsrAA(4) And tblInVsOut.Rows(Me_Row)(1) = dsrAA(3) Then
                                            tblInVsOut.Rows(Me_Row)(5) = "Out"
                                            tblInVsOut.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        ElseIf ((dsrAA(6).ToString <> "NA" And dsrAA(3) <> "NA" And dsrAA(4) <> "NA") And (dsrAA(5).ToString <> "NA")) Then
                            ' lets look for the state code, county code,  tract code and tenth fraction
                            If dsrAA(2) = "+" Then
                                ' All four location fields must match for the loan to count as In.
                                If dsrLoan(1) = dsrAA(6) And dsrLoan(3) = dsrAA(4) And dsrLoan(2) = dsrAA(3) And dsrLoan(4) = dsrAA(5) Then
                                    If bIn = False Then
                                        tblInVsOut.Rows.Add(dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4), dsrLoan(5), "In")
                                    End If
                                    bIn = True
                                End If
                            Else
                                If tblInVsOut.Rows.Count > 0 Then
                                    For Me_Row As Integer = 0 To tblInVsOut.Rows.Count - 1
                                        If tblInVsOut.Rows(Me_Row)(0) = dsrAA(6) And tblInVsOut.Rows(Me_Row)(2) = dsrAA(4) And tblInVsOut.Rows(Me_Row)(1) = dsrAA(3) And tblInVsOut.Rows(Me_Row)(3) = dsrAA(5) Then
                                            tblInVsOut.Rows(Me_Row)(5) = "Out"
                                            tblInVsOut.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        End If
                    Else
                        ' Out rows for NA tracts are added without checking any geography, and
                        ' Exit For stops any further matching for this loan.
                        tblInVsOut.Rows.Add(dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4), dsrLoan(5), "Out")
                        bIn = True
                        Exit For
                    End If
                    ' This will make sure to add the out row even if there
                    ' are no matching rows in the assessment area
                Next
                If bIn = False Then
                    tblInVsOut.Rows.Add(dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4), dsrLoan(5), "Out")
                End If
            Next
            ' Every eligible loan appears exactly once, so the row count equals the number of
            ' loans the query returned.
            Return tblInVsOut

        Catch ex As Exception
            classSubmission.LogError(" getInVsOutData in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Looks up Income_Code in the Census table of the file named by CensusFilename, for an exact
    ''' match on MSA, state, county and tract. NA in the MSA or tract is replaced by the fixed code
    ''' shown before the lookup, so such rows match census entries stored under that code. No
    ''' matching row gives '0'; an error is logged and returns Nothing.
    ''' </summary>
    Private Function GetIncomeCode(ByVal msa As String, ByVal state As String, ByVal county As String, ByVal tract As String) As String

        Dim incomeCode As String = ""
        ' A new connection for each call means every match in getIncomeDataByAA opens and closes
        ' the census file once.
        Dim censusConn As New SqlCeConnection("Data Source=" + classDESApp.submission.CensusFilename + ";" + "Max Database Size = 4000;")

        If msa = "NA" Then
            msa = "00000"
        End If
        If tract = "NA" Then
            tract = "9999.99"
        End If

        Try
            Dim selincComm As SqlCeCommand = censusConn.CreateCommand()
            selincComm.CommandText = "Select Income_Code from Census Where County_Code = ? and State_Code = ? and MSA_Code = ? and Tract_Code = ?"
            selincComm.Parameters.AddWithValue("county", county)
            selincComm.Parameters.AddWithValue("state", state)
            selincComm.Parameters.AddWithValue("msa", msa)
            selincComm.Parameters.AddWithValue("tract", tract)

            censusConn.Open()
            ' ExecuteScalar returns Nothing when no census row matches, and the check below turns
            ' that into '0'.
            incomeCode = selincComm.ExecuteScalar()

            If (IsDBNull(incomeCode)) Or (IsNothing(incomeCode)) Then
                incomeCode = "0"
            End If

            Return incomeCode
        Catch ex As Exception
            classSubmission.LogError(" GetIncomeCode in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            ' Closed unconditionally; closing a connection that never opened has no effect.
            censusConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Classifies a borrower's income against the HUD median family income for the MSA and state,
    ''' returning '1' to '4' by percentage band, or '0' when no band applies. incomeAmount is scaled
    ''' by 1000 before it is divided by the median. A zero income returns '0' without touching the
    ''' database, and an NA MSA is swapped for the fixed code shown before the lookup.
    ''' </summary>
    Private Function GetIncomeCodeByBorrower(ByVal msa As String, ByVal state As String, ByVal incomeAmount As Integer) As String
        If incomeAmount = 0 Then
            Return "0"
        End If

        Dim selMedInc As String = ""
        Dim incomeCode As String = ""
        Dim percent As Double
        Dim censusConn As New SqlCeConnection("Data Source=" + classDESApp.submission.CensusFilename + ";" + "Max Database Size = 4000;")

        If msa = "NA" Then
            msa = "99999"
        End If
        Try
            Dim selincComm As SqlCeCommand = censusConn.CreateCommand()
            selincComm.CommandText = "Select MedianFamilyIncome from HUD Where MSA_Code = ? and State_Code = ?"
            selincComm.Parameters.AddWithValue("msa", msa)
            selincComm.Parameters.AddWithValue("state", state)

            censusConn.Open()
            selMedInc = selincComm.ExecuteScalar()

            ' The median may come back as DBNull, Nothing or the text NULL; each of these yields
            ' '0'.
            If IsDBNull(selMedInc) Or UCase(selMedInc) = "NULL" Or IsNothing(selMedInc) Then
                incomeCode = "0"
            Else
                ' Income 40 with a median of 80000 gives 40 × 1000 / 80000 × 100 = 50, code '2';
                ' income 30 gives 37.5, code '1'; income 100 gives 125, code '4'. The Integer
                ' product overflows for incomes above 2147483, which lands in the Catch and
                ' returns Nothing.
                percent = (incomeAmount * 1000) / selMedInc * 100

                ' Bands are half-open, so 50 falls in '2', 80 in '3' and 120 in '4'. A percentage
                ' below 1, a negative income, or the infinity produced by a zero median matches no
                ' case and gives '0'.
                Select Case True

                    Case percent >= 1 And percent < 50
                        incomeCode = "1"
                    Case percent >= 50 And percent < 80
                        incomeCode = "2"
                    Case percent >= 80 And percent < 120
                        incomeCode = "3"
                    Case percent >= 120 And percent < 999999999
                        incomeCode = "4"
                    Case Else
                        incomeCode = "0"

                End Select
            End If
            Return incomeCode
        Catch ex As Exception
            classSubmission.LogError(" GetIncomeCodeByBorrower in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            censusConn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Pairs each loan of the chosen category with the assessment areas whose '+' geographies
    ''' contain it, copying the loan's amount and revenue code. It reads every loan of the type,
    ''' with no status filter, and walks dsAA.Tables(1) directly, taking the area number from each
    ''' geography's column 0. An exclusion deletes matching rows already added for that same area.
    ''' </summary>
    Public Function getRevDataByAA(ByVal dsAA As DataSet, ByVal reportType As String) As DataTable

        Dim dbConn As SqlCeConnection
        Dim dbAdapter As SqlCeDataAdapter
        Dim loanType As Integer
        Dim tblRev As New DataTable
        Dim dsData As New DataSet

        dbConn = New SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + "Max Database Size = 4000;")
        dbAdapter = New SqlCeDataAdapter("Select LoanAmount, MSA_Code, State_Code, County_Code, Tract_Code, RevenueCode From Loan where TypeCode = ?", dbConn)

        ' Small Business maps to 1, Small Farm to 2, and every other name to 3.
        If reportType = "Small Business" Then
            loanType = 1
        ElseIf reportType = "Small Farm" Then
            loanType = 2
        Else
            loanType = 3
        End If

        Dim columns = tblRev.Columns
        dbAdapter.SelectCommand.Parameters.AddWithValue("LoanType", loanType)

        columns.Add("AANumber")
        columns.Add("LoanAmount")
        columns.Add("RevenueCode")
        columns.Add("MSA_Code")
        columns.Add("State_Code")
        columns.Add("County_Code")
        columns.Add("Tract_Code")

        Try

            dbConn.Open()
            dbAdapter.Fill(dsData)
            dbConn.Close()

            For Each dsrLoan As DataRow In dsData.Tables(0).Rows()
                ' Loan columns here are LoanAmount, MSA, state, county, tract and RevenueCode at 0
                ' to 5, so the location indices 1 to 4 are the same as in the income methods.
                If dsrLoan(4) <> "NA" Then
                    For Each dsrAA As DataRow In dsAA.Tables(1).Rows()

                        If ((dsrAA(6).ToString <> "NA" And dsrAA(3) = "NA" And dsrAA(4) = "NA") And (dsrAA(5).ToString = "NA")) Then
                            ' lets look for the state code only
                            If dsrAA(2) = "+" Then
                                If dsrLoan(1) = dsrAA(6) Then
                                    ' The result column order is area, amount, revenue code, then
                                    ' MSA, state, county and tract, so exclusions compare result
                                    ' columns 3 to 6 with the geography's fields.
                                    tblRev.Rows.Add(dsrAA(0), dsrLoan(0), dsrLoan(5), dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4))
                                End If
                            Else
                                If tblRev.Rows.Count > 0 Then
                                    ' After each delete r is set to -1, so Next restarts the scan
                                    ' at 0; the upper bound stays at the original count, and the
                                    ' check below ends the loop once r reaches the end of the
                                    ' shrunk table. With rows 0 to 4 where rows 3 and 4 match: row
                                    ' 3 is deleted and the scan restarts, the old row 4 is found
                                    ' at index 3 and deleted, then r reaches 3 with three rows
                                    ' left and the loop exits.
                                    For r As Integer = 0 To tblRev.Rows.Count - 1
                                        If tblRev.Rows.Count <= r Then
                                            Exit For
                                        End If

                                        If tblRev.Rows(r)(3) = dsrAA(6) And tblRev.Rows(r)(0) = dsrAA(0) Then
                                            tblRev.Rows(r).Delete()
                                            r = -1
                                            tblRev.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        ElseIf ((dsrAA(6).ToString <> "NA" And dsrAA(3) <> "NA" And dsrAA(4) = "NA") And (dsrAA(5).ToString = "NA")) Then
                            ' lets look for the state code and the county code
                            If dsrAA(2) = "+" Then
                                ' MSA and state must match, geography column 3 being compared with
                                ' the loan's State_Code.
                                If dsrLoan(1) = dsrAA(6) And dsrLoan(2) = dsrAA(3) Then
                                    tblRev.Rows.Add(dsrAA(0), dsrLoan(0), dsrLoan(5), dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4))
                                End If
                            Else
                                If tblRev.Rows.Count > 0 Then
                                    For r As Integer = 0 To tblRev.Rows.Count - 1
                                        If tblRev.Rows.Count <= r Then
                                            Exit For
                                        End If

                                        If tblRev.Rows(r)(3) = dsrAA(6) And tblRev.Rows(r)(4) = dsrAA(3) And tblRev.Rows(r)(0) = dsrAA(0) Then
                                            tblRev.Rows(r).Delete()
                                            r = -1
                                            tblRev.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        ElseIf ((dsrAA(6).ToString = "NA" And dsrAA(3) <> "NA" And dsrAA(4) <> "NA") And (dsrAA(5).ToString = "NA")) Then
                            ' lets get that state code from the loan and match the county code and tract code
                            If dsrAA(2) = "+" Then
                                ' With MSA NA, state and county alone decide the match.
                                If dsrLoan(3) = dsrAA(4) And dsrLoan(2) = dsrAA(3) Then
                                    tblRev.Rows.Add(dsrAA(0), dsrLoan(0), dsrLoan(5), dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4))
                                End If
                            Else
                                If tblRev.Rows.Count > 0 Then
                                    For r As Integer = 0 To tblRev.Rows.Count - 1
                                        If tblRev.Rows.Count <= r Then
                                            Exit For
                                        End If

                                        If tblRev.Rows(r)(5) = dsrAA(4) And tblRev.Rows(r)(4) = dsrAA(3) And tblRev.Rows(r)(0) = dsrAA(0) Then
                                            tblRev.Rows(r).Delete()
                                            r = -1
                                            tblRev.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        ElseIf ((dsrAA(6).ToString = "NA" And dsrAA(3) <> "NA" And dsrAA(4) <> "NA" And dsrAA(5).ToString <> "NA")) Then
                            ' lets get that state code from the loan and get those other three
                            If dsrAA(2) = "+" Then
                                ' State, county and tract must match; the loan's MSA is not
                                ' compared.
                                If dsrLoan(3) = dsrAA(4) And dsrLoan(2) = dsrAA(3) And dsrLoan(4) = dsrAA(5) Then
                                    tblRev.Rows.Add(dsrAA(0), dsrLoan(0), dsrLoan(5), dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4))
                                End If
                            Else
                                If tblRev.Rows.Count > 0 Then
                                    For r As Integer = 0 To tblRev.Rows.Count - 1
                                        If tblRev.Rows.Count <= r Then
                                            Exit For
                                        End If

                                        If tblRev.Rows(r)(5) = dsrAA(4) And tblRev.Rows(r)(4) = dsrAA(3) And tblRev.Rows(r)(6) = dsrAA(5) And tblRev.Rows(r)(0) = dsrAA(0) Then
                                            tblRev.Rows(r).Delete()
                                            r = -1
                                            tblRev.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        ElseIf ((dsrAA(6).ToString <> "NA" And dsrAA(3) <> "NA" And dsrAA(4) <> "NA") And (dsrAA(5).ToString = "NA")) Then
                            ' lets get the county code from the loan and the rest of the fields
                            If dsrAA(2) = "+" Then
                                ' MSA, state and county must match; the tract is not compared.
                                If dsrLoan(1) = dsrAA(6) And dsrLoan(3) = dsrAA(4) And dsrLoan(2) = dsrAA(3) Then
                                    tblRev.Rows.Add(dsrAA(0), dsrLoan(0), dsrLoan(5), dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4))
                                End If
                            Else
                                If tblRev.Rows.Count > 0 Then
                                    For r As Integer = 0 To tblRev.Rows.Count - 1
                                        If tblRev.Rows.Count <= r Then
                                            Exit For
                                        End If

                                        If tblRev.Rows(r)(3) = dsrAA(6) And tblRev.Rows(r)(5) = dsrAA(4) And tblRev.Rows(r)(4) = dsrAA(3) And tblRev.Rows(r)(0) = dsrAA(0) Then
                                            tblRev.Rows(r).Delete()
                                            r = -1
                                            tblRev.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        ElseIf ((dsrAA(6).ToString <> "NA" And dsrAA(3) <> "NA" And dsrAA(4) <> "NA") And (dsrAA(5).ToString <> "NA")) Then
                            ' Now just get the state code from the loan and get all the others from the Assessment Area
                            If dsrAA(2) = "+" Then
                                ' All four location fields must equal the loan's values.
                                If dsrLoan(1) = dsrAA(6) And dsrLoan(3) = dsrAA(4) And dsrLoan(2) = dsrAA(3) And dsrLoan(4) = dsrAA(5) Then
                                    tblRev.Rows.Add(dsrAA(0), dsrLoan(0), dsrLoan(5), dsrLoan(1), dsrLoan(2), dsrLoan(3), dsrLoan(4))
                                End If
                            Else
                                If tblRev.Rows.Count > 0 Then
                                    For r As Integer = 0 To tblRev.Rows.Count - 1
                                        If tblRev.Rows.Count <= r Then
                                            Exit For
                                        End If

                                        If tblRev.Rows(r)(3) = dsrAA(6) And tblRev.Rows(r)(5) = dsrAA(4) And tblRev.Rows(r)(4) = dsrAA(3) And tblRev.Rows(r)(6) = dsrAA(5) And tblRev.Rows(r)(0) = dsrAA(0) Then
                                            tblRev.Rows(r).Delete()
                                            r = -1
                                            tblRev.AcceptChanges()
                                        End If
                                    Next
                                End If
                            End If
                        End If

                    Next
                Else
                    Continue For ' If the tract = "NA" and it made it this far in the except loop.
                End If
            Next

            ' Returns an empty table when nothing matches; Nothing only after a logged failure.
            Return tblRev

        Catch ex As Exception
            classSubmission.LogError(" getRevDataByAA in classReport failed - " & ex.Message)
            Return Nothing
        Finally
            If dbConn.State = ConnectionState.Open Then
                dbConn.Close()
            End If
        End Try

    End Function

#End Region ' Public
End Class
