' Stand-in for System.Data.SqlServerCe.SqlCeDataReader (SQL Server Compact): reads a SQLite result
' forward only; columns read through CONVERT(bit, ...) come back as Boolean.
Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' Unlike SQL Server Compact's reader, which derives from DbDataReader, this one implements
    ''' only IDisposable and offers just the members shown, with GetFieldType not public.
    ''' </summary>
    Public Class SqlCeDataReader
        Implements IDisposable

        Private m_Inner As SqliteDataReader
        Private m_Bits As HashSet(Of String)

        Friend Sub New(ByVal inner As SqliteDataReader, ByVal bits As HashSet(Of String))
            m_Inner = inner
            m_Bits = bits
        End Sub

        Public Function Read() As Boolean
            Return m_Inner.Read
        End Function

        Public ReadOnly Property FieldCount As Integer
            Get
                Return m_Inner.FieldCount
            End Get
        End Property

        Public Function GetName(ByVal ordinal As Integer) As String
            Return m_Inner.GetName(ordinal)
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Dim value As Object = m_Inner.GetValue(ordinal)
                If m_Bits.Contains(GetName(ordinal)) AndAlso value IsNot DBNull.Value Then Return CBool(value)
                Return value
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Item(m_Inner.GetOrdinal(name))
            End Get
        End Property

        Friend Function GetFieldType(ByVal ordinal As Integer) As Type
            If m_Bits.Contains(GetName(ordinal)) Then Return GetType(Boolean)
            Return m_Inner.GetFieldType(ordinal)
        End Function

        Public Function GetString(ByVal ordinal As Integer) As String
            Return m_Inner.GetString(ordinal)
        End Function

        Public Sub Close()
            m_Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Inner.Dispose()
        End Sub

    End Class

End Namespace
