' Jobs 9 to 12: selecting rows and label counts, printing, the remote data file and the layout
' editor.
Imports System.IO
Imports MT0310
Imports Xunit

''' <summary>
''' Lists products 1001 to 1004 from the product master and then drives selection, counts, F12 and
''' F9 printing, the remote data file and the F4 layout editor. Printing is checked through a text
''' file read back beside the layout. The remote data file is checked under the terminal folder.
''' Each test makes or deletes these files before opening the screen, so a result from an earlier
''' test cannot pass for the current one. 一覧を出す prepares the data, unticks purchase data and presses
''' F11 before returning the screen.
''' </summary>
Public Class 発行試験

    Private Shared ReadOnly レイアウト As String = Path.Combine(画面試験.場所, "Label", "tag.mllay")
    Private Shared ReadOnly 印刷結果 As String = レイアウト & ".out.txt"
    Private Const 端末フォルダ As String = "/tsclient/c/MATE/Label"
    Private Shared ReadOnly データファイル As String = Path.Combine(端末フォルダ, "MT0310Tag.Dat")

    ' Starts the screen and lists products 1001 to 1004 from the product master.
    Private Shared Function 一覧を出す(Optional ByVal intSYS_TYPE As Integer = 0, Optional ByVal strRows As String = 起動試験.基本データ) As 画面試験
        画面試験.準備(strRows, intSYS_TYPE)
        Dim t As New 画面試験
        t.部品(Of CheckBox)("chk仕入データ").Checked = False
        t.キー(Keys.F11)
        Return t
    End Function

    Private Shared Function 行(ByVal strFile As String) As String()
        ' A missing file reads as no lines, so an assertion can show that nothing was written.
        Return If(File.Exists(strFile), File.ReadAllLines(strFile), New String() {})
    End Function

    <Fact>
    Public Sub F5F6で選択数が変わり枚数は数字だけ編集できる()
        Using t As 画面試験 = 一覧を出す()
            ' F5 selects all four rows and F6 clears the selection, as the counter shows.
            t.キー(Keys.F5)
            Assert.Equal("4", t.部品(Of Label)("lbl選択数").Text)
            t.キー(Keys.F6)
            Assert.Equal("0", t.部品(Of Label)("lbl選択数").Text)

            t.一覧.Focus()
            t.一覧.CurrentCell = t.一覧.Rows(1).Cells("MAISUU")
            t.一覧.BeginEdit(True)
            Dim txt As TextBox = DirectCast(t.一覧.EditingControl, TextBox)
            ' In the 枚数 cell, letters are marked Handled and dropped while digits pass. Emptying
            ' the text turns it into 0.
            Dim e As New KeyPressEventArgs("a"c)
            画面試験.呼ぶ(txt, "OnKeyPress", e)
            Assert.True(e.Handled)
            e = New KeyPressEventArgs("5"c)
            画面試験.呼ぶ(txt, "OnKeyPress", e)
            Assert.False(e.Handled)
            txt.Text = ""
            Assert.Equal("0", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub F12で選んだ行をF9で先頭行だけを印刷する()
        Directory.CreateDirectory(Path.GetDirectoryName(レイアウト))
        File.WriteAllText(レイアウト, "")
        File.Delete(印刷結果)
        Using t As 画面試験 = 一覧を出す()
            Assert.Equal("SATO_TEST", t.部品(Of ComboBox)("cboPrinter").SelectedItem)
            ' Rows 0, 2 and 3 are 1001, 1003 and 1004. Each prints with count 1, and only the
            ' first two tab fields are compared.
            For Each i As Integer In {0, 2, 3}
                t.一覧.Rows(i).Selected = True
            Next
            t.回答.Enqueue(DialogResult.Yes)
            t.キー(Keys.F12)
            Assert.Equal({"選択されたタグを発行します。よろしいですか？　"}, t.メッセージ)
            Assert.Equal({"1" & vbTab & "1001", "1" & vbTab & "1003", "1" & vbTab & "1004"},
                         行(印刷結果).Select(Function(s) String.Join(vbTab, s.Split(vbTab(0)).Take(2))))

            File.Delete(印刷結果)
            ' F9 prints only the first row with its edited count of 7 and asks nothing, so the
            ' message list still holds one entry.
            t.一覧.Rows(0).Cells("MAISUU").Value = 7
            t.キー(Keys.F9)
            Assert.Single(t.メッセージ)
            Assert.Equal({"7" & vbTab & "1001"}, 行(印刷結果).Select(Function(s) String.Join(vbTab, s.Split(vbTab(0)).Take(2))))
        End Using
    End Sub

    <Fact>
    Public Sub 印刷前の確認と印刷できない時の知らせ()
        Directory.CreateDirectory(Path.GetDirectoryName(レイアウト))
        File.WriteAllText(レイアウト, "")
        File.Delete(印刷結果)
        Using t As 画面試験 = 一覧を出す()
            t.キー(Keys.F6)
            ' With nothing selected, F12 refuses. After a row is selected, No cancels. With the
            ' layout deleted, F9 reports the open error and prints nothing.
            t.キー(Keys.F12)
            t.一覧.Rows(1).Selected = True
            t.回答.Enqueue(DialogResult.No)
            t.キー(Keys.F12)
            File.Delete(レイアウト)
            t.キー(Keys.F9)
            Assert.Equal({"印刷する行が選択されていません。 処理を中止します。", "選択されたタグを発行します。よろしいですか？　", "プリンター オープンエラー。1"}, t.メッセージ)
            Assert.Empty(行(印刷結果))
        End Using
    End Sub

    <Fact>
    Public Sub 遠隔ではデータファイルに部門GRUP付きで追記する()
        Directory.CreateDirectory(端末フォルダ)
        File.Delete(データファイル)
        ' SYS_TYPE 1, with this setting row at 2, turns F12 into データ作成 and hides F9.
        Using t As 画面試験 = 一覧を出す(1, 起動試験.基本データ.Replace("(1,999,324,'',0)", "(1,999,324,'',2)"))
            Assert.Equal("データ作成", t.部品(Of Button)("btn12").Text)
            Assert.False(t.部品(Of Button)("btn09").Visible)
            t.一覧.Rows(0).Selected = True
            t.一覧.Rows(3).Selected = True
            t.回答.Enqueue(DialogResult.Yes)
            t.キー(Keys.F12)
            Assert.Equal({"選択されたデータファイルを作成します。よろしいですか？　"}, t.メッセージ)
        End Using
        ' One line is appended per selected row. 1001 ends with 3, the GRUP of its department 10,
        ' while 1004, which has no department, ends with a blank.
        Dim lines As String() = 行(データファイル)
        Assert.Equal(2, lines.Length)
        Assert.StartsWith("1" & vbTab & "1001" & vbTab & "シャツ" & vbTab, lines(0))
        Assert.EndsWith(vbTab & "3" & vbTab, lines(0))
        Assert.StartsWith("1" & vbTab & "1004" & vbTab, lines(1))
        Assert.EndsWith(vbTab & " " & vbTab, lines(1))
        File.Delete(データファイル)
    End Sub

    <Fact>
    Public Sub 遠隔で端末のフォルダが無いと作らない()
        ' Without the terminal folder, both messages name the missing folder and no data file is
        ' made.
        If Directory.Exists("/tsclient") Then Directory.Delete("/tsclient", True)
        Using t As 画面試験 = 一覧を出す(1)
            t.一覧.Rows(0).Selected = True
            t.キー(Keys.F12)
            Assert.Equal(2, t.メッセージ.Count)
            Assert.All(t.メッセージ, Sub(s) Assert.StartsWith("ご使用のＰＣに、必要なフォルダー(C:\MATE\LABEL)が", s))
            Assert.EndsWith("処理を中止します。", t.メッセージ(1))
        End Using
        Assert.False(File.Exists(データファイル))
    End Sub

    <Fact>
    Public Sub F4でレイアウト編集を起動し終わるまで待つ()
        Dim strLKanri As String = Path.Combine(画面試験.場所, "Label", "LKanri.exe")
        ' Without LKanri.exe, F4 only reports that it is missing.
        File.Delete(strLKanri)
        画面試験.準備(起動試験.基本データ)
        Using t As New 画面試験
            t.キー(Keys.F4)
            Assert.Equal({"アプリケーション LKanri.exe がありません"}, t.メッセージ)

            File.Copy(Path.Combine(画面試験.場所, "..", "..", "bin", "Label", "LKanri.exe"), strLKanri)
            Dim blnRan As Boolean = False
            ' After two seconds the thread finds the started editor through /proc cmdline and
            ' kills it. F4 returning no sooner than that shows the screen waits for the editor to
            ' exit.
            Dim thdEnd As New Threading.Thread(
                Sub()
                    Threading.Thread.Sleep(2000)
                    For Each p As Process In Process.GetProcesses
                        Try
                            If File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("LKanri.exe") Then
                                blnRan = True
                                p.Kill()
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                End Sub)
            Dim dtmStart As DateTime = Now
            thdEnd.Start()
            t.キー(Keys.F4)
            Assert.True(blnRan)
            Assert.True((Now - dtmStart).TotalSeconds >= 2)
            thdEnd.Join()
        End Using
    End Sub
End Class
