' Drives a label-issuing screen: it loads startup settings, extracts product rows from the
' database into a grid, and prints the selected rows as tags or writes them to a tab-separated
' data file. InitDB prepares the connection, fills the layout and printer lists and reads two
' flags from the other-names master. SearchExecute counts the matching rows first, then fills
' dgvSyohn. PrintExecute then either drives the label control row by row or, when gblnASP is set,
' hands off to CreateExecute, which appends lines to a file on the client share. Keys F1 to F12
' and the matching buttons share one set of handlers. mblnFlgCancel is the only signal that stops
' a running print or file loop.
Imports System.Data.OracleClient
Imports System.Windows.Forms.DataGridView
Imports clsLabelTag
Imports MLMECONTROLLib
Imports clsSNAME

Partial Public Class frmMT0310
    Inherits System.Windows.Forms.Form

#Region "フォームロード"
    'プログラム名称　：フォーム・ロード
    'プログラム説明　：初期値を各コントロールにセットする
    '作成年月日　　　：2007/01/08

    Private Function InitDB() As Boolean
        Dim strPath As String
        Dim strErr As String = ""
        Dim objSNAME As clsSNAME.mclsSNAME

        ' The label folder is made under the program folder before anything else, so the layout
        ' list and the layout editor have a place to read from even on first run.
        strPath = Application.StartupPath & C_DIR_LABEL
        lblMessage.Text = " 初期情報の取得中・・・    しばらくお待ち下さい"
        lblMessage.Refresh()

        If IO.Directory.Exists(strPath) = False Then
            IO.Directory.CreateDirectory(strPath)
        End If

        'マスターメンテには接続済だがOpen直し
        If gobjCommDB.mcnnMate.State = ConnectionState.Closed Then
            ' The connection may have been closed by an earlier screen, so it is reopened here; if
            ' that fails, the form reports it and returns False before any list or flag is loaded.
            If gobjCommDB.pfcDBOpen = False Then
                strErr = "データベースに接続できませんでした。強制終了いたします。"
                MessageBox.Show(strErr, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If

        ' In gblnASP mode labels go to a folder on the remote client, so only that folder is
        ' checked and the local layout and printer lists stay empty; CheckPrint skips its list
        ' checks in this mode for the same reason.
        If gblnASP Then
            strPath = "\\tsclient\c\MATE\Label"
            CheckClientDir("ご確認下さい。")
        Else
            SetLayoutFiles(strPath, cboLayout)
            SetPrinterDrivers("SATO", cboPrinter)
        End If

        ' Fills the range combo boxes; this must run before focus is set below, so the first field
        ' already has its pick list.
        subCboデータ設定()

        'その他マスタから追加項目取得
        objSNAME = New clsSNAME.mclsSNAME
        ' The lookup object shares this form's open connection and common DB object, so it needs
        ' no connection of its own.
        objSNAME.mcnnMate = gobjCommDB.mcnnMate
        objSNAME.mobjcommDB = gobjCommDB

        'その他マスタから ⑦商品マスタ更新 の 店舗 特殊ロジック区分 を取得
        With objSNAME
            ' Main key 999 with sub key 40 selects the entry whose VALUE1 becomes
            ' gintSyohnTenpoLock; the value is reset to 0 first, so a missing entry or failed
            ' lookup leaves 0.
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999    '固定
            .mudtSNAME(0).mlngSUB = 40
            gintSyohnTenpoLock = 0
            If .fncその他名_get() Then
                gintSyohnTenpoLock = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        'その他マスタから ○コードﾘｽﾄ出力　追加ロジック区分 を取得する（0:追加無し 1:在庫名称を付加/ 2:部門名(GRUP)を付加）
        With objSNAME
            ' Sub key 324 holds the extra-column choice for file output. When it equals 2,
            ' CreateExecute appends the department group from AddBunri to each line; any other
            ' value, including 0 after a failed lookup, adds nothing.
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999    '固定
            .mudtSNAME(0).mlngSUB = 324
            gintAddItem = 0
            If .fncその他名_get() Then
                gintAddItem = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        objSNAME = Nothing


        ' Focus goes to the first enabled range box, the store when it is editable, otherwise the
        ' department, and the status line shows that field's help text from gudt項目Data.
        If txt店舗F.Enabled Then
            Me.ActiveControl = txt店舗F
            lblMessage.Text = gudt項目Data(C_店舗).mstrMemo1
        ElseIf txt部門F.Enabled Then
            Me.ActiveControl = txt部門F
            lblMessage.Text = gudt項目Data(C_部門).mstrMemo1
        End If
        lblMessage.Refresh()

        Return True
    End Function
#End Region

#Region "フォームクローズイベント"
    'プログラム名称　：フォーム・クローズイベント
    'プログラム説明　：DBクローズ
    '作成年月日　　　：2008/01/08
    Private Sub frmMT0310_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ''''''''''Ｘｍｌ書込み
        gobjCommDB.Xml初期設定.Xml担当者 = glngIni担当者.ToString

        ' When the form was opened from the menu, the shared connection is left open for the menu
        ' to keep using; only a standalone run closes it here.
        gobjCommDB.psb共通終了()
        If mblnCalledFromMenu = False Then
            gobjCommDB.mcnnMate.Close()
        End If
    End Sub
#End Region

#Region "キーダウンイベント"
    Private Sub frmMT0310_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Each function key acts only while its button is visible. Hiding a button during a long
        ' job is what blocks the same job from being started again by key.
        Select Case e.KeyCode
            Case Keys.Up
                ' Up moves back through the tab order, but never from the first store box or from
                ' the grid, where the arrows keep their normal meaning.
                If Not (Me.ActiveControl Is txt店舗F) And Not (Me.ActiveControl Is dgvSyohn) Then
                    Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
                End If
            Case Keys.Down
                ' Down on the last range box wraps round to the first editable field, store or
                ' department, so the cursor cycles within the extraction page.
                If Me.ActiveControl.Name = mstrLastTextBoxName Then
                    If Me.txt店舗F.Enabled Then
                        Me.ActiveControl = txt店舗F
                    ElseIf Me.txt部門F.Enabled Then
                        Me.ActiveControl = txt部門F
                    End If
                ElseIf Me.ActiveControl IsNot dgvSyohn Then
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
            Case Keys.F1
                If btn01.Visible Then
                    Me.Close()
                End If
            Case Keys.F2
                If btn02.Visible Then
                    ChangeTabPage()
                End If
            Case Keys.F3
                If btn03.Visible And Me.tab選択.SelectedTab.Equals(Me.tabPage抽出) Then
                    sub画面初期化()
                End If
                ' The cancel flag is set on F3 whether or not the button is visible or which tab
                ' is open, so F3 also stops a running print or file loop at its next check.
                mblnFlgCancel = True
            Case Keys.F4
                If btn04.Visible Then
                    CallLayoutUtility()
                End If
            Case Keys.F5
                If btn05.Visible Then
                    ChangeDataGridViewSelectAll(Me.dgvSyohn, True)
                End If
            Case Keys.F6
                If btn06.Visible Then
                    ChangeDataGridViewSelectAll(Me.dgvSyohn, False)
                End If
            ' F7 has no action here, and btn07_Click is empty as well.
            Case Keys.F7
            Case Keys.F9
                If btn09.Visible Then
                    PrintExecute(True)
                End If
            Case Keys.F11
                If btn11.Visible Then
                    SearchExecute()
                End If
            Case Keys.F12
                If btn12.Visible Then
                    PrintExecute(False)
                End If
        End Select
    End Sub
#End Region

#Region "終了クリック F1"
    ''' <summary>
    ''' Closing the form runs frmMT0310_FormClosed, which saves the staff setting and releases the
    ''' database.
    ''' </summary>
    Private Sub btn01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn01.Click
        Me.Close()
    End Sub
#End Region

#Region "タブ切替クリック F2"
    Private Sub btn02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn02.Click
        ChangeTabPage()
    End Sub
#End Region

#Region "取消クリック F3"
    Private Sub btn03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn03.Click
        ' On the extraction tab this resets the search conditions; on the grid tab it only raises
        ' the cancel flag, which the print and file loops read after each row.
        If Me.tab選択.SelectedTab.Equals(Me.tabPage抽出) Then
            sub画面初期化()
        Else
            mblnFlgCancel = True
        End If
        ProgressBar1.Value = 0
    End Sub
#End Region

#Region "レイアウト編集クリック F4"
    Private Sub btn04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn04.Click
        CallLayoutUtility()
    End Sub
#End Region

#Region "初期表示処理"
    'プログラム名称　：初期表示処理処理
    'プログラム説明　：初期表示処理を行う
    '作成年月日　　　：2008./01/8
    Private Sub sub画面初期化()
        Dim i As Integer
        With Me
            ' Each item i owns two text boxes, its From at index i*2-1 and its To at i*2; for item
            ' 3 these are boxes 5 and 6.
            For i = 1 To C_MAX_項目
                Select Case i
                    Case C_品番
                        gcntTextBox(i * 2 - 1).Text = gudt項目Data(i).mstrInitFrom.Trim
                        gcntTextBox(i * 2).Text = gudt項目Data(i).mstrInitTo.Trim
                    ' Date items are held as numbers and shown through the mask "0000/00/00", so
                    ' 20080108 becomes "2008/01/08".
                    Case C_登録日付, C_最終売上, C_仕入日
                        gcntTextBox(i * 2 - 1).Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                        gcntTextBox(i * 2).Text = Format(gudt項目Data(i).mlngInitTo, "0000/00/00")
                    Case Else
                        ' Other numeric items use "#0", which shows a zero start value as "0"
                        ' instead of an empty box.
                        gcntTextBox(i * 2 - 1).Text = Format(gudt項目Data(i).mlngInitFrom, "#0")
                        gcntTextBox(i * 2).Text = Format(gudt項目Data(i).mlngInitTo, "#0")
                End Select
            Next
            ' The name labels beside each code box are cleared, since the codes above were just
            ' replaced and the old names would no longer match.
            Me.lbl店舗F.Text = ""
            Me.lbl店舗T.Text = ""

            Me.lbl部門F.Text = ""
            Me.lbl部門T.Text = ""

            Me.lbl仕入F.Text = ""
            Me.lbl仕入T.Text = ""

            Me.lblメーカF.Text = ""
            Me.lblメーカT.Text = ""

            Me.lblクラスF.Text = ""
            Me.lblクラスT.Text = ""

            Me.lbl商品F.Text = ""
            Me.lbl商品T.Text = ""

            Me.lbl担当者F.Text = ""
            Me.lbl担当者T.Text = ""

            Me.lbl品番F.Text = ""
            Me.lbl品番T.Text = ""

            Me.lblカラーF.Text = ""
            Me.lblカラーT.Text = ""

            Me.lblサイズF.Text = ""
            Me.lblサイズT.Text = ""
            ' A processing store of 99999 leaves the store range open for input. Any other value
            ' fixes both ends of the range to that store, hides the To side and disables the From
            ' box, so focus starts at the department.
            If gintIni処理店舗 = 99999 Then
                Me.txt店舗F.Focus()
            Else    '権限でなく処理店舗が設定されている
                Me.txt店舗F.Enabled = False
                Me.cbo店舗F.Enabled = False
                Me.lbl店舗から.Visible = False
                Me.txt店舗T.Visible = False
                Me.cbo店舗T.Visible = False
                Me.lbl店舗T.Visible = False

                Me.txt店舗F.Text = Format(gintIni処理店舗, "#0")
                Me.txt店舗T.Text = Format(gintIni処理店舗, "#0")
                ' The store name is looked up in the cached store table from the fixed code, since
                ' the user cannot type it here.
                Me.lbl店舗F.Text = fncGetNM_MyTable(gdtbTenpo, CInt(Me.txt店舗F.Text))
                Me.txt部門F.Focus()
            End If
        End With
    End Sub
#End Region

#Region "対象データを抽出10"
    ''' <summary>
    ''' The search runs in two steps: a cheap COUNT first, so the user can stop before a large
    ''' fetch, then the full query that fills the grid.
    ''' </summary>
    Private Sub SearchExecute()
        Dim strSQL As String
        Dim intMATA_DataCount As Integer = 0
        Dim dtb As New DataTable
        Dim strMessage As String = ""

        'メイン(MATE)
        strSQL = Fnc商品_MakeSQL()
        lblMessage.Text = " 対象データを抽出中・・・"
        lblMessage.Refresh()
        With ProgressBar1
            .Maximum = 100
            .Value = 30
            .Refresh()
        End With
        Me.Cursor = Cursors.WaitCursor

        ' The count decides the path: more than 500 asks for confirmation, 0 reports no data, and
        ' a negative value means the count query failed.
        intMATA_DataCount = GetSearchCount()
        If intMATA_DataCount > 500 Then
            strMessage = "該当のデータ数は " & intMATA_DataCount.ToString & "件です。" & vbCrLf & "件数が多い為、抽出に時間がかかる可能性があります。" & vbCrLf & "　　　この抽出条件で継続しますか？ "
            ' A Yes answer clears the message so the fetch goes ahead; a No leaves it set, and the
            ' search ends without touching the grid.
            If MessageBox.Show(strMessage, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                strMessage = ""
                Me.Refresh()
            End If
        ElseIf intMATA_DataCount = 0 Then
            strMessage = "該当のデータはありません。"
            MessageBox.Show(strMessage, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf intMATA_DataCount < 0 Then
            strMessage = "データの抽出に失敗しました。"
            MessageBox.Show(strMessage, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' An empty message is the single go signal for the fetch. Each stopping branch above
        ' leaves text in it, and a count from 1 to 500 never sets it.
        If strMessage = "" Then
            With ProgressBar1
                .Value = 40
                .Refresh()
            End With
            ' The row count is taken again from the real fetch, because data may have changed
            ' since the COUNT; zero rows here still ends with the no-data message.
            intMATA_DataCount = GetToDataTable(dtb, strSQL)
            If intMATA_DataCount = 0 Then
                strMessage = "該当のデータはありません。"
                MessageBox.Show(strMessage, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Me.lbl抽出件数.Text = intMATA_DataCount.ToString
                With Me.dgvSyohn
                    .DataSource = dtb
                    .Refresh()
                End With
                ' After a successful fetch the grid tab is shown and the first cell is made
                ' current, so the keyboard works on the results at once.
                Me.tab選択.SelectTab(Me.tabPageDgv)
                Me.dgvSyohn.CurrentCell = dgvSyohn(0, 0)
            End If
        Else
            lblMessage.Text = ""
        End If

        Me.Cursor = Cursors.Default
        ProgressBar1.Value = 0
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Returns the number of live products that match the current conditions, 0 when the reader
    ''' gives no row, and -1 after logging the SQL when the query throws.
    ''' </summary>
    Private Function GetSearchCount() As Integer
        Dim cmd As New OracleCommand
        Dim dtr As OracleDataReader
        Dim strSQL As String = ""
        Dim intR As Integer = 0
        Dim strSQL_SITZM As String

        ' MakeSQL_SITZM text is placed before the select. When it is not empty, JAN_SITZM is added
        ' as S and joined on A.CD = S.JAN, so only products found there are counted.
        strSQL_SITZM = MakeSQL_SITZM()
        strSQL &= strSQL_SITZM
        strSQL &= "select COUNT(CD) from SYOHN A"

        If strSQL_SITZM <> "" Then
            strSQL &= ", JAN_SITZM S "
        End If

        strSQL &= " WHERE A.KAISYA= " & gintIni会社
        ' DELDATE = 0 keeps deleted products out of the count, so it uses the same base filter as
        ' the company and Fnc商品_Where conditions.
        strSQL &= "   AND A.DELDATE =  0 "
        strSQL &= Fnc商品_Where()
        If strSQL_SITZM <> "" Then
            strSQL &= " and A.CD = S.JAN"
        End If
        Try
            With cmd
                .CommandText = strSQL
                .Connection = gobjCommDB.mcnnMate
            End With
            dtr = cmd.ExecuteReader
            If dtr.Read Then
                intR = CInt(dtr.Item(0))
            End If
        Catch ex As Exception
            gobjCommDB.psbログ出力ERR(gstrPGMID, strSQL, Nothing)
            intR = -1
        Finally
            If dtr Is Nothing = False Then dtr.Close()
        End Try
        Return intR
    End Function

#End Region

    '****************************************************
    '印刷処理
    '****************************************************
    Private Sub PrintExecute(Optional ByVal blnTestPrint As Boolean = False)
        ' Prints the selected grid rows through the label control, one Output per row. A test
        ' print (blnTestPrint) stops after the first selected row.
        Dim nErrCode As Integer
        Dim i As Integer
        Dim strErrMsg As String = ""
        Dim intPortNo As Integer

        intPortNo = 1
        Dim strAppPath As String = Application.StartupPath & "\Label\"

        ' In gblnASP mode nothing is printed here: the rows go to CreateExecute, always with
        ' False, so a test request in this mode still writes every selected row.
        If gblnASP Then
            CreateExecute(False)
            Exit Sub
        End If

        If CheckPrint(blnTestPrint) = False Then
            Exit Sub
        End If

        With Me.MLmeControl1
            ' The layout file comes from the local Label folder plus the chosen list item, and the
            ' driver name gets the "DRV:" prefix that the control's Setting expects.
            .LayoutFile = strAppPath & cboLayout.SelectedItem.ToString
            .Protocol = MLMECONTROLLib.Protocols.pdecNONE
            .Setting = "DRV:" & cboPrinter.SelectedItem.ToString
            ' The cut check box maps to MultiCut 1 or 0, and the second check box picks between
            ' the two OutCut modes.
            .MultiCut = IIf(chkCut.Checked, 1, 0)
            If chkOutCut.Checked Then
                .OutCut = MLMECONTROLLib.OutCuts.pdeCutLineFeedsOUT
            Else
                .OutCut = MLMECONTROLLib.OutCuts.pdeCutOUT
            End If
            .Offset = "S,S"
        End With
        ' clsTag wraps the same control instance, so SetItemData fills the fields that the
        ' following Output prints.
        Dim clsTag As typeSATO = New typeSATO(MLmeControl1)

        ' Port 1 is opened before the loop. An open error shows its code and leaves before any row
        ' is touched, so the port is never left open in that case.
        nErrCode = MLmeControl1.OpenPort(intPortNo)
        If nErrCode <> 0 Then
            strErrMsg = "プリンター オープンエラー。" & nErrCode.ToString
            MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            ' F12 and its button are hidden while printing, because DoEvents in the loop would
            ' otherwise let a second print start on top of this one.
            btn12.Visible = False : lbl12.Visible = False
        End If
        Me.Cursor = Cursors.WaitCursor
        lblMessage.Text = " タグ発行中・・・"
        With ProgressBar1
            ' The bar range is the row count plus one and moves once per grid row, selected or
            ' not, so it follows the scan rather than the number of tags.
            .Maximum = dgvSyohn.RowCount + 1
            .Value = 0
            .Refresh()
        End With
        mblnFlgCancel = False
        ' A test print (F9) leaves this loop after the first selected row, so it outputs that row
        ' only. Cancel is checked only here, after DoEvents has let F3 or the cancel button set
        ' mblnFlgCancel.
        For i = 0 To dgvSyohn.RowCount - 1
            If dgvSyohn.Rows(i).Selected Then
                ' A layout error shows its code and stops the loop; an Output error stops it
                ' without a message. In both cases the port is still closed below.
                nErrCode = clsTag.SetItemData(dgvSyohn.Rows(i).Cells)
                If nErrCode <> 0 Then
                    strErrMsg = "レイアウト。" & nErrCode.ToString
                    MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit For
                End If
                nErrCode = MLmeControl1.Output
                If nErrCode <> 0 Then
                    Exit For
                End If
            End If
            My.Application.DoEvents()
            If mblnFlgCancel Or (blnTestPrint And dgvSyohn.Rows(i).Selected) Then
                Exit For
            End If
            With Me.ProgressBar1
                .Value = i + 1
                .Refresh()
            End With
        Next
        ' The port is closed on every path that reached the loop, whether it finished, was
        ' cancelled or failed.
        MLmeControl1.ClosePort()

        lblMessage.Text = ""
        lblMessage.Refresh()
        btn12.Visible = True : lbl12.Visible = True

        Me.Cursor = Cursors.Default
    End Sub

    '****************************************************
    'データファイル作成
    '****************************************************
    Private Sub CreateExecute(Optional ByVal blnTestPrint As Boolean = False)
        ' Writes each selected grid row as one tab-separated line to the data file on the client
        ' share, for printing by a separate program.
        Dim nErrCode As Integer
        Dim i As Integer
        Dim j As Integer
        Dim strErrMsg As String = ""
        Dim strTempTagData As String = ""
        Dim strLabel As String = ""
        ' The client folder is checked first, so a missing folder stops the job before any
        ' confirmation is asked.
        If CheckClientDir("処理を中止します。") = False Then
            Exit Sub
        End If

        If CheckPrint(blnTestPrint) = False Then
            Exit Sub
        End If

        btn12.Visible = False : lbl12.Visible = False
        Me.Cursor = Cursors.WaitCursor
        lblMessage.Text = " タグのデータファイル作成中・・・"
        lblMessage.Refresh()
        With ProgressBar1
            .Maximum = dgvSyohn.RowCount
            .Value = 0
            .Refresh()
        End With
        mblnFlgCancel = False
        ' A cell with empty text is written as a single space, and every cell, the last one
        ' included, ends with a tab. Cells "123", "" and "A" give "123 tab space tab A tab".
        For i = 0 To dgvSyohn.RowCount - 1
            If dgvSyohn.Rows(i).Selected Then
                strTempTagData = ""
                With dgvSyohn.Rows(i).Cells
                    For j = 0 To .Count - 1
                        strLabel = .Item(j).Value
                        If strLabel.Length = 0 Then
                            strTempTagData &= " " & vbTab
                        Else
                            strTempTagData &= strLabel & vbTab
                        End If
                    Next
                End With
                ' With option 2 from InitDB, the department group field from AddBunri is added at
                ' the end, also tab-terminated, so each line keeps the same number of fields.
                If gintAddItem = 2 Then
                    strTempTagData &= AddBunri(dgvSyohn.Rows(i).Cells)
                End If

                ' Lines are appended one at a time, so rows written before a failure stay in the
                ' file when the loop stops.
                nErrCode = AppendLabelDat(strTempTagData)
                If nErrCode <> 0 Then
                    strErrMsg = "タグデータの作成に失敗しました。 " & vbCrLf & "      処理を中止します"
                    MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit For
                End If
            End If
            My.Application.DoEvents()
            ' A test request ends the loop after the first row index, whether or not that row was
            ' selected.
            If mblnFlgCancel Or blnTestPrint Then
                Exit For
            End If
            With Me.ProgressBar1
                .Value = i + 1
                .Refresh()
            End With
        Next
        ' The done message appears only when no write failed; after a cancel it still appears,
        ' listing only the rows written before the stop.
        If strErrMsg = "" Then

            lblMessage.Text = " タグのﾃﾞｰﾀﾌｧｲﾙを作成しました。印刷ﾌﾟﾛｸﾞﾗﾑ (TS0310P1) で印刷して下さい。"
            lblMessage.Refresh()
        End If

        btn12.Visible = True : lbl12.Visible = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Function AppendLabelDat(ByVal str1Line As String) As Integer
        ' The file name is fixed on the client share, and every call appends a line plus CRLF, so
        ' earlier runs build up in the same file.
        Dim strFILE_PATH As String = "\\tsclient\c\MATE\Label\MT0310Tag.Dat"

        Try
            ' Any exception from the write becomes -1, which CreateExecute treats as a reason to
            ' stop.
            My.Computer.FileSystem.WriteAllText(strFILE_PATH, str1Line & vbCrLf, True)
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Returns whether the label folder exists on the remote client's drive. When it is missing,
    ''' the message names the local folder and ends with the caller's text, which says either to
    ''' check it or that the job is stopped.
    ''' </summary>
    Private Function CheckClientDir(ByVal strAddMsg As String) As Boolean
        Dim strErrMsg As String = ""
        Dim strClientDir As String = "\\tsclient\c\MATE\Label"
        Dim blnExists As Boolean

        blnExists = My.Computer.FileSystem.DirectoryExists(strClientDir)
        If blnExists = False Then
            strErrMsg = "ご使用のＰＣに、必要なフォルダー(C:\MATE\LABEL)が" & vbCrLf & _
                        "見つかりません。               " & strAddMsg
            MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        Return blnExists
    End Function
    '****************************************************
    '印刷データの入力チェック
    '****************************************************
    Private Function CheckPrint(Optional ByVal blnTestPrint As Boolean = False) As Boolean
        ' Runs the checks shared by printing and file output in order: layout and printer chosen
        ' (local mode only), at least one selected row, then an optional confirmation.
        Dim strErrMsg As String = ""
        Dim res As DialogResult

        If gblnASP = False Then
            If Me.cboLayout.SelectedIndex < 0 Then
                strErrMsg = "レイアウトファイルが在りません、Ｆ４ レイアウト編集で " & "レイアウトを作成して下さい。"
                MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If Me.cboPrinter.SelectedIndex < 0 Then
                strErrMsg = "プリンターが在りません、プリンタドライバーを確認して下さい。"
                MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If

        ' SelectedRows only counts whole selected rows, which fits the full-row selection the grid
        ' relies on in dgvSyohn_SelectionChanged.
        If Me.dgvSyohn.SelectedRows.Count = 0 Then
            strErrMsg = "印刷する行が選択されていません。 処理を中止します。"
            res = MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' The confirmation appears only when the settings ask for it and this is not a test run,
        ' and its wording names a file in gblnASP mode or tags otherwise.
        If gblnIni実行chk And (blnTestPrint = False) Then
            If gblnASP Then
                strErrMsg = "選択されたデータファイルを作成します。よろしいですか？　"
            Else
                strErrMsg = "選択されたタグを発行します。よろしいですか？　"
            End If
            res = MessageBox.Show(strErrMsg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = System.Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        Return True
    End Function
    'レイアウト編集アプリケーションをコール
    Private Sub CallLayoutUtility()
        ' Starts the layout editor from the Label folder and waits until it exits, because Shell's
        ' wait argument is True, so this form does not respond meanwhile.
        Dim strAppPath As String = Application.StartupPath & "\Label\LKanri.exe"

        If My.Computer.FileSystem.FileExists(strAppPath) Then
            Shell(strAppPath, AppWinStyle.NormalFocus, True)
        Else
            MessageBox.Show("アプリケーション LKanri.exe がありません", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Switches between the extraction tab and the grid tab, going to the grid from the extraction
    ''' tab and back from any other tab.
    ''' </summary>
    Private Sub ChangeTabPage()
        If Me.tab選択.SelectedTab.Equals(Me.tabPage抽出) Then
            Me.tab選択.SelectTab(Me.tabPageDgv)
        Else
            Me.tab選択.SelectTab(Me.tabPage抽出)
        End If
    End Sub
    ''' <summary>
    ''' Setting Selected on each row fires SelectionChanged for each change, so the selected-count
    ''' label tracks the result of select-all or clear-all.
    ''' </summary>
    Private Sub ChangeDataGridViewSelectAll(ByRef dgv As DataGridView, ByVal blnValue As Boolean)
        Dim i As Integer
        With dgv
            For i = 0 To .RowCount - 1
                .Rows(i).Selected = blnValue
            Next
        End With
    End Sub
#Region "全選択クリック40 F5"
    Private Sub btn05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn05.Click
        ChangeDataGridViewSelectAll(Me.dgvSyohn, True)
    End Sub
#End Region
#Region "全解除クリック41   F6"
    Private Sub btn06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn06.Click
        ChangeDataGridViewSelectAll(Me.dgvSyohn, False)
    End Sub
#End Region
#Region "リスト取消処理42"
    Private Sub btn07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn07.Click

    End Sub
#End Region
#Region "印刷処理50 F9"
    Private Sub btn09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn09.Click
        PrintExecute(True)
    End Sub
#End Region
#Region "対象データを抽出60 F11"
    Private Sub btn11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn11.Click
        SearchExecute()
    End Sub
#End Region

#Region "データファイルの作成70 F12"
    Private Sub btn12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn12.Click
        PrintExecute(False)
    End Sub
#End Region

#Region " コントロールイベント"

#Region "データグリッドのスライドイベント"
    ''' <summary>
    ''' Shows how rows are selected for output: F5 or F6 for all or none, a drag for a block,
    ''' Ctrl-click for single rows.
    ''' </summary>
    Private Sub dgvSyohn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSyohn.GotFocus
        lblMessage.Text = " 発行するデータを Ｆ５, Ｆ６ 又はマウスで選択します。" & _
                       "（ﾄﾞﾗｯｸﾞ 又は ctrl＋ｸﾘｯｸ で個別選択）"
    End Sub
    Private Sub dgvSyohn_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                         Handles dgvSyohn.SelectionChanged
        Me.lbl選択数.Text = Me.dgvSyohn.SelectedRows.Count.ToString  '行全体の選択モードが前提
        Me.lbl選択数.Refresh()
    End Sub

#End Region

#Region "タブページ項目チェンジイベント"

    Private Sub tab選択_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tab選択.SelectedIndexChanged
        Me.Refresh()
    End Sub

#End Region

#Region "dgvSyohnのEDIT専用イベント"
    Private Sub dgvSyohn_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) _
    Handles dgvSyohn.EditingControlShowing

        ' Handlers are added each time an editor appears and removed in CellEndEdit, so one edit
        ' never has two copies of a handler on the reused editor.
        TextEditCtrl = CType(e.Control, DataGridViewTextBoxEditingControl)
        ' Put your event handlers here.
        AddHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
        AddHandler TextEditCtrl.TextChanged, AddressOf TextEditCtrl_TextChanged
    End Sub

    Private Sub TextEditCtrl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case e.KeyChar
            ' Only digits and backspace get through; every other key press is marked handled and
            ' dropped.
            Case "0"c To "9"c, ControlChars.Back, ControlChars.CrLf
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub TextEditCtrl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An emptied cell becomes "0" and is selected, so the next digit typed replaces the zero
        ' instead of following it.
        If TextEditCtrl.Text = "" Then
            TextEditCtrl.Text = "0"
            TextEditCtrl.SelectAll()
        End If
    End Sub

    Private Sub dgvSyohn_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgvSyohn.CellEndEdit
        ' Removing the handlers at the end of each edit keeps the count at one per edit, matching
        ' the add in EditingControlShowing.
        RemoveHandler TextEditCtrl.KeyPress, AddressOf TextEditCtrl_KeyPress
        RemoveHandler TextEditCtrl.TextChanged, AddressOf TextEditCtrl_TextChanged
    End Sub
#End Region

#Region "チェックボックスクリックイベント"

    Private Sub chk仕入データ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk仕入データ.CheckedChanged
        ' The purchase-date fields are shown only while the purchase-data box is ticked.
        Me.lbl仕入日.Visible = chk仕入データ.Checked
        Me.txt仕入日F.Visible = chk仕入データ.Checked
        Me.cbo仕入日F.Visible = chk仕入データ.Checked
        Me.lbl仕入日から.Visible = chk仕入データ.Checked
        Me.txt仕入日T.Visible = chk仕入データ.Checked
        Me.cbo仕入日T.Visible = chk仕入データ.Checked
    End Sub

#End Region

#End Region

#Region "その他のイベント"
    ''' <summary>
    ''' Returns the group code of the row's department followed by a tab, or a space and a tab when
    ''' no row is found or the query throws, so a value is always returned.
    ''' </summary>
    Public Function AddBunri(ByVal Cells As DataGridViewCellCollection) As String
        Dim dtr As OracleDataReader = Nothing
        Dim strSQL As String = ""
        Dim strBumon As String = " " & vbTab


        ' nvl turns a missing GRUP into 0, so a department that exists with no group still writes
        ' 0, not an empty field.
        strSQL = " select nvl(GRUP, 0) as GRUP "
        strSQL &= " from BUMON "
        strSQL &= " where KAISYA = " & gintIni会社
        strSQL &= "   and CD     = :CD"
        Try
            With gobjCommDB.mcmdMate
                .CommandText = strSQL
                .Connection = gobjCommDB.mcnnMate
                .Parameters.Clear()
                ' The department code is taken as text from the grid's BUMON column and passed as
                ' a bind value, not built into the SQL.
                .Parameters.AddWithValue("CD", Cells("BUMON").Value.ToString)
            End With
            dtr = gobjCommDB.mcmdMate.ExecuteReader

            With dtr
                If .HasRows Then
                    If .Read Then
                        strBumon = "" & .Item("GRUP").ToString & vbTab
                    End If
                End If
            End With
        Catch ex As Exception
        End Try

        ' The reader is closed on every path, including after a swallowed exception, because the
        ' shared command and connection are used again by later calls.
        If dtr Is Nothing = False Then
            If dtr.IsClosed = False Then
                dtr.Close()
            End If
        End If
        ' The parameter is cleared because mcmdMate is shared, and a leftover CD would go along
        ' with the next command that uses it.
        gobjCommDB.mcmdMate.Parameters.Clear()

        Return strBumon
    End Function

#Region "cboeLayout_ENTER"
    'プログラム名称　：cboeLayout編集ENTER処理（フォーカス）
    '作成年月日　　　：2006/06/05
    Private Sub cboLayout_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLayout.GotFocus
        Me.lblMessage.Text = " 使用するレイアウトファイルを選択して下さい"
    End Sub
#End Region

#Region "cboPRINTER_ENTER"
    'プログラム名称　：cboPRINTER編集ENTER処理（フォーカス）
    'プログラム説明　：フォーカス移動時のキーヘルプコントロールセット
    '作成年月日　　　：08/01/08
    Private Sub cboPrinter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrinter.GotFocus
        Me.lblMessage.Text = " 使用するプリンターを選択して下さい"
    End Sub
#End Region

#Region "cboPRINTER_keydown"
    Private Sub cboPrinter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPrinter.KeyDown
        ' エンター＆タブキーを制限 
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            ' Enter or Tab in the printer list moves forward through the tab order instead of
            ' being kept by the combo box.
            Me.SelectNextControl(CType(sender, ComboBox), True, True, True, True)
        End If
    End Sub
#End Region

#Region "cboLayout_keydown"
    Private Sub cboLayout_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLayout.KeyDown
        ' エンター＆タブキーを制限 
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            ' Enterキーを押したら、次のコントロールに移る 
            If Me.tab選択.SelectedTab.Equals(Me.tabPage抽出) Then
                If Me.txt店舗F.Enabled Then
                    Me.ActiveControl = txt店舗F
                ElseIf Me.txt部門F.Enabled Then
                    Me.ActiveControl = txt部門F
                End If
            Else
                Me.ActiveControl = dgvSyohn
            End If
        End If
    End Sub
#End Region

#Region "コンボボックスドロップダウンイベント"
    Private Sub cbo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboサイズF.DropDown,
        cboカラーF.DropDown,
        cboサイズT.DropDown,
        cboカラーT.DropDown,
        cbo部門F.DropDown,
        cbo部門T.DropDown,
        cbo店舗F.DropDown,
        cbo店舗T.DropDown,
        cbo仕入F.DropDown,
        cbo仕入T.DropDown,
        cbo担当者F.DropDown,
        cbo担当者T.DropDown,
        cbo品番F.DropDown,
        cbo品番T.DropDown,
        cboメーカF.DropDown,
        cboメーカT.DropDown,
        cboクラスF.DropDown,
        cboクラスT.DropDown


        ' Each combo box's Tag holds its text box. While the list is open the combo box covers
        ' both, so its list is wider: a box at Left 100, width 60, with a combo box 20 wide
        ' becomes Left 100, width 80.
        With DirectCast(sender, ComboBox)
            With DirectCast(.Tag, TextBox)
                DirectCast(sender, ComboBox).SetBounds(.Left, .Top, .Width + DirectCast(sender, ComboBox).Width, DirectCast(sender, ComboBox).Height)
            End With
        End With
    End Sub

#End Region


    '< プログラム >---------------------------------------------------
    '　プログラム名：コンボボックスクローズイベント
    '　処理説明　　：コンボボックスの幅を通常に戻す
    '------------------------------------------------------------------
    Private Sub cbo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboサイズF.DropDownClosed,
        cboカラーF.DropDownClosed,
        cboサイズT.DropDownClosed,
        cboカラーT.DropDownClosed,
        cbo部門F.DropDownClosed,
        cbo部門T.DropDownClosed,
        cbo店舗F.DropDownClosed,
        cbo店舗T.DropDownClosed,
        cbo仕入F.DropDownClosed,
        cbo仕入T.DropDownClosed,
        cbo担当者F.DropDownClosed,
        cbo担当者T.DropDownClosed,
        cbo品番F.DropDownClosed,
        cbo品番T.DropDownClosed,
        cboメーカF.DropDownClosed,
        cboメーカT.DropDownClosed,
        cboクラスF.DropDownClosed,
        cboクラスT.DropDownClosed


        ' This reverses the widening: the combo box moves back to the text box's right edge and
        ' loses the text box's width, so Left 100, width 80 becomes Left 160, width 20 again.
        With DirectCast(sender, ComboBox)
            With DirectCast(.Tag, TextBox)
                DirectCast(sender, ComboBox).SetBounds(.Left + .Width, .Top, DirectCast(sender, ComboBox).Width - .Width, DirectCast(sender, ComboBox).Height)
            End With
        End With
        ' Focus then moves to the control after the paired text box, so closing the list also ends
        ' the field.
        Me.SelectNextControl(DirectCast(DirectCast(sender, ComboBox).Tag, Control), True, True, True, True)
    End Sub


    '< プログラム >---------------------------------------------------
    '　プログラム名：コンボボックスセレクションチェンジイベント
    '　処理説明　　：コンボボックスで選択されたデータをテキストボックスに転送する
    '------------------------------------------------------------------
    Private Sub cbo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboサイズF.SelectionChangeCommitted,
        cboカラーF.SelectionChangeCommitted,
        cboサイズT.SelectionChangeCommitted,
        cboカラーT.SelectionChangeCommitted,
        cbo部門F.SelectionChangeCommitted,
        cbo部門T.SelectionChangeCommitted,
        cbo店舗F.SelectionChangeCommitted,
        cbo店舗T.SelectionChangeCommitted,
        cbo仕入F.SelectionChangeCommitted,
        cbo仕入T.SelectionChangeCommitted,
        cbo担当者F.SelectionChangeCommitted,
        cbo担当者T.SelectionChangeCommitted,
        cbo品番F.SelectionChangeCommitted,
        cbo品番T.SelectionChangeCommitted,
        cboメーカF.SelectionChangeCommitted,
        cboメーカT.SelectionChangeCommitted,
        cboクラスF.SelectionChangeCommitted,
        cboクラスT.SelectionChangeCommitted

        With DirectCast(sender, ComboBox)
            ' The flag is raised before SelectFromMasterGet copies the chosen entry into the
            ' paired text box.
            mblnCopyFromTo = True
            SelectFromMasterGet(DirectCast(.Tag, TextBox), False, .SelectedIndex)
        End With
    End Sub

#Region "登録日付F_クリックイベント"
    'プログラム名称　：登録日付F_クリックイベント
    'プログラム説明　：登録日付Tに複写し日付入力キャンセル
    '作成年月日　　　：2008/01/08
    Private Sub cbo登録日付F_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo登録日付F.Click
        ' The calendar writes into the From box. Only when it returns with a date is the To box
        ' copied, and only if the item's copy flag is 1, before focus moves on.
        Call subShowCalendar(txt登録日付F)
        If mFrmMCalender.mblnOutFlag Then
            If gudt項目Data(C_登録日付).mintCopyFlag = 1 Then
                Me.txt登録日付T.Text = Me.txt登録日付F.Text
            End If
            Me.SelectNextControl(txt登録日付F, True, True, True, True)
        End If
    End Sub
#End Region


#End Region

End Class
