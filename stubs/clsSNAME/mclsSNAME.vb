' Stand-in for the maker's shared library clsSNAME (class mclsSNAME): reads a value from the
' "other names" master SNAME through the program's connection (OracleConnection, here over
' SQLite).
Imports System.Data.OracleClient

Namespace clsSNAME

    Public Class mclsSNAME

        Public Structure udtSNAME
            Public mintKAISYA As Integer
            Public mintMAIN As Integer
            Public mlngSUB As Long
            Public mdecVALUE1 As Decimal
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mudtSNAME(0) As udtSNAME

        Public Sub New()
        End Sub

        ' SNAME.VALUE1 of mudtSNAME(0)'s KAISYA / MAIN / SUB into its mdecVALUE1. False when there
        ' is no such row (or the read fails, which is logged).
        Public Function fncその他名_get() As Boolean
            Dim cmd As New OracleCommand
            Dim dtr As OracleDataReader
            Dim strSQL As String

            strSQL = "select VALUE1 from SNAME where KAISYA = :KAISYA and MAIN = :MAIN and SUB = :SUB"
            Try
                With cmd
                    .CommandText = strSQL
                    .Connection = mcnnMate
                    .Parameters.AddWithValue("KAISYA", mudtSNAME(0).mintKAISYA)
                    .Parameters.AddWithValue("MAIN", mudtSNAME(0).mintMAIN)
                    .Parameters.AddWithValue("SUB", mudtSNAME(0).mlngSUB)
                End With
                dtr = cmd.ExecuteReader
                Try
                    If dtr.Read = False Then
                        Return False
                    End If
                    mudtSNAME(0).mdecVALUE1 = CDec(dtr.Item(0))
                Finally
                    dtr.Close()
                End Try
            Catch ex As Exception
                mobjcommDB.psbログ出力ERR(mobjcommDB.mstrPGMID, strSQL, ex)
                Return False
            End Try
            Return True
        End Function

    End Class

End Namespace
