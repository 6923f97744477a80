Partial Class A_メイン
    Inherits System.Windows.Forms.Form

    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 処理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents キャンセルMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents FL_文言2 As System.Windows.Forms.Label
    Friend WithEvents MS_Main As System.Windows.Forms.MenuStrip
    Friend WithEvents 閉じるMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ﾊﾞｰｼﾞｮﾝ情報Menu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents CMB_検出L As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字L As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出K As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字K As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出J As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字J As System.Windows.Forms.TextBox
    Public WithEvents CMB_置換J As System.Windows.Forms.ComboBox
    Public WithEvents CMB_検出Z As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字Z As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出Y As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字Y As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出X As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字X As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出W As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字W As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出V As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字V As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出U As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字U As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出T As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字T As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出S As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字S As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出R As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字R As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出Q As System.Windows.Forms.ComboBox
    Public WithEvents TXT_検出文字Q As System.Windows.Forms.TextBox
    Public WithEvents CMB_検出P As System.Windows.Forms.ComboBox
End Class
