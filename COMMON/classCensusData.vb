''' <summary>
''' Names of census geography (state, county, MSA/MD, tract) looked up by code in the census
''' database of the open submission. A code that is not found gives "".
''' </summary>
Public Class classCensusData

    ''' <summary>
    ''' Which list frmProbLocation shows.
    ''' </summary>
    Public Enum locationType
        State
        County
        MSA
        MSAMD = MSA
    End Enum

    Public Shared locType As locationType

    ''' <summary>
    ''' The columns of the first row the query finds, joined by ";"; "" when there is none.
    ''' </summary>
    Private Shared Function Lookup(ByVal sql As String, ByVal ParamArray values() As String) As String
        Dim cn As New SqlServerCe.SqlCeConnection("Data Source=" & classDESApp.submission.CensusFilename & ";Max Database Size = 4000;")
        Try
            Dim cmd As SqlServerCe.SqlCeCommand = cn.CreateCommand
            cmd.CommandText = sql
            For Each value As String In values
                cmd.Parameters.AddWithValue("p" & cmd.Parameters.Count, value)
            Next
            cn.Open()
            Dim rdr As SqlServerCe.SqlCeDataReader = cmd.ExecuteReader
            Dim result As String = ""
            If rdr.Read Then
                For i As Integer = 0 To rdr.FieldCount - 1
                    result = AppendWithSeparator(result, rdr(i).ToString, ";")
                Next
            End If
            rdr.Close()
            Return result
        Catch ex As Exception
            classSubmission.LogError(Date.Now.ToShortDateString & " Census lookup failed - " & ex.Message)
            Return ""
        Finally
            cn.Close()
        End Try
    End Function

    Public Shared Function GetStateName(ByVal st As String) As String
        Return Lookup("select State_Name from State where State_Code = ?", st)
    End Function

    Public Shared Function GetMSAName(ByVal msa As String) As String
        Return Lookup("select MSA_Name from MSA where MSA_Code = ?", msa)
    End Function

    Public Shared Function GetCountyName(ByVal st As String, ByVal cty As String) As String
        Return Lookup("select County_Name from County where State_Code = ? and County_Code = ?", st, cty)
    End Function

    Public Shared Function GetCountyNameByMSA(ByVal msa As String, ByVal cty As String) As String
        Return Lookup("select County_Name from StateCountyMSANames where MSA_Code = ? and County_Code = ?", msa, cty)
    End Function

    ''' <summary>
    ''' "county name;MSA code;MSA name" of a county; MSA code 00000 = not in an MSA/MD.
    ''' </summary>
    Public Shared Function GetCountyandMSA(ByVal st As String, ByVal cty As String) As String
        Return Lookup("select County_Name, MSA_Code, MSA_Name from StateCountyMSANames where State_Code = ? and County_Code = ?", st, cty)
    End Function

    ''' <summary>
    ''' Income level of a census tract ("NA" MSA and tract as 00000 and 9999.99).
    ''' </summary>
    Public Shared Function GetTractName(ByVal msa As String, ByVal st As String, ByVal cty As String, ByVal tract As String) As String
        If msa = "NA" Then msa = "00000"
        If tract = "NA" Then tract = "9999.99"
        Select Case Lookup("select Income_Code from Census where MSA_Code = ? and State_Code = ? and County_Code = ? and Tract_Code = ?", msa, st, cty, tract)
            Case "" : Return ""
            Case "1" : Return "Low Income"
            Case "2" : Return "Moderate Income"
            Case "3" : Return "Middle Income"
            Case "4" : Return "Upper Income"
            Case Else : Return "Income Unknown"
        End Select
    End Function

    ''' <summary>
    ''' False when the data folder can't be written or the census database can't be opened.
    ''' </summary>
    Public Shared Function TestAccess() As Boolean
        Dim cn As New SqlServerCe.SqlCeConnection("Data Source=" & classDESApp.submission.CensusFilename & ";Max Database Size = 4000;")
        Try
            Dim testFile As String = Path.Combine("data", "access.tmp")
            File.WriteAllText(testFile, "")
            File.Delete(testFile)
            cn.Open()
            Return True
        Catch ex As Exception
            classSubmission.LogError(Date.Now.ToShortDateString & " TestAccess failed - " & ex.Message)
            Return False
        Finally
            cn.Close()
        End Try
    End Function

End Class
