' Stand-in for System.Data.OleDb.OleDbConnection with the Jet 4.0 provider, which Mono lacks.
' The .mdb file that Data Source names is a SQLite database, opened through Mono.Data.Sqlite.
Namespace OleDb
    Public Class OleDbConnection
        Inherits System.Data.Common.DbConnection
        Private mCadena As String
        Private mSqlite As New Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            mCadena = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return mCadena
            End Get
            Set(value As String)
                mCadena = value
            End Set
        End Property

        ' The Data Source as given.
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim cadena As New System.Data.Common.DbConnectionStringBuilder With {.ConnectionString = mCadena}
                Dim origen As Object = ""
                cadena.TryGetValue("Data Source", origen)
                Return CStr(origen)
            End Get
        End Property

        ' Jet has no Initial Catalog.
        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return mSqlite.State
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return mSqlite.ServerVersion
            End Get
        End Property

        ' A backslash is a path separator, as Jet takes it; a missing file fails, as with Jet.
        Public Overrides Sub Open()
            mSqlite.ConnectionString = New Mono.Data.Sqlite.SqliteConnectionStringBuilder With {
                .DataSource = DataSource.Replace("\", IO.Path.DirectorySeparatorChar),
                .FailIfMissing = True
            }.ConnectionString
            mSqlite.Open()
        End Sub

        Public Overrides Sub Close()
            mSqlite.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            mSqlite.ChangeDatabase(databaseName)
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As System.Data.Common.DbTransaction
            Return mSqlite.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As System.Data.Common.DbCommand
            Return mSqlite.CreateCommand()
        End Function
    End Class
End Namespace
