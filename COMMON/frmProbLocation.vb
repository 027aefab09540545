''' <summary>
''' Pick list of the states, MSA/MDs or counties of the census data, as classCensusData.locType
''' asks, narrowed by State and MSA when they are given. The items are read by position:
''' a state "SS  name"; an MSA/MD "MMMMM  name", or "NA" for outside any MSA/MD; a county of a
''' state "CCC  MMMMM  county,  MSA name" (or "CCC  NA     county"); a county of an MSA/MD
''' "CCC  SS  county,  MSA name". Nothing to choose from closes the list with Abort.
''' </summary>
Public Class frmProbLocation

    Public State As String = ""
    Public MSA As String = ""

    Private Sub frmProbLocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim msaCode As String = If(MSA = "NA", "00000", MSA)
        Select Case classCensusData.locType
            Case classCensusData.locationType.State
                Me.Text = "State List"
                If MSA = "" Then
                    AddItems("select State_Code, State_Name from State order by State_Code")
                Else
                    AddItems("select distinct s.State_Code, s.State_Name from State s, StateCountyMSANames n where s.State_Code = n.State_Code and n.MSA_Code = ? order by s.State_Code", msaCode)
                End If
            Case classCensusData.locationType.MSA
                Me.Text = "MSA/MD List"
                If State = "" Then
                    AddItems("select MSA_Code, MSA_Name from MSA order by MSA_Code")
                    If Not lstLocation.Items.Contains("NA") Then lstLocation.Items.Add("NA")
                Else
                    AddItems("select distinct MSA_Code, MSA_Name from StateCountyMSANames where State_Code = ? order by MSA_Code", State)
                End If
            Case Else
                Me.Text = "County List"
                If State <> "" And MSA <> "" Then
                    AddItems("select County_Code, MSA_Code, County_Name, MSA_Name from StateCountyMSANames where State_Code = ? and MSA_Code = ? order by County_Code", State, msaCode)
                ElseIf State <> "" Then
                    AddItems("select County_Code, MSA_Code, County_Name, MSA_Name from StateCountyMSANames where State_Code = ? order by County_Code", State)
                Else
                    AddItems("select County_Code, State_Code, County_Name, MSA_Name from StateCountyMSANames where MSA_Code = ? order by State_Code, County_Code", msaCode)
                End If
        End Select

        If lstLocation.Items.Count = 0 Then Me.DialogResult = DialogResult.Abort
    End Sub

    ''' <summary>
    ''' Adds one item per row of the census query, laid out for the list shown.
    ''' </summary>
    Private Sub AddItems(ByVal sql As String, ByVal ParamArray values() As String)
        Dim cn As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & classDESApp.submission.CensusFilename & ";Max Database Size = 4000;")
        Try
            Dim cmd As System.Data.SqlServerCe.SqlCeCommand = cn.CreateCommand
            cmd.CommandText = sql
            For Each value As String In values
                cmd.Parameters.AddWithValue("p" & cmd.Parameters.Count, value)
            Next
            cn.Open()
            Dim rdr As System.Data.SqlServerCe.SqlCeDataReader = cmd.ExecuteReader
            While rdr.Read
                Dim code As String = rdr(0).ToString
                Dim second As String = rdr(1).ToString
                If classCensusData.locType = classCensusData.locationType.State Then
                    lstLocation.Items.Add(code & "  " & second)
                ElseIf classCensusData.locType = classCensusData.locationType.MSA Then
                    lstLocation.Items.Add(If(code = "00000", "NA", code & "  " & second))
                ElseIf second = "00000" Then
                    lstLocation.Items.Add(code & "  NA     " & rdr(2).ToString)
                Else
                    lstLocation.Items.Add(code & "  " & second & "  " & rdr(2).ToString & ",  " & rdr(3).ToString)
                End If
            End While
            rdr.Close()
        Catch ex As Exception
            classSubmission.LogError(Date.Now.ToShortDateString & " Location list failed - " & ex.Message)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click, lstLocation.DoubleClick
        If lstLocation.SelectedItem IsNot Nothing Then Me.DialogResult = DialogResult.OK
    End Sub

End Class
