' Stand-in for System.Data.OracleClient.OracleConnection: the program's database connection,
' kept over SQLite (Mono.Data.Sqlite) instead of Oracle. The connection string is SQLite's
' ("Data Source=<file>").
Imports Mono.Data.Sqlite

Namespace System.Data.OracleClient

    Public Class OracleConnection

        Public Property ConnectionString As String = ""

        ' The SQLite connection behind this one, made on Open. OracleCommand runs on it.
        Friend mcnnSqlite As SqliteConnection

        ' The Oracle functions the program's SQL uses (NVL, DECODE) are made known to SQLite
        ' once, before any connection opens.
        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(NVL関数))
            SqliteFunction.RegisterFunction(GetType(DECODE関数))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If mcnnSqlite Is Nothing Then
                    Return ConnectionState.Closed
                End If
                Return mcnnSqlite.State
            End Get
        End Property

        ' FailIfMissing: a missing database file is an error, never a new empty database.
        Public Sub Open()
            mcnnSqlite = New SqliteConnection(ConnectionString & ";FailIfMissing=True")
            mcnnSqlite.Open()
        End Sub

        Public Sub Close()
            If mcnnSqlite IsNot Nothing Then
                mcnnSqlite.Close()
            End If
        End Sub

    End Class

End Namespace
