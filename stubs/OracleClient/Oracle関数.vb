' Stand-in for the Oracle SQL functions NVL and DECODE, which SQLite (Mono.Data.Sqlite) lacks.
' They are registered with SQLite by OracleConnection. SQLite matches function names without
' regard to case, so both NVL and nvl reach these.
Imports Mono.Data.Sqlite

Namespace System.Data.OracleClient

    ' NVL(a, b): b when a is null, otherwise a.
    <SqliteFunction(Name:="NVL", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class NVL関数
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then
                Return args(1)
            End If
            Return args(0)
        End Function
    End Class

    ' DECODE(x, s1, r1, s2, r2, ..., [default]): the r of the first s equal to x, else the
    ' default, or null when there is none. As in Oracle, two nulls count as equal.
    <SqliteFunction(Name:="DECODE", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class DECODE関数
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim i As Integer

            For i = 1 To args.Length - 2 Step 2
                If 等しい(args(0), args(i)) Then
                    Return args(i + 1)
                End If
            Next
            If args.Length Mod 2 = 0 Then
                Return args(args.Length - 1)
            End If
            Return DBNull.Value
        End Function

        Private Shared Function 等しい(ByVal a As Object, ByVal b As Object) As Boolean
            Dim blnNullA As Boolean = (a Is Nothing OrElse TypeOf a Is DBNull)
            Dim blnNullB As Boolean = (b Is Nothing OrElse TypeOf b Is DBNull)

            If blnNullA Or blnNullB Then
                Return blnNullA And blnNullB
            End If
            If 数値か(a) And 数値か(b) Then
                Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            End If
            Return String.Equals(a.ToString, b.ToString)
        End Function

        Private Shared Function 数値か(ByVal obj As Object) As Boolean
            Return TypeOf obj Is Long Or TypeOf obj Is Integer Or TypeOf obj Is Double Or TypeOf obj Is Decimal
        End Function
    End Class

End Namespace
