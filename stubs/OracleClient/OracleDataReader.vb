' Stand-in for System.Data.OracleClient.OracleDataReader: a DbDataReader handing on the rows of
' SQLite's reader (Mono.Data.Sqlite), so that Read, Item and DataTable.Load work as with Oracle.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.OracleClient

    ''' <summary>
    ''' Unlike the real OracleDataReader, this class is not sealed and has none of the Oracle-typed
    ''' getters such as GetOracleNumber or GetOracleString, so code calling those will not compile
    ''' against it.
    ''' </summary>
    Public Class OracleDataReader
        Inherits DbDataReader

        Private mdtrSqlite As SqliteDataReader

        Friend Sub New(ByVal dtr As SqliteDataReader)
            mdtrSqlite = dtr
        End Sub

        Public Overrides Function Read() As Boolean
            Return mdtrSqlite.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return mdtrSqlite.NextResult()
        End Function

        Public Overrides Sub Close()
            mdtrSqlite.Close()
        End Sub

        ''' <summary>
        ''' Item and GetValue hand on SQLite's own value types, so a number may come back as Long or
        ''' Double. The real reader gives Decimal for an Oracle NUMBER column, so a direct cast to
        ''' Decimal can fail here where it would work with Oracle.
        ''' </summary>
        Default Public Overloads Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return mdtrSqlite.Item(ordinal)
            End Get
        End Property

        Default Public Overloads Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mdtrSqlite.Item(name)
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return mdtrSqlite.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return mdtrSqlite.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return mdtrSqlite.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return mdtrSqlite.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return mdtrSqlite.RecordsAffected
            End Get
        End Property

        Public Overrides Function GetSchemaTable() As DataTable
            Return mdtrSqlite.GetSchemaTable()
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return mdtrSqlite.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return mdtrSqlite.GetOrdinal(name)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return mdtrSqlite.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return mdtrSqlite.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return mdtrSqlite.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return mdtrSqlite.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return mdtrSqlite.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return mdtrSqlite.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return mdtrSqlite.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mdtrSqlite.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return mdtrSqlite.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mdtrSqlite.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return mdtrSqlite.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return mdtrSqlite.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return mdtrSqlite.GetDouble(ordinal)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return mdtrSqlite.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return mdtrSqlite.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return mdtrSqlite.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return mdtrSqlite.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return mdtrSqlite.GetInt64(ordinal)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return mdtrSqlite.GetString(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me, False)
        End Function

    End Class

End Namespace
