' Stand-in for System.Data.SqlServerCe.SqlCeConnection (SQL Server Compact): opens the .sdf file
' named by the connection string as a SQLite database through Mono.Data.Sqlite.
Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Implements IDisposable

        Friend Inner As SqliteConnection
        Private m_TextColumns As HashSet(Of String)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' "Data Source=data\x.sdf ;Max Database Size = 4000;": the data source names the file (its
        ''' backslashes read as slashes, and it must exist); the size keywords are accepted and ignored.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            For Each part As String In connectionString.Split(";"c)
                Dim kv() As String = part.Split("="c)
                If kv.Length = 2 AndAlso String.Compare(kv(0).Trim, "Data Source", True) = 0 Then
                    Dim file As String = kv(1).Trim.Replace("\"c, "/"c)
                    Inner = New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
                End If
            Next
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Function CreateCommand() As SqlCeCommand
            Dim cmd As New SqlCeCommand
            cmd.Connection = Me
            Return cmd
        End Function

        ''' <summary>A deferred transaction, so other connections to the file can still read and write until it writes.</summary>
        Public Function BeginTransaction() As SqlCeTransaction
            Return New SqlCeTransaction(Inner.BeginTransaction(True))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

        ''' <summary>Names of the text columns of every table in the file (read once), for the dialect translation.</summary>
        Friend ReadOnly Property TextColumns As HashSet(Of String)
            Get
                If m_TextColumns Is Nothing Then
                    m_TextColumns = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                    Using cmd As New SqliteCommand("SELECT p.name FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table' AND p.type = 'TEXT'", Inner)
                        Using rdr As SqliteDataReader = cmd.ExecuteReader
                            While rdr.Read
                                m_TextColumns.Add(rdr.GetString(0))
                            End While
                        End Using
                    End Using
                End If
                Return m_TextColumns
            End Get
        End Property

    End Class

End Namespace
