' Stand-in for System.Data.OracleClient.OracleCommand and its parameter collection: runs the
' program's SQL on the SQLite connection (Mono.Data.Sqlite) of an OracleConnection. Oracle's
' (+) outer joins are turned into LEFT JOINs first (see Oracle外部結合).
Imports Mono.Data.Sqlite

Namespace System.Data.OracleClient

    Public Class OracleCommand

        Public Property CommandText As String = ""
        Public Property Connection As OracleConnection
        Public ReadOnly Property Parameters As New OracleParameterCollection

        Public Sub New()
        End Sub

        Public Function ExecuteReader() As OracleDataReader
            Dim cmd As New SqliteCommand(Oracle外部結合.LEFTJOINへ(CommandText), Connection.mcnnSqlite)
            Dim prm As KeyValuePair(Of String, Object)

            ' The SQL marks parameters as :NAME and the names are given without the colon.
            For Each prm In Parameters.mlstParam
                cmd.Parameters.Add(New SqliteParameter(":" & prm.Key, prm.Value))
            Next
            Return New OracleDataReader(cmd.ExecuteReader())
        End Function

    End Class

    Public Class OracleParameterCollection

        Friend mlstParam As New List(Of KeyValuePair(Of String, Object))

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            mlstParam.Add(New KeyValuePair(Of String, Object)(parameterName, value))
        End Sub

        Public Sub Clear()
            mlstParam.Clear()
        End Sub

    End Class

End Namespace
