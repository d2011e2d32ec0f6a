'******************************************************************************
'**　共通部品名    : frmMCalender
'**　機能         : 月次、日付選択画面（月による入力　MonthCalendar）
'**　作成日       : 2006/02/01
'******************************************************************************
''' <summary>
''' Callers read mblnOutFlag after the dialog closes. mdtmOutDate is set only where mblnOutFlag
''' becomes True, so check the flag before using the date.
''' </summary>
Public Class mFrmMCalender
    '入力区分
    Public mstrInType As String

    'キャンセルフラグ
    Public mblnOutFlag As Boolean

    '入力された日付
    Public mdtmOutDate As DateTime
    '**************************************
    '　イベントプロシージャ
    '**************************************

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        '位置設定
        Me.Top = 106
        Me.Left = 316

        ' The window is resized and moved left by the same amount it gets narrower when the OS
        ' name contains "Vista" or "7", or else "2008". IndexOf must return more than 0, so a
        ' match at the first character does not count. Both checks on this line are always
        ' evaluated because Or does not short-circuit. For example, the first branch moves Left
        ' from 316 to 288.
        If (0 < My.Computer.Info.OSFullName.IndexOf("Vista") Or 0 < My.Computer.Info.OSFullName.IndexOf("7")) Then
            Me.Width = 226
            Me.Left = Me.Left - 28
            Me.btnCancel.Left = 23
        ElseIf (0 < My.Computer.Info.OSFullName.IndexOf("2008")) Then
            Me.Width = 282
            Me.Left = Me.Left - 84
            Me.btnCancel.Left = 52
        End If
    End Sub
    
    '********************************************************************************
    '　イベント名　：　Form_Closed
    '　処  理      :　
    '********************************************************************************
    Private Sub mFrmMCalender_FormClosed(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                         Handles Me.FormClosed
    End Sub

    '********************************************************************************
    '　イベント名　：　Form_Load
    '　処  理      :　
    '********************************************************************************
    Private Sub mFrmMCalender_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
                                    Handles MyBase.Load

    End Sub

    '********************************************************************************
    '　イベント名　：　mFrmMCalender KeyDown
    '　処  理      :　
    '********************************************************************************
    Private Sub mFrmMCalender_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                                    Handles MyBase.KeyDown
        ' This date is the earliest one the key handler will move to. A string is assigned to it,
        ' which relies on implicit conversion to DateTime.
        Dim objDate As DateTime              'MonthCalendar最小日付比較用（１）

        'MonthCalendar最小日付比較用（２）
        objDate = "1900/01/01"

        ' The navigation keys all move SelectionEnd. Only the backward moves (Up, PageUp, Left)
        ' are clamped to 1900/01/01, while Down, PageDown and Right move forward with no limit.
        Select Case e.KeyCode

            ' Escape and F3 both cancel the dialog. The flag is cleared before Close so the caller
            ' sees no date was chosen.
            Case Keys.Escape
                Me.mblnOutFlag = False
                Me.Close()

            Case Keys.F3
                Me.mblnOutFlag = False
                Me.Close()

            Case Keys.Up
                ' For example, from 1900/01/05 a step of 7 days back gives 1899/12/29, which is
                ' earlier than the limit, so the selection lands on 1900/01/01 instead.
                If mclMCalender1.SelectionEnd.AddDays(-7) < objDate Then
                    mclMCalender1.SelectionEnd = objDate
                Else
                    mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddDays(-7)
                End If

            Case Keys.Down
                mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddDays(7)

            Case Keys.PageUp
                ' For example, from 1900/01/20 one month back gives 1899/12/20, which is before
                ' the limit, so the selection is clamped to 1900/01/01.
                If mclMCalender1.SelectionEnd.AddMonths(-1) < objDate Then
                    mclMCalender1.SelectionEnd = objDate
                Else
                    mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddMonths(-1)
                End If

            Case Keys.PageDown
                mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddMonths(1)

            Case Keys.Right
                mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddDays(1)

            Case Keys.Left
                If mclMCalender1.SelectionEnd.AddDays(-1) < objDate Then
                    mclMCalender1.SelectionEnd = objDate
                Else
                    mclMCalender1.SelectionEnd = mclMCalender1.SelectionEnd.AddDays(-1)
                End If

            ' Enter confirms the current selection. The flag and the date are both set before
            ' Close, so the caller can read them once the dialog returns.
            Case Keys.Enter
                Me.mblnOutFlag = True
                Me.mdtmOutDate = mclMCalender1.SelectionEnd
                Me.Close()

        End Select

        ' Every key that reaches this handler is marked as handled, including keys that no Case
        ' above matches.
        e.Handled = True

    End Sub

    '********************************************************************************
    '　イベント名　：　btnCancel_Click
    '　処  理      :　キャンセルボタンが押された時の処理
    '********************************************************************************
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                Handles btnCancel.Click

        ' This gives the same result as Escape or F3: the flag is cleared and mdtmOutDate is left
        ' unchanged.
        Me.mblnOutFlag = False

        Me.Close()

    End Sub

    '********************************************************************************
    '　イベント名　：　mclMCalender_DateSelected
    '　処  理      :　カレンダーの値を選択したときに発生するイベント
    '********************************************************************************
    Private Sub mclMCalender_DateSelected(ByVal sender As System.Object, _
                                            ByVal e As System.Windows.Forms.DateRangeEventArgs) _
                                            Handles mclMCalender1.DateSelected

        ' Picking a date in the calendar confirms it at once with the same result as Enter, so no
        ' separate OK step is needed.
        Me.mblnOutFlag = True
        Me.mdtmOutDate = mclMCalender1.SelectionEnd

        Me.Close()

    End Sub

    '********************************************************************************
    '　イベント名　：　mFrmMCalender_Shown
    '　処  理      :　初期表示時にフォーカスをmclMCalender1に設定
    '********************************************************************************
    Private Sub mFrmMCalender_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
                                    Handles Me.Shown
        ' Focus is set in Shown, after the form is visible, because focusing a control on a form
        ' that is not yet shown does not take effect.
        mclMCalender1.Focus()
    End Sub
End Class
