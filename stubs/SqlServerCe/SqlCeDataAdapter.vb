' Stand-in for System.Data.SqlServerCe.SqlCeDataAdapter (SQL Server Compact): fills DataSet tables
' from its SelectCommand, naming them through TableMappings.
Namespace System.Data.SqlServerCe

    Public Class SqlCeDataAdapter

        Public Property SelectCommand As SqlCeCommand
        Public ReadOnly Property TableMappings As New Common.DataTableMappingCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As SqlCeCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlCeConnection)
            SelectCommand = New SqlCeCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        ''' <summary>
        ''' Adds the rows of the select to the table srcTable maps to (srcTable itself when not mapped),
        ''' creating it and its columns as needed. Opens and closes the connection if it was closed.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim name As String = If(TableMappings.Contains(srcTable), TableMappings(srcTable).DataSetTable, srcTable)
            Dim table As DataTable = If(dataSet.Tables(name), dataSet.Tables.Add(name))
            Dim conn As SqlCeConnection = SelectCommand.Connection
            Dim wasClosed As Boolean = conn.State = ConnectionState.Closed
            If wasClosed Then conn.Open()
            Dim rows As New List(Of Object())
            Dim rdr As SqlCeDataReader = SelectCommand.ExecuteReader
            Try
                While rdr.Read
                    Dim values(rdr.FieldCount - 1) As Object
                    For i As Integer = 0 To values.Length - 1
                        values(i) = rdr(i)
                    Next
                    rows.Add(values)
                End While
                ' Each column takes its declared type; an expression the type of its first value, text when it has none.
                For i As Integer = 0 To rdr.FieldCount - 1
                    Dim col As Integer = i
                    If Not table.Columns.Contains(rdr.GetName(i)) Then
                        Dim first As Object = (From r In rows Where r(col) IsNot DBNull.Value Select r(col)).FirstOrDefault
                        Dim type As Type = rdr.GetFieldType(i)
                        If type Is GetType(Object) Then type = If(first Is Nothing, GetType(String), first.GetType)
                        table.Columns.Add(rdr.GetName(i), type)
                    End If
                Next
                For Each values As Object() In rows
                    Dim row As DataRow = table.NewRow
                    For i As Integer = 0 To values.Length - 1
                        row(rdr.GetName(i)) = values(i)
                    Next
                    table.Rows.Add(row)
                    row.AcceptChanges()
                Next
            Finally
                rdr.Close()
                If wasClosed Then conn.Close()
            End Try
            Return rows.Count
        End Function

    End Class

End Namespace
