' Stand-in for System.Data.OleDb: Mono's OleDb classes throw NotImplementedException, so the program's
' calls are handed on to SQLite through Mono.Data.Sqlite. Only the members the program calls.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    ''' <summary>
    ''' Unlike OleDb, whose Connection is the OleDbConnection that was passed in, this stub's
    ''' command gives the inner SqliteConnection from Connection.
    ''' </summary>
    Public Class OleDbConnection
        Friend ReadOnly Connection As New SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ' Of a Jet connection string, SQLite takes the data source: the database file.
        Public Property ConnectionString As String
            Get
                Return Connection.ConnectionString
            End Get
            Set(ByVal value As String)
                Dim builder As New DbConnectionStringBuilder With {.ConnectionString = value}
                Connection.ConnectionString = "Data Source=" & builder("Data Source").ToString()
            End Set
        End Property
    End Class

    Public Class OleDbCommand
        Inherits DbCommand
        Private ReadOnly _command As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            _command = New SqliteCommand(sql, connection.Connection)
        End Sub

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(_command.ExecuteReader())
        End Function

        Public Overrides Property CommandText As String
            Get
                Return _command.CommandText
            End Get
            Set(ByVal value As String)
                _command.CommandText = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike OleDbCommand, these values are only stored and never reach the SQLite command,
        ''' and CommandTimeout starts at 0 where OleDb defaults to 30.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer
        Public Overrides Property CommandType As CommandType
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Protected Overrides Property DbTransaction As DbTransaction

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _command.Connection
            End Get
            Set(ByVal value As DbConnection)
                _command.Connection = value
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _command.Parameters
            End Get
        End Property

        Public Overrides Sub Cancel()
            _command.Cancel()
        End Sub

        Public Overrides Sub Prepare()
            _command.Prepare()
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            Return _command.ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return _command.ExecuteScalar()
        End Function

        ' SQLite binds each ? in the order the parameters were added, as OleDb does.
        Public Shadows ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return _command.Parameters
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return _command.CreateParameter()
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return _command.ExecuteReader(behavior)
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly _reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            _reader = reader
        End Sub

        Public Function Read() As Boolean
            Return _reader.Read()
        End Function

        Public Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return _reader.IsDBNull(ordinal)
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return _reader(ordinal)
            End Get
        End Property

        Public Sub Close()
            _reader.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, connection)
        End Sub
    End Class

End Namespace
