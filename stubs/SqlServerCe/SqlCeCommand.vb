' Stand-in for System.Data.SqlServerCe.SqlCeCommand (SQL Server Compact): runs its SQL on SQLite,
' first translating the SQL CE dialect the program writes (CONVERT, DELETE without FROM, a
' parenthesised INSERT ... (SELECT ...), + between two strings) and binding ? by position.
Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' Unlike SQL Server Compact's command, which derives from DbCommand, this class offers only
    ''' the members shown and turns each call into a new SQLite command built from CommandText.
    ''' </summary>
    Public Class SqlCeCommand

        Public Property CommandText As String = ""
        ''' <summary>
        ''' Kept but never read: Build always runs CommandText as SQL text, whereas SQL Server
        ''' Compact also opens a whole table by name when this is TableDirect.
        ''' </summary>
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As SqlCeConnection
        Public Property Transaction As SqlCeTransaction
        Public ReadOnly Property Parameters As New SqlCeParameterCollection

        Private Shared ReadOnly Tokens As New Regex("'(?:[^']|'')*'|[A-Za-z_][\w.]*|@\w+|\d+(?:\.\d+)?|\s+|<>|<=|>=|.", RegexOptions.Singleline)

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Build(Nothing)
                Return cmd.ExecuteNonQuery
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = Build(Nothing)
                Return cmd.ExecuteScalar
            End Using
        End Function

        Public Function ExecuteReader() As SqlCeDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As SqlCeDataReader
            Dim bits As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Return New SqlCeDataReader(Build(bits).ExecuteReader(behavior), bits)
        End Function

        ''' <summary>
        ''' The SQLite command for CommandText: ? become @p0, @p1... bound to Parameters by position,
        ''' @name bound by name; the dialect translated. Columns read through CONVERT(bit, x) AS name
        ''' are listed in bits, so they can be read back as Boolean.
        ''' </summary>
        Friend Function Build(ByVal bits As HashSet(Of String)) As SqliteCommand
            Dim cmd As New SqliteCommand(Connection.Inner)
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.Inner
            Dim t As List(Of String) = (From m As Match In Tokens.Matches(CommandText) Select m.Value).ToList
            Dim ints As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            If bits Is Nothing Then bits = New HashSet(Of String)
            Dim bound As New Dictionary(Of String, SqlCeParameter)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 0 To t.Count - 1
                Dim p As SqlCeParameter = Nothing
                If t(i) = "?" Then
                    If bound.Count < Parameters.Count Then p = Parameters(bound.Count)
                    t(i) = "@p" & bound.Count
                ElseIf t(i).StartsWith("@") Then
                    p = Parameters(t(i))
                End If
                If t(i).StartsWith("@") AndAlso Not bound.ContainsKey(t(i)) Then
                    bound.Add(t(i), p)
                    If p IsNot Nothing Then cmd.Parameters.Add(New SqliteParameter(t(i), If(p.Value, DBNull.Value)))
                End If
            Next

            Dim nxt = Function(i As Integer)
                          Do
                              i += 1
                          Loop While i < t.Count AndAlso t(i).Trim = ""
                          Return Math.Min(i, t.Count - 1)
                      End Function
            Dim prv = Function(i As Integer)
                          Do
                              i -= 1
                          Loop While i > 0 AndAlso t(i).Trim = ""
                          Return Math.Max(i, 0)
                      End Function
            Dim close = Function(i As Integer)
                            Dim depth As Integer = 0
                            Do
                                If t(i) = "(" Then depth += 1
                                If t(i) = ")" Then depth -= 1
                                i += 1
                            Loop Until depth = 0 OrElse i = t.Count
                            Return i - 1
                        End Function
            Dim isText = Function(s As String)
                             If s.StartsWith("'") Then Return True
                             If s.StartsWith("@") Then Return bound(s) IsNot Nothing AndAlso bound(s).IsText
                             ' A name counts as text when any table of the file has a text column
                             ' of that name, whichever table it is read from; SQL Server Compact
                             ' goes by the operand's actual type, so + may join or add differently
                             ' here.
                             Return Char.IsLetter(s(0)) AndAlso Connection.TextColumns.Contains(s.Substring(s.LastIndexOf("."c) + 1))
                         End Function

            For i As Integer = 0 To t.Count - 1
                Select Case t(i).ToUpper
                    Case "CONVERT"
                        ' CONVERT(int|bit, x) -> CAST(x AS INTEGER)
                        Dim open As Integer = nxt(i), type As Integer = nxt(open), comma As Integer = nxt(type), last As Integer = close(open)
                        Dim names As HashSet(Of String) = If(t(type).ToUpper = "BIT", bits, ints)
                        If t(nxt(last)).ToUpper = "AS" Then names.Add(t(nxt(nxt(last))))
                        t(i) = "CAST"
                        t(type) = ""
                        t(comma) = ""
                        t(last) = " AS INTEGER)"
                    Case "DELETE"
                        If t(nxt(i)).ToUpper <> "FROM" Then t(i) = "DELETE FROM"
                    Case "("
                        ' INSERT INTO t (cols) (SELECT ...) -> INSERT INTO t (cols) SELECT ...
                        If t(nxt(i)).ToUpper = "SELECT" AndAlso t(prv(i)) = ")" Then
                            t(close(i)) = ""
                            t(i) = ""
                        End If
                    Case "+"
                        If isText(t(prv(i))) AndAlso isText(t(nxt(i))) Then t(i) = "||"
                End Select
            Next
            ' A string literal in a UNION column that another branch converts to int becomes an int too ('' is 0).
            For i As Integer = 0 To t.Count - 1
                If t(i).StartsWith("'") AndAlso t(nxt(i)).ToUpper = "AS" AndAlso ints.Contains(t(nxt(nxt(i)))) Then t(i) = "CAST(" & t(i) & " AS INTEGER)"
            Next
            cmd.CommandText = String.Concat(t)
            Return cmd
        End Function

    End Class

End Namespace
