' Stand-in for System.Data.OleDb and the Microsoft Jet engine that the connection string names,
' neither of which can be had here (Mono's OleDb is not implemented): only the members that the
' program calls, handing on to SQLite through Mono.Data.Sqlite. The PelvoTix project compiles this
' source in when not building on Windows, where it takes the place of System.Data's OleDb types.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As New SqliteConnection
        Private m_connectionString As String = ""

        ''' <summary>
        ''' A Jet connection string; its Data Source names the database file, which must exist.
        ''' </summary>
        Public Property ConnectionString As String
            Get
                Return m_connectionString
            End Get
            Set(ByVal value As String)
                m_connectionString = value
                Dim jet As New Common.DbConnectionStringBuilder With {.ConnectionString = value}
                Dim file As Object = Nothing
                jet.TryGetValue("Data Source", file)
                Dim sqlite As New SqliteConnectionStringBuilder With {.DataSource = CStr(file), .FailIfMissing = True}
                Inner.ConnectionString = sqlite.ConnectionString
            End Set
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return Prepare().ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepare().ExecuteReader())
        End Function

        ' OleDb binds the ? marks by position, whatever the parameters' names; SQLite does so for
        ' parameters without a name.
        Private Function Prepare() As SqliteCommand
            Dim command As New SqliteCommand(CommandText, Connection.Inner)
            For Each value As Object In Parameters.Values
                command.Parameters.AddWithValue(Nothing, value)
            Next
            Return command
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>
        ''' The name is not used: the values take the ? marks in the order they are added.
        ''' </summary>
        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Values.Add(value)
        End Sub

        Public Sub Clear()
            Values.Clear()
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly m_inner As SqliteDataReader

        Friend Sub New(ByVal inner As SqliteDataReader)
            m_inner = inner
        End Sub

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return m_inner.GetValue(ordinal)
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return m_inner.FieldCount
            End Get
        End Property

        Public Function GetName(ByVal ordinal As Integer) As String
            Return m_inner.GetName(ordinal)
        End Function

        Public Function GetOrdinal(ByVal name As String) As Integer
            Return m_inner.GetOrdinal(name)
        End Function

        Public Function Read() As Boolean
            Return m_inner.Read()
        End Function

        Public Sub Close()
            m_inner.Close()
        End Sub
    End Class

End Namespace
