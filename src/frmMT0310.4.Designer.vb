Partial Class frmMT0310
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl仕入 As System.Windows.Forms.Label
    Friend WithEvents lbl最終売上 As System.Windows.Forms.Label
    Friend WithEvents txt仕入F As NnsTextBox.NnsTextBox
    Friend WithEvents lbl棚番号から As System.Windows.Forms.Label
    Friend WithEvents txt仕入T As NnsTextBox.NnsTextBox
    Friend WithEvents txt棚番号T As NnsTextBox.NnsTextBox
    Friend WithEvents cbo仕入F As System.Windows.Forms.ComboBox
    Friend WithEvents txt棚番号F As NnsTextBox.NnsTextBox
    Friend WithEvents lbl仕入から As System.Windows.Forms.Label
    Friend WithEvents lbl棚番号 As System.Windows.Forms.Label
    Friend WithEvents cbo仕入T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo登録日付T As System.Windows.Forms.ComboBox
    Friend WithEvents lblメーカT As System.Windows.Forms.Label
    Friend WithEvents lbl商品から As System.Windows.Forms.Label
    Friend WithEvents lblメーカF As System.Windows.Forms.Label
    Friend WithEvents txt商品T As NnsTextBox.NnsTextBox
    Friend WithEvents lblメーカ As System.Windows.Forms.Label
    Friend WithEvents txt商品F As NnsTextBox.NnsTextBox
    Friend WithEvents txtメーカF As NnsTextBox.NnsTextBox
    Friend WithEvents lbl商品 As System.Windows.Forms.Label
    Friend WithEvents txtメーカT As NnsTextBox.NnsTextBox
    Friend WithEvents lblレポートから As System.Windows.Forms.Label
    Friend WithEvents cboメーカF As System.Windows.Forms.ComboBox
    Friend WithEvents txtレポートT As NnsTextBox.NnsTextBox
    Friend WithEvents lblメーカから As System.Windows.Forms.Label
    Friend WithEvents txtレポートF As NnsTextBox.NnsTextBox
    Friend WithEvents cboメーカT As System.Windows.Forms.ComboBox
    Friend WithEvents lblレポート As System.Windows.Forms.Label
    Friend WithEvents lblクラスT As System.Windows.Forms.Label
    Friend WithEvents cboクラスT As System.Windows.Forms.ComboBox
    Friend WithEvents lblクラスF As System.Windows.Forms.Label
    Friend WithEvents lblクラスから As System.Windows.Forms.Label
    Friend WithEvents lblクラス As System.Windows.Forms.Label
    Friend WithEvents cboクラスF As System.Windows.Forms.ComboBox
    Friend WithEvents txtクラスF As NnsTextBox.NnsTextBox
End Class
