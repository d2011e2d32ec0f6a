' Lays out the form's search-condition rows from the configuration array gudt項目Data, which is only
' read here and must be filled before this runs. The loop walks indexes 1 to C_MAX_項目 and maps
' each index through a Select Case to one fixed row of controls. A row has a caption label, a
' "from" textbox, a "から" label and a "to" textbox, and some rows add combo boxes and small labels
' under the textboxes. For each row whose mintFlag is 1, the code copies in the caption, tab
' order, input length, position and visibility. Visible is only ever set to True, so a row with
' any other flag keeps whatever visibility and position it had before the call. The result is the
' highest enabled index, which callers can use as the number of the last active row.
Imports System.Runtime.InteropServices.Marshal

Partial Public Class frmMT0310
    Inherits System.Windows.Forms.Form

#Region "項目関連イベント"


    ''' <summary>
    ''' 画面項目セット関数
    ''' </summary>
    ''' <returns>int</returns>
    Private Function fnc画面項目セット処理() As Integer
        ' Builds the row layout and returns the largest index whose mintFlag is 1, or 0 when none
        ' is. For example, if only entries 2, 5 and 9 are flagged, rows 2, 5 and 9 are arranged
        ' and shown, and 9 is returned. The return value is the highest index, not a count.
        ' Indexes 4, 6, 7 and 8 leave their controls untouched and do not affect the result.
        Dim lngLoopCount As Integer = 0
        ' Holds the last flagged index seen so far. It starts at 0, so a run with no flagged
        ' entries returns 0.
        Dim lngMaxRow As Integer = 0
        ' Counting starts at 1, so element 0 of gudt項目Data is never read. Case numbers below are
        ' these one-based indexes.
        lngLoopCount = 1
        ' The loop tests its condition at the bottom, so the body for index 1 runs once even if
        ' C_MAX_項目 were below 1.
        Do
            ' Each Case number is bound to one hard-coded set of controls. An index with no
            ' matching Case still reaches the lngMaxRow check below. Only its controls are
            ' skipped.
            Select Case lngLoopCount
                ' Row 1 uses the full layout: caption, from/to textboxes, a combo beside each
                ' textbox, the "から" label, and small labels under both textboxes.
                Case 1
                    ' Only a flag value of exactly 1 enables the row. Any other value, including 0
                    ' or 2, skips every assignment for this row.
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        ' The caption comes from the configuration entry, so the label text on
                        ' screen can differ from the one set in the designer.
                        Me.lbl店舗.Text = gudt項目Data(lngLoopCount).mstrName
                        ' Tab order is taken from mintIndex so each row gets two consecutive
                        ' slots. With mintIndex = 3, the "from" box gets TabIndex 5 and the "to"
                        ' box gets 6, and mintIndex = 4 would give 7 and 8. Two entries that share
                        ' a mintIndex produce equal TabIndex values, and WinForms then breaks the
                        ' tie by z-order.
                        Me.txt店舗F.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        ' The same TabStop value is applied to both textboxes of the row. If
                        ' mintTabStop is numeric, the conversion to Boolean gives False for 0 and
                        ' True for any other value.
                        Me.txt店舗F.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt店舗T.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txt店舗T.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        ' NnsMaxByte and MaxLength on both textboxes receive the same
                        ' mintNnsMaxByte value, so the "from" and "to" inputs share one length
                        ' limit. MaxLength is the standard WinForms character limit. NnsMaxByte is
                        ' set alongside it to the same number.
                        Me.txt店舗F.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt店舗F.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt店舗T.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt店舗T.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        ' Every control in the row takes the same Top, so the whole row moves
                        ' vertically as one unit when mintPosY changes in the configuration.
                        Me.lbl店舗.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt店舗F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo店舗F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl店舗から.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt店舗T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo店舗T.Top = gudt項目Data(lngLoopCount).mintPosY
                        ' Horizontal placement uses fixed offsets from mintPosX. With mintPosX =
                        ' 10, the caption is at 10, the "from" textbox at 130, its combo at 255,
                        ' the "から" label at 276, the "to" textbox at 299 and its combo at 424.
                        Me.lbl店舗.Left = gudt項目Data(lngLoopCount).mintPosX
                        ' The textbox starts 120 pixels right of the caption. This leaves room for
                        ' the caption text, whose width is not measured here.
                        Me.txt店舗F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cbo店舗F.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lbl店舗から.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txt店舗T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cbo店舗T.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        ' The two small labels sit 23 pixels below the row and line up under their
                        ' textboxes at offsets +120 and +289. With mintPosY = 40 they land at Top
                        ' 63. A row spacing in the configuration smaller than this would overlap
                        ' them with the next row.
                        Me.lbl店舗F.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl店舗T.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl店舗F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lbl店舗T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        ' The small labels are emptied each time the layout runs, so text left
                        ' from an earlier display does not survive a re-layout.
                        Me.lbl店舗F.Text = Nothing
                        Me.lbl店舗T.Text = Nothing
                        ' The "from" side, meaning the caption, textbox, combo and lower label, is
                        ' shown for every enabled row. The "to" side depends on mintToTxtFlag
                        ' below.
                        Me.lbl店舗.Visible = True
                        Me.txt店舗F.Visible = True
                        Me.cbo店舗F.Visible = True
                        Me.lbl店舗F.Visible = True
                        ' Only mintToTxtFlag = 1 reveals the range end. With any other value the
                        ' row acts as a single-value field, and the "から" label, "to" textbox,
                        ' combo and lower label keep their previous visibility.
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lbl店舗から.Visible = True
                            Me.txt店舗T.Visible = True
                            Me.cbo店舗T.Visible = True
                            Me.lbl店舗T.Visible = True
                        End If
                    End If
                ' Row 2 repeats row 1's full layout, offsets and visibility rules, applied to the
                ' 部門 controls.
                Case 2
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lbl部門.Text = gudt項目Data(lngLoopCount).mstrName
                        ' With mintIndex = 1 this gives TabIndex 1 and 2, which puts this row
                        ' first in tab order regardless of its Case number.
                        Me.txt部門F.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txt部門F.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt部門T.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txt部門T.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt部門F.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt部門F.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt部門T.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt部門T.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lbl部門.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt部門F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo部門F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl部門から.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt部門T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo部門T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl部門.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txt部門F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cbo部門F.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lbl部門から.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txt部門T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cbo部門T.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        Me.lbl部門F.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl部門T.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl部門F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lbl部門T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.lbl部門F.Text = Nothing
                        Me.lbl部門T.Text = Nothing
                        Me.lbl部門.Visible = True
                        Me.txt部門F.Visible = True
                        Me.cbo部門F.Visible = True
                        Me.lbl部門F.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lbl部門から.Visible = True
                            Me.txt部門T.Visible = True
                            Me.cbo部門T.Visible = True
                            Me.lbl部門T.Visible = True
                        End If
                    End If
                ' Row 3 uses the same full layout as row 1, applied to the 仕入 controls, including
                ' both combos and both lower labels.
                Case 3
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lbl仕入.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txt仕入F.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txt仕入F.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt仕入T.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txt仕入T.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt仕入F.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt仕入F.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt仕入T.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt仕入T.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lbl仕入.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt仕入F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo仕入F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl仕入から.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt仕入T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo仕入T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl仕入.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txt仕入F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cbo仕入F.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lbl仕入から.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txt仕入T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cbo仕入T.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        Me.lbl仕入F.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl仕入T.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl仕入F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lbl仕入T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.lbl仕入F.Text = Nothing
                        Me.lbl仕入T.Text = Nothing
                        Me.lbl仕入.Visible = True
                        Me.txt仕入F.Visible = True
                        Me.cbo仕入F.Visible = True
                        Me.lbl仕入F.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lbl仕入から.Visible = True
                            Me.txt仕入T.Visible = True
                            Me.cbo仕入T.Visible = True
                            Me.lbl仕入T.Visible = True
                        End If
                    End If
                ' Row 4 uses the same full layout as row 1, applied to the メーカ controls.
                Case 4
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lblメーカ.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txtメーカF.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txtメーカF.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txtメーカT.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txtメーカT.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txtメーカF.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtメーカF.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtメーカT.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtメーカT.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lblメーカ.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txtメーカF.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cboメーカF.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lblメーカから.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txtメーカT.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cboメーカT.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lblメーカ.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txtメーカF.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cboメーカF.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lblメーカから.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txtメーカT.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cboメーカT.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        Me.lblメーカF.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lblメーカT.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lblメーカF.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lblメーカT.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.lblメーカF.Text = Nothing
                        Me.lblメーカT.Text = Nothing
                        Me.lblメーカ.Visible = True
                        Me.txtメーカF.Visible = True
                        Me.cboメーカF.Visible = True
                        Me.lblメーカF.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lblメーカから.Visible = True
                            Me.txtメーカT.Visible = True
                            Me.cboメーカT.Visible = True
                            Me.lblメーカT.Visible = True
                        End If
                    End If
                ' Row 5 uses the same full layout as row 1, applied to the クラス controls.
                Case 5
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lblクラス.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txtクラスF.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txtクラスF.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txtクラスT.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txtクラスT.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txtクラスF.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtクラスF.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtクラスT.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtクラスT.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lblクラス.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txtクラスF.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cboクラスF.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lblクラスから.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txtクラスT.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cboクラスT.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lblクラス.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txtクラスF.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cboクラスF.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lblクラスから.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txtクラスT.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cboクラスT.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        Me.lblクラスF.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lblクラスT.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lblクラスF.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lblクラスT.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.lblクラスF.Text = Nothing
                        Me.lblクラスT.Text = Nothing
                        Me.lblクラス.Visible = True
                        Me.txtクラスF.Visible = True
                        Me.cboクラスF.Visible = True
                        Me.lblクラスF.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lblクラスから.Visible = True
                            Me.txtクラスT.Visible = True
                            Me.cboクラスT.Visible = True
                            Me.lblクラスT.Visible = True
                        End If
                    End If
                ' Row 6 has no combo boxes and no lower labels. Only the caption, the two
                ' textboxes and the "から" label are configured. Tab order and length limits follow
                ' the same formulas as row 1.
                Case 6
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lblレポート.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txtレポートF.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txtレポートF.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txtレポートT.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txtレポートT.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txtレポートF.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtレポートF.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtレポートT.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtレポートT.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lblレポート.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txtレポートF.Top = gudt項目Data(lngLoopCount).mintPosY
                        ' The "から" label and "to" textbox keep the standard +266 and +289 offsets,
                        ' even though there is no combo at +245 in this row.
                        Me.lblレポートから.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txtレポートT.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lblレポート.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txtレポートF.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lblレポートから.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txtレポートT.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        ' Here only the caption and "from" textbox are shown unconditionally. The
                        ' "to" side still depends on mintToTxtFlag.
                        Me.lblレポート.Visible = True
                        Me.txtレポートF.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lblレポートから.Visible = True
                            Me.txtレポートT.Visible = True
                        End If
                    End If
                ' Row 7 has no combo boxes. It does configure lower labels under both textboxes.
                Case 7
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lbl商品.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txt商品F.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txt商品F.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt商品T.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txt商品T.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt商品F.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt商品F.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt商品T.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt商品T.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lbl商品.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt商品F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl商品から.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt商品T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl商品.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txt商品F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lbl商品から.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txt商品T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        ' lbl商品F and lbl商品T are positioned and cleared like row 1's lower labels.
                        ' This case sets no Visible property on them, so they keep whatever
                        ' visibility they already had.
                        Me.lbl商品F.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl商品T.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl商品F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lbl商品T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.lbl商品F.Text = Nothing
                        Me.lbl商品T.Text = Nothing
                        ' Only the caption and "from" textbox are made visible here. The "to"
                        ' textbox and "から" label are added when mintToTxtFlag is 1.
                        Me.lbl商品.Visible = True
                        Me.txt商品F.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lbl商品から.Visible = True
                            Me.txt商品T.Visible = True
                        End If
                    End If
                ' Row 8 uses the full layout of row 1, with combos and lower labels on both sides,
                ' applied to the 担当者 controls.
                Case 8
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lbl担当者.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txt担当者F.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txt担当者F.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt担当者T.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txt担当者T.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt担当者F.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt担当者F.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt担当者T.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt担当者T.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lbl担当者.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt担当者F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo担当者F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl担当者から.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt担当者T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo担当者T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl担当者.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txt担当者F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cbo担当者F.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lbl担当者から.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txt担当者T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cbo担当者T.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        Me.lbl担当者F.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl担当者T.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl担当者F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lbl担当者T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.lbl担当者F.Text = Nothing
                        Me.lbl担当者T.Text = Nothing
                        Me.lbl担当者.Visible = True
                        Me.txt担当者F.Visible = True
                        Me.cbo担当者F.Visible = True
                        Me.lbl担当者F.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lbl担当者から.Visible = True
                            Me.txt担当者T.Visible = True
                            Me.cbo担当者T.Visible = True
                            Me.lbl担当者T.Visible = True
                        End If
                    End If
                ' Row 9 is laid out like row 6: caption, two textboxes and the "から" label, with no
                ' combos or lower labels.
                Case 9
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lbl棚番号.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txt棚番号F.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txt棚番号F.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt棚番号T.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txt棚番号T.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt棚番号F.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt棚番号F.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt棚番号T.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt棚番号T.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lbl棚番号.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt棚番号F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl棚番号から.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt棚番号T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl棚番号.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txt棚番号F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lbl棚番号から.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txt棚番号T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        ' Only the "from" side is shown unconditionally. The "to" textbox and "から"
                        ' label follow mintToTxtFlag.
                        Me.lbl棚番号.Visible = True
                        Me.txt棚番号F.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lbl棚番号から.Visible = True
                            Me.txt棚番号T.Visible = True
                        End If
                    End If
                ' Row 10 has combos beside both textboxes but no lower labels. The positions are
                ' the same offsets as row 1 minus the +23 line.
                Case 10
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lbl登録日付.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txt登録日付F.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txt登録日付F.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt登録日付T.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txt登録日付T.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt登録日付F.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt登録日付F.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt登録日付T.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt登録日付T.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lbl登録日付.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt登録日付F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo登録日付F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl登録日付から.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt登録日付T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo登録日付T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl登録日付.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txt登録日付F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cbo登録日付F.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lbl登録日付から.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txt登録日付T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cbo登録日付T.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        ' The caption, "from" textbox and "from" combo are shown for the enabled
                        ' row. The "to" pair is shown only for a range.
                        Me.lbl登録日付.Visible = True
                        Me.txt登録日付F.Visible = True
                        Me.cbo登録日付F.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lbl登録日付から.Visible = True
                            Me.txt登録日付T.Visible = True
                            Me.cbo登録日付T.Visible = True
                        End If
                    End If
                ' Row 11 follows the row 10 pattern: combos on both sides, no lower labels.
                Case 11
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lbl最終売上.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txt最終売上F.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txt最終売上F.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt最終売上T.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txt最終売上T.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt最終売上F.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt最終売上F.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt最終売上T.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt最終売上T.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lbl最終売上.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt最終売上F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo最終売上F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl最終売上から.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt最終売上T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo最終売上T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl最終売上.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txt最終売上F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cbo最終売上F.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lbl最終売上から.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txt最終売上T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cbo最終売上T.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        Me.lbl最終売上.Visible = True
                        Me.txt最終売上F.Visible = True
                        Me.cbo最終売上F.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lbl最終売上から.Visible = True
                            Me.txt最終売上T.Visible = True
                            Me.cbo最終売上T.Visible = True
                        End If
                    End If
                ' Row 12 uses the full layout of row 1, with both combos and both lower labels,
                ' applied to the 品番 controls.
                Case 12
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lbl品番.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txt品番F.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txt品番F.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt品番T.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txt品番T.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt品番F.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt品番F.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt品番T.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt品番T.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lbl品番.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt品番F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo品番F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl品番から.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt品番T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo品番T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl品番.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txt品番F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cbo品番F.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lbl品番から.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txt品番T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cbo品番T.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        Me.lbl品番F.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl品番T.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lbl品番F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lbl品番T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.lbl品番F.Text = Nothing
                        Me.lbl品番T.Text = Nothing
                        Me.lbl品番.Visible = True
                        Me.txt品番F.Visible = True
                        Me.cbo品番F.Visible = True
                        Me.lbl品番F.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lbl品番から.Visible = True
                            Me.txt品番T.Visible = True
                            Me.cbo品番T.Visible = True
                            Me.lbl品番T.Visible = True
                        End If
                    End If
                ' Row 13 uses the full layout of row 1, applied to the カラー controls.
                Case 13
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lblカラー.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txtカラーF.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txtカラーF.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txtカラーT.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txtカラーT.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txtカラーF.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtカラーF.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtカラーT.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtカラーT.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lblカラー.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txtカラーF.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cboカラーF.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lblカラーから.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txtカラーT.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cboカラーT.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lblカラー.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txtカラーF.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cboカラーF.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lblカラーから.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txtカラーT.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cboカラーT.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        Me.lblカラーF.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lblカラーT.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lblカラーF.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lblカラーT.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.lblカラーF.Text = Nothing
                        Me.lblカラーT.Text = Nothing
                        Me.lblカラー.Visible = True
                        Me.txtカラーF.Visible = True
                        Me.cboカラーF.Visible = True
                        Me.lblカラーF.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lblカラーから.Visible = True
                            Me.txtカラーT.Visible = True
                            Me.cboカラーT.Visible = True
                            Me.lblカラーT.Visible = True
                        End If
                    End If
                ' Row 14 uses the full layout of row 1, applied to the サイズ controls.
                Case 14
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lblサイズ.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txtサイズF.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txtサイズF.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txtサイズT.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txtサイズT.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txtサイズF.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtサイズF.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtサイズT.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txtサイズT.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lblサイズ.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txtサイズF.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cboサイズF.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lblサイズから.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txtサイズT.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cboサイズT.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lblサイズ.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txtサイズF.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cboサイズF.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lblサイズから.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txtサイズT.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cboサイズT.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        Me.lblサイズF.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lblサイズT.Top = gudt項目Data(lngLoopCount).mintPosY + 23
                        Me.lblサイズF.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.lblサイズT.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.lblサイズF.Text = Nothing
                        Me.lblサイズT.Text = Nothing
                        Me.lblサイズ.Visible = True
                        Me.txtサイズF.Visible = True
                        Me.cboサイズF.Visible = True
                        Me.lblサイズF.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lblサイズから.Visible = True
                            Me.txtサイズT.Visible = True
                            Me.cboサイズT.Visible = True
                            Me.lblサイズT.Visible = True
                        End If
                    End If
                ' Row 15 follows the row 10 pattern with combos on both sides and no lower labels.
                ' It also places the chk仕入データ checkbox relative to its caption.
                Case 15
                    If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                        Me.lbl仕入日.Text = gudt項目Data(lngLoopCount).mstrName
                        Me.txt仕入日F.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2 - 1
                        Me.txt仕入日F.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt仕入日T.TabIndex = gudt項目Data(lngLoopCount).mintIndex * 2
                        Me.txt仕入日T.TabStop = gudt項目Data(lngLoopCount).mintTabStop
                        Me.txt仕入日F.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt仕入日F.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt仕入日T.NnsMaxByte = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.txt仕入日T.MaxLength = gudt項目Data(lngLoopCount).mintNnsMaxByte
                        Me.lbl仕入日.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt仕入日F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo仕入日F.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl仕入日から.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.txt仕入日T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.cbo仕入日T.Top = gudt項目Data(lngLoopCount).mintPosY
                        Me.lbl仕入日.Left = gudt項目Data(lngLoopCount).mintPosX
                        Me.txt仕入日F.Left = gudt項目Data(lngLoopCount).mintPosX + 120
                        Me.cbo仕入日F.Left = gudt項目Data(lngLoopCount).mintPosX + 245
                        Me.lbl仕入日から.Left = gudt項目Data(lngLoopCount).mintPosX + 266
                        Me.txt仕入日T.Left = gudt項目Data(lngLoopCount).mintPosX + 289
                        Me.cbo仕入日T.Left = gudt項目Data(lngLoopCount).mintPosX + 414
                        ' The "from" side is shown for the enabled row. The "to" side waits on
                        ' mintToTxtFlag just as in the other rows.
                        Me.lbl仕入日.Visible = True
                        Me.txt仕入日F.Visible = True
                        Me.cbo仕入日F.Visible = True
                        If (gudt項目Data(lngLoopCount).mintToTxtFlag = 1) Then
                            Me.lbl仕入日から.Visible = True
                            Me.txt仕入日T.Visible = True
                            Me.cbo仕入日T.Visible = True
                        End If
                        ' やわらかロジックSTART ---------------------------------------------------
                        Me.chk仕入データ.Visible = True
                        ' The checkbox is forced to checked every time row 15 is enabled, so any
                        ' earlier state is overwritten whenever this layout runs.
                        Me.chk仕入データ.Checked = True
                        ' This must run after lbl仕入日.Left and Top were set above. Otherwise the
                        ' checkbox would follow the label's old designer position instead of the
                        ' configured one.
                        Me.chk仕入データ.Left = Me.lbl仕入日.Left
                        ' The checkbox sits one caption height above the caption. For example,
                        ' with lbl仕入日.Top = 200 and Height = 12 it goes to Top 188. A row placed
                        ' near the top of the form can push it to a negative Top, partly
                        ' off-screen.
                        Me.chk仕入データ.Top = Me.lbl仕入日.Top - Me.lbl仕入日.Height
                        ' -------------------------------------------------------------------------
                    End If
            End Select
            ' This check is outside the Select Case, so it runs for every index including ones
            ' with no Case. Because indexes rise, the last flagged index overwrites earlier ones.
            ' With flags at 1, 3 and 7 the value ends at 7.
            If (gudt項目Data(lngLoopCount).mintFlag = 1) Then
                ' The value is overwritten rather than accumulated, so it records a position and
                ' not a count of enabled rows.
                lngMaxRow = lngLoopCount
            End If
            ' The index moves on before the bottom test. After index C_MAX_項目 is processed it
            ' becomes C_MAX_項目 + 1, and that ends the loop.
            lngLoopCount = lngLoopCount + 1
        Loop Until lngLoopCount > C_MAX_項目
        ' Returns 0 when no entry from 1 to C_MAX_項目 has mintFlag = 1. Otherwise it returns the
        ' highest such index.
        Return lngMaxRow
    End Function

#End Region

End Class
