' Writes the open submission's CRA data from its SQL Server Compact database to an export file, as
' fixed-width lines (314 characters when every value fits) or as delimited text. Export runs on
' the UI thread: it gathers error and empty-category lists, then walks the user through OK/Cancel
' dialogs. At the end it stores its six arguments on frmExportStatus, or for ExType 5 only sets
' frmExportWebService.bToProceed. exportProc takes the same six values plus a BackgroundWorker. It
' writes one line per row for each selected record code in order, formats each line with a
' per-record builder and reports whole-number percentages.
Imports COMMON


''' <summary>
''' Every member is Shared and the class keeps no fields of its own. All state comes from the
''' arguments and from classDESApp: the open submission, its Transmittal, strBranchPrefix and
''' blnBranch.
''' </summary>
Public Class classExportCRA

    ' Export's ExTo (1 fixed-width) and ExType (5 web service) as the web-service form names them.
    Public Enum ExportTarget
        ExportTypeCRA = 1
    End Enum
    Public Enum ExportMode
        ExportModeEncrypted = 5
    End Enum

    ''' <summary>
    ''' Runs the pre-export checks and dialogs for one request and, when nothing stops it, hands off
    ''' the actual write. The result is False only when the target location fails the directory
    ''' check; every cancel, error stop and successful hand-off returns True. ExType picks the path:
    ''' 3 warns but lets erroneous or empty data through, 4 checks only loan records, 5 ends by
    ''' setting a flag instead of opening the status dialog, and 1 and 2 check for an existing .ENC
    ''' file rather than the target itself.
    ''' </summary>
    Public Shared Function Export(ByVal ExTo As Int32, ByVal filePath As String, ByVal ExType As Int32, ByVal doExRecTypes As List(Of Int32), ByVal FldSep As String, ByVal TxtDelim As String) As Boolean

        Dim liStLoanErFnd As New List(Of String)
        Dim liStErFnd As New List(Of String)
        Dim liStZeroRecs As New List(Of String)
        Dim liStReqFld As New List(Of String)
        Dim fileName As New IO.FileInfo(filePath)
        ' Transmittal error result. -1 means the lookup itself failed and a positive value means
        ' errors were found. Errors are only acted on after the user has passed the confirmation
        ' dialogs further down.
        Dim retvalTrns As Integer = 0
        Dim numAsmtErFound As Integer = 0


        liStErFnd = Nothing
        liStLoanErFnd = Nothing
        liStZeroRecs = Nothing
        liStReqFld = Nothing
        ' errorsExist is asked first, so a failed lookup (-1) ends the export at once with True
        ' and no message from this method. A positive count is kept for the ExType-specific checks
        ' below, and any other value lets the export continue.
        retvalTrns = COMMON.classExport.errorsExist(classDESApp.submission.Filename.ToString, "Transmittal")
        If retvalTrns = -1 Then
            Return True
        End If

        'assessment area records
        If ExType <> 4 Then
            ' Home office exports (ExType 4) skip the assessment area and community development
            ' checks, so numAsmtErFound stays 0 and liStErFnd is not filled for that type.
            numAsmtErFound = COMMON.classExport.errorsExist(classDESApp.submission.Filename.ToString, "AssessmentArea")
            If numAsmtErFound = -1 Then
                Return True
            End If

            'community development records
            liStErFnd = specificLoanTypErrFind(classDESApp.submission.Filename.ToString, "CommDevLoan", doExRecTypes, ExType)
            If liStErFnd.Count > 0 Then
                If liStErFnd.Item(0).Equals("-1") Then
                    Return True
                End If
            End If
        End If

        'loan records
        liStLoanErFnd = specificLoanTypErrFind(classDESApp.submission.Filename.ToString, "Loan", doExRecTypes, ExType)

        ' Loan errors are gathered for every ExType, including 4. With ExType 3 only the loan
        ' categories selected in doExRecTypes come back.
        If liStLoanErFnd.Count > 0 Then
            If liStLoanErFnd.Item(0).Equals("-1") Then
                Return True
            End If
        End If

        ' Names of categories that have no rows at all; they are shown only on the ExType 3 path
        ' below, through listZeroRecords.
        liStZeroRecs = specificLoanTypZeroRecordErr(classDESApp.submission.Filename.ToString, doExRecTypes, ExType)

        ' The 'Export For Other Purposes' path (ExType 3) first warns that its output is not an
        ' annual submission file. Cancel shows the notice and ends the export.
        If ExType = 3 Then
            If MessageBox.Show("The ‘Export For Other Purposes’ option should be used only for institution-specific purposes such as merging records and creating data files requested by bank examiners." & vbCrLf & vbCrLf & "DO NOT send the file created by this process as your annual submission to the Federal Reserve Board.", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return True
            End If
        End If

        ' Shown for every ExType after all the error lists are collected, so the database checks
        ' have already run before the user is asked to wait for the export.
        If MessageBox.Show("The time required to process and export this file may vary significantly depending on the size of the submission." & Environment.NewLine & "Click OK to continue with the export or Cancel to return to the previous menu.", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
            MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return True
        End If

        ' The only exit that returns False: COMMON.classExport.dirExists rejected the location.
        ' The user is told, but without the 'Export canceled!' notice.
        If Not COMMON.classExport.dirExists(filePath) Then
            MessageBox.Show("The export location " & filePath & " is not valid", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' ExType 3 and 4 write to filePath itself, so an existing file there needs confirmation.
        ' exportProc opens it with FileMode.Create, which truncates the old contents.
        If ExType = 3 Or ExType = 4 Then
            If IO.File.Exists(filePath) Then
                If MessageBox.Show("Selected target file " & filePath & " already exists!" & vbCrLf & "Overwrite target File (old data will be lost)?", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                    MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                End If
            End If
        End If

        If ExType = 1 Or ExType = 2 Then
            ' ExType 1 and 2 check a sibling name instead: the text after the last '.' is replaced
            ' by ENC, so C:\Out\cra.dat is checked as C:\Out\cra.ENC. filePath must contain a dot,
            ' since LastIndexOf returns -1 without one and Substring(0, -1) throws.
            If IO.File.Exists(filePath.Substring(0, filePath.LastIndexOf(".")) & ".ENC") Then
                If MessageBox.Show("Selected target file " & filePath.Substring(0, filePath.LastIndexOf(".")) & ".ENC already exists!" & vbCrLf & "Overwrite target File (old data will be lost)?", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                    MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                End If
            End If
        End If

        ' Every ExType except 3 is strict: any transmittal or record error stops the export.
        ' ExType 3 takes the Else branch, where the same findings only produce OK/Cancel warnings.
        If ExType <> 3 Then
            ' Names of required categories that have no rows. The list is consulted only when
            ' ExType is not 4.
            liStReqFld = ReqFieldsCheck(classDESApp.submission.Filename.ToString)
            ' A positive transmittal error count collected at the start stops a strict export
            ' outright, with no option to continue.
            If retvalTrns > 0 Then
                MessageBox.Show("ERROR: The Transmittal may not be complete and/or valid." & Environment.NewLine & "Perform a Batch Edit to identify the status of the Transmittal." & Environment.NewLine & Environment.NewLine & "Export will be canceled.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return True
            End If

            If ExType <> 4 Then
                ' For ExType 1, 2 and 5, errors in community development, loan or assessment area
                ' records all block the export. listErrorsRegExport names them, and its return
                ' value is not used because the export is cancelled right after.
                If liStErFnd.Count > 0 Or liStLoanErFnd.Count > 0 Or numAsmtErFound > 0 Then
                    listErrorsRegExport(liStLoanErFnd, liStErFnd, numAsmtErFound)
                    MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                End If
            Else
                ' The home office path looks only at loan errors, matching the checks skipped for
                ' ExType 4 at the top of the method.
                If liStLoanErFnd.Count > 0 Then
                    listErrorsHomeOfficeExport(liStLoanErFnd)
                    MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                End If
            End If

            ' Missing assessment areas or community development rows block every strict export
            ' except home office. listReqFields returns False once its OK-only error dialog is
            ' dismissed with OK, so a non-empty list ends the export here.
            If liStReqFld.Count > 0 And ExType <> 4 Then
                If Not listReqFields(liStReqFld) Then
                    Return True
                End If
            End If

            ' Last gate before writing: the user must confirm the transmittal contact details and
            ' the PC clock shown by ConfirmTransmittalInfo.
            If Not ConfirmTransmittalInfo(ExType) Then
                MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return True
            End If
        Else
            ' On the ExType 3 path a transmittal with errors is allowed; the user only has to
            ' accept that it will be exported as it is.
            If retvalTrns > 0 Then
                If MessageBox.Show("The Transmittal may not be complete and/or valid. The Transmittal will be exported with errors present." & Environment.NewLine & "Click OK to proceed with the export. Click Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                    MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                End If
            End If

            ' Same error test as the strict path, but here the user may choose to export erroneous
            ' records anyway.
            If (liStErFnd.Count > 0 Or liStLoanErFnd.Count > 0 Or numAsmtErFound > 0) Then
                If MessageBox.Show("One or more records may not be complete and/or valid. Erroneous records will be exported." & Environment.NewLine & "Click OK to proceed with the export. Click Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
                    MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                End If
            End If

            ' After accepting the general warning, the user sees the category list from listErrors
            ' and gets a second chance to cancel. Both prompts appear whenever any error list is
            ' non-empty.
            If (liStErFnd.Count > 0 Or liStLoanErFnd.Count > 0 Or numAsmtErFound > 0) Then
                If Not listErrors(liStLoanErFnd, liStErFnd, numAsmtErFound) Then
                    MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                End If
            End If

            ' Categories selected in doExRecTypes that have no rows are listed, so the user can
            ' continue with a partly empty file or stop.
            If liStZeroRecs.Count > 0 Then
                If Not listZeroRecords(liStZeroRecs) Then
                    MessageBox.Show("Export canceled!", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return True
                End If
            End If
        End If

        ' Every ExType but 5 stores the six arguments on frmExportStatus and opens it modally, so
        ' Export does not return until that dialog closes. The stored values match the first six
        ' parameters of exportProc.
        If ExType <> 5 Then
            frmExportStatus.setiExTo = ExTo
            frmExportStatus.setsFilePath = filePath
            frmExportStatus.setiExType = ExType
            frmExportStatus.setsFldSep = FldSep
            frmExportStatus.setsTxtDelim = TxtDelim
            frmExportStatus.setliDoExRecTypes = doExRecTypes
            frmExportStatus.ShowDialog()
        Else
            ' For ExType 5 nothing is written here; the flag tells frmExportWebService that every
            ' check and confirmation above passed.
            frmExportWebService.bToProceed = True
        End If

        ' Reached after a successful hand-off; the cancels above return the same True.
        Return True
    End Function

    ''' <summary>
    ''' Writes the file for the record codes in doExRecTypes, in the order given. Codes 1 and 2 are
    ''' the transmittal and assessment areas, 3 to 11 are Loan rows of TypeCode 1 to 9, 12 and 13
    ''' are CommDevLoan rows of LoanType 10 and 11, and 14 is the composite summary; any other code
    ''' is skipped. iExTo 2 selects the delimited builders and any other value the fixed-width ones.
    ''' The method always returns Nothing: cancellation is signalled through e.Cancel, and errors
    ''' are logged and rethrown.
    ''' </summary>
    Public Shared Function exportProc(ByVal iExTo As Integer, ByVal sfilePath As String, ByVal iExType As Integer,
                                      ByVal doExRecTypes As List(Of Integer), ByVal sFldSep As String, ByVal sTxtDelim As String,
                                      ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As Object

        ' Denominator for every percentage. It is set from NumRecordsOtherPurposes below and
        ' replaced by numRecords when code 14 runs.
        Dim iNumRecs As Integer = -1
        ' Starts at -1 so the first row, even at 0 percent, is above it and gets reported.
        Dim iProgress As Integer = -1
        ' The connection string used by every helper here raises SQL Server Compact's Max Database
        ' Size to 4000 MB for the submission file.
        Dim conn As System.Data.SqlServerCe.SqlCeConnection = Nothing
        Dim cmd As System.Data.SqlServerCe.SqlCeCommand = Nothing
        Dim iRecCnt As Integer = 0
        Dim dRdr As System.Data.SqlServerCe.SqlCeDataReader = Nothing
        Dim iPercentage As Integer = 0
        Dim liStReturnedComposite As New List(Of List(Of String))
        Dim iReqType As Integer = 0
        Dim iLoanType As Integer = 0
        Dim fsCRAFile As System.IO.FileStream = Nothing
        Dim srCRAFile As System.IO.StreamWriter = Nothing
        Dim sNumRecs As String = ""

        ' Counted before the file is created. For 2 joined assessment geography rows, 1
        ' CommDevLoan row and 5 loans this is 1 + 2 + 1 + 5 = 9. The leading 1 is
        ' NumRecordsOtherPurposes's starting value.
        iNumRecs = NumRecordsOtherPurposes()

        'open actual CEDataBase
        conn = New SqlServerCe.SqlCeConnection("Data Source=" & classDESApp.submission.Filename.ToString() & ";Max Database Size = 4000;")

        ' The file is created with FileMode.Create, so an earlier file at sfilePath is truncated
        ' before the connection opens. Finally closes the connection, writer and stream on every
        ' exit, including each early Return Nothing on cancel.
        Try

            'Open/Create export file
            fsCRAFile = New System.IO.FileStream(sfilePath, IO.FileMode.Create, IO.FileAccess.Write)
            srCRAFile = New System.IO.StreamWriter(fsCRAFile)
            'open actual db connection
            conn.Open()

            'loop thru export record types selected
            For iReqType = 0 To doExRecTypes.Count - 1
                ' Each selected code builds a fresh cmd and dRdr on the one open connection, so
                ' codes can repeat or appear in any order.
                Select Case doExRecTypes.Item(iReqType)
                    ' Code 1 reads the transmittal table only to count its rows. Every line
                    ' written comes from classDESApp.submission.Transmittal, so a table with one
                    ' row gives one transmittal line, and the reader's columns are never used.
                    Case 1
                        'exporting from the transmittal
                        cmd = New SqlServerCe.SqlCeCommand("SELECT * from transmittal", conn)
                        dRdr = cmd.ExecuteReader

                        ' iExTo 2 writes delimited text. On cancel, the partial file is closed and
                        ' deleted before e.Cancel is set, so no cut-off delimited file remains.
                        If iExTo = 2 Then
                            Do While dRdr.Read()
                                If worker.CancellationPending Then
                                    conn.Close()
                                    srCRAFile.Close()
                                    ' The writer is closed first, releasing the file handle before
                                    ' IO.File.Delete runs. The Exists test skips the delete when
                                    ' there is nothing to remove.
                                    If IO.File.Exists(sfilePath) Then
                                        IO.File.Delete(sfilePath)
                                    End If
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    srCRAFile.WriteLine(tmtlASCII(sTxtDelim, sFldSep))
                                    iRecCnt += 1
                                    ' Single division, then implicit conversion to Integer, which
                                    ' rounds half to even. With iNumRecs = 9, row 1 gives 11.11 ->
                                    ' 11 and row 4 gives 44.44 -> 44; with iNumRecs = 8, row 3
                                    ' gives 37.5 -> 38.
                                    iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                    ' Reports only when the whole-number percentage rises, so
                                    ' there is at most one call per percent instead of one per
                                    ' row. The <= 100 test drops values past 100. Those arise when
                                    ' more rows are written than were counted, for example
                                    ' assessment areas the left outer join returns without any
                                    ' geography row.
                                    If iPercentage > iProgress Then
                                        iProgress = iPercentage
                                        'only send incremental percentages
                                        If iPercentage <= 100 Then
                                            worker.ReportProgress(iPercentage)
                                        End If
                                    End If
                                End If
                            Loop
                        Else
                            ' Fixed-width branch: on cancel the writer is closed and e.Cancel is
                            ' set, and the partly written file stays at sfilePath.
                            Do While dRdr.Read()
                                If worker.CancellationPending Then
                                    conn.Close()
                                    srCRAFile.Close()
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    ' tmtlString takes iExType because its record-count and branch
                                    ' fields depend on it.
                                    srCRAFile.WriteLine(tmtlString(iExType))
                                    iRecCnt += 1
                                    iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                    If iPercentage > iProgress Then
                                        iProgress = iPercentage
                                        'only send incremental percentages
                                        If iPercentage <= 100 Then
                                            worker.ReportProgress(iPercentage)
                                        End If
                                    End If
                                End If
                            Loop
                        End If

                    ' Code 2 uses a left outer join, so an assessment area with no geography rows
                    ' still yields one line. Each joined geography row yields its own line,
                    ' repeating the area's columns.
                    Case 2
                        'exporting from the assessment table
                        cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM AssessmentArea LEFT OUTER JOIN AssessmentGeographies on AssessmentArea.AsmtNumber = AssessmentGeographies.AsmtNumber", conn)
                        dRdr = cmd.ExecuteReader

                        If iExTo = 2 Then
                            Do While dRdr.Read()
                                If worker.CancellationPending Then
                                    conn.Close()
                                    srCRAFile.Close()
                                    If IO.File.Exists(sfilePath) Then
                                        IO.File.Delete(sfilePath)
                                    End If
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    ' The assessment builders read columns by name from the joined
                                    ' row. ToString turns any DBNull column into empty text before
                                    ' padding or trimming.
                                    srCRAFile.WriteLine(asmtASCII(dRdr, sTxtDelim, sFldSep))
                                    iRecCnt += 1
                                    iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                    If iPercentage > iProgress Then
                                        iProgress = iPercentage
                                        'only send incremental percentages
                                        If iPercentage <= 100 Then
                                            worker.ReportProgress(iPercentage)
                                        End If
                                    End If
                                End If
                            Loop
                        Else
                            Do While dRdr.Read()
                                If worker.CancellationPending Then
                                    conn.Close()
                                    srCRAFile.Close()
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    srCRAFile.WriteLine(asmtString(iExType, dRdr))
                                    iRecCnt += 1
                                    iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                    If iPercentage > iProgress Then
                                        iProgress = iPercentage
                                        'only send incremental percentages
                                        If iPercentage <= 100 Then
                                            worker.ReportProgress(iPercentage)
                                        End If
                                    End If
                                End If
                            Loop
                        End If

                    ' Record codes 3 to 11 map to Loan.TypeCode by subtracting 2 (code 3 -> '1',
                    ' code 11 -> '9'). The error and zero-record finders use the same offset when
                    ' filtering by doExRecTypes.
                    Case 3 To 11
                        'loan records by type code
                        Select Case doExRecTypes.Item(iReqType)
                            Case 3
                                'exporting loan type 1
                                cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM loan WHERE TypeCode = '1'", conn)
                            Case 4
                                'exporting loan type 2
                                cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM loan WHERE TypeCode = '2'", conn)
                            Case 5
                                'exporting loan type 3
                                cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM loan WHERE TypeCode = '3'", conn)
                            Case 6
                                'exporting loan type 4
                                cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM loan WHERE TypeCode = '4'", conn)
                            Case 7
                                'exporting loan type 5
                                cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM loan WHERE TypeCode = '5'", conn)
                            Case 8
                                'exporting loan type 6
                                cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM loan WHERE TypeCode = '6'", conn)
                            Case 9
                                'exporting loan type 7
                                cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM loan WHERE TypeCode = '7'", conn)
                            Case 10
                                'exporting loan type 8
                                cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM loan WHERE TypeCode = '8'", conn)
                            Case 11
                                'exporting loan type 9
                                cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM loan WHERE TypeCode = '9'", conn)
                        End Select

                        ' cmd is always set at this point, because the inner Select covers every
                        ' value the outer Case 3 To 11 admits.
                        dRdr = cmd.ExecuteReader
                        If iExTo = 2 Then
                            Do While dRdr.Read()
                                If worker.CancellationPending Then
                                    conn.Close()
                                    srCRAFile.Close()
                                    If IO.File.Exists(sfilePath) Then
                                        IO.File.Delete(sfilePath)
                                    End If
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    ' loanASCII takes no export type, so delimited loan lines are
                                    ' the same for every ExType.
                                    srCRAFile.WriteLine(loanASCII(dRdr, sTxtDelim, sFldSep))
                                    iRecCnt += 1
                                    iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                    If iPercentage > iProgress Then
                                        iProgress = iPercentage
                                        'only send incremental percentages
                                        If iPercentage <= 100 Then
                                            worker.ReportProgress(iPercentage)
                                        End If
                                    End If
                                End If
                            Loop
                        Else
                            Do While dRdr.Read()
                                If worker.CancellationPending Then
                                    conn.Close()
                                    srCRAFile.Close()
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    srCRAFile.WriteLine(loanString(iExType, dRdr))
                                    iRecCnt += 1
                                    iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                    If iPercentage > iProgress Then
                                        iProgress = iPercentage
                                        'only send incremental percentages
                                        If iPercentage <= 100 Then
                                            worker.ReportProgress(iPercentage)
                                        End If
                                    End If
                                End If
                            Loop
                        End If
                    ' Code 12 exports CommDevLoan rows whose LoanType is '10', one line each,
                    ' built by comDevASCII or comDevString.
                    Case 12
                        'exporting community development records

                        cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM CommDevLoan WHERE LoanType = '10'", conn)
                        dRdr = cmd.ExecuteReader
                        If iExTo = 2 Then
                            Do While dRdr.Read()
                                If worker.CancellationPending Then
                                    conn.Close()
                                    srCRAFile.Close()
                                    If IO.File.Exists(sfilePath) Then
                                        IO.File.Delete(sfilePath)
                                    End If
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    srCRAFile.WriteLine(comDevASCII(dRdr, sTxtDelim, sFldSep))
                                    iRecCnt += 1
                                    iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                    If iPercentage > iProgress Then
                                        iProgress = iPercentage
                                        'only send incremental percentages
                                        If iPercentage <= 100 Then
                                            worker.ReportProgress(iPercentage)
                                        End If
                                    End If
                                End If
                            Loop
                        Else
                            Do While dRdr.Read()
                                If worker.CancellationPending Then
                                    conn.Close()
                                    srCRAFile.Close()
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    srCRAFile.WriteLine(comDevString(iExType, dRdr))
                                    iRecCnt += 1
                                    iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                    If iPercentage > iProgress Then
                                        iProgress = iPercentage
                                        'only send incremental percentages
                                        If iPercentage <= 100 Then
                                            worker.ReportProgress(iPercentage)
                                        End If
                                    End If
                                End If
                            Loop
                        End If
                    ' Code 13 reads the same CommDevLoan table as code 12, but with LoanType '11',
                    ' and builds the shorter record from CstmCompASCII or CstmCompString.
                    Case 13
                        'exporting consortium/third party records

                        cmd = New SqlServerCe.SqlCeCommand("SELECT * FROM CommDevLoan WHERE LoanType = '11'", conn)
                        dRdr = cmd.ExecuteReader
                        If iExTo = 2 Then
                            Do While dRdr.Read()
                                If worker.CancellationPending Then
                                    conn.Close()
                                    srCRAFile.Close()
                                    If IO.File.Exists(sfilePath) Then
                                        IO.File.Delete(sfilePath)
                                    End If
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    srCRAFile.WriteLine(CstmCompASCII(dRdr, sTxtDelim, sFldSep))
                                    iRecCnt += 1
                                    iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                    If iPercentage > iProgress Then
                                        iProgress = iPercentage
                                        'only send incremental percentages
                                        If iPercentage <= 100 Then
                                            worker.ReportProgress(iPercentage)
                                        End If
                                    End If
                                End If
                            Loop
                        Else
                            Do While dRdr.Read()
                                If worker.CancellationPending Then
                                    conn.Close()
                                    srCRAFile.Close()
                                    e.Cancel = True
                                    Return Nothing
                                Else
                                    srCRAFile.WriteLine(CstmCompString(iExType, dRdr))
                                    iRecCnt += 1
                                    iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                    If iPercentage > iProgress Then
                                        iProgress = iPercentage
                                        'only send incremental percentages
                                        If iPercentage <= 100 Then
                                            worker.ReportProgress(iPercentage)
                                        End If
                                    End If
                                End If
                            Loop
                        End If

                    ' Code 14 ignores iExTo and always writes fixed-width composite lines. It
                    ' switches the denominator to numRecords, which counts the distinct TypeCode
                    ' '1' and '2' geography tuples plus assessment and community development rows.
                    ' iRecCnt is not reset, so lines written by earlier codes still count toward
                    ' the percentage.
                    Case 14
                        'Composite Report
                        sNumRecs = numRecords()

                        If IsNumeric(sNumRecs) Then
                            iNumRecs = CInt(sNumRecs)
                        End If

                        ' Sends -1 before each composite pass. No percentage call can produce that
                        ' value, and getCompositeData runs all its queries without reporting.
                        worker.ReportProgress(-1)

                        'get all the distinct TRACT_CODE, COUNTY_CODE, STATE_CODE, and MSA_CODE where TypeCode = '1'
                        liStReturnedComposite = getCompositeData("1")

                        ' Each item is one distinct tract, county, state and MSA tuple with its 24
                        ' counts and sums, 28 strings in all. Each is written as one record with
                        ' ID '4' for TypeCode '1'.
                        For iLoanType = 0 To liStReturnedComposite.Count - 1
                            If worker.CancellationPending Then
                                conn.Close()
                                srCRAFile.Close()
                                e.Cancel = True
                                Return Nothing
                            Else
                                srCRAFile.WriteLine(CompoString("4", liStReturnedComposite.Item(iLoanType)))
                                iRecCnt += 1
                                iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                If iPercentage > iProgress Then
                                    iProgress = iPercentage
                                    'only send incremental percentages
                                    If iPercentage <= 100 Then
                                        worker.ReportProgress(iPercentage)
                                    End If
                                End If
                            End If

                        Next

                        ' Empties the list just written before it is replaced by the TypeCode '2'
                        ' results.
                        liStReturnedComposite.Clear()
                        worker.ReportProgress(-1)

                        'get all the distinct TRACT_CODE, COUNTY_CODE, STATE_CODE, and MSA_CODE where TypeCode = '2'
                        liStReturnedComposite = getCompositeData("2")

                        For iLoanType = 0 To liStReturnedComposite.Count - 1
                            If worker.CancellationPending Then
                                conn.Close()
                                srCRAFile.Close()
                                e.Cancel = True
                                Return Nothing
                            Else
                                ' The second pass writes record ID '5' for the TypeCode '2'
                                ' tuples, in the same layout.
                                srCRAFile.WriteLine(CompoString("5", liStReturnedComposite.Item(iLoanType)))
                                iRecCnt += 1
                                iPercentage = (CSng(iRecCnt) / CSng(iNumRecs) * 100)
                                If iPercentage > iProgress Then
                                    iProgress = iPercentage
                                    'only send incremental percentages
                                    If iPercentage <= 100 Then
                                        worker.ReportProgress(iPercentage)
                                    End If
                                End If
                            End If

                        Next
                End Select
            Next
            ' Closed before the tables are updated. Finally closes it again, which has no further
            ' effect on a closed connection.
            conn.Close()

            ' Only exports other than ExType 3 and 5 call setRecsAsEx on the four tables. This
            ' happens only after every selected code was written; a cancelled or failed run never
            ' reaches it.
            If iExType <> 3 And iExType <> 5 Then
                COMMON.classExport.setRecsAsEx(classDESApp.submission.Filename.ToString, "Transmittal")
                COMMON.classExport.setRecsAsEx(classDESApp.submission.Filename.ToString, "AssessmentArea")
                COMMON.classExport.setRecsAsEx(classDESApp.submission.Filename.ToString, "CommDevLoan")
                COMMON.classExport.setRecsAsEx(classDESApp.submission.Filename.ToString, "Loan")
            End If

            ' A final 100 is sent unconditionally, so the receiver sees completion even when
            ' rounding or the <= 100 filter stopped short of it.
            worker.ReportProgress(100)

        Catch ex As System.Exception
            ' Logged with the 'Import_Records' prefix and rethrown unchanged, so the caller gets
            ' the original exception after Finally has closed the file and connection.
            COMMON.classSubmission.LogError("Import_Records - " & ex.Message)
            Throw
        Finally
            If conn IsNot Nothing Then
                conn.Close()
            End If
            If srCRAFile IsNot Nothing Then
                srCRAFile.Close()
            End If
            If fsCRAFile IsNot Nothing Then
                fsCRAFile.Close()
            End If
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Builds one 28-string list per distinct Tract_Code, County_Code, State_Code and MSA_Code
    ''' tuple of Loan rows with the given TypeCode. Items 0 to 3 are the trimmed codes. Items 4 to
    ''' 27 are twelve pairs from getCompositeScalar, each a COUNT(*) followed by the matching SUM of
    ''' LoanAmount. CompoString depends on exactly this order. Errors are logged, shown and
    ''' rethrown.
    ''' </summary>
    Private Shared Function getCompositeData(ByVal iLoanType As String) As List(Of List(Of String))

        Dim conn As System.Data.SqlServerCe.SqlCeConnection = Nothing
        Dim cmdLoan As System.Data.SqlServerCe.SqlCeCommand
        Dim dRdr As System.Data.SqlServerCe.SqlCeDataReader = Nothing
        Dim liStComposite As New List(Of List(Of String))
        Dim liStCompTmp As New List(Of String)
        ' Reused for all 28 values of a row.
        Dim objTmp = New Object

        liStComposite.Clear()
        liStCompTmp.Clear()

        'open actual CEDataBase
        conn = New SqlServerCe.SqlCeConnection("Data Source=" & classDESApp.submission.Filename.ToString() & ";Max Database Size = 4000;")

        Try
            ' A second connection to the submission file, separate from the one exportProc keeps
            ' open while calling this.
            conn.Open()

            'get the distinct tract, county, state and msa codes
            cmdLoan = New SqlServerCe.SqlCeCommand("SELECT DISTINCT Tract_Code, County_Code, State_Code, MSA_Code FROM Loan WHERE TypeCode = '" & iLoanType & "'", conn)
            ' Callers in this class pass only "1" or "2" as iLoanType, which is concatenated into
            ' this query text. The per-tuple queries below bind it as @Type instead.
            dRdr = cmdLoan.ExecuteReader

            Do While dRdr.Read()

                ' The codes are stored trimmed. getCompositeScalar trims the reader's values the
                ' same way before binding them, so the codes written match the ones that filtered
                ' the counts.
                objTmp = dRdr("Tract_Code").ToString()
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = dRdr("County_Code").ToString()
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = dRdr("State_Code").ToString()
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = dRdr("MSA_Code").ToString()
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' First bucket: ActionType '1' rows with LoanAmount at most 100. The CASE turns
                ' 'NA' into '00000' before CONVERT, so an 'NA' amount counts as 0 and lands here.
                ' For ActionType '1' amounts 80, 'NA', 150 and 300, this pair is count 2, sum 80.
                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '1' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) <= 100", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' SUM returns NULL when no row matches, while COUNT(*) returns 0. The DBNull test
                ' is what turns an empty bucket's sum into "0".
                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '1' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) <= 100", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' The same at-most-100 bucket for ActionType '6' rows, giving items 6 and 7.
                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '6' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) <= 100", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '6' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) <= 100", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' Middle bucket, above 100 and at most 250. With the amounts above, 150 gives
                ' count 1, sum 150 for ActionType '1' (items 8 and 9).
                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '1' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) > 100 AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) <= 250", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '1' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) > 100 AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) <= 250", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' ActionType '6' counterpart of the middle bucket (items 10 and 11).
                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '6' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) > 100 AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) <= 250", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '6' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) > 100 AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) <= 250", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' Top bucket, above 250, has no upper limit: 300 gives count 1, sum 300 (items 12
                ' and 13, with ActionType '6' following as 14 and 15). The three buckets together
                ' place every row of one ActionType exactly once.
                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '1' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) > 250", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '1' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) > 250", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '6' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) > 250", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '6' AND CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END)) > 250", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' From here on the filters ignore amount ranges: RevenueCode '1' rows of any
                ' ActionType (items 16 and 17).
                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND RevenueCode = '1'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND RevenueCode = '1' ", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' AffiliateCode '2' rows of any ActionType (items 18 and 19).
                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND AffiliateCode = '2'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND AffiliateCode = '2'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' RevenueCode '1' narrowed to ActionType '1' (items 20 and 21), then to ActionType
                ' '6' (items 22 and 23).
                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND RevenueCode = '1' AND ActionType = '1'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND RevenueCode = '1' AND ActionType = '1'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND RevenueCode = '1' AND ActionType = '6'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND RevenueCode = '1' AND ActionType = '6'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' AffiliateCode '2' narrowed to ActionType '1' (items 24 and 25), then to
                ' ActionType '6' (items 26 and 27).
                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '1' AND AffiliateCode = '2'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '1' AND AffiliateCode = '2'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT COUNT(*) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '6' AND AffiliateCode = '2'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                objTmp = getCompositeScalar("SELECT SUM(CONVERT(INT,(CASE LoanAmount WHEN 'NA' THEN '00000' ELSE LoanAmount END))) FROM Loan WHERE Tract_Code = @Tract AND County_Code = @County AND State_Code = @State AND TypeCode = @Type AND ActionType = '6' AND AffiliateCode = '2'", dRdr, iLoanType, conn)
                If objTmp IsNot DBNull.Value Then
                    liStCompTmp.Add(objTmp.ToString.Trim)
                Else
                    liStCompTmp.Add("0")
                End If
                objTmp = Nothing

                ' A copy is added because liStCompTmp is cleared and reused for the next tuple.
                ' Adding the same instance would leave every entry pointing at one emptied list.
                liStComposite.Add(New List(Of String)(liStCompTmp))

                liStCompTmp.Clear()
            Loop

        Catch ex As System.Exception
            COMMON.classSubmission.LogError("Export_GetCompositeData - " & ex.Message)
            MessageBox.Show("A database error has occurred." & Environment.NewLine & "Please contact Technical Support for assistance." & Environment.NewLine & Environment.NewLine & "Export will now Terminate.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw
        Finally
            ' Runs after a rethrow too, so this extra connection is closed on every exit.
            conn.Close()

        End Try

        Return liStComposite

    End Function

    Private Shared Function getCompositeScalar(ByVal sSql As String, ByVal dRdr As System.Data.SqlServerCe.SqlCeDataReader, ByVal iLoanType As String, ByVal conn As System.Data.SqlServerCe.SqlCeConnection) As Object

        Dim cmd As New SqlServerCe.SqlCeCommand(sSql, conn)

        ' Trimmed the same way getCompositeData trims the codes it stores.
        cmd.Parameters.AddWithValue("@Tract", dRdr("Tract_Code").ToString.Trim)
        cmd.Parameters.AddWithValue("@County", dRdr("County_Code").ToString.Trim)
        cmd.Parameters.AddWithValue("@State", dRdr("State_Code").ToString.Trim)
        cmd.Parameters.AddWithValue("@Type", iLoanType)

        Return cmd.ExecuteScalar

    End Function

    ''' <summary>
    ''' Counts, as text, the lines a submission export is expected to hold. It adds distinct
    ''' geography tuples of TypeCode '1' and '2' Loan rows (one composite line each), joined
    ''' assessment geography rows and every CommDevLoan row. Example: 3 + 2 tuples, 4 geography rows
    ''' and 1 CommDevLoan row give "10", which the transmittal pads to 0000010.
    ''' </summary>
    Private Shared Function numRecords() As String

        Dim conn As System.Data.SqlServerCe.SqlCeConnection = Nothing
        Dim cmd As System.Data.SqlServerCe.SqlCeCommand = Nothing
        Dim dRdr As System.Data.SqlServerCe.SqlCeDataReader = Nothing
        Dim iNumLoanRecs As Integer = 0
        Dim iNumAsmtRecs As Integer = 0

        'open actual CEDataBase
        conn = New SqlServerCe.SqlCeConnection("Data Source=" & classDESApp.submission.Filename.ToString() & ";Max Database Size = 4000;")

        Try
            conn.Open()

            'get the count from AssessmentGeography and Loan
            cmd = New SqlServerCe.SqlCeCommand("SELECT DISTINCT Tract_Code, County_Code, State_Code, MSA_Code FROM Loan WHERE TypeCode = '1'", conn)
            ' The distinct tuples are counted by reading them one at a time, since only their
            ' number is needed.
            dRdr = cmd.ExecuteReader
            Do While dRdr.Read()

                iNumLoanRecs += 1

            Loop
            dRdr = Nothing

            cmd = New SqlServerCe.SqlCeCommand("SELECT DISTINCT Tract_Code, County_Code, State_Code, MSA_Code FROM Loan WHERE TypeCode = '2'", conn)
            dRdr = cmd.ExecuteReader
            Do While dRdr.Read()

                iNumLoanRecs += 1

            Loop

            dRdr = Nothing
            cmd = New SqlServerCe.SqlCeCommand("SELECT count(*) FROM AssessmentArea, AssessmentGeographies WHERE AssessmentArea.AsmtNumber = AssessmentGeographies.AsmtNumber", conn)
            ' ExecuteScalar returns Object; with Option Strict off, += converts the COUNT(*)
            ' result to Integer at run time.
            iNumAsmtRecs += cmd.ExecuteScalar
            ' When no area has joined geography rows, areas with MilitaryCode '2' are counted
            ' instead. Those are the areas asmtString writes without geography fields.
            If iNumAsmtRecs = 0 Then
                cmd = New SqlServerCe.SqlCeCommand("Select COUNT(*) FROM AssessmentArea where MilitaryCode = '2'", conn)
                iNumAsmtRecs += cmd.ExecuteScalar
            End If

            iNumLoanRecs += iNumAsmtRecs

            cmd = New SqlServerCe.SqlCeCommand("SELECT COUNT(*) FROM CommDevLoan", conn)
            iNumLoanRecs += cmd.ExecuteScalar

        Catch ex As System.Exception
            COMMON.classSubmission.LogError("Export_NumRecords Failed - " & ex.Message)
            MessageBox.Show("A database error has occurred while trying to get the record count." & Environment.NewLine & "Please contact Technical Support for assistance." & Environment.NewLine & Environment.NewLine & "Export will now Terminate.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw
        Finally
            conn.Close()
        End Try

        Return iNumLoanRecs.ToString

    End Function

    ''' <summary>
    ''' Returns the names of categories that must have rows before a strict export. It adds
    ''' "Assessment Area(s)" when AssessmentArea is empty, and "Community Development" when no
    ''' CommDevLoan row has LoanType '10'. An empty list means both exist. A database error is
    ''' logged, shown and returned as a single "-1".
    ''' </summary>
    Private Shared Function ReqFieldsCheck(ByVal sFileName As String) As List(Of String)

        Dim liStLoanType As New List(Of String)
        Dim sConn As String
        Dim conn As System.Data.SqlServerCe.SqlCeConnection
        Dim cmd As System.Data.SqlServerCe.SqlCeCommand

        liStLoanType.Clear()

        sConn = "Data Source=" & sFileName & ";Max Database Size = 4000;"
        conn = New SqlServerCe.SqlCeConnection(sConn)

        Try
            conn.Open()
            cmd = conn.CreateCommand

            ' Check if there are Asmt Areas
            cmd.CommandText = "SELECT COUNT(*) FROM AssessmentArea"
            ' The late-bound comparison makes Not ... > 0 true exactly when the count is 0.
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("Assessment Area(s)")
            End If

            ' Check if there are any Comm Dev
            cmd.CommandText = "SELECT COUNT(*) FROM CommDevLoan WHERE LoanType = '10'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("Community Development")
            End If

        Catch ex As Exception
            COMMON.classSubmission.LogError("Export_ReqFields Failed - " & ex.Message)
            MessageBox.Show("A database error has occurred." & Environment.NewLine & "Please contact Technical Support for assistance." & Environment.NewLine, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Clears anything already found, so the caller sees only the "-1" marker.
            liStLoanType.Clear()
            liStLoanType.Add("-1")
            Return liStLoanType

        Finally
            conn.Close()

        End Try

        Return liStLoanType

    End Function

    ''' <summary>
    ''' Lists display names of categories that have no rows at all. Each empty category is first
    ''' recorded by its code, "0" for AssessmentArea through "11" for CommDevLoan LoanType '11', and
    ''' that code then indexes aRecTypes. For exType 3 the result is limited to categories selected
    ''' in doExRecTypes; otherwise every empty category is named. A database error is logged, shown
    ''' and returned as a single "-1".
    ''' </summary>
    Private Shared Function specificLoanTypZeroRecordErr(ByVal sFileName As String, ByVal doExRecTypes As List(Of Integer), ByVal exType As Integer) As List(Of String)

        Dim liStLoanType As New List(Of String)
        Dim liStDoExRecType As New List(Of String)
        Dim liStRetLoanType As New List(Of String)
        Dim sConn As String
        Dim conn As System.Data.SqlServerCe.SqlCeConnection
        Dim cmd As System.Data.SqlServerCe.SqlCeCommand
        Dim index As Integer = 0
        Dim index2 As Integer = 0

        ' Index equals the category code: 0 is assessment areas, 1 to 9 are Loan TypeCodes, and 10
        ' and 11 are CommDevLoan LoanTypes. An export record code minus 2 gives the same index.
        Dim aRecTypes(11) As String
        aRecTypes(0) = "Assessment Area(s)"
        aRecTypes(1) = "Small Business Loan"
        aRecTypes(2) = "Small Farm Loan"
        aRecTypes(3) = "Other Lines/Loans for Purposes of Small Business"
        aRecTypes(4) = "Home Equity"
        aRecTypes(5) = "Motor Vehicle"
        aRecTypes(6) = "Credit Card"
        aRecTypes(7) = "Other Secured Consumer Loans"
        aRecTypes(8) = "Other Unsecured Consumer Loans"
        aRecTypes(9) = "Other Loan Data"
        aRecTypes(10) = "Community Development"
        aRecTypes(11) = "Consortium/Third party"


        liStLoanType.Clear()
        liStDoExRecType.Clear()
        liStRetLoanType.Clear()

        sConn = "Data Source=" & sFileName & ";Max Database Size = 4000;"
        conn = New SqlServerCe.SqlCeConnection(sConn)

        Try
            conn.Open()
            cmd = conn.CreateCommand

            ' Check if there are Asmt Areas
            cmd.CommandText = "SELECT count(*) from AssessmentArea"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("0")
            End If

            ' Check if there any type 1 records
            cmd.CommandText = "SELECT count(*) from Loan WHERE TypeCode = '1'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("1")
            End If

            ' Check if there any type 2 records
            cmd.CommandText = "SELECT count(*) from Loan WHERE TypeCode = '2'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("2")
            End If

            ' Check if there any type 3 records
            cmd.CommandText = "SELECT count(*) from Loan WHERE TypeCode = '3'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("3")
            End If

            ' Check if there any type 4 records
            cmd.CommandText = "SELECT count(*) from Loan WHERE TypeCode = '4'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("4")
            End If

            ' Check if there any type 5 records
            cmd.CommandText = "SELECT count(*) from Loan WHERE TypeCode = '5'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("5")
            End If

            ' Check if there any type 6 records
            cmd.CommandText = "SELECT count(*) from Loan WHERE TypeCode = '6'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("6")
            End If

            ' Check if there any type 7 records
            cmd.CommandText = "SELECT count(*) from Loan WHERE TypeCode = '7'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("7")
            End If

            ' Check if there any type 8 records
            cmd.CommandText = "SELECT count(*) from Loan WHERE TypeCode = '8'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("8")
            End If

            ' Check if there any type 9 records
            cmd.CommandText = "SELECT count(*) from Loan WHERE TypeCode = '9'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("9")
            End If

            ' Check if there any type 10 records
            cmd.CommandText = "SELECT count(*) from CommDevLoan WHERE LoanType = '10'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("10")
            End If

            ' Check if there any type 11 records
            cmd.CommandText = "SELECT count(*) from CommDevLoan WHERE LoanType = '11'"
            If Not cmd.ExecuteScalar > 0 Then
                liStLoanType.Add("11")
            End If


            ' Outside ExType 3 every empty category is named, whether or not it was selected.
            If exType <> 3 Then
                For index = 0 To liStLoanType.Count - 1
                    liStRetLoanType.Add(aRecTypes(CInt(liStLoanType.Item(index).ToString)))
                Next
            Else
                ' The outer loop follows the caller's selection order. Example: selecting codes 1,
                ' 2 and 12 with no assessment areas and no LoanType '10' rows yields "Assessment
                ' Area(s)" then "Community Development". Code 1 maps to -1, which matches no
                ' category.
                For index = 0 To doExRecTypes.Count - 1

                    For index2 = 0 To liStLoanType.Count - 1
                        'export record types are offset by 2 from the loan type codes
                        If liStLoanType.Item(index2).Equals((doExRecTypes.Item(index) - 2).ToString) Then
                            ' A code listed twice in doExRecTypes is added twice.
                            liStDoExRecType.Add(liStLoanType.Item(index2).ToString)
                        End If
                    Next
                Next

                For index = 0 To liStDoExRecType.Count - 1
                    liStRetLoanType.Add(aRecTypes(CInt(liStDoExRecType.Item(index).ToString)))
                Next
            End If

        Catch ex As Exception
            COMMON.classSubmission.LogError("Export_SpecificLoanTypeZeroRecordError Failed - " & ex.Message)
            MessageBox.Show("A database error has occurred." & Environment.NewLine & "Please contact Technical Support for assistance." & Environment.NewLine & Environment.NewLine & "Export will now Terminate.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            liStRetLoanType.Clear()
            liStRetLoanType.Add("-1")
            Return liStRetLoanType

        Finally
            conn.Close()

        End Try


        Return liStRetLoanType

    End Function

    ''' <summary>
    ''' Returns display names of categories that have rows whose Status is neither '2' nor '4', read
    ''' from CommDevLoan LoanType or Loan TypeCode depending on sTableName. exType 3 limits the
    ''' names to categories selected in doExRecTypes, using the same minus-2 offset as the
    ''' zero-record check. Any failure is logged, shown and returned as a single "-1". This includes
    ''' a non-numeric code reaching CInt, or a code outside 0 to 11.
    ''' </summary>
    Public Shared Function specificLoanTypErrFind(ByVal sFileName As String, ByVal sTableName As String, ByVal doExRecTypes As List(Of Integer), ByVal exType As Integer) As List(Of String)

        Dim sConn As String
        Dim conn As System.Data.SqlServerCe.SqlCeConnection
        Dim cmd As System.Data.SqlServerCe.SqlCeCommand
        Dim dRdr As System.Data.SqlServerCe.SqlCeDataReader = Nothing
        Dim liStLoanType As New List(Of String)
        Dim liStDoExRecType As New List(Of String)
        Dim liStRetLoanType As New List(Of String)
        Dim index As Integer = 0
        Dim index2 As Integer = 0

        liStLoanType.Clear()
        liStDoExRecType.Clear()
        liStRetLoanType.Clear()

        Dim aRecTypes(11) As String

        ' Index 0 is empty text here; assessment area errors reach Export through errorsExist
        ' instead of this method.
        aRecTypes(0) = ""
        aRecTypes(1) = "Small Business Loan"
        aRecTypes(2) = "Small Farm Loan"
        aRecTypes(3) = "Other Lines/Loans for Purposes of Small Business"
        aRecTypes(4) = "Home Equity"
        aRecTypes(5) = "Motor Vehicle"
        aRecTypes(6) = "Credit Card"
        aRecTypes(7) = "Other Secured Consumer Loans"
        aRecTypes(8) = "Other Unsecured Consumer Loans"
        aRecTypes(9) = "Other Loan Data"
        aRecTypes(10) = "Community Development"
        aRecTypes(11) = "Consortium/Third party"

        sConn = "Data Source=" & sFileName & ";Max Database Size = 4000;"
        conn = New SqlServerCe.SqlCeConnection(sConn)

        Try
            conn.Open()
            cmd = conn.CreateCommand

            ' Only "CommDevLoan" and "Loan" set a query, and those are the two names Export
            ' passes.
            Select Case sTableName
                Case "CommDevLoan"
                    cmd.CommandText = "SELECT DISTINCT LoanType FROM CommDevLoan WHERE Status <> '2' AND Status <> '4'"
                Case "Loan"
                    cmd.CommandText = "SELECT DISTINCT TypeCode FROM Loan WHERE Status <> '2' AND Status <> '4'"
            End Select

            dRdr = cmd.ExecuteReader

            Do While dRdr.Read
                ' GetString(0) reads the code as text, so the code column must be a string type.
                ' DISTINCT returns each code once.
                liStLoanType.Add(dRdr.GetString(0))
            Loop

            ' Outside ExType 3 each distinct code is named, selected or not. Example: codes "1"
            ' and "4" give "Small Business Loan" and "Home Equity".
            If exType <> 3 Then
                For index = 0 To liStLoanType.Count - 1
                    liStRetLoanType.Add(aRecTypes(CInt(liStLoanType.Item(index).ToString)))
                Next
            Else
                For index = 0 To doExRecTypes.Count - 1

                    For index2 = 0 To liStLoanType.Count - 1
                        'export record types are offset by 2 from the loan type codes
                        If liStLoanType.Item(index2).Equals((doExRecTypes.Item(index) - 2).ToString) Then
                            liStDoExRecType.Add(liStLoanType.Item(index2).ToString)
                        End If
                    Next
                Next

                For index = 0 To liStDoExRecType.Count - 1
                    liStRetLoanType.Add(aRecTypes(CInt(liStDoExRecType.Item(index).ToString)))
                Next
            End If

        Catch ex As Exception
            COMMON.classSubmission.LogError("Export_SpecificLoanTypeErrFind Failed - " & ex.Message)
            MessageBox.Show("A database error has occurred." & Environment.NewLine & "Please contact Technical Support for assistance." & Environment.NewLine & Environment.NewLine & "Export will now Terminate.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The full exception text follows in a second dialog after the generic message.
            MessageBox.Show(ex.ToString)
            liStRetLoanType.Clear()
            liStRetLoanType.Add("-1")
            Return liStRetLoanType

        Finally
            conn.Close()

        End Try

        Return liStRetLoanType


    End Function

    ''' <summary>
    ''' Shows the missing categories from ReqFieldsCheck in an OK-only error dialog. Clicking OK
    ''' returns False, which Export treats as a cancel; True is returned only if the dialog reports
    ''' some other result.
    ''' </summary>
    Private Shared Function listReqFields(ByVal liStReqFld As List(Of String)) As Boolean

        Dim sMsg As New System.Text.StringBuilder
        Dim i As Integer = 0

        sMsg.AppendLine("Cannot Export to Federal Reserve Board.")
        sMsg.AppendLine()
        sMsg.AppendLine("The following record type(s) are missing:")

        ' loop through the list and show records excluded
        If liStReqFld.Count > 0 Then
            For i = 0 To liStReqFld.Count - 1
                sMsg.AppendLine(liStReqFld.Item(i).ToString)
            Next
        End If

        sMsg.AppendLine()
        sMsg.AppendLine("Export will be canceled.")

        If MessageBox.Show(sMsg.ToString, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error) = DialogResult.OK Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Builds the zero-record warning from the names produced by specificLoanTypZeroRecordErr. It
    ''' returns False on Cancel and True on OK.
    ''' </summary>
    Private Shared Function listZeroRecords(ByVal sliStZeroRecs As List(Of String)) As Boolean

        Dim sMsg As New System.Text.StringBuilder
        Dim i As Integer = 0

        sMsg.AppendLine("There are no records for the following selected loan type(s):")
        sMsg.AppendLine()

        ' loop through the list and show records excluded
        If sliStZeroRecs.Count > 0 Then
            For i = 0 To sliStZeroRecs.Count - 1
                sMsg.AppendLine(sliStZeroRecs.Item(i).ToString)
            Next
        End If

        sMsg.AppendLine()
        sMsg.AppendLine("Do you want to continue the export process?")
        sMsg.AppendLine()
        sMsg.AppendLine("Click OK to continue or Cancel to return to the Front Page.")
        sMsg.AppendLine()

        If MessageBox.Show(sMsg.ToString, "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.Cancel Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Lists loan names first, then community development names, then "Assessment Area(s)" when
    ''' asmtErFnd is positive, and lets the user continue (True) or cancel (False). Export uses it
    ''' only on the ExType 3 path, after the general warning.
    ''' </summary>
    Private Shared Function listErrors(ByVal liStLoanErFnd As List(Of String), ByVal liStCmDevErFnd As List(Of String), ByVal asmtErFnd As Integer) As Boolean

        Dim sMsg As New System.Text.StringBuilder
        Dim i As Integer = 0

        sMsg.AppendLine("There are incomplete or erroneous records in the following selected export")
        sMsg.AppendLine("type(s):")
        sMsg.AppendLine()

        ' loop through the list and show records excluded
        For i = 0 To liStLoanErFnd.Count - 1
            sMsg.AppendLine(liStLoanErFnd.Item(i).ToString)
        Next
        For i = 0 To liStCmDevErFnd.Count - 1
            sMsg.AppendLine(liStCmDevErFnd.Item(i).ToString)
        Next

        ' Assessment errors arrive as a count, not as names, so this one fixed line stands for any
        ' number of them.
        If asmtErFnd > 0 Then
            sMsg.AppendLine("Assessment Area(s)")
        End If

        sMsg.AppendLine()
        sMsg.AppendLine("Do you want to continue the export process?")
        sMsg.AppendLine()
        sMsg.AppendLine("Click OK to continue or Cancel to return to the Front Page.")
        sMsg.AppendLine()

        If MessageBox.Show(sMsg.ToString, "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.Cancel Then
            Return False
        End If

        Return True


    End Function

    ''' <summary>
    ''' Shows the same list as listErrors, but the message says the export will be cancelled and
    ''' offers only OK; Export uses it on the strict paths other than home office.
    ''' </summary>
    Private Shared Function listErrorsRegExport(ByVal liStLoanErFnd As List(Of String), ByVal liStCmDevErFnd As List(Of String), ByVal asmtErFnd As Integer) As Boolean
        Dim sMsg As New System.Text.StringBuilder
        Dim i As Integer = 0

        sMsg.AppendLine("There are incomplete or erroneous records in the following selected export")
        sMsg.AppendLine("type(s):")
        sMsg.AppendLine()

        ' loop through the list and show records excluded
        For i = 0 To liStLoanErFnd.Count - 1
            sMsg.AppendLine(liStLoanErFnd.Item(i).ToString)
        Next
        For i = 0 To liStCmDevErFnd.Count - 1
            sMsg.AppendLine(liStCmDevErFnd.Item(i).ToString)
        Next

        If asmtErFnd > 0 Then
            sMsg.AppendLine("Assessment Area(s)")
        End If

        sMsg.AppendLine()
        sMsg.AppendLine("Perform a Batch Edit to identify the status of the above records.")
        sMsg.AppendLine()
        sMsg.AppendLine("Export will be canceled.")
        sMsg.AppendLine()
        MessageBox.Show(sMsg.ToString, "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Function

    ''' <summary>
    ''' Home office variant: lists loan categories only, since ExType 4 skips the other error
    ''' checks.
    ''' </summary>
    Private Shared Function listErrorsHomeOfficeExport(ByVal liStLoanErFnd As List(Of String)) As Boolean
        Dim sMsg As New System.Text.StringBuilder
        Dim i As Integer = 0

        sMsg.AppendLine("There are incomplete or erroneous records in the following selected export")
        sMsg.AppendLine("type(s):")
        sMsg.AppendLine()

        ' loop through the list and show records excluded
        For i = 0 To liStLoanErFnd.Count - 1
            sMsg.AppendLine(liStLoanErFnd.Item(i).ToString)
        Next

        sMsg.AppendLine()
        sMsg.AppendLine("Perform a Batch Edit to identify the status of the above records.")
        sMsg.AppendLine()
        sMsg.AppendLine("Export will be canceled.")
        sMsg.AppendLine()
        MessageBox.Show(sMsg.ToString, "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Function

    ''' <summary>
    ''' Asks the user to confirm the transmittal contact fields and the PC clock before a strict
    ''' export, and returns False on Cancel. Only the opening sentence depends on ExType, with 4
    ''' naming the home office.
    ''' </summary>
    Private Shared Function ConfirmTransmittalInfo(ByVal ExType As Int32) As Boolean

        Dim sMsg As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal


        ' Read from classDESApp.submission.Transmittal, the source every builder in this class
        ' uses for RID, agency code and year.
        oTransmittal = classDESApp.submission.Transmittal

        If ExType <> 4 Then
            sMsg.AppendLine("You have chosen to export CRA data to the Federal Reserve Board.")
        Else
            sMsg.AppendLine("You have chosen to export CRA data to Home Office.")
        End If

        sMsg.AppendLine("The export file you are about to create will contain the following")
        sMsg.AppendLine("information:")
        sMsg.AppendLine()
        sMsg.Append("Contact Name: ")
        sMsg.AppendLine(oTransmittal.contactName)
        sMsg.Append("Contact Phone: ")
        sMsg.AppendLine(oTransmittal.contactPhone)
        sMsg.Append("Contact Fax: ")
        sMsg.AppendLine(oTransmittal.contactFax)
        sMsg.Append("Contact e-Mail: ")
        sMsg.AppendLine(oTransmittal.contactEmail)
        sMsg.AppendLine()

        ' DateTime.Now is the same clock tmtlString and tmtlASCII stamp into the transmittal line,
        ' so a wrong PC clock would appear in the export.
        sMsg.Append("PC Date: ")
        sMsg.AppendLine(DateTime.Now.ToLongDateString())
        sMsg.Append("PC Time: ")
        sMsg.AppendLine(DateTime.Now.ToLongTimeString())
        sMsg.AppendLine()
        sMsg.AppendLine("If the contact name, phone, fax, and/or e-mail information is incorrect, cancel")
        sMsg.AppendLine("this export and correct the invalid information on the Transmittal Sheet.")
        sMsg.AppendLine()
        sMsg.AppendLine("If the above date and time are incorrect, cancel this export and correct")
        sMsg.AppendLine("your PC’s internal date and time.")
        sMsg.AppendLine("")
        sMsg.AppendLine("Note:   This contact information will be used to contact your institution.")
        sMsg.AppendLine("Incorrect information could result in missed deadlines.")

        ' Cancel returns False, and Export then shows its 'Export canceled!' notice.
        If MessageBox.Show(sMsg.ToString, "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.Cancel Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Builds the fixed-width transmittal line, record ID '3', from
    ''' classDESApp.submission.Transmittal. Fields are padded but never truncated. The line is 314
    ''' characters only when each value fits its width: 1 + 10 + 1 + 12 + 1 + 4 + 30 + 40 + 25 + 2 +
    ''' 10 + 30 + 12 + 12 + 66 + 10 + 7 + 41. A 35-character institution name, for instance, shifts
    ''' every later field right by 5.
    ''' </summary>
    Protected Shared Function tmtlString(ByVal iExType As Integer) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal
        oTransmittal = classDESApp.submission.Transmittal
        Dim sbBranchID As New System.Text.StringBuilder
        ' Read here, but appended only at the end, for branch home office exports.
        sbBranchID.Append(classDESApp.strBranchPrefix.ToString.Trim)

        sbBuilder.Append("3")
        ' RID is zero-filled on the left to 10, so "12345" becomes "0000012345". Passing a
        ' one-character string where PadLeft expects a Char relies on Option Strict being off.
        sbBuilder.Append(oTransmittal.RID.PadLeft(10, "0"))
        sbBuilder.Append(oTransmittal.agencyCode.PadRight(1, " "))
        ' Export timestamp: 12 digits from year to minute, in local time, taken when the line is
        ' written.
        sbBuilder.Append(DateTime.Now.ToString("yyyyMMddHHmm"))
        sbBuilder.Append(" ")
        sbBuilder.Append(oTransmittal.year.PadRight(4, " "))
        sbBuilder.Append(oTransmittal.institutionName.PadRight(30, " "))
        sbBuilder.Append(oTransmittal.streetAddress.PadRight(40, " "))
        sbBuilder.Append(oTransmittal.city.PadRight(25, " "))
        sbBuilder.Append(oTransmittal.state.PadRight(2, " "))
        sbBuilder.Append(oTransmittal.zipCode.PadRight(10, " "))
        sbBuilder.Append(oTransmittal.contactName.PadRight(30, " "))
        sbBuilder.Append(oTransmittal.contactPhone.PadRight(12, " "))
        sbBuilder.Append(oTransmittal.contactFax.PadRight(12, " "))
        sbBuilder.Append(oTransmittal.contactEmail.PadRight(66, " "))
        sbBuilder.Append(oTransmittal.taxID.PadRight(10, " "))
        ' For every ExType but 3, the 7-digit record count comes from numRecords, which opens its
        ' own connection. ExType 3 leaves the field blank.
        If iExType <> 3 Then
            sbBuilder.Append(numRecords().PadLeft(7, "0"))
        Else
            sbBuilder.Append(Space(7))
        End If

        ' The branch prefix follows the 41 filler spaces only when classDESApp.blnBranch is set
        ' and the export is ExType 4. That makes the line longer than 314 characters; in every
        ' other case the line ends at the filler.
        If Not classDESApp.blnBranch Or iExType <> 4 Then
            sbBuilder.Append(Space(41))
        Else

            sbBuilder.Append(Space(41))
            sbBuilder.Append(sbBranchID.ToString)

        End If

        Return sbBuilder.ToString

    End Function

    ''' <summary>
    ''' Builds the delimited transmittal line. Each value is trimmed, wrapped in sTxtDelim and
    ''' separated by sFldSep, with no separator at the end. With a double quote as sTxtDelim and a
    ''' comma as sFldSep, the line starts "3","12345",... Unlike tmtlString, the record count is
    ''' always filled and no branch prefix is added.
    ''' </summary>
    Protected Shared Function tmtlASCII(ByVal sTxtDelim As String, ByVal sFldSep As String) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal
        oTransmittal = classDESApp.submission.Transmittal

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append("3")
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.RID.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.agencyCode.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(DateTime.Now.ToString("yyyyMMddHHmm"))
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        ' A one-character field between the timestamp and the year, matching the space at the same
        ' position in tmtlString.
        sbBuilder.Append(" ")
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.year.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.institutionName.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.streetAddress.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.city.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.state.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.zipCode.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.contactName.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.contactPhone.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.contactFax.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.contactEmail.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.taxID.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        ' numRecords runs once per transmittal line, on its own connection. The count is
        ' zero-filled to 7 digits even in this delimited format.
        sbBuilder.Append(numRecords().PadLeft(7, "0"))
        sbBuilder.Append(sTxtDelim)


        Return sbBuilder.ToString

    End Function

    ''' <summary>
    ''' Delimited loan line, record ID '9', from the current row of dr plus the transmittal's RID,
    ''' agency code and year. Column values are trimmed, except TypeCode, which is zero-filled to
    ''' two digits ('4' becomes 04). LoanAmount is written as stored, 'NA' included.
    ''' </summary>
    Protected Shared Function loanASCII(ByVal dr As System.Data.SqlServerCe.SqlCeDataReader, ByVal sTxtDelim As String, ByVal sFldSep As String) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal
        oTransmittal = classDESApp.submission.Transmittal

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append("9")
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.RID.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.agencyCode.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.year.Trim())
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("LoanNumber").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        ' dr(...) returns Object, so PadLeft is called late-bound on the column value; with Option
        ' Strict off this works while TypeCode holds text.
        sbBuilder.Append(dr("TypeCode").PadLeft(2, "0"))
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("LoanAmount").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("ActionType").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("ActionDate").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("MSA_Code").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("State_Code").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("County_Code").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("Tract_Code").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("RevenueCode").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("IncomeAmt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("AffiliateCode").ToString.Trim)
        sbBuilder.Append(sTxtDelim)


        Return sbBuilder.ToString

    End Function

    ''' <summary>
    ''' Builds the fixed-width loan line, record ID '9'. Its fields take 1 + 10 + 1 + 4 + 25 + 2 + 5
    ''' + 1 + 8 + 5 + 2 + 3 + 7 + 1 + 4 + 1 characters, and 234 spaces bring it to 314 when each
    ''' value fits its width.
    ''' </summary>
    Protected Shared Function loanString(ByVal iExType As Integer, ByVal dr As System.Data.SqlServerCe.SqlCeDataReader) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal
        Dim sbBranchID As New System.Text.StringBuilder
        ' With blnBranch set, the 25-character loan number field holds the branch prefix followed
        ' by the trimmed loan number. For example, prefix "B01" and loan "778" give "B01778",
        ' padded to 25.
        sbBranchID.Append(classDESApp.strBranchPrefix.ToString.Trim)
        sbBranchID.Append(dr("LoanNumber").ToString.Trim)

        oTransmittal = classDESApp.submission.Transmittal

        sbBuilder.Append("9")
        sbBuilder.Append(oTransmittal.RID.PadLeft(10, "0"))
        sbBuilder.Append(oTransmittal.agencyCode.PadRight(1, " "))
        sbBuilder.Append(oTransmittal.year.PadRight(4, " "))

        ' Without a branch, the loan number is padded as stored, untrimmed, so any spaces in the
        ' column stay in the field.
        If Not classDESApp.blnBranch Then
            sbBuilder.Append(dr("LoanNumber").ToString.PadRight(25, " "))
        Else
            sbBuilder.Append(sbBranchID.ToString.PadRight(25, " "))
        End If
        sbBuilder.Append(dr("TypeCode").ToString.PadLeft(2, "0"))

        ' Numeric amounts are zero-filled on the left ("75" -> "00075"). Anything else, such as
        ' "NA", is space-filled on the right ("NA   "). IsNumeric tests the trimmed value, but the
        ' padding uses the untrimmed one.
        If IsNumeric(dr("LoanAmount").ToString.Trim) = True Then
            sbBuilder.Append(dr("LoanAmount").ToString.PadLeft(5, "0"))
        Else
            sbBuilder.Append(dr("LoanAmount").ToString.PadRight(5, " "))
        End If

        sbBuilder.Append(dr("ActionType").ToString.PadRight(1, " "))
        sbBuilder.Append(dr("ActionDate").ToString.PadRight(8, " "))
        sbBuilder.Append(dr("MSA_Code").ToString.PadRight(5, " "))
        sbBuilder.Append(dr("State_Code").ToString.PadRight(2, " "))
        sbBuilder.Append(dr("County_Code").ToString.PadRight(3, " "))
        sbBuilder.Append(dr("Tract_Code").ToString.PadRight(7, " "))
        sbBuilder.Append(dr("RevenueCode").ToString.PadRight(1, " "))
        ' IncomeAmt is padded on the left with zeros, so "12" becomes "0012".
        sbBuilder.Append(dr("IncomeAmt").ToString.PadLeft(4, "0"))
        sbBuilder.Append(dr("AffiliateCode").ToString.PadRight(1, " "))
        ' Filler bringing the line to 314 characters, the length every fixed-width builder here
        ' produces when values fit, apart from a branch transmittal.
        sbBuilder.Append(Space(234))

        Return sbBuilder.ToString

    End Function

    ''' <summary>
    ''' Builds the fixed-width assessment line, record ID '8', for each row of the left outer join
    ''' in exportProc. MilitaryCode '1' or '2' is copied as is; anything else, including DBNull or
    ''' blanks, becomes '0'. A '2' row has no area or geography fields, and 297 spaces keep it at
    ''' 314 characters. Other rows reach the same length with 4 + 1 + 5 + 2 + 3 + 7 + 275.
    ''' </summary>
    Protected Shared Function asmtString(ByVal iExType As Integer, ByVal dr As System.Data.SqlServerCe.SqlCeDataReader) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal
        Dim sMilitary As String = "0"

        oTransmittal = classDESApp.submission.Transmittal

        Select Case dr("MilitaryCode").ToString.Trim.ToString
            Case "1"
                sMilitary = "1"
            Case "2"
                sMilitary = "2"
        End Select

        sbBuilder.Append("8")
        sbBuilder.Append(oTransmittal.RID.PadLeft(10, "0"))
        sbBuilder.Append(oTransmittal.agencyCode.PadRight(1, " "))
        sbBuilder.Append(oTransmittal.year.PadRight(4, " "))
        sbBuilder.Append(sMilitary.PadRight(1, " "))

        If sMilitary <> "2" Then
            ' AsmtNumber is zero-filled to 4, so "7" becomes "0007".
            sbBuilder.Append(dr("AsmtNumber").ToString.ToString.PadLeft(4, "0"))
            sbBuilder.Append(dr("IECode").ToString.PadRight(1, " "))
            sbBuilder.Append(dr("MSACode").ToString.PadRight(5, " "))
            sbBuilder.Append(dr("StateCode").ToString.ToString.PadRight(2, " "))
            sbBuilder.Append(dr("CountyCode").ToString.ToString.PadRight(3, " "))
            sbBuilder.Append(dr("CensusCode").ToString.ToString.PadRight(7, " "))
            sbBuilder.Append(Space(275))
        Else
            sbBuilder.Append(Space(297))
        End If

        Return sbBuilder.ToString

    End Function

    ''' <summary>
    ''' Builds the delimited assessment line. Record ID, RID, agency code and year come first. Then
    ''' either the military code and six area and geography fields follow, or, for MilitaryCode '2',
    ''' the military code alone. The separator after year is written before the branch, so both
    ''' forms have it. AsmtNumber is zero-filled to 4 here too; the other values are trimmed.
    ''' </summary>
    Protected Shared Function asmtASCII(ByVal dr As System.Data.SqlServerCe.SqlCeDataReader, ByVal sTxtDelim As String, ByVal sFldSep As String) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal
        Dim sMilitary As String = "0"

        oTransmittal = classDESApp.submission.Transmittal

        Select Case dr("MilitaryCode").ToString.Trim.ToString
            Case "1"
                sMilitary = "1"
            Case "2"
                sMilitary = "2"
        End Select

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append("8")
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.RID.ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.agencyCode.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.year.ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        If sMilitary <> "2" Then

            sbBuilder.Append(sTxtDelim)
            sbBuilder.Append(sMilitary.ToString.Trim)
            sbBuilder.Append(sTxtDelim)

            sbBuilder.Append(sFldSep)

            sbBuilder.Append(sTxtDelim)
            sbBuilder.Append(dr("AsmtNumber").ToString.PadLeft(4, "0"))
            sbBuilder.Append(sTxtDelim)

            sbBuilder.Append(sFldSep)

            sbBuilder.Append(sTxtDelim)
            sbBuilder.Append(dr("IECode").ToString.Trim)
            sbBuilder.Append(sTxtDelim)

            sbBuilder.Append(sFldSep)

            sbBuilder.Append(sTxtDelim)
            sbBuilder.Append(dr("MSACode").ToString.Trim)
            sbBuilder.Append(sTxtDelim)

            sbBuilder.Append(sFldSep)

            sbBuilder.Append(sTxtDelim)
            sbBuilder.Append(dr("StateCode").ToString.Trim)
            sbBuilder.Append(sTxtDelim)

            sbBuilder.Append(sFldSep)

            sbBuilder.Append(sTxtDelim)
            sbBuilder.Append(dr("CountyCode").ToString.Trim)
            sbBuilder.Append(sTxtDelim)

            sbBuilder.Append(sFldSep)

            sbBuilder.Append(sTxtDelim)
            sbBuilder.Append(dr("CensusCode").ToString.Trim)
            sbBuilder.Append(sTxtDelim)

        Else
            sbBuilder.Append(sTxtDelim)
            sbBuilder.Append(sMilitary.ToString.Trim)
            sbBuilder.Append(sTxtDelim)

        End If

        Return sbBuilder.ToString

    End Function

    ''' <summary>
    ''' Builds the fixed-width CommDevLoan line for LoanType '10', record ID '6'. It holds six
    ''' count/amount pairs, counts zero-filled to 6 and amounts to 8, so 16 + 6 × 14 + 214 = 314
    ''' characters. Example: LoanCnt "3" and LoanAmt "1250" become "000003" and "00001250".
    ''' </summary>
    Protected Shared Function comDevString(ByVal iExType As Integer, ByVal dr As System.Data.SqlServerCe.SqlCeDataReader) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal

        oTransmittal = classDESApp.submission.Transmittal

        sbBuilder.Append("6")
        sbBuilder.Append(oTransmittal.RID.PadLeft(10, "0"))
        sbBuilder.Append(oTransmittal.agencyCode.PadRight(1, " "))
        sbBuilder.Append(oTransmittal.year.PadRight(4, " "))
        sbBuilder.Append(dr("LoanCnt").ToString.PadLeft(6, "0"))
        sbBuilder.Append(dr("LoanAmt").ToString.PadLeft(8, "0"))
        sbBuilder.Append(dr("AffLoanCnt").ToString.PadLeft(6, "0"))
        sbBuilder.Append(dr("AffLoanAmt").ToString.PadLeft(8, "0"))
        sbBuilder.Append(dr("OrigCnt").ToString.PadLeft(6, "0"))
        sbBuilder.Append(dr("OrigAmt").ToString.PadLeft(8, "0"))
        sbBuilder.Append(dr("PurcCnt").ToString.PadLeft(6, "0"))
        sbBuilder.Append(dr("PurcAmt").ToString.PadLeft(8, "0"))
        sbBuilder.Append(dr("AffOrigCnt").ToString.PadLeft(6, "0"))
        sbBuilder.Append(dr("AffOrigAmt").ToString.PadLeft(8, "0"))
        sbBuilder.Append(dr("AffPurcCnt").ToString.PadLeft(6, "0"))
        sbBuilder.Append(dr("AffPurcAmt").ToString.PadLeft(8, "0"))
        sbBuilder.Append(Space(214))

        Return sbBuilder.ToString

    End Function

    ''' <summary>
    ''' Delimited form of the same record: the twelve values are trimmed but not zero-filled, so 3
    ''' and 1250 appear as they are stored.
    ''' </summary>
    Protected Shared Function comDevASCII(ByVal dr As System.Data.SqlServerCe.SqlCeDataReader, ByVal sTxtDelim As String, ByVal sFldSep As String) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal

        oTransmittal = classDESApp.submission.Transmittal

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append("6")
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.RID.ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.agencyCode.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.year.ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("LoanCnt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("LoanAmt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("AffLoanCnt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("AffLoanAmt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("OrigCnt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("OrigAmt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("PurcCnt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("PurcAmt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("AffOrigCnt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("AffOrigAmt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("AffPurcCnt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("AffPurcAmt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        Return sbBuilder.ToString

    End Function


    ''' <summary>
    ''' Builds the fixed-width CommDevLoan line for LoanType '11', record ID '7'. It has only the
    ''' loan, origination and purchase pairs, with no affiliate pairs, so 16 + 3 × 14 + 256 = 314
    ''' characters.
    ''' </summary>
    Protected Shared Function CstmCompString(ByVal iExType As Integer, ByVal dr As System.Data.SqlServerCe.SqlCeDataReader) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal

        oTransmittal = classDESApp.submission.Transmittal

        sbBuilder.Append("7")
        sbBuilder.Append(oTransmittal.RID.PadLeft(10, "0"))
        sbBuilder.Append(oTransmittal.agencyCode.PadRight(1, " "))
        sbBuilder.Append(oTransmittal.year.PadRight(4, " "))
        sbBuilder.Append(dr("LoanCnt").ToString.PadLeft(6, "0"))
        sbBuilder.Append(dr("LoanAmt").ToString.PadLeft(8, "0"))
        sbBuilder.Append(dr("OrigCnt").ToString.PadLeft(6, "0"))
        sbBuilder.Append(dr("OrigAmt").ToString.ToString.PadLeft(8, "0"))
        sbBuilder.Append(dr("PurcCnt").ToString.ToString.PadLeft(6, "0"))
        sbBuilder.Append(dr("PurcAmt").ToString.PadLeft(8, "0"))
        sbBuilder.Append(Space(256))

        Return sbBuilder.ToString

    End Function

    ''' <summary>
    ''' Delimited counterpart of CstmCompString, with the same six values trimmed and unpadded.
    ''' </summary>
    Protected Shared Function CstmCompASCII(ByVal dr As System.Data.SqlServerCe.SqlCeDataReader, ByVal sTxtDelim As String, ByVal sFldSep As String) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal

        oTransmittal = classDESApp.submission.Transmittal

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append("7")
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.RID.ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.agencyCode.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(oTransmittal.year.ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("LoanCnt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("LoanAmt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("OrigCnt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("OrigAmt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("PurcCnt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        sbBuilder.Append(sFldSep)

        sbBuilder.Append(sTxtDelim)
        sbBuilder.Append(dr("PurcAmt").ToString.Trim)
        sbBuilder.Append(sTxtDelim)

        Return sbBuilder.ToString

    End Function

    ''' <summary>
    ''' Formats one getCompositeData list as a fixed-width composite line with record ID sRecID ('4'
    ''' or '5' from exportProc). The geography comes first in the order MSA, state, county, tract
    ''' (list items 3, 2, 1, 0). The 24 aggregates follow as twelve pairs of a 6-digit count and an
    ''' 8-digit sum. That gives 33 + 12 × 14 + 113 = 314 characters when every value fits.
    ''' </summary>
    Protected Shared Function CompoString(ByVal sRecID As String, ByVal liStValue As List(Of String)) As String

        Dim sbBuilder As New System.Text.StringBuilder
        Dim oTransmittal As New classTransmittal

        oTransmittal = classDESApp.submission.Transmittal

        sbBuilder.Append(sRecID.PadRight(1, " "))
        sbBuilder.Append(oTransmittal.RID.PadLeft(10, "0"))
        sbBuilder.Append(oTransmittal.agencyCode.PadRight(1, " "))
        sbBuilder.Append(oTransmittal.year.PadRight(4, " "))
        sbBuilder.Append(liStValue.Item(3).ToString.PadRight(5, " "))
        ' State and county are space-filled on the left, while MSA and tract are space-filled on
        ' the right, so state "6" is written as " 6".
        sbBuilder.Append(liStValue.Item(2).ToString.PadLeft(2, " "))
        sbBuilder.Append(liStValue.Item(1).ToString.PadLeft(3, " "))
        sbBuilder.Append(liStValue.Item(0).ToString.PadRight(7, " "))

        ' Counts and sums are zero-filled; a sum longer than 8 digits keeps every digit because
        ' PadLeft never truncates, which lengthens the line.
        sbBuilder.Append(liStValue.Item(4).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(5).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(6).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(7).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(8).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(9).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(10).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(11).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(12).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(13).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(14).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(15).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(16).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(17).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(18).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(19).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(20).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(21).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(22).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(23).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(24).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(25).ToString.PadLeft(8, "0"))
        sbBuilder.Append(liStValue.Item(26).ToString.PadLeft(6, "0"))
        sbBuilder.Append(liStValue.Item(27).ToString.PadLeft(8, "0"))

        sbBuilder.Append(Space(113))

        Return sbBuilder.ToString

    End Function

    ''' <summary>
    ''' Counts records for the progress bar in exportProc. It starts at 1 and adds joined assessment
    ''' geography rows, all CommDevLoan rows and all Loan rows. Unlike numRecords, a database error
    ''' is shown and logged but not rethrown. The count gathered so far, at least 1, is returned.
    ''' </summary>
    Private Shared Function NumRecordsOtherPurposes() As Integer

        Dim conn As System.Data.SqlServerCe.SqlCeConnection = Nothing
        Dim cmd As System.Data.SqlServerCe.SqlCeCommand = Nothing
        ' Starting at 1 keeps the divisor in exportProc above zero even when every table is empty.
        Dim iNumRecs As Integer = 1

        'open actual CEDataBase
        conn = New SqlServerCe.SqlCeConnection("Data Source=" & classDESApp.submission.Filename.ToString() & ";Max Database Size = 4000;")

        Try
            conn.Open()
            'get the count from AssessmentGeography, CommDevLoan and Loan
            cmd = New SqlServerCe.SqlCeCommand("SELECT count(*) FROM AssessmentArea, AssessmentGeographies WHERE AssessmentArea.AsmtNumber = AssessmentGeographies.AsmtNumber", conn)
            iNumRecs += cmd.ExecuteScalar

            cmd = New SqlServerCe.SqlCeCommand("SELECT count(*) FROM CommDevLoan", conn)
            iNumRecs += cmd.ExecuteScalar

            cmd = New SqlServerCe.SqlCeCommand("SELECT count(*) FROM Loan", conn)
            ' Every Loan row is counted, not just the selected TypeCodes. A run with fewer
            ' selected codes therefore stays below 100 percent until the final 100 is sent.
            iNumRecs += cmd.ExecuteScalar

        Catch ex As Exception
            MessageBox.Show("A database error has occurred while trying to obtain the record count." & Environment.NewLine & "Please contact Technical Support for assistance." & Environment.NewLine & Environment.NewLine & "Export will now Terminate.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            COMMON.classSubmission.LogError("ExportCRA_numAllRecords - " & ex.Message)
        Finally
            conn.Close()
        End Try

        Return iNumRecs

    End Function

End Class
