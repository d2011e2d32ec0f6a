' A plain stand-in for the maker's input text box (NnsTextBox.NnsTextBox), written from the
' tag screen's own code. It keeps every Nns property the designer sets, and does what the
' screen relies on: it refuses keys the mode does not take, limits the Shift_JIS byte length,
' fills and checks the value when the box is left, selects all on entry, and moves on with
' Enter after the screen's own KeyDown handlers have seen the key.

Imports System.Globalization
Imports System.Windows.Forms

Namespace NnsTextBox

    Public Class NnsTextBox
        Inherits TextBox

        ''' <summary>
        ''' 文字種。The designer only ever sets 英数字記号, and the value is only kept.
        ''' </summary>
        Public Enum CHAR_MODE
            英数字記号 = 0
        End Enum

        ''' <summary>
        ''' 入力モード。数字のみ takes 0-9, 日付 takes 0-9 and "/", 英数字 takes letters, digits and symbols.
        ''' </summary>
        Public Enum USE_MODE
            数字のみ = 0
            日付 = 1
            英数字 = 2
        End Enum

        Private Const C_日付区切 As Char = "/"c

        Public Property NnsCharMode As CHAR_MODE = CHAR_MODE.英数字記号
        Public Property NnsMode As USE_MODE = USE_MODE.数字のみ
        ''' <summary>
        ''' 小数桁数。The designer sets 0 everywhere; the value is only kept.
        ''' </summary>
        Public Property NnsDecimal As Integer = 0
        ''' <summary>
        ''' 空欄で抜けた時の値。An emptied box gets this text when it is left.
        ''' </summary>
        Public Property NnsDefault As String = ""
        ''' <summary>
        ''' The designer sets False everywhere; the value is only kept.
        ''' </summary>
        Public Property NnsErrValue As Boolean = False
        ''' <summary>
        ''' 抜ける時に範囲（日付モードでは日付）を調べる。
        ''' </summary>
        Public Property NnsExitCheck As Boolean = False
        ''' <summary>
        ''' The designer sets "" everywhere; the value is only kept.
        ''' </summary>
        Public Property NnsFormat As String = ""
        ''' <summary>
        ''' Shift_JIS でのバイト数の上限。0 means no limit.
        ''' </summary>
        Public Property NnsMaxByte As Integer = 0
        Public Property NnsMaxValue As Long = 0
        Public Property NnsMinValue As Long = 0
        ''' <summary>
        ''' 抜ける時の検査に外れた時のメッセージ。
        ''' </summary>
        Public Property NnsMsg As String = ""
        ''' <summary>
        ''' Enter で次のコントロールへ移る。
        ''' </summary>
        Public Property NnsNextFocus As Boolean = False
        ''' <summary>
        ''' The designer sets "" everywhere; the value is only kept.
        ''' </summary>
        Public Property NnsOnlyChar As String = ""
        ''' <summary>
        ''' 入った時に全選択する。
        ''' </summary>
        Public Property NnsSelAll As Boolean = False
        ''' <summary>
        ''' The designer sets False everywhere; the value is only kept.
        ''' </summary>
        Public Property Nnsﾏｲﾅｽ As Boolean = False

        Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
            MyBase.OnEnter(e)
            If NnsSelAll Then
                Me.SelectAll()
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            ' The KeyDown event is raised first. The screen's handler arms its From→To copy on
            ' Enter here, and the copy is done by the Validated event that the move below causes.
            MyBase.OnKeyDown(e)

            If e.KeyCode = Keys.Enter AndAlso NnsNextFocus AndAlso Not e.Handled Then
                ' No character follows, so no beep and no default button.
                e.Handled = True
                e.SuppressKeyPress = True
                ' The form moves across the panels, as the screen's own SelectNextControl calls do.
                Dim ctlParent As Control = Me.FindForm()
                If ctlParent Is Nothing Then ctlParent = Me.Parent
                If ctlParent IsNot Nothing Then
                    ctlParent.SelectNextControl(Me, True, True, True, True)
                End If
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled Then Exit Sub

            ' Backspace and the other control characters are left to the text box, except Enter,
            ' which must not beep when it moves the focus.
            If Char.IsControl(e.KeyChar) Then
                If e.KeyChar = ControlChars.Cr AndAlso NnsNextFocus Then e.Handled = True
                Exit Sub
            End If

            If Not fnc入力可能文字(e.KeyChar) Then
                e.Handled = True
                Exit Sub
            End If

            If 0 < NnsMaxByte Then
                ' The typed character replaces the selection, so the limit is checked on the text
                ' it would give.
                Dim intStart As Integer = Me.SelectionStart
                Dim strNew As String = Me.Text.Remove(intStart, Me.SelectionLength).Insert(intStart, e.KeyChar.ToString)
                If NnsMaxByte < fncSJISバイト数(strNew) Then
                    e.Handled = True
                End If
            End If
        End Sub

        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            If Me.Text.Trim = "" Then
                Me.Text = NnsDefault
            End If

            ' Eight digits in a date box become yyyy/MM/dd, so 20240105 leaves as 2024/01/05.
            If NnsMode = USE_MODE.日付 Then
                Dim strDigits As String = Me.Text.Replace(C_日付区切, "")
                If strDigits.Length = 8 AndAlso fnc数字のみ(strDigits) Then
                    Me.Text = strDigits.Substring(0, 4) & C_日付区切 & strDigits.Substring(4, 2) & C_日付区切 & strDigits.Substring(6, 2)
                End If
            End If

            If NnsExitCheck AndAlso Not fnc値チェック() Then
                MessageBox.Show(NnsMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
                Me.SelectAll()
            End If

            MyBase.OnValidating(e)
        End Sub

        ''' <summary>
        ''' 数字のみ: the number must lie in NnsMinValue..NnsMaxValue. 日付: the value must be 0, a
        ''' real date, or NnsMaxValue (the screen's 99999999, shown as 9999/99/99, means "no upper
        ''' limit"). 英数字 is not checked.
        ''' </summary>
        Private Function fnc値チェック() As Boolean
            Dim lngValue As Long

            Select Case NnsMode
                Case USE_MODE.数字のみ
                    If Not Long.TryParse(Me.Text, NumberStyles.None, CultureInfo.InvariantCulture, lngValue) Then Return False
                    Return NnsMinValue <= lngValue AndAlso lngValue <= NnsMaxValue

                Case USE_MODE.日付
                    Dim strDigits As String = Me.Text.Replace(C_日付区切, "")
                    If Not Long.TryParse(strDigits, NumberStyles.None, CultureInfo.InvariantCulture, lngValue) Then Return False
                    If lngValue = 0 OrElse lngValue = NnsMaxValue Then Return True
                    If lngValue < NnsMinValue OrElse NnsMaxValue < lngValue Then Return False
                    Dim dtmWk As DateTime
                    Return DateTime.TryParseExact(strDigits, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, dtmWk)

                Case Else
                    Return True
            End Select
        End Function

        Private Function fnc入力可能文字(ByVal chrKey As Char) As Boolean
            Select Case NnsMode
                Case USE_MODE.数字のみ
                    Return "0"c <= chrKey AndAlso chrKey <= "9"c
                Case USE_MODE.日付
                    Return ("0"c <= chrKey AndAlso chrKey <= "9"c) OrElse chrKey = C_日付区切
                Case Else
                    ' 英数字 with CHAR_MODE 英数字記号 takes letters, digits and symbols.
                    Return " "c <= chrKey AndAlso chrKey <= "~"c
            End Select
        End Function

        Private Shared Function fnc数字のみ(ByVal strValue As String) As Boolean
            For Each chrWk As Char In strValue
                If chrWk < "0"c OrElse "9"c < chrWk Then Return False
            Next
            Return True
        End Function

        Private Shared Function fncSJISバイト数(ByVal strValue As String) As Integer
            Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(strValue)
        End Function

    End Class

End Namespace
