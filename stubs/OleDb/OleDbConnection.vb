' Stand-in for System.Data.OleDb.OleDbConnection, the Access (Jet) connection that Mono lacks. The
' connection string's Data Source names the database file, which is opened with SQLite through
' Mono.Data.Sqlite. A file that does not exist yet is created from the SQL script of the same name
' beside it (DataBase\talmeZa.mdb from DataBase\talmeZa.sql).
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Friend ReadOnly Inner As New SqliteConnection()
        Private _connectionString As String

        ' SQLite takes the Jet functions only before the first connection opens.
        Shared Sub New()
            JetSql.RegisterFunctions()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' The database file, with the program's backslashes turned into slashes.
        ''' </summary>
        Public Overrides ReadOnly Property DataSource() As String
            Get
                Dim b As New DbConnectionStringBuilder()
                b.ConnectionString = _connectionString
                Return CStr(b("Data Source")).Replace("\"c, "/"c)
            End Get
        End Property

        Public Overrides Sub Open()
            Dim file As String = DataSource
            Dim script As String = Nothing
            If Not IO.File.Exists(file) Then script = IO.File.ReadAllText(IO.Path.ChangeExtension(file, ".sql"))
            Inner.ConnectionString = "Data Source=" & file
            Inner.Open()
            If script Is Nothing Then Return
            Try
                Using cmd As New SqliteCommand(script, Inner)
                    cmd.ExecuteNonQuery()
                End Using
            Catch
                ' No half-made database stays behind to be opened next time.
                Inner.Close()
                IO.File.Delete(file)
                Throw
            End Try
        End Sub

        Public Overrides Sub Close()
            Inner.Close()
        End Sub

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub
    End Class

End Namespace
