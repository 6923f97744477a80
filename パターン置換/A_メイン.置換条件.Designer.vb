Partial Class A_メイン
    Inherits System.Windows.Forms.Form

    Public WithEvents CMB_置換C As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換B As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換A As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換9 As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換8 As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換7 As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換6 As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換5 As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換4 As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換3 As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換2 As System.Windows.Forms.ComboBox
    Public WithEvents CMB_置換1 As System.Windows.Forms.ComboBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents P_置換条件 As System.Windows.Forms.Panel
    Public WithEvents CMB_置換方法 As System.Windows.Forms.ComboBox
    Public WithEvents CB_移行 As System.Windows.Forms.Button
    Public WithEvents CB_検出条件下 As System.Windows.Forms.Button
    Public WithEvents CB_検出条件上 As System.Windows.Forms.Button
    Public WithEvents CMB_検出I As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字I As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出H As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字H As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出G As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字G As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出F As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字F As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出E As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字E As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出D As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字D As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出C As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字C As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出B As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字B As System.Windows.Forms.TextBox
End Class
