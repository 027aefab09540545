' Stand-in for System.Data.SqlServerCe.SqlCeParameter and SqlCeParameterCollection (SQL Server
' Compact): a named value, bound by name for @name placeholders and by position for ?.
Namespace System.Data.SqlServerCe

    Public Class SqlCeParameter

        Friend ParameterName As String
        Private m_Type As SqlDbType
        Public Property Value As Object

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub

        ''' <summary>A typed parameter whose Value is set later (the size is not checked).</summary>
        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer)
            Me.ParameterName = parameterName
            m_Type = dbType
        End Sub

        ''' <summary>True when the value is text, so + with it concatenates.</summary>
        Friend ReadOnly Property IsText As Boolean
            Get
                Return TypeOf Value Is String OrElse m_Type = SqlDbType.NVarChar
            End Get
        End Property

    End Class

    Public Class SqlCeParameterCollection

        Private m_List As New List(Of SqlCeParameter)

        Public Function Add(ByVal value As SqlCeParameter) As SqlCeParameter
            m_List.Add(value)
            Return value
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlCeParameter
            Return Add(New SqlCeParameter(parameterName, value))
        End Function

        Public Sub Clear()
            m_List.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SqlCeParameter
            Get
                Return m_List(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal parameterName As String) As SqlCeParameter
            Get
                Return m_List.Find(Function(p) String.Compare(p.ParameterName.TrimStart("@"c), parameterName.TrimStart("@"c), True) = 0)
            End Get
        End Property

    End Class

End Namespace
