Partial Class frmMT0310
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboカラーF As System.Windows.Forms.ComboBox
    Friend WithEvents cbo担当者F As System.Windows.Forms.ComboBox
    Friend WithEvents txtカラーT As NnsTextBox.NnsTextBox
    Friend WithEvents cbo担当者T As System.Windows.Forms.ComboBox
    Friend WithEvents txtカラーF As NnsTextBox.NnsTextBox
    Friend WithEvents lbl店舗から As System.Windows.Forms.Label
    Friend WithEvents lblカラー As System.Windows.Forms.Label
    Friend WithEvents lbl担当者から As System.Windows.Forms.Label
    Friend WithEvents lblカラーF As System.Windows.Forms.Label
    Friend WithEvents lbl登録日付 As System.Windows.Forms.Label
    Friend WithEvents lblカラーT As System.Windows.Forms.Label
    Friend WithEvents txt登録日付F As NnsTextBox.NnsTextBox
    Friend WithEvents lbl品番から As System.Windows.Forms.Label
    Friend WithEvents txt登録日付T As NnsTextBox.NnsTextBox
    Friend WithEvents cbo品番T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo登録日付F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo品番F As System.Windows.Forms.ComboBox
    Friend WithEvents lbl登録日付から As System.Windows.Forms.Label
    Friend WithEvents txt品番T As NnsTextBox.NnsTextBox
    Friend WithEvents lbl部門T As System.Windows.Forms.Label
    Friend WithEvents txt品番F As NnsTextBox.NnsTextBox
    Friend WithEvents lbl部門F As System.Windows.Forms.Label
    Friend WithEvents lbl品番 As System.Windows.Forms.Label
    Friend WithEvents lbl部門 As System.Windows.Forms.Label
    Friend WithEvents lbl品番F As System.Windows.Forms.Label
    Friend WithEvents txt部門F As NnsTextBox.NnsTextBox
    Friend WithEvents lbl品番T As System.Windows.Forms.Label
    Friend WithEvents txt部門T As NnsTextBox.NnsTextBox
    Friend WithEvents cbo最終売上T As System.Windows.Forms.ComboBox
    Friend WithEvents cbo部門F As System.Windows.Forms.ComboBox
    Friend WithEvents lbl最終売上から As System.Windows.Forms.Label
    Friend WithEvents lbl部門から As System.Windows.Forms.Label
    Friend WithEvents cbo最終売上F As System.Windows.Forms.ComboBox
    Friend WithEvents cbo部門T As System.Windows.Forms.ComboBox
    Friend WithEvents txt最終売上T As NnsTextBox.NnsTextBox
    Friend WithEvents lbl仕入F As System.Windows.Forms.Label
    Friend WithEvents txt最終売上F As NnsTextBox.NnsTextBox
End Class
