' Stand-in for Oracle's (+) outer-join notation, which SQLite (Mono.Data.Sqlite) lacks.
' Before a command runs, each table of the main FROM list whose alias is written with (+) in the
' WHERE conditions becomes a LEFT JOIN of that table ON those conditions (with the (+) taken off),
' and the conditions leave WHERE. The other tables, a leading WITH clause and the other
' conditions stay as they are. Example:
'   FROM SYOHN A, TENPO B WHERE A.KAISYA = 1 AND A.TENPO = B.CD(+)
'   -> FROM SYOHN A LEFT JOIN TENPO B ON A.TENPO = B.CD WHERE A.KAISYA = 1
Imports System.Text
Imports System.Text.RegularExpressions

Namespace System.Data.OracleClient

    Friend Module Oracle外部結合

        ' "B.CD(+)": group 1 is the alias of the outer-joined table.
        Private ReadOnly mregOuter As New Regex("(\w+)\s*\.\s*\w+\s*\(\+\)")

        Friend Function LEFTJOINへ(ByVal strSQL As String) As String
            Dim strMask As String = 文字列を伏せる(strSQL)
            Dim intFrom As Integer
            Dim intWhere As Integer
            Dim intEnd As Integer
            Dim intPos As Integer
            Dim strWord As String
            Dim lstTable As List(Of String)
            Dim lstAlias As New List(Of String)
            Dim dicOn As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
            Dim lstWhere As New List(Of String)
            Dim lstInner As New List(Of String)
            Dim sbSQL As New StringBuilder
            Dim i As Integer

            If strMask.IndexOf("(+)") < 0 Then
                Return strSQL
            End If

            ' The main query's FROM and WHERE are the first ones outside all brackets, so a WITH
            ' clause (in brackets) in front is passed over.
            intFrom = 語の位置(strMask, "FROM", 0)
            If intFrom < 0 Then Return strSQL
            intWhere = 語の位置(strMask, "WHERE", intFrom)
            If intWhere < 0 Then Return strSQL
            intEnd = strSQL.Length
            For Each strWord In {"GROUP", "ORDER", "HAVING", "UNION"}
                intPos = 語の位置(strMask, strWord, intWhere)
                If intPos >= 0 And intPos < intEnd Then intEnd = intPos
            Next

            lstTable = 区切る(strSQL, strMask, intFrom + 4, intWhere, False)
            For i = 0 To lstTable.Count - 1
                lstTable(i) = lstTable(i).Trim
                lstAlias.Add(Regex.Split(lstTable(i), "\s+").Last)
            Next

            For Each strCond As String In 区切る(strSQL, strMask, intWhere + 5, intEnd, True)
                Dim strCondMask As String = 文字列を伏せる(strCond)
                Dim mc As MatchCollection = mregOuter.Matches(strCondMask)
                Dim sbCond As New StringBuilder(strCond)

                If mc.Count = 0 OrElse Not lstAlias.Contains(mc(0).Groups(1).Value, StringComparer.OrdinalIgnoreCase) Then
                    lstWhere.Add(strCond.Trim)
                Else
                    For i = mc.Count - 1 To 0 Step -1
                        sbCond.Remove(mc(i).Index + mc(i).Length - 3, 3)
                    Next
                    If Not dicOn.ContainsKey(mc(0).Groups(1).Value) Then
                        dicOn.Add(mc(0).Groups(1).Value, New List(Of String))
                    End If
                    dicOn(mc(0).Groups(1).Value).Add(sbCond.ToString.Trim)
                End If
            Next

            For i = 0 To lstTable.Count - 1
                If Not dicOn.ContainsKey(lstAlias(i)) Then lstInner.Add(lstTable(i))
            Next
            sbSQL.Append(strSQL.Substring(0, intFrom + 4))
            sbSQL.Append(" " & String.Join(", ", lstInner))
            For i = 0 To lstTable.Count - 1
                If dicOn.ContainsKey(lstAlias(i)) Then
                    sbSQL.Append(" LEFT JOIN " & lstTable(i) & " ON " & String.Join(" AND ", dicOn(lstAlias(i))))
                End If
            Next
            If lstWhere.Count > 0 Then
                sbSQL.Append(" WHERE " & String.Join(" AND ", lstWhere))
            End If
            sbSQL.Append(" " & strSQL.Substring(intEnd))
            Return sbSQL.ToString
        End Function

        ' The same text with the inside of each '...' literal blanked, so that brackets, commas
        ' and words in literals are not taken as SQL. Positions stay the same.
        Private Function 文字列を伏せる(ByVal strSQL As String) As String
            Dim chr() As Char = strSQL.ToCharArray
            Dim blnQuote As Boolean = False
            Dim i As Integer

            For i = 0 To chr.Length - 1
                If chr(i) = "'"c Then
                    blnQuote = Not blnQuote
                ElseIf blnQuote Then
                    chr(i) = " "c
                End If
            Next
            Return New String(chr)
        End Function

        Private Function 語の文字か(ByVal c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) Or c = "_"c
        End Function

        ' Position of the first whole word strWord outside brackets at or after intStart, or -1.
        Private Function 語の位置(ByVal strMask As String, ByVal strWord As String, ByVal intStart As Integer) As Integer
            Dim intDepth As Integer = 0
            Dim i As Integer

            For i = 0 To strMask.Length - strWord.Length
                Select Case strMask(i)
                    Case "("c : intDepth += 1
                    Case ")"c : intDepth -= 1
                End Select
                If i >= intStart And intDepth = 0 _
                   AndAlso String.Compare(strMask, i, strWord, 0, strWord.Length, StringComparison.OrdinalIgnoreCase) = 0 _
                   AndAlso (i = 0 OrElse Not 語の文字か(strMask(i - 1))) _
                   AndAlso (i + strWord.Length = strMask.Length OrElse Not 語の文字か(strMask(i + strWord.Length))) Then
                    Return i
                End If
            Next
            Return -1
        End Function

        ' Splits strSQL between intStart and intEnd outside brackets: at commas, or (blnAND) at
        ' the word AND, except the AND of BETWEEN x AND y.
        Private Function 区切る(ByVal strSQL As String, ByVal strMask As String, ByVal intStart As Integer, ByVal intEnd As Integer, ByVal blnAND As Boolean) As List(Of String)
            Dim lst As New List(Of String)
            Dim intDepth As Integer = 0
            Dim intPiece As Integer = intStart
            Dim blnBetween As Boolean = False
            Dim i As Integer = intStart
            Dim j As Integer
            Dim strWord As String

            Do While i < intEnd
                Select Case strMask(i)
                    Case "("c : intDepth += 1
                    Case ")"c : intDepth -= 1
                End Select
                If intDepth = 0 And Not blnAND And strMask(i) = ","c Then
                    lst.Add(strSQL.Substring(intPiece, i - intPiece))
                    intPiece = i + 1
                ElseIf blnAND AndAlso 語の文字か(strMask(i)) AndAlso (i = 0 OrElse Not 語の文字か(strMask(i - 1))) Then
                    j = i
                    Do While j < intEnd AndAlso 語の文字か(strMask(j))
                        j += 1
                    Loop
                    strWord = strMask.Substring(i, j - i).ToUpperInvariant
                    If intDepth = 0 And strWord = "BETWEEN" Then
                        blnBetween = True
                    ElseIf intDepth = 0 And strWord = "AND" Then
                        If blnBetween Then
                            blnBetween = False
                        Else
                            lst.Add(strSQL.Substring(intPiece, i - intPiece))
                            intPiece = j
                        End If
                    End If
                    i = j - 1
                End If
                i += 1
            Loop
            lst.Add(strSQL.Substring(intPiece, intEnd - intPiece))
            Return lst
        End Function

    End Module

End Namespace
