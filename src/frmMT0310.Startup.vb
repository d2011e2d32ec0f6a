' Sets up the program's maintenance screen: every constructor overload funnels through the
' parameterless one, and the two that take a shared database object store it in gobjCommDB so Load
' can reuse it instead of starting its own session. Load prepares the session, applies the ASP
' variant when the library version and system type call for it, copies the XML start-up settings
' into globals, reads the local settings file and builds the screen items. Shown then resets the
' display, draws it and loads the layout list, closing the form if that load fails.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports clsCommDB
Imports System.Data.OracleClient
Imports clsLabelTag

Partial Public Class frmMT0310

    Inherits System.Windows.Forms.Form

    Public gstrName As String = "NNS_MATE"
    Public gstrVER As String = Me.ProductVersion
    Public gstrPGMID As String = "MT0310"
    Public gudt項目Data(C_MAX_項目) As 項目
    ''' <summary>
    ''' Holds 31 text boxes (indexes 0 to 30), so the index computed at the end of Load must stay
    ''' within that range.
    ''' </summary>
    Public gcntTextBox(30) As System.Windows.Forms.TextBox
    Private mstrLastTextBoxName As String = ""
    Public gblnASP As Boolean = False
    Public gintSyohnTenpoLock As Integer = 0
    Public gintAddItem As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' IndexOf gives -1 when the text is absent, so only OS names containing "Vista" or "2008"
        ' after the first character switch the two combo boxes to Popup style.
        If 0 < My.Computer.Info.OSFullName.IndexOf("Vista") Or 0 < My.Computer.Info.OSFullName.IndexOf("2008") Then
            cboPrinter.FlatStyle = FlatStyle.Popup
            cboLayout.FlatStyle = FlatStyle.Popup
        End If
        Init_FuncPanel()
    End Sub

    ''' <summary>
    ''' The argument is accepted but not used, so every overload behaves like the parameterless
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal strArg As String)
        Me.New()
    End Sub

    Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB)
        Me.New()
        gobjCommDB = objCommDB
    End Sub

    Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal strArg As String)
        Me.New()
        gobjCommDB = objCommDB
    End Sub

    Private Sub frmMT0310_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strMSG As String = ""
        Dim intLastItem As Integer

        ' With no shared object from a caller, the form opens its own session, and a failed start
        ' ends the whole process.
        If gobjCommDB Is Nothing Then
            gobjCommDB = New clsCommDB.mclsCommDB
            gobjCommDB.mstrPATH = Application.StartupPath
            gobjCommDB.mstrPGMID = gstrPGMID
            If gobjCommDB.pfc共通開始(Nothing) = False Then
                strMSG = "プログラム開始できませんでした。強制終了いたします。"
                MessageBox.Show(strMSG, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End
            End If
        Else
            gobjCommDB.mstrPGMID = gstrPGMID
            gobjCommDB.psbログ出力("起動")
            mblnCalledFromMenu = True
        End If

        'ASPバージョン対応
        Dim Info As System.Diagnostics.FileVersionInfo
        Info = System.Diagnostics.FileVersionInfo.GetVersionInfo(Application.StartupPath & "\clsCommDB.dll")
        If Val(Info.ProductVersion.Replace(".", "")) >= 2050 Then
            If gobjCommDB.gintSYS_TYPE = 1 Then
                gblnASP = True

                btn12.Width += 10
                btn12.Text = "データ作成"
                Label1.Visible = False
                Label6.Visible = False
                cboPrinter.Visible = False
                cboLayout.Visible = False
                chkCut.Visible = False
                chkOutCut.Visible = False

                btn04.Visible = False

            End If
        End If

        gintIni会社 = gobjCommDB.Xml初期設定.Xml会社
        gintIni店舗 = gobjCommDB.Xml初期設定.Xml店舗
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = gobjCommDB.Xml初期設定.Xml端末
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = gobjCommDB.Xml初期設定.Xml担当者
        gblnIni実行chk = gobjCommDB.Xml初期設定.Xml実行チェック
        gintIni処理店舗 = gobjCommDB.Xml初期設定.Xml処理店舗
        gintIniMATE = gobjCommDB.Xml初期設定.XmlMATE

        'ｲﾆｼｬﾙの設定情報を初期化
        strMSG = fncReadMyIni()
        If strMSG <> "" Then
            strMSG = strMSG + ControlChars.CrLf + _
                     "  " & "プログラムの起動を中止します。"
            MessageBox.Show(strMSG, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End
        End If
        'データグリッドビューのカラム幅を設定
        subXml_to_項目Data()

        'ヘッドコントローラ定義
        subInit_HeadPanel()

        Me.SuspendLayout()
        intLastItem = fnc画面項目セット処理() '画面NO指定
        Me.ResumeLayout()
        ' The returned item count is doubled to index the text box array; a return of 5 selects
        ' gcntTextBox(10).
        mstrLastTextBoxName = gcntTextBox(intLastItem * 2).Name


    End Sub


    Private Sub frmMT0310_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim blnRET As Boolean

        'コメント等初期化、テキストボックスのクリア等
        Call sub画面初期化()
        Me.txt枚数.Text = "1"
        Me.lbl抽出件数.Text = "0"
        'ヘッドコントローラの明細数初期化
        CntHP.mcntHP_Disp()

        tab選択.SelectTab(tabPage抽出)

        ' Refresh draws the cleared screen before the layout list is loaded from the database.
        Me.Refresh() '画面を最終描画

        'レイアウトリストの取得
        blnRET = InitDB()
        If blnRET = False Then
            '共通終了処理
            Me.Close()
        End If
    End Sub

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

End Class
