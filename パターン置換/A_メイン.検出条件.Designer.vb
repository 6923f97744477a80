Partial Class A_メイン
    Inherits System.Windows.Forms.Form

    Public WithEvents TXT_検出文字A As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出A As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字9 As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出9 As System.Windows.Forms.ComboBox
    Public WithEvents CMB_検出8 As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字8 As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出7 As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字7 As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出6 As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字6 As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出5 As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字5 As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出4 As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字4 As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出3 As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字3 As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出2 As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字2 As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出1 As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字1 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents P_検出条件 As System.Windows.Forms.Panel
    Public WithEvents CB_キャンセル As System.Windows.Forms.Button
    Public WithEvents CB_保存 As System.Windows.Forms.Button
    Public WithEvents CB_読込 As System.Windows.Forms.Button
    Public WithEvents CB_終了 As System.Windows.Forms.Button
    Public WithEvents PB_置換状況 As System.Windows.Forms.ProgressBar
    Public WithEvents FT_検出条件 As System.Windows.Forms.TextBox
    Public WithEvents FL_文言1 As System.Windows.Forms.Label
    Public WithEvents P_正規表現 As System.Windows.Forms.Panel
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents P_メイン As System.Windows.Forms.Panel
End Class
