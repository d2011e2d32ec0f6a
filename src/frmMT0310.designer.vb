Partial Class frmMT0310
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMT0310))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cntPanel1 = New System.Windows.Forms.Panel()
        Me.lbl06 = New System.Windows.Forms.Label()
        Me.btn06 = New System.Windows.Forms.Button()
        Me.MLmeControl1 = New AxMLMECONTROLLib.AxMLmeControl()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.btn12 = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lbl09 = New System.Windows.Forms.Label()
        Me.lbl07 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.lbl05 = New System.Windows.Forms.Label()
        Me.lbl04 = New System.Windows.Forms.Label()
        Me.lbl03 = New System.Windows.Forms.Label()
        Me.lbl02 = New System.Windows.Forms.Label()
        Me.btn11 = New System.Windows.Forms.Button()
        Me.btn09 = New System.Windows.Forms.Button()
        Me.btn07 = New System.Windows.Forms.Button()
        Me.btn05 = New System.Windows.Forms.Button()
        Me.btn04 = New System.Windows.Forms.Button()
        Me.btn01 = New System.Windows.Forms.Button()
        Me.btn02 = New System.Windows.Forms.Button()
        Me.btn03 = New System.Windows.Forms.Button()
        Me.lbl01 = New System.Windows.Forms.Label()
        Me.tab選択 = New System.Windows.Forms.TabControl()
        Me.tabPage抽出 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk仕入データ = New System.Windows.Forms.CheckBox()
        Me.cbo仕入日T = New System.Windows.Forms.ComboBox()
        Me.lbl仕入日から = New System.Windows.Forms.Label()
        Me.cbo仕入日F = New System.Windows.Forms.ComboBox()
        Me.txt仕入日T = New NnsTextBox.NnsTextBox()
        Me.txt仕入日F = New NnsTextBox.NnsTextBox()
        Me.lbl仕入日 = New System.Windows.Forms.Label()
        Me.lbl仕入T = New System.Windows.Forms.Label()
        Me.lbl商品F = New System.Windows.Forms.Label()
        Me.lbl担当者T = New System.Windows.Forms.Label()
        Me.lbl商品T = New System.Windows.Forms.Label()
        Me.lbl担当者F = New System.Windows.Forms.Label()
        Me.lblサイズから = New System.Windows.Forms.Label()
        Me.lbl店舗T = New System.Windows.Forms.Label()
        Me.cboサイズT = New System.Windows.Forms.ComboBox()
        Me.lbl店舗F = New System.Windows.Forms.Label()
        Me.cboサイズF = New System.Windows.Forms.ComboBox()
        Me.lbl店舗 = New System.Windows.Forms.Label()
        Me.txtサイズT = New NnsTextBox.NnsTextBox()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.txtサイズF = New NnsTextBox.NnsTextBox()
        Me.txt店舗F = New NnsTextBox.NnsTextBox()
        Me.lblサイズ = New System.Windows.Forms.Label()
        Me.txt店舗T = New NnsTextBox.NnsTextBox()
        Me.lblサイズF = New System.Windows.Forms.Label()
        Me.txt担当者F = New NnsTextBox.NnsTextBox()
        Me.lblサイズT = New System.Windows.Forms.Label()
        Me.txt担当者T = New NnsTextBox.NnsTextBox()
        Me.lblカラーから = New System.Windows.Forms.Label()
        Me.cbo店舗F = New System.Windows.Forms.ComboBox()
        Me.cboカラーT = New System.Windows.Forms.ComboBox()
        Me.cbo店舗T = New System.Windows.Forms.ComboBox()
        Me.cboカラーF = New System.Windows.Forms.ComboBox()
        Me.cbo担当者F = New System.Windows.Forms.ComboBox()
        Me.txtカラーT = New NnsTextBox.NnsTextBox()
        Me.cbo担当者T = New System.Windows.Forms.ComboBox()
        Me.txtカラーF = New NnsTextBox.NnsTextBox()
        Me.lbl店舗から = New System.Windows.Forms.Label()
        Me.lblカラー = New System.Windows.Forms.Label()
        Me.lbl担当者から = New System.Windows.Forms.Label()
        Me.lblカラーF = New System.Windows.Forms.Label()
        Me.lbl登録日付 = New System.Windows.Forms.Label()
        Me.lblカラーT = New System.Windows.Forms.Label()
        Me.txt登録日付F = New NnsTextBox.NnsTextBox()
        Me.lbl品番から = New System.Windows.Forms.Label()
        Me.txt登録日付T = New NnsTextBox.NnsTextBox()
        Me.cbo品番T = New System.Windows.Forms.ComboBox()
        Me.cbo登録日付F = New System.Windows.Forms.ComboBox()
        Me.cbo品番F = New System.Windows.Forms.ComboBox()
        Me.lbl登録日付から = New System.Windows.Forms.Label()
        Me.txt品番T = New NnsTextBox.NnsTextBox()
        Me.lbl部門T = New System.Windows.Forms.Label()
        Me.txt品番F = New NnsTextBox.NnsTextBox()
        Me.lbl部門F = New System.Windows.Forms.Label()
        Me.lbl品番 = New System.Windows.Forms.Label()
        Me.lbl部門 = New System.Windows.Forms.Label()
        Me.lbl品番F = New System.Windows.Forms.Label()
        Me.txt部門F = New NnsTextBox.NnsTextBox()
        Me.lbl品番T = New System.Windows.Forms.Label()
        Me.txt部門T = New NnsTextBox.NnsTextBox()
        Me.cbo最終売上T = New System.Windows.Forms.ComboBox()
        Me.cbo部門F = New System.Windows.Forms.ComboBox()
        Me.lbl最終売上から = New System.Windows.Forms.Label()
        Me.lbl部門から = New System.Windows.Forms.Label()
        Me.cbo最終売上F = New System.Windows.Forms.ComboBox()
        Me.cbo部門T = New System.Windows.Forms.ComboBox()
        Me.txt最終売上T = New NnsTextBox.NnsTextBox()
        Me.lbl仕入F = New System.Windows.Forms.Label()
        Me.txt最終売上F = New NnsTextBox.NnsTextBox()
        Me.lbl仕入 = New System.Windows.Forms.Label()
        Me.lbl最終売上 = New System.Windows.Forms.Label()
        Me.txt仕入F = New NnsTextBox.NnsTextBox()
        Me.lbl棚番号から = New System.Windows.Forms.Label()
        Me.txt仕入T = New NnsTextBox.NnsTextBox()
        Me.txt棚番号T = New NnsTextBox.NnsTextBox()
        Me.cbo仕入F = New System.Windows.Forms.ComboBox()
        Me.txt棚番号F = New NnsTextBox.NnsTextBox()
        Me.lbl仕入から = New System.Windows.Forms.Label()
        Me.lbl棚番号 = New System.Windows.Forms.Label()
        Me.cbo仕入T = New System.Windows.Forms.ComboBox()
        Me.cbo登録日付T = New System.Windows.Forms.ComboBox()
        Me.lblメーカT = New System.Windows.Forms.Label()
        Me.lbl商品から = New System.Windows.Forms.Label()
        Me.lblメーカF = New System.Windows.Forms.Label()
        Me.txt商品T = New NnsTextBox.NnsTextBox()
        Me.lblメーカ = New System.Windows.Forms.Label()
        Me.txt商品F = New NnsTextBox.NnsTextBox()
        Me.txtメーカF = New NnsTextBox.NnsTextBox()
        Me.lbl商品 = New System.Windows.Forms.Label()
        Me.txtメーカT = New NnsTextBox.NnsTextBox()
        Me.lblレポートから = New System.Windows.Forms.Label()
        Me.cboメーカF = New System.Windows.Forms.ComboBox()
        Me.txtレポートT = New NnsTextBox.NnsTextBox()
        Me.lblメーカから = New System.Windows.Forms.Label()
        Me.txtレポートF = New NnsTextBox.NnsTextBox()
        Me.cboメーカT = New System.Windows.Forms.ComboBox()
        Me.lblレポート = New System.Windows.Forms.Label()
        Me.lblクラスT = New System.Windows.Forms.Label()
        Me.cboクラスT = New System.Windows.Forms.ComboBox()
        Me.lblクラスF = New System.Windows.Forms.Label()
        Me.lblクラスから = New System.Windows.Forms.Label()
        Me.lblクラス = New System.Windows.Forms.Label()
        Me.cboクラスF = New System.Windows.Forms.ComboBox()
        Me.txtクラスF = New NnsTextBox.NnsTextBox()
        Me.txtクラスT = New NnsTextBox.NnsTextBox()
        Me.tabPageDgv = New System.Windows.Forms.TabPage()
        Me.chkOutCut = New System.Windows.Forms.CheckBox()
        Me.chkCut = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl選択数 = New System.Windows.Forms.Label()
        Me.dgvSyohn = New System.Windows.Forms.DataGridView()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.cboLayout = New System.Windows.Forms.ComboBox()
        Me.lbl抽出件数 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt枚数 = New NnsTextBox.NnsTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboPrinter = New System.Windows.Forms.ComboBox()
        Me.MAISUU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TENPO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BUMON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SIIRE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MAKER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CLAS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ITAK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UKINS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DKIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEIKA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TENPO_NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BUMON_NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SIIRE_NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MAKER_NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HINBAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COLOR1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SSIZA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UKIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DKINS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cntPanel1.SuspendLayout()
        CType(Me.MLmeControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab選択.SuspendLayout()
        Me.tabPage抽出.SuspendLayout()
        Me.tabPageDgv.SuspendLayout()
        CType(Me.dgvSyohn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(524, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 488
        Me.Label1.Text = "レイアウト"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cntPanel1
        '
        Me.cntPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cntPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cntPanel1.Controls.Add(Me.lbl06)
        Me.cntPanel1.Controls.Add(Me.btn06)
        Me.cntPanel1.Controls.Add(Me.MLmeControl1)
        Me.cntPanel1.Controls.Add(Me.lbl12)
        Me.cntPanel1.Controls.Add(Me.btn12)
        Me.cntPanel1.Controls.Add(Me.lblMessage)
        Me.cntPanel1.Controls.Add(Me.lbl09)
        Me.cntPanel1.Controls.Add(Me.lbl07)
        Me.cntPanel1.Controls.Add(Me.ProgressBar1)
        Me.cntPanel1.Controls.Add(Me.lbl11)
        Me.cntPanel1.Controls.Add(Me.lbl05)
        Me.cntPanel1.Controls.Add(Me.lbl04)
        Me.cntPanel1.Controls.Add(Me.lbl03)
        Me.cntPanel1.Controls.Add(Me.lbl02)
        Me.cntPanel1.Controls.Add(Me.btn11)
        Me.cntPanel1.Controls.Add(Me.btn09)
        Me.cntPanel1.Controls.Add(Me.btn07)
        Me.cntPanel1.Controls.Add(Me.btn05)
        Me.cntPanel1.Controls.Add(Me.btn04)
        Me.cntPanel1.Controls.Add(Me.btn01)
        Me.cntPanel1.Controls.Add(Me.btn02)
        Me.cntPanel1.Controls.Add(Me.btn03)
        Me.cntPanel1.Controls.Add(Me.lbl01)
        Me.cntPanel1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cntPanel1.Location = New System.Drawing.Point(0, 604)
        Me.cntPanel1.Name = "cntPanel1"
        Me.cntPanel1.Size = New System.Drawing.Size(1016, 99)
        Me.cntPanel1.TabIndex = 1
        '
        'lbl06
        '
        Me.lbl06.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl06.BackColor = System.Drawing.Color.Silver
        Me.lbl06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl06.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl06.Location = New System.Drawing.Point(468, 40)
        Me.lbl06.Name = "lbl06"
        Me.lbl06.Size = New System.Drawing.Size(78, 20)
        Me.lbl06.TabIndex = 15
        Me.lbl06.Text = "F6"
        Me.lbl06.Visible = False
        '
        'btn06
        '
        Me.btn06.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn06.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn06.Location = New System.Drawing.Point(468, 60)
        Me.btn06.Name = "btn06"
        Me.btn06.Size = New System.Drawing.Size(86, 32)
        Me.btn06.TabIndex = 4
        Me.btn06.Tag = "5"
        Me.btn06.Text = "選択解除"
        Me.btn06.UseVisualStyleBackColor = True
        Me.btn06.Visible = False
        '
        'MLmeControl1
        '
        Me.MLmeControl1.Enabled = True
        Me.MLmeControl1.Location = New System.Drawing.Point(793, 5)
        Me.MLmeControl1.Name = "MLmeControl1"
        Me.MLmeControl1.OcxState = CType(resources.GetObject("MLmeControl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MLmeControl1.Size = New System.Drawing.Size(28, 28)
        Me.MLmeControl1.TabIndex = 490
        '
        'lbl12
        '
        Me.lbl12.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl12.BackColor = System.Drawing.Color.Silver
        Me.lbl12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl12.Location = New System.Drawing.Point(900, 40)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(78, 20)
        Me.lbl12.TabIndex = 19
        Me.lbl12.Text = "F12"
        '
        'btn12
        '
        Me.btn12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn12.Location = New System.Drawing.Point(900, 60)
        Me.btn12.Name = "btn12"
        Me.btn12.Size = New System.Drawing.Size(80, 32)
        Me.btn12.TabIndex = 1
        Me.btn12.Tag = "11"
        Me.btn12.Text = "印刷"
        Me.btn12.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMessage.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMessage.Location = New System.Drawing.Point(20, 8)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(764, 26)
        Me.lblMessage.TabIndex = 21
        Me.lblMessage.Text = "処理中です"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl09
        '
        Me.lbl09.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl09.BackColor = System.Drawing.Color.Silver
        Me.lbl09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl09.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl09.Location = New System.Drawing.Point(704, 40)
        Me.lbl09.Name = "lbl09"
        Me.lbl09.Size = New System.Drawing.Size(78, 20)
        Me.lbl09.TabIndex = 17
        Me.lbl09.Text = "F9"
        '
        'lbl07
        '
        Me.lbl07.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl07.BackColor = System.Drawing.Color.Silver
        Me.lbl07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl07.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl07.Location = New System.Drawing.Point(556, 40)
        Me.lbl07.Name = "lbl07"
        Me.lbl07.Size = New System.Drawing.Size(78, 20)
        Me.lbl07.TabIndex = 16
        Me.lbl07.Text = "F7"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Enabled = False
        Me.ProgressBar1.Location = New System.Drawing.Point(804, 16)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(192, 16)
        Me.ProgressBar1.TabIndex = 20
        '
        'lbl11
        '
        Me.lbl11.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl11.BackColor = System.Drawing.Color.Silver
        Me.lbl11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl11.Location = New System.Drawing.Point(804, 40)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(78, 20)
        Me.lbl11.TabIndex = 18
        Me.lbl11.Text = "F11"
        '
        'lbl05
        '
        Me.lbl05.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl05.BackColor = System.Drawing.Color.Silver
        Me.lbl05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl05.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl05.Location = New System.Drawing.Point(380, 40)
        Me.lbl05.Name = "lbl05"
        Me.lbl05.Size = New System.Drawing.Size(78, 20)
        Me.lbl05.TabIndex = C_サイズ
        Me.lbl05.Text = "F5"
        Me.lbl05.Visible = False
        '
        'lbl04
        '
        Me.lbl04.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl04.BackColor = System.Drawing.Color.Silver
        Me.lbl04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl04.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl04.Location = New System.Drawing.Point(264, 40)
        Me.lbl04.Name = "lbl04"
        Me.lbl04.Size = New System.Drawing.Size(78, 20)
        Me.lbl04.TabIndex = C_カラー
        Me.lbl04.Text = "F4"
        '
        'lbl03
        '
        Me.lbl03.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl03.BackColor = System.Drawing.Color.Silver
        Me.lbl03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl03.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl03.Location = New System.Drawing.Point(184, 40)
        Me.lbl03.Name = "lbl03"
        Me.lbl03.Size = New System.Drawing.Size(78, 20)
        Me.lbl03.TabIndex = C_品番
        Me.lbl03.Text = "F3"
        '
        'lbl02
        '
        Me.lbl02.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl02.BackColor = System.Drawing.Color.Silver
        Me.lbl02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl02.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl02.Location = New System.Drawing.Point(96, 40)
        Me.lbl02.Name = "lbl02"
        Me.lbl02.Size = New System.Drawing.Size(78, 20)
        Me.lbl02.TabIndex = C_最終売上
        Me.lbl02.Text = "F2"
        Me.lbl02.Visible = False
        '
        'btn11
        '
        Me.btn11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn11.Location = New System.Drawing.Point(804, 60)
        Me.btn11.Name = "btn11"
        Me.btn11.Size = New System.Drawing.Size(80, 32)
        Me.btn11.TabIndex = 0
        Me.btn11.Tag = "11"
        Me.btn11.Text = "検索"
        Me.btn11.UseVisualStyleBackColor = True
        '
        'btn09
        '
        Me.btn09.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn09.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn09.Location = New System.Drawing.Point(704, 60)
        Me.btn09.Name = "btn09"
        Me.btn09.Size = New System.Drawing.Size(88, 32)
        Me.btn09.TabIndex = 2
        Me.btn09.Tag = "9"
        Me.btn09.Text = "テスト印刷"
        Me.btn09.UseVisualStyleBackColor = True
        '
        'btn07
        '
        Me.btn07.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn07.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn07.Location = New System.Drawing.Point(556, 60)
        Me.btn07.Name = "btn07"
        Me.btn07.Size = New System.Drawing.Size(122, 32)
        Me.btn07.TabIndex = 3
        Me.btn07.Tag = "7"
        Me.btn07.Text = "ﾊﾝﾃﾞｨｰ データ"
        Me.btn07.UseVisualStyleBackColor = True
        '
        'btn05
        '
        Me.btn05.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn05.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn05.Location = New System.Drawing.Point(380, 60)
        Me.btn05.Name = "btn05"
        Me.btn05.Size = New System.Drawing.Size(86, 32)
        Me.btn05.TabIndex = 5
        Me.btn05.Tag = "5"
        Me.btn05.Text = "全 選択"
        Me.btn05.UseVisualStyleBackColor = True
        Me.btn05.Visible = False
        '
        'btn04
        '
        Me.btn04.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btn04.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn04.Location = New System.Drawing.Point(264, 60)
        Me.btn04.Name = "btn04"
        Me.btn04.Size = New System.Drawing.Size(116, 32)
        Me.btn04.TabIndex = 6
        Me.btn04.Tag = "4"
        Me.btn04.Text = "レイアウト編集"
        Me.btn04.UseVisualStyleBackColor = True
        '
        'btn01
        '
        Me.btn01.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn01.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn01.Location = New System.Drawing.Point(16, 60)
        Me.btn01.Name = "btn01"
        Me.btn01.Size = New System.Drawing.Size(80, 32)
        Me.btn01.TabIndex = 9
        Me.btn01.Tag = "1"
        Me.btn01.Text = "終了"
        Me.btn01.UseVisualStyleBackColor = True
        '
        'btn02
        '
        Me.btn02.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn02.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn02.Location = New System.Drawing.Point(96, 60)
        Me.btn02.Name = "btn02"
        Me.btn02.Size = New System.Drawing.Size(88, 32)
        Me.btn02.TabIndex = 8
        Me.btn02.Tag = "2"
        Me.btn02.Text = "画面切替"
        Me.btn02.UseVisualStyleBackColor = True
        '
        'btn03
        '
        Me.btn03.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btn03.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn03.Location = New System.Drawing.Point(184, 60)
        Me.btn03.Name = "btn03"
        Me.btn03.Size = New System.Drawing.Size(80, 32)
        Me.btn03.TabIndex = 7
        Me.btn03.Tag = "3"
        Me.btn03.Text = "中止"
        Me.btn03.UseVisualStyleBackColor = True
        '
        'lbl01
        '
        Me.lbl01.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl01.BackColor = System.Drawing.Color.Silver
        Me.lbl01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl01.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl01.Location = New System.Drawing.Point(16, 40)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(78, 20)
        Me.lbl01.TabIndex = C_登録日付
        Me.lbl01.Text = "F1"
        '
        'tab選択
        '
        Me.tab選択.Controls.Add(Me.tabPage抽出)
        Me.tab選択.Controls.Add(Me.tabPageDgv)
        Me.tab選択.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tab選択.ItemSize = New System.Drawing.Size(500, 30)
        Me.tab選択.Location = New System.Drawing.Point(4, 156)
        Me.tab選択.Name = "tab選択"
        Me.tab選択.SelectedIndex = 0
        Me.tab選択.Size = New System.Drawing.Size(1006, 448)
        Me.tab選択.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab選択.TabIndex = 0
        Me.tab選択.Tag = "100"
        '
        'tabPage抽出
        '
        Me.tabPage抽出.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabPage抽出.Controls.Add(Me.Panel1)
        Me.tabPage抽出.Controls.Add(Me.chk仕入データ)
        Me.tabPage抽出.Controls.Add(Me.cbo仕入日T)
        Me.tabPage抽出.Controls.Add(Me.lbl仕入日から)
        Me.tabPage抽出.Controls.Add(Me.cbo仕入日F)
        Me.tabPage抽出.Controls.Add(Me.txt仕入日T)
        Me.tabPage抽出.Controls.Add(Me.txt仕入日F)
        Me.tabPage抽出.Controls.Add(Me.lbl仕入日)
        Me.tabPage抽出.Controls.Add(Me.lbl仕入T)
        Me.tabPage抽出.Controls.Add(Me.lbl商品F)
        Me.tabPage抽出.Controls.Add(Me.lbl担当者T)
        Me.tabPage抽出.Controls.Add(Me.lbl商品T)
        Me.tabPage抽出.Controls.Add(Me.lbl担当者F)
        Me.tabPage抽出.Controls.Add(Me.lblサイズから)
        Me.tabPage抽出.Controls.Add(Me.lbl店舗T)
        Me.tabPage抽出.Controls.Add(Me.cboサイズT)
        Me.tabPage抽出.Controls.Add(Me.lbl店舗F)
        Me.tabPage抽出.Controls.Add(Me.cboサイズF)
        Me.tabPage抽出.Controls.Add(Me.lbl店舗)
        Me.tabPage抽出.Controls.Add(Me.txtサイズT)
        Me.tabPage抽出.Controls.Add(Me.lbl担当者)
        Me.tabPage抽出.Controls.Add(Me.txtサイズF)
        Me.tabPage抽出.Controls.Add(Me.txt店舗F)
        Me.tabPage抽出.Controls.Add(Me.lblサイズ)
        Me.tabPage抽出.Controls.Add(Me.txt店舗T)
        Me.tabPage抽出.Controls.Add(Me.lblサイズF)
        Me.tabPage抽出.Controls.Add(Me.txt担当者F)
        Me.tabPage抽出.Controls.Add(Me.lblサイズT)
        Me.tabPage抽出.Controls.Add(Me.txt担当者T)
        Me.tabPage抽出.Controls.Add(Me.lblカラーから)
        Me.tabPage抽出.Controls.Add(Me.cbo店舗F)
        Me.tabPage抽出.Controls.Add(Me.cboカラーT)
        Me.tabPage抽出.Controls.Add(Me.cbo店舗T)
        Me.tabPage抽出.Controls.Add(Me.cboカラーF)
        Me.tabPage抽出.Controls.Add(Me.cbo担当者F)
        Me.tabPage抽出.Controls.Add(Me.txtカラーT)
        Me.tabPage抽出.Controls.Add(Me.cbo担当者T)
        Me.tabPage抽出.Controls.Add(Me.txtカラーF)
        Me.tabPage抽出.Controls.Add(Me.lbl店舗から)
        Me.tabPage抽出.Controls.Add(Me.lblカラー)
        Me.tabPage抽出.Controls.Add(Me.lbl担当者から)
        Me.tabPage抽出.Controls.Add(Me.lblカラーF)
        Me.tabPage抽出.Controls.Add(Me.lbl登録日付)
        Me.tabPage抽出.Controls.Add(Me.lblカラーT)
        Me.tabPage抽出.Controls.Add(Me.txt登録日付F)
        Me.tabPage抽出.Controls.Add(Me.lbl品番から)
        Me.tabPage抽出.Controls.Add(Me.txt登録日付T)
        Me.tabPage抽出.Controls.Add(Me.cbo品番T)
        Me.tabPage抽出.Controls.Add(Me.cbo登録日付F)
        Me.tabPage抽出.Controls.Add(Me.cbo品番F)
        Me.tabPage抽出.Controls.Add(Me.lbl登録日付から)
        Me.tabPage抽出.Controls.Add(Me.txt品番T)
        Me.tabPage抽出.Controls.Add(Me.lbl部門T)
        Me.tabPage抽出.Controls.Add(Me.txt品番F)
        Me.tabPage抽出.Controls.Add(Me.lbl部門F)
        Me.tabPage抽出.Controls.Add(Me.lbl品番)
        Me.tabPage抽出.Controls.Add(Me.lbl部門)
        Me.tabPage抽出.Controls.Add(Me.lbl品番F)
        Me.tabPage抽出.Controls.Add(Me.txt部門F)
        Me.tabPage抽出.Controls.Add(Me.lbl品番T)
        Me.tabPage抽出.Controls.Add(Me.txt部門T)
        Me.tabPage抽出.Controls.Add(Me.cbo最終売上T)
        Me.tabPage抽出.Controls.Add(Me.cbo部門F)
        Me.tabPage抽出.Controls.Add(Me.lbl最終売上から)
        Me.tabPage抽出.Controls.Add(Me.lbl部門から)
        Me.tabPage抽出.Controls.Add(Me.cbo最終売上F)
        Me.tabPage抽出.Controls.Add(Me.cbo部門T)
        Me.tabPage抽出.Controls.Add(Me.txt最終売上T)
        Me.tabPage抽出.Controls.Add(Me.lbl仕入F)
        Me.tabPage抽出.Controls.Add(Me.txt最終売上F)
        Me.tabPage抽出.Controls.Add(Me.lbl仕入)
        Me.tabPage抽出.Controls.Add(Me.lbl最終売上)
        Me.tabPage抽出.Controls.Add(Me.txt仕入F)
        Me.tabPage抽出.Controls.Add(Me.lbl棚番号から)
        Me.tabPage抽出.Controls.Add(Me.txt仕入T)
        Me.tabPage抽出.Controls.Add(Me.txt棚番号T)
        Me.tabPage抽出.Controls.Add(Me.cbo仕入F)
        Me.tabPage抽出.Controls.Add(Me.txt棚番号F)
        Me.tabPage抽出.Controls.Add(Me.lbl仕入から)
        Me.tabPage抽出.Controls.Add(Me.lbl棚番号)
        Me.tabPage抽出.Controls.Add(Me.cbo仕入T)
        Me.tabPage抽出.Controls.Add(Me.cbo登録日付T)
        Me.tabPage抽出.Controls.Add(Me.lblメーカT)
        Me.tabPage抽出.Controls.Add(Me.lbl商品から)
        Me.tabPage抽出.Controls.Add(Me.lblメーカF)
        Me.tabPage抽出.Controls.Add(Me.txt商品T)
        Me.tabPage抽出.Controls.Add(Me.lblメーカ)
        Me.tabPage抽出.Controls.Add(Me.txt商品F)
        Me.tabPage抽出.Controls.Add(Me.txtメーカF)
        Me.tabPage抽出.Controls.Add(Me.lbl商品)
        Me.tabPage抽出.Controls.Add(Me.txtメーカT)
        Me.tabPage抽出.Controls.Add(Me.lblレポートから)
        Me.tabPage抽出.Controls.Add(Me.cboメーカF)
        Me.tabPage抽出.Controls.Add(Me.txtレポートT)
        Me.tabPage抽出.Controls.Add(Me.lblメーカから)
        Me.tabPage抽出.Controls.Add(Me.txtレポートF)
        Me.tabPage抽出.Controls.Add(Me.cboメーカT)
        Me.tabPage抽出.Controls.Add(Me.lblレポート)
        Me.tabPage抽出.Controls.Add(Me.lblクラスT)
        Me.tabPage抽出.Controls.Add(Me.cboクラスT)
        Me.tabPage抽出.Controls.Add(Me.lblクラスF)
        Me.tabPage抽出.Controls.Add(Me.lblクラスから)
        Me.tabPage抽出.Controls.Add(Me.lblクラス)
        Me.tabPage抽出.Controls.Add(Me.cboクラスF)
        Me.tabPage抽出.Controls.Add(Me.txtクラスF)
        Me.tabPage抽出.Controls.Add(Me.txtクラスT)
        Me.tabPage抽出.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabPage抽出.Location = New System.Drawing.Point(4, 34)
        Me.tabPage抽出.Name = "tabPage抽出"
        Me.tabPage抽出.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage抽出.Size = New System.Drawing.Size(998, 410)
        Me.tabPage抽出.TabIndex = 0
        Me.tabPage抽出.Text = "商品抽出"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(500, 364)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(444, 36)
        Me.Panel1.TabIndex = 597
        '
        'chk仕入データ
        '
        Me.chk仕入データ.AutoSize = True
        Me.chk仕入データ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk仕入データ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chk仕入データ.Location = New System.Drawing.Point(500, 316)
        Me.chk仕入データ.Name = "chk仕入データ"
        Me.chk仕入データ.Size = New System.Drawing.Size(159, 17)
        Me.chk仕入データ.TabIndex = 596
        Me.chk仕入データ.Text = "仕入データを対象とする"
        Me.chk仕入データ.UseVisualStyleBackColor = True
        Me.chk仕入データ.Visible = False
        '
        'cbo仕入日T
        '
        Me.cbo仕入日T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo仕入日T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo仕入日T.FormattingEnabled = True
        Me.cbo仕入日T.Location = New System.Drawing.Point(912, 332)
        Me.cbo仕入日T.Name = "cbo仕入日T"
        Me.cbo仕入日T.Size = New System.Drawing.Size(20, 23)
        Me.cbo仕入日T.TabIndex = 595
        Me.cbo仕入日T.TabStop = False
        Me.cbo仕入日T.Tag = "57"
        Me.cbo仕入日T.Visible = False
        '
        'lbl仕入日から
        '
        Me.lbl仕入日から.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入日から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入日から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入日から.ForeColor = System.Drawing.Color.Black
        Me.lbl仕入日から.Location = New System.Drawing.Point(765, 333)
        Me.lbl仕入日から.Name = "lbl仕入日から"
        Me.lbl仕入日から.Size = New System.Drawing.Size(22, 22)
        Me.lbl仕入日から.TabIndex = 594
        Me.lbl仕入日から.Text = "～"
        Me.lbl仕入日から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl仕入日から.Visible = False
        '
        'cbo仕入日F
        '
        Me.cbo仕入日F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo仕入日F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo仕入日F.FormattingEnabled = True
        Me.cbo仕入日F.Location = New System.Drawing.Point(745, 333)
        Me.cbo仕入日F.Name = "cbo仕入日F"
        Me.cbo仕入日F.Size = New System.Drawing.Size(20, 23)
        Me.cbo仕入日F.TabIndex = 592
        Me.cbo仕入日F.TabStop = False
        Me.cbo仕入日F.Tag = "57"
        Me.cbo仕入日F.Visible = False
        '
        'txt仕入日T
        '
        Me.txt仕入日T.BackColor = System.Drawing.SystemColors.Window
        Me.txt仕入日T.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入日T.Location = New System.Drawing.Point(788, 333)
        Me.txt仕入日T.MaxLength = C_登録日付
        Me.txt仕入日T.Name = "txt仕入日T"
        Me.txt仕入日T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt仕入日T.NnsDecimal = 0
        Me.txt仕入日T.NnsDefault = "0"
        Me.txt仕入日T.NnsErrValue = False
        Me.txt仕入日T.NnsExitCheck = True
        Me.txt仕入日T.NnsFormat = ""
        Me.txt仕入日T.NnsMaxByte = C_登録日付
        Me.txt仕入日T.NnsMaxValue = CType(99999999, Long)
        Me.txt仕入日T.NnsMinValue = CType(0, Long)
        Me.txt仕入日T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt仕入日T.NnsMsg = "日付の値が正しくありません"
        Me.txt仕入日T.NnsNextFocus = True
        Me.txt仕入日T.NnsOnlyChar = ""
        Me.txt仕入日T.NnsSelAll = True
        Me.txt仕入日T.Nnsﾏｲﾅｽ = False
        Me.txt仕入日T.Size = New System.Drawing.Size(125, 23)
        Me.txt仕入日T.TabIndex = 29
        Me.txt仕入日T.Tag = "22"
        Me.txt仕入日T.Text = "9999/99/99"
        Me.txt仕入日T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt仕入日T.Visible = False
        '
        'txt仕入日F
        '
        Me.txt仕入日F.BackColor = System.Drawing.SystemColors.Window
        Me.txt仕入日F.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入日F.Location = New System.Drawing.Point(620, 333)
        Me.txt仕入日F.MaxLength = C_登録日付
        Me.txt仕入日F.Name = "txt仕入日F"
        Me.txt仕入日F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt仕入日F.NnsDecimal = 0
        Me.txt仕入日F.NnsDefault = "0"
        Me.txt仕入日F.NnsErrValue = False
        Me.txt仕入日F.NnsExitCheck = True
        Me.txt仕入日F.NnsFormat = ""
        Me.txt仕入日F.NnsMaxByte = C_登録日付
        Me.txt仕入日F.NnsMaxValue = CType(99999999, Long)
        Me.txt仕入日F.NnsMinValue = CType(0, Long)
        Me.txt仕入日F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt仕入日F.NnsMsg = "日付の値が正しくありません"
        Me.txt仕入日F.NnsNextFocus = True
        Me.txt仕入日F.NnsOnlyChar = ""
        Me.txt仕入日F.NnsSelAll = True
        Me.txt仕入日F.Nnsﾏｲﾅｽ = False
        Me.txt仕入日F.Size = New System.Drawing.Size(125, 23)
        Me.txt仕入日F.TabIndex = 28
        Me.txt仕入日F.Tag = "21"
        Me.txt仕入日F.Text = "9999/99/99"
        Me.txt仕入日F.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt仕入日F.Visible = False
        '
        'lbl仕入日
        '
        Me.lbl仕入日.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入日.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入日.ForeColor = System.Drawing.Color.Black
        Me.lbl仕入日.Location = New System.Drawing.Point(500, 333)
        Me.lbl仕入日.Name = "lbl仕入日"
        Me.lbl仕入日.Size = New System.Drawing.Size(118, 20)
        Me.lbl仕入日.TabIndex = 593
        Me.lbl仕入日.Text = "登録日付："
        Me.lbl仕入日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl仕入日.Visible = False
        '
        'lbl仕入T
        '
        Me.lbl仕入T.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl仕入T.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入T.ForeColor = System.Drawing.Color.Blue
        Me.lbl仕入T.Location = New System.Drawing.Point(316, 144)
        Me.lbl仕入T.Name = "lbl仕入T"
        Me.lbl仕入T.Size = New System.Drawing.Size(145, 16)
        Me.lbl仕入T.TabIndex = 527
        Me.lbl仕入T.Text = "仕入先名"
        Me.lbl仕入T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl仕入T.Visible = False
        '
        'lbl商品F
        '
        Me.lbl商品F.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl商品F.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品F.ForeColor = System.Drawing.Color.Blue
        Me.lbl商品F.Location = New System.Drawing.Point(148, 352)
        Me.lbl商品F.Name = "lbl商品F"
        Me.lbl商品F.Size = New System.Drawing.Size(145, 16)
        Me.lbl商品F.TabIndex = 588
        Me.lbl商品F.Text = "クラス名"
        Me.lbl商品F.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl商品F.Visible = False
        '
        'lbl担当者T
        '
        Me.lbl担当者T.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl担当者T.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者T.ForeColor = System.Drawing.Color.Blue
        Me.lbl担当者T.Location = New System.Drawing.Point(788, 44)
        Me.lbl担当者T.Name = "lbl担当者T"
        Me.lbl担当者T.Size = New System.Drawing.Size(145, 16)
        Me.lbl担当者T.TabIndex = 507
        Me.lbl担当者T.Text = "担当者名"
        Me.lbl担当者T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl担当者T.Visible = False
        '
        'lbl商品T
        '
        Me.lbl商品T.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl商品T.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品T.ForeColor = System.Drawing.Color.Blue
        Me.lbl商品T.Location = New System.Drawing.Point(316, 352)
        Me.lbl商品T.Name = "lbl商品T"
        Me.lbl商品T.Size = New System.Drawing.Size(145, 16)
        Me.lbl商品T.TabIndex = 589
        Me.lbl商品T.Text = "クラス名"
        Me.lbl商品T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl商品T.Visible = False
        '
        'lbl担当者F
        '
        Me.lbl担当者F.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl担当者F.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者F.ForeColor = System.Drawing.Color.Blue
        Me.lbl担当者F.Location = New System.Drawing.Point(620, 44)
        Me.lbl担当者F.Name = "lbl担当者F"
        Me.lbl担当者F.Size = New System.Drawing.Size(145, 16)
        Me.lbl担当者F.TabIndex = 506
        Me.lbl担当者F.Text = "担当者名"
        Me.lbl担当者F.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl担当者F.Visible = False
        '
        'lblサイズから
        '
        Me.lblサイズから.BackColor = System.Drawing.Color.Transparent
        Me.lblサイズから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサイズから.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサイズから.ForeColor = System.Drawing.Color.Black
        Me.lblサイズから.Location = New System.Drawing.Point(765, 269)
        Me.lblサイズから.Name = "lblサイズから"
        Me.lblサイズから.Size = New System.Drawing.Size(22, 22)
        Me.lblサイズから.TabIndex = 585
        Me.lblサイズから.Text = "～"
        Me.lblサイズから.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblサイズから.Visible = False
        '
        'lbl店舗T
        '
        Me.lbl店舗T.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl店舗T.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗T.ForeColor = System.Drawing.Color.Blue
        Me.lbl店舗T.Location = New System.Drawing.Point(316, 44)
        Me.lbl店舗T.Name = "lbl店舗T"
        Me.lbl店舗T.Size = New System.Drawing.Size(145, 16)
        Me.lbl店舗T.TabIndex = 505
        Me.lbl店舗T.Text = "店舗名"
        Me.lbl店舗T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl店舗T.Visible = False
        '
        'cboサイズT
        '
        Me.cboサイズT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboサイズT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboサイズT.FormattingEnabled = True
        Me.cboサイズT.Location = New System.Drawing.Point(912, 269)
        Me.cboサイズT.Name = "cboサイズT"
        Me.cboサイズT.Size = New System.Drawing.Size(20, 23)
        Me.cboサイズT.TabIndex = 580
        Me.cboサイズT.TabStop = False
        Me.cboサイズT.Tag = "6"
        Me.cboサイズT.Visible = False
        '
        'lbl店舗F
        '
        Me.lbl店舗F.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl店舗F.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗F.ForeColor = System.Drawing.Color.Blue
        Me.lbl店舗F.Location = New System.Drawing.Point(148, 44)
        Me.lbl店舗F.Name = "lbl店舗F"
        Me.lbl店舗F.Size = New System.Drawing.Size(145, 16)
        Me.lbl店舗F.TabIndex = 504
        Me.lbl店舗F.Text = "店舗名"
        Me.lbl店舗F.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl店舗F.Visible = False
        '
        'cboサイズF
        '
        Me.cboサイズF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboサイズF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboサイズF.FormattingEnabled = True
        Me.cboサイズF.Location = New System.Drawing.Point(745, 269)
        Me.cboサイズF.Name = "cboサイズF"
        Me.cboサイズF.Size = New System.Drawing.Size(20, 23)
        Me.cboサイズF.TabIndex = 581
        Me.cboサイズF.TabStop = False
        Me.cboサイズF.Tag = "5"
        Me.cboサイズF.Visible = False
        '
        'lbl店舗
        '
        Me.lbl店舗.BackColor = System.Drawing.Color.Transparent
        Me.lbl店舗.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗.ForeColor = System.Drawing.Color.Black
        Me.lbl店舗.Location = New System.Drawing.Point(28, 21)
        Me.lbl店舗.Name = "lbl店舗"
        Me.lbl店舗.Size = New System.Drawing.Size(118, 20)
        Me.lbl店舗.TabIndex = 496
        Me.lbl店舗.Text = "店舗："
        Me.lbl店舗.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl店舗.Visible = False
        '
        'txtサイズT
        '
        Me.txtサイズT.BackColor = System.Drawing.SystemColors.Window
        Me.txtサイズT.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイズT.Location = New System.Drawing.Point(788, 269)
        Me.txtサイズT.MaxLength = 5
        Me.txtサイズT.Name = "txtサイズT"
        Me.txtサイズT.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txtサイズT.NnsDecimal = 0
        Me.txtサイズT.NnsDefault = "0"
        Me.txtサイズT.NnsErrValue = False
        Me.txtサイズT.NnsExitCheck = True
        Me.txtサイズT.NnsFormat = ""
        Me.txtサイズT.NnsMaxByte = 5
        Me.txtサイズT.NnsMaxValue = CType(99999, Long)
        Me.txtサイズT.NnsMinValue = CType(0, Long)
        Me.txtサイズT.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txtサイズT.NnsMsg = "設定数値エラー"
        Me.txtサイズT.NnsNextFocus = True
        Me.txtサイズT.NnsOnlyChar = ""
        Me.txtサイズT.NnsSelAll = True
        Me.txtサイズT.Nnsﾏｲﾅｽ = False
        Me.txtサイズT.Size = New System.Drawing.Size(125, 23)
        Me.txtサイズT.TabIndex = 27
        Me.txtサイズT.Tag = "28"
        Me.txtサイズT.Text = "99999"
        Me.txtサイズT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtサイズT.Visible = False
        '
        'lbl担当者
        '
        Me.lbl担当者.BackColor = System.Drawing.Color.Transparent
        Me.lbl担当者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者.ForeColor = System.Drawing.Color.Black
        Me.lbl担当者.Location = New System.Drawing.Point(500, 21)
        Me.lbl担当者.Name = "lbl担当者"
        Me.lbl担当者.Size = New System.Drawing.Size(118, 20)
        Me.lbl担当者.TabIndex = 498
        Me.lbl担当者.Text = "担当者："
        Me.lbl担当者.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl担当者.Visible = False
        '
        'txtサイズF
        '
        Me.txtサイズF.BackColor = System.Drawing.SystemColors.Window
        Me.txtサイズF.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイズF.Location = New System.Drawing.Point(620, 269)
        Me.txtサイズF.MaxLength = 5
        Me.txtサイズF.Name = "txtサイズF"
        Me.txtサイズF.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txtサイズF.NnsDecimal = 0
        Me.txtサイズF.NnsDefault = "0"
        Me.txtサイズF.NnsErrValue = False
        Me.txtサイズF.NnsExitCheck = True
        Me.txtサイズF.NnsFormat = ""
        Me.txtサイズF.NnsMaxByte = 5
        Me.txtサイズF.NnsMaxValue = CType(99999, Long)
        Me.txtサイズF.NnsMinValue = CType(0, Long)
        Me.txtサイズF.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txtサイズF.NnsMsg = "設定数値エラー"
        Me.txtサイズF.NnsNextFocus = True
        Me.txtサイズF.NnsOnlyChar = ""
        Me.txtサイズF.NnsSelAll = True
        Me.txtサイズF.Nnsﾏｲﾅｽ = False
        Me.txtサイズF.Size = New System.Drawing.Size(125, 23)
        Me.txtサイズF.TabIndex = 26
        Me.txtサイズF.Tag = "27"
        Me.txtサイズF.Text = "99999"
        Me.txtサイズF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtサイズF.Visible = False
        '
        'txt店舗F
        '
        Me.txt店舗F.BackColor = System.Drawing.SystemColors.Window
        Me.txt店舗F.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗F.Location = New System.Drawing.Point(148, 21)
        Me.txt店舗F.MaxLength = 5
        Me.txt店舗F.Name = "txt店舗F"
        Me.txt店舗F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt店舗F.NnsDecimal = 0
        Me.txt店舗F.NnsDefault = "0"
        Me.txt店舗F.NnsErrValue = False
        Me.txt店舗F.NnsExitCheck = True
        Me.txt店舗F.NnsFormat = ""
        Me.txt店舗F.NnsMaxByte = 5
        Me.txt店舗F.NnsMaxValue = CType(99999, Long)
        Me.txt店舗F.NnsMinValue = CType(0, Long)
        Me.txt店舗F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt店舗F.NnsMsg = "設定数値エラー"
        Me.txt店舗F.NnsNextFocus = True
        Me.txt店舗F.NnsOnlyChar = ""
        Me.txt店舗F.NnsSelAll = True
        Me.txt店舗F.Nnsﾏｲﾅｽ = False
        Me.txt店舗F.Size = New System.Drawing.Size(125, 23)
        Me.txt店舗F.TabIndex = 0
        Me.txt店舗F.Tag = "0"
        Me.txt店舗F.Text = "99999"
        Me.txt店舗F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt店舗F.Visible = False
        '
        'lblサイズ
        '
        Me.lblサイズ.BackColor = System.Drawing.Color.Transparent
        Me.lblサイズ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサイズ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサイズ.ForeColor = System.Drawing.Color.Black
        Me.lblサイズ.Location = New System.Drawing.Point(500, 269)
        Me.lblサイズ.Name = "lblサイズ"
        Me.lblサイズ.Size = New System.Drawing.Size(118, 20)
        Me.lblサイズ.TabIndex = 582
        Me.lblサイズ.Text = "サイズ："
        Me.lblサイズ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblサイズ.Visible = False
        '
        'txt店舗T
        '
        Me.txt店舗T.BackColor = System.Drawing.SystemColors.Window
        Me.txt店舗T.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗T.Location = New System.Drawing.Point(316, 21)
        Me.txt店舗T.MaxLength = 5
        Me.txt店舗T.Name = "txt店舗T"
        Me.txt店舗T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt店舗T.NnsDecimal = 0
        Me.txt店舗T.NnsDefault = "0"
        Me.txt店舗T.NnsErrValue = False
        Me.txt店舗T.NnsExitCheck = True
        Me.txt店舗T.NnsFormat = ""
        Me.txt店舗T.NnsMaxByte = 5
        Me.txt店舗T.NnsMaxValue = CType(99999, Long)
        Me.txt店舗T.NnsMinValue = CType(0, Long)
        Me.txt店舗T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt店舗T.NnsMsg = "設定数値エラー"
        Me.txt店舗T.NnsNextFocus = True
        Me.txt店舗T.NnsOnlyChar = ""
        Me.txt店舗T.NnsSelAll = True
        Me.txt店舗T.Nnsﾏｲﾅｽ = False
        Me.txt店舗T.Size = New System.Drawing.Size(125, 23)
        Me.txt店舗T.TabIndex = 1
        Me.txt店舗T.Tag = "0"
        Me.txt店舗T.Text = "99999"
        Me.txt店舗T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt店舗T.Visible = False
        '
        'lblサイズF
        '
        Me.lblサイズF.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblサイズF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサイズF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサイズF.ForeColor = System.Drawing.Color.Blue
        Me.lblサイズF.Location = New System.Drawing.Point(620, 292)
        Me.lblサイズF.Name = "lblサイズF"
        Me.lblサイズF.Size = New System.Drawing.Size(145, 16)
        Me.lblサイズF.TabIndex = 586
        Me.lblサイズF.Text = "サイズ名"
        Me.lblサイズF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblサイズF.Visible = False
        '
        'txt担当者F
        '
        Me.txt担当者F.BackColor = System.Drawing.SystemColors.Window
        Me.txt担当者F.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt担当者F.Location = New System.Drawing.Point(620, 21)
        Me.txt担当者F.MaxLength = 5
        Me.txt担当者F.Name = "txt担当者F"
        Me.txt担当者F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt担当者F.NnsDecimal = 0
        Me.txt担当者F.NnsDefault = "0"
        Me.txt担当者F.NnsErrValue = False
        Me.txt担当者F.NnsExitCheck = True
        Me.txt担当者F.NnsFormat = ""
        Me.txt担当者F.NnsMaxByte = 5
        Me.txt担当者F.NnsMaxValue = CType(9999999999999, Long)
        Me.txt担当者F.NnsMinValue = CType(0, Long)
        Me.txt担当者F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt担当者F.NnsMsg = "設定数値エラー"
        Me.txt担当者F.NnsNextFocus = True
        Me.txt担当者F.NnsOnlyChar = ""
        Me.txt担当者F.NnsSelAll = True
        Me.txt担当者F.Nnsﾏｲﾅｽ = False
        Me.txt担当者F.Size = New System.Drawing.Size(125, 23)
        Me.txt担当者F.TabIndex = C_サイズ
        Me.txt担当者F.Tag = "15"
        Me.txt担当者F.Text = "99999"
        Me.txt担当者F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt担当者F.Visible = False
        '
        'lblサイズT
        '
        Me.lblサイズT.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblサイズT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサイズT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサイズT.ForeColor = System.Drawing.Color.Blue
        Me.lblサイズT.Location = New System.Drawing.Point(788, 292)
        Me.lblサイズT.Name = "lblサイズT"
        Me.lblサイズT.Size = New System.Drawing.Size(145, 16)
        Me.lblサイズT.TabIndex = 587
        Me.lblサイズT.Text = "サイズ名"
        Me.lblサイズT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblサイズT.Visible = False
        '
        'txt担当者T
        '
        Me.txt担当者T.BackColor = System.Drawing.SystemColors.Window
        Me.txt担当者T.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt担当者T.Location = New System.Drawing.Point(788, 21)
        Me.txt担当者T.MaxLength = 5
        Me.txt担当者T.Name = "txt担当者T"
        Me.txt担当者T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt担当者T.NnsDecimal = 0
        Me.txt担当者T.NnsDefault = "0"
        Me.txt担当者T.NnsErrValue = False
        Me.txt担当者T.NnsExitCheck = True
        Me.txt担当者T.NnsFormat = ""
        Me.txt担当者T.NnsMaxByte = 5
        Me.txt担当者T.NnsMaxValue = CType(9999999999999, Long)
        Me.txt担当者T.NnsMinValue = CType(0, Long)
        Me.txt担当者T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt担当者T.NnsMsg = "設定数値エラー"
        Me.txt担当者T.NnsNextFocus = True
        Me.txt担当者T.NnsOnlyChar = ""
        Me.txt担当者T.NnsSelAll = True
        Me.txt担当者T.Nnsﾏｲﾅｽ = False
        Me.txt担当者T.Size = New System.Drawing.Size(125, 23)
        Me.txt担当者T.TabIndex = 15
        Me.txt担当者T.Tag = "16"
        Me.txt担当者T.Text = "99999"
        Me.txt担当者T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt担当者T.Visible = False
        '
        'lblカラーから
        '
        Me.lblカラーから.BackColor = System.Drawing.Color.Transparent
        Me.lblカラーから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカラーから.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカラーから.ForeColor = System.Drawing.Color.Black
        Me.lblカラーから.Location = New System.Drawing.Point(765, 225)
        Me.lblカラーから.Name = "lblカラーから"
        Me.lblカラーから.Size = New System.Drawing.Size(22, 22)
        Me.lblカラーから.TabIndex = 577
        Me.lblカラーから.Text = "～"
        Me.lblカラーから.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblカラーから.Visible = False
        '
        'cbo店舗F
        '
        Me.cbo店舗F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo店舗F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo店舗F.FormattingEnabled = True
        Me.cbo店舗F.Location = New System.Drawing.Point(273, 21)
        Me.cbo店舗F.Name = "cbo店舗F"
        Me.cbo店舗F.Size = New System.Drawing.Size(20, 23)
        Me.cbo店舗F.TabIndex = 494
        Me.cbo店舗F.TabStop = False
        Me.cbo店舗F.Tag = "3"
        Me.cbo店舗F.Visible = False
        '
        'cboカラーT
        '
        Me.cboカラーT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboカラーT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboカラーT.FormattingEnabled = True
        Me.cboカラーT.Location = New System.Drawing.Point(912, 225)
        Me.cboカラーT.Name = "cboカラーT"
        Me.cboカラーT.Size = New System.Drawing.Size(20, 23)
        Me.cboカラーT.TabIndex = 572
        Me.cboカラーT.TabStop = False
        Me.cboカラーT.Tag = "6"
        Me.cboカラーT.Visible = False
        '
        'cbo店舗T
        '
        Me.cbo店舗T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo店舗T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo店舗T.FormattingEnabled = True
        Me.cbo店舗T.Location = New System.Drawing.Point(440, 21)
        Me.cbo店舗T.Name = "cbo店舗T"
        Me.cbo店舗T.Size = New System.Drawing.Size(20, 23)
        Me.cbo店舗T.TabIndex = 495
        Me.cbo店舗T.TabStop = False
        Me.cbo店舗T.Tag = "4"
        Me.cbo店舗T.Visible = False
        '
        'cboカラーF
        '
        Me.cboカラーF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboカラーF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboカラーF.FormattingEnabled = True
        Me.cboカラーF.Location = New System.Drawing.Point(745, 225)
        Me.cboカラーF.Name = "cboカラーF"
        Me.cboカラーF.Size = New System.Drawing.Size(20, 23)
        Me.cboカラーF.TabIndex = 573
        Me.cboカラーF.TabStop = False
        Me.cboカラーF.Tag = "5"
        Me.cboカラーF.Visible = False
        '
        'cbo担当者F
        '
        Me.cbo担当者F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo担当者F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo担当者F.FormattingEnabled = True
        Me.cbo担当者F.Location = New System.Drawing.Point(745, 21)
        Me.cbo担当者F.Name = "cbo担当者F"
        Me.cbo担当者F.Size = New System.Drawing.Size(20, 23)
        Me.cbo担当者F.TabIndex = 493
        Me.cbo担当者F.TabStop = False
        Me.cbo担当者F.Tag = "5"
        Me.cbo担当者F.Visible = False
        '
        'txtカラーT
        '
        Me.txtカラーT.BackColor = System.Drawing.SystemColors.Window
        Me.txtカラーT.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtカラーT.Location = New System.Drawing.Point(788, 225)
        Me.txtカラーT.MaxLength = 5
        Me.txtカラーT.Name = "txtカラーT"
        Me.txtカラーT.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txtカラーT.NnsDecimal = 0
        Me.txtカラーT.NnsDefault = "0"
        Me.txtカラーT.NnsErrValue = False
        Me.txtカラーT.NnsExitCheck = True
        Me.txtカラーT.NnsFormat = ""
        Me.txtカラーT.NnsMaxByte = 5
        Me.txtカラーT.NnsMaxValue = CType(99999, Long)
        Me.txtカラーT.NnsMinValue = CType(0, Long)
        Me.txtカラーT.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txtカラーT.NnsMsg = "設定数値エラー"
        Me.txtカラーT.NnsNextFocus = True
        Me.txtカラーT.NnsOnlyChar = ""
        Me.txtカラーT.NnsSelAll = True
        Me.txtカラーT.Nnsﾏｲﾅｽ = False
        Me.txtカラーT.Size = New System.Drawing.Size(125, 23)
        Me.txtカラーT.TabIndex = 25
        Me.txtカラーT.Tag = "26"
        Me.txtカラーT.Text = "99999"
        Me.txtカラーT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtカラーT.Visible = False
        '
        'cbo担当者T
        '
        Me.cbo担当者T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo担当者T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo担当者T.FormattingEnabled = True
        Me.cbo担当者T.Location = New System.Drawing.Point(912, 21)
        Me.cbo担当者T.Name = "cbo担当者T"
        Me.cbo担当者T.Size = New System.Drawing.Size(20, 23)
        Me.cbo担当者T.TabIndex = 492
        Me.cbo担当者T.TabStop = False
        Me.cbo担当者T.Tag = "6"
        Me.cbo担当者T.Visible = False
        '
        'txtカラーF
        '
        Me.txtカラーF.BackColor = System.Drawing.SystemColors.Window
        Me.txtカラーF.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtカラーF.Location = New System.Drawing.Point(620, 225)
        Me.txtカラーF.MaxLength = 5
        Me.txtカラーF.Name = "txtカラーF"
        Me.txtカラーF.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txtカラーF.NnsDecimal = 0
        Me.txtカラーF.NnsDefault = "0"
        Me.txtカラーF.NnsErrValue = False
        Me.txtカラーF.NnsExitCheck = True
        Me.txtカラーF.NnsFormat = ""
        Me.txtカラーF.NnsMaxByte = 5
        Me.txtカラーF.NnsMaxValue = CType(99999, Long)
        Me.txtカラーF.NnsMinValue = CType(0, Long)
        Me.txtカラーF.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txtカラーF.NnsMsg = "設定数値エラー"
        Me.txtカラーF.NnsNextFocus = True
        Me.txtカラーF.NnsOnlyChar = ""
        Me.txtカラーF.NnsSelAll = True
        Me.txtカラーF.Nnsﾏｲﾅｽ = False
        Me.txtカラーF.Size = New System.Drawing.Size(125, 23)
        Me.txtカラーF.TabIndex = 24
        Me.txtカラーF.Tag = "25"
        Me.txtカラーF.Text = "99999"
        Me.txtカラーF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtカラーF.Visible = False
        '
        'lbl店舗から
        '
        Me.lbl店舗から.BackColor = System.Drawing.Color.Transparent
        Me.lbl店舗から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗から.ForeColor = System.Drawing.Color.Black
        Me.lbl店舗から.Location = New System.Drawing.Point(293, 21)
        Me.lbl店舗から.Name = "lbl店舗から"
        Me.lbl店舗から.Size = New System.Drawing.Size(22, 22)
        Me.lbl店舗から.TabIndex = 502
        Me.lbl店舗から.Text = "～"
        Me.lbl店舗から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl店舗から.Visible = False
        '
        'lblカラー
        '
        Me.lblカラー.BackColor = System.Drawing.Color.Transparent
        Me.lblカラー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカラー.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカラー.ForeColor = System.Drawing.Color.Black
        Me.lblカラー.Location = New System.Drawing.Point(500, 225)
        Me.lblカラー.Name = "lblカラー"
        Me.lblカラー.Size = New System.Drawing.Size(118, 20)
        Me.lblカラー.TabIndex = 574
        Me.lblカラー.Text = "カラー："
        Me.lblカラー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblカラー.Visible = False
        '
        'lbl担当者から
        '
        Me.lbl担当者から.BackColor = System.Drawing.Color.Transparent
        Me.lbl担当者から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者から.ForeColor = System.Drawing.Color.Black
        Me.lbl担当者から.Location = New System.Drawing.Point(765, 21)
        Me.lbl担当者から.Name = "lbl担当者から"
        Me.lbl担当者から.Size = New System.Drawing.Size(22, 22)
        Me.lbl担当者から.TabIndex = 503
        Me.lbl担当者から.Text = "～"
        Me.lbl担当者から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl担当者から.Visible = False
        '
        'lblカラーF
        '
        Me.lblカラーF.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblカラーF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカラーF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカラーF.ForeColor = System.Drawing.Color.Blue
        Me.lblカラーF.Location = New System.Drawing.Point(620, 248)
        Me.lblカラーF.Name = "lblカラーF"
        Me.lblカラーF.Size = New System.Drawing.Size(145, 16)
        Me.lblカラーF.TabIndex = 578
        Me.lblカラーF.Text = "カラー名"
        Me.lblカラーF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblカラーF.Visible = False
        '
        'lbl登録日付
        '
        Me.lbl登録日付.BackColor = System.Drawing.Color.Transparent
        Me.lbl登録日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl登録日付.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録日付.ForeColor = System.Drawing.Color.Black
        Me.lbl登録日付.Location = New System.Drawing.Point(500, 97)
        Me.lbl登録日付.Name = "lbl登録日付"
        Me.lbl登録日付.Size = New System.Drawing.Size(118, 20)
        Me.lbl登録日付.TabIndex = 509
        Me.lbl登録日付.Text = "登録日付："
        Me.lbl登録日付.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl登録日付.Visible = False
        '
        'lblカラーT
        '
        Me.lblカラーT.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblカラーT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカラーT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカラーT.ForeColor = System.Drawing.Color.Blue
        Me.lblカラーT.Location = New System.Drawing.Point(788, 248)
        Me.lblカラーT.Name = "lblカラーT"
        Me.lblカラーT.Size = New System.Drawing.Size(145, 16)
        Me.lblカラーT.TabIndex = 579
        Me.lblカラーT.Text = "カラー名"
        Me.lblカラーT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblカラーT.Visible = False
        '
        'txt登録日付F
        '
        Me.txt登録日付F.BackColor = System.Drawing.SystemColors.Window
        Me.txt登録日付F.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt登録日付F.Location = New System.Drawing.Point(620, 97)
        Me.txt登録日付F.MaxLength = C_登録日付
        Me.txt登録日付F.Name = "txt登録日付F"
        Me.txt登録日付F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt登録日付F.NnsDecimal = 0
        Me.txt登録日付F.NnsDefault = "0"
        Me.txt登録日付F.NnsErrValue = False
        Me.txt登録日付F.NnsExitCheck = True
        Me.txt登録日付F.NnsFormat = ""
        Me.txt登録日付F.NnsMaxByte = C_登録日付
        Me.txt登録日付F.NnsMaxValue = CType(99999999, Long)
        Me.txt登録日付F.NnsMinValue = CType(0, Long)
        Me.txt登録日付F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt登録日付F.NnsMsg = "日付の値が正しくありません"
        Me.txt登録日付F.NnsNextFocus = True
        Me.txt登録日付F.NnsOnlyChar = ""
        Me.txt登録日付F.NnsSelAll = True
        Me.txt登録日付F.Nnsﾏｲﾅｽ = False
        Me.txt登録日付F.Size = New System.Drawing.Size(125, 23)
        Me.txt登録日付F.TabIndex = 18
        Me.txt登録日付F.Tag = "19"
        Me.txt登録日付F.Text = "9999/99/99"
        Me.txt登録日付F.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt登録日付F.Visible = False
        '
        'lbl品番から
        '
        Me.lbl品番から.BackColor = System.Drawing.Color.Transparent
        Me.lbl品番から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl品番から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl品番から.ForeColor = System.Drawing.Color.Black
        Me.lbl品番から.Location = New System.Drawing.Point(765, 181)
        Me.lbl品番から.Name = "lbl品番から"
        Me.lbl品番から.Size = New System.Drawing.Size(22, 22)
        Me.lbl品番から.TabIndex = 569
        Me.lbl品番から.Text = "～"
        Me.lbl品番から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl品番から.Visible = False
        '
        'txt登録日付T
        '
        Me.txt登録日付T.BackColor = System.Drawing.SystemColors.Window
        Me.txt登録日付T.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt登録日付T.Location = New System.Drawing.Point(788, 97)
        Me.txt登録日付T.MaxLength = C_登録日付
        Me.txt登録日付T.Name = "txt登録日付T"
        Me.txt登録日付T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt登録日付T.NnsDecimal = 0
        Me.txt登録日付T.NnsDefault = "0"
        Me.txt登録日付T.NnsErrValue = False
        Me.txt登録日付T.NnsExitCheck = True
        Me.txt登録日付T.NnsFormat = ""
        Me.txt登録日付T.NnsMaxByte = C_登録日付
        Me.txt登録日付T.NnsMaxValue = CType(99999999, Long)
        Me.txt登録日付T.NnsMinValue = CType(0, Long)
        Me.txt登録日付T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt登録日付T.NnsMsg = "日付の値が正しくありません"
        Me.txt登録日付T.NnsNextFocus = True
        Me.txt登録日付T.NnsOnlyChar = ""
        Me.txt登録日付T.NnsSelAll = True
        Me.txt登録日付T.Nnsﾏｲﾅｽ = False
        Me.txt登録日付T.Size = New System.Drawing.Size(125, 23)
        Me.txt登録日付T.TabIndex = 19
        Me.txt登録日付T.Tag = "20"
        Me.txt登録日付T.Text = "9999/99/99"
        Me.txt登録日付T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt登録日付T.Visible = False
        '
        'cbo品番T
        '
        Me.cbo品番T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo品番T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo品番T.FormattingEnabled = True
        Me.cbo品番T.Location = New System.Drawing.Point(912, 181)
        Me.cbo品番T.Name = "cbo品番T"
        Me.cbo品番T.Size = New System.Drawing.Size(20, 23)
        Me.cbo品番T.TabIndex = 564
        Me.cbo品番T.TabStop = False
        Me.cbo品番T.Tag = "6"
        Me.cbo品番T.Visible = False
        '
        'cbo登録日付F
        '
        Me.cbo登録日付F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo登録日付F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo登録日付F.FormattingEnabled = True
        Me.cbo登録日付F.Location = New System.Drawing.Point(745, 97)
        Me.cbo登録日付F.Name = "cbo登録日付F"
        Me.cbo登録日付F.Size = New System.Drawing.Size(20, 23)
        Me.cbo登録日付F.TabIndex = 508
        Me.cbo登録日付F.TabStop = False
        Me.cbo登録日付F.Tag = "57"
        Me.cbo登録日付F.Visible = False
        '
        'cbo品番F
        '
        Me.cbo品番F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo品番F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo品番F.FormattingEnabled = True
        Me.cbo品番F.Location = New System.Drawing.Point(745, 181)
        Me.cbo品番F.Name = "cbo品番F"
        Me.cbo品番F.Size = New System.Drawing.Size(20, 23)
        Me.cbo品番F.TabIndex = 565
        Me.cbo品番F.TabStop = False
        Me.cbo品番F.Tag = "5"
        Me.cbo品番F.Visible = False
        '
        'lbl登録日付から
        '
        Me.lbl登録日付から.BackColor = System.Drawing.Color.Transparent
        Me.lbl登録日付から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl登録日付から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録日付から.ForeColor = System.Drawing.Color.Black
        Me.lbl登録日付から.Location = New System.Drawing.Point(765, 97)
        Me.lbl登録日付から.Name = "lbl登録日付から"
        Me.lbl登録日付から.Size = New System.Drawing.Size(22, 22)
        Me.lbl登録日付から.TabIndex = 512
        Me.lbl登録日付から.Text = "～"
        Me.lbl登録日付から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl登録日付から.Visible = False
        '
        'txt品番T
        '
        Me.txt品番T.BackColor = System.Drawing.SystemColors.Window
        Me.txt品番T.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt品番T.Location = New System.Drawing.Point(788, 181)
        Me.txt品番T.MaxLength = 5
        Me.txt品番T.Name = "txt品番T"
        Me.txt品番T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt品番T.NnsDecimal = 0
        Me.txt品番T.NnsDefault = "0"
        Me.txt品番T.NnsErrValue = False
        Me.txt品番T.NnsExitCheck = True
        Me.txt品番T.NnsFormat = ""
        Me.txt品番T.NnsMaxByte = 5
        Me.txt品番T.NnsMaxValue = CType(99999, Long)
        Me.txt品番T.NnsMinValue = CType(0, Long)
        Me.txt品番T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.英数字
        Me.txt品番T.NnsMsg = "設定数値エラー"
        Me.txt品番T.NnsNextFocus = True
        Me.txt品番T.NnsOnlyChar = ""
        Me.txt品番T.NnsSelAll = True
        Me.txt品番T.Nnsﾏｲﾅｽ = False
        Me.txt品番T.Size = New System.Drawing.Size(125, 23)
        Me.txt品番T.TabIndex = 23
        Me.txt品番T.Tag = "24"
        Me.txt品番T.Text = "99999"
        Me.txt品番T.Visible = False
        '
        'lbl部門T
        '
        Me.lbl部門T.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl部門T.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門T.ForeColor = System.Drawing.Color.Blue
        Me.lbl部門T.Location = New System.Drawing.Point(316, 92)
        Me.lbl部門T.Name = "lbl部門T"
        Me.lbl部門T.Size = New System.Drawing.Size(145, 16)
        Me.lbl部門T.TabIndex = 519
        Me.lbl部門T.Text = "部門名"
        Me.lbl部門T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl部門T.Visible = False
        '
        'txt品番F
        '
        Me.txt品番F.BackColor = System.Drawing.SystemColors.Window
        Me.txt品番F.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt品番F.Location = New System.Drawing.Point(620, 181)
        Me.txt品番F.MaxLength = 5
        Me.txt品番F.Name = "txt品番F"
        Me.txt品番F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt品番F.NnsDecimal = 0
        Me.txt品番F.NnsDefault = "0"
        Me.txt品番F.NnsErrValue = False
        Me.txt品番F.NnsExitCheck = True
        Me.txt品番F.NnsFormat = ""
        Me.txt品番F.NnsMaxByte = 5
        Me.txt品番F.NnsMaxValue = CType(99999, Long)
        Me.txt品番F.NnsMinValue = CType(0, Long)
        Me.txt品番F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.英数字
        Me.txt品番F.NnsMsg = "設定数値エラー"
        Me.txt品番F.NnsNextFocus = True
        Me.txt品番F.NnsOnlyChar = ""
        Me.txt品番F.NnsSelAll = True
        Me.txt品番F.Nnsﾏｲﾅｽ = False
        Me.txt品番F.Size = New System.Drawing.Size(125, 23)
        Me.txt品番F.TabIndex = 22
        Me.txt品番F.Tag = "23"
        Me.txt品番F.Text = "99999"
        Me.txt品番F.Visible = False
        '
        'lbl部門F
        '
        Me.lbl部門F.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl部門F.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門F.ForeColor = System.Drawing.Color.Blue
        Me.lbl部門F.Location = New System.Drawing.Point(148, 92)
        Me.lbl部門F.Name = "lbl部門F"
        Me.lbl部門F.Size = New System.Drawing.Size(145, 16)
        Me.lbl部門F.TabIndex = 518
        Me.lbl部門F.Text = "部門名"
        Me.lbl部門F.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl部門F.Visible = False
        '
        'lbl品番
        '
        Me.lbl品番.BackColor = System.Drawing.Color.Transparent
        Me.lbl品番.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl品番.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl品番.ForeColor = System.Drawing.Color.Black
        Me.lbl品番.Location = New System.Drawing.Point(500, 181)
        Me.lbl品番.Name = "lbl品番"
        Me.lbl品番.Size = New System.Drawing.Size(118, 20)
        Me.lbl品番.TabIndex = 566
        Me.lbl品番.Text = "品番："
        Me.lbl品番.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl品番.Visible = False
        '
        'lbl部門
        '
        Me.lbl部門.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門.ForeColor = System.Drawing.Color.Black
        Me.lbl部門.Location = New System.Drawing.Point(28, 71)
        Me.lbl部門.Name = "lbl部門"
        Me.lbl部門.Size = New System.Drawing.Size(118, 20)
        Me.lbl部門.TabIndex = 514
        Me.lbl部門.Text = "部門："
        Me.lbl部門.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl部門.Visible = False
        '
        'lbl品番F
        '
        Me.lbl品番F.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl品番F.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl品番F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl品番F.ForeColor = System.Drawing.Color.Blue
        Me.lbl品番F.Location = New System.Drawing.Point(620, 204)
        Me.lbl品番F.Name = "lbl品番F"
        Me.lbl品番F.Size = New System.Drawing.Size(145, 16)
        Me.lbl品番F.TabIndex = 570
        Me.lbl品番F.Text = "品番名"
        Me.lbl品番F.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl品番F.Visible = False
        '
        'txt部門F
        '
        Me.txt部門F.BackColor = System.Drawing.SystemColors.Window
        Me.txt部門F.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門F.Location = New System.Drawing.Point(148, 69)
        Me.txt部門F.MaxLength = 5
        Me.txt部門F.Name = "txt部門F"
        Me.txt部門F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt部門F.NnsDecimal = 0
        Me.txt部門F.NnsDefault = "0"
        Me.txt部門F.NnsErrValue = False
        Me.txt部門F.NnsExitCheck = True
        Me.txt部門F.NnsFormat = ""
        Me.txt部門F.NnsMaxByte = 5
        Me.txt部門F.NnsMaxValue = CType(99999, Long)
        Me.txt部門F.NnsMinValue = CType(0, Long)
        Me.txt部門F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt部門F.NnsMsg = "範囲エラー"
        Me.txt部門F.NnsNextFocus = True
        Me.txt部門F.NnsOnlyChar = ""
        Me.txt部門F.NnsSelAll = True
        Me.txt部門F.Nnsﾏｲﾅｽ = False
        Me.txt部門F.Size = New System.Drawing.Size(125, 23)
        Me.txt部門F.TabIndex = 2
        Me.txt部門F.Tag = "3"
        Me.txt部門F.Text = "99999"
        Me.txt部門F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt部門F.Visible = False
        '
        'lbl品番T
        '
        Me.lbl品番T.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl品番T.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl品番T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl品番T.ForeColor = System.Drawing.Color.Blue
        Me.lbl品番T.Location = New System.Drawing.Point(788, 204)
        Me.lbl品番T.Name = "lbl品番T"
        Me.lbl品番T.Size = New System.Drawing.Size(145, 16)
        Me.lbl品番T.TabIndex = 571
        Me.lbl品番T.Text = "品番名"
        Me.lbl品番T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl品番T.Visible = False
        '
        'txt部門T
        '
        Me.txt部門T.BackColor = System.Drawing.SystemColors.Window
        Me.txt部門T.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門T.Location = New System.Drawing.Point(316, 69)
        Me.txt部門T.MaxLength = 5
        Me.txt部門T.Name = "txt部門T"
        Me.txt部門T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt部門T.NnsDecimal = 0
        Me.txt部門T.NnsDefault = "0"
        Me.txt部門T.NnsErrValue = False
        Me.txt部門T.NnsExitCheck = True
        Me.txt部門T.NnsFormat = ""
        Me.txt部門T.NnsMaxByte = 5
        Me.txt部門T.NnsMaxValue = CType(99999, Long)
        Me.txt部門T.NnsMinValue = CType(0, Long)
        Me.txt部門T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt部門T.NnsMsg = ""
        Me.txt部門T.NnsNextFocus = True
        Me.txt部門T.NnsOnlyChar = ""
        Me.txt部門T.NnsSelAll = True
        Me.txt部門T.Nnsﾏｲﾅｽ = False
        Me.txt部門T.Size = New System.Drawing.Size(125, 23)
        Me.txt部門T.TabIndex = 3
        Me.txt部門T.Tag = "4"
        Me.txt部門T.Text = "99999"
        Me.txt部門T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt部門T.Visible = False
        '
        'cbo最終売上T
        '
        Me.cbo最終売上T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo最終売上T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo最終売上T.FormattingEnabled = True
        Me.cbo最終売上T.Location = New System.Drawing.Point(912, 128)
        Me.cbo最終売上T.Name = "cbo最終売上T"
        Me.cbo最終売上T.Size = New System.Drawing.Size(20, 23)
        Me.cbo最終売上T.TabIndex = 563
        Me.cbo最終売上T.TabStop = False
        Me.cbo最終売上T.Tag = "57"
        Me.cbo最終売上T.Visible = False
        '
        'cbo部門F
        '
        Me.cbo部門F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo部門F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo部門F.FormattingEnabled = True
        Me.cbo部門F.Location = New System.Drawing.Point(273, 69)
        Me.cbo部門F.Name = "cbo部門F"
        Me.cbo部門F.Size = New System.Drawing.Size(20, 23)
        Me.cbo部門F.TabIndex = 513
        Me.cbo部門F.TabStop = False
        Me.cbo部門F.Tag = "3"
        Me.cbo部門F.Visible = False
        '
        'lbl最終売上から
        '
        Me.lbl最終売上から.BackColor = System.Drawing.Color.Transparent
        Me.lbl最終売上から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終売上から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終売上から.ForeColor = System.Drawing.Color.Black
        Me.lbl最終売上から.Location = New System.Drawing.Point(765, 129)
        Me.lbl最終売上から.Name = "lbl最終売上から"
        Me.lbl最終売上から.Size = New System.Drawing.Size(22, 22)
        Me.lbl最終売上から.TabIndex = 562
        Me.lbl最終売上から.Text = "～"
        Me.lbl最終売上から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl最終売上から.Visible = False
        '
        'lbl部門から
        '
        Me.lbl部門から.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門から.ForeColor = System.Drawing.Color.Black
        Me.lbl部門から.Location = New System.Drawing.Point(292, 69)
        Me.lbl部門から.Name = "lbl部門から"
        Me.lbl部門から.Size = New System.Drawing.Size(22, 22)
        Me.lbl部門から.TabIndex = 517
        Me.lbl部門から.Text = "～"
        Me.lbl部門から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl部門から.Visible = False
        '
        'cbo最終売上F
        '
        Me.cbo最終売上F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo最終売上F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo最終売上F.FormattingEnabled = True
        Me.cbo最終売上F.Location = New System.Drawing.Point(745, 129)
        Me.cbo最終売上F.Name = "cbo最終売上F"
        Me.cbo最終売上F.Size = New System.Drawing.Size(20, 23)
        Me.cbo最終売上F.TabIndex = 558
        Me.cbo最終売上F.TabStop = False
        Me.cbo最終売上F.Tag = "57"
        Me.cbo最終売上F.Visible = False
        '
        'cbo部門T
        '
        Me.cbo部門T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo部門T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo部門T.FormattingEnabled = True
        Me.cbo部門T.Location = New System.Drawing.Point(440, 69)
        Me.cbo部門T.Name = "cbo部門T"
        Me.cbo部門T.Size = New System.Drawing.Size(20, 23)
        Me.cbo部門T.TabIndex = 520
        Me.cbo部門T.TabStop = False
        Me.cbo部門T.Tag = "4"
        Me.cbo部門T.Visible = False
        '
        'txt最終売上T
        '
        Me.txt最終売上T.BackColor = System.Drawing.SystemColors.Window
        Me.txt最終売上T.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終売上T.Location = New System.Drawing.Point(788, 129)
        Me.txt最終売上T.MaxLength = C_登録日付
        Me.txt最終売上T.Name = "txt最終売上T"
        Me.txt最終売上T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt最終売上T.NnsDecimal = 0
        Me.txt最終売上T.NnsDefault = "0"
        Me.txt最終売上T.NnsErrValue = False
        Me.txt最終売上T.NnsExitCheck = True
        Me.txt最終売上T.NnsFormat = ""
        Me.txt最終売上T.NnsMaxByte = C_登録日付
        Me.txt最終売上T.NnsMaxValue = CType(99999999, Long)
        Me.txt最終売上T.NnsMinValue = CType(0, Long)
        Me.txt最終売上T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt最終売上T.NnsMsg = "日付の値が正しくありません"
        Me.txt最終売上T.NnsNextFocus = True
        Me.txt最終売上T.NnsOnlyChar = ""
        Me.txt最終売上T.NnsSelAll = True
        Me.txt最終売上T.Nnsﾏｲﾅｽ = False
        Me.txt最終売上T.Size = New System.Drawing.Size(125, 23)
        Me.txt最終売上T.TabIndex = 21
        Me.txt最終売上T.Tag = "22"
        Me.txt最終売上T.Text = "9999/99/99"
        Me.txt最終売上T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt最終売上T.Visible = False
        '
        'lbl仕入F
        '
        Me.lbl仕入F.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lbl仕入F.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入F.ForeColor = System.Drawing.Color.Blue
        Me.lbl仕入F.Location = New System.Drawing.Point(148, 144)
        Me.lbl仕入F.Name = "lbl仕入F"
        Me.lbl仕入F.Size = New System.Drawing.Size(145, 16)
        Me.lbl仕入F.TabIndex = 526
        Me.lbl仕入F.Text = "仕入先名"
        Me.lbl仕入F.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl仕入F.Visible = False
        '
        'txt最終売上F
        '
        Me.txt最終売上F.BackColor = System.Drawing.SystemColors.Window
        Me.txt最終売上F.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終売上F.Location = New System.Drawing.Point(620, 129)
        Me.txt最終売上F.MaxLength = C_登録日付
        Me.txt最終売上F.Name = "txt最終売上F"
        Me.txt最終売上F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt最終売上F.NnsDecimal = 0
        Me.txt最終売上F.NnsDefault = "0"
        Me.txt最終売上F.NnsErrValue = False
        Me.txt最終売上F.NnsExitCheck = True
        Me.txt最終売上F.NnsFormat = ""
        Me.txt最終売上F.NnsMaxByte = C_登録日付
        Me.txt最終売上F.NnsMaxValue = CType(99999999, Long)
        Me.txt最終売上F.NnsMinValue = CType(0, Long)
        Me.txt最終売上F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt最終売上F.NnsMsg = "日付の値が正しくありません"
        Me.txt最終売上F.NnsNextFocus = True
        Me.txt最終売上F.NnsOnlyChar = ""
        Me.txt最終売上F.NnsSelAll = True
        Me.txt最終売上F.Nnsﾏｲﾅｽ = False
        Me.txt最終売上F.Size = New System.Drawing.Size(125, 23)
        Me.txt最終売上F.TabIndex = 20
        Me.txt最終売上F.Tag = "21"
        Me.txt最終売上F.Text = "9999/99/99"
        Me.txt最終売上F.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt最終売上F.Visible = False
        '
        'lbl仕入
        '
        Me.lbl仕入.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入.ForeColor = System.Drawing.Color.Black
        Me.lbl仕入.Location = New System.Drawing.Point(28, 121)
        Me.lbl仕入.Name = "lbl仕入"
        Me.lbl仕入.Size = New System.Drawing.Size(118, 20)
        Me.lbl仕入.TabIndex = 522
        Me.lbl仕入.Text = "仕入先："
        Me.lbl仕入.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl仕入.Visible = False
        '
        'lbl最終売上
        '
        Me.lbl最終売上.BackColor = System.Drawing.Color.Transparent
        Me.lbl最終売上.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終売上.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終売上.ForeColor = System.Drawing.Color.Black
        Me.lbl最終売上.Location = New System.Drawing.Point(500, 129)
        Me.lbl最終売上.Name = "lbl最終売上"
        Me.lbl最終売上.Size = New System.Drawing.Size(118, 20)
        Me.lbl最終売上.TabIndex = 559
        Me.lbl最終売上.Text = "登録日付："
        Me.lbl最終売上.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl最終売上.Visible = False
        '
        'txt仕入F
        '
        Me.txt仕入F.BackColor = System.Drawing.SystemColors.Window
        Me.txt仕入F.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入F.Location = New System.Drawing.Point(148, 121)
        Me.txt仕入F.MaxLength = 5
        Me.txt仕入F.Name = "txt仕入F"
        Me.txt仕入F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt仕入F.NnsDecimal = 0
        Me.txt仕入F.NnsDefault = "0"
        Me.txt仕入F.NnsErrValue = False
        Me.txt仕入F.NnsExitCheck = True
        Me.txt仕入F.NnsFormat = ""
        Me.txt仕入F.NnsMaxByte = 5
        Me.txt仕入F.NnsMaxValue = CType(9999999, Long)
        Me.txt仕入F.NnsMinValue = CType(0, Long)
        Me.txt仕入F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt仕入F.NnsMsg = "設定数値エラー"
        Me.txt仕入F.NnsNextFocus = True
        Me.txt仕入F.NnsOnlyChar = ""
        Me.txt仕入F.NnsSelAll = True
        Me.txt仕入F.Nnsﾏｲﾅｽ = False
        Me.txt仕入F.Size = New System.Drawing.Size(125, 23)
        Me.txt仕入F.TabIndex = 4
        Me.txt仕入F.Tag = "5"
        Me.txt仕入F.Text = "99999"
        Me.txt仕入F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt仕入F.Visible = False
        '
        'lbl棚番号から
        '
        Me.lbl棚番号から.BackColor = System.Drawing.Color.Transparent
        Me.lbl棚番号から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl棚番号から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl棚番号から.ForeColor = System.Drawing.Color.Black
        Me.lbl棚番号から.Location = New System.Drawing.Point(765, 61)
        Me.lbl棚番号から.Name = "lbl棚番号から"
        Me.lbl棚番号から.Size = New System.Drawing.Size(22, 22)
        Me.lbl棚番号から.TabIndex = 557
        Me.lbl棚番号から.Text = "～"
        Me.lbl棚番号から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl棚番号から.Visible = False
        '
        'txt仕入T
        '
        Me.txt仕入T.BackColor = System.Drawing.SystemColors.Window
        Me.txt仕入T.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入T.Location = New System.Drawing.Point(316, 121)
        Me.txt仕入T.MaxLength = 5
        Me.txt仕入T.Name = "txt仕入T"
        Me.txt仕入T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt仕入T.NnsDecimal = 0
        Me.txt仕入T.NnsDefault = "0"
        Me.txt仕入T.NnsErrValue = False
        Me.txt仕入T.NnsExitCheck = True
        Me.txt仕入T.NnsFormat = ""
        Me.txt仕入T.NnsMaxByte = 5
        Me.txt仕入T.NnsMaxValue = CType(9999999, Long)
        Me.txt仕入T.NnsMinValue = CType(0, Long)
        Me.txt仕入T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt仕入T.NnsMsg = "設定数値エラー"
        Me.txt仕入T.NnsNextFocus = True
        Me.txt仕入T.NnsOnlyChar = ""
        Me.txt仕入T.NnsSelAll = True
        Me.txt仕入T.Nnsﾏｲﾅｽ = False
        Me.txt仕入T.Size = New System.Drawing.Size(125, 23)
        Me.txt仕入T.TabIndex = 5
        Me.txt仕入T.Tag = "6"
        Me.txt仕入T.Text = "99999"
        Me.txt仕入T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt仕入T.Visible = False
        '
        'txt棚番号T
        '
        Me.txt棚番号T.BackColor = System.Drawing.SystemColors.Window
        Me.txt棚番号T.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt棚番号T.Location = New System.Drawing.Point(788, 61)
        Me.txt棚番号T.MaxLength = 5
        Me.txt棚番号T.Name = "txt棚番号T"
        Me.txt棚番号T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt棚番号T.NnsDecimal = 0
        Me.txt棚番号T.NnsDefault = "0"
        Me.txt棚番号T.NnsErrValue = False
        Me.txt棚番号T.NnsExitCheck = True
        Me.txt棚番号T.NnsFormat = ""
        Me.txt棚番号T.NnsMaxByte = 5
        Me.txt棚番号T.NnsMaxValue = CType(99999999, Long)
        Me.txt棚番号T.NnsMinValue = CType(0, Long)
        Me.txt棚番号T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt棚番号T.NnsMsg = "設定数値エラー"
        Me.txt棚番号T.NnsNextFocus = True
        Me.txt棚番号T.NnsOnlyChar = ""
        Me.txt棚番号T.NnsSelAll = True
        Me.txt棚番号T.Nnsﾏｲﾅｽ = False
        Me.txt棚番号T.Size = New System.Drawing.Size(125, 23)
        Me.txt棚番号T.TabIndex = 17
        Me.txt棚番号T.Tag = "18"
        Me.txt棚番号T.Text = "99999"
        Me.txt棚番号T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt棚番号T.Visible = False
        '
        'cbo仕入F
        '
        Me.cbo仕入F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo仕入F.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo仕入F.FormattingEnabled = True
        Me.cbo仕入F.Location = New System.Drawing.Point(273, 121)
        Me.cbo仕入F.Name = "cbo仕入F"
        Me.cbo仕入F.Size = New System.Drawing.Size(20, 23)
        Me.cbo仕入F.TabIndex = 521
        Me.cbo仕入F.TabStop = False
        Me.cbo仕入F.Tag = "3"
        Me.cbo仕入F.Visible = False
        '
        'txt棚番号F
        '
        Me.txt棚番号F.BackColor = System.Drawing.SystemColors.Window
        Me.txt棚番号F.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt棚番号F.Location = New System.Drawing.Point(620, 61)
        Me.txt棚番号F.MaxLength = 5
        Me.txt棚番号F.Name = "txt棚番号F"
        Me.txt棚番号F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt棚番号F.NnsDecimal = 0
        Me.txt棚番号F.NnsDefault = "0"
        Me.txt棚番号F.NnsErrValue = False
        Me.txt棚番号F.NnsExitCheck = True
        Me.txt棚番号F.NnsFormat = ""
        Me.txt棚番号F.NnsMaxByte = 5
        Me.txt棚番号F.NnsMaxValue = CType(99999999, Long)
        Me.txt棚番号F.NnsMinValue = CType(0, Long)
        Me.txt棚番号F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt棚番号F.NnsMsg = "設定数値エラー"
        Me.txt棚番号F.NnsNextFocus = True
        Me.txt棚番号F.NnsOnlyChar = ""
        Me.txt棚番号F.NnsSelAll = True
        Me.txt棚番号F.Nnsﾏｲﾅｽ = False
        Me.txt棚番号F.Size = New System.Drawing.Size(125, 23)
        Me.txt棚番号F.TabIndex = 16
        Me.txt棚番号F.Tag = "17"
        Me.txt棚番号F.Text = "99999"
        Me.txt棚番号F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt棚番号F.Visible = False
        '
        'lbl仕入から
        '
        Me.lbl仕入から.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入から.ForeColor = System.Drawing.Color.Black
        Me.lbl仕入から.Location = New System.Drawing.Point(293, 121)
        Me.lbl仕入から.Name = "lbl仕入から"
        Me.lbl仕入から.Size = New System.Drawing.Size(22, 22)
        Me.lbl仕入から.TabIndex = 525
        Me.lbl仕入から.Text = "～"
        Me.lbl仕入から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl仕入から.Visible = False
        '
        'lbl棚番号
        '
        Me.lbl棚番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl棚番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl棚番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl棚番号.ForeColor = System.Drawing.Color.Black
        Me.lbl棚番号.Location = New System.Drawing.Point(500, 61)
        Me.lbl棚番号.Name = "lbl棚番号"
        Me.lbl棚番号.Size = New System.Drawing.Size(118, 20)
        Me.lbl棚番号.TabIndex = 554
        Me.lbl棚番号.Text = "棚番号："
        Me.lbl棚番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl棚番号.Visible = False
        '
        'cbo仕入T
        '
        Me.cbo仕入T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo仕入T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo仕入T.FormattingEnabled = True
        Me.cbo仕入T.Location = New System.Drawing.Point(440, 121)
        Me.cbo仕入T.Name = "cbo仕入T"
        Me.cbo仕入T.Size = New System.Drawing.Size(20, 23)
        Me.cbo仕入T.TabIndex = 528
        Me.cbo仕入T.TabStop = False
        Me.cbo仕入T.Tag = "4"
        Me.cbo仕入T.Visible = False
        '
        'cbo登録日付T
        '
        Me.cbo登録日付T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo登録日付T.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo登録日付T.FormattingEnabled = True
        Me.cbo登録日付T.Location = New System.Drawing.Point(912, 96)
        Me.cbo登録日付T.Name = "cbo登録日付T"
        Me.cbo登録日付T.Size = New System.Drawing.Size(20, 23)
        Me.cbo登録日付T.TabIndex = 553
        Me.cbo登録日付T.TabStop = False
        Me.cbo登録日付T.Tag = "57"
        Me.cbo登録日付T.Visible = False
        '
        'lblメーカT
        '
        Me.lblメーカT.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblメーカT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカT.ForeColor = System.Drawing.Color.Blue
        Me.lblメーカT.Location = New System.Drawing.Point(316, 208)
        Me.lblメーカT.Name = "lblメーカT"
        Me.lblメーカT.Size = New System.Drawing.Size(145, 16)
        Me.lblメーカT.TabIndex = 535
        Me.lblメーカT.Text = "メーカー名"
        Me.lblメーカT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblメーカT.Visible = False
        '
        'lbl商品から
        '
        Me.lbl商品から.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品から.ForeColor = System.Drawing.Color.Black
        Me.lbl商品から.Location = New System.Drawing.Point(293, 329)
        Me.lbl商品から.Name = "lbl商品から"
        Me.lbl商品から.Size = New System.Drawing.Size(22, 22)
        Me.lbl商品から.TabIndex = 552
        Me.lbl商品から.Text = "～"
        Me.lbl商品から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl商品から.Visible = False
        '
        'lblメーカF
        '
        Me.lblメーカF.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblメーカF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカF.ForeColor = System.Drawing.Color.Blue
        Me.lblメーカF.Location = New System.Drawing.Point(148, 208)
        Me.lblメーカF.Name = "lblメーカF"
        Me.lblメーカF.Size = New System.Drawing.Size(145, 16)
        Me.lblメーカF.TabIndex = 534
        Me.lblメーカF.Text = "メーカー名"
        Me.lblメーカF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblメーカF.Visible = False
        '
        'txt商品T
        '
        Me.txt商品T.BackColor = System.Drawing.SystemColors.Window
        Me.txt商品T.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品T.Location = New System.Drawing.Point(316, 329)
        Me.txt商品T.MaxLength = 5
        Me.txt商品T.Name = "txt商品T"
        Me.txt商品T.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt商品T.NnsDecimal = 0
        Me.txt商品T.NnsDefault = "0"
        Me.txt商品T.NnsErrValue = False
        Me.txt商品T.NnsExitCheck = True
        Me.txt商品T.NnsFormat = ""
        Me.txt商品T.NnsMaxByte = 5
        Me.txt商品T.NnsMaxValue = CType(9999999999999, Long)
        Me.txt商品T.NnsMinValue = CType(0, Long)
        Me.txt商品T.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt商品T.NnsMsg = "設定数値エラー"
        Me.txt商品T.NnsNextFocus = True
        Me.txt商品T.NnsOnlyChar = ""
        Me.txt商品T.NnsSelAll = True
        Me.txt商品T.Nnsﾏｲﾅｽ = False
        Me.txt商品T.Size = New System.Drawing.Size(144, 23)
        Me.txt商品T.TabIndex = C_カラー
        Me.txt商品T.Tag = "14"
        Me.txt商品T.Text = "9999999999999"
        Me.txt商品T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt商品T.Visible = False
        '
        'lblメーカ
        '
        Me.lblメーカ.BackColor = System.Drawing.Color.Transparent
        Me.lblメーカ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカ.ForeColor = System.Drawing.Color.Black
        Me.lblメーカ.Location = New System.Drawing.Point(28, 187)
        Me.lblメーカ.Name = "lblメーカ"
        Me.lblメーカ.Size = New System.Drawing.Size(118, 20)
        Me.lblメーカ.TabIndex = 530
        Me.lblメーカ.Text = "メーカー："
        Me.lblメーカ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblメーカ.Visible = False
        '
        'txt商品F
        '
        Me.txt商品F.BackColor = System.Drawing.SystemColors.Window
        Me.txt商品F.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品F.Location = New System.Drawing.Point(148, 329)
        Me.txt商品F.MaxLength = 5
        Me.txt商品F.Name = "txt商品F"
        Me.txt商品F.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt商品F.NnsDecimal = 0
        Me.txt商品F.NnsDefault = "0"
        Me.txt商品F.NnsErrValue = False
        Me.txt商品F.NnsExitCheck = True
        Me.txt商品F.NnsFormat = ""
        Me.txt商品F.NnsMaxByte = 5
        Me.txt商品F.NnsMaxValue = CType(9999999999999, Long)
        Me.txt商品F.NnsMinValue = CType(0, Long)
        Me.txt商品F.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt商品F.NnsMsg = "設定数値エラー"
        Me.txt商品F.NnsNextFocus = True
        Me.txt商品F.NnsOnlyChar = ""
        Me.txt商品F.NnsSelAll = True
        Me.txt商品F.Nnsﾏｲﾅｽ = False
        Me.txt商品F.Size = New System.Drawing.Size(145, 23)
        Me.txt商品F.TabIndex = C_品番
        Me.txt商品F.Tag = "13"
        Me.txt商品F.Text = "99999"
        Me.txt商品F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt商品F.Visible = False
        '
        'txtメーカF
        '
        Me.txtメーカF.BackColor = System.Drawing.SystemColors.Window
        Me.txtメーカF.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメーカF.Location = New System.Drawing.Point(148, 187)
        Me.txtメーカF.MaxLength = 5
        Me.txtメーカF.Name = "txtメーカF"
        Me.txtメーカF.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txtメーカF.NnsDecimal = 0
        Me.txtメーカF.NnsDefault = "0"
        Me.txtメーカF.NnsErrValue = False
        Me.txtメーカF.NnsExitCheck = True
        Me.txtメーカF.NnsFormat = ""
        Me.txtメーカF.NnsMaxByte = 5
        Me.txtメーカF.NnsMaxValue = CType(999999999, Long)
        Me.txtメーカF.NnsMinValue = CType(0, Long)
        Me.txtメーカF.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txtメーカF.NnsMsg = "設定数値エラー"
        Me.txtメーカF.NnsNextFocus = True
        Me.txtメーカF.NnsOnlyChar = ""
        Me.txtメーカF.NnsSelAll = True
        Me.txtメーカF.Nnsﾏｲﾅｽ = False
        Me.txtメーカF.Size = New System.Drawing.Size(125, 23)
        Me.txtメーカF.TabIndex = 6
        Me.txtメーカF.Tag = "7"
        Me.txtメーカF.Text = "99999"
        Me.txtメーカF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtメーカF.Visible = False
        '
        'lbl商品
        '
        Me.lbl商品.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品.ForeColor = System.Drawing.Color.Black
        Me.lbl商品.Location = New System.Drawing.Point(28, 329)
        Me.lbl商品.Name = "lbl商品"
        Me.lbl商品.Size = New System.Drawing.Size(118, 20)
        Me.lbl商品.TabIndex = 549
        Me.lbl商品.Text = "商品："
        Me.lbl商品.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl商品.Visible = False
        '
        'txtメーカT
        '
        Me.txtメーカT.BackColor = System.Drawing.SystemColors.Window
        Me.txtメーカT.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメーカT.Location = New System.Drawing.Point(316, 187)
        Me.txtメーカT.MaxLength = 5
        Me.txtメーカT.Name = "txtメーカT"
        Me.txtメーカT.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txtメーカT.NnsDecimal = 0
        Me.txtメーカT.NnsDefault = "0"
        Me.txtメーカT.NnsErrValue = False
        Me.txtメーカT.NnsExitCheck = True
        Me.txtメーカT.NnsFormat = ""
        Me.txtメーカT.NnsMaxByte = 5
        Me.txtメーカT.NnsMaxValue = CType(999999999, Long)
        Me.txtメーカT.NnsMinValue = CType(0, Long)
        Me.txtメーカT.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txtメーカT.NnsMsg = "設定数値エラー"
        Me.txtメーカT.NnsNextFocus = True
        Me.txtメーカT.NnsOnlyChar = ""
        Me.txtメーカT.NnsSelAll = True
        Me.txtメーカT.Nnsﾏｲﾅｽ = False
        Me.txtメーカT.Size = New System.Drawing.Size(125, 23)
        Me.txtメーカT.TabIndex = 7
        Me.txtメーカT.Tag = "8"
        Me.txtメーカT.Text = "99999"
        Me.txtメーカT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtメーカT.Visible = False
        '
        'lblレポートから
        '
        Me.lblレポートから.BackColor = System.Drawing.Color.Transparent
        Me.lblレポートから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblレポートから.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblレポートから.ForeColor = System.Drawing.Color.Black
        Me.lblレポートから.Location = New System.Drawing.Point(293, 288)
        Me.lblレポートから.Name = "lblレポートから"
        Me.lblレポートから.Size = New System.Drawing.Size(22, 22)
        Me.lblレポートから.TabIndex = 548
        Me.lblレポートから.Text = "～"
        Me.lblレポートから.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblレポートから.Visible = False
        '
        'cboメーカF
        '
        Me.cboメーカF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboメーカF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboメーカF.FormattingEnabled = True
        Me.cboメーカF.Location = New System.Drawing.Point(273, 187)
        Me.cboメーカF.Name = "cboメーカF"
        Me.cboメーカF.Size = New System.Drawing.Size(20, 23)
        Me.cboメーカF.TabIndex = 529
        Me.cboメーカF.TabStop = False
        Me.cboメーカF.Tag = "3"
        Me.cboメーカF.Visible = False
        '
        'txtレポートT
        '
        Me.txtレポートT.BackColor = System.Drawing.SystemColors.Window
        Me.txtレポートT.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtレポートT.Location = New System.Drawing.Point(316, 288)
        Me.txtレポートT.MaxLength = 5
        Me.txtレポートT.Name = "txtレポートT"
        Me.txtレポートT.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txtレポートT.NnsDecimal = 0
        Me.txtレポートT.NnsDefault = "0"
        Me.txtレポートT.NnsErrValue = False
        Me.txtレポートT.NnsExitCheck = True
        Me.txtレポートT.NnsFormat = ""
        Me.txtレポートT.NnsMaxByte = 5
        Me.txtレポートT.NnsMaxValue = CType(99999, Long)
        Me.txtレポートT.NnsMinValue = CType(0, Long)
        Me.txtレポートT.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txtレポートT.NnsMsg = "設定数値エラー"
        Me.txtレポートT.NnsNextFocus = True
        Me.txtレポートT.NnsOnlyChar = ""
        Me.txtレポートT.NnsSelAll = True
        Me.txtレポートT.Nnsﾏｲﾅｽ = False
        Me.txtレポートT.Size = New System.Drawing.Size(124, 23)
        Me.txtレポートT.TabIndex = C_最終売上
        Me.txtレポートT.Tag = "12"
        Me.txtレポートT.Text = "99999"
        Me.txtレポートT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtレポートT.Visible = False
        '
        'lblメーカから
        '
        Me.lblメーカから.BackColor = System.Drawing.Color.Transparent
        Me.lblメーカから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカから.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカから.ForeColor = System.Drawing.Color.Black
        Me.lblメーカから.Location = New System.Drawing.Point(293, 187)
        Me.lblメーカから.Name = "lblメーカから"
        Me.lblメーカから.Size = New System.Drawing.Size(22, 22)
        Me.lblメーカから.TabIndex = 533
        Me.lblメーカから.Text = "～"
        Me.lblメーカから.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblメーカから.Visible = False
        '
        'txtレポートF
        '
        Me.txtレポートF.BackColor = System.Drawing.SystemColors.Window
        Me.txtレポートF.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtレポートF.Location = New System.Drawing.Point(148, 288)
        Me.txtレポートF.MaxLength = 5
        Me.txtレポートF.Name = "txtレポートF"
        Me.txtレポートF.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txtレポートF.NnsDecimal = 0
        Me.txtレポートF.NnsDefault = "0"
        Me.txtレポートF.NnsErrValue = False
        Me.txtレポートF.NnsExitCheck = True
        Me.txtレポートF.NnsFormat = ""
        Me.txtレポートF.NnsMaxByte = 5
        Me.txtレポートF.NnsMaxValue = CType(99999, Long)
        Me.txtレポートF.NnsMinValue = CType(0, Long)
        Me.txtレポートF.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txtレポートF.NnsMsg = "設定数値エラー"
        Me.txtレポートF.NnsNextFocus = True
        Me.txtレポートF.NnsOnlyChar = ""
        Me.txtレポートF.NnsSelAll = True
        Me.txtレポートF.Nnsﾏｲﾅｽ = False
        Me.txtレポートF.Size = New System.Drawing.Size(124, 23)
        Me.txtレポートF.TabIndex = C_登録日付
        Me.txtレポートF.Tag = "11"
        Me.txtレポートF.Text = "99999"
        Me.txtレポートF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtレポートF.Visible = False
        '
        'cboメーカT
        '
        Me.cboメーカT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboメーカT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboメーカT.FormattingEnabled = True
        Me.cboメーカT.Location = New System.Drawing.Point(440, 187)
        Me.cboメーカT.Name = "cboメーカT"
        Me.cboメーカT.Size = New System.Drawing.Size(20, 23)
        Me.cboメーカT.TabIndex = 536
        Me.cboメーカT.TabStop = False
        Me.cboメーカT.Tag = "4"
        Me.cboメーカT.Visible = False
        '
        'lblレポート
        '
        Me.lblレポート.BackColor = System.Drawing.Color.Transparent
        Me.lblレポート.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblレポート.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblレポート.ForeColor = System.Drawing.Color.Black
        Me.lblレポート.Location = New System.Drawing.Point(28, 288)
        Me.lblレポート.Name = "lblレポート"
        Me.lblレポート.Size = New System.Drawing.Size(118, 20)
        Me.lblレポート.TabIndex = 545
        Me.lblレポート.Text = "レポート："
        Me.lblレポート.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblレポート.Visible = False
        '
        'lblクラスT
        '
        Me.lblクラスT.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblクラスT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラスT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラスT.ForeColor = System.Drawing.Color.Blue
        Me.lblクラスT.Location = New System.Drawing.Point(316, 260)
        Me.lblクラスT.Name = "lblクラスT"
        Me.lblクラスT.Size = New System.Drawing.Size(145, 16)
        Me.lblクラスT.TabIndex = 543
        Me.lblクラスT.Text = "クラス名"
        Me.lblクラスT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblクラスT.Visible = False
        '
        'cboクラスT
        '
        Me.cboクラスT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboクラスT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboクラスT.FormattingEnabled = True
        Me.cboクラスT.Location = New System.Drawing.Point(440, 237)
        Me.cboクラスT.Name = "cboクラスT"
        Me.cboクラスT.Size = New System.Drawing.Size(20, 23)
        Me.cboクラスT.TabIndex = 544
        Me.cboクラスT.TabStop = False
        Me.cboクラスT.Tag = "4"
        Me.cboクラスT.Visible = False
        '
        'lblクラスF
        '
        Me.lblクラスF.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblクラスF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラスF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラスF.ForeColor = System.Drawing.Color.Blue
        Me.lblクラスF.Location = New System.Drawing.Point(148, 260)
        Me.lblクラスF.Name = "lblクラスF"
        Me.lblクラスF.Size = New System.Drawing.Size(145, 16)
        Me.lblクラスF.TabIndex = 542
        Me.lblクラスF.Text = "クラス名"
        Me.lblクラスF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblクラスF.Visible = False
        '
        'lblクラスから
        '
        Me.lblクラスから.BackColor = System.Drawing.Color.Transparent
        Me.lblクラスから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラスから.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラスから.ForeColor = System.Drawing.Color.Black
        Me.lblクラスから.Location = New System.Drawing.Point(293, 237)
        Me.lblクラスから.Name = "lblクラスから"
        Me.lblクラスから.Size = New System.Drawing.Size(22, 22)
        Me.lblクラスから.TabIndex = 541
        Me.lblクラスから.Text = "～"
        Me.lblクラスから.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblクラスから.Visible = False
        '
        'lblクラス
        '
        Me.lblクラス.BackColor = System.Drawing.Color.Transparent
        Me.lblクラス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラス.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラス.ForeColor = System.Drawing.Color.Black
        Me.lblクラス.Location = New System.Drawing.Point(28, 237)
        Me.lblクラス.Name = "lblクラス"
        Me.lblクラス.Size = New System.Drawing.Size(118, 20)
        Me.lblクラス.TabIndex = 538
        Me.lblクラス.Text = "クラス："
        Me.lblクラス.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblクラス.Visible = False
        '
        'cboクラスF
        '
        Me.cboクラスF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboクラスF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboクラスF.FormattingEnabled = True
        Me.cboクラスF.Location = New System.Drawing.Point(273, 237)
        Me.cboクラスF.Name = "cboクラスF"
        Me.cboクラスF.Size = New System.Drawing.Size(20, 23)
        Me.cboクラスF.TabIndex = 537
        Me.cboクラスF.TabStop = False
        Me.cboクラスF.Tag = "3"
        Me.cboクラスF.Visible = False
        '
        'txtクラスF
        '
        Me.txtクラスF.BackColor = System.Drawing.SystemColors.Window
        Me.txtクラスF.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtクラスF.Location = New System.Drawing.Point(148, 237)
        Me.txtクラスF.MaxLength = 5
        Me.txtクラスF.Name = "txtクラスF"
        Me.txtクラスF.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txtクラスF.NnsDecimal = 0
        Me.txtクラスF.NnsDefault = "0"
        Me.txtクラスF.NnsErrValue = False
        Me.txtクラスF.NnsExitCheck = True
        Me.txtクラスF.NnsFormat = ""
        Me.txtクラスF.NnsMaxByte = 5
        Me.txtクラスF.NnsMaxValue = CType(99999, Long)
        Me.txtクラスF.NnsMinValue = CType(0, Long)
        Me.txtクラスF.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txtクラスF.NnsMsg = "設定数値エラー"
        Me.txtクラスF.NnsNextFocus = True
        Me.txtクラスF.NnsOnlyChar = ""
        Me.txtクラスF.NnsSelAll = True
        Me.txtクラスF.Nnsﾏｲﾅｽ = False
        Me.txtクラスF.Size = New System.Drawing.Size(125, 23)
        Me.txtクラスF.TabIndex = 8
        Me.txtクラスF.Tag = "9"
        Me.txtクラスF.Text = "99999"
        Me.txtクラスF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtクラスF.Visible = False
        '
        'txtクラスT
        '
        Me.txtクラスT.BackColor = System.Drawing.SystemColors.Window
        Me.txtクラスT.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtクラスT.Location = New System.Drawing.Point(316, 237)
        Me.txtクラスT.MaxLength = 5
        Me.txtクラスT.Name = "txtクラスT"
        Me.txtクラスT.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txtクラスT.NnsDecimal = 0
        Me.txtクラスT.NnsDefault = "0"
        Me.txtクラスT.NnsErrValue = False
        Me.txtクラスT.NnsExitCheck = True
        Me.txtクラスT.NnsFormat = ""
        Me.txtクラスT.NnsMaxByte = 5
        Me.txtクラスT.NnsMaxValue = CType(99999, Long)
        Me.txtクラスT.NnsMinValue = CType(0, Long)
        Me.txtクラスT.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txtクラスT.NnsMsg = "設定数値エラー"
        Me.txtクラスT.NnsNextFocus = True
        Me.txtクラスT.NnsOnlyChar = ""
        Me.txtクラスT.NnsSelAll = True
        Me.txtクラスT.Nnsﾏｲﾅｽ = False
        Me.txtクラスT.Size = New System.Drawing.Size(125, 23)
        Me.txtクラスT.TabIndex = 9
        Me.txtクラスT.Tag = "10"
        Me.txtクラスT.Text = "99999"
        Me.txtクラスT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtクラスT.Visible = False
        '
        'tabPageDgv
        '
        Me.tabPageDgv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabPageDgv.Controls.Add(Me.chkOutCut)
        Me.tabPageDgv.Controls.Add(Me.chkCut)
        Me.tabPageDgv.Controls.Add(Me.Label5)
        Me.tabPageDgv.Controls.Add(Me.Label4)
        Me.tabPageDgv.Controls.Add(Me.lbl選択数)
        Me.tabPageDgv.Controls.Add(Me.dgvSyohn)
        Me.tabPageDgv.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabPageDgv.Location = New System.Drawing.Point(4, 34)
        Me.tabPageDgv.Name = "tabPageDgv"
        Me.tabPageDgv.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageDgv.Size = New System.Drawing.Size(998, 410)
        Me.tabPageDgv.TabIndex = 1
        Me.tabPageDgv.Text = "抽出結果 データ"
        Me.tabPageDgv.UseVisualStyleBackColor = True
        '
        'chkOutCut
        '
        Me.chkOutCut.BackColor = System.Drawing.Color.White
        Me.chkOutCut.Checked = True
        Me.chkOutCut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOutCut.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkOutCut.ForeColor = System.Drawing.Color.Red
        Me.chkOutCut.Location = New System.Drawing.Point(448, 6)
        Me.chkOutCut.Name = "chkOutCut"
        Me.chkOutCut.Size = New System.Drawing.Size(148, 20)
        Me.chkOutCut.TabIndex = 513
        Me.chkOutCut.Text = "商品毎にカットする"
        Me.chkOutCut.UseVisualStyleBackColor = False
        '
        'chkCut
        '
        Me.chkCut.BackColor = System.Drawing.Color.White
        Me.chkCut.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkCut.ForeColor = System.Drawing.Color.Red
        Me.chkCut.Location = New System.Drawing.Point(632, 6)
        Me.chkCut.Name = "chkCut"
        Me.chkCut.Size = New System.Drawing.Size(148, 20)
        Me.chkCut.TabIndex = 512
        Me.chkCut.Text = "１枚毎にカットする"
        Me.chkCut.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(286, 15)
        Me.Label5.TabIndex = 500
        Me.Label5.Text = "印刷枚数は各データ（各行）毎に変更出来ます"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(808, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.TabIndex = 499
        Me.Label4.Text = "選択 数："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl選択数
        '
        Me.lbl選択数.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl選択数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl選択数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl選択数.ForeColor = System.Drawing.Color.Blue
        Me.lbl選択数.Location = New System.Drawing.Point(920, 4)
        Me.lbl選択数.Name = "lbl選択数"
        Me.lbl選択数.Size = New System.Drawing.Size(68, 20)
        Me.lbl選択数.TabIndex = 498
        Me.lbl選択数.Text = "0"
        Me.lbl選択数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgvSyohn
        '
        Me.dgvSyohn.AllowUserToAddRows = False
        Me.dgvSyohn.AllowUserToDeleteRows = False
        Me.dgvSyohn.AllowUserToResizeRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSyohn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvSyohn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvSyohn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MAISUU, Me.CD, Me.NM, Me.TENPO, Me.BUMON, Me.SIIRE, Me.MAKER, Me.CLAS, Me.ITAK, Me.UKINS, Me.DKIN, Me.TEIKA, Me.TENPO_NM, Me.BUMON_NM, Me.SIIRE_NM, Me.MAKER_NM, Me.HINBAN, Me.COLOR1, Me.SSIZA, Me.UKIN, Me.DKINS})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSyohn.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvSyohn.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvSyohn.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dgvSyohn.Location = New System.Drawing.Point(4, 28)
        Me.dgvSyohn.Name = "dgvSyohn"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSyohn.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvSyohn.RowHeadersVisible = False
        Me.dgvSyohn.RowTemplate.Height = 21
        Me.dgvSyohn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSyohn.Size = New System.Drawing.Size(988, 360)
        Me.dgvSyohn.TabIndex = 0
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(-1, 0)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1015, 100)
        Me.CntHP.TabIndex = 492
        Me.CntHP.TabStop = False
        '
        'cboLayout
        '
        Me.cboLayout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLayout.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboLayout.FormattingEnabled = True
        Me.cboLayout.Location = New System.Drawing.Point(612, 124)
        Me.cboLayout.Name = "cboLayout"
        Me.cboLayout.Size = New System.Drawing.Size(180, 23)
        Me.cboLayout.TabIndex = 5
        '
        'lbl抽出件数
        '
        Me.lbl抽出件数.BackColor = System.Drawing.Color.Transparent
        Me.lbl抽出件数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl抽出件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl抽出件数.ForeColor = System.Drawing.Color.Red
        Me.lbl抽出件数.Location = New System.Drawing.Point(928, 124)
        Me.lbl抽出件数.Name = "lbl抽出件数"
        Me.lbl抽出件数.Size = New System.Drawing.Size(68, 23)
        Me.lbl抽出件数.TabIndex = 494
        Me.lbl抽出件数.Text = "0"
        Me.lbl抽出件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(816, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 23)
        Me.Label3.TabIndex = 495
        Me.Label3.Text = "抽出商品数:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt枚数
        '
        Me.txt枚数.BackColor = System.Drawing.SystemColors.Window
        Me.txt枚数.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt枚数.Location = New System.Drawing.Point(96, 124)
        Me.txt枚数.MaxLength = 5
        Me.txt枚数.Name = "txt枚数"
        Me.txt枚数.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字記号
        Me.txt枚数.NnsDecimal = 0
        Me.txt枚数.NnsDefault = "0"
        Me.txt枚数.NnsErrValue = False
        Me.txt枚数.NnsExitCheck = True
        Me.txt枚数.NnsFormat = ""
        Me.txt枚数.NnsMaxByte = 3
        Me.txt枚数.NnsMaxValue = CType(999, Long)
        Me.txt枚数.NnsMinValue = CType(0, Long)
        Me.txt枚数.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt枚数.NnsMsg = ""
        Me.txt枚数.NnsNextFocus = True
        Me.txt枚数.NnsOnlyChar = ""
        Me.txt枚数.NnsSelAll = True
        Me.txt枚数.Nnsﾏｲﾅｽ = False
        Me.txt枚数.Size = New System.Drawing.Size(56, 23)
        Me.txt枚数.TabIndex = 3
        Me.txt枚数.Tag = "0"
        Me.txt枚数.Text = "999"
        Me.txt枚数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(C_品番, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 23)
        Me.Label2.TabIndex = 498
        Me.Label2.Text = "印刷枚数"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(176, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 499
        Me.Label6.Text = "プリンター"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPrinter
        '
        Me.cboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrinter.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboPrinter.FormattingEnabled = True
        Me.cboPrinter.Location = New System.Drawing.Point(264, 124)
        Me.cboPrinter.Name = "cboPrinter"
        Me.cboPrinter.Size = New System.Drawing.Size(236, 23)
        Me.cboPrinter.TabIndex = 4
        '
        'MAISUU
        '
        Me.MAISUU.DataPropertyName = "MAISUU"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MAISUU.DefaultCellStyle = DataGridViewCellStyle1
        Me.MAISUU.HeaderText = "枚数"
        Me.MAISUU.Name = "MAISUU"
        Me.MAISUU.Width = 60
        '
        'CD
        '
        Me.CD.DataPropertyName = "CD"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CD.DefaultCellStyle = DataGridViewCellStyle2
        Me.CD.HeaderText = "      商品コード"
        Me.CD.Name = "CD"
        Me.CD.ReadOnly = True
        Me.CD.Width = 120
        '
        'NM
        '
        Me.NM.DataPropertyName = "NM"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NM.DefaultCellStyle = DataGridViewCellStyle3
        Me.NM.HeaderText = "                商品名"
        Me.NM.Name = "NM"
        Me.NM.ReadOnly = True
        Me.NM.Width = 200
        '
        'TENPO
        '
        Me.TENPO.DataPropertyName = "TENPO"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TENPO.DefaultCellStyle = DataGridViewCellStyle4
        Me.TENPO.HeaderText = "店舗"
        Me.TENPO.Name = "TENPO"
        Me.TENPO.ReadOnly = True
        Me.TENPO.Width = 60
        '
        'BUMON
        '
        Me.BUMON.DataPropertyName = "BUMON"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BUMON.DefaultCellStyle = DataGridViewCellStyle5
        Me.BUMON.HeaderText = "部門"
        Me.BUMON.Name = "BUMON"
        Me.BUMON.ReadOnly = True
        Me.BUMON.Width = 60
        '
        'SIIRE
        '
        Me.SIIRE.DataPropertyName = "SIIRE"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SIIRE.DefaultCellStyle = DataGridViewCellStyle6
        Me.SIIRE.HeaderText = "仕入先"
        Me.SIIRE.Name = "SIIRE"
        Me.SIIRE.ReadOnly = True
        Me.SIIRE.Width = 70
        '
        'MAKER
        '
        Me.MAKER.DataPropertyName = "MAKER"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MAKER.DefaultCellStyle = DataGridViewCellStyle7
        Me.MAKER.HeaderText = "メーカー"
        Me.MAKER.Name = "MAKER"
        Me.MAKER.ReadOnly = True
        '
        'CLAS
        '
        Me.CLAS.DataPropertyName = "CLASS"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CLAS.DefaultCellStyle = DataGridViewCellStyle8
        Me.CLAS.HeaderText = "クラス"
        Me.CLAS.Name = "CLAS"
        Me.CLAS.ReadOnly = True
        Me.CLAS.Width = 70
        '
        'ITAK
        '
        Me.ITAK.DataPropertyName = "ITAK"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ITAK.DefaultCellStyle = DataGridViewCellStyle9
        Me.ITAK.HeaderText = "委託"
        Me.ITAK.Name = "ITAK"
        Me.ITAK.ReadOnly = True
        Me.ITAK.Width = 60
        '
        'UKINS
        '
        Me.UKINS.DataPropertyName = "UKINS"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.Format = "C0"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.UKINS.DefaultCellStyle = DataGridViewCellStyle10
        Me.UKINS.HeaderText = "売価(税込)"
        Me.UKINS.Name = "UKINS"
        Me.UKINS.ReadOnly = True
        Me.UKINS.Width = 90
        '
        'DKIN
        '
        Me.DKIN.DataPropertyName = "DKIN"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.Format = "C0"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DKIN.DefaultCellStyle = DataGridViewCellStyle21
        Me.DKIN.HeaderText = "原価(税抜)"
        Me.DKIN.Name = "DKIN"
        Me.DKIN.ReadOnly = True
        Me.DKIN.Width = 90
        '
        'TEIKA
        '
        Me.TEIKA.DataPropertyName = "TEIKA"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.Format = "C0"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.TEIKA.DefaultCellStyle = DataGridViewCellStyle14
        Me.TEIKA.HeaderText = "定価"
        Me.TEIKA.Name = "TEIKA"
        Me.TEIKA.ReadOnly = True
        Me.TEIKA.Width = 90
        '
        'TENPO_NM
        '
        Me.TENPO_NM.DataPropertyName = "TENPO_NM"
        DataGridViewCellStyle15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TENPO_NM.DefaultCellStyle = DataGridViewCellStyle15
        Me.TENPO_NM.HeaderText = "店舗名"
        Me.TENPO_NM.Name = "TENPO_NM"
        Me.TENPO_NM.ReadOnly = True
        '
        'BUMON_NM
        '
        Me.BUMON_NM.DataPropertyName = "BUMON_NM"
        DataGridViewCellStyle16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BUMON_NM.DefaultCellStyle = DataGridViewCellStyle16
        Me.BUMON_NM.HeaderText = "部門名"
        Me.BUMON_NM.Name = "BUMON_NM"
        Me.BUMON_NM.ReadOnly = True
        '
        'SIIRE_NM
        '
        Me.SIIRE_NM.DataPropertyName = "SIIRE_NM"
        DataGridViewCellStyle17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SIIRE_NM.DefaultCellStyle = DataGridViewCellStyle17
        Me.SIIRE_NM.HeaderText = "仕入先名"
        Me.SIIRE_NM.Name = "SIIRE_NM"
        Me.SIIRE_NM.ReadOnly = True
        '
        'MAKER_NM
        '
        Me.MAKER_NM.DataPropertyName = "MAKER_NM"
        DataGridViewCellStyle18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MAKER_NM.DefaultCellStyle = DataGridViewCellStyle18
        Me.MAKER_NM.HeaderText = "メーカー名"
        Me.MAKER_NM.Name = "MAKER_NM"
        Me.MAKER_NM.ReadOnly = True
        '
        'HINBAN
        '
        Me.HINBAN.DataPropertyName = "HINBAN"
        Me.HINBAN.HeaderText = "品番"
        Me.HINBAN.Name = "HINBAN"
        Me.HINBAN.ReadOnly = True
        '
        'COLOR1
        '
        Me.COLOR1.DataPropertyName = "COLOR"
        Me.COLOR1.HeaderText = "カラー"
        Me.COLOR1.Name = "COLOR1"
        Me.COLOR1.ReadOnly = True
        Me.COLOR1.Visible = False
        '
        'SSIZA
        '
        Me.SSIZA.DataPropertyName = "SSIZE"
        Me.SSIZA.HeaderText = "サイズ"
        Me.SSIZA.Name = "SSIZA"
        Me.SSIZA.ReadOnly = True
        Me.SSIZA.Visible = False
        '
        'UKIN
        '
        Me.UKIN.DataPropertyName = "UKIN"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle19.Format = "C0"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.UKIN.DefaultCellStyle = DataGridViewCellStyle19
        Me.UKIN.HeaderText = "売価(税抜)"
        Me.UKIN.Name = "UKIN"
        Me.UKIN.ReadOnly = True
        Me.UKIN.Visible = False
        '
        'DKINS
        '
        Me.DKINS.DataPropertyName = "DKINS"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle20.Format = "C0"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DKINS.DefaultCellStyle = DataGridViewCellStyle20
        Me.DKINS.HeaderText = "原価(税込)"
        Me.DKINS.Name = "DKINS"
        Me.DKINS.ReadOnly = True
        Me.DKINS.Visible = False
        '
        'frmMT0310
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 702)
        Me.Controls.Add(Me.cboPrinter)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl抽出件数)
        Me.Controls.Add(Me.txt枚数)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboLayout)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tab選択)
        Me.Controls.Add(Me.cntPanel1)
        Me.Name = "frmMT0310"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmMT0301"
        Me.cntPanel1.ResumeLayout(False)
        CType(Me.MLmeControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab選択.ResumeLayout(False)
        Me.tabPage抽出.ResumeLayout(False)
        Me.tabPage抽出.PerformLayout()
        Me.tabPageDgv.ResumeLayout(False)
        Me.tabPageDgv.PerformLayout()
        CType(Me.dgvSyohn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
