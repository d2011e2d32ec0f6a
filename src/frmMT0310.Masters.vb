' Loads code-and-name master tables into shared DataTables, binds them to From/To combo boxes, and
' drives the extraction tab's paired From/To text boxes. Focus shows each item's help text, and
' validation looks up the typed code's name. Home or double-click opens a master lookup or a
' calendar dialog. Enter on a nonzero code sets mblnCopyFromTo, which the next SelectFromMasterGet
' call uses to copy From into To and then clears, so KeyDown must come before Validated for a copy
' to happen. Fnc商品_MakeSQL builds the Oracle-syntax product extraction query from the form's
' options.
Imports WelvolorTextBox.clsNumericTextBox
Imports WelvolorTextBox.clsKISETU
Imports WelvolorTextBox.clsKISNM
Partial Public Class frmMT0310
  Inherits System.Windows.Forms.Form

#Region " Form内で使用するサブプロシージャ "

  ''' <summary>
  ''' Each master is loaded only when its gudt項目Data entry has mintFlag = 1. A master that is not
  ''' loaded leaves its global table untouched, possibly Nothing, which fncGetNM_MyTable turns into
  ''' an empty name.
  ''' </summary>
  Private Sub subCboデータ設定()
    Dim intSNAMEmain As Integer

    If gudt項目Data(C_店舗).mintFlag = 1 Then
      SetMasterTable("TENPO", gdtbTenpo, Me.cbo店舗F, Me.cbo店舗T)
    End If
    If gudt項目Data(C_部門).mintFlag = 1 Then
      SetMasterTable("BUMON", gdtbBumon, Me.cbo部門F, Me.cbo部門T)
    End If
    If gudt項目Data(C_仕入).mintFlag = 1 Then
      SetMasterTable("SIIRE", gdtbSiire, Me.cbo仕入F, Me.cbo仕入T)
    End If
    If gudt項目Data(C_メーカー).mintFlag = 1 Then
      SetMasterTable("MAKER", gdtbMaker, Me.cboメーカF, Me.cboメーカT)
    End If
    If gudt項目Data(C_クラス).mintFlag = 1 Then
      SetMasterTable("CLASS", gdtbClass, Me.cboクラスF, Me.cboクラスT)
    End If
    '担当者
    If gudt項目Data(C_担当者).mintFlag = 1 Then
      SetMasterTable("TANTO", gdtbTanto, Me.cbo担当者F, Me.cbo担当者T)
    End If
    If gudt項目Data(C_カラー).mintFlag = 1 Then
      ' Colour and size come from the shared SNAME table, told apart by the MAIN value passed
      ' here: 8 for the カラー item and 6 for the サイズ item.
      intSNAMEmain = 8
      SetMasterFromSNAME(intSNAMEmain, gdtbColor, Me.cboカラーF, Me.cboカラーT)
    End If
    If gudt項目Data(C_サイズ).mintFlag = 1 Then
      intSNAMEmain = 6
      SetMasterFromSNAME(intSNAMEmain, gdtbSize, Me.cboサイズF, Me.cboサイズT)
    End If
  End Sub

  ''' <summary>
  ''' The table is passed ByRef, so a table created here is written back into the caller's global,
  ''' such as gdtbTenpo. Both combos are bound to the same DataTable object, with no ValueMember
  ''' set, so a combo's SelectedIndex is a row position in that table.
  ''' </summary>
  Public Sub SetMasterTable(ByVal strTable As String, ByRef dtbMaster As DataTable, ByRef cbo1 As ComboBox, ByRef cbo2 As ComboBox)

    Dim columnKey(0) As DataColumn
    Dim strSQL As String = ""

    '-------------------------------------------------------------------------------
    '  抽出マスタの設定
    '-------------------------------------------------------------------------------
    If dtbMaster Is Nothing Then
      ' The CD column is made the primary key so fncGetNM_MyTable can use Rows.Find on it. An
      ' existing table is reused as it is and handed to GetToDataTable again.
      dtbMaster = New DataTable
      columnKey(0) = dtbMaster.Columns.Add("CD", GetType(Integer))
      dtbMaster.PrimaryKey = columnKey
      dtbMaster.Columns.Add("NM", GetType(String))
    End If
    '-------------------------------------------------------------------------------
    '  マスタテーブルの取得
    '-------------------------------------------------------------------------------
    strSQL += " select NVL(CD, 0) as CD, NVL(NM, ' ') as NM"
    strSQL += " from " & strTable
    ' The rows are limited to the company from the ini settings and sorted by CD, so row positions
    ' in the bound combos follow code order.
    strSQL += " where KAISYA = " & gintIni会社
    strSQL += " order by CD"
    '-------------------------------------------------------------------------------
    '  ｺﾝﾎﾞﾎﾞｯｸｽ設定
    '-------------------------------------------------------------------------------
    If 0 < GetToDataTable(dtbMaster, strSQL) Then
      ' The combos are bound only when GetToDataTable returns a count above zero. With no rows,
      ' they keep whatever DataSource they already had.
      If Not cbo1 Is Nothing Then
        With cbo1
          .DataSource = dtbMaster
          .DisplayMember = "NM"
        End With
      End If
      If Not cbo2 Is Nothing Then
        With cbo2
          .DataSource = dtbMaster
          .DisplayMember = "NM"
        End With
      End If
    End If
  End Sub

  Public Sub SetMasterTable(ByVal strTable As String, ByRef dtbMaster As DataTable, ByRef cbo1 As ComboBox)
    ' Loads the table and binds one combo only.
    SetMasterTable(strTable, dtbMaster, cbo1, Nothing)
  End Sub

  Public Sub SetMasterTable(ByVal strTable As String, ByRef dtbMaster As DataTable)
    ' Loads the table without binding any combo, so it is only available for name lookups.
    SetMasterTable(strTable, dtbMaster, Nothing, Nothing)
  End Sub

  ''' <summary>
  ''' Same flow as SetMasterTable, except that rows come from SNAME for one MAIN group. SUB is
  ''' exposed as CD so the result has the same CD/NM shape and primary key as the other masters.
  ''' </summary>
  Public Sub SetMasterFromSNAME(ByVal intMain As Integer, ByRef dtbMaster As DataTable, ByRef cbo1 As ComboBox, ByRef cbo2 As ComboBox)

    Dim columnKey(0) As DataColumn
    Dim strSQL As String = ""

    '-------------------------------------------------------------------------------
    '  抽出マスタの設定
    '-------------------------------------------------------------------------------
    If dtbMaster Is Nothing Then
      dtbMaster = New DataTable
      columnKey(0) = dtbMaster.Columns.Add("CD", GetType(Integer))
      dtbMaster.PrimaryKey = columnKey
      dtbMaster.Columns.Add("NM", GetType(String))
    End If
    '-------------------------------------------------------------------------------
    '  マスタテーブルの取得
    '-------------------------------------------------------------------------------
    strSQL += " select NVL(SUB, 0) as CD, NVL(NM, ' ') as NM"
    strSQL += " from SNAME"
    strSQL += " where KAISYA = " & gintIni会社
    strSQL += "   and MAIN   = " & intMain.ToString
    ' Rows with SUB 0 or below are left out, so only positive sub-codes appear in the list.
    strSQL += "   and SUB   > 0 "
    strSQL += " order by CD"
    '-------------------------------------------------------------------------------
    '  ｺﾝﾎﾞﾎﾞｯｸｽ設定
    '-------------------------------------------------------------------------------
    If 0 < GetToDataTable(dtbMaster, strSQL) Then
      If Not cbo1 Is Nothing Then
        With cbo1
          .DataSource = dtbMaster
          .DisplayMember = "NM"
        End With
      End If
      If Not cbo2 Is Nothing Then
        With cbo2
          .DataSource = dtbMaster
          .DisplayMember = "NM"
        End With
      End If
    End If
  End Sub

  'MyTableより名称を取得する
  Public Function fncGetNM_MyTable(ByVal dtb As DataTable, ByVal objCD As Object) As String
    ' Rows.Find takes an array holding one value per primary-key column; here there is only the CD
    ' column.
    Dim ary(0) As Object
    Dim drwFind As DataRow
    Dim strNM As String = C_NM_NG

    ' A master that was never loaded gives an empty name rather than an error.
    If dtb Is Nothing Then
      Return ""
    End If

    ary(0) = objCD

    drwFind = dtb.Rows.Find(ary)
    If Not drwFind Is Nothing Then strNM = drwFind("NM").ToString
    ' Both a missing code and a row whose name equals C_NM_NG come back as "". For example, code
    ' 12 with no row leaves strNM at C_NM_NG, which then becomes "".
    If strNM = C_NM_NG Then strNM = ""

    Return strNM
  End Function

#End Region

#Region " イベントプロシージャ "

  ''' <summary>
  ''' Swaps the visible function-key buttons and their labels to suit the selected page. F9 on the
  ''' grid page and F4 on the extraction page stay hidden when gblnASP is set.
  ''' </summary>
  Private Sub tab選択_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles tab選択.Selected

    If e.TabPage.Equals(tabPageDgv) Then
      Me.btn05.Visible = True
      Me.btn06.Visible = True
      Me.btn09.Visible = Not gblnASP  'V2.0.0.8
      Me.btn12.Visible = True
      Me.lbl05.Visible = True
      Me.lbl06.Visible = True
      Me.lbl09.Visible = Not gblnASP  'V2.0.0.8
      Me.lbl12.Visible = True
      Me.btn04.Visible = False
      Me.btn07.Visible = False
      Me.btn11.Visible = False
      Me.lbl04.Visible = False
      Me.lbl07.Visible = False
      Me.lbl11.Visible = False
      Me.lblMessage.Text = _
       " 発行するデータを Ｆ５, Ｆ６ 又はマウスで選択します。（ﾄﾞﾗｯｸﾞ 又は ctrl＋ｸﾘｯｸ で個別選択）" 'V1.8E ﾄﾞﾗｯｸﾞ 又は ctrl＋ｸﾘｯｸ で個別選択
    ElseIf e.TabPage.Equals(tabPage抽出) Then
      Me.btn05.Visible = False
      Me.btn06.Visible = False
      Me.btn09.Visible = False
      Me.btn12.Visible = False
      Me.lbl05.Visible = False
      Me.lbl06.Visible = False
      Me.lbl09.Visible = False
      Me.lbl12.Visible = False
      Me.btn04.Visible = Not gblnASP  'V2.0.0.8
      Me.btn07.Visible = False
      Me.btn11.Visible = True
      Me.lbl04.Visible = Not gblnASP  'V2.0.0.8
      Me.lbl07.Visible = False
      Me.lbl11.Visible = True
      '----- V1.13 ----->>>>>
      If Me.txt店舗F.Enabled Then
        ActiveControl = Me.txt店舗F
      Else
        If Me.txt部門F.Enabled Then
          ActiveControl = Me.txt部門F
        End If
      End If
      '----- V1.13 -----<<<<<
    End If
    ' The progress bar is reset on every tab change, whichever page is selected.
    With Me.ProgressBar1
      .Value = 0
      .Refresh()
    End With
  End Sub

  Private Sub txt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
   txt店舗F.GotFocus, txt店舗T.GotFocus, txt仕入F.GotFocus, txt仕入T.GotFocus, _
   txt部門F.GotFocus, txt部門T.GotFocus, txt商品T.GotFocus, txt商品F.GotFocus, _
   txt品番T.GotFocus, txt品番F.GotFocus, _
   txt登録日付F.GotFocus, txt登録日付T.GotFocus, txt最終売上T.GotFocus, txt最終売上F.GotFocus, _
   txtカラーT.GotFocus, txtカラーF.GotFocus, txtサイズT.GotFocus, txtサイズF.GotFocus, _
   txtメーカF.GotFocus, txtメーカT.GotFocus, _
   txtクラスF.GotFocus, txtクラスT.GotFocus, txt担当者F.GotFocus, txt担当者T.GotFocus, _
   txtレポートT.GotFocus, txtレポートF.GotFocus, txt棚番号F.GotFocus, txt棚番号T.GotFocus

    Dim intWKIndex As Integer

    ' From and To boxes carry consecutive Tags that fold onto one gudt項目Data index through (Tag +
    ' 1) \ 2. Tag 1 gives 2 \ 2 = 1 and Tag 2 gives 3 \ 2 = 1, so both boxes show the same memo.
    intWKIndex = CInt(CType(sender, Control).Tag) + 1
    intWKIndex = intWKIndex \ 2
    Me.lblMessage.Text = gudt項目Data(intWKIndex).mstrMemo1
  End Sub

  Private Sub txt枚数_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt枚数.GotFocus
    Me.lblMessage.Text = " 印刷する枚数の初期値を設定して下さい。"
  End Sub

  ''' <summary>
  ''' On leaving a box, only the name lookup runs, with no dialog, and any pending From-to-To copy
  ''' is applied.
  ''' </summary>
  Private Sub txt店舗F_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
   txt店舗F.Validated, txt店舗T.Validated, txt仕入F.Validated, txt仕入T.Validated, _
   txt部門F.Validated, txt部門T.Validated, txt商品T.Validated, txt商品F.Validated, _
   txt品番T.Validated, txt品番F.Validated, txtカラーT.Validated, txtカラーF.Validated, _
   txtサイズT.Validated, txtサイズF.Validated, txtメーカF.Validated, txtメーカT.Validated, _
   txtクラスF.Validated, txtクラスT.Validated, txt担当者F.Validated, txt担当者T.Validated, _
   txtレポートT.Validated, txtレポートF.Validated, txt棚番号F.Validated, txt棚番号T.Validated

    'マスター照会で分岐
    SelectFromMasterGet(sender, False)
  End Sub

  Private Sub txtBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
  txt店舗F.KeyDown, txt店舗T.KeyDown, txt仕入F.KeyDown, txt仕入T.KeyDown, _
  txt部門F.KeyDown, txt部門T.KeyDown, txt商品T.KeyDown, txt商品F.KeyDown, _
  txt品番T.KeyDown, txt品番F.KeyDown, txtカラーT.KeyDown, txtカラーF.KeyDown, _
  txtサイズT.KeyDown, txtサイズF.KeyDown, txtメーカF.KeyDown, txtメーカT.KeyDown, _
  txtクラスF.KeyDown, txtクラスT.KeyDown, txt担当者F.KeyDown, txt担当者T.KeyDown, _
  txtレポートT.KeyDown, txtレポートF.KeyDown, txt棚番号F.KeyDown, txt棚番号T.KeyDown
    Dim objBox As TextBox

    objBox = CType(sender, TextBox)
    If e.KeyCode = Keys.Enter Then
      ' Val returns 0 for empty or non-numeric text, so Enter arms the copy only for a positive
      ' code. The flag is consumed when Validated later calls SelectFromMasterGet.
      If Val(objBox.Text) > 0 Then
        'コントロールのフォーカスがTO側の場合
        mblnCopyFromTo = True
      End If
    End If
    '----- V2.0.0.8 ----->>>>>
    If e.KeyCode = Keys.Home Then
      'マスター照会で分岐
      Call SelectFromMasterGet(sender, True)
    End If
    '----- V2.0.0.8 -----<<<<<
  End Sub

  ''' <summary>
  ''' Double-click opens the master lookup dialog for boxes that have a master mode. Boxes with no
  ''' master mode only get the copy step.
  ''' </summary>
  Private Sub txtBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
  txt店舗F.DoubleClick, txt店舗T.DoubleClick, txt仕入F.DoubleClick, txt仕入T.DoubleClick, _
  txt部門F.DoubleClick, txt部門T.DoubleClick, txt商品T.DoubleClick, txt商品F.DoubleClick, _
  txt品番T.DoubleClick, txt品番F.DoubleClick, txtカラーT.DoubleClick, txtカラーF.DoubleClick, _
  txtサイズT.DoubleClick, txtサイズF.DoubleClick, txtメーカF.DoubleClick, txtメーカT.DoubleClick, _
  txtクラスF.DoubleClick, txtクラスT.DoubleClick, txt担当者F.DoubleClick, txt担当者T.DoubleClick, _
  txtレポートT.DoubleClick, txtレポートF.DoubleClick, txt棚番号F.DoubleClick, txt棚番号T.DoubleClick
    'マスター照会で分岐
    SelectFromMasterGet(sender, True)
  End Sub

  'マスター照会で分岐
  Private Sub SelectFromMasterGet(ByVal sender As Object, ByVal blnShowMasterGet As Boolean, Optional ByVal intCboSelIndex As Integer = -1)

    ' intMasterMode stays 0 for レポート, 商品 and 棚番号, so those boxes skip the lookup. They still go
    ' through the copy step, where lblNM and lblTONM remain Nothing.
    Dim objBox As TextBox
    Dim intMasterMode As Integer = 0
    Dim intTagNo As Integer
    Dim lblNM As Label = Nothing
    Dim lblTONM As Label = Nothing
    Dim objToText As TextBox = Nothing
    Dim dtbWk As DataTable = Nothing
    Dim lngData As Long


    objBox = CType(sender, TextBox)
    intTagNo = CInt(objBox.Tag)

    '-------------------------------------------------------------------------------
    '  Tagから順編号を求める
    '-------------------------------------------------------------------------------
    intTagNo = intTagNo + 1
    ' Uses the same (Tag + 1) \ 2 folding as txt_GotFocus. The result picks the gudt項目Data entry
    ' whose mintCopyFlag decides whether the copy is allowed.
    intTagNo = intTagNo \ 2

    ' Only the From boxes set objToText and lblTONM, which names the target of the copy. For the
    ' To boxes these stay Nothing, so no copy happens.
    Select Case objBox.Name
      Case "txt店舗F"
        lblNM = Me.lbl店舗F
        intMasterMode = 3
        dtbWk = gdtbTenpo
        lblTONM = lbl店舗T
        objToText = txt店舗T
      Case "txt店舗T"
        lblNM = Me.lbl店舗T
        intMasterMode = 3
        dtbWk = gdtbTenpo
      Case "txt部門F"
        lblNM = Me.lbl部門F
        intMasterMode = 5
        dtbWk = gdtbBumon
        lblTONM = lbl部門T
        objToText = txt部門T
      Case "txt部門T"
        lblNM = Me.lbl部門T
        intMasterMode = 5
        dtbWk = gdtbBumon
      Case "txt仕入F"
        lblNM = Me.lbl仕入F
        intMasterMode = 8
        dtbWk = gdtbSiire
        lblTONM = lbl仕入T
        objToText = txt仕入T
      Case "txt仕入T"
        lblNM = Me.lbl仕入T
        intMasterMode = 8
        dtbWk = gdtbSiire
      Case "txtメーカF"
        lblNM = Me.lblメーカF
        intMasterMode = 9
        dtbWk = gdtbMaker
        lblTONM = lblメーカT
        objToText = txtメーカT
      Case "txtメーカT"
        lblNM = Me.lblメーカT
        intMasterMode = 9
        dtbWk = gdtbMaker
      Case "txtクラスF"
        lblNM = Me.lblクラスF
        intMasterMode = 23
        dtbWk = gdtbClass
        lblTONM = lblクラスT
        objToText = txtクラスT
      Case "txtクラスT"
        lblNM = Me.lblクラスT
        intMasterMode = 23
        dtbWk = gdtbClass
      Case "txtレポートF"
        objToText = txtレポートT
      Case "txtレポートT"
      Case "txt商品F"
        objToText = txt商品T
      Case "txt商品T"
      'V1.14
      Case "txt担当者F"
        lblNM = Me.lbl担当者F
        intMasterMode = 14
        dtbWk = gdtbTanto
        lblTONM = lbl担当者T
        objToText = txt担当者T
      Case "txt担当者T"
        lblNM = Me.lbl担当者T
        intMasterMode = 14
        dtbWk = gdtbTanto
        'ここから新規V1.20
      Case "txt棚番号F", "txt棚番号T"
        objToText = txt棚番号T
      Case "txt品番F"
        lblNM = Me.lbl品番F
        ' 品番, カラー and サイズ all use mode 30 and differ only in the table and labels used for name
        ' lookup.
        intMasterMode = 30
        dtbWk = gdtbHinban
        lblTONM = lbl品番T
        objToText = txt品番T
      Case "txt品番T"
        lblNM = Me.lbl品番T
        intMasterMode = 30
        dtbWk = gdtbHinban
        'ここまで新規V1.20
      Case "txtカラーF"
        lblNM = Me.lblカラーF
        intMasterMode = 30
        dtbWk = gdtbColor
        lblTONM = lblカラーT
        objToText = txtカラーT
      Case "txtカラーT"
        lblNM = Me.lblカラーT
        intMasterMode = 30
        dtbWk = gdtbColor
      Case "txtサイズF"
        lblNM = Me.lblサイズF
        intMasterMode = 30
        dtbWk = gdtbSize
        lblTONM = lblサイズT
        objToText = txtサイズT
      Case "txtサイズT"
        lblNM = Me.lblサイズT
        intMasterMode = 30
        dtbWk = gdtbSize
    End Select

    '-------------------------------------------------------------------------------
    '  マスター照会
    '-------------------------------------------------------------------------------
    If intMasterMode > 0 Then
      ' A combo selection index is a row position in dtbWk. This works because the bound combos
      ' show dtbWk in CD order, so index 0 is the lowest code.
      If -1 < intCboSelIndex Then
        objBox.Text = dtbWk.Rows(intCboSelIndex).Item("CD").ToString
        lblNM.Text = dtbWk.Rows(intCboSelIndex).Item("NM").ToString
      Else
        If blnShowMasterGet Then
          ' The dialog returns -1 when nothing is chosen. In that case the name is looked up from
          ' whatever code is already typed. When a code is chosen, the label was already filled
          ' from the dialog's name.
          lngData = fnc検索ByMasterGet(intMasterMode, lblNM)
          If -1 < lngData Then
            objBox.Text = lngData.ToString
          Else
            ' Val turns the text into a number before the key lookup. For example, "012" becomes
            ' 12, which is found if the table has CD 12.
            lblNM.Text = fncGetNM_MyTable(dtbWk, Val(objBox.Text))
          End If
        Else
          lblNM.Text = fncGetNM_MyTable(dtbWk, Val(objBox.Text))
        End If
      End If
      lblNM.Refresh()
    End If

    '-------------------------------------------------------------------------------
    '  大量複写
    '-------------------------------------------------------------------------------
    If mblnCopyFromTo And gudt項目Data(intTagNo).mintCopyFlag = 1 Then
      If Not objToText Is Nothing Then
        objToText.Text = objBox.Text
      End If
      If Not lblTONM Is Nothing Then
        lblTONM.Text = lblNM.Text
      End If
    End If

    ' The flag is cleared on every call, copy or not, so it lasts for exactly one validation or
    ' dialog.
    mblnCopyFromTo = False
  End Sub

  Private Sub txt日付_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt登録日付F.KeyDown, txt登録日付T.KeyDown, txt最終売上T.KeyDown, txt最終売上F.KeyDown
    ' Home opens the calendar. If a date is chosen, focus moves on: forward, tab stops only,
    ' nested controls included, wrapping at the end. This path never copies From to To.
    If e.KeyCode = Keys.Home Then
      Call subShowCalendar(sender)
      If mFrmMCalender.mblnOutFlag = True Then
        Me.SelectNextControl(CType(sender, Control), True, True, True, True)
      End If
    End If
  End Sub

  Private Sub txt登録日付F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt登録日付F.DoubleClick
    Call subShowCalendar(sender)
    If mFrmMCalender.mblnOutFlag = True Then
      ' Unlike the Home key path, double-clicking the From date copies it into the To date when
      ' the item's copy flag is 1.
      If gudt項目Data(C_登録日付).mintCopyFlag = 1 Then
        txt登録日付T.Text = txt登録日付F.Text
      End If
      Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End If
  End Sub

  Private Sub txt登録日付T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt登録日付T.DoubleClick
    Call subShowCalendar(sender)
    If mFrmMCalender.mblnOutFlag = True Then
      Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End If
  End Sub

  Private Sub txt最終売上F_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt最終売上F.DoubleClick
    Call subShowCalendar(sender)
    If mFrmMCalender.mblnOutFlag = True Then
      ' Same copy rule as the registration date, using the 最終売上 item's copy flag.
      If gudt項目Data(C_最終売上).mintCopyFlag = 1 Then
        txt最終売上T.Text = txt最終売上F.Text
      End If
      Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End If
  End Sub

  Private Sub txt最終売上T_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt最終売上T.DoubleClick
    Call subShowCalendar(sender)
    If mFrmMCalender.mblnOutFlag = True Then
      Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End If
  End Sub

  'カレンダー表表示処理
  Public Sub subShowCalendar(ByVal sender As Object)

    ' Disabled boxes open no calendar, so mblnOutFlag keeps its value from the last dialog. The
    ' callers read that flag afterwards.
    Dim objKyDT As Control = CType(sender, Control)

    If objKyDT.Enabled Then
      mFrmMCalender.ShowDialog()
      If mFrmMCalender.mblnOutFlag Then
        ' The chosen date is written as yyyy/MM/dd text; a cancelled dialog leaves the box
        ' unchanged.
        objKyDT.Text = (Format(mFrmMCalender.mdtmOutDate, "yyyy/MM/dd"))
      End If
    End If
  End Sub

  '--------- V2.0.0.8 -------->>>>>
  '  マスターテーブルを照会により選択する
  '   更新日 : 2016/09/27
  '--------------------------------
  Private Function fnc検索ByMasterGet(ByVal intMaster As Integer, Optional ByVal lblNM As Label = Nothing) As Long

    ' -1 means no selection and is what the caller tests. Any code returned by a successful
    ' selection replaces it.
    Dim lngRet As Long = -1
    Dim frmMG As frmMASTER_GET.mfrmMASTER_GET

    ' A fresh lookup form is made on each call and given the shared connection and common DB
    ' object before it is shown.
    frmMG = New frmMASTER_GET.mfrmMASTER_GET

    '-------------------------------------------------------------------------------
    '  入力パラメータ
    '-------------------------------------------------------------------------------
    frmMG.mcnnMate = gobjCommDB.mcnnMate
    frmMG.mobjCmn = gobjCommDB
    With frmMG
      .mblnInCond1_Flag = False
      .mstrInCond1_Name = ""
      .mlngInCond1_From = 0
      .mlngInCond1_To = 0
      .mblnInCond2_Flag = False
      .mstrInCond2_Name = ""
      .mlngInCond2_From = 0
      .mlngInCond2_To = 0

      ' A negative master number is used as its absolute value. For example, -5 opens the same
      ' master as 5.
      If intMaster < 0 Then
        .mintInMaster = intMaster * (-1)
      Else
        .mintInMaster = intMaster
      End If
      .mintInKaisya = gintIni会社
      ' Only 店舗, 部門 and 仕入先 get a range condition on the dialog: 0 to 999, 0 to 9999, and 1 to
      ' 999999.
      Select Case .mintInMaster
        Case 3                              '店舗
          .mblnInCond1_Flag = True
          .mstrInCond1_Name = "店舗:"
          .mlngInCond1_From = 0
          .mlngInCond1_To = 999
        Case 5                              '部門
          .mblnInCond1_Flag = True
          .mstrInCond1_Name = "部門:"
          .mlngInCond1_From = 0
          .mlngInCond1_To = 9999
        Case 8
          .mblnInCond1_Flag = True
          .mstrInCond1_Name = "仕入先:"
          .mlngInCond1_From = 1
          .mlngInCond1_To = 999999
      End Select

      ' The dialog is made taller only when a condition row is shown, at 500, or 525 when a second
      ' condition is also on.
      If .mblnInCond1_Flag Then
        .Height = 500
        If .mblnInCond2_Flag Then
          .Height = 525
        End If
      End If
    End With
    frmMG.ShowDialog()

    With frmMG
      If .mblnOutFlag Then
        ' Focus is moved forward only after a real selection. On cancel, focus stays in the box
        ' that opened the dialog.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        lngRet = .mlngOutCD
        If Not lblNM Is Nothing Then
          ' Trailing blanks are trimmed from the dialog's name before it is shown.
          lblNM.Text = .mstrOutNM.TrimEnd
        End If
      End If
    End With

    Return lngRet

  End Function
  '--------- V2.0.0.8 --------<<<<<

  '-------------------------------------------------------------------------------
  '  商品抽出用SQL作成
  '-------------------------------------------------------------------------------
  Private Function Fnc商品_MakeSQL() As String

    Dim strSQL As String = Nothing

    ' The print count is made culture-invariant so it drops into the SQL as a plain number. Empty
    ' text gives "0", and "3" gives "3".
    Dim strSUURYO As String = Val(Me.txt枚数.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
    Dim strSITZM As String

    ' Whatever MakeSQL_SITZM returns is placed before the SELECT. Whether it is empty decides both
    ' how MAISUU is computed and whether JAN_SITZM is joined.
    strSITZM = MakeSQL_SITZM() '初期在庫設定からの抽出

    strSQL = strSITZM '初期在庫設定からの抽出

    strSQL &= "SELECT "
    If strSITZM = "" Then
      '更新日 : 2016/06/28 V2.0.0.5 -->>
      strSQL &= strSUURYO & " AS MAISUU"
      '更新日 : 2016/06/28 V2.0.0.5<<--
    Else
      ' Oracle decode keeps the stored count unless it is 0. For example, KOSU 5 gives 5, while
      ' KOSU 0 with a count of 2 gives 2.
      strSQL &= " decode(S.KOSU, 0," & strSUURYO & ", S.KOSU) AS MAISUU"
    End If


    strSQL &= "   ,NVL(A.CD    ,0 ) AS CD "
    strSQL &= "   ,NVL(A.NM   ,' ') AS NM "
    strSQL &= "   ,NVL(A.TENPO ,0 ) AS TENPO "
    strSQL &= "   ,NVL(A.BUMON ,0 ) AS BUMON "
    strSQL &= "   ,NVL(A.SIIRE ,0 ) AS SIIRE "
    strSQL &= "   ,NVL(A.MAKER ,0 ) AS MAKER "
    strSQL &= "   ,NVL(A.CLASS ,0 ) AS CLASS "
    strSQL &= "   ,NVL(A.ITAK  ,0 ) AS ITAK "
    strSQL &= "   ,NVL(A.UKINS ,0 ) AS UKINS "
    strSQL &= "   ,NVL(A.DKIN  ,0 ) AS DKIN  "
    strSQL &= "   ,NVL(A.TEIKA ,0 ) AS TEIKA "
    strSQL &= "   ,NVL(B.NM     ,' ') AS TENPO_NM    "
    strSQL &= "   ,NVL(C.NM     ,' ') AS BUMON_NM    "
    strSQL &= "   ,NVL(D.NM     ,' ') AS SIIRE_NM    "
    strSQL &= "   ,NVL(E.NM     ,' ') AS MAKER_NM    "
    strSQL &= "   ,NVL(A.HINBAN, ' ') AS HINBAN"
    strSQL &= "   ,NVL(A.COLOR , ' ') AS COLOR "
    strSQL &= "   ,NVL(A.SSIZE  , ' ') AS SSIZE  "
    strSQL &= "   ,NVL(A.UKIN  ,0 ) AS UKIN  "
    strSQL &= "   ,NVL(A.DKINS ,0 ) AS DKINS "
    ' The KIKAKU column and the SYOHN_H columns are added only when gblnASP is False. The SYOHN_H
    ' table is also joined only in that case.
    If gblnASP = False Then  'V2.0.0.8
      strSQL &= "   ,NVL(A.KIKAKU ,' ' ) AS KIKAKU "
      strSQL &= "   ,NVL(F.HATEN ,0 ) AS HATEN "
      strSQL &= "   ,NVL(F.HALOT ,0 ) AS HALOT "
    End If
    ' KISETU is selected only when gintAddItem is 2.
    If gintAddItem = 2 Then    'V1.15
      strSQL &= "   ,NVL(A.KISETU ,0 ) AS KISETU "
    End If

    'SQLの設定  2000/02/02
    strSQL &= "  FROM SYOHN A, TENPO B, BUMON C, SIIRE D, MAKER E"
    If gblnASP = False Then  'V2.0.0.8
      strSQL &= " , SYOHN_H F"
    End If
    If strSITZM <> "" Then
      strSQL &= ", JAN_SITZM S"
    End If
    ' Only rows of the ini company with DELDATE 0 are taken. The (+) marks are Oracle outer joins,
    ' so products with no matching store, department, supplier or maker row are still returned,
    ' with blank names.
    strSQL &= " WHERE A.KAISYA= " & gintIni会社
    strSQL &= "   AND A.DELDATE =  0 "
    strSQL &= "   AND A.KAISYA = B.KAISYA(+)"
    strSQL &= "   AND A.TENPO = B.CD(+)"
    strSQL &= "   AND A.KAISYA = C.KAISYA(+)"
    strSQL &= "   AND A.BUMON = C.CD(+)"
    strSQL &= "   AND A.KAISYA = D.KAISYA(+)"
    strSQL &= "   AND A.SIIRE = D.CD(+)"
    strSQL &= "   AND A.KAISYA = E.KAISYA(+)"
    strSQL &= "   AND A.MAKER = E.CD(+)"
    If gblnASP = False Then  'V2.0.0.8
      strSQL &= "   AND A.KAISYA = F.KAISYA(+)"
      strSQL &= "   AND A.TENPO = F.TENPO(+)"
      strSQL &= "   AND A.CD = F.CD(+)"
    End If
    If strSITZM <> "" Then   '初期在庫設定からの抽出
      ' JAN_SITZM is an inner join, so only products with a row in it are returned. The store must
      ' also match unless gintSyohnTenpoLock is nonzero.
      strSQL &= " and A.CD = S.JAN"

      If gintSyohnTenpoLock = 0 Then  '' V1.17 初期在庫設定の店マスターを見ない設定追加 V1.11
        strSQL &= " and A.TENPO = S.TENPO"
      End If
    End If

    ' Fnc商品_Where is appended last, after all the join conditions.
    strSQL &= Fnc商品_Where()

    Return (strSQL)
  End Function

#End Region

End Class
