' Sets up a search form whose items each take a From/To range. It reads a Shift_JIS XML file into
' mXml画面定義, then splits each item's comma-separated definition into gudt項目Data, and builds the
' header panel, function keys and text-box numbering. Date buttons open the calendar through
' subShowCalendar. When mFrmMCalender.mblnOutFlag is set afterwards, focus moves on, and a From
' date can be copied into its To box. Each text box's Tag is the same number as its slot in
' gcntTextBox, so tag-based code can find the box. fncReadMyIni must succeed before
' subXml_to_項目Data can read mXml画面定義.
Option Strict Off
Option Explicit On

Partial Public Class frmMT0310
    Inherits System.Windows.Forms.Form

    '他の画面から渡されたパラメータ項目　↓************************
    '           ☆            ☆            ☆            ☆            ☆
    '店舗番号、端末番号、担当者は共有されていませんが、情報が使用されます。
    '他の画面から渡されたパラメータ項目　↑************************

    '------  Xml用フィールド ↓  ----------------
    '------  Xml用フィールド ↑  ----------------

#Region "Windows フォーム デザイナで生成されたコード "

#End Region

    ''' <summary>
    ''' The To side only moves focus; there is no copy step, unlike the From handlers.
    ''' </summary>
    Private Sub cbo登録日付T_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo登録日付T.Click
        subShowCalendar(Me.txt登録日付T)
        ' Focus advances only when the calendar form's mblnOutFlag is set; otherwise it stays on
        ' the date box. SelectNextControl moves forward over tab stops, looks into nested
        ' containers and wraps around.
        If mFrmMCalender.mblnOutFlag Then
            Me.SelectNextControl(Me.txt登録日付T, True, True, True, True)
        End If
    End Sub

    Private Sub cbo最終売上F_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo最終売上F.Click
        subShowCalendar(Me.txt最終売上F)
        If mFrmMCalender.mblnOutFlag Then
            ' With copy flag 1, picking 2024/05/01 as the From date also puts 2024/05/01 in the To
            ' box, a one-day range. Any other flag value leaves the To box as it was.
            If gudt項目Data(C_最終売上).mintCopyFlag = 1 Then '複写フラグON
                ' The copy is done before focus leaves the From box, so the To box already holds
                ' the date when it is reached.
                Me.txt最終売上T.Text = Me.txt最終売上F.Text
            End If
            Me.SelectNextControl(Me.txt最終売上F, True, True, True, True)
        End If
    End Sub

    Private Sub cbo最終売上T_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo最終売上T.Click
        subShowCalendar(Me.txt最終売上T)
        If mFrmMCalender.mblnOutFlag Then
            Me.SelectNextControl(Me.txt最終売上T, True, True, True, True)
        End If
    End Sub

    Private Sub cbo仕入日F_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入日F.Click
        subShowCalendar(Me.txt仕入日F)
        If mFrmMCalender.mblnOutFlag Then
            ' Same copy rule as the last-sale dates: flag 1 mirrors the From purchase date into
            ' the To box.
            If gudt項目Data(C_仕入日).mintCopyFlag = 1 Then '複写フラグON
                Me.txt仕入日T.Text = Me.txt仕入日F.Text
            End If
            Me.SelectNextControl(Me.txt仕入日F, True, True, True, True)
        End If
    End Sub

    Private Sub cbo仕入日T_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo仕入日T.Click
        subShowCalendar(Me.txt仕入日T)
        If mFrmMCalender.mblnOutFlag Then
            Me.SelectNextControl(Me.txt仕入日T, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' ラベルレイアウトファイル一覧を取得するする。
    ''' </summary>
    Private Sub SetLayoutFiles(ByVal strDirLabel As String, ByVal cbo As ComboBox)
        'フォルダが存在しない？
        If Not My.Computer.FileSystem.DirectoryExists(strDirLabel) Then Exit Sub

        ' Adds bare file names without the directory. A missing folder leaves the combo untouched.
        Dim dirFileInfo As System.IO.FileInfo
        Dim dirFile As String
        ' Only *.mllay files directly in the folder are listed, not those in subfolders.
        For Each dirFile In My.Computer.FileSystem.GetFiles(strDirLabel, FileIO.SearchOption.SearchTopLevelOnly, "*.mllay")
            dirFileInfo = My.Computer.FileSystem.GetFileInfo(dirFile)
            ' Items are appended and never cleared, so calling this twice for one combo lists
            ' every file twice.
            cbo.Items.Add(dirFileInfo.Name)
        Next

        ' Selects the first entry when there is one; an empty list keeps the current
        ' SelectedIndex.
        If 0 < cbo.Items.Count Then cbo.SelectedIndex = 0
    End Sub

    Private Sub SetPrinterDrivers(ByVal strFindPrinter As String, ByVal cbo As ComboBox)
        For Each name As String In Printing.PrinterSettings.InstalledPrinters
            ' Substring match with String.IndexOf, which is case-sensitive. An empty search string
            ' gives 0 for every name, so all installed printers are added.
            If 0 <= name.IndexOf(strFindPrinter) Then cbo.Items.Add(name)
        Next name

        If 0 < cbo.Items.Count Then cbo.SelectedIndex = 0
    End Sub

    '----------------------------------------------------
    '   ヘッドパネル制御
    '----------------------------------------------------
    Private Sub subInit_HeadPanel()

        '初期化
        With Me.CntHP
            ' The panel is reset before its nine name slots are filled.
            .mcntHP_Init()
            ' The title comes from Memo1 of item 0, so the XML definitions should be converted
            ' before this runs.
            .mcntHP_NAME(0) = RTrim(gudt項目Data(0).mstrMemo1)
            .mcntHP_NAME(1) = gstrName
            .mcntHP_NAME(2) = gstrVER
            .mcntHP_NAME(3) = "店舗番号:"
            .mcntHP_NAME(4) = gintIni店舗.ToString
            .mcntHP_NAME(5) = "端末番号:"
            .mcntHP_NAME(6) = gintIni端末.ToString
            .mcntHP_NAME(7) = "担当者:"
            .mcntHP_NAME(8) = glngIni担当者.ToString
        End With

        With Me
            .MaximizeBox = False
            .MinimizeBox = False
            .ControlBox = False
            .StartPosition = FormStartPosition.CenterScreen
            ' KeyPreview lets the form see function keys before the focused control handles them.
            .KeyPreview = True
            ' Caption removes every space from the title. A title of "タグ 発行" gives "MT0310 タグ発行".
            .Text = "MT0310 " & Replace(.CntHP.mcntHP_NAME(0), " ", "")
            .FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        End With

        '各テキストボックスに項目タグをセット
        With Me
            ' Tags run 1 to 30 in From/To pairs, odd for From and even for To. Each number matches
            ' the gcntTextBox index assigned below.
            .txt店舗F.Tag = 1
            .txt店舗T.Tag = 2
            .txt部門F.Tag = 3
            .txt部門T.Tag = 4
            .txt仕入F.Tag = 5
            .txt仕入T.Tag = 6
            .txtメーカF.Tag = 7
            .txtメーカT.Tag = 8
            .txtクラスF.Tag = 9
            .txtクラスT.Tag = 10
            .txtレポートF.Tag = 11
            .txtレポートT.Tag = 12
            .txt商品F.Tag = 13
            .txt商品T.Tag = 14
            .txt担当者F.Tag = 15
            .txt担当者T.Tag = 16
            .txt棚番号F.Tag = 17
            .txt棚番号T.Tag = 18
            .txt登録日付F.Tag = 19
            .txt登録日付T.Tag = 20
            .txt最終売上F.Tag = 21
            .txt最終売上T.Tag = 22
            .txt品番F.Tag = 23
            .txt品番T.Tag = 24
            .txtカラーF.Tag = 25
            .txtカラーT.Tag = 26
            .txtサイズF.Tag = 27
            .txtサイズT.Tag = 28
            .txt仕入日F.Tag = 29
            .txt仕入日T.Tag = 30
        End With

        '各comboにテキストボックスを設定
        With Me
            ' Each combo's Tag holds the text box it fills, so a shared handler can reach the box
            ' from the sender. レポート, 商品 and 棚番号 get no combo here.
            .cbo店舗F.Tag = .txt店舗F
            .cbo店舗T.Tag = .txt店舗T
            .cbo部門F.Tag = .txt部門F
            .cbo部門T.Tag = .txt部門T
            .cbo仕入F.Tag = .txt仕入F
            .cbo仕入T.Tag = .txt仕入T
            .cboメーカF.Tag = .txtメーカF
            .cboメーカT.Tag = .txtメーカT
            .cboクラスF.Tag = .txtクラスF
            .cboクラスT.Tag = .txtクラスT
            .cbo担当者F.Tag = .txt担当者F
            .cbo担当者T.Tag = .txt担当者T
            .cbo登録日付F.Tag = .txt登録日付F
            .cbo登録日付T.Tag = .txt登録日付T
            .cbo最終売上F.Tag = .txt最終売上F
            .cbo最終売上T.Tag = .txt最終売上F
            .cbo品番F.Tag = .txt品番F
            .cbo品番T.Tag = .txt品番T
            .cboカラーF.Tag = .txtカラーF
            .cboカラーT.Tag = .txtカラーT
            .cboサイズF.Tag = .txtサイズF
            .cboサイズT.Tag = .txtサイズT
            .cbo仕入日F.Tag = .txt仕入日F
            .cbo仕入日T.Tag = .txt仕入日T
        End With

        With Me
            ' Fills slots 1 to 30 of the shared gcntTextBox array; slot 0 is not set here.
            gcntTextBox(1) = .txt店舗F
            gcntTextBox(2) = .txt店舗T
            gcntTextBox(3) = .txt部門F
            gcntTextBox(4) = .txt部門T
            gcntTextBox(5) = .txt仕入F
            gcntTextBox(6) = .txt仕入T
            gcntTextBox(7) = .txtメーカF
            gcntTextBox(8) = .txtメーカT
            gcntTextBox(9) = .txtクラスF
            gcntTextBox(10) = .txtクラスT
            gcntTextBox(11) = .txtレポートF
            gcntTextBox(12) = .txtレポートT
            gcntTextBox(13) = .txt商品F
            gcntTextBox(14) = .txt商品T
            gcntTextBox(15) = .txt担当者F
            gcntTextBox(16) = .txt担当者T
            gcntTextBox(17) = .txt棚番号F
            gcntTextBox(18) = .txt棚番号T
            gcntTextBox(19) = .txt登録日付F
            gcntTextBox(20) = .txt登録日付T
            gcntTextBox(21) = .txt最終売上F
            gcntTextBox(22) = .txt最終売上T
            gcntTextBox(23) = .txt品番F
            gcntTextBox(24) = .txt品番T
            gcntTextBox(25) = .txtカラーF
            gcntTextBox(26) = .txtカラーT
            gcntTextBox(27) = .txtサイズF
            gcntTextBox(28) = .txtサイズT
            gcntTextBox(29) = .txt仕入日F
            gcntTextBox(30) = .txt仕入日T
        End With

    End Sub

    ''' <summary>
    ''' Colours and visibility are set for F1 to F12 except F8 and F10. Only F1 to F4 and F11, with
    ''' their labels, are left visible.
    ''' </summary>
    Private Sub Init_FuncPanel()

        Dim cFUNCTION_KEY_FORE As Color = Color.Black
        Dim cFUNCTION_KEY_FORE_F5 As Color = Color.FromArgb(40, 255, 40)
        Dim cFUNCTION_KEY_FORE_F6 As Color = Color.FromArgb(255, 130, 0)
        Dim cFUNCTION_KEY_FORE_F7 As Color = Color.FromArgb(255, 0, 130)
        Dim cFUNCTION_KEY_FORE_F12 As Color = Color.FromArgb(0, 130, 255)

        Dim cFUNCTION_KEY_BACK0 As Color = Color.FromArgb(235, 235, 235)
        Dim cFUNCTION_KEY_BACK1 As Color = Color.FromArgb(190, 255, 190)
        Dim cFUNCTION_KEY_BACK2 As Color = Color.FromArgb(255, 255, 190)
        Dim cFUNCTION_KEY_BACK3 As Color = Color.FromArgb(255, 190, 255)
        Dim cFUNCTION_KEY_BACK4 As Color = Color.FromArgb(190, 255, 255)

        'F1
        Me.btn01.BackColor = Color.LightCoral
        ' Each button's colours are set as a pair, so every background has a matching text colour.
        Me.btn01.ForeColor = Color.Black
        'F2
        Me.btn02.BackColor = Color.LightGray
        Me.btn02.ForeColor = Color.Black
        'F3
        Me.btn03.BackColor = Color.LightPink
        Me.btn03.ForeColor = Color.Red
        'F4
        Me.btn04.BackColor = cFUNCTION_KEY_BACK0
        Me.btn04.ForeColor = cFUNCTION_KEY_FORE
        'F5
        Me.btn05.BackColor = cFUNCTION_KEY_BACK1
        Me.btn05.ForeColor = cFUNCTION_KEY_FORE_F5
        'F6
        Me.btn06.BackColor = cFUNCTION_KEY_BACK2
        Me.btn06.ForeColor = cFUNCTION_KEY_FORE_F6
        'F9
        Me.btn09.BackColor = cFUNCTION_KEY_BACK4
        Me.btn09.ForeColor = cFUNCTION_KEY_FORE_F12
        'F11
        Me.btn11.BackColor = Color.LightGray
        Me.btn11.ForeColor = Color.Black
        'F12
        Me.btn12.BackColor = Color.WhiteSmoke
        Me.btn12.ForeColor = Color.DarkGreen

        'F1
        Me.btn01.Visible = True
        'F2
        Me.btn02.Visible = True
        'F3
        Me.btn03.Visible = True
        'F4
        Me.btn04.Visible = True
        'F5
        Me.btn05.Visible = False
        'F6
        Me.btn06.Visible = False
        'F7
        Me.btn07.Visible = False
        'F9
        Me.btn09.Visible = False
        'F11
        Me.btn11.Visible = True
        'F12
        Me.btn12.Visible = False

        'F1
        Me.lbl01.Visible = True
        'F2
        Me.lbl02.Visible = True
        'F3
        Me.lbl03.Visible = True
        'F4
        Me.lbl04.Visible = True
        'F5
        Me.lbl05.Visible = False
        'F6
        Me.lbl06.Visible = False
        'F7
        Me.lbl07.Visible = False
        'F9
        Me.lbl09.Visible = False
        'F11
        Me.lbl11.Visible = True
        'F12
        Me.lbl12.Visible = False

    End Sub

    '------------------------------------------------------------------------------
    '   カスタマイズXML読込処理
    '   ライブラリのFORM_LOADの中で、各コントロールロード中に呼び出される予定。
    '------------------------------------------------------------------------------
    Private Function fncReadMyIni() As String

        ' Application.StartupPath has no trailing separator, which is why the name starts with a
        ' backslash.
        Const strINI_FILE_NAME As String = "\INI\MT0310_タグ発行.xml"
        Dim strXmlFilename As String = Application.StartupPath & strINI_FILE_NAME
        ' The XML must be saved in Shift_JIS; other encodings would misread the Japanese element
        ' text.
        Const LC_CODE_PAGE As String = "Shift_JIS"

        ''------  Xmlシリアル化 ↓  ----------------
        Dim udtEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding(LC_CODE_PAGE)
        ' The serializer maps the file onto the XmlData type, so element names must match its
        ' members.
        Dim xmlSerializer As New System.Xml.Serialization.XmlSerializer(GetType(XmlData))

        Dim strMsg As String = ""

        ' Returns an empty string on success. On failure it returns a message and mXml画面定義 keeps
        ' its previous value.
        Try

            'XMLファイル読込
            Using fs As New System.IO.StreamReader(strXmlFilename, udtEncoding)
                Me.mXml画面定義 = CType(xmlSerializer.Deserialize(fs), XmlData)
            End Using

        Catch ex As System.IO.FileNotFoundException
            ' Only a missing file gets this message. A missing INI folder raises
            ' DirectoryNotFoundException and falls to the general message below.
            strMsg = "設定ファイル MT0310_タグ発行.xml が在りません。"
        Catch ex As Exception
            strMsg = "設定ファイル MT0310_タグ発行.xml の取得エラー。"
        End Try

        Return strMsg
    End Function

    '------------------------------------------------------------------------------
    ''   カスタマイズXML項目定義→項目定義用クラス　変換処理
    '------------------------------------------------------------------------------
    Private Sub subXml_to_項目Data()

        Dim strData() As String

        ' Each definition is one comma-separated string. Split returns a single empty element for
        ' an empty or missing value, and the converter then fails when it reads index 1.
        strData = Split(mXml画面定義.Xmlタイトル, ",")
        sub各項目定義変換処理(strData, C_タイトル)
        strData = Split(mXml画面定義.Xml店舗, ",")
        sub各項目定義変換処理(strData, C_店舗)
        strData = Split(mXml画面定義.Xml部門, ",")
        sub各項目定義変換処理(strData, C_部門)
        strData = Split(mXml画面定義.Xml仕入, ",")
        sub各項目定義変換処理(strData, C_仕入)
        strData = Split(mXml画面定義.Xmlメーカー, ",")
        sub各項目定義変換処理(strData, C_メーカー)
        strData = Split(mXml画面定義.Xmlクラス, ",")
        sub各項目定義変換処理(strData, C_クラス)
        strData = Split(mXml画面定義.Xmlレポート, ",")
        sub各項目定義変換処理(strData, C_レポート)
        strData = Split(mXml画面定義.Xml商品, ",")
        sub各項目定義変換処理(strData, C_商品)
        strData = Split(mXml画面定義.Xml担当者, ",")
        sub各項目定義変換処理(strData, C_担当者)
        strData = Split(mXml画面定義.Xml棚番号, ",")
        sub各項目定義変換処理(strData, C_棚番号)
        strData = Split(mXml画面定義.Xml登録日付, ",")
        sub各項目定義変換処理(strData, C_登録日付)
        strData = Split(mXml画面定義.Xml最終売上, ",")
        sub各項目定義変換処理(strData, C_最終売上)
        strData = Split(mXml画面定義.Xml品番, ",")
        sub各項目定義変換処理(strData, C_品番)
        strData = Split(mXml画面定義.Xmlカラー, ",")
        sub各項目定義変換処理(strData, C_カラー)
        strData = Split(mXml画面定義.Xmlサイズ, ",")
        sub各項目定義変換処理(strData, C_サイズ)
        ' 仕入日 alone is optional. If the XML lacks that element, its gudt項目Data entry keeps
        ' whatever it held before.
        If mXml画面定義.Xml仕入日 Is Nothing = False Then
            strData = Split(mXml画面定義.Xml仕入日, ",")
            sub各項目定義変換処理(strData, C_仕入日)
        End If
    End Sub


    ''' <summary>
    ''' Reads fields 1 to 18 and ignores field 0, so each definition needs at least 19 fields or an
    ''' IndexOutOfRangeException is raised. With Option Strict Off, strings are converted implicitly
    ''' to the numeric members, so non-numeric text there throws.
    ''' </summary>
    Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)

        With gudt項目Data(intI)
            .mstrName = strData(1).Trim
            ' Fields 2 to 12 are layout and behaviour settings copied in order: flag, key, X and Y
            ' position, index, tab stop, home, order, note flag, note text and To-text flag.
            .mintFlag = strData(2)
            .mintKey = strData(3)
            .mintPosX = strData(4)
            .mintPosY = strData(5)
            .mintIndex = strData(6)
            .mintTabStop = strData(7)
            .mintHome = strData(8)
            .mintOrder = strData(9)
            .mintNoteFlag = strData(10)
            .mstrNoteContents = strData(11)
            .mintToTxtFlag = strData(12)
            ' 品番 keeps its initial From/To values as trimmed text, so a value such as " A01 " is
            ' stored as "A01". Other items convert fields 13 and 14 to numbers, and letters there
            ' would throw.
            If intI = C_品番 Then
                .mstrInitFrom = strData(13).Trim
                .mstrInitTo = strData(14).Trim
            Else
                .mlngInitFrom = strData(13)
                .mlngInitTo = strData(14)
            End If
            ' Field 16 is the copy flag that the calendar handlers test for 1.
            .mintNnsMaxByte = strData(15)
            .mintCopyFlag = strData(16)
            ' The two memo fields are trimmed. Memo1 of item 0 becomes the header title.
            .mstrMemo1 = strData(17).Trim
            .mstrMemo2 = strData(18).Trim
        End With

    End Sub

End Class
