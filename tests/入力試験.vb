' Jobs 3 to 6 and 13: codes with names, the lists beside the boxes, the master search dialog,
' the calendar and clearing the screen.
Imports MT0310
Imports Xunit

''' <summary>
''' Exercises the code boxes, their combo lists, the master search and calendar dialogs, F3 clearing
''' and the store lock on a running screen. Each test rebuilds the database from 基本データ and opens a
''' fresh 画面試験. Typed codes go through 入力, so the screen's own Enter handling does the name lookup
''' and the From-to-To copy. Dialog tests set t.ダイアログ before the action that opens the dialog and
''' then call 待つ, because the timer only hands the dialog over while messages are pumped.
''' </summary>
Public Class 入力試験

    <Fact>
    Public Sub コードを入れると名称が出てToへ複写される()
        画面試験.準備(起動試験.基本データ)
        Using t As New 画面試験
            ' Store 3 is 北店, so Enter fills its label. Because 3 is positive, Enter also copies
            ' the code and the name to the To side.
            t.入力("txt店舗F", "3")
            Assert.Equal("北店", t.部品(Of Label)("lbl店舗F").Text)
            Assert.Equal("3", t.部品(Of TextBox)("txt店舗T").Text)
            Assert.Equal("北店", t.部品(Of Label)("lbl店舗T").Text)
            ' 77 matches no BUMON row, so the label is left empty.
            t.入力("txt部門F", "77")
            Assert.Equal("", t.部品(Of Label)("lbl部門F").Text)
        End Using
    End Sub

    <Fact>
    Public Sub 複写はFromの正の値だけ()
        画面試験.準備(起動試験.基本データ)
        Using t As New 画面試験
            ' Typing into To looks up only its own name, and From keeps its start value 0.
            t.入力("txt店舗T", "2")
            Assert.Equal("0", t.部品(Of TextBox)("txt店舗F").Text)
            Assert.Equal("駅前店", t.部品(Of Label)("lbl店舗T").Text)
            ' 0 is not positive, so the To box keeps its default 9999.
            t.入力("txt部門F", "0")
            Assert.Equal("9999", t.部品(Of TextBox)("txt部門T").Text)
        End Using
    End Sub

    <Fact>
    Public Sub 一覧から選ぶとコードと名称が入る()
        画面試験.準備(起動試験.基本データ)
        Using t As New 画面試験
            Dim cbo As ComboBox = t.部品(Of ComboBox)("cbo部門F")
            ' Setting SelectedIndex does not raise SelectionChangeCommitted, so the commit is
            ' raised by reflection. Index 1 is the second BUMON row, 20 紳士服.
            cbo.SelectedIndex = 1
            画面試験.呼ぶ(cbo, "OnSelectionChangeCommitted", EventArgs.Empty)
            Assert.Equal("20", t.部品(Of TextBox)("txt部門F").Text)
            Assert.Equal("紳士服", t.部品(Of Label)("lbl部門F").Text)
            Assert.Equal("20", t.部品(Of TextBox)("txt部門T").Text)
            Assert.Equal("紳士服", t.部品(Of Label)("lbl部門T").Text)
        End Using
    End Sub

    <Fact>
    Public Sub マスター照会で選ぶと入り取り消すと名称を引き直す()
        画面試験.準備(起動試験.基本データ)
        Using t As New 画面試験
            Dim frmMG As frmMASTER_GET.mfrmMASTER_GET = Nothing
            ' The handler acts as the user: it fills the dialog's output fields and closes it. The
            ' trailing blanks in the name do not reach the label.
            t.ダイアログ = Sub(frm)
                               frmMG = DirectCast(frm, frmMASTER_GET.mfrmMASTER_GET)
                               frmMG.mblnOutFlag = True
                               frmMG.mlngOutCD = 20
                               frmMG.mstrOutNM = "紳士服  "
                               frm.Close()
                           End Sub
            t.部品(Of TextBox)("txt部門F").Focus()
            画面試験.呼ぶ(t.部品(Of Control)("txt部門F"), "OnDoubleClick", EventArgs.Empty)
            t.待つ()
            ' These input fields are filled by the screen before the dialog opens.
            Assert.Equal(5, frmMG.mintInMaster)
            Assert.True(frmMG.mblnInCond1_Flag)
            Assert.Equal(9999, frmMG.mlngInCond1_To)
            Assert.Equal("20", t.部品(Of TextBox)("txt部門F").Text)
            Assert.Equal("紳士服", t.部品(Of Label)("lbl部門F").Text)

            t.ダイアログ = Sub(frm) frm.Close()
            t.部品(Of TextBox)("txt店舗F").Text = "2"
            ' Closing without setting mblnOutFlag is a cancel, so Home keeps the typed 2 and looks
            ' up its name again.
            t.キー(Keys.Home, "txt店舗F")
            t.待つ()
            Assert.Equal("2", t.部品(Of TextBox)("txt店舗F").Text)
            Assert.Equal("駅前店", t.部品(Of Label)("lbl店舗F").Text)
        End Using
    End Sub

    <Fact>
    Public Sub カレンダーで選んだ日が入りEscでは変わらない()
        画面試験.準備(起動試験.基本データ)
        Using t As New 画面試験
            t.ダイアログ = Sub(frm)
                               DirectCast(frm, mFrmMCalender).mclMCalender1.SetDate(#1/5/2024#)
                               画面試験.呼ぶ(frm, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                           End Sub
            画面試験.呼ぶ(t.部品(Of Control)("cbo登録日付F"), "OnClick", EventArgs.Empty)
            t.待つ()
            Assert.Equal("2024/01/05", t.部品(Of TextBox)("txt登録日付F").Text)
            Assert.Equal("2024/01/05", t.部品(Of TextBox)("txt登録日付T").Text)

            ' Escape closes the calendar without a date, so txt仕入日T keeps 9999/99/99.
            t.ダイアログ = Sub(frm) 画面試験.呼ぶ(frm, "OnKeyDown", New KeyEventArgs(Keys.Escape))
            画面試験.呼ぶ(t.部品(Of Control)("cbo仕入日T"), "OnClick", EventArgs.Empty)
            t.待つ()
            Assert.Equal("9999/99/99", t.部品(Of TextBox)("txt仕入日T").Text)
        End Using
    End Sub

    <Fact>
    Public Sub 取消で初期値に戻る()
        画面試験.準備(起動試験.基本データ)
        Using t As New 画面試験
            t.入力("txt店舗F", "2")
            t.部品(Of TextBox)("txt品番F").Text = "X"
            t.キー(Keys.F3)
            Assert.Equal("0", t.部品(Of TextBox)("txt店舗F").Text)
            Assert.Equal("99999", t.部品(Of TextBox)("txt店舗T").Text)
            Assert.Equal("", t.部品(Of Label)("lbl店舗F").Text)
            Assert.Equal("", t.部品(Of TextBox)("txt品番F").Text)
        End Using
    End Sub

    <Fact>
    Public Sub 処理店舗があると店舗はその店に固定される()
        画面試験.準備(起動試験.基本データ, int処理店舗:=2)
        Using t As New 画面試験
            Assert.False(t.部品(Of TextBox)("txt店舗F").Enabled)
            Assert.Equal("2", t.部品(Of TextBox)("txt店舗F").Text)
            Assert.Equal("2", t.部品(Of TextBox)("txt店舗T").Text)
            Assert.False(t.部品(Of TextBox)("txt店舗T").Visible)
            Assert.Equal("txt部門F", t.画面.ActiveControl.Name)
        End Using
    End Sub
End Class
