' Builds SQL text for a product search form and runs Oracle queries over the shared connection
' gobjCommDB.mcnnMate. Fnc商品_Where walks the item table gudt項目Data and turns each flagged item's
' From/To text boxes into AND conditions on alias A. MakeSQL_SITZM builds a WITH clause over
' SITZM, but only while the purchase-date box is visible. GetToDataTable loads all rows of a query
' into a table and ExecuteSQL reads one value; both log the SQL and return -1 on failure. Both
' builders emit fragments starting with AND or WITH, so the caller has to place them inside a
' complete statement.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Data.OracleClient

Partial Public Class frmMT0310
  Inherits System.Windows.Forms.Form

  '商品の検索SQLを作成
  Private Function Fnc商品_Where() As String

    Dim i As Integer
    Dim strWhere As String = ""  'WHERE文用

    ' Items are visited in index order, and only those whose mintFlag is 1 add a condition, so the
    ' order of AND clauses follows the item numbering.
    For i = 1 To C_MAX_項目

      With gudt項目Data(i)

        If .mintFlag = 1 Then

          Select Case i

            Case C_店舗
              ' The empty branch skips the filter when the range is the field's full span. For
              ' example, store 0 to 99999 adds nothing, 5 to 5 adds "A.TENPO = 5", and 5 to 20
              ' adds "BETWEEN 5 AND 20". When mintToTxtFlag is 0, only the From box is used, as an
              ' equality.
              If (CInt(txt店舗F.Text) = 0 And CInt(txt店舗T.Text) = 99999) Then
              ElseIf CInt(txt店舗F.Text) = CInt(txt店舗T.Text) Or .mintToTxtFlag = 0 Then
                ' CInt makes the value a number before concatenation, so it goes into the SQL
                ' unquoted. Text that cannot be converted raises an exception out of this
                ' function.
                strWhere = strWhere & " AND  A.TENPO = " & CInt(txt店舗F.Text)
              Else
                strWhere = strWhere & " AND  A.TENPO BETWEEN " & CInt(txt店舗F.Text) & " AND " & CInt(txt店舗T.Text)
              End If

            Case C_部門
              If (CInt(txt部門F.Text) = 0 And CInt(txt部門T.Text) = 9999) Then
              ElseIf CInt(txt部門F.Text) = CInt(txt部門T.Text) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.BUMON = " & CInt(txt部門F.Text)
              Else
                strWhere = strWhere & " AND  A.BUMON BETWEEN " & CInt(txt部門F.Text) & " AND " & CInt(txt部門T.Text)
              End If

            Case C_仕入
              If (CInt(txt仕入F.Text) = 0 And CInt(txt仕入T.Text) = 999999) Then
              ElseIf CInt(txt仕入F.Text) = CInt(txt仕入T.Text) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.SIIRE = " & CInt(txt仕入F.Text)
              Else
                strWhere = strWhere & " AND  A.SIIRE BETWEEN " & CInt(txt仕入F.Text) & " AND " & CInt(txt仕入T.Text)
              End If

            Case C_メーカー
              If (CInt(txtメーカF.Text) = 0 And CInt(txtメーカT.Text) = 999999999) Then
              ElseIf CInt(txtメーカF.Text) = CInt(txtメーカT.Text) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.MAKER = " & CInt(txtメーカF.Text)
              Else
                strWhere = strWhere & " AND  A.MAKER BETWEEN " & CInt(txtメーカF.Text) & " AND " & CInt(txtメーカT.Text)
              End If

            ' Unlike the other numeric items, class has no full-range skip, so a flagged class
            ' item always adds a condition.
            Case C_クラス
              If CInt(txtクラスF.Text) = CInt(txtクラスT.Text) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.CLASS = " & CInt(txtクラスF.Text)
              Else
                strWhere = strWhere & " AND  A.CLASS BETWEEN " & CInt(txtクラスF.Text) & " AND " & CInt(txtクラスT.Text)
              End If

            Case C_レポート
              If (CInt(txtレポートF.Text) = 0 And CInt(txtレポートT.Text) = 9999) Then
              ElseIf CInt(txtレポートF.Text) = CInt(txtレポートT.Text) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.REPOT = " & CInt(txtレポートF.Text)
              Else
                strWhere = strWhere & " AND  A.REPOT BETWEEN " & CInt(txtレポートF.Text) & " AND " & CInt(txtレポートT.Text)
              End If

            Case C_商品
              ' CLng is needed because the 13-digit upper bound 9999999999999 exceeds the Integer
              ' range.
              If (CLng(txt商品F.Text) = 0 And CLng(txt商品T.Text) = 9999999999999) Then
              ElseIf CLng(txt商品F.Text) = CLng(txt商品T.Text) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.CD    = " & CLng(txt商品F.Text)
              Else
                strWhere = strWhere & " AND  A.CD    BETWEEN " & CLng(txt商品F.Text) & " AND " & CLng(txt商品T.Text)
              End If

            Case C_担当者
              If (CLng(txt担当者F.Text) = 0 And CLng(txt担当者T.Text) = 99999) Then
              ElseIf CLng(txt担当者F.Text) = CLng(txt担当者T.Text) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.TANTO = " & CLng(txt担当者F.Text)
              Else
                strWhere = strWhere & " AND  A.TANTO BETWEEN " & CLng(txt担当者F.Text) & " AND " & CLng(txt担当者T.Text)
              End If

            Case C_棚番号
              If (CInt(txt棚番号F.Text) = 0 And CInt(txt棚番号T.Text) = 99999999) Then
              ElseIf CInt(txt棚番号F.Text) = CInt(txt棚番号T.Text) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.TANABAN = " & CInt(txt棚番号F.Text)
              Else
                strWhere = strWhere & " AND  A.TANABAN BETWEEN " & CInt(txt棚番号F.Text) & " AND " & CInt(txt棚番号T.Text)
              End If

            Case C_登録日付
              ' Dates are compared as integers after the slashes are removed. The all-nines bound
              ' 99999999 marks an eight-digit value, and 0 to 99999999 again means no filter.
              If (CInt(Replace(txt登録日付F.Text, "/", "")) = 0 And CInt(Replace(txt登録日付T.Text, "/", "")) = 99999999) Then
              ElseIf CInt(Replace(txt登録日付F.Text, "/", "")) = CInt(Replace(txt登録日付T.Text, "/", "")) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.SETDATE = " & CInt(Replace(txt登録日付F.Text, "/", ""))
              Else
                strWhere = strWhere & " AND  A.SETDATE BETWEEN " & CInt(Replace(txt登録日付F.Text, "/", "")) & " AND " & CInt(Replace(txt登録日付T.Text, "/", ""))
              End If

            Case C_最終売上
              If (CInt(Replace(txt最終売上F.Text, "/", "")) = 0 And CInt(Replace(txt最終売上T.Text, "/", "")) = 99999999) Then
              ElseIf CInt(Replace(txt最終売上F.Text, "/", "")) = CInt(Replace(txt最終売上T.Text, "/", "")) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.HENDATE = " & CInt(Replace(txt最終売上F.Text, "/", ""))
              Else
                strWhere = strWhere & " AND  A.HENDATE BETWEEN " & CInt(Replace(txt最終売上F.Text, "/", "")) & " AND " & CInt(Replace(txt最終売上T.Text, "/", ""))
              End If

            Case C_品番
              ' A blank From value is replaced by a single space and written back into the text
              ' box. This matches NVL(A.HINBAN,' '), so rows with a null product number match a
              ' blank search.
              If Trim(txt品番F.Text) = "" Then
                txt品番F.Text = " "
              End If
              ' Product numbers are compared as strings, with no full-range skip. Equal From and
              ' To, or mintToTxtFlag 0, gives an equality test.
              If txt品番F.Text = txt品番T.Text Or .mintToTxtFlag = 0 Then
                ' Single quotes are doubled so the entered text stays inside the SQL string
                ' literal.
                strWhere = strWhere & " AND  NVL(A.HINBAN,' ') = '" & Replace(txt品番F.Text, "'", "''") & "'"
              Else
                strWhere = strWhere & " AND  NVL(A.HINBAN,' ') BETWEEN '" & Replace(txt品番F.Text, "'", "''") & "' AND '" & Replace(txt品番T.Text, "'", "''") & "'"
              End If

            Case C_カラー
              If (CInt(txtカラーF.Text) = 0 And CInt(txtカラーT.Text) = 9999) Then
              ElseIf CInt(txtカラーF.Text) = CInt(txtカラーT.Text) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.COLONO = " & CInt(txtカラーF.Text)
              Else
                strWhere = strWhere & " AND  A.COLONO BETWEEN " & CInt(txtカラーF.Text) & " AND " & CInt(txtカラーT.Text)
              End If

            Case C_サイズ
              If (CInt(txtサイズF.Text) = 0 And CInt(txtサイズT.Text) = 9999) Then
              ElseIf CInt(txtサイズF.Text) = CInt(txtサイズT.Text) Or .mintToTxtFlag = 0 Then
                strWhere = strWhere & " AND  A.SIZENO = " & CInt(txtサイズF.Text)
              Else
                strWhere = strWhere & " AND  A.SIZENO BETWEEN " & CInt(txtサイズF.Text) & " AND " & CInt(txtサイズT.Text)
              End If
          End Select

        End If

      End With

    Next

    ' Returns an empty string when no item is flagged or every flagged range is full.
    Return strWhere

  End Function

  '仕入日SQL作成
  Private Function MakeSQL_SITZM() As String

    Dim strWhere As String = ""  'WHERE文用

    ' When the purchase-date box is hidden, no WITH clause is produced at all.
    If Not txt仕入日F.Visible = True Then
      Return strWhere
    End If

    strWhere = strWhere & " with JAN_SITZM as"
    strWhere = strWhere & "  ( "
    ' Nulls in JAN, KOSU and TENPO become 0, so later joins or sums on the CTE see numbers.
    strWhere = strWhere & " select nvl(JAN, 0) as JAN, nvl(KOSU, 0) as KOSU, nvl(TENPO, 0) as TENPO from SITZM"

    '会社
    strWhere = strWhere & " where KAISYA= " & gintIni会社

    '削除日
    strWhere = strWhere & "   and DELDATE =  0 "

    '仕入区分=1
    strWhere = strWhere & "   and KUBN = 1 "


    ' The store condition here is added whatever the store item's mintFlag is; only mintToTxtFlag
    ' is read. The column has no alias because it filters SITZM directly.
    With gudt項目Data(C_店舗)

      If (CInt(txt店舗F.Text) = 0 And CInt(txt店舗T.Text) = 99999) Then
      ElseIf CInt(txt店舗F.Text) = CInt(txt店舗T.Text) Or .mintToTxtFlag = 0 Then
        strWhere = strWhere & " AND  TENPO = " & CInt(txt店舗F.Text)
      Else
        strWhere = strWhere & " AND  TENPO BETWEEN " & CInt(txt店舗F.Text) & " AND " & CInt(txt店舗T.Text)
      End If

    End With

    ' The purchase date follows the same full-range, equality and BETWEEN rules on S_DATE, with
    ' slashes removed before conversion.
    With gudt項目Data(C_仕入日)

      If (CInt(Replace(txt仕入日F.Text, "/", "")) = 0 And CInt(Replace(txt仕入日T.Text, "/", "")) = 99999999) Then
      ElseIf CInt(Replace(txt仕入日F.Text, "/", "")) = CInt(Replace(txt仕入日T.Text, "/", "")) Or .mintToTxtFlag = 0 Then
        strWhere = strWhere & " and  S_DATE = " & CInt(Replace(txt仕入日F.Text, "/", ""))
      Else
        strWhere = strWhere & " and  S_DATE between " & CInt(Replace(txt仕入日F.Text, "/", "")) & " and " & CInt(Replace(txt仕入日T.Text, "/", ""))
      End If

    End With

    ' This closes the JAN_SITZM definition. The text that follows it has to be a query that uses
    ' the CTE.
    strWhere = strWhere & "  ) "


    Return strWhere

  End Function


  '全てのレコードを取得する
  Public Function GetToDataTable(ByRef dtbTable As System.Data.DataTable, ByVal strSQL As String) As Integer

    Dim cmdOracle As OracleCommand
    Dim drdOracle As OracleDataReader

    GetToDataTable = 0
    cmdOracle = New OracleCommand

    ' Because dtbTable is ByRef, a table created here is handed back to the caller.
    If dtbTable Is Nothing Then
      dtbTable = New DataTable
    End If

    Try
      With cmdOracle
        .CommandText = strSQL
        .Connection = gobjCommDB.mcnnMate
      End With

      drdOracle = cmdOracle.ExecuteReader

      ' Clearing first makes the result replace any earlier rows instead of adding to them.
      ' LoadOption.OverwriteChanges sets both current and original values from the reader.
      dtbTable.Clear()
      dtbTable.Load(drdOracle, LoadOption.OverwriteChanges)

      ' A success returns the row count, so 0 means the query ran but found nothing.
      GetToDataTable = dtbTable.Rows.Count

    Catch oExcept As Exception

      'ログ出力
      gobjCommDB.psbログ出力ERR(gstrPGMID, strSQL, Nothing)
      ' The exception is not rethrown; -1 is the only failure signal, after the SQL is logged.
      GetToDataTable = -1

    Finally
      ' The reader stays Nothing if ExecuteReader failed, so it is closed only when it was opened.
      ' The command itself is not disposed here.
      If drdOracle Is Nothing = False Then drdOracle.Close()
    End Try

  End Function

  ''' <summary>
  ''' Returns the first column of the first row converted to Integer, 0 when there are no rows, and
  ''' -1 after logging when the query or conversion fails.
  ''' </summary>
  Public Function ExecuteSQL(ByVal strSQL As String) As Integer

    Dim cmdOracle As OracleCommand
    Dim drdOracle As OracleDataReader

    ExecuteSQL = 0
    cmdOracle = New OracleCommand

    Try
      With cmdOracle
        .CommandText = strSQL
        .Connection = gobjCommDB.mcnnMate
      End With

      drdOracle = cmdOracle.ExecuteReader

      If drdOracle.Read Then
        ' Under Option Strict Off, Item(0) is converted implicitly. A non-numeric or out-of-range
        ' value throws and falls into the -1 path.
        ExecuteSQL = drdOracle.Item(0)
      End If

    Catch oExcept As Exception

      'ログ出力
      gobjCommDB.psbログ出力ERR(gstrPGMID, strSQL, Nothing)
      ExecuteSQL = -1

    Finally
      If drdOracle Is Nothing = False Then drdOracle.Close()
    End Try

  End Function

  ''' <summary>
  ''' Holds one string per search item plus a name and a title. The items are in the same order as
  ''' the selection fields used by the two SQL builders above.
  ''' </summary>
  Public Structure XmlData
    Public Xml名称 As String
    Public Xmlタイトル As String
    Public Xml店舗 As String
    Public Xml部門 As String
    Public Xml仕入 As String
    Public Xmlメーカー As String
    Public Xmlクラス As String
    Public Xmlレポート As String
    Public Xml商品 As String
    Public Xml担当者 As String
    Public Xml棚番号 As String
    Public Xml登録日付 As String
    Public Xml最終売上 As String
    Public Xml品番 As String
    Public Xmlカラー As String
    Public Xmlサイズ As String
    Public Xml仕入日 As String
  End Structure

End Class
