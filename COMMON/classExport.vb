''' <summary>
''' Checks and bookkeeping shared by the export paths: records still in error, the target folder,
''' and the Status of exported records.
''' </summary>
Public Class classExport

    ''' <summary>
    ''' Number of rows in tableName whose Status is neither complete (2) nor exported (4). Returns -1
    ''' after a database error, which has then been logged and shown.
    ''' </summary>
    Public Shared Function errorsExist(ByVal sdfFile As String, ByVal tableName As String) As Integer
        Dim conn As New SqlServerCe.SqlCeConnection("Data Source=" & sdfFile & ";Max Database Size = 4000;")
        Try
            conn.Open()
            Dim cmd As New SqlServerCe.SqlCeCommand("SELECT COUNT(*) FROM " & tableName & " WHERE Status <> @complete AND Status <> @exported", conn)
            cmd.Parameters.AddWithValue("@complete", "2")
            cmd.Parameters.AddWithValue("@exported", "4")
            Return CInt(cmd.ExecuteScalar())
        Catch ex As Exception
            classSubmission.LogError("Export_ErrorsExist Failed - " & ex.Message)
            MessageBox.Show("A database error has occurred." & Environment.NewLine & "Please contact Technical Support for assistance." & Environment.NewLine & Environment.NewLine & "Export will now Terminate.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -1
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' True when the folder the file would be written to exists (a bare name means the current
    ''' folder).
    ''' </summary>
    Public Shared Function dirExists(ByVal filePath As String) As Boolean
        Try
            Return Directory.Exists(Path.GetDirectoryName(Path.GetFullPath(filePath)))
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Marks the complete rows of tableName as exported (Status 2 becomes 4). A failure is logged.
    ''' </summary>
    Public Shared Sub setRecsAsEx(ByVal sdfFile As String, ByVal tableName As String)
        Dim conn As New SqlServerCe.SqlCeConnection("Data Source=" & sdfFile & ";Max Database Size = 4000;")
        Try
            conn.Open()
            Dim cmd As New SqlServerCe.SqlCeCommand("UPDATE " & tableName & " SET Status = @exported WHERE Status = @complete", conn)
            cmd.Parameters.AddWithValue("@exported", "4")
            cmd.Parameters.AddWithValue("@complete", "2")
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            classSubmission.LogError("Export_SetRecsAsEx Failed - " & ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub

End Class
