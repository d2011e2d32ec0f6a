' Jobs 7 and 8: the search (F11) over the ranges in use, with or without the purchase data.
Imports Mono.Data.Sqlite
Imports MT0310
Imports Xunit

''' <summary>
''' Runs the F11 search with and without chk仕入データ and compares the listed products and their counts.
''' Each test starts from 基本データ, sometimes with one setting row or extra rows changed. 仕入データを外す must
''' run before F11, because the checkbox decides the source. 商品 flattens the grid so that order and
''' counts are checked in one array.
''' </summary>
Public Class 抽出試験

    Private Shared Function 商品(ByVal t As 画面試験) As String()
        ' Each row becomes "CD:MAISUU", for example "1001:3".
        Return t.一覧.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CD").Value.ToString & ":" & r.Cells("MAISUU").Value.ToString).ToArray
    End Function

    Private Shared Sub 仕入データを外す(ByVal t As 画面試験)
        t.部品(Of CheckBox)("chk仕入データ").Checked = False
    End Sub

    <Fact>
    Public Sub F11で仕入データの商品が個数付きで一覧になる()
        画面試験.準備(起動試験.基本データ)
        Using t As New 画面試験
            t.キー(Keys.F11)
            ' Purchase data is on by default. 1002's KOSU of 0 lists as 1, and 1003 is absent
            ' while its SITZM store 1 differs from its product store 3.
            Assert.Equal({"1001:3", "1002:1"}, 商品(t))
            Assert.Equal("2", t.部品(Of Label)("lbl抽出件数").Text)
            Assert.Equal("tabPageDgv", t.部品(Of TabControl)("tab選択").SelectedTab.Name)

            ' ExecuteSQL leaves no cursor open: another connection can still write.
            Assert.Equal(5, t.画面.ExecuteSQL("select COUNT(CD) from SYOHN"))
            ' The short timeout makes any lock still held by the screen's read fail the UPDATE
            ' quickly instead of waiting.
            Using cnn As New SqliteConnection("Data Source=" & IO.Path.Combine(画面試験.場所, "test.db")), cmd As New SqliteCommand("UPDATE TANTO SET NM = NM", cnn)
                cnn.Open()
                cmd.CommandTimeout = 1
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub 仕入データを外すと商品マスタから枚数で一覧になる()
        画面試験.準備(起動試験.基本データ)
        Using t As New 画面試験
            仕入データを外す(t)
            Assert.False(t.部品(Of TextBox)("txt仕入日F").Visible)
            t.部品(Of TextBox)("txt枚数").Text = "2"
            t.キー(Keys.F11)
            ' Every live product gets the 枚数 value 2 as its count. 1005 is absent because its
            ' DELDATE is set.
            Assert.Equal({"1001:2", "1002:2", "1003:2", "1004:2"}, 商品(t))
            Dim row As DataGridViewRow = t.一覧.Rows(3)
            ' 1004 has no store or department row, so both names show as a single blank.
            Assert.Equal(" ", row.Cells("TENPO_NM").Value)
            Assert.Equal(" ", row.Cells("BUMON_NM").Value)
            Assert.Equal("本店", t.一覧.Rows(0).Cells("TENPO_NM").Value)
        End Using
    End Sub

    <Fact>
    Public Sub 範囲は等しければ一致それ以外は間で品番は文字で比べる()
        画面試験.準備(起動試験.基本データ)
        Using t As New 画面試験
            仕入データを外す(t)
            Dim 検索 = Function(strFrom As String, strTo As String, strName As String) As String()
                         ' F3 clears the previous range first, so only one range applies.
                         t.キー(Keys.F3)
                         t.部品(Of TextBox)(strName & "F").Text = strFrom
                         t.部品(Of TextBox)(strName & "T").Text = strTo
                         t.キー(Keys.F11)
                         ' Going back to tab 0 lets the next F3 and box entries reach the
                         ' conditions.
                         t.部品(Of TabControl)("tab選択").SelectedIndex = 0
                         Return 商品(t).Select(Function(s) s.Split(":"c)(0)).ToArray
                     End Function
            Assert.Equal({"1002"}, 検索("2", "2", "txt店舗"))
            Assert.Equal({"1002", "1003"}, 検索("2", "3", "txt店舗"))
            ' 品番 is compared as text, and the quote in B'2 is part of the value.
            Assert.Equal({"1002"}, 検索("B'2", "B'2", "txt品番"))
            Assert.Equal({"1002", "1003"}, 検索("2024/01/10", "2024/01/15", "txt登録日付"))
            ' Maker 999 has no MAKER row, yet 1004 still matches the range.
            Assert.Equal({"1004"}, 検索("999", "999", "txtメーカ"))
        End Using
    End Sub

    <Fact>
    Public Sub 仕入データは仕入日で絞り店舗ロックで店を見ない()
        画面試験.準備(起動試験.基本データ.Replace("(1,999,40,'',0)", "(1,999,40,'',1)"))
        Using t As New 画面試験
            t.キー(Keys.F11)
            Assert.Equal({"1001:3", "1002:1", "1003:4"}, 商品(t))
            ' F2 returns to the condition tab before F3 clears it.
            t.キー(Keys.F2)
            t.キー(Keys.F3)
            t.部品(Of TextBox)("txt仕入日F").Text = "2024/01/10"
            t.部品(Of TextBox)("txt仕入日T").Text = "2024/01/10"
            t.キー(Keys.F11)
            ' Only the SITZM rows with S_DATE 20240110 remain.
            Assert.Equal({"1002:1", "1003:4"}, 商品(t))
        End Using
    End Sub

    <Fact>
    Public Sub 五百件を超えると続けるか聞く()
        画面試験.準備(起動試験.基本データ & "INSERT INTO SYOHN (KAISYA,CD,NM,TENPO,BUMON,CLASS,DELDATE) VALUES " &
                     String.Join(",", Enumerable.Range(5001, 500).Select(Function(i) "(1," & i & ",'大量',1,10,1,0)")) & ";")
        Using t As New 画面試験
            仕入データを外す(t)
            ' No stops the fill and leaves the grid empty. Yes on the next F11 loads all 504 rows.
            t.回答.Enqueue(DialogResult.No)
            t.キー(Keys.F11)
            Assert.StartsWith("該当のデータ数は 504件です。", t.メッセージ(0))
            Assert.Equal(0, t.一覧.RowCount)
            t.回答.Enqueue(DialogResult.Yes)
            t.キー(Keys.F11)
            Assert.Equal(504, t.一覧.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub 該当なしと抽出失敗を知らせる()
        画面試験.準備(起動試験.基本データ & "DROP TABLE SITZM;")
        Using t As New 画面試験
            t.キー(Keys.F11)
            Assert.Equal({"データの抽出に失敗しました。"}, t.メッセージ)
            Assert.Contains("MT0310" & vbTab & "ERR", 画面試験.ログ)
            仕入データを外す(t)
            ' Store 4 does not exist, so the master search finds nothing.
            t.部品(Of TextBox)("txt店舗F").Text = "4"
            t.部品(Of TextBox)("txt店舗T").Text = "4"
            t.キー(Keys.F11)
            Assert.Equal("該当のデータはありません。", t.メッセージ(1))
            Assert.Equal(0, t.一覧.RowCount)
        End Using
    End Sub
End Class
