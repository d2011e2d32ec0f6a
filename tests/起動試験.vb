' Jobs 1, 2 and 14: the start, standalone and from a menu, moving about and closing.
Imports System.IO
Imports System.Data.OracleClient
Imports MT0310
Imports Xunit

''' <summary>
''' Covers starting standalone or from a menu, a failed connection, a missing screen definition,
''' moving between tabs and boxes, and closing with F1. 基本データ supplies the masters and products for
''' every test file, and some tests Replace one setting row before preparing. The missing-definition
''' case runs the program as its own process and answers its message box through xdotool. The F1
''' test disposes the screen by hand, because the screen may already be gone.
''' </summary>
Public Class 起動試験

    ' Masters and products shared by the tests. Product 1004 has no store, department, supplier,
    ' maker or SYOHN_H row; 1005 is deleted.
    Public Const 基本データ As String =
        "INSERT INTO TENPO VALUES (1,1,'本店'),(1,2,'駅前店'),(1,3,'北店');" &
        "INSERT INTO BUMON VALUES (1,10,'婦人服',3),(1,20,'紳士服',NULL);" &
        "INSERT INTO SIIRE VALUES (1,100,'山田商事');" &
        "INSERT INTO MAKER VALUES (1,500,'東洋');" &
        "INSERT INTO CLASS VALUES (1,1,'定番');" &
        "INSERT INTO TANTO VALUES (1,5,'佐藤');" &
        "INSERT INTO SNAME (KAISYA,MAIN,SUB,NM,VALUE1) VALUES (1,8,1,'赤',0),(1,6,2,'M',0),(1,999,40,'',0),(1,999,324,'',0);" &
        "INSERT INTO SYOHN (KAISYA,CD,NM,TENPO,BUMON,SIIRE,MAKER,CLASS,HINBAN,DELDATE,SETDATE,HENDATE,COLONO,SIZENO,TANTO,TANABAN,REPOT,UKINS,TEIKA) VALUES " &
        "(1,1001,'シャツ',1,10,100,500,1,'A-1',0,20240105,20240201,1,2,5,11,1,1980,2000)," &
        "(1,1002,'ズボン',2,20,100,500,1,'B''2',0,20240110,20240202,1,2,5,12,1,2980,3000)," &
        "(1,1003,'コート',3,10,100,500,1,'C-3',0,20240115,20240203,1,2,5,13,1,9800,9800)," &
        "(1,1004,'帽子',9,99,999,999,1,'D-4',0,20240120,20240204,1,2,5,14,1,980,1000)," &
        "(1,1005,'削除品',1,10,100,500,1,'E-5',20240101,20240120,20240204,1,2,5,15,1,980,1000);" &
        "INSERT INTO SITZM (KAISYA,JAN,KOSU,TENPO,DELDATE,KUBN,S_DATE) VALUES (1,1001,3,1,0,1,20240105),(1,1002,0,2,0,1,20240110),(1,1003,4,1,0,1,20240110);" &
        "INSERT INTO SYOHN_H (KAISYA,TENPO,CD,HATEN,HALOT) VALUES (1,1,1001,1,2);"

    <Fact>
    Public Sub 単独起動で条件行と店舗一覧が出る()
        画面試験.準備(基本データ.Replace("(1,999,40,'',0),(1,999,324,'',0)", "(1,999,40,'',1),(1,999,324,'',2)"))
        Using t As New 画面試験
            Assert.Equal("MT0310 タグ発行", t.画面.Text)
            Assert.Equal("店舗：", t.部品(Of Label)("lbl店舗").Text)
            Assert.True(t.部品(Of TextBox)("txt仕入日T").Visible)
            Assert.Equal("99999", t.部品(Of TextBox)("txt店舗T").Text)
            Assert.Equal("0000/00/00", t.部品(Of TextBox)("txt登録日付F").Text)
            ' The store list follows the TENPO rows in their inserted order.
            Assert.Equal({"本店", "駅前店", "北店"}, t.部品(Of ComboBox)("cbo店舗F").Items.Cast(Of DataRowView).Select(Function(r) r("NM").ToString))
            Assert.Same(t.部品(Of Control)("txt店舗F"), t.画面.ActiveControl)
            Assert.True(Directory.Exists(Path.Combine(画面試験.場所, "Label")))
            Assert.Contains("MT0310" & vbTab & "起動", 画面試験.ログ)
            Assert.Equal(1, t.画面.gintSyohnTenpoLock)
            Assert.Equal(2, t.画面.gintAddItem)
            Assert.Empty(t.メッセージ)
        End Using
    End Sub

    <Fact>
    Public Sub データベースが開かないと知らせて閉じる()
        画面試験.準備(基本データ, strDB:="無い\test.db")
        Using t As New 画面試験
            Assert.Equal({"データベースに接続できませんでした。強制終了いたします。"}, t.メッセージ)
            Assert.False(t.画面.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub 画面定義が無いと知らせてプログラムを終える()
        画面試験.準備(基本データ)
        Dim strINI As String = Path.Combine(画面試験.場所, "INI", "MT0310_タグ発行.xml")
        ' The definition file is moved aside, and Finally restores it so later tests still find
        ' it.
        File.Move(strINI, strINI & ".bak")
        Try
            ' The program ends with End, so it runs as its own process. Its message box is the
            ' window titled 確認, closed here with Enter.
            Using prc As Process = Process.Start(New ProcessStartInfo("mono", "MT0310.exe") With {.WorkingDirectory = 画面試験.場所, .UseShellExecute = False, .RedirectStandardError = True})
                Dim blnClosed As Boolean = False
                For i As Integer = 1 To 100
                    ' This polls up to 100 times, 200 ms apart, for a window titled 確認 and presses
                    ' Return in it. Exit code 0 means such a window was found.
                    Using x As Process = Process.Start("bash", "-c ""for w in $(xdotool search --name .); do [ \""$(xdotool getwindowname $w)\"" = 確認 ] && xdotool windowfocus $w key Return && exit 0; done; exit 1""")
                        x.WaitForExit()
                        blnClosed = (x.ExitCode = 0)
                    End Using
                    If blnClosed Then Exit For
                    Threading.Thread.Sleep(200)
                Next
                Assert.True(blnClosed)
                Assert.True(prc.WaitForExit(20000))
            End Using
        Finally
            File.Move(strINI & ".bak", strINI)
        End Try
    End Sub

    <Fact>
    Public Sub メニューから起動すると接続を開いたまま閉じる()
        画面試験.準備(基本データ)
        ' A menu-style caller opens the shared connection with pfc共通開始 and then hands it to the
        ' form.
        Dim objCommDB As New clsCommDB.mclsCommDB With {.mstrPATH = 画面試験.場所, .mstrPGMID = "MENU"}
        Assert.True(objCommDB.pfc共通開始(Nothing))
        Using t As New 画面試験(New frmMT0310(objCommDB, ""))
            Assert.Equal(3, t.部品(Of ComboBox)("cbo店舗F").Items.Count)
            t.押す("btn01")
        End Using
        ' Closing through btn01 leaves open the connection that the form was given.
        Assert.Equal(ConnectionState.Open, objCommDB.mcnnMate.State)
        Assert.Contains("MT0310" & vbTab & "起動", 画面試験.ログ)
    End Sub

    <Fact>
    Public Sub F2でタブとファンクションキーが切り替わりF1で終わる()
        画面試験.準備(基本データ)
        ' The screen is not wrapped in Using, because F1 may already dispose it. Dispose is called
        ' by hand at the end.
        Dim t As New 画面試験
        Dim tab As TabControl = t.部品(Of TabControl)("tab選択")
        ' Each F2 switches tabs and swaps the visible function buttons.
        t.キー(Keys.F2)
        Assert.Equal("tabPageDgv", tab.SelectedTab.Name)
        Assert.True(t.部品(Of Button)("btn05").Visible)
        Assert.False(t.部品(Of Button)("btn11").Visible)
        t.キー(Keys.F2)
        Assert.Equal("tabPage抽出", tab.SelectedTab.Name)
        Assert.True(t.部品(Of Button)("btn11").Visible)
        Assert.False(t.部品(Of Button)("btn05").Visible)

        t.画面.ActiveControl = t.部品(Of Control)("txt店舗F")
        ' Down moves to the next box, and from txt仕入日T it wraps to txt店舗F.
        t.キー(Keys.Down)
        Assert.Equal("txt店舗T", t.画面.ActiveControl.Name)
        t.画面.ActiveControl = t.部品(Of Control)("txt仕入日T")
        t.キー(Keys.Down)
        Assert.Equal("txt店舗F", t.画面.ActiveControl.Name)

        ' F1 writes glngIni担当者 into clsCommDB.xml, closes the connection and logs 終了.
        t.画面.glngIni担当者 = 8
        t.キー(Keys.F1)
        Assert.True(t.画面.IsDisposed OrElse Not t.画面.Visible)
        Assert.Equal(ConnectionState.Closed, t.画面.gobjCommDB.mcnnMate.State)
        Assert.Contains("<Xml担当者>8</Xml担当者>", File.ReadAllText(Path.Combine(画面試験.場所, "clsCommDB.xml")))
        Assert.Contains("MT0310" & vbTab & "終了", 画面試験.ログ)
        t.Dispose()
    End Sub
End Class
