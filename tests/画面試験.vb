' Test helpers: a test database made from the shipped schema, the session settings, and the
' screen started as the program starts it, with its message boxes and dialogs answered.
Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports MT0310

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

Friend Class 画面試験
    Implements IDisposable

    Public Shared ReadOnly 場所 As String = Application.StartupPath

    Public ReadOnly 画面 As frmMT0310
    ' Texts of the message boxes shown, in order.
    Public ReadOnly メッセージ As New List(Of String)
    ' Answers for the next message boxes (OK when none is left).
    Public ReadOnly 回答 As New Queue(Of DialogResult)
    ' Handles any other dialog that opens (calendar, master search); it must close it.
    Public ダイアログ As Action(Of Form)
    Private WithEvents mTimer As New Timer With {.Interval = 20}

    ' Makes the database from src/schema.sql plus the rows, and the settings that point at it.
    Public Shared Sub 準備(ByVal strRows As String, Optional ByVal intSYS_TYPE As Integer = 0,
                          Optional ByVal int処理店舗 As Integer = 99999, Optional ByVal strDB As String = "test.db")
        File.Delete(Path.Combine(場所, "test.db"))
        File.Delete(Path.Combine(場所, "clsCommDB.log"))
        Using cnn As New SqliteConnection("Data Source=" & Path.Combine(場所, "test.db"))
            cnn.Open()
            Using cmd As SqliteCommand = cnn.CreateCommand
                cmd.CommandText = File.ReadAllText(Path.Combine(場所, "schema.sql")) & strRows
                cmd.ExecuteNonQuery()
            End Using
        End Using
        File.WriteAllText(Path.Combine(場所, "clsCommDB.xml"),
            "<clsCommDB><Xml初期設定><Xml会社>1</Xml会社><Xml店舗>1</Xml店舗><Xml名称>本店</Xml名称>" &
            "<Xml端末>7</Xml端末><Xml端末名称>事務所</Xml端末名称><Xml担当者>5</Xml担当者>" &
            "<Xml実行チェック>true</Xml実行チェック><Xml処理店舗>" & int処理店舗 & "</Xml処理店舗><XmlMATE>1</XmlMATE>" &
            "</Xml初期設定><SYS_TYPE>" & intSYS_TYPE & "</SYS_TYPE><データベース>" & strDB & "</データベース></clsCommDB>")
    End Sub

    ' Starts the screen (standalone unless a form is handed in) and waits until it is shown.
    Public Sub New(Optional ByVal frm As frmMT0310 = Nothing)
        画面 = If(frm, New frmMT0310)
        mTimer.Start()
        画面.Show()
        待つ()
    End Sub

    Public Shared Function ログ() As String
        Return File.ReadAllText(Path.Combine(場所, "clsCommDB.log"))
    End Function

    ' Lets the screen handle what is queued for a while.
    Public Sub 待つ(Optional ByVal intMS As Integer = 300)
        Dim dtmEnd As DateTime = Now.AddMilliseconds(intMS)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Now < dtmEnd
    End Sub

    Public Function 部品(Of T As Control)(ByVal strName As String) As T
        Return DirectCast(画面.Controls.Find(strName, True)(0), T)
    End Function

    ' A key on the screen (KeyPreview) or on one of its controls.
    Public Sub キー(ByVal k As Keys, Optional ByVal strName As String = Nothing)
        Dim ctl As Control = If(strName Is Nothing, 画面, 部品(Of Control)(strName))
        呼ぶ(ctl, "OnKeyDown", New KeyEventArgs(k))
        待つ(50)
    End Sub

    ' Types a code into a box: focus, text, then Enter as a user would.
    Public Sub 入力(ByVal strName As String, ByVal strText As String)
        Dim txt As TextBox = 部品(Of TextBox)(strName)
        txt.Focus()
        txt.Text = strText
        キー(Keys.Enter, strName)
    End Sub

    ' Raises a control's event through its protected On... method, as a user action does.
    Public Shared Sub 呼ぶ(ByVal ctl As Control, ByVal strMethod As String, ByVal e As EventArgs)
        ctl.GetType.GetMethod(strMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(ctl, {e})
    End Sub

    Public Sub 押す(ByVal strName As String)
        部品(Of Button)(strName).PerformClick()
        待つ(50)
    End Sub

    Public Function 一覧() As DataGridView
        Return 部品(Of DataGridView)("dgvSyohn")
    End Function

    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToArray
            If frm Is 画面 OrElse Not frm.Visible Then Continue For
            If frm.GetType.Name = "MessageBoxForm" Then
                メッセージ.Add(CStr(frm.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm)))
                frm.DialogResult = If(回答.Count > 0, 回答.Dequeue, DialogResult.OK)
            ElseIf ダイアログ IsNot Nothing Then
                ダイアログ(frm)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not 画面.IsDisposed Then
            画面.Close()
            待つ(50)
            画面.Dispose()
        End If
        mTimer.Stop()
        mTimer.Dispose()
    End Sub
End Class
