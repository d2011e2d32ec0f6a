' Declares the designer half of a Windows Forms screen: the controls and grid columns it owns,
' plus a block of Public constants and fields that other modules can share. The only logic is
' Dispose, which releases the designer's component container and then hands off to the base form.
' The constants give fixed indexes for selection items. The fields hold settings, a database
' helper, lookup tables and screen state, and each one starts at its type's default until other
' code fills it.
Imports System.Data.OracleClient
Imports NnsTextBox.NnsTextBox

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMT0310
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when disposing is True, which means an explicit Dispose
        ' call; on a finalizer pass, managed objects must not be touched. The Nothing check covers
        ' a form whose designer added no components that need the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base Form always releases its window handle and child
        ' controls, even when components was Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handler methods elsewhere in the partial class can attach with
    ''' Handles clauses; the same holds for each control and column field below.
    ''' </summary>
    Friend WithEvents txtクラスT As NnsTextBox.NnsTextBox
    Friend WithEvents tabPageDgv As System.Windows.Forms.TabPage
    Friend WithEvents CntHP As cntHaedPanel.cntHeadPanel
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents btn12 As System.Windows.Forms.Button
    Friend WithEvents dgvSyohn As System.Windows.Forms.DataGridView
    Friend WithEvents cboLayout As System.Windows.Forms.ComboBox
    Friend WithEvents lbl抽出件数 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt枚数 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl02 As System.Windows.Forms.Label
    Friend WithEvents lbl06 As System.Windows.Forms.Label
    Friend WithEvents btn06 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl選択数 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents chkCut As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The purchase-date range is split into F and T pairs, each with its own combo box and text
    ''' box, so the start and the end can be set independently.
    ''' </summary>
    Friend WithEvents cbo仕入日T As System.Windows.Forms.ComboBox
    Friend WithEvents lbl仕入日から As System.Windows.Forms.Label
    Friend WithEvents cbo仕入日F As System.Windows.Forms.ComboBox
    Friend WithEvents txt仕入日T As NnsTextBox.NnsTextBox
    Friend WithEvents txt仕入日F As NnsTextBox.NnsTextBox
    Friend WithEvents lbl仕入日 As System.Windows.Forms.Label
    Friend WithEvents chk仕入データ As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkOutCut As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These column fields let code reach each grid column directly by field name instead of by
    ''' index or string key; declaration order here does not set the on-screen column order.
    ''' </summary>
    Friend WithEvents MAISUU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TENPO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BUMON As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SIIRE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MAKER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CLAS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ITAK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UKINS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DKIN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEIKA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TENPO_NM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BUMON_NM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SIIRE_NM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MAKER_NM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HINBAN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COLOR1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SSIZA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UKIN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DKINS As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "メインモジュールと共通の構造体、定数、変数"

    '   定数
#Region "定数"
    ''' <summary>
    ''' Item indexes run from 0 for C_タイトル to 15 for C_仕入日 with no gaps, so they can drive loops or
    ''' index arrays directly.
    ''' </summary>
    Public Const C_タイトル As Integer = 0
    Public Const C_店舗 As Integer = 1      '   項目の後ろに、From-Toの試行回数を入れる
    Public Const C_部門 As Integer = 2      '   配列位置はIndex＋1
    Public Const C_仕入 As Integer = 3
    Public Const C_メーカー As Integer = 4
    Public Const C_クラス As Integer = 5
    Public Const C_レポート As Integer = 6
    Public Const C_商品 As Integer = 7
    Public Const C_担当者 As Integer = 8
    Public Const C_棚番号 As Integer = 9
    Public Const C_登録日付 As Integer = 10
    Public Const C_最終売上 As Integer = 11
    Public Const C_品番 As Integer = 12
    Public Const C_カラー As Integer = 13
    Public Const C_サイズ As Integer = 14
    Public Const C_仕入日 As Integer = 15
    ''' <summary>
    ''' Starts with a backslash, so it can be appended straight to a directory path that has no
    ''' trailing separator; a base folder plus this value yields its Label subfolder.
    ''' </summary>
    Public Const C_DIR_LABEL As String = "\Label"
    ''' <summary>
    ''' Equals the last index, C_仕入日. A VB array declared with this bound, such as a(C_MAX_項目), has
    ''' 16 slots, 0 through 15, one for each item constant.
    ''' </summary>
    Public Const C_MAX_項目 As Integer = 15 '   The number of 項目
    Public Const C_NM_NG As String = "未登録"

#End Region

    '   変数
#Region "変数"
    ''' <summary>
    ''' Numeric settings start at 0 and strings start at Nothing until assigned. Any code that reads
    ''' them before they are loaded sees those defaults, so a 0/1 switch reads as off.
    ''' </summary>
    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gstrIni名称 As String    '店舗名称
    Public gintIni端末 As Integer  '   機の番号
    Public gstrIni端末名称 As String    '機の名前
    Public glngIni担当者 As Long '   ini セクション"初期値",キー"担当者コード"を起動した人に書き換える
    Public gintInt複数起動 As Integer    '内部項目！！ini 0
    Public gstrIniオラクル As String
    '   CSV_READ_PATH=C:\Program Files\MLMETG\Import        '初期値
    Public gstrIniCSV_READ_PATH As String               '初期値
    ''' <summary>
    ''' Kept apart from gstrIniCSV_READ_PATH so that the starting path stays available after this
    ''' one changes.
    ''' </summary>
    Public gstrIniCSV_READ_PATHLast As String          'メニューで設定する。可変
    Public gintIniCSV_READ_Last As Integer
    '   CSV_WRITE_PATH=C:\Program Files\MLMETG\Export       '初期値
    Public gstrIniCSV_WRITE_PATH As String              '初期値
    Public gstrIniCSV_WRITE_PATHLast As String         'メニューで設定する。可変
    Public gintIniCSV_WRITE_Last As Integer
    '   EXCEL_PATH=C:\Program Files\MLMETG\Export           '初期値
    Public gstrIniEXCEL_PATH As String    '  '初期値は、.exeの場所と同じ
    '   PDF_PATH=C:\Program Files\MLMETG\pdf            '   PDFの出力場所 初期値
    Public gstrIniPDF_PATH As String    '  '初期値は、.exeの場所と同じ
    Public gstrIniLOG_PATH As String
    Public gstrIniLOG As String   '   エラーログのファイル名
    Public gintIni端末Level As Integer    '   ini セクション"初期値"キー"セキュリティ"　内部項目
    Public gintIni担当Level As Integer    '   ini セクション"初期値"キー"担当者レベル"　内部項目
    Public gintIniメンテMode As Integer    '   ini セクション"初期値"キー"メンテMode" 内部項目
    Public gblnIni実行chk As Boolean    '   ini セクション"初期値"キー"実行chk"　設定項目
    Public gintIniSuperPassWord As Integer    '   ini セクション"初期値"キー"superPassWord"　設定項目
    Public gintIniPrintNo As Integer    '   ini セクション"初期値"キー"印刷回数"　設定項目
    Public gintIni検索 As Integer    '   ini セクション"初期値"キー"実行chk"　設定項目
    Public gintIni処理店舗 As Integer    '   ini セクション"初期値"キー"実行chk"　設定項目
    Public gintIni週開始曜日 As Integer    '   ini セクション"初期値"キー"週開始曜日"　設定項目
    Public gstrIniプリンター As String    '   ini セクション"初期値"キー"プリンター　内部項目"　
    Public gintIni合計検証 As Integer '　0-OFF　1-On
    Public gintIni複数実行 As Integer  '   ini セクション"初期値"キー"複数実行　内部項目
    Public gintIni履歴実行 As Integer '   ini セクション"初期値"キー"履歴実行　内部項目
    Public gintIniMATE As Integer '　Int　1-mate
    Public gintIni発仕分配 As Integer '　int 　0-OFF 1-ON
    Public gintIni伝票変更Pass As Integer '　int 0-OFF 1-ON
    Public gintIni伝票削除Pass As Integer '　int 0-OFF 1-ON
    Public gintIni下代表示 As Integer '  int 0-OFF 1-ON

    ''' <summary>
    ''' Public shared instance. It is Nothing until assigned, so any database call through it needs
    ''' it set first.
    ''' </summary>
    Public gobjCommDB As clsCommDB.mclsCommDB

    ''' <summary>
    ''' Declared with Dim, which makes it Private at class level, unlike the Public fields around
    ''' it. It is not WithEvents, so its events need AddHandler rather than Handles.
    ''' </summary>
    Dim TextEditCtrl As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Public DataTables, each Nothing until assigned; other code may load or replace any of them.
    ''' </summary>
    Public gdtbTenpo As DataTable
    Public gdtbTanto As DataTable
    Public gdtbBumon As DataTable
    Public gdtbSiire As DataTable
    Public gdtbMaker As DataTable
    Public gdtbClass As DataTable
    Public gdtbHinban As DataTable
    Public gdtbColor As DataTable
    Public gdtbSize As DataTable

    Private mXml画面定義 As XmlData

    Private mblnCopyFromTo As Boolean           '   Fromフィールドの値をToフィールドにコピー指示

    Private mblnFlgCancel As Boolean


    'メニューから呼ばれたか否か示すフラグ
    Private mblnCalledFromMenu As Boolean
#End Region
#End Region

End Class
