' Stores, copies, renumbers and validates assessment areas and their geography rows in SQL Server
' Compact submission files. GetAAGeo returns a DataSet whose first table holds geography rows and
' whose second holds area rows, and UpdateAA, SaveNewAA and EditSingleAA read their input in that
' same table order. A military code of 2 marks an area as military; CopyAA and CheckForMilitary
' test for it, and SaveMilitary writes it. Validation stages one area in the temp tables, then
' EditAASql and EditAACode run in that order and append edit codes there, and EditSingleAA reads
' the codes back.
Imports System.IO
Imports COMMON

''' <summary>
''' Most methods open their own connection for the call and close it in a Finally block, so no
''' connection is held between calls.
''' </summary>
Public Class classAA
    Public AsmtNumber As String
    Public Description As String
    Public MilitaryCode As String
    Public DisplayNames As String
    Public IECode As String
    Public StateCode As String
    Public CountyCode As String
    Public CensusCode As String
    Public MSACode As String
    Public status As String
    Public ValidityEditCodes As String = ""

    ''' <summary>
    ''' Stored status values are these integers: Add=0, Errors=1, Complete=2, Incomplete=3,
    ''' Exported=4. GetAAIncompList filters on Complete and EditAASql writes Incomplete.
    ''' </summary>
    Public Enum AssessmentStatus As Integer
        Add = 0
        Errors
        Complete
        Incomplete
        Exported
    End Enum


    ''' <summary>
    ''' Loads one area's geography rows into the DataSet's first table and its area row into the
    ''' second; the callers that save or validate expect this order.
    ''' </summary>
    Public Function GetAAGeo(ByVal AsmtNumber As String, ByVal filename As String) As DataSet
        Dim dt As DataTable
        Dim ds As New DataSet
        Dim da As New SqlServerCe.SqlCeDataAdapter
        Dim dtrow As DataRow
        Dim dsrow As DataRow
        ' The caller passes the file name without an extension, and every method here adds ".sdf"
        ' the same way.
        filename = filename + ".sdf"
        ' The path is relative to the process's working directory. "Max Database Size" is given in
        ' megabytes for SQL Server Compact, so the file may grow to about 4000 MB.
        Dim conn As New SqlServerCe.SqlCeConnection("Data Source=" & "data\" & filename & " ;" & "Max Database Size =" & 4000 & ";")
        Try
            Dim cmd As SqlServerCe.SqlCeCommand = conn.CreateCommand
            ' The number column is converted to int so rows sort numerically: geography 2 comes
            ' before 10, where a text sort would put "10" first.
            cmd.CommandText = "SELECT asmtnumber, convert(int,number) as number, iecode, statecode, countycode, censuscode, msacode, validityeditcodes from AssessmentGeographies where AsmtNumber = ? order by number asc"
            cmd.Parameters.AddWithValue("AsmtNumber", AsmtNumber)

            ' The adapter's tables are named explicitly in Fill, so these mappings only keep the
            ' default result names consistent with the named tables.
            da.TableMappings.Add("Table", "AssessmentGeographies")
            da.TableMappings.Add("Table1", "AssessmentArea")
            da.SelectCommand = cmd
            conn.Open()
            ' This first fill creates ds.Tables(0), the geographies table. The fill below becomes
            ' ds.Tables(1).
            da.Fill(ds, "AssessmentGeographies")
            ' Only the command text changes; the AsmtNumber parameter added above stays bound and
            ' fills the single placeholder in this query too.
            cmd.CommandText = "select asmtnumber, status, description, militarycode, convert(bit,displaynames) as DisplayNames, validityeditcodes from  AssessmentArea where AsmtNumber = ? "
            da.Fill(ds, "AssessmentArea")
        Catch ex As Exception
            classSubmission.LogError(" GetAAGeo - " & ex.Message)
        Finally
            conn.Close()

        End Try
        Return ds


    End Function
    ''' <summary>
    ''' Writes the edited area row and replaces that area's geography rows. AsmtNumber is the number
    ''' the area had before the edit. The result is True or False, returned as Object.
    ''' </summary>
    Public Function UpdateAA(ByVal AsmtNumber As String, ByVal dsGeo As DataSet, ByVal filename As String)
        Dim da As New SqlServerCe.SqlCeDataAdapter
        filename = filename + ".sdf"

        Dim conn As New SqlServerCe.SqlCeConnection("Data Source=" & "data\" & filename & " ;" & "Max Database Size =" & 4000 & ";")
        Dim ds2 As New DataSet
        Try

            Dim cmd As System.Data.SqlServerCe.SqlCeCommand = conn.CreateCommand
            conn.Open()

            ' SQL Server Compact binds "?" placeholders by position, not by parameter name, so the
            ' AddWithValue calls below must stay in the column order of this statement.
            cmd.CommandText = "update assessmentarea set asmtnumber=?, status=?, description=?, militarycode=?,displaynames=?,validityeditcodes=? where asmtnumber=?"
            ' Column 0 of the area row can differ from AsmtNumber. Setting asmtnumber from the row
            ' while matching on the old number lets this statement renumber the area.
            For Each dr As DataRow In dsGeo.Tables(1).Rows
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("asmtnumber", dr(0).ToString)
                cmd.Parameters.AddWithValue("status", dr(1).ToString)
                cmd.Parameters.AddWithValue("description", dr(2).ToString)

                ' In the incoming table, column 3 holds the text "checked" for a military area
                ' rather than the stored code. That value is saved as 2, and anything else is
                ' saved as 1.
                If dr(3) = "checked" Then
                    cmd.Parameters.AddWithValue("militarycode", 2)
                Else
                    cmd.Parameters.AddWithValue("militarycode", 1)
                End If

                ' Column 4 is compared as a Boolean, which matches the bit conversion GetAAGeo
                ' applies to DisplayNames. True is stored as 1 and anything else as 0.
                If dr(4) = True Then
                    cmd.Parameters.AddWithValue("displaynames", 1)
                Else
                    cmd.Parameters.AddWithValue("displaynames", 0)
                End If

                cmd.Parameters.AddWithValue("validityeditcodes", dr(5).ToString)
                ' The unnamed last parameter fills the WHERE placeholder with the number the area
                ' had before the edit.
                cmd.Parameters.AddWithValue("", AsmtNumber)
                cmd.ExecuteNonQuery()
            Next

            ' Geographies are removed by the old number and re-inserted with the numbers carried
            ' in each row, so a renumbered area's geographies move with it. No transaction wraps
            ' these steps, so a failure part-way keeps whatever was already written.
            cmd.CommandText = "delete from AssessmentGeographies where asmtnumber=?"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("asmtnumber", AsmtNumber)
            cmd.ExecuteNonQuery()

            ' Every value is sent as text through ToString, so a DBNull in the table becomes an
            ' empty string rather than NULL.
            cmd.CommandText = "insert into assessmentgeographies (asmtnumber,number,iecode, statecode, countycode, censuscode, msacode, validityeditcodes)values (?,?,?,?,?,?,?,?)"
            For Each dr As DataRow In dsGeo.Tables(0).Rows
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("asmtnumber", dr(0).ToString)
                cmd.Parameters.AddWithValue("number", dr(1).ToString)
                cmd.Parameters.AddWithValue("iecode", dr(2).ToString)
                cmd.Parameters.AddWithValue("statecode", dr(3).ToString)
                cmd.Parameters.AddWithValue("countycode", dr(4).ToString)
                cmd.Parameters.AddWithValue("censuscode", dr(5).ToString)
                cmd.Parameters.AddWithValue("msacode", dr(6).ToString)
                cmd.Parameters.AddWithValue("validityeditcodes", dr(7).ToString)
                cmd.ExecuteNonQuery()
            Next


            ' Any exception from a statement above is logged in the Catch below and makes the
            ' method return False.
            Return True

        Catch ex As Exception
            classSubmission.LogError(" UpdateAA - " & ex.Message)
            Return False
        Finally
            conn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Deletes one area and its geographies, then shifts every higher-numbered area down by one so
    ''' numbering stays contiguous from 1.
    ''' </summary>
    Public Function DeleteAA(ByVal AsmtNumber As String, ByVal filename As String) As Boolean
        Dim ds As New DataSet
        Dim da As New SqlServerCe.SqlCeDataAdapter
        filename = filename + ".sdf"
        Dim conn As New SqlServerCe.SqlCeConnection("Data Source=" & "data\" & filename & " ;" & "Max Database Size = " & 4000 & ";")

        Try
            Dim cmd As SqlServerCe.SqlCeCommand = conn.CreateCommand
            cmd.CommandText = "DELETE AssessmentGeographies WHERE AsmtNumber = ? "
            ' This one parameter serves both DELETE statements, because only CommandText changes
            ' between them.
            cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("asmtnumber", AsmtNumber))
            conn.Open()
            cmd.ExecuteNonQuery()

            cmd.CommandText = "Delete AssessmentArea WHERE AsmtNumber = ?"
            cmd.ExecuteNonQuery()

            ' The count is taken after the delete, so it equals the old highest number minus one
            ' when the areas were numbered 1 to n.
            cmd.CommandText = "SELECT COUNT(*) FROM AssessmentArea"
            Dim cnt As Integer = cmd.ExecuteScalar()

            ' Example: with areas 1 to 4 and AsmtNumber "2", cnt is 3, and the loop runs for i = 2
            ' and 3, moving area 3 to 2 and then area 4 to 3. Ascending order matters, because
            ' each move fills the slot emptied by the step before it. The string AsmtNumber is
            ' converted to Integer for the loop bounds.
            For i As Integer = AsmtNumber To cnt
                cmd.Parameters.Clear()
                ' Parameters are cleared and rebuilt because the value i + 1 changes on each pass.
                cmd.CommandText = "UPDATE AssessmentArea SET AsmtNumber = AsmtNumber - 1 WHERE AsmtNumber = ?"
                cmd.Parameters.Add(New SqlServerCe.SqlCeParameter("asmtnumber", i + 1))
                cmd.ExecuteNonQuery()

                ' The geographies update reuses the parameter set for the area update, so both
                ' tables shift the same number in the same pass.
                cmd.CommandText = "UPDATE AssessmentGeographies SET AsmtNumber = AsmtNumber - 1 WHERE AsmtNumber = ?"
                cmd.ExecuteNonQuery()
            Next


            Return True

        Catch ex As Exception
            classSubmission.LogError(DateTime.Now.ToShortDateString & " DeleteAA - " & ex.Message)
            Return False
        Finally
            conn.Close()

        End Try


    End Function
    ''' <summary>
    ''' Inserts area rows from the second table and geography rows from the first, without deleting
    ''' anything first. A duplicate number either sits beside the existing rows or fails on a table
    ''' constraint. A failure is logged and returns False, and rows inserted before it remain.
    ''' </summary>
    Public Function SaveNewAA(ByVal dsGeo As DataSet, ByVal filename As String)
        Dim da As New SqlServerCe.SqlCeDataAdapter
        filename = filename + ".sdf"

        Dim conn As New SqlServerCe.SqlCeConnection("Data Source=" & "data\" & filename & " ;" & "Max Database Size =" & 4000 & ";")
        Dim ds2 As New DataSet
        Try
            conn.Open()
            Dim cmd As System.Data.SqlServerCe.SqlCeCommand = conn.CreateCommand
            cmd.CommandText = "insert into assessmentarea (asmtnumber,status,description, militarycode,displaynames,validityeditcodes) values (?,?,?,?,?,?)"

            ' The militarycode and displaynames values are converted as in UpdateAA: "checked"
            ' becomes 2, otherwise 1, and True becomes 1, otherwise 0.
            For Each dr As DataRow In dsGeo.Tables(1).Rows
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("asmtnumber", dr(0).ToString)
                cmd.Parameters.AddWithValue("status", dr(1).ToString)
                cmd.Parameters.AddWithValue("description", dr(2).ToString)
                If dr(3) = "checked" Then
                    cmd.Parameters.AddWithValue("militarycode", 2)
                Else
                    cmd.Parameters.AddWithValue("militarycode", 1)
                End If
                If dr(4) = True Then
                    cmd.Parameters.AddWithValue("displaynames", 1)
                Else
                    cmd.Parameters.AddWithValue("displaynames", 0)
                End If
                cmd.Parameters.AddWithValue("validityeditcodes", dr(5).ToString)

                cmd.ExecuteNonQuery()
            Next

            cmd.CommandText = "insert into assessmentgeographies (asmtnumber,number,iecode, statecode, countycode, censuscode, msacode, validityeditcodes)values (?,?,?,?,?,?,?,?)"
            For Each dr As DataRow In dsGeo.Tables(0).Rows
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("asmtnumber", dr(0).ToString)
                cmd.Parameters.AddWithValue("number", dr(1).ToString)
                cmd.Parameters.AddWithValue("iecode", dr(2).ToString)
                cmd.Parameters.AddWithValue("statecode", dr(3).ToString)
                cmd.Parameters.AddWithValue("countycode", dr(4).ToString)
                cmd.Parameters.AddWithValue("censuscode", dr(5).ToString)
                cmd.Parameters.AddWithValue("msacode", dr(6).ToString)
                cmd.Parameters.AddWithValue("validityeditcodes", dr(7).ToString)
                cmd.ExecuteNonQuery()
            Next

            Return True

        Catch ex As Exception
            classSubmission.LogError(" SaveNewAA - " & ex.Message)
            Return False
        Finally
            conn.Close()

        End Try

    End Function
    ''' <summary>
    ''' Copies all assessment areas and geographies from one submission file into another, guided by
    ''' message boxes. Military areas are refused at either end. When the target already has areas,
    ''' the copied ones are renumbered to follow them. Returns True only after the target has been
    ''' rewritten.
    ''' </summary>
    Public Function CopyAA(ByVal filenamefrom As String, ByVal filenameto As String)
        Dim cnfrom As SqlServerCe.SqlCeConnection
        Dim cnto As SqlServerCe.SqlCeConnection
        Dim cmdget As SqlServerCe.SqlCeCommand
        Dim cmdput As SqlServerCe.SqlCeCommand
        Dim dsrow As SqlServerCe.SqlCeDataAdapter = New SqlServerCe.SqlCeDataAdapter()
        Dim dscopyrow As SqlServerCe.SqlCeDataAdapter = New SqlServerCe.SqlCeDataAdapter()
        Dim dscopyto As DataSet = New DataSet
        Dim dscopyfrom As DataSet = New DataSet
        Dim newfilename As String
        Dim origfilename As String

        'Save the original file name
        newfilename = filenameto
        origfilename = filenamefrom

        'Add the extension to the file name
        filenamefrom = filenamefrom + ".sdf"
        filenameto = filenameto + ".sdf"

        Dim MilitaryFlag1 As Boolean = False
        Dim MilitaryFlag2 As Boolean = False

        ' The source file is read in full and closed before any dialog is shown, so the source is
        ' not held open while the user answers prompts.
        Dim afconbefore As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection("Data Source=" & "data\" & filenamefrom & " ;" & "Max Database Size =" & 4000 & ";")
        Try
            cmdget = afconbefore.CreateCommand
            ' SELECT * is used here, so the column positions used below follow the tables' own
            ' column order.
            cmdget.CommandText = "select * from assessmentgeographies order by convert(int,asmtnumber) asc "
            afconbefore.Open()
            dsrow.SelectCommand = cmdget
            dsrow.TableMappings.Add("Table", "AssessmentGeographies")
            dsrow.TableMappings.Add("Table1", "AssessmentArea")

            dsrow.Fill(dscopyfrom, "AssessmentGeographies")
            cmdget.CommandText = "select * from assessmentarea order by convert(int,asmtnumber) asc"
            dsrow.Fill(dscopyfrom, "AssessmentArea")

            afconbefore.Close()

            'Check if from military submission
            For Each drmilcheck As DataRow In dscopyfrom.Tables(1).Rows
                ' Column 3 is militarycode. SaveMilitary inserts positionally with 2 in that slot,
                ' and the explicit insert column lists put militarycode fourth. One military area
                ' is enough to block the copy.
                If drmilcheck(3) = "2" Then
                    MilitaryFlag1 = True
                End If
            Next

            ' An empty source shows a warning and falls through to the final Return False without
            ' touching the target.
            If dscopyfrom.Tables(1).Rows.Count = 0 Then
                'No assessment area to copy from
                MessageBox.Show("There are no Assessment Area(s) in the source submission.", "Copy Assessment Area", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                If MilitaryFlag1 = True Then
                    'Military assessment area - cannot be copied
                    MessageBox.Show("Military Assessment Area cannot be copied from one submission to another. " & System.Environment.NewLine & "They must be added for each submission.", "Copy Assessment Area", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else

                    'Open the connection to the copy to file
                    cnto = New SqlServerCe.SqlCeConnection("Data Source=" & "data\" & filenameto & " ;" & "Max Database Size =" & 4000 & ";")
                    ' The target is loaded the same way, so its area rows also arrive ordered by
                    ' numeric asmtnumber.
                    cmdput = cnto.CreateCommand
                    cmdput.CommandText = "select * from assessmentgeographies order by convert(int,asmtnumber) asc "
                    cnto.Open()
                    dscopyrow.SelectCommand = cmdput
                    dscopyrow.TableMappings.Add("Table", "AssessmentGeographies")
                    dscopyrow.TableMappings.Add("Table1", "AssessmentArea")
                    dscopyrow.Fill(dscopyto, "AssessmentGeographies")

                    cmdput.CommandText = "select * from assessmentarea order by convert(int,asmtnumber) asc"
                    dscopyrow.Fill(dscopyto, "AssessmentArea")

                    ' If the target has areas, the copied rows must be renumbered before merging.
                    ' If it has none, the source numbers are kept as they are.
                    If dscopyto.Tables(1).Rows.Count > 0 Then
                        'Found Assessment Area, add to it

                        'Check if to military submission
                        For Each drmilcheck2 As DataRow In dscopyto.Tables(1).Rows
                            ' The target check uses the same column 3 value of "2" as the source
                            ' check.
                            If drmilcheck2(3) = "2" Then
                                MilitaryFlag2 = True
                            End If
                        Next
                        If MilitaryFlag2 = True Then
                            'Cannot copy IDs to a military submission 
                            MessageBox.Show("Cannot copy an Assessment Area into a submission that has " & System.Environment.NewLine & "been designated as a Military Assessment Area. ", "Copy Assessment Area", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            cnto.Close()
                            Return False
                        Else
                            If MessageBox.Show(dscopyfrom.Tables(1).Rows.Count & " Assessment Area record(s) will be " & System.Environment.NewLine & " copied to submission " & newfilename & ".", "Copy Assessment Area", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.OK Then
                                ' The target rows are sorted ascending, so the last row holds the
                                ' highest existing number, which becomes the offset for the copied
                                ' areas.
                                Dim asmtnum As Integer = dscopyto.Tables(1).Rows(dscopyto.Tables(1).Rows.Count - 1).ItemArray(0)

                                ' Declining either confirmation closes the target connection and
                                ' returns False, leaving the target file unchanged.
                                If MessageBox.Show("Assessment Area 1 already exists for " & newfilename & ". Therefore, the Assessment Area from " & origfilename & " will be renumbered to Assessment Area " & asmtnum + 1 & ".", "Copy Assessment Area", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.OK Then
                                    'Renumber the source dataset asmt area ids
                                    For Each dr As DataRow In dscopyfrom.Tables(1).Rows
                                        ' Example: the target holds areas 1 to 3 and the source
                                        ' holds 1 and 2, so asmtnum is 3 and the copied areas
                                        ' become 4 and 5. The geography loop applies the same
                                        ' offset so the rows stay linked to their areas.
                                        dr(0) += asmtnum
                                    Next

                                    'Renumber the source dataset asmt geo ids
                                    For Each dr As DataRow In dscopyfrom.Tables(0).Rows
                                        dr(0) += asmtnum
                                    Next

                                Else
                                    cnto.Close()
                                    Return False
                                End If
                            Else
                                cnto.Close()
                                Return False
                            End If
                        End If
                    Else
                        'No Assessment Area, just add to new file
                        If MessageBox.Show(dscopyfrom.Tables(1).Rows.Count & " Assessment Area record(s) will be " & System.Environment.NewLine & "copied to submission " & newfilename & ".", "Copy Assessment Area", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) <> DialogResult.OK Then
                            cnto.Close()
                            Return False
                        End If

                        ' The filled tables carry no primary keys, so Merge appends the source
                        ' rows to the target tables of the same name rather than matching them.
                        dscopyto.Merge(dscopyfrom)

                        cmdput = cnto.CreateCommand

                        'Delete existing geo records
                        cmdput.CommandText = "delete from AssessmentGeographies "
                        ' The target tables are emptied and rewritten from the merged DataSet. No
                        ' transaction is used, so an error part-way leaves only the rows written
                        ' so far.
                        cmdput.ExecuteNonQuery()

                        'Add new geo records
                        cmdput.CommandText = "insert into assessmentgeographies (asmtnumber,number,iecode, statecode, countycode, censuscode, msacode, validityeditcodes)values (?,?,?,?,?,?,?,?)"
                        For Each dr As DataRow In dscopyto.Tables(0).Rows
                            cmdput.Parameters.Clear()
                            ' Values are passed as they were read, without ToString, so NULLs and
                            ' column types are carried over from the source.
                            cmdput.Parameters.AddWithValue("asmtnumber", dr(0))
                            cmdput.Parameters.AddWithValue("number", dr(1))
                            cmdput.Parameters.AddWithValue("iecode", dr(2))
                            cmdput.Parameters.AddWithValue("statecode", dr(3))
                            cmdput.Parameters.AddWithValue("countycode", dr(4))
                            cmdput.Parameters.AddWithValue("censuscode", dr(5))
                            cmdput.Parameters.AddWithValue("msacode", dr(6))
                            cmdput.Parameters.AddWithValue("validityeditcodes", dr(7))
                            cmdput.ExecuteNonQuery()
                        Next
                        'Delete existing area records
                        cmdput.CommandText = "delete from AssessmentArea "
                        cmdput.ExecuteNonQuery()

                        'Add new area records
                        cmdput.CommandText = "insert into assessmentarea (asmtnumber,status,description, militarycode, displaynames, validityeditcodes)values (?,?,?,?,?,?)"
                        For Each dr As DataRow In dscopyto.Tables(1).Rows
                            cmdput.Parameters.Clear()
                            cmdput.Parameters.AddWithValue("asmtnumber", dr(0))
                            cmdput.Parameters.AddWithValue("status", dr(1))
                            cmdput.Parameters.AddWithValue("description", dr(2))
                            cmdput.Parameters.AddWithValue("militarycode", dr(3))
                            cmdput.Parameters.AddWithValue("displaynames", dr(4))
                            cmdput.Parameters.AddWithValue("validityeditcodes", dr(5))
                            cmdput.ExecuteNonQuery()
                        Next

                        ' This path closes the target and returns here, so the merge and write
                        ' code below runs only after renumbering into a target that already has
                        ' areas.
                        cnto.Close()
                        MessageBox.Show("Copy Assessment Area(s) complete. To edit Assessment Areas, " & System.Environment.NewLine & "perform a Batch Edit or edit and save the Assessment Area(s) in update mode.", "Copy Assessment Area", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Return True
                    End If

                    'Dataset is all setup to now perform updates...

                    dscopyto.Merge(dscopyfrom)

                    ' The merged DataSet now holds the existing target rows followed by the
                    ' renumbered source rows. The target tables are rewritten from it in full.
                    cmdput = cnto.CreateCommand

                    'Delete existing geo records
                    cmdput.CommandText = "delete from AssessmentGeographies "
                    cmdput.ExecuteNonQuery()

                    'Add new geo records
                    cmdput.CommandText = "insert into assessmentgeographies (asmtnumber,number,iecode, statecode, countycode, censuscode, msacode, validityeditcodes)values (?,?,?,?,?,?,?,?)"
                    ' Geography rows keep their own number values; only asmtnumber was shifted.
                    For Each dr As DataRow In dscopyto.Tables(0).Rows

                        cmdput.Parameters.Clear()
                        cmdput.Parameters.AddWithValue("asmtnumber", dr(0))
                        cmdput.Parameters.AddWithValue("number", dr(1))
                        cmdput.Parameters.AddWithValue("iecode", dr(2))
                        cmdput.Parameters.AddWithValue("statecode", dr(3))
                        cmdput.Parameters.AddWithValue("countycode", dr(4))
                        cmdput.Parameters.AddWithValue("censuscode", dr(5))
                        cmdput.Parameters.AddWithValue("msacode", dr(6))
                        cmdput.Parameters.AddWithValue("validityeditcodes", dr(7))
                        cmdput.ExecuteNonQuery()
                    Next

                    'Delete existing area records
                    cmdput.CommandText = "delete from AssessmentArea "
                    cmdput.ExecuteNonQuery()
                    'Add new area records
                    cmdput.CommandText = "insert into assessmentarea (asmtnumber,status,description, militarycode, displaynames, validityeditcodes)values (?,?,?,?,?,?)"

                    For Each dr As DataRow In dscopyto.Tables(1).Rows
                        cmdput.Parameters.Clear()
                        cmdput.Parameters.AddWithValue("asmtnumber", dr(0))
                        cmdput.Parameters.AddWithValue("status", dr(1))
                        cmdput.Parameters.AddWithValue("description", dr(2))
                        cmdput.Parameters.AddWithValue("militarycode", dr(3))
                        cmdput.Parameters.AddWithValue("displaynames", dr(4))
                        cmdput.Parameters.AddWithValue("validityeditcodes", dr(5))
                        cmdput.ExecuteNonQuery()
                    Next

                    cnto.Close()
                    MessageBox.Show("Copy Assessment Area(s) complete. To edit Assessment Areas, " & System.Environment.NewLine & "perform a Batch Edit or edit and save the Assessment Area(s) in update mode.", "Copy Assessment Area", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Return True
                End If
            End If

            ' Reached when the source has no areas or contains a military area; the target was
            ' never opened in those cases.
            Return False
        Catch ex As Exception
            classSubmission.LogError(DateTime.Now.ToShortDateString & " CopyAA - " & ex.Message)
            MessageBox.Show("Copy Assessment Area(s) has encountered an error. " & System.Environment.NewLine & "Please try again or contact CRA Technical Support.", "Copy Assessment Area", MessageBoxButtons.OK)
            Return False
        Finally
            ' Closing an already closed connection has no effect, so this repeats the earlier
            ' Close calls without harm. The target connection exists only if the target was
            ' opened.
            afconbefore.Close()
            If cnto IsNot Nothing Then cnto.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the area numbers in numeric order, or Nothing when the query fails.
    ''' </summary>
    Public Function GetAANumberList(ByVal filename As String) As List(Of String)
        Dim lstNumber As New List(Of String)
        filename = filename + ".sdf"
        Dim cn As New SqlServerCe.SqlCeConnection("Data Source=" & "data\" & filename & " ;" & "Max Database Size = " & 4000 & ";")
        Try
            Dim cm As SqlServerCe.SqlCeCommand = cn.CreateCommand
            cm.CommandText = "Select asmtnumber from assessmentarea" & " Order By convert(int,asmtnumber) asc"

            cn.Open()
            Dim dr As SqlServerCe.SqlCeDataReader = cm.ExecuteReader

            While dr.Read
                lstNumber.Add(dr.Item("AsmtNumber"))
            End While
            dr.Close()
        Catch ex As Exception
            ' Errors are not logged here. Callers tell failure from an empty file by checking for
            ' Nothing rather than an empty list.
            Return Nothing

        Finally
            cn.Close()
        End Try
        Return lstNumber
    End Function

    ''' <summary>
    ''' Returns the numbers of areas whose status is not Complete, in numeric order, or Nothing on
    ''' failure.
    ''' </summary>
    Public Function GetAAIncompList(ByVal filename As String) As List(Of String)
        Dim lstNumber As New List(Of String)
        filename = filename + ".sdf"
        Dim cn As New SqlServerCe.SqlCeConnection("Data Source=" & "data\" & filename & " ;" & "Max Database Size = " & 4000 & ";")
        Try
            Dim cm As SqlServerCe.SqlCeCommand = cn.CreateCommand
            ' Complete converts to 2, so the filter becomes status <> '2'. Areas with status 0, 1,
            ' 3 or 4 are listed. A NULL status is excluded, because a comparison with NULL is not
            ' true in SQL.
            cm.CommandText = "Select asmtnumber from assessmentarea where status <> '" & Convert.ToInt32(AssessmentStatus.Complete) & "' Order By convert(int,asmtnumber) asc"

            cn.Open()
            Dim dr As SqlServerCe.SqlCeDataReader = cm.ExecuteReader

            While dr.Read
                lstNumber.Add(dr.Item("AsmtNumber"))
            End While
            dr.Close()
        Catch ex As Exception
            Return Nothing

        Finally
            cn.Close()
        End Try
        Return lstNumber
    End Function

    ''' <summary>
    ''' Replaces the whole area table with one military area numbered 1 built from the first area
    ''' row of dsGeo, then removes every geography row. A military submission therefore ends with
    ''' exactly one area and no geographies.
    ''' </summary>
    Public Function SaveMilitary(ByVal dsGeo As DataSet, ByVal filename As String)
        filename = filename + ".sdf"

        Dim cn As New SqlServerCe.SqlCeConnection("Data Source=" & "data\" & filename & " ;" & "Max Database Size =" & 4000 & ";")
        Dim ds2 As New DataSet
        Try
            Dim cmd As SqlServerCe.SqlCeCommand = cn.CreateCommand
            cn.Open()
            cmd.CommandText = "delete from assessmentarea"
            cmd.ExecuteNonQuery()

            ' The INSERT has no column list, so its values follow the table's column order: number
            ' 1, status, description, military code 2, display names, and edit codes.
            cmd.CommandText = "insert into assessmentarea values (1, ?, ?, 2, ?, ?)"

            cmd.Parameters.Clear()

            ' Only Rows(0) of the area table is read. If that table is empty, the exception is
            ' logged and False is returned after the area table has already been cleared.
            cmd.Parameters.AddWithValue("status", dsGeo.Tables(1).Rows(0).Item(1))
            cmd.Parameters.AddWithValue("description", dsGeo.Tables(1).Rows(0).Item(2))

            If dsGeo.Tables(1).Rows(0).Item(4) = True Then
                cmd.Parameters.AddWithValue("displaynames", 1)
            Else
                cmd.Parameters.AddWithValue("displaynames", 0)
            End If

            cmd.Parameters.AddWithValue("validityeditcodes", dsGeo.Tables(1).Rows(0).Item(5))
            cmd.ExecuteNonQuery()

            ' This runs after the area insert, so a failure in that insert leaves the old
            ' geographies in place.
            cmd.CommandText = "delete from AssessmentGeographies"
            cmd.ExecuteNonQuery()


            Return True

        Catch ex As Exception
            classSubmission.LogError(DateTime.Now.ToShortDateString & " SaveMilitary - " & ex.Message)
            Return False
        Finally
            cn.Close()

        End Try
    End Function
    ''' <summary>
    ''' Reports whether area 1 of the given file has military code "2". The asmtnumber argument does
    ''' not change the query.
    ''' </summary>
    Public Function CheckForMilitary(ByVal asmtnumber As String, ByVal filename As String)
        filename = filename + ".sdf"
        Dim cn As New SqlServerCe.SqlCeConnection("Data Source=" & "data\" & filename & " ;" & "Max Database Size =" & 4000 & ";")
        Dim cm As SqlServerCe.SqlCeCommand
        Dim da As New SqlServerCe.SqlCeDataAdapter
        Dim ds As New DataSet
        Dim retval As Boolean

        Try

            cm = cn.CreateCommand

            ' SaveMilitary always writes the military area as number 1, so this check reads only
            ' that row.
            cm.CommandText = "select militarycode from assessmentarea where asmtnumber = 1"
            da.SelectCommand = cm
            cn.Open()

            da.Fill(ds, "AssessmentArea")
            ' With no area 1, retval keeps its default of False.
            If ds.Tables(0).Rows.Count > 0 Then
                If ds.Tables(0).Rows(0).Item(0) = "2" Then
                    retval = True
                Else
                    retval = False
                End If

            End If
            Return retval


        Catch ex As Exception
            classSubmission.LogError(DateTime.Now.ToShortDateString & " SaveMilitary - " & ex.Message)
            Return False
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Validates one area passed in dsGeo and returns its edit codes as one string, or "error". The
    ''' rows are staged in the temp tables, the SQL edits and then the code edits run, and the codes
    ''' they appended are read back.
    ''' </summary>
    Public Function EditSingleAA(ByVal dsgeo As DataSet) As String

        ' Unlike the methods above, this one uses the submission's full file name as the data
        ' source, with no "data\" prefix and no ".sdf" added.
        Dim cn As New SqlServerCe.SqlCeConnection("Data Source=" & _
                                                  classDESApp.submission.Filename & " ;" & _
                                                  "Max Database Size = " & 4000 & ";")

        Dim year As Integer = classDESApp.submission.Transmittal.year
        Dim da As New SqlServerCe.SqlCeDataAdapter
        Dim cm As New SqlServerCe.SqlCeCommand
        Dim cmedit As New SqlServerCe.SqlCeCommand
        Dim retval As String
        Dim ds As New DataSet

        Try
            ' Both helpers clear the temp tables and then close the connection, which is why it is
            ' opened again afterwards.
            TempDeleteAAArea(cn)
            TempDeleteAAGeo(cn)

            cm = cn.CreateCommand
            cn.Open()
            cm.CommandText = "insert into tempassessmentgeographies (asmtnumber,number,iecode, statecode, countycode, censuscode, msacode, validityeditcodes)values (?,?,?,?,?,?,?,?) "

            For Each dr As DataRow In dsgeo.Tables(0).Rows
                cm.Parameters.Clear()
                cm.Parameters.AddWithValue("asmtnumber", dr(0).ToString)
                cm.Parameters.AddWithValue("number", dr(1).ToString)
                cm.Parameters.AddWithValue("iecode", dr(2).ToString)
                cm.Parameters.AddWithValue("statecode", dr(3).ToString)
                cm.Parameters.AddWithValue("countycode", dr(4).ToString)
                cm.Parameters.AddWithValue("censuscode", dr(5).ToString)
                cm.Parameters.AddWithValue("msacode", dr(6).ToString)
                cm.Parameters.AddWithValue("validityeditcodes", dr(7).ToString)
                cm.ExecuteNonQuery()

            Next

            ' The area insert leaves ValidityEditCodes out, so the column starts NULL until the
            ' reset below runs.
            cm.CommandText = "insert into tempassessmentarea (asmtnumber,status,description, militarycode, displaynames)values (?,?,?,?,?)"

            For Each dr As DataRow In dsgeo.Tables(1).Rows
                cm.Parameters.Clear()
                cm.Parameters.AddWithValue("asmtnumber", dr(0).ToString)
                cm.Parameters.AddWithValue("status", dr(1).ToString)
                cm.Parameters.AddWithValue("description", dr(2).ToString)
                If dr(3) = "checked" Then
                    cm.Parameters.AddWithValue("militarycode", 2)
                Else
                    cm.Parameters.AddWithValue("militarycode", 1)
                End If

                If dr(4) = True Then
                    cm.Parameters.AddWithValue("displaynames", 1)
                Else
                    cm.Parameters.AddWithValue("displaynames", 0)
                End If

                cm.ExecuteNonQuery()

            Next
            'Clear Edit Error Codes
            cmedit = cn.CreateCommand
            ' The edits append text with ValidityEditCodes + 'Vnnn, '. In SQL, NULL plus text
            ' gives NULL, so the codes must start as empty strings or the appended codes would be
            ' lost.
            cmedit.CommandText = "Update tempassessmentgeographies set ValidityEditCodes = ''"
            cmedit.ExecuteNonQuery()
            cmedit.CommandText = "Update tempassessmentarea set ValidityEditCodes = ''"
            cmedit.ExecuteNonQuery()

            'Validity Edits
            If EditAASql() = False Then
                Return "error"

            End If

            ' The SQL edits run first and the code edits second. Both append to the same columns,
            ' and either failure makes the result "error".
            If EditAACode() = False Then
                Return "error"
            End If

            cm.CommandText = "Select ValidityEditCodes from tempassessmentarea"
            da.SelectCommand = cm
            ' The area query has no WHERE clause. The temp table holds only the rows staged above,
            ' so the first row read is the area being validated.
            da.Fill(ds, 0)
            ' Only geographies that received at least one code are returned, each with its number.
            cm.CommandText = "Select ValidityEditCodes, number from tempassessmentgeographies where asmtnumber=? and ValidityEditCodes <> '' "
            cm.Parameters.Clear()
            ' The filter uses the number from the first area row of dsGeo, the same area staged
            ' above.
            cm.Parameters.AddWithValue("asmtnumber", dsgeo.Tables(1).Rows(0).Item(0).ToString)
            da.Fill(ds, 1)
            ' The result starts with the area's codes, then adds ";number,codes" for each flagged
            ' geography. Example: area codes "V830, " and geography 3 with "V840, " give "V830,
            ' ;3,V840, ".
            retval = ds.Tables(0).Rows(0).Item(0).ToString

            For Each drgeo As DataRow In ds.Tables(1).Rows
                retval += ";" & drgeo.Item(1).ToString & "," & drgeo.Item(0).ToString
            Next

        Catch ex As Exception
            classSubmission.LogError(" EditSingleAA in classAA failed - " & ex.Message)
            ' Any exception, including an empty area table from the Rows(0) lookups, is logged and
            ' reported as "error".
            Return "error"

        Finally
            ' The state is checked first, so Close runs only when the connection is open at this
            ' point.
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        End Try
        Return retval
    End Function
    ''' <summary>
    ''' Checks each staged non-military area's geographies against the census file. It appends
    ''' V-codes to the temp tables on the submission connection. When an area's rows pass every
    ''' single-row check, it also runs cross-row checks V815 to V830. Returns True, or False when
    ''' the census file is missing or an error occurs.
    ''' </summary>
    Public Function EditAACode()

        Dim valid As Boolean = True
        Dim cm As New SqlServerCe.SqlCeCommand
        Dim year As Integer = classDESApp.submission.Transmittal.year
        Dim da As New SqlServerCe.SqlCeDataAdapter
        Dim ds As New DataSet
        Dim CnSub As New SqlServerCe.SqlCeConnection("Data Source=" & _
                             classDESApp.submission.Filename & " ;" & _
                             "Max Database Size = " & 4000 & ";")

        ' The census lookups run on this second connection, and every edit-code update goes
        ' through CnSub.
        Dim CnCen As New SqlServerCe.SqlCeConnection("Data Source=" & _
                        classDESApp.submission.CensusFilename & "; " & _
                        "Max Database Size = " & 4000 & ";")

        Try
            'Validity Edits
            Dim c1 As New SqlServerCe.SqlCeCommand
            ' Each command starts with empty CommandText. The checks below treat non-empty
            ' CommandText as "prepared for this row" and clear it after the row, so the same
            ' command objects carry over from row to row.
            Dim c2 As New SqlServerCe.SqlCeCommand
            Dim c3 As New SqlServerCe.SqlCeCommand
            Dim c4 As New SqlServerCe.SqlCeCommand
            Dim c5 As New SqlServerCe.SqlCeCommand
            Dim c6 As New SqlServerCe.SqlCeCommand
            Dim c7 As New SqlServerCe.SqlCeCommand
            Dim c8 As New SqlServerCe.SqlCeCommand
            Dim c9 As New SqlServerCe.SqlCeCommand
            Dim c10 As New SqlServerCe.SqlCeCommand
            Dim c11 As New SqlServerCe.SqlCeCommand
            Dim c12 As New SqlServerCe.SqlCeCommand
            Dim c13 As New SqlServerCe.SqlCeCommand
            Dim c14 As New SqlServerCe.SqlCeCommand
            Dim c15 As New SqlServerCe.SqlCeCommand
            Dim c16 As New SqlServerCe.SqlCeCommand
            Dim c17 As New SqlServerCe.SqlCeCommand
            Dim c18 As New SqlServerCe.SqlCeCommand
            Dim rc18 As SqlServerCe.SqlCeDataReader
            ' Only areas with MilitaryCode '1' are checked here, so military areas skip these
            ' edits.
            Dim cmAssessmentArea As New SqlServerCe.SqlCeCommand("Select Distinct AsmtNumber From TempAssessmentArea Where MilitaryCode = '1' Order By AsmtNumber", CnSub)
            Dim daAssessmentArea As New SqlServerCe.SqlCeDataAdapter(cmAssessmentArea)
            Dim dsAssessmentArea As New DataSet

            Dim cmAssessmentGeographies As New SqlServerCe.SqlCeCommand

            ' A missing census file shows an error box and returns False before any temp row is
            ' changed.
            If File.Exists(classDESApp.submission.CensusFilename) = False Then
                MessageBox.Show("Invalid year, no census data exists.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Else

                daAssessmentArea.Fill(dsAssessmentArea)
                'Start of assessment area loop
                For Each drAssessmentArea As DataRow In dsAssessmentArea.Tables(0).Rows

                    ' TempDelete helpers and earlier passes can leave the connections closed, so
                    ' both are reopened here when needed.
                    If CnSub.State = ConnectionState.Closed Then CnSub.Open()
                    If CnCen.State = ConnectionState.Closed Then CnCen.Open()

                    cmAssessmentGeographies.Connection = CnSub
                    cmAssessmentGeographies.CommandText = "Select * FROM TempAssessmentGeographies Where AsmtNumber = ? Order By Number"
                    cmAssessmentGeographies.Parameters.Clear()
                    cmAssessmentGeographies.Parameters.AddWithValue("AsmtNumber", drAssessmentArea(0).ToString)

                    Dim cmAssessmentGeographiesCount As New SqlServerCe.SqlCeCommand()
                    cmAssessmentGeographiesCount.Connection = CnSub
                    cmAssessmentGeographiesCount.CommandText = "Select Count(*) From TempAssessmentGeographies Where AsmtNumber = ?"
                    cmAssessmentGeographiesCount.Parameters.Clear()
                    cmAssessmentGeographiesCount.Parameters.AddWithValue("AsmtNumber", drAssessmentArea(0).ToString)

                    ' This count is decremented for each geography read and reaches 0 on the
                    ' area's last row, which is when the cross-row checks run.
                    Dim intAssessmentGeographiesCount As Integer = cmAssessmentGeographiesCount.ExecuteScalar

                    Dim drAssessmentGeographies As SqlServerCe.SqlCeDataReader = cmAssessmentGeographies.ExecuteReader

                    ' valid is reset for each area. Any update fired for any row sets it to False
                    ' for the rest of that area.
                    valid = True

                    'Start of assessment geography loop
                    Do While drAssessmentGeographies.Read

                        'Keep track of the number of assessment geographies
                        intAssessmentGeographiesCount = intAssessmentGeographiesCount - 1

                        ' The raw codes are normalised into these strings for the checks. NULL
                        ' becomes "", and each "NA" gets its own placeholder.
                        Dim strMSA As String = ""
                        Dim strCensus As String = ""
                        Dim strCounty As String = ""
                        Dim strState As String = ""

                        If drAssessmentGeographies.Item("MSACode") Is System.DBNull.Value Then
                            strMSA = ""
                        ElseIf drAssessmentGeographies.Item("MSACode") = "NA" Then
                            ' An MSACode of "NA" becomes "00000", and the checks below use "00000"
                            ' to mean no MSA.
                            strMSA = "00000"
                        Else
                            ' Example: an MSACode of "123" becomes "00123". The census file is
                            ' queried with this padded value.
                            strMSA = drAssessmentGeographies.Item("MSACode").ToString.PadLeft(5, "0")
                        End If

                        If drAssessmentGeographies.Item("CensusCode") Is System.DBNull.Value Then
                            strCensus = ""
                        ElseIf drAssessmentGeographies.Item("CensusCode") = "NA" Then
                            ' A CensusCode of "NA" becomes "9999.99", and later checks use that
                            ' value to mean no tract.
                            strCensus = "9999.99"
                        Else
                            strCensus = drAssessmentGeographies.Item("CensusCode")
                        End If

                        If drAssessmentGeographies.Item("CountyCode") Is System.DBNull.Value Then
                            strCounty = ""
                        ElseIf drAssessmentGeographies.Item("CountyCode") = "NA" Then
                            ' County "NA" is kept as "NA", unlike MSA and census, and the county
                            ' checks below test for that text directly.
                            strCounty = drAssessmentGeographies("CountyCode")
                        Else
                            strCounty = drAssessmentGeographies.Item("CountyCode").ToString.PadLeft(3, "0")
                        End If

                        If drAssessmentGeographies.Item("StateCode") Is System.DBNull.Value Then
                            strState = ""
                        Else
                            ' A state of "NA" is already two characters, so padding leaves it as
                            ' "NA" for the state checks.
                            strState = drAssessmentGeographies.Item("StateCode").ToString.PadLeft(2, "0")
                        End If

                        'V835
                        If strMSA <> "" Then
                            'Need to ckeck if we need to use SCMN table or 
                            c1 = CnCen.CreateCommand
                            ' A nonblank MSA is prepared for a lookup. "00000" is checked against
                            ' StateCountyMSANames, and a real code is checked against the MSA
                            ' table. The lookup runs further down, where a count of 0 sets V835.
                            If strMSA = "00000" Then
                                c1.CommandText = "Select Count(*) from StateCountyMSANames Where MSA_Code = '00000'"
                            Else
                                c1.CommandText = "Select Count(*) from MSA Where MSA_Code = ?"
                                c1.Parameters.AddWithValue("msacode", strMSA)
                            End If
                        Else
                            'Blank
                            c2 = CnSub.CreateCommand
                            ' This update matches every staged geography with a blank MSA, not
                            ' only the current row. The Not Like guard keeps V835 from being
                            ' appended twice.
                            c2.CommandText = "Update TempAssessmentGeographies Set ValidityEditCodes = ValidityEditCodes + 'V835, ' Where (MSACode = '' or MSACode is null) and ValidityEditCodes Not Like '%V835%'"
                        End If
                        'V840
                        If strState <> "" And strState <> "NA" Then
                            ' The state and county lookups pass the raw stored codes, not the
                            ' padded strings built above.
                            c3 = CnCen.CreateCommand
                            c3.CommandText = "Select Count(*) from State Where State_Code = ?"
                            c3.Parameters.AddWithValue("statecode", drAssessmentGeographies.Item("StateCode"))
                            'V845
                            If strCounty <> "" And strCounty <> "NA" Then
                                c4 = CnCen.CreateCommand
                                c4.CommandText = "Select Count(*) from County Where State_Code = ? and County_Code = ?"
                                c4.Parameters.AddWithValue("statecode", drAssessmentGeographies.Item("StateCode"))
                                c4.Parameters.AddWithValue("countycode", drAssessmentGeographies.Item("CountyCode"))
                            Else
                                'Added if state is not 'NA' and county is 'NA' 
                                If strCounty = "" Then
                                    c10 = CnSub.CreateCommand
                                    ' A real state with a blank county sets V845 without a census
                                    ' lookup.
                                    c10.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V845, ' Where (statecode <> '' or statecode is null) and statecode <> 'NA' and ((countyCode = '' or countyCode is null) and countyCode <> 'NA') and validityeditcodes not like '%V845%'"
                                End If
                            End If
                        Else
                            'State is blank
                            If strState = "" Then
                                c6 = CnSub.CreateCommand
                                ' A blank state gets V840 directly. A state of "NA" matches
                                ' neither this branch nor the lookup above.
                                c6.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V840, ' Where (statecode = '' or statecode is null) and ValidityEditCodes Not Like '%V840%'"
                            End If
                        End If
                        'V842 - statecode = NA and countycode is not equal to NA
                        If strState = "NA" And strCounty <> "NA" Then
                            c5 = CnSub.CreateCommand
                            ' A state of "NA" with a county other than "NA" is flagged V842.
                            c5.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V842, ' Where statecode = 'NA' and CountyCode <> 'NA' and ValidityEditCodes Not Like '%V842%'"
                        End If
                        'V843 - stateCode is not blank/NA and Countycode equal NA and MSA is greated than Zero
                        If strState <> "" And strCounty = "NA" And (strState <> "NA" And strCounty = "NA") Then
                            ' Applies when the state is real and the county is "NA". With no MSA
                            ' the row gets V843 directly; with a real MSA the MSA table is checked
                            ' by c16 below.
                            If strMSA = "00000" Then
                                c9 = CnSub.CreateCommand
                                c9.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V843, ' Where countyCode = 'NA' and (stateCode <> '' and stateCode <> 'NA') and msaCode = 'NA' and ValidityEditCodes Not Like '%V843%'"
                            Else
                                c16 = CnCen.CreateCommand
                                c16.CommandText = "Select Count(*) from MSA Where MSA_Code = ?"
                                c16.Parameters.AddWithValue("msa", strMSA)
                            End If
                        End If
                        ' Each prepared lookup runs here. A count of 0 replaces the broad update
                        ' command with one aimed at this exact row, matched by asmtnumber and
                        ' number.
                        If c1.CommandText <> "" AndAlso c1.ExecuteScalar = 0 Then
                            c2 = CnSub.CreateCommand
                            c2.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V835, ' Where msacode = ? and asmtnumber = ? and number = ? and ValidityEditCodes Not Like '%V835%'"
                            c2.Parameters.AddWithValue("msa", drAssessmentGeographies.Item("msacode"))
                            c2.Parameters.AddWithValue("asmtnumber", drAssessmentGeographies.Item("asmtnumber"))
                            c2.Parameters.AddWithValue("number", drAssessmentGeographies.Item("number"))
                        End If
                        ' A count of 0 means the state code is not in the census State table.
                        If c3.CommandText <> "" AndAlso c3.ExecuteScalar = 0 Then
                            c6 = CnSub.CreateCommand
                            c6.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V840, ' Where statecode = ? and asmtnumber = ? and number = ? and ValidityEditCodes Not Like '%V840%'"
                            c6.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                            c6.Parameters.AddWithValue("asmtnumber", drAssessmentGeographies.Item("asmtnumber"))
                            c6.Parameters.AddWithValue("number", drAssessmentGeographies.Item("number"))
                        End If
                        ' A count of 0 means the state and county pair is not in the census County
                        ' table.
                        If c4.CommandText <> "" AndAlso c4.ExecuteScalar = 0 Then
                            c10 = CnSub.CreateCommand
                            c10.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V845, ' Where statecode = ? and countycode = ? and asmtnumber = ? and number = ? and ValidityEditCodes Not Like '%V845%'"
                            c10.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                            c10.Parameters.AddWithValue("county", drAssessmentGeographies.Item("countycode"))
                            c10.Parameters.AddWithValue("asmtnumber", drAssessmentGeographies.Item("asmtnumber"))
                            c10.Parameters.AddWithValue("number", drAssessmentGeographies.Item("number"))
                        End If
                        ' With no MSA, a row with real state and county codes is checked against
                        ' the no-MSA entries of StateCountyMSANames. Otherwise it gets V847.
                        If strMSA = "00000" Then
                            If strState <> "" And strState <> "NA" And strCounty <> "" And strCounty <> "NA" Then
                                c11 = CnCen.CreateCommand
                                c11.CommandText = "Select Count(*) from StateCountyMSANames where State_Code = ? and County_Code = ? and MSA_Code = '00000'"
                                c11.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                                c11.Parameters.AddWithValue("county", drAssessmentGeographies.Item("countycode"))
                            Else
                                c8 = CnSub.CreateCommand
                                c8.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V847, ' Where msacode = ? and (statecode = '' or statecode is null or statecode = 'NA') and (countycode = '' or countycode is null or countycode = 'NA') and asmtnumber = ? and number = ? and ValidityEditCodes Not Like '%V847%'"
                                c8.Parameters.AddWithValue("msa", drAssessmentGeographies.Item("msacode"))
                                c8.Parameters.AddWithValue("asmtnumber", drAssessmentGeographies.Item("asmtnumber"))
                                c8.Parameters.AddWithValue("number", drAssessmentGeographies.Item("number"))
                            End If
                        ElseIf (strMSA <> "") AndAlso (strMSA <> "00000") Then
                            ' With a real MSA, the MSA, state and county combination is checked
                            ' when the county is real. When the county is blank or "NA", only MSA
                            ' and state are checked.
                            If strState <> "" And strState <> "NA" And strCounty <> "" And strCounty <> "NA" Then
                                c11 = CnCen.CreateCommand
                                c11.CommandText = "Select Count(*) from StateCountyMSANames Where MSA_Code = ? and State_Code = ? and County_Code = ?"
                                c11.Parameters.AddWithValue("msa", strMSA)
                                c11.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                                c11.Parameters.AddWithValue("county", drAssessmentGeographies.Item("countyCode"))

                            ElseIf (strState <> "" And strState <> "NA") Then
                                c11 = CnCen.CreateCommand
                                c11.CommandText = "Select Count(*) from StateCountyMSANames Where MSA_Code = ? and State_Code = ? "
                                c11.Parameters.AddWithValue("msa", strMSA)
                                c11.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                            End If


                        End If
                        ' A count of 0 means the MSA code is missing from the MSA table, and the
                        ' row is flagged V843.
                        If c16.CommandText <> "" AndAlso c16.ExecuteScalar = 0 Then
                            c9 = CnSub.CreateCommand
                            c9.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V843, ' where stateCode = ? and msacode = ? and asmtnumber = ? and number = ? and ValidityEditCodes Not Like '%V843%'"
                            c9.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                            c9.Parameters.AddWithValue("msa", drAssessmentGeographies.Item("msacode"))
                            c9.Parameters.AddWithValue("asmtnum", drAssessmentGeographies.Item("asmtnumber"))
                            c9.Parameters.AddWithValue("num", drAssessmentGeographies.Item("number"))
                        End If

                        If c11.CommandText <> "" Then
                            ' If the combination is not found, the row gets V847 when it has no
                            ' MSA and V850 when it has one. A match with a real MSA goes on to the
                            ' tract checks in the ElseIf.
                            If c11.ExecuteScalar = 0 Then
                                Dim val As String
                                If strMSA = "00000" Then
                                    val = "V847"
                                Else
                                    val = "V850"
                                End If
                                c8 = CnSub.CreateCommand
                                ' val is one of two fixed literals, so building it into the text
                                ' adds no user data to the SQL. The row values are still bound as
                                ' parameters.
                                c8.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + '" & val & ", ' Where msacode = ? and statecode = ? and countycode = ? and asmtnumber = ? and number = ? and ValidityEditCodes Not Like '%" & val & "%'"
                                c8.Parameters.AddWithValue("msa", drAssessmentGeographies.Item("msacode"))
                                c8.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                                c8.Parameters.AddWithValue("county", drAssessmentGeographies.Item("countycode"))
                                c8.Parameters.AddWithValue("asmtnumber", drAssessmentGeographies.Item("asmtnumber"))
                                c8.Parameters.AddWithValue("number", drAssessmentGeographies.Item("number"))

                            ElseIf strMSA <> "" And strMSA <> "00000" Then
                                ' When the combination exists, a real tract is looked up in Census
                                ' for that state, county and MSA. A blank tract gets V852
                                ' directly, and "9999.99" gets neither.
                                If strCensus <> "" And strCensus <> "9999.99" Then
                                    c12 = CnCen.CreateCommand
                                    c12.CommandText = "Select Count(*) from Census where state_code = ? and county_code = ? and msa_code = ? and Tract_Code = ?"
                                    c12.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                                    c12.Parameters.AddWithValue("county", drAssessmentGeographies.Item("countycode"))
                                    c12.Parameters.AddWithValue("msa", strMSA)
                                    c12.Parameters.AddWithValue("tract", strCensus)
                                ElseIf strCensus = "" Then
                                    c14 = CnSub.CreateCommand
                                    c14.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V852, ' Where msacode = ? and statecode = ? and countycode = ? and censuscode = '' and asmtnumber = ? and number = ? and (censuscode = '' or censuscode is null) and ValidityEditCodes Not Like '%V852%'"
                                    c14.Parameters.AddWithValue("msa", drAssessmentGeographies.Item("msacode"))
                                    c14.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                                    c14.Parameters.AddWithValue("county", drAssessmentGeographies.Item("countycode"))
                                    c14.Parameters.AddWithValue("asmtnumber", drAssessmentGeographies.Item("asmtnumber"))
                                    c14.Parameters.AddWithValue("number", drAssessmentGeographies.Item("number"))
                                End If
                            End If
                        End If


                        ' A count of 0 means the tract is not in Census for that combination, and
                        ' the row is flagged V852.
                        If c12.CommandText <> "" AndAlso c12.ExecuteScalar = 0 Then
                            c14 = CnSub.CreateCommand
                            c14.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V852, ' Where msacode = ? and statecode = ? and countycode = ? and censuscode = ? and asmtnumber = ? and number = ? and ValidityEditCodes Not Like '%V852%'"
                            c14.Parameters.AddWithValue("msa", drAssessmentGeographies.Item("msacode"))
                            c14.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                            c14.Parameters.AddWithValue("county", drAssessmentGeographies.Item("countycode"))
                            c14.Parameters.AddWithValue("tract", drAssessmentGeographies.Item("CensusCode"))
                            c14.Parameters.AddWithValue("asmtnumber", drAssessmentGeographies.Item("asmtnumber"))
                            c14.Parameters.AddWithValue("number", drAssessmentGeographies.Item("number"))
                        End If

                        'V852 And V854
                        If c11.CommandText <> "" AndAlso c11.ExecuteScalar > 0 Then
                            ' c11 runs a second time here. When the combination is found and the
                            ' row has no MSA, a real tract is looked up under MSA "00000", and a
                            ' blank tract gets V855.
                            If strMSA = "00000" And strCensus <> "" And strCensus <> "9999.99" Then
                                c13 = CnCen.CreateCommand
                                c13.CommandText = "Select Count(*) from Census where state_code = ? and county_code = ? and msa_code = ? and tract_code = ?"
                                c13.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                                c13.Parameters.AddWithValue("county", drAssessmentGeographies.Item("countycode"))
                                c13.Parameters.AddWithValue("msa", strMSA)
                                c13.Parameters.AddWithValue("tract", strCensus)
                            ElseIf strMSA = "00000" And strCensus = "" Then
                                c15 = CnSub.CreateCommand
                                c15.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V855, ' Where msacode = ? and statecode = ? and countycode = ? and asmtnumber = ? and number = ? and (censuscode = '' or censuscode is null) and ValidityEditCodes Not Like '%V855%'"
                                c15.Parameters.AddWithValue("msa", drAssessmentGeographies.Item("msacode"))
                                c15.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                                c15.Parameters.AddWithValue("county", drAssessmentGeographies.Item("countycode"))
                                c15.Parameters.AddWithValue("asmtnumber", drAssessmentGeographies.Item("asmtnumber"))
                                c15.Parameters.AddWithValue("number", drAssessmentGeographies.Item("number"))
                            End If
                        End If
                        'V855
                        If c13.CommandText <> "" AndAlso c13.ExecuteScalar = 0 Then
                            ' A count of 0 means the tract is not listed under MSA "00000" for
                            ' that state and county.
                            c15 = CnSub.CreateCommand
                            c15.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V855, ' Where msacode = ? and statecode = ? and countycode = ? and asmtnumber = ? and number = ? and censuscode = ? and ValidityEditCodes Not Like '%V855%'"
                            c15.Parameters.AddWithValue("msa", drAssessmentGeographies.Item("msacode"))
                            c15.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                            c15.Parameters.AddWithValue("county", drAssessmentGeographies.Item("countycode"))
                            c15.Parameters.AddWithValue("asmtnumber", drAssessmentGeographies.Item("asmtnumber"))
                            c15.Parameters.AddWithValue("number", drAssessmentGeographies.Item("number"))
                            c15.Parameters.AddWithValue("census", drAssessmentGeographies.Item("censuscode"))
                        End If

                        ' A county of "NA" with a tract other than "9999.99" is flagged V857. A
                        ' blank tract also passes this test.
                        If strCounty = "NA" And strCensus <> "9999.99" Then
                            c18 = CnSub.CreateCommand
                            c18.CommandText = "Update tempassessmentgeographies Set ValidityEditCodes = ValidityEditCodes + 'V857, ' Where msacode = ? and statecode = ? and countycode = 'NA' and censuscode <> '9999.99' and asmtnumber = ? and number = ? and ValidityEditCodes Not Like '%V857%'"
                            c18.Parameters.AddWithValue("msa", drAssessmentGeographies.Item("msacode"))
                            c18.Parameters.AddWithValue("state", drAssessmentGeographies.Item("statecode"))
                            c18.Parameters.AddWithValue("asmtnumber", drAssessmentGeographies.Item("asmtnumber"))
                            c18.Parameters.AddWithValue("number", drAssessmentGeographies.Item("number"))
                        End If

                        ' Each prepared update runs once. ExecuteScalar is used only to run the
                        ' statement, and any update that runs marks the area as failing, which
                        ' skips the cross-row checks.
                        If c2.CommandText <> "" Then
                            c2.ExecuteScalar()
                            valid = False
                        End If
                        If c6.CommandText <> "" Then
                            c6.ExecuteScalar()
                            valid = False
                        End If
                        If c5.CommandText <> "" Then
                            c5.ExecuteScalar()
                            valid = False
                        End If
                        If c10.CommandText <> "" Then
                            c10.ExecuteScalar()
                            valid = False
                        End If
                        If c8.CommandText <> "" Then
                            c8.ExecuteScalar()
                            valid = False
                        End If
                        If c9.CommandText <> "" Then
                            c9.ExecuteScalar()
                            valid = False
                        End If
                        If c14.CommandText <> "" Then
                            c14.ExecuteScalar()
                            valid = False
                        End If
                        If c15.CommandText <> "" Then
                            c15.ExecuteScalar()
                            valid = False
                        End If
                        If c18.CommandText <> "" Then
                            c18.ExecuteScalar()
                            valid = False
                        End If

                        ' Clearing every command text stops the next row from re-running this
                        ' row's lookups or updates. c7 and c17 are cleared as well.
                        c1.CommandText = ""
                        c2.CommandText = ""
                        c3.CommandText = ""
                        c4.CommandText = ""
                        c5.CommandText = ""
                        c6.CommandText = ""
                        c7.CommandText = ""
                        c8.CommandText = ""
                        c9.CommandText = ""
                        c10.CommandText = ""
                        c11.CommandText = ""
                        c12.CommandText = ""
                        c13.CommandText = ""
                        c14.CommandText = ""
                        c15.CommandText = ""
                        c16.CommandText = ""
                        c17.CommandText = ""
                        c18.CommandText = ""

                        ' The cross-row checks run once per area, after its last geography, and
                        ' only if no single-row check fired for any of its rows.
                        If valid = True And intAssessmentGeographiesCount = 0 Then

                            '#########################################################################################
                            cm = CnSub.CreateCommand

                            If CnSub.State = ConnectionState.Closed Then
                                CnSub.Open()
                            End If
                            da.SelectCommand = cmAssessmentGeographies
                            ' This fills ds.Tables(0) with the area's geographies. The table is
                            ' cleared at the end of this block, because Fill would otherwise add
                            ' the next area's rows to it.
                            da.Fill(ds, "tempassessmentgeographies")

                            ' The Clone calls copy the columns but no rows, giving empty tables
                            ' that collect the rows to flag for V815, V820 and V825 and the area
                            ' matches for V830.
                            Dim dtParent, dtCensusTracts, dtValidCensusTracts, dtRedesignated, dtGeoAreas As New DataTable
                            'Populate datatable with data from cqassessmentgeographies
                            dtParent = ds.Tables(0)
                            'create Table that will store only row(s) with invalid tract codes

                            dtCensusTracts = ds.Tables(0).Clone()

                            'create Table that will store only row(s) with invalid State/County codes
                            dtValidCensusTracts = ds.Tables(0).Clone
                            'create table that will store no longer redesignated tracts and/or counties
                            dtRedesignated = ds.Tables(0).Clone
                            'Create datatables that will store information on single assessment area
                            dtGeoAreas = ds.Tables(0).Clone
                            Dim dtAssessmentAreaView As New DataTable
                            dtAssessmentAreaView = ds.Tables(0).Clone

                            'Replace null values with empty strings
                            For Each drNull As DataRow In dtParent.Rows
                                ' Columns 0 to 7 are asmtnumber, number, iecode, statecode,
                                ' countycode, censuscode, msacode and validityeditcodes. Replacing
                                ' DBNull with "" lets the text comparisons below work without null
                                ' checks.
                                For intNull As Integer = 0 To 7
                                    If drNull(intNull) Is System.DBNull.Value Then
                                        drNull(intNull) = ""
                                    End If
                                Next
                            Next

                            'Check if Assessment Area is unique.

                            '1 Get tracts which are in the same county
                            For Each drCompare As DataRow In dtParent.Rows

                                'Iterate through rows on parent table to make sure other asmt number
                                drCompare(7) = ""
                                ' Column 7 holds a scratch mark for each pass. Only this in-memory
                                ' copy changes; stored codes change only through the UPDATE
                                ' statements that follow each pass.
                                For intIndex2 As Integer = 0 To dtParent.Rows.Count - 1
                                    If dtParent.Rows(intIndex2)(1) <> drCompare(1) Then
                                        ' Two rows match when both have "+" in column 2 and each
                                        ' of MSA, tract, county and state is "NA" on either side
                                        ' or equal. Example: state 01, county 001 and tract NA
                                        ' matches state 01, county 001 and tract 0100.00.
                                        If drCompare(2) = "+" And dtParent.Rows(intIndex2)(2) = "+" And (drCompare(6) = "NA" Or dtParent.Rows(intIndex2)(6) = "NA" Or drCompare(6) = dtParent.Rows(intIndex2)(6)) And (drCompare(5) = "NA" Or dtParent.Rows(intIndex2)(5) = "NA" Or drCompare(5) = dtParent.Rows(intIndex2)(5)) And (drCompare(4) = "NA" Or dtParent.Rows(intIndex2)(4) = "NA" Or drCompare(4) = dtParent.Rows(intIndex2)(4)) And (drCompare(3) = "NA" Or dtParent.Rows(intIndex2)(3) = "NA" Or drCompare(3) = dtParent.Rows(intIndex2)(3)) Then
                                            ' Only the higher-numbered row of a matching pair is
                                            ' marked. A row is marked again for each
                                            ' lower-numbered match, but the "-" scan below clears
                                            ' it the same way each time.
                                            If drCompare(1) > dtParent.Rows(intIndex2)(1) Then
                                                drCompare(7) = "V815, "
                                                For intIndex5 As Integer = 0 To dtParent.Rows.Count - 1
                                                    ' A "-" row that matches under the same NA-or-equal
                                                    ' rule removes the V815 mark from the row being
                                                    ' compared.
                                                    If dtParent.Rows(intIndex5)(2) = "-" And (drCompare(6) = "NA" Or dtParent.Rows(intIndex5)(6) = "NA" Or drCompare(6) = dtParent.Rows(intIndex5)(6)) And (drCompare(5) = "NA" Or dtParent.Rows(intIndex5)(5) = "NA" Or drCompare(5) = dtParent.Rows(intIndex5)(5)) And (drCompare(4) = "NA" Or dtParent.Rows(intIndex5)(4) = "NA" Or drCompare(4) = dtParent.Rows(intIndex5)(4)) And (drCompare(3) = "NA" Or dtParent.Rows(intIndex5)(3) = "NA" Or drCompare(3) = dtParent.Rows(intIndex5)(3)) Then
                                                        drCompare(7) = ""
                                                    End If
                                                Next
                                            End If
                                        End If
                                    End If
                                Next
                            Next

                            'Add invalid tracts to datatable
                            For Each drToRemove As DataRow In dtParent.Rows
                                ' A marked row is confirmed against the census file before it is
                                ' flagged. The filters come from its own non-"NA" codes, plus
                                ' those codes of each lower-numbered row that differ from it.
                                If drToRemove(7) = "V815, " Then
                                    'Check in on database for State/County /MSA/and IECode so to add to it
                                    Dim dsToRemove As New DataSet
                                    Dim cmToRemove As New SqlServerCe.SqlCeCommand
                                    cmToRemove.Connection = CnCen
                                    cmToRemove.CommandType = CommandType.Text

                                    Dim strMSAOR As String = ""
                                    Dim strTempGeo As String = ""
                                    Dim lstTempGeo As New List(Of Object)

                                    ' Filter fragments and their values are built in the same
                                    ' order, so the positional "?" placeholders line up with the
                                    ' parameters.
                                    If Not drToRemove(6) = "NA" Then
                                        strTempGeo = strTempGeo & " and MSA_Code = ?"
                                        lstTempGeo.Add(drToRemove(6))
                                    End If
                                    If Not drToRemove(5) = "NA" Then
                                        strTempGeo = strTempGeo & " and Tract_Code = ?"
                                        lstTempGeo.Add(drToRemove(5))
                                    End If
                                    If Not drToRemove(4) = "NA" Then
                                        strTempGeo = strTempGeo & " and County_Code = ?"
                                        lstTempGeo.Add(drToRemove(4))
                                    End If
                                    If Not drToRemove(3) = "NA" Then
                                        strTempGeo = strTempGeo & " and State_Code = ?"
                                        lstTempGeo.Add(drToRemove(3))
                                    End If

                                    For intRemove As Integer = 0 To dtParent.Rows.Count - 1

                                        ' Only rows with a lower number are compared, the same
                                        ' direction as the marking above.
                                        If dtParent.Rows(intRemove)(1) <> drToRemove(1) And drToRemove(1) > dtParent.Rows(intRemove)(1) Then
                                            cmToRemove.Parameters.Clear()
                                            For Each objTempGeo As Object In lstTempGeo
                                                ' The parameters are rebuilt for each compared row.
                                                ' The fixed values of the marked row come first,
                                                ' matching the order of the query text built below.
                                                cmToRemove.Parameters.AddWithValue("p" & cmToRemove.Parameters.Count, objTempGeo)
                                            Next
                                            If Not dtParent.Rows(intRemove)(6) = "NA" And Not drToRemove(6) = dtParent.Rows(intRemove)(6) Then
                                                strMSAOR = strMSAOR & " and MSA_Code = ?"
                                                cmToRemove.Parameters.AddWithValue("p" & cmToRemove.Parameters.Count, dtParent.Rows(intRemove)(6))
                                            End If
                                            If Not dtParent.Rows(intRemove)(5) = "NA" And Not drToRemove(5) = dtParent.Rows(intRemove)(5) Then
                                                strMSAOR = strMSAOR & " and Tract_Code = ?"
                                                cmToRemove.Parameters.AddWithValue("p" & cmToRemove.Parameters.Count, dtParent.Rows(intRemove)(5))
                                            End If
                                            If Not dtParent.Rows(intRemove)(4) = "NA" And Not drToRemove(4) = dtParent.Rows(intRemove)(4) Then
                                                strMSAOR = strMSAOR & " and County_Code = ?"
                                                cmToRemove.Parameters.AddWithValue("p" & cmToRemove.Parameters.Count, dtParent.Rows(intRemove)(4))
                                            End If
                                            If Not dtParent.Rows(intRemove)(3) = "NA" And Not drToRemove(3) = dtParent.Rows(intRemove)(3) Then
                                                strMSAOR = strMSAOR & " and State_Code = ?"
                                                cmToRemove.Parameters.AddWithValue("p" & cmToRemove.Parameters.Count, dtParent.Rows(intRemove)(3))
                                            End If
                                            ' "where 1=1" lets every filter start with " and".
                                            ' Example: with MSA "NA" and tract, county and state
                                            ' set, the query reads "where 1=1 and Tract_Code = ?
                                            ' and County_Code = ? and State_Code = ?" plus any
                                            ' extra filters.
                                            cmToRemove.CommandText = "Select * FROM Census where 1=1" & strTempGeo & strMSAOR
                                            Dim daToRemove As New SqlServerCe.SqlCeDataAdapter(cmToRemove)
                                            daToRemove.Fill(dsToRemove)
                                            ' Any census row found puts the marked row into the
                                            ' V815 list. A row can be added more than once, but
                                            ' the update below appends V815 once because of its
                                            ' Not Like guard.
                                            If dsToRemove.Tables(0).Rows.Count > 0 Then
                                                dtCensusTracts.ImportRow(drToRemove)
                                            End If
                                            ' The table is emptied because the next Fill into
                                            ' dsToRemove would add to it, and strMSAOR is reset
                                            ' for the next compared row.
                                            dsToRemove.Tables(0).Clear()
                                            strMSAOR = ""
                                        End If
                                    Next
                                End If
                            Next

                            ' Stored codes are matched by area and geography number, taken from
                            ' columns 0 and 1 of the flagged rows.
                            cm.CommandText = "Update tempassessmentgeographies set ValidityEditCodes = ValidityEditCodes + 'V815,' where asmtnumber=? and number=? and ValidityEditCodes not like '%V815%'"
                            For Each dr As DataRow In dtCensusTracts.Rows
                                cm.Parameters.Clear()
                                cm.Parameters.AddWithValue("asmtnumber", dr(0))
                                cm.Parameters.AddWithValue("number", dr(1))
                                cm.ExecuteNonQuery()
                            Next
                            'End of Assessment Area MSA/MD check to Census

                            'Check for V820 - invalid state/county combination - not in the same IECode
                            For Each drCompare As DataRow In dtParent.Rows
                                ' V820 marks the higher-numbered row of any pair where both are
                                ' "-" and the tract, county and state codes are each "NA" on one
                                ' side or equal.
                                drCompare(7) = ""
                                For intIndex2 As Integer = 0 To dtParent.Rows.Count - 1
                                    If dtParent.Rows(intIndex2)(1) <> drCompare(1) Then
                                        If drCompare(2) = "-" And dtParent.Rows(intIndex2)(2) = "-" And (drCompare(6) <> "NA" Or dtParent.Rows(intIndex2)(6) <> "NA" Or drCompare(6) = dtParent.Rows(intIndex2)(6)) And (drCompare(5) = "NA" Or dtParent.Rows(intIndex2)(5) = "NA" Or drCompare(5) = dtParent.Rows(intIndex2)(5)) And (drCompare(4) = "NA" Or dtParent.Rows(intIndex2)(4) = "NA" Or drCompare(4) = dtParent.Rows(intIndex2)(4)) And (drCompare(3) = "NA" Or dtParent.Rows(intIndex2)(3) = "NA" Or drCompare(3) = dtParent.Rows(intIndex2)(3)) Then
                                            If drCompare(1) > dtParent.Rows(intIndex2)(1) Then
                                                drCompare(7) = "V820, "
                                            End If
                                        End If
                                    End If
                                Next
                            Next

                            'Add invalid tracts to datatable
                            For Each drToRemove As DataRow In dtParent.Rows
                                ' No census lookup is made here; every row marked in this pass is
                                ' flagged.
                                If drToRemove(7) = "V820, " Then
                                    dtValidCensusTracts.ImportRow(drToRemove)
                                End If

                            Next

                            cm.CommandText = "Update tempassessmentgeographies set ValidityEditCodes = ValidityEditCodes + 'V820,' where asmtnumber=? and number=? and validityeditcodes not like '%V820%'"
                            For Each dr As DataRow In dtValidCensusTracts.Rows
                                cm.Parameters.Clear()
                                cm.Parameters.AddWithValue("asmtnumber", dr(0))
                                cm.Parameters.AddWithValue("number", dr(1))
                                cm.ExecuteNonQuery()
                            Next


                            'Check for V825 - duplicate state/county combination not in the same state
                            For Each drCompare As DataRow In dtParent.Rows
                                ' V825 applies only to "-" rows. A row is flagged when no row in
                                ' the area, itself included, meets either of the two conditions
                                ' below.
                                drCompare(7) = ""
                                If drCompare(2) = "-" Then
                                    Dim blndupESTError As Boolean = False
                                    ' The first condition needs the same county and state and a
                                    ' row not marked "+". The second needs NA-or-equal tract,
                                    ' county and state, the same MSA and opposite signs.
                                    For intIndex2 As Integer = 0 To dtParent.Rows.Count - 1

                                        If (drCompare(5) <> "NA" Or dtParent.Rows(intIndex2)(5) <> "NA" Or drCompare(5) <> dtParent.Rows(intIndex2)(5)) And drCompare(4) = dtParent.Rows(intIndex2)(4) And drCompare(3) = dtParent.Rows(intIndex2)(3) And (drCompare(6) <> "NA" Or dtParent.Rows(intIndex2)(6) <> "NA" Or drCompare(6) <> dtParent.Rows(intIndex2)(6)) And dtParent.Rows(intIndex2)(2) <> "+" Then
                                            blndupESTError = True
                                        ElseIf (drCompare(5) = "NA" Or dtParent.Rows(intIndex2)(5) = "NA" Or drCompare(5) = dtParent.Rows(intIndex2)(5)) And (drCompare(4) = "NA" Or dtParent.Rows(intIndex2)(4) = "NA" Or drCompare(4) = dtParent.Rows(intIndex2)(4)) And (drCompare(3) = "NA" Or dtParent.Rows(intIndex2)(3) = "NA" Or drCompare(3) = dtParent.Rows(intIndex2)(3)) And drCompare(6) = dtParent.Rows(intIndex2)(6) And ((drCompare(2) = "-" And dtParent.Rows(intIndex2)(2) = "+") Or (drCompare(2) = "+" And dtParent.Rows(intIndex2)(2) = "-")) Then
                                            blndupESTError = True
                                        End If
                                    Next
                                    If blndupESTError = False Then
                                        drCompare(7) = "V825, "
                                    End If

                                End If
                            Next
                            'Add to datatable
                            For Each drToRemove As DataRow In dtParent.Rows
                                If drToRemove(7) = "V825, " Then
                                    dtRedesignated.ImportRow(drToRemove)
                                End If
                            Next

                            cm.CommandText = "Update tempassessmentgeographies set ValidityEditCodes = ValidityEditCodes + 'V825,' where asmtnumber=? and number=? and validityeditcodes not like '%V825%'"
                            For Each dr As DataRow In dtRedesignated.Rows
                                cm.Parameters.Clear()
                                cm.Parameters.AddWithValue("asmtnumber", dr(0))
                                cm.Parameters.AddWithValue("number", dr(1))
                                cm.ExecuteNonQuery()
                            Next

                            'Check for V830 - Implied Merge-Match Error
                            For Each drCompare As DataRow In dtParent.Rows
                                ' V830 marks a row when another row has the same tract, county,
                                ' state and MSA but the opposite "+" or "-" sign.
                                drCompare(7) = ""
                                For intIndex2 As Integer = 0 To dtParent.Rows.Count - 1
                                    If dtParent.Rows(intIndex2)(1) <> drCompare(1) Then
                                        If drCompare(5) = dtParent.Rows(intIndex2)(5) Then
                                            If drCompare(4) = dtParent.Rows(intIndex2)(4) Then
                                                If drCompare(3) = dtParent.Rows(intIndex2)(3) Then
                                                    If drCompare(6) = dtParent.Rows(intIndex2)(6) Then
                                                        ' Example: geography 1 with "+" and geography 2 with
                                                        ' "-", both with the same four codes, mark each
                                                        ' other.
                                                        If (drCompare(2) = "-" And dtParent.Rows(intIndex2)(2) = "+") Or (drCompare(2) = "+" And dtParent.Rows(intIndex2)(2) = "-") Then
                                                            drCompare(7) = "V830, "
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                Next
                            Next
                            'Add Assessment Areas to datatable
                            For Each drToRemove As DataRow In dtParent.Rows
                                If drToRemove(7) = "V830, " Then
                                    dtAssessmentAreaView.ImportRow(drToRemove)
                                End If
                            Next

                            'Insert error into database
                            cm.CommandText = "Update tempassessmentarea set ValidityEditCodes = ValidityEditCodes + 'V830, ' where asmtnumber=? and validityeditcodes not like '%V830%'"
                            ' This code is written to the area row, not to the geographies. The
                            ' Not Like guard keeps it to one V830 even when several pairs match.
                            For Each dr As DataRow In dtAssessmentAreaView.Rows
                                cm.Parameters.Clear()
                                cm.Parameters.AddWithValue("asmtnumber", dr(0))
                                cm.ExecuteNonQuery()
                            Next
                            '#########################################################################################

                            'Clear out dataset for every assessment area
                            ds.Tables(0).Clear()
                        End If

                    'End of assessment geography loop
                    Loop
                    ' Reached after the last geography of the area, so the next area opens a new
                    ' reader on the same command.
                    drAssessmentGeographies.Close()
                'End of assessment area loop
                Next

                ' True means the checks ran. Failures are recorded in the temp tables'
                ' ValidityEditCodes, not in this return value.
                Return True
            End If

        Catch ex As Exception
            ' On error both temp tables are emptied, so EditSingleAA finds no rows and also
            ' returns "error".
            TempDeleteAAArea(CnSub)
            TempDeleteAAGeo(CnSub)
            classSubmission.LogError(" EditAACode in classAA failed - " & ex.Message)
            Return False
        Finally
            CnSub.Close()
            CnCen.Close()
        End Try


    End Function
    ''' <summary>
    ''' Runs the SQL edit statements stored in the embedded resource against the temp tables, then
    ''' marks every staged area Incomplete. Returns True unless opening the file or reading the
    ''' resource fails.
    ''' </summary>
    Public Function EditAASql()

        Dim cn As SqlServerCe.SqlCeConnection = Nothing
        Try
            cn = New SqlServerCe.SqlCeConnection("Data Source=" & _
                     classDESApp.submission.Filename & " ;" & _
                     "Max Database Size = " & 4000 & ";")

            cn.Open()
            Dim cm As SqlServerCe.SqlCeCommand = cn.CreateCommand

            ' The statements come from the resource "CRA.spAAedits.txt" embedded in this assembly,
            ' so changing the edits means rebuilding the assembly.
            Dim resourceStream As Stream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("CRA.spAAedits.txt")
            Dim stringSplitter() As String
            Using ResourceReader As New StreamReader(resourceStream)

                ' The script is split on every ";". A semicolon inside a string literal in the
                ' script would cut that statement in two.
                stringSplitter = ResourceReader.ReadToEnd.Split(";")
            End Using
            Dim CommandText As String
            For Each CommandText In stringSplitter
                ' Each statement's error is ignored so the remaining statements still run. A
                ' whitespace-only piece, such as the text after the last ";", is not "" and simply
                ' fails here.
                Try
                    If CommandText <> "" Then
                        cm.CommandText = CommandText
                        cm.ExecuteNonQuery()
                    End If

                Catch ex As Exception

                End Try
            Next

            ' Incomplete converts to 3, so every staged area gets status 3, whatever the edits
            ' found.
            cm.CommandText = "update tempassessmentarea set status = " & AssessmentStatus.Incomplete
            cm.ExecuteNonQuery()

            Return True

        Catch ex As Exception
            TempDeleteAAArea(cn)
            TempDeleteAAGeo(cn)
            classSubmission.LogError("EditAASql Failed - " & ex.Message)
            Return False
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Empties TempAssessmentArea. The connection is closed afterwards even if it was open on
    ''' entry, so callers must reopen it before further commands.
    ''' </summary>
    Private Sub TempDeleteAAArea(ByVal cn As SqlServerCe.SqlCeConnection)

        Dim cm As SqlServerCe.SqlCeCommand
        cm = cn.CreateCommand
        cm.CommandText = "Delete from TempAssessmentArea"
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        cm.ExecuteNonQuery()
        cn.Close()

    End Sub

    ''' <summary>
    ''' Empties TempAssessmentGeographies and closes the connection in the same way, so callers
    ''' reopen it afterwards as EditSingleAA does.
    ''' </summary>
    Private Sub TempDeleteAAGeo(ByVal cn As SqlServerCe.SqlCeConnection)

        Dim cm As SqlServerCe.SqlCeCommand
        cm = cn.CreateCommand
        cm.CommandText = "Delete from TempAssessmentGeographies"
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        cm.ExecuteNonQuery()

        cn.Close()

    End Sub
End Class
