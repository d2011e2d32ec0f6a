' A plain stand-in for the maker's master lookup dialog (frmMASTER_GET.mfrmMASTER_GET), written
' from the tag screen's own code (fnc検索ByMasterGet). It lists one master's codes and names for
' the company, narrowed by the Cond1 range when its flag is set, and hands back the row the user
' picks. The Cond2 members are taken but not used: the screen always passes False there.

Imports System.Data
Imports System.Data.OracleClient
Imports System.Drawing
Imports System.Windows.Forms

Namespace frmMASTER_GET

    Public Class mfrmMASTER_GET
        Inherits Form

        '----- 入力 -----
        Public mcnnMate As OracleConnection
        Public mobjCmn As clsCommDB.mclsCommDB
        ''' <summary>
        ''' マスター番号。3 TENPO, 5 BUMON, 8 SIIRE, 9 MAKER, 14 TANTO, 23 CLASS, 30 SNAME.
        ''' </summary>
        Public mintInMaster As Integer
        Public mintInKaisya As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String = ""
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String = ""
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long

        '----- 出力 -----
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String = ""

        Private ReadOnly pnlCond As New Panel
        Private ReadOnly lblCond1 As New Label
        Private ReadOnly txtCond1From As New TextBox
        Private ReadOnly lblCond1から As New Label
        Private ReadOnly txtCond1To As New TextBox
        Private ReadOnly btn検索 As New Button
        Private ReadOnly dgvList As New DataGridView
        Private ReadOnly pnlButton As New Panel
        Private ReadOnly btnOK As New Button
        Private ReadOnly btnCancel As New Button

        Public Sub New()
            Me.Font = New Font("ＭＳ ゴシック", 11.0!, FontStyle.Regular, GraphicsUnit.Point)
            Me.Size = New Size(440, 475)
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.ShowInTaskbar = False

            '----- 範囲条件 -----
            pnlCond.Dock = DockStyle.Top
            pnlCond.Height = 40
            lblCond1.AutoSize = False
            lblCond1.SetBounds(8, 10, 80, 22)
            lblCond1.TextAlign = ContentAlignment.MiddleLeft
            txtCond1From.SetBounds(90, 8, 90, 24)
            txtCond1From.TextAlign = HorizontalAlignment.Right
            lblCond1から.Text = "～"
            lblCond1から.AutoSize = False
            lblCond1から.SetBounds(182, 10, 22, 22)
            lblCond1から.TextAlign = ContentAlignment.MiddleCenter
            txtCond1To.SetBounds(206, 8, 90, 24)
            txtCond1To.TextAlign = HorizontalAlignment.Right
            btn検索.Text = "検索"
            btn検索.SetBounds(316, 6, 90, 28)
            pnlCond.Controls.AddRange(New Control() {lblCond1, txtCond1From, lblCond1から, txtCond1To, btn検索})

            '----- 一覧 -----
            With dgvList
                .Dock = DockStyle.Fill
                .ReadOnly = True
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .RowHeadersVisible = False
                .MultiSelect = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .AutoGenerateColumns = False
                .Columns.Add(New DataGridViewTextBoxColumn With {
                    .Name = "CD", .DataPropertyName = "CD", .HeaderText = "コード", .Width = 110})
                .Columns.Add(New DataGridViewTextBoxColumn With {
                    .Name = "NM", .DataPropertyName = "NM", .HeaderText = "名称",
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
                .Columns("CD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With

            '----- ボタン -----
            pnlButton.Dock = DockStyle.Bottom
            pnlButton.Height = 48
            btnOK.Text = "OK"
            btnOK.SetBounds(206, 10, 100, 30)
            btnCancel.Text = "キャンセル"
            btnCancel.SetBounds(316, 10, 100, 30)
            pnlButton.Controls.AddRange(New Control() {btnOK, btnCancel})

            ' The grid is added first so that the docked panels take their edges before it fills.
            ' Tab order runs from the range boxes through the list to the buttons.
            pnlCond.TabIndex = 0
            dgvList.TabIndex = 1
            pnlButton.TabIndex = 2
            Me.Controls.Add(dgvList)
            Me.Controls.Add(pnlCond)
            Me.Controls.Add(pnlButton)
            Me.CancelButton = btnCancel

            AddHandler btn検索.Click, AddressOf btn検索_Click
            AddHandler btnOK.Click, AddressOf btnOK_Click
            AddHandler btnCancel.Click, AddressOf btnCancel_Click
            AddHandler dgvList.CellDoubleClick, AddressOf dgvList_CellDoubleClick
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)

            mblnOutFlag = False
            Me.Text = fncマスター名() & " 照会"

            pnlCond.Visible = mblnInCond1_Flag
            lblCond1.Text = mstrInCond1_Name
            txtCond1From.Text = mlngInCond1_From.ToString
            txtCond1To.Text = mlngInCond1_To.ToString

            sub一覧表示()
            Me.ActiveControl = dgvList
        End Sub

        ''' <summary>
        ''' Enter picks the current row in the list, and lists again from the range boxes. Esc is
        ''' the キャンセル button (CancelButton).
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If keyData = Keys.Enter Then
                If dgvList.Focused OrElse dgvList.ContainsFocus Then
                    sub選択確定()
                    Return True
                End If
                If txtCond1From.Focused OrElse txtCond1To.Focused Then
                    sub一覧表示()
                    Return True
                End If
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Sub btn検索_Click(ByVal sender As Object, ByVal e As EventArgs)
            sub一覧表示()
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
            sub選択確定()
        End Sub

        Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
            mblnOutFlag = False
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Sub

        Private Sub dgvList_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            ' A double-click on the header row is not a choice.
            If 0 <= e.RowIndex Then sub選択確定()
        End Sub

        ''' <summary>
        ''' 選択行を出力に入れて閉じる。With no row there is nothing to pick and the dialog stays.
        ''' </summary>
        Private Sub sub選択確定()
            If dgvList.CurrentRow Is Nothing Then Exit Sub

            mlngOutCD = CLng(dgvList.CurrentRow.Cells("CD").Value)
            mstrOutNM = CStr(dgvList.CurrentRow.Cells("NM").Value)
            mblnOutFlag = True
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

        ''' <summary>
        ''' 一覧を読み直す。The range boxes are read as numbers; text that is not a number counts as 0.
        ''' </summary>
        Private Sub sub一覧表示()
            Dim dtbList As New DataTable
            Dim cmd As New OracleCommand
            Dim dtr As OracleDataReader = Nothing
            Dim strSQL As String = ""
            Dim strCD As String

            dtbList.Columns.Add("CD", GetType(Long))
            dtbList.Columns.Add("NM", GetType(String))

            Try
                ' Table and column names come from this fixed list only; every value is a
                ' parameter.
                Select Case mintInMaster
                    Case 30
                        strCD = "SUB"
                        strSQL = "select SUB as CD, NM from SNAME where KAISYA = :KAISYA and SUB > 0"
                    Case Else
                        strCD = "CD"
                        strSQL = "select CD, NM from " & fncテーブル名() & " where KAISYA = :KAISYA"
                End Select
                If mblnInCond1_Flag Then
                    strSQL &= " and " & strCD & " between :FROM_CD and :TO_CD"
                End If
                strSQL &= " order by " & strCD

                With cmd
                    .CommandText = strSQL
                    .Connection = mcnnMate
                    .Parameters.AddWithValue("KAISYA", mintInKaisya)
                    If mblnInCond1_Flag Then
                        .Parameters.AddWithValue("FROM_CD", CLng(Val(txtCond1From.Text)))
                        .Parameters.AddWithValue("TO_CD", CLng(Val(txtCond1To.Text)))
                    End If
                End With
                dtr = cmd.ExecuteReader
                While dtr.Read
                    dtbList.Rows.Add(Convert.ToInt64(dtr.Item("CD")), dtr.Item("NM").ToString.TrimEnd)
                End While
            Catch ex As Exception
                If mobjCmn IsNot Nothing Then mobjCmn.psbログ出力ERR(mobjCmn.mstrPGMID, strSQL, Nothing)
                MessageBox.Show("マスターの読込に失敗しました。" & ControlChars.CrLf & ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                If dtr IsNot Nothing Then dtr.Close()
            End Try

            dgvList.DataSource = dtbList
        End Sub

        Private Function fncテーブル名() As String
            Select Case mintInMaster
                Case 3 : Return "TENPO"
                Case 5 : Return "BUMON"
                Case 8 : Return "SIIRE"
                Case 9 : Return "MAKER"
                Case 14 : Return "TANTO"
                Case 23 : Return "CLASS"
                Case 30 : Return "SNAME"
            End Select
            Throw New ArgumentException("マスター番号が不正です: " & mintInMaster.ToString)
        End Function

        Private Function fncマスター名() As String
            Select Case mintInMaster
                Case 3 : Return "店舗"
                Case 5 : Return "部門"
                Case 8 : Return "仕入先"
                Case 9 : Return "メーカー"
                Case 14 : Return "担当者"
                Case 23 : Return "クラス"
                Case 30 : Return "名称"
            End Select
            Return "マスター"
        End Function

    End Class

End Namespace
