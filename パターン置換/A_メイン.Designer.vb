Partial Class A_メイン
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(A_メイン))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.FT_拡張子 = New System.Windows.Forms.TextBox
		Me.CB_条件一覧_中断 = New System.Windows.Forms.Button
		Me.P_条件一覧M = New System.Windows.Forms.Panel
		Me.P_条件一覧 = New System.Windows.Forms.Panel
		Me.CHK_一覧表示制御 = New System.Windows.Forms.CheckBox
		Me.CB_条件一覧_確認 = New System.Windows.Forms.Button
		Me.CB_条件一覧_上から実行 = New System.Windows.Forms.Button
		Me.CB_条件一覧_全削除 = New System.Windows.Forms.Button
		Me.CB_条件一覧_保存 = New System.Windows.Forms.Button
		Me.CB_条件一覧_全解除 = New System.Windows.Forms.Button
		Me.CB_条件一覧_全選択 = New System.Windows.Forms.Button
		Me.CB_条件一覧_削除 = New System.Windows.Forms.Button
		Me.CB_条件一覧_下へ = New System.Windows.Forms.Button
		Me.CB_条件一覧_上へ = New System.Windows.Forms.Button
		Me.CB_条件一覧_読込 = New System.Windows.Forms.Button
		Me.FG_条件一覧 = New uDataGrid(Me.components)
		Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.選択 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.置換概要 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.PB_条件一覧状況 = New System.Windows.Forms.ProgressBar
		Me.CB_条件一覧_条件表示 = New System.Windows.Forms.Button
		Me.SST_出力 = New System.Windows.Forms.TabControl
		Me._SST_出力_TabPage0 = New System.Windows.Forms.TabPage
		Me.Label7 = New System.Windows.Forms.Label
		Me.CB_ファイル検索 = New System.Windows.Forms.Button
		Me.LT_置換元ファイル一覧 = New System.Windows.Forms.CheckedListBox
		Me.FCM_置換元 = New System.Windows.Forms.Button
		Me.FT_置換元 = New System.Windows.Forms.TextBox
		Me.Ch_サブフォルダ = New System.Windows.Forms.CheckBox
		Me.Ch_置換テスト = New System.Windows.Forms.CheckBox
		Me.Ch_チェックのみ表示 = New System.Windows.Forms.CheckBox
		Me.Ch_チェックそのまま = New System.Windows.Forms.CheckBox
		Me.Ch_読込専用は除く = New System.Windows.Forms.CheckBox
		Me.Ch_文字コード考慮全体 = New System.Windows.Forms.CheckBox
		Me._SST_出力_TabPage1 = New System.Windows.Forms.TabPage
		Me.FT_表示 = New System.Windows.Forms.TextBox
		Me.CB_中断 = New System.Windows.Forms.Button
		Me.P_メイン = New System.Windows.Forms.Panel
		Me.Ch_終了時条件保持 = New System.Windows.Forms.CheckBox
		Me.FL_文言2 = New System.Windows.Forms.Label
		Me.CB_置換結果一覧 = New System.Windows.Forms.Button
		Me.CB_条件一覧更新 = New System.Windows.Forms.Button
		Me.CB_条件クリア = New System.Windows.Forms.Button
		Me.CB_条件一覧追加 = New System.Windows.Forms.Button
		Me.FT_置換概要 = New System.Windows.Forms.TextBox
		Me.CB_置換設定 = New System.Windows.Forms.Button
		Me.CB_置換 = New System.Windows.Forms.Button
		Me.P_置換条件 = New System.Windows.Forms.Panel
		Me.CMB_置換Z = New System.Windows.Forms.ComboBox
		Me.CMB_置換Y = New System.Windows.Forms.ComboBox
		Me.CMB_置換X = New System.Windows.Forms.ComboBox
		Me.CMB_置換W = New System.Windows.Forms.ComboBox
		Me.CMB_置換V = New System.Windows.Forms.ComboBox
		Me.CMB_置換U = New System.Windows.Forms.ComboBox
		Me.CMB_置換T = New System.Windows.Forms.ComboBox
		Me.CMB_置換S = New System.Windows.Forms.ComboBox
		Me.CMB_置換R = New System.Windows.Forms.ComboBox
		Me.CMB_置換Q = New System.Windows.Forms.ComboBox
		Me.CMB_置換P = New System.Windows.Forms.ComboBox
		Me.CMB_置換O = New System.Windows.Forms.ComboBox
		Me.CMB_置換N = New System.Windows.Forms.ComboBox
		Me.CMB_置換M = New System.Windows.Forms.ComboBox
		Me.CMB_置換L = New System.Windows.Forms.ComboBox
		Me.CMB_置換K = New System.Windows.Forms.ComboBox
		Me.CMB_置換J = New System.Windows.Forms.ComboBox
		Me.CB_置換条件下 = New System.Windows.Forms.Button
		Me.CB_置換条件上 = New System.Windows.Forms.Button
		Me.CMB_置換I = New System.Windows.Forms.ComboBox
		Me.CMB_置換H = New System.Windows.Forms.ComboBox
		Me.CMB_置換G = New System.Windows.Forms.ComboBox
		Me.CMB_置換F = New System.Windows.Forms.ComboBox
		Me.CMB_置換E = New System.Windows.Forms.ComboBox
		Me.CMB_置換D = New System.Windows.Forms.ComboBox
		Me.CMB_置換C = New System.Windows.Forms.ComboBox
		Me.CMB_置換B = New System.Windows.Forms.ComboBox
		Me.CMB_置換A = New System.Windows.Forms.ComboBox
		Me.CMB_置換9 = New System.Windows.Forms.ComboBox
		Me.CMB_置換8 = New System.Windows.Forms.ComboBox
		Me.CMB_置換7 = New System.Windows.Forms.ComboBox
		Me.CMB_置換6 = New System.Windows.Forms.ComboBox
		Me.CMB_置換5 = New System.Windows.Forms.ComboBox
		Me.CMB_置換4 = New System.Windows.Forms.ComboBox
		Me.CMB_置換3 = New System.Windows.Forms.ComboBox
		Me.CMB_置換2 = New System.Windows.Forms.ComboBox
		Me.CMB_置換1 = New System.Windows.Forms.ComboBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.CMB_置換方法 = New System.Windows.Forms.ComboBox
		Me.CB_移行 = New System.Windows.Forms.Button
		Me.P_検出条件 = New System.Windows.Forms.Panel
		Me.CMB_検出Z = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字Z = New System.Windows.Forms.TextBox
		Me.CMB_検出Y = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字Y = New System.Windows.Forms.TextBox
		Me.CMB_検出X = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字X = New System.Windows.Forms.TextBox
		Me.CMB_検出W = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字W = New System.Windows.Forms.TextBox
		Me.CMB_検出V = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字V = New System.Windows.Forms.TextBox
		Me.CMB_検出U = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字U = New System.Windows.Forms.TextBox
		Me.CMB_検出T = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字T = New System.Windows.Forms.TextBox
		Me.CMB_検出S = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字S = New System.Windows.Forms.TextBox
		Me.CMB_検出R = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字R = New System.Windows.Forms.TextBox
		Me.CMB_検出Q = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字Q = New System.Windows.Forms.TextBox
		Me.CMB_検出P = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字P = New System.Windows.Forms.TextBox
		Me.CMB_検出O = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字O = New System.Windows.Forms.TextBox
		Me.CMB_検出N = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字N = New System.Windows.Forms.TextBox
		Me.CMB_検出M = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字M = New System.Windows.Forms.TextBox
		Me.CMB_検出L = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字L = New System.Windows.Forms.TextBox
		Me.CMB_検出K = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字K = New System.Windows.Forms.TextBox
		Me.CMB_検出J = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字J = New System.Windows.Forms.TextBox
		Me.CB_検出条件下 = New System.Windows.Forms.Button
		Me.CB_検出条件上 = New System.Windows.Forms.Button
		Me.CMB_検出I = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字I = New System.Windows.Forms.TextBox
		Me.CMB_検出H = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字H = New System.Windows.Forms.TextBox
		Me.CMB_検出G = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字G = New System.Windows.Forms.TextBox
		Me.CMB_検出F = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字F = New System.Windows.Forms.TextBox
		Me.CMB_検出E = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字E = New System.Windows.Forms.TextBox
		Me.CMB_検出D = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字D = New System.Windows.Forms.TextBox
		Me.CMB_検出C = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字C = New System.Windows.Forms.TextBox
		Me.CMB_検出B = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字B = New System.Windows.Forms.TextBox
		Me.TXT_検出文字A = New System.Windows.Forms.TextBox
		Me.CMB_検出A = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字9 = New System.Windows.Forms.TextBox
		Me.CMB_検出9 = New System.Windows.Forms.ComboBox
		Me.CMB_検出8 = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字8 = New System.Windows.Forms.TextBox
		Me.CMB_検出7 = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字7 = New System.Windows.Forms.TextBox
		Me.CMB_検出6 = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字6 = New System.Windows.Forms.TextBox
		Me.CMB_検出5 = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字5 = New System.Windows.Forms.TextBox
		Me.CMB_検出4 = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字4 = New System.Windows.Forms.TextBox
		Me.CMB_検出3 = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字3 = New System.Windows.Forms.TextBox
		Me.CMB_検出2 = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字2 = New System.Windows.Forms.TextBox
		Me.CMB_検出1 = New System.Windows.Forms.ComboBox
		Me.TXT_検出文字1 = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.CB_キャンセル = New System.Windows.Forms.Button
		Me.CB_保存 = New System.Windows.Forms.Button
		Me.CB_読込 = New System.Windows.Forms.Button
		Me.CB_終了 = New System.Windows.Forms.Button
		Me.PB_置換状況 = New System.Windows.Forms.ProgressBar
		Me.P_正規表現 = New System.Windows.Forms.Panel
		Me.FT_検出条件 = New System.Windows.Forms.TextBox
		Me.FL_文言1 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.FCGX_OUTOpen = New System.Windows.Forms.OpenFileDialog
		Me.FCGX_OUTSave = New System.Windows.Forms.SaveFileDialog
		Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
		Me.MS_Main = New System.Windows.Forms.MenuStrip
		Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.閉じるMenu = New System.Windows.Forms.ToolStripMenuItem
		Me.処理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.キャンセルMenu = New System.Windows.Forms.ToolStripMenuItem
		Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ﾊﾞｰｼﾞｮﾝ情報Menu = New System.Windows.Forms.ToolStripMenuItem
		Me.P_条件一覧M.SuspendLayout()
		Me.P_条件一覧.SuspendLayout()
		CType(Me.FG_条件一覧, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SST_出力.SuspendLayout()
		Me._SST_出力_TabPage0.SuspendLayout()
		Me._SST_出力_TabPage1.SuspendLayout()
		Me.P_メイン.SuspendLayout()
		Me.P_置換条件.SuspendLayout()
		Me.P_検出条件.SuspendLayout()
		Me.P_正規表現.SuspendLayout()
		Me.MS_Main.SuspendLayout()
		Me.SuspendLayout()
		'
		'FT_拡張子
		'
		Me.FT_拡張子.AcceptsReturn = True
		Me.FT_拡張子.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
		            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.FT_拡張子.BackColor = System.Drawing.SystemColors.Window
		Me.FT_拡張子.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FT_拡張子.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FT_拡張子.Location = New System.Drawing.Point(8, 24)
		Me.FT_拡張子.MaxLength = 0
		Me.FT_拡張子.Name = "FT_拡張子"
		Me.FT_拡張子.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FT_拡張子.Size = New System.Drawing.Size(101, 18)
		Me.FT_拡張子.TabIndex = 67
		Me.FT_拡張子.Text = "Text1"
		Me.ToolTip1.SetToolTip(Me.FT_拡張子, "拡張子1, 拡張子2, … （先頭 ^ で除外）")
		'
		'CB_条件一覧_中断
		'
		Me.CB_条件一覧_中断.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.CB_条件一覧_中断.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_中断.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_中断.Location = New System.Drawing.Point(415, 133)
		Me.CB_条件一覧_中断.Name = "CB_条件一覧_中断"
		Me.CB_条件一覧_中断.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_中断.Size = New System.Drawing.Size(87, 28)
		Me.CB_条件一覧_中断.TabIndex = 113
		Me.CB_条件一覧_中断.Text = "中断"
		Me.CB_条件一覧_中断.UseVisualStyleBackColor = False
		Me.CB_条件一覧_中断.Visible = False
		'
		'P_条件一覧M
		'
		Me.P_条件一覧M.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.P_条件一覧M.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.P_条件一覧M.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.P_条件一覧M.Controls.Add(Me.P_条件一覧)
		Me.P_条件一覧M.Controls.Add(Me.CB_条件一覧_条件表示)
		Me.P_条件一覧M.Cursor = System.Windows.Forms.Cursors.Default
		Me.P_条件一覧M.ForeColor = System.Drawing.SystemColors.ControlText
		Me.P_条件一覧M.Location = New System.Drawing.Point(-605, 122)
		Me.P_条件一覧M.Name = "P_条件一覧M"
		Me.P_条件一覧M.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.P_条件一覧M.Size = New System.Drawing.Size(615, 332)
		Me.P_条件一覧M.TabIndex = 95
		Me.P_条件一覧M.Visible = False
		'
		'P_条件一覧
		'
		Me.P_条件一覧.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		            Or System.Windows.Forms.AnchorStyles.Left) _
		            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.P_条件一覧.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.P_条件一覧.Controls.Add(Me.CHK_一覧表示制御)
		Me.P_条件一覧.Controls.Add(Me.CB_条件一覧_確認)
		Me.P_条件一覧.Controls.Add(Me.CB_条件一覧_上から実行)
		Me.P_条件一覧.Controls.Add(Me.CB_条件一覧_全削除)
		Me.P_条件一覧.Controls.Add(Me.CB_条件一覧_保存)
		Me.P_条件一覧.Controls.Add(Me.CB_条件一覧_全解除)
		Me.P_条件一覧.Controls.Add(Me.CB_条件一覧_全選択)
		Me.P_条件一覧.Controls.Add(Me.CB_条件一覧_削除)
		Me.P_条件一覧.Controls.Add(Me.CB_条件一覧_下へ)
		Me.P_条件一覧.Controls.Add(Me.CB_条件一覧_上へ)
		Me.P_条件一覧.Controls.Add(Me.CB_条件一覧_読込)
		Me.P_条件一覧.Controls.Add(Me.FG_条件一覧)
		Me.P_条件一覧.Controls.Add(Me.PB_条件一覧状況)
		Me.P_条件一覧.Cursor = System.Windows.Forms.Cursors.Default
		Me.P_条件一覧.ForeColor = System.Drawing.SystemColors.WindowText
		Me.P_条件一覧.Location = New System.Drawing.Point(0, 2)
		Me.P_条件一覧.Name = "P_条件一覧"
		Me.P_条件一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.P_条件一覧.Size = New System.Drawing.Size(602, 323)
		Me.P_条件一覧.TabIndex = 97
		'
		'CHK_一覧表示制御
		'
		Me.CHK_一覧表示制御.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CHK_一覧表示制御.AutoSize = True
		Me.CHK_一覧表示制御.Location = New System.Drawing.Point(525, 302)
		Me.CHK_一覧表示制御.Name = "CHK_一覧表示制御"
		Me.CHK_一覧表示制御.Size = New System.Drawing.Size(72, 16)
		Me.CHK_一覧表示制御.TabIndex = 111
		Me.CHK_一覧表示制御.Text = "位置固定"
		Me.CHK_一覧表示制御.UseVisualStyleBackColor = True
		'
		'CB_条件一覧_確認
		'
		Me.CB_条件一覧_確認.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_確認.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.CB_条件一覧_確認.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_確認.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_確認.Location = New System.Drawing.Point(496, 31)
		Me.CB_条件一覧_確認.Name = "CB_条件一覧_確認"
		Me.CB_条件一覧_確認.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_確認.Size = New System.Drawing.Size(104, 28)
		Me.CB_条件一覧_確認.TabIndex = 102
		Me.CB_条件一覧_確認.Text = "条件確認(&W)"
		Me.CB_条件一覧_確認.UseVisualStyleBackColor = False
		'
		'CB_条件一覧_上から実行
		'
		Me.CB_条件一覧_上から実行.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_上から実行.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.CB_条件一覧_上から実行.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_上から実行.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_上から実行.Location = New System.Drawing.Point(496, 0)
		Me.CB_条件一覧_上から実行.Name = "CB_条件一覧_上から実行"
		Me.CB_条件一覧_上から実行.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_上から実行.Size = New System.Drawing.Size(104, 28)
		Me.CB_条件一覧_上から実行.TabIndex = 103
		Me.CB_条件一覧_上から実行.Text = "上から実行(&E）"
		Me.CB_条件一覧_上から実行.UseVisualStyleBackColor = False
		'
		'CB_条件一覧_全削除
		'
		Me.CB_条件一覧_全削除.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_全削除.BackColor = System.Drawing.Color.Yellow
		Me.CB_条件一覧_全削除.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_全削除.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.CB_条件一覧_全削除.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_全削除.Location = New System.Drawing.Point(549, 143)
		Me.CB_条件一覧_全削除.Name = "CB_条件一覧_全削除"
		Me.CB_条件一覧_全削除.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_全削除.Size = New System.Drawing.Size(51, 24)
		Me.CB_条件一覧_全削除.TabIndex = 110
		Me.CB_条件一覧_全削除.Text = "全削除"
		Me.CB_条件一覧_全削除.UseVisualStyleBackColor = False
		'
		'CB_条件一覧_保存
		'
		Me.CB_条件一覧_保存.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_保存.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CB_条件一覧_保存.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_保存.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_保存.Location = New System.Drawing.Point(496, 62)
		Me.CB_条件一覧_保存.Name = "CB_条件一覧_保存"
		Me.CB_条件一覧_保存.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_保存.Size = New System.Drawing.Size(104, 24)
		Me.CB_条件一覧_保存.TabIndex = 106
		Me.CB_条件一覧_保存.Text = "一覧保存..."
		Me.CB_条件一覧_保存.UseVisualStyleBackColor = False
		'
		'CB_条件一覧_全解除
		'
		Me.CB_条件一覧_全解除.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_全解除.BackColor = System.Drawing.Color.Yellow
		Me.CB_条件一覧_全解除.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_全解除.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_全解除.Location = New System.Drawing.Point(549, 170)
		Me.CB_条件一覧_全解除.Name = "CB_条件一覧_全解除"
		Me.CB_条件一覧_全解除.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_全解除.Size = New System.Drawing.Size(51, 24)
		Me.CB_条件一覧_全解除.TabIndex = 105
		Me.CB_条件一覧_全解除.Text = "全解除"
		Me.CB_条件一覧_全解除.UseVisualStyleBackColor = False
		'
		'CB_条件一覧_全選択
		'
		Me.CB_条件一覧_全選択.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_全選択.BackColor = System.Drawing.Color.Yellow
		Me.CB_条件一覧_全選択.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_全選択.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_全選択.Location = New System.Drawing.Point(496, 170)
		Me.CB_条件一覧_全選択.Name = "CB_条件一覧_全選択"
		Me.CB_条件一覧_全選択.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_全選択.Size = New System.Drawing.Size(51, 24)
		Me.CB_条件一覧_全選択.TabIndex = 104
		Me.CB_条件一覧_全選択.Text = "全選択"
		Me.CB_条件一覧_全選択.UseVisualStyleBackColor = False
		'
		'CB_条件一覧_削除
		'
		Me.CB_条件一覧_削除.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_削除.BackColor = System.Drawing.Color.Yellow
		Me.CB_条件一覧_削除.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_削除.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_削除.Location = New System.Drawing.Point(496, 143)
		Me.CB_条件一覧_削除.Name = "CB_条件一覧_削除"
		Me.CB_条件一覧_削除.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_削除.Size = New System.Drawing.Size(51, 24)
		Me.CB_条件一覧_削除.TabIndex = 101
		Me.CB_条件一覧_削除.Text = "削除"
		Me.CB_条件一覧_削除.UseVisualStyleBackColor = False
		'
		'CB_条件一覧_下へ
		'
		Me.CB_条件一覧_下へ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_下へ.BackColor = System.Drawing.Color.Yellow
		Me.CB_条件一覧_下へ.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_下へ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_下へ.Location = New System.Drawing.Point(549, 116)
		Me.CB_条件一覧_下へ.Name = "CB_条件一覧_下へ"
		Me.CB_条件一覧_下へ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_下へ.Size = New System.Drawing.Size(51, 24)
		Me.CB_条件一覧_下へ.TabIndex = 100
		Me.CB_条件一覧_下へ.Text = "下へ"
		Me.CB_条件一覧_下へ.UseVisualStyleBackColor = False
		'
		'CB_条件一覧_上へ
		'
		Me.CB_条件一覧_上へ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_上へ.BackColor = System.Drawing.Color.Yellow
		Me.CB_条件一覧_上へ.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_上へ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_上へ.Location = New System.Drawing.Point(496, 116)
		Me.CB_条件一覧_上へ.Name = "CB_条件一覧_上へ"
		Me.CB_条件一覧_上へ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_上へ.Size = New System.Drawing.Size(51, 24)
		Me.CB_条件一覧_上へ.TabIndex = 99
		Me.CB_条件一覧_上へ.Text = "上へ"
		Me.CB_条件一覧_上へ.UseVisualStyleBackColor = False
		'
		'CB_条件一覧_読込
		'
		Me.CB_条件一覧_読込.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_読込.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CB_条件一覧_読込.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_読込.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_読込.Location = New System.Drawing.Point(496, 87)
		Me.CB_条件一覧_読込.Name = "CB_条件一覧_読込"
		Me.CB_条件一覧_読込.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_読込.Size = New System.Drawing.Size(104, 24)
		Me.CB_条件一覧_読込.TabIndex = 98
		Me.CB_条件一覧_読込.Text = "一覧読込..."
		Me.CB_条件一覧_読込.UseVisualStyleBackColor = False
		'
		'FG_条件一覧
		'
		Me.FG_条件一覧.AllowUserToAddRows = False
		Me.FG_条件一覧.AllowUserToResizeRows = False
		Me.FG_条件一覧.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		            Or System.Windows.Forms.AnchorStyles.Left) _
		            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.FG_条件一覧.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.FG_条件一覧.ColumnHeadersHeight = 18
		Me.FG_条件一覧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.FG_条件一覧.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.No, Me.選択, Me.置換概要})
		Me.FG_条件一覧.Location = New System.Drawing.Point(2, 0)
		Me.FG_条件一覧.MultiSelect = False
		Me.FG_条件一覧.Name = "FG_条件一覧"
		Me.FG_条件一覧.ReadOnly = True
		Me.FG_条件一覧.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.FG_条件一覧.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.FG_条件一覧.RowHeadersVisible = False
		Me.FG_条件一覧.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FG_条件一覧.RowsDefaultCellStyle = DataGridViewCellStyle3
		Me.FG_条件一覧.RowTemplate.Height = 20
		Me.FG_条件一覧.RowTemplate.ReadOnly = True
		Me.FG_条件一覧.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.FG_条件一覧.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.FG_条件一覧.Size = New System.Drawing.Size(491, 302)
		Me.FG_条件一覧.TabIndex = 107
		'
		'No
		'
		Me.No.HeaderText = "No"
		Me.No.Name = "No"
		Me.No.ReadOnly = True
		Me.No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'選択
		'
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.選択.DefaultCellStyle = DataGridViewCellStyle4
		Me.選択.FillWeight = 50.0!
		Me.選択.HeaderText = "選択"
		Me.選択.Name = "選択"
		Me.選択.ReadOnly = True
		Me.選択.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.選択.Width = 50
		'
		'置換概要
		'
		Me.置換概要.HeaderText = "置換概要"
		Me.置換概要.Name = "置換概要"
		Me.置換概要.ReadOnly = True
		Me.置換概要.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'PB_条件一覧状況
		'
		Me.PB_条件一覧状況.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
		            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PB_条件一覧状況.Location = New System.Drawing.Point(2, 304)
		Me.PB_条件一覧状況.Name = "PB_条件一覧状況"
		Me.PB_条件一覧状況.Size = New System.Drawing.Size(497, 16)
		Me.PB_条件一覧状況.TabIndex = 109
		'
		'CB_条件一覧_条件表示
		'
		Me.CB_条件一覧_条件表示.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_条件一覧_条件表示.BackColor = System.Drawing.SystemColors.Control
		Me.CB_条件一覧_条件表示.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧_条件表示.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧_条件表示.Location = New System.Drawing.Point(603, -1)
		Me.CB_条件一覧_条件表示.Name = "CB_条件一覧_条件表示"
		Me.CB_条件一覧_条件表示.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧_条件表示.Size = New System.Drawing.Size(9, 329)
		Me.CB_条件一覧_条件表示.TabIndex = 96
		Me.CB_条件一覧_条件表示.Text = "|"
		Me.CB_条件一覧_条件表示.UseVisualStyleBackColor = False
		'
		'SST_出力
		'
		Me.SST_出力.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		            Or System.Windows.Forms.AnchorStyles.Left) _
		            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.SST_出力.Controls.Add(Me._SST_出力_TabPage0)
		Me.SST_出力.Controls.Add(Me._SST_出力_TabPage1)
		Me.SST_出力.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.SST_出力.ItemSize = New System.Drawing.Size(42, 18)
		Me.SST_出力.Location = New System.Drawing.Point(615, 0)
		Me.SST_出力.Margin = New System.Windows.Forms.Padding(0)
		Me.SST_出力.Multiline = True
		Me.SST_出力.Name = "SST_出力"
		Me.SST_出力.SelectedIndex = 0
		Me.SST_出力.Size = New System.Drawing.Size(315, 421)
		Me.SST_出力.TabIndex = 77
		'
		'_SST_出力_TabPage0
		'
		Me._SST_出力_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me._SST_出力_TabPage0.Controls.Add(Me.Label7)
		Me._SST_出力_TabPage0.Controls.Add(Me.CB_ファイル検索)
		Me._SST_出力_TabPage0.Controls.Add(Me.LT_置換元ファイル一覧)
		Me._SST_出力_TabPage0.Controls.Add(Me.FCM_置換元)
		Me._SST_出力_TabPage0.Controls.Add(Me.FT_置換元)
		Me._SST_出力_TabPage0.Controls.Add(Me.Ch_サブフォルダ)
		Me._SST_出力_TabPage0.Controls.Add(Me.FT_拡張子)
		Me._SST_出力_TabPage0.Controls.Add(Me.Ch_置換テスト)
		Me._SST_出力_TabPage0.Controls.Add(Me.Ch_チェックのみ表示)
		Me._SST_出力_TabPage0.Controls.Add(Me.Ch_チェックそのまま)
		Me._SST_出力_TabPage0.Controls.Add(Me.Ch_読込専用は除く)
		Me._SST_出力_TabPage0.Controls.Add(Me.Ch_文字コード考慮全体)
		Me._SST_出力_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._SST_出力_TabPage0.Margin = New System.Windows.Forms.Padding(0)
		Me._SST_出力_TabPage0.Name = "_SST_出力_TabPage0"
		Me._SST_出力_TabPage0.Size = New System.Drawing.Size(307, 395)
		Me._SST_出力_TabPage0.TabIndex = 0
		Me._SST_出力_TabPage0.Text = "ファイル"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label7.Location = New System.Drawing.Point(135, 108)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(140, 11)
		Me.Label7.TabIndex = 116
		Me.Label7.Text = "（未ﾁｪｯｸ時は各条件の設定）"
		'
		'CB_ファイル検索
		'
		Me.CB_ファイル検索.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CB_ファイル検索.BackColor = System.Drawing.SystemColors.Control
		Me.CB_ファイル検索.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_ファイル検索.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_ファイル検索.Location = New System.Drawing.Point(116, 24)
		Me.CB_ファイル検索.Name = "CB_ファイル検索"
		Me.CB_ファイル検索.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_ファイル検索.Size = New System.Drawing.Size(57, 23)
		Me.CB_ファイル検索.TabIndex = 68
		Me.CB_ファイル検索.Text = "検索"
		Me.CB_ファイル検索.UseVisualStyleBackColor = False
		'
		'LT_置換元ファイル一覧
		'
		Me.LT_置換元ファイル一覧.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		            Or System.Windows.Forms.AnchorStyles.Left) _
		            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.LT_置換元ファイル一覧.BackColor = System.Drawing.SystemColors.Window
		Me.LT_置換元ファイル一覧.Cursor = System.Windows.Forms.Cursors.Default
		Me.LT_置換元ファイル一覧.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LT_置換元ファイル一覧.Location = New System.Drawing.Point(0, 124)
		Me.LT_置換元ファイル一覧.Name = "LT_置換元ファイル一覧"
		Me.LT_置換元ファイル一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LT_置換元ファイル一覧.Size = New System.Drawing.Size(304, 264)
		Me.LT_置換元ファイル一覧.TabIndex = 75
		'
		'FCM_置換元
		'
		Me.FCM_置換元.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.FCM_置換元.BackColor = System.Drawing.SystemColors.Control
		Me.FCM_置換元.Cursor = System.Windows.Forms.Cursors.Default
		Me.FCM_置換元.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FCM_置換元.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FCM_置換元.Location = New System.Drawing.Point(266, 4)
		Me.FCM_置換元.Name = "FCM_置換元"
		Me.FCM_置換元.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FCM_置換元.Size = New System.Drawing.Size(25, 21)
		Me.FCM_置換元.TabIndex = 66
		Me.FCM_置換元.TabStop = False
		Me.FCM_置換元.Text = "..."
		Me.FCM_置換元.UseVisualStyleBackColor = False
		'
		'FT_置換元
		'
		Me.FT_置換元.AcceptsReturn = True
		Me.FT_置換元.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
		            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.FT_置換元.BackColor = System.Drawing.SystemColors.Window
		Me.FT_置換元.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FT_置換元.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FT_置換元.Location = New System.Drawing.Point(8, 4)
		Me.FT_置換元.MaxLength = 0
		Me.FT_置換元.Name = "FT_置換元"
		Me.FT_置換元.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FT_置換元.Size = New System.Drawing.Size(259, 18)
		Me.FT_置換元.TabIndex = 65
		Me.FT_置換元.Text = "Text1"
		'
		'Ch_サブフォルダ
		'
		Me.Ch_サブフォルダ.AutoSize = True
		Me.Ch_サブフォルダ.BackColor = System.Drawing.SystemColors.Control
		Me.Ch_サブフォルダ.Cursor = System.Windows.Forms.Cursors.Default
		Me.Ch_サブフォルダ.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Ch_サブフォルダ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ch_サブフォルダ.Location = New System.Drawing.Point(8, 54)
		Me.Ch_サブフォルダ.Name = "Ch_サブフォルダ"
		Me.Ch_サブフォルダ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Ch_サブフォルダ.Size = New System.Drawing.Size(124, 16)
		Me.Ch_サブフォルダ.TabIndex = 69
		Me.Ch_サブフォルダ.Text = "サブフォルダを含む"
		Me.Ch_サブフォルダ.UseVisualStyleBackColor = False
		'
		'Ch_置換テスト
		'
		Me.Ch_置換テスト.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Ch_置換テスト.AutoSize = True
		Me.Ch_置換テスト.BackColor = System.Drawing.SystemColors.Control
		Me.Ch_置換テスト.Cursor = System.Windows.Forms.Cursors.Default
		Me.Ch_置換テスト.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Ch_置換テスト.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ch_置換テスト.Location = New System.Drawing.Point(220, 40)
		Me.Ch_置換テスト.Name = "Ch_置換テスト"
		Me.Ch_置換テスト.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Ch_置換テスト.Size = New System.Drawing.Size(78, 16)
		Me.Ch_置換テスト.TabIndex = 72
		Me.Ch_置換テスト.Text = "置換テスト"
		Me.Ch_置換テスト.UseVisualStyleBackColor = False
		'
		'Ch_チェックのみ表示
		'
		Me.Ch_チェックのみ表示.AutoSize = True
		Me.Ch_チェックのみ表示.BackColor = System.Drawing.SystemColors.Control
		Me.Ch_チェックのみ表示.Cursor = System.Windows.Forms.Cursors.Default
		Me.Ch_チェックのみ表示.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Ch_チェックのみ表示.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ch_チェックのみ表示.Location = New System.Drawing.Point(8, 76)
		Me.Ch_チェックのみ表示.Name = "Ch_チェックのみ表示"
		Me.Ch_チェックのみ表示.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Ch_チェックのみ表示.Size = New System.Drawing.Size(111, 16)
		Me.Ch_チェックのみ表示.TabIndex = 70
		Me.Ch_チェックのみ表示.Text = "チェックのみ表示"
		Me.Ch_チェックのみ表示.UseVisualStyleBackColor = False
		'
		'Ch_チェックそのまま
		'
		Me.Ch_チェックそのまま.AutoSize = True
		Me.Ch_チェックそのまま.BackColor = System.Drawing.SystemColors.Control
		Me.Ch_チェックそのまま.Cursor = System.Windows.Forms.Cursors.Default
		Me.Ch_チェックそのまま.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Ch_チェックそのまま.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ch_チェックそのまま.Location = New System.Drawing.Point(137, 66)
		Me.Ch_チェックそのまま.Name = "Ch_チェックそのまま"
		Me.Ch_チェックそのまま.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Ch_チェックそのまま.Size = New System.Drawing.Size(162, 16)
		Me.Ch_チェックそのまま.TabIndex = 73
		Me.Ch_チェックそのまま.Text = "終了してもチェックそのまま"
		Me.Ch_チェックそのまま.UseVisualStyleBackColor = False
		'
		'Ch_読込専用は除く
		'
		Me.Ch_読込専用は除く.AutoSize = True
		Me.Ch_読込専用は除く.BackColor = System.Drawing.SystemColors.Control
		Me.Ch_読込専用は除く.Cursor = System.Windows.Forms.Cursors.Default
		Me.Ch_読込専用は除く.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Ch_読込専用は除く.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ch_読込専用は除く.Location = New System.Drawing.Point(8, 100)
		Me.Ch_読込専用は除く.Name = "Ch_読込専用は除く"
		Me.Ch_読込専用は除く.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Ch_読込専用は除く.Size = New System.Drawing.Size(103, 16)
		Me.Ch_読込専用は除く.TabIndex = 71
		Me.Ch_読込専用は除く.Text = "読込専用は除く"
		Me.Ch_読込専用は除く.UseVisualStyleBackColor = False
		'
		'Ch_文字コード考慮全体
		'
		Me.Ch_文字コード考慮全体.AutoSize = True
		Me.Ch_文字コード考慮全体.BackColor = System.Drawing.SystemColors.Control
		Me.Ch_文字コード考慮全体.Cursor = System.Windows.Forms.Cursors.Default
		Me.Ch_文字コード考慮全体.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Ch_文字コード考慮全体.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ch_文字コード考慮全体.Location = New System.Drawing.Point(137, 88)
		Me.Ch_文字コード考慮全体.Name = "Ch_文字コード考慮全体"
		Me.Ch_文字コード考慮全体.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Ch_文字コード考慮全体.Size = New System.Drawing.Size(102, 16)
		Me.Ch_文字コード考慮全体.TabIndex = 74
		Me.Ch_文字コード考慮全体.Text = "文字コード考慮"
		Me.Ch_文字コード考慮全体.UseVisualStyleBackColor = False
		'
		'_SST_出力_TabPage1
		'
		Me._SST_出力_TabPage1.Controls.Add(Me.FT_表示)
		Me._SST_出力_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._SST_出力_TabPage1.Margin = New System.Windows.Forms.Padding(0)
		Me._SST_出力_TabPage1.Name = "_SST_出力_TabPage1"
		Me._SST_出力_TabPage1.Size = New System.Drawing.Size(307, 395)
		Me._SST_出力_TabPage1.TabIndex = 1
		Me._SST_出力_TabPage1.Text = "文章"
		'
		'FT_表示
		'
		Me.FT_表示.AcceptsReturn = True
		Me.FT_表示.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		            Or System.Windows.Forms.AnchorStyles.Left) _
		            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.FT_表示.BackColor = System.Drawing.SystemColors.Window
		Me.FT_表示.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FT_表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FT_表示.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FT_表示.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.FT_表示.Location = New System.Drawing.Point(0, 0)
		Me.FT_表示.Margin = New System.Windows.Forms.Padding(0)
		Me.FT_表示.MaxLength = 0
		Me.FT_表示.Multiline = True
		Me.FT_表示.Name = "FT_表示"
		Me.FT_表示.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FT_表示.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.FT_表示.Size = New System.Drawing.Size(306, 394)
		Me.FT_表示.TabIndex = 76
		Me.FT_表示.WordWrap = False
		'
		'CB_中断
		'
		Me.CB_中断.BackColor = System.Drawing.SystemColors.Control
		Me.CB_中断.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_中断.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.CB_中断.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_中断.Location = New System.Drawing.Point(532, 112)
		Me.CB_中断.Name = "CB_中断"
		Me.CB_中断.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_中断.Size = New System.Drawing.Size(82, 45)
		Me.CB_中断.TabIndex = 4
		Me.CB_中断.Text = "中断"
		Me.CB_中断.UseVisualStyleBackColor = False
		'
		'P_メイン
		'
		Me.P_メイン.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
		            Or System.Windows.Forms.AnchorStyles.Left) _
		            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.P_メイン.BackColor = System.Drawing.SystemColors.Control
		Me.P_メイン.Controls.Add(Me.Ch_終了時条件保持)
		Me.P_メイン.Controls.Add(Me.FL_文言2)
		Me.P_メイン.Controls.Add(Me.SST_出力)
		Me.P_メイン.Controls.Add(Me.CB_置換結果一覧)
		Me.P_メイン.Controls.Add(Me.CB_条件一覧更新)
		Me.P_メイン.Controls.Add(Me.CB_条件クリア)
		Me.P_メイン.Controls.Add(Me.CB_条件一覧追加)
		Me.P_メイン.Controls.Add(Me.FT_置換概要)
		Me.P_メイン.Controls.Add(Me.CB_置換設定)
		Me.P_メイン.Controls.Add(Me.CB_置換)
		Me.P_メイン.Controls.Add(Me.P_置換条件)
		Me.P_メイン.Controls.Add(Me.CMB_置換方法)
		Me.P_メイン.Controls.Add(Me.CB_移行)
		Me.P_メイン.Controls.Add(Me.P_検出条件)
		Me.P_メイン.Controls.Add(Me.CB_キャンセル)
		Me.P_メイン.Controls.Add(Me.CB_保存)
		Me.P_メイン.Controls.Add(Me.CB_読込)
		Me.P_メイン.Controls.Add(Me.CB_終了)
		Me.P_メイン.Controls.Add(Me.PB_置換状況)
		Me.P_メイン.Controls.Add(Me.P_正規表現)
		Me.P_メイン.Controls.Add(Me.Label1)
		Me.P_メイン.Controls.Add(Me.Label4)
		Me.P_メイン.Cursor = System.Windows.Forms.Cursors.Default
		Me.P_メイン.ForeColor = System.Drawing.SystemColors.ControlText
		Me.P_メイン.Location = New System.Drawing.Point(0, 30)
		Me.P_メイン.Name = "P_メイン"
		Me.P_メイン.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.P_メイン.Size = New System.Drawing.Size(929, 421)
		Me.P_メイン.TabIndex = 89
		'
		'Ch_終了時条件保持
		'
		Me.Ch_終了時条件保持.AutoSize = True
		Me.Ch_終了時条件保持.BackColor = System.Drawing.SystemColors.Control
		Me.Ch_終了時条件保持.Cursor = System.Windows.Forms.Cursors.Default
		Me.Ch_終了時条件保持.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Ch_終了時条件保持.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ch_終了時条件保持.Location = New System.Drawing.Point(529, 240)
		Me.Ch_終了時条件保持.Name = "Ch_終了時条件保持"
		Me.Ch_終了時条件保持.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Ch_終了時条件保持.Size = New System.Drawing.Size(84, 16)
		Me.Ch_終了時条件保持.TabIndex = 154
		Me.Ch_終了時条件保持.Text = "条件の保持"
		Me.Ch_終了時条件保持.UseVisualStyleBackColor = False
		'
		'FL_文言2
		'
		Me.FL_文言2.AutoSize = True
		Me.FL_文言2.BackColor = System.Drawing.SystemColors.Control
		Me.FL_文言2.Cursor = System.Windows.Forms.Cursors.Default
		Me.FL_文言2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FL_文言2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FL_文言2.Location = New System.Drawing.Point(12, 30)
		Me.FL_文言2.Name = "FL_文言2"
		Me.FL_文言2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FL_文言2.Size = New System.Drawing.Size(242, 36)
		Me.FL_文言2.TabIndex = 87
		Me.FL_文言2.Text = "1 ： 上から順番に全体置換" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 ： １行ごと検索" & Global.Microsoft.VisualBasic.ChrW(12288) & "条件に合う場合、上から置換" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 ： １行ごと" & _
		    "検索" & Global.Microsoft.VisualBasic.ChrW(12288) & "パターンに沿って文言生成"
		'
		'CB_置換結果一覧
		'
		Me.CB_置換結果一覧.BackColor = System.Drawing.SystemColors.Control
		Me.CB_置換結果一覧.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_置換結果一覧.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_置換結果一覧.Location = New System.Drawing.Point(501, 0)
		Me.CB_置換結果一覧.Name = "CB_置換結果一覧"
		Me.CB_置換結果一覧.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_置換結果一覧.Size = New System.Drawing.Size(108, 27)
		Me.CB_置換結果一覧.TabIndex = 112
		Me.CB_置換結果一覧.Text = "ﾊﾟﾀｰﾝ置換結果..."
		Me.CB_置換結果一覧.UseVisualStyleBackColor = False
		'
		'CB_条件一覧更新
		'
		Me.CB_条件一覧更新.BackColor = System.Drawing.SystemColors.Control
		Me.CB_条件一覧更新.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧更新.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧更新.Location = New System.Drawing.Point(527, 296)
		Me.CB_条件一覧更新.Name = "CB_条件一覧更新"
		Me.CB_条件一覧更新.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧更新.Size = New System.Drawing.Size(82, 36)
		Me.CB_条件一覧更新.TabIndex = 111
		Me.CB_条件一覧更新.Text = "一覧更新"
		Me.CB_条件一覧更新.UseVisualStyleBackColor = False
		Me.CB_条件一覧更新.Visible = False
		'
		'CB_条件クリア
		'
		Me.CB_条件クリア.BackColor = System.Drawing.SystemColors.Control
		Me.CB_条件クリア.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件クリア.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件クリア.Location = New System.Drawing.Point(432, 114)
		Me.CB_条件クリア.Name = "CB_条件クリア"
		Me.CB_条件クリア.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件クリア.Size = New System.Drawing.Size(89, 25)
		Me.CB_条件クリア.TabIndex = 138
		Me.CB_条件クリア.Text = "条件クリア"
		Me.CB_条件クリア.UseVisualStyleBackColor = False
		'
		'CB_条件一覧追加
		'
		Me.CB_条件一覧追加.BackColor = System.Drawing.SystemColors.Control
		Me.CB_条件一覧追加.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_条件一覧追加.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_条件一覧追加.Location = New System.Drawing.Point(527, 258)
		Me.CB_条件一覧追加.Name = "CB_条件一覧追加"
		Me.CB_条件一覧追加.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_条件一覧追加.Size = New System.Drawing.Size(82, 36)
		Me.CB_条件一覧追加.TabIndex = 94
		Me.CB_条件一覧追加.TabStop = False
		Me.CB_条件一覧追加.Text = "一覧追加"
		Me.CB_条件一覧追加.UseVisualStyleBackColor = False
		Me.CB_条件一覧追加.Visible = False
		'
		'FT_置換概要
		'
		Me.FT_置換概要.AcceptsReturn = True
		Me.FT_置換概要.BackColor = System.Drawing.SystemColors.Window
		Me.FT_置換概要.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FT_置換概要.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FT_置換概要.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FT_置換概要.Location = New System.Drawing.Point(80, 94)
		Me.FT_置換概要.MaxLength = 0
		Me.FT_置換概要.Name = "FT_置換概要"
		Me.FT_置換概要.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FT_置換概要.Size = New System.Drawing.Size(441, 19)
		Me.FT_置換概要.TabIndex = 92
		Me.FT_置換概要.Text = "Text2"
		'
		'CB_置換設定
		'
		Me.CB_置換設定.BackColor = System.Drawing.SystemColors.Control
		Me.CB_置換設定.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_置換設定.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_置換設定.Location = New System.Drawing.Point(440, 0)
		Me.CB_置換設定.Name = "CB_置換設定"
		Me.CB_置換設定.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_置換設定.Size = New System.Drawing.Size(55, 27)
		Me.CB_置換設定.TabIndex = 64
		Me.CB_置換設定.TabStop = False
		Me.CB_置換設定.Text = "設定..."
		Me.CB_置換設定.UseVisualStyleBackColor = False
		'
		'CB_置換
		'
		Me.CB_置換.BackColor = System.Drawing.SystemColors.Control
		Me.CB_置換.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_置換.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.CB_置換.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_置換.Location = New System.Drawing.Point(527, 114)
		Me.CB_置換.Name = "CB_置換"
		Me.CB_置換.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_置換.Size = New System.Drawing.Size(82, 45)
		Me.CB_置換.TabIndex = 3
		Me.CB_置換.Text = "置換"
		Me.CB_置換.UseVisualStyleBackColor = False
		'
		'P_置換条件
		'
		Me.P_置換条件.BackColor = System.Drawing.SystemColors.Control
		Me.P_置換条件.Controls.Add(Me.CMB_置換Z)
		Me.P_置換条件.Controls.Add(Me.CMB_置換Y)
		Me.P_置換条件.Controls.Add(Me.CMB_置換X)
		Me.P_置換条件.Controls.Add(Me.CMB_置換W)
		Me.P_置換条件.Controls.Add(Me.CMB_置換V)
		Me.P_置換条件.Controls.Add(Me.CMB_置換U)
		Me.P_置換条件.Controls.Add(Me.CMB_置換T)
		Me.P_置換条件.Controls.Add(Me.CMB_置換S)
		Me.P_置換条件.Controls.Add(Me.CMB_置換R)
		Me.P_置換条件.Controls.Add(Me.CMB_置換Q)
		Me.P_置換条件.Controls.Add(Me.CMB_置換P)
		Me.P_置換条件.Controls.Add(Me.CMB_置換O)
		Me.P_置換条件.Controls.Add(Me.CMB_置換N)
		Me.P_置換条件.Controls.Add(Me.CMB_置換M)
		Me.P_置換条件.Controls.Add(Me.CMB_置換L)
		Me.P_置換条件.Controls.Add(Me.CMB_置換K)
		Me.P_置換条件.Controls.Add(Me.CMB_置換J)
		Me.P_置換条件.Controls.Add(Me.CB_置換条件下)
		Me.P_置換条件.Controls.Add(Me.CB_置換条件上)
		Me.P_置換条件.Controls.Add(Me.CMB_置換I)
		Me.P_置換条件.Controls.Add(Me.CMB_置換H)
		Me.P_置換条件.Controls.Add(Me.CMB_置換G)
		Me.P_置換条件.Controls.Add(Me.CMB_置換F)
		Me.P_置換条件.Controls.Add(Me.CMB_置換E)
		Me.P_置換条件.Controls.Add(Me.CMB_置換D)
		Me.P_置換条件.Controls.Add(Me.CMB_置換C)
		Me.P_置換条件.Controls.Add(Me.CMB_置換B)
		Me.P_置換条件.Controls.Add(Me.CMB_置換A)
		Me.P_置換条件.Controls.Add(Me.CMB_置換9)
		Me.P_置換条件.Controls.Add(Me.CMB_置換8)
		Me.P_置換条件.Controls.Add(Me.CMB_置換7)
		Me.P_置換条件.Controls.Add(Me.CMB_置換6)
		Me.P_置換条件.Controls.Add(Me.CMB_置換5)
		Me.P_置換条件.Controls.Add(Me.CMB_置換4)
		Me.P_置換条件.Controls.Add(Me.CMB_置換3)
		Me.P_置換条件.Controls.Add(Me.CMB_置換2)
		Me.P_置換条件.Controls.Add(Me.CMB_置換1)
		Me.P_置換条件.Controls.Add(Me.Label3)
		Me.P_置換条件.Cursor = System.Windows.Forms.Cursors.Default
		Me.P_置換条件.ForeColor = System.Drawing.SystemColors.ControlText
		Me.P_置換条件.Location = New System.Drawing.Point(280, 119)
		Me.P_置換条件.Name = "P_置換条件"
		Me.P_置換条件.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.P_置換条件.Size = New System.Drawing.Size(241, 721)
		Me.P_置換条件.TabIndex = 82
		'
		'CMB_置換Z
		'
		Me.CMB_置換Z.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換Z.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換Z.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換Z.Location = New System.Drawing.Point(0, 701)
		Me.CMB_置換Z.Name = "CMB_置換Z"
		Me.CMB_置換Z.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換Z.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換Z.TabIndex = 137
		Me.CMB_置換Z.Text = "ComboBox34"
		'
		'CMB_置換Y
		'
		Me.CMB_置換Y.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換Y.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換Y.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換Y.Location = New System.Drawing.Point(0, 681)
		Me.CMB_置換Y.Name = "CMB_置換Y"
		Me.CMB_置換Y.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換Y.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換Y.TabIndex = 136
		Me.CMB_置換Y.Text = "ComboBox33"
		'
		'CMB_置換X
		'
		Me.CMB_置換X.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換X.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換X.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換X.Location = New System.Drawing.Point(0, 661)
		Me.CMB_置換X.Name = "CMB_置換X"
		Me.CMB_置換X.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換X.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換X.TabIndex = 135
		Me.CMB_置換X.Text = "ComboBox32"
		'
		'CMB_置換W
		'
		Me.CMB_置換W.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換W.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換W.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換W.Location = New System.Drawing.Point(0, 641)
		Me.CMB_置換W.Name = "CMB_置換W"
		Me.CMB_置換W.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換W.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換W.TabIndex = 134
		Me.CMB_置換W.Text = "ComboBox31"
		'
		'CMB_置換V
		'
		Me.CMB_置換V.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換V.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換V.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換V.Location = New System.Drawing.Point(0, 621)
		Me.CMB_置換V.Name = "CMB_置換V"
		Me.CMB_置換V.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換V.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換V.TabIndex = 133
		Me.CMB_置換V.Text = "ComboBox30"
		'
		'CMB_置換U
		'
		Me.CMB_置換U.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換U.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換U.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換U.Location = New System.Drawing.Point(0, 601)
		Me.CMB_置換U.Name = "CMB_置換U"
		Me.CMB_置換U.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換U.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換U.TabIndex = 132
		Me.CMB_置換U.Text = "ComboBox29"
		'
		'CMB_置換T
		'
		Me.CMB_置換T.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換T.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換T.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換T.Location = New System.Drawing.Point(0, 581)
		Me.CMB_置換T.Name = "CMB_置換T"
		Me.CMB_置換T.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換T.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換T.TabIndex = 131
		Me.CMB_置換T.Text = "ComboBox28"
		'
		'CMB_置換S
		'
		Me.CMB_置換S.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換S.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換S.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換S.Location = New System.Drawing.Point(0, 561)
		Me.CMB_置換S.Name = "CMB_置換S"
		Me.CMB_置換S.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換S.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換S.TabIndex = 130
		Me.CMB_置換S.Text = "ComboBox27"
		'
		'CMB_置換R
		'
		Me.CMB_置換R.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換R.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換R.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換R.Location = New System.Drawing.Point(0, 541)
		Me.CMB_置換R.Name = "CMB_置換R"
		Me.CMB_置換R.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換R.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換R.TabIndex = 129
		Me.CMB_置換R.Text = "ComboBox26"
		'
		'CMB_置換Q
		'
		Me.CMB_置換Q.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換Q.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換Q.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換Q.Location = New System.Drawing.Point(0, 521)
		Me.CMB_置換Q.Name = "CMB_置換Q"
		Me.CMB_置換Q.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換Q.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換Q.TabIndex = 128
		Me.CMB_置換Q.Text = "ComboBox25"
		'
		'CMB_置換P
		'
		Me.CMB_置換P.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換P.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換P.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換P.Location = New System.Drawing.Point(0, 501)
		Me.CMB_置換P.Name = "CMB_置換P"
		Me.CMB_置換P.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換P.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換P.TabIndex = 127
		Me.CMB_置換P.Text = "ComboBox24"
		'
		'CMB_置換O
		'
		Me.CMB_置換O.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換O.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換O.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換O.Location = New System.Drawing.Point(0, 481)
		Me.CMB_置換O.Name = "CMB_置換O"
		Me.CMB_置換O.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換O.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換O.TabIndex = 126
		Me.CMB_置換O.Text = "ComboBox23"
		'
		'CMB_置換N
		'
		Me.CMB_置換N.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換N.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換N.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換N.Location = New System.Drawing.Point(0, 461)
		Me.CMB_置換N.Name = "CMB_置換N"
		Me.CMB_置換N.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換N.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換N.TabIndex = 125
		Me.CMB_置換N.Text = "ComboBox22"
		'
		'CMB_置換M
		'
		Me.CMB_置換M.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換M.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換M.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換M.Location = New System.Drawing.Point(0, 441)
		Me.CMB_置換M.Name = "CMB_置換M"
		Me.CMB_置換M.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換M.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換M.TabIndex = 124
		Me.CMB_置換M.Text = "ComboBox21"
		'
		'CMB_置換L
		'
		Me.CMB_置換L.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換L.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換L.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換L.Location = New System.Drawing.Point(0, 421)
		Me.CMB_置換L.Name = "CMB_置換L"
		Me.CMB_置換L.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換L.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換L.TabIndex = 123
		Me.CMB_置換L.Text = "ComboBox20"
		'
		'CMB_置換K
		'
		Me.CMB_置換K.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換K.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換K.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換K.Location = New System.Drawing.Point(0, 401)
		Me.CMB_置換K.Name = "CMB_置換K"
		Me.CMB_置換K.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換K.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換K.TabIndex = 122
		Me.CMB_置換K.Text = "ComboBox19"
		'
		'CMB_置換J
		'
		Me.CMB_置換J.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換J.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換J.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換J.Location = New System.Drawing.Point(0, 381)
		Me.CMB_置換J.Name = "CMB_置換J"
		Me.CMB_置換J.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換J.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換J.TabIndex = 121
		Me.CMB_置換J.Text = "ComboBox18"
		'
		'CB_置換条件下
		'
		Me.CB_置換条件下.BackColor = System.Drawing.SystemColors.Control
		Me.CB_置換条件下.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_置換条件下.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.CB_置換条件下.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_置換条件下.Location = New System.Drawing.Point(98, 0)
		Me.CB_置換条件下.Name = "CB_置換条件下"
		Me.CB_置換条件下.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_置換条件下.Size = New System.Drawing.Size(41, 21)
		Me.CB_置換条件下.TabIndex = 140
		Me.CB_置換条件下.TabStop = False
		Me.CB_置換条件下.Text = "下へ"
		Me.CB_置換条件下.UseVisualStyleBackColor = False
		'
		'CB_置換条件上
		'
		Me.CB_置換条件上.BackColor = System.Drawing.SystemColors.Control
		Me.CB_置換条件上.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_置換条件上.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.CB_置換条件上.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_置換条件上.Location = New System.Drawing.Point(56, 0)
		Me.CB_置換条件上.Name = "CB_置換条件上"
		Me.CB_置換条件上.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_置換条件上.Size = New System.Drawing.Size(41, 21)
		Me.CB_置換条件上.TabIndex = 139
		Me.CB_置換条件上.TabStop = False
		Me.CB_置換条件上.Text = "上へ"
		Me.CB_置換条件上.UseVisualStyleBackColor = False
		'
		'CMB_置換I
		'
		Me.CMB_置換I.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換I.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換I.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換I.Location = New System.Drawing.Point(0, 361)
		Me.CMB_置換I.Name = "CMB_置換I"
		Me.CMB_置換I.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換I.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換I.TabIndex = 63
		Me.CMB_置換I.Text = "CMB_置換I"
		'
		'CMB_置換H
		'
		Me.CMB_置換H.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換H.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換H.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換H.Location = New System.Drawing.Point(0, 341)
		Me.CMB_置換H.Name = "CMB_置換H"
		Me.CMB_置換H.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換H.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換H.TabIndex = 62
		Me.CMB_置換H.Text = "CMB_置換8"
		'
		'CMB_置換G
		'
		Me.CMB_置換G.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換G.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換G.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換G.Location = New System.Drawing.Point(0, 321)
		Me.CMB_置換G.Name = "CMB_置換G"
		Me.CMB_置換G.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換G.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換G.TabIndex = 61
		Me.CMB_置換G.Text = "CMB_置換8"
		'
		'CMB_置換F
		'
		Me.CMB_置換F.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換F.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換F.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換F.Location = New System.Drawing.Point(0, 301)
		Me.CMB_置換F.Name = "CMB_置換F"
		Me.CMB_置換F.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換F.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換F.TabIndex = 60
		Me.CMB_置換F.Text = "CMB_置換8"
		'
		'CMB_置換E
		'
		Me.CMB_置換E.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換E.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換E.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換E.Location = New System.Drawing.Point(0, 281)
		Me.CMB_置換E.Name = "CMB_置換E"
		Me.CMB_置換E.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換E.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換E.TabIndex = 59
		Me.CMB_置換E.Text = "CMB_置換8"
		'
		'CMB_置換D
		'
		Me.CMB_置換D.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換D.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換D.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換D.Location = New System.Drawing.Point(0, 261)
		Me.CMB_置換D.Name = "CMB_置換D"
		Me.CMB_置換D.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換D.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換D.TabIndex = 58
		Me.CMB_置換D.Text = "CMB_置換8"
		'
		'CMB_置換C
		'
		Me.CMB_置換C.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換C.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換C.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換C.Location = New System.Drawing.Point(0, 241)
		Me.CMB_置換C.Name = "CMB_置換C"
		Me.CMB_置換C.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換C.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換C.TabIndex = 57
		Me.CMB_置換C.Text = "CMB_置換8"
		'
		'CMB_置換B
		'
		Me.CMB_置換B.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換B.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換B.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換B.Location = New System.Drawing.Point(0, 221)
		Me.CMB_置換B.Name = "CMB_置換B"
		Me.CMB_置換B.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換B.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換B.TabIndex = 56
		Me.CMB_置換B.Text = "CMB_置換8"
		'
		'CMB_置換A
		'
		Me.CMB_置換A.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換A.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換A.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換A.Location = New System.Drawing.Point(0, 201)
		Me.CMB_置換A.Name = "CMB_置換A"
		Me.CMB_置換A.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換A.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換A.TabIndex = 55
		Me.CMB_置換A.Text = "CMB_置換8"
		'
		'CMB_置換9
		'
		Me.CMB_置換9.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換9.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換9.Location = New System.Drawing.Point(0, 181)
		Me.CMB_置換9.Name = "CMB_置換9"
		Me.CMB_置換9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換9.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換9.TabIndex = 54
		Me.CMB_置換9.Text = "CMB_置換8"
		'
		'CMB_置換8
		'
		Me.CMB_置換8.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換8.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換8.Location = New System.Drawing.Point(0, 161)
		Me.CMB_置換8.Name = "CMB_置換8"
		Me.CMB_置換8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換8.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換8.TabIndex = 53
		Me.CMB_置換8.Text = "CMB_置換8"
		'
		'CMB_置換7
		'
		Me.CMB_置換7.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換7.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換7.Location = New System.Drawing.Point(0, 141)
		Me.CMB_置換7.Name = "CMB_置換7"
		Me.CMB_置換7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換7.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換7.TabIndex = 52
		Me.CMB_置換7.Text = "CMB_置換7"
		'
		'CMB_置換6
		'
		Me.CMB_置換6.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換6.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換6.Location = New System.Drawing.Point(0, 121)
		Me.CMB_置換6.Name = "CMB_置換6"
		Me.CMB_置換6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換6.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換6.TabIndex = 51
		Me.CMB_置換6.Text = "CMB_置換6"
		'
		'CMB_置換5
		'
		Me.CMB_置換5.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換5.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換5.Location = New System.Drawing.Point(0, 101)
		Me.CMB_置換5.Name = "CMB_置換5"
		Me.CMB_置換5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換5.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換5.TabIndex = 50
		Me.CMB_置換5.Text = "CMB_置換5"
		'
		'CMB_置換4
		'
		Me.CMB_置換4.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換4.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換4.Location = New System.Drawing.Point(0, 81)
		Me.CMB_置換4.Name = "CMB_置換4"
		Me.CMB_置換4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換4.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換4.TabIndex = 49
		Me.CMB_置換4.Text = "CMB_置換4"
		'
		'CMB_置換3
		'
		Me.CMB_置換3.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換3.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換3.Location = New System.Drawing.Point(0, 61)
		Me.CMB_置換3.Name = "CMB_置換3"
		Me.CMB_置換3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換3.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換3.TabIndex = 48
		Me.CMB_置換3.Text = "CMB_置換3"
		'
		'CMB_置換2
		'
		Me.CMB_置換2.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換2.Location = New System.Drawing.Point(0, 41)
		Me.CMB_置換2.Name = "CMB_置換2"
		Me.CMB_置換2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換2.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換2.TabIndex = 47
		Me.CMB_置換2.Text = "CMB_置換2"
		'
		'CMB_置換1
		'
		Me.CMB_置換1.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換1.Location = New System.Drawing.Point(0, 21)
		Me.CMB_置換1.Name = "CMB_置換1"
		Me.CMB_置換1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換1.Size = New System.Drawing.Size(243, 20)
		Me.CMB_置換1.TabIndex = 46
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(0, 6)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(60, 19)
		Me.Label3.TabIndex = 83
		Me.Label3.Text = "置換内容"
		'
		'CMB_置換方法
		'
		Me.CMB_置換方法.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_置換方法.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_置換方法.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_置換方法.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_置換方法.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_置換方法.Location = New System.Drawing.Point(80, 2)
		Me.CMB_置換方法.Name = "CMB_置換方法"
		Me.CMB_置換方法.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_置換方法.Size = New System.Drawing.Size(345, 20)
		Me.CMB_置換方法.TabIndex = 0
		'
		'CB_移行
		'
		Me.CB_移行.BackColor = System.Drawing.SystemColors.Control
		Me.CB_移行.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_移行.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_移行.Location = New System.Drawing.Point(208, 116)
		Me.CB_移行.Name = "CB_移行"
		Me.CB_移行.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_移行.Size = New System.Drawing.Size(63, 23)
		Me.CB_移行.TabIndex = 153
		Me.CB_移行.TabStop = False
		Me.CB_移行.Text = " ⇒ 引継"
		Me.CB_移行.UseVisualStyleBackColor = False
		'
		'P_検出条件
		'
		Me.P_検出条件.BackColor = System.Drawing.SystemColors.Control
		Me.P_検出条件.Controls.Add(Me.CMB_検出Z)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字Z)
		Me.P_検出条件.Controls.Add(Me.CMB_検出Y)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字Y)
		Me.P_検出条件.Controls.Add(Me.CMB_検出X)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字X)
		Me.P_検出条件.Controls.Add(Me.CMB_検出W)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字W)
		Me.P_検出条件.Controls.Add(Me.CMB_検出V)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字V)
		Me.P_検出条件.Controls.Add(Me.CMB_検出U)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字U)
		Me.P_検出条件.Controls.Add(Me.CMB_検出T)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字T)
		Me.P_検出条件.Controls.Add(Me.CMB_検出S)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字S)
		Me.P_検出条件.Controls.Add(Me.CMB_検出R)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字R)
		Me.P_検出条件.Controls.Add(Me.CMB_検出Q)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字Q)
		Me.P_検出条件.Controls.Add(Me.CMB_検出P)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字P)
		Me.P_検出条件.Controls.Add(Me.CMB_検出O)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字O)
		Me.P_検出条件.Controls.Add(Me.CMB_検出N)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字N)
		Me.P_検出条件.Controls.Add(Me.CMB_検出M)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字M)
		Me.P_検出条件.Controls.Add(Me.CMB_検出L)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字L)
		Me.P_検出条件.Controls.Add(Me.CMB_検出K)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字K)
		Me.P_検出条件.Controls.Add(Me.CMB_検出J)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字J)
		Me.P_検出条件.Controls.Add(Me.CB_検出条件下)
		Me.P_検出条件.Controls.Add(Me.CB_検出条件上)
		Me.P_検出条件.Controls.Add(Me.CMB_検出I)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字I)
		Me.P_検出条件.Controls.Add(Me.CMB_検出H)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字H)
		Me.P_検出条件.Controls.Add(Me.CMB_検出G)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字G)
		Me.P_検出条件.Controls.Add(Me.CMB_検出F)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字F)
		Me.P_検出条件.Controls.Add(Me.CMB_検出E)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字E)
		Me.P_検出条件.Controls.Add(Me.CMB_検出D)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字D)
		Me.P_検出条件.Controls.Add(Me.CMB_検出C)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字C)
		Me.P_検出条件.Controls.Add(Me.CMB_検出B)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字B)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字A)
		Me.P_検出条件.Controls.Add(Me.CMB_検出A)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字9)
		Me.P_検出条件.Controls.Add(Me.CMB_検出9)
		Me.P_検出条件.Controls.Add(Me.CMB_検出8)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字8)
		Me.P_検出条件.Controls.Add(Me.CMB_検出7)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字7)
		Me.P_検出条件.Controls.Add(Me.CMB_検出6)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字6)
		Me.P_検出条件.Controls.Add(Me.CMB_検出5)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字5)
		Me.P_検出条件.Controls.Add(Me.CMB_検出4)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字4)
		Me.P_検出条件.Controls.Add(Me.CMB_検出3)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字3)
		Me.P_検出条件.Controls.Add(Me.CMB_検出2)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字2)
		Me.P_検出条件.Controls.Add(Me.CMB_検出1)
		Me.P_検出条件.Controls.Add(Me.TXT_検出文字1)
		Me.P_検出条件.Controls.Add(Me.Label2)
		Me.P_検出条件.Cursor = System.Windows.Forms.Cursors.Default
		Me.P_検出条件.ForeColor = System.Drawing.SystemColors.ControlText
		Me.P_検出条件.Location = New System.Drawing.Point(12, 119)
		Me.P_検出条件.Name = "P_検出条件"
		Me.P_検出条件.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.P_検出条件.Size = New System.Drawing.Size(267, 722)
		Me.P_検出条件.TabIndex = 80
		'
		'CMB_検出Z
		'
		Me.CMB_検出Z.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出Z.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出Z.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出Z.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出Z.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出Z.Location = New System.Drawing.Point(0, 701)
		Me.CMB_検出Z.Name = "CMB_検出Z"
		Me.CMB_検出Z.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出Z.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出Z.TabIndex = 151
		'
		'TXT_検出文字Z
		'
		Me.TXT_検出文字Z.AcceptsReturn = True
		Me.TXT_検出文字Z.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字Z.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字Z.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字Z.Location = New System.Drawing.Point(64, 701)
		Me.TXT_検出文字Z.MaxLength = 0
		Me.TXT_検出文字Z.Name = "TXT_検出文字Z"
		Me.TXT_検出文字Z.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字Z.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字Z.TabIndex = 152
		Me.TXT_検出文字Z.Text = "Text1"
		'
		'CMB_検出Y
		'
		Me.CMB_検出Y.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出Y.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出Y.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出Y.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出Y.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出Y.Location = New System.Drawing.Point(0, 681)
		Me.CMB_検出Y.Name = "CMB_検出Y"
		Me.CMB_検出Y.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出Y.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出Y.TabIndex = 149
		'
		'TXT_検出文字Y
		'
		Me.TXT_検出文字Y.AcceptsReturn = True
		Me.TXT_検出文字Y.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字Y.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字Y.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字Y.Location = New System.Drawing.Point(64, 681)
		Me.TXT_検出文字Y.MaxLength = 0
		Me.TXT_検出文字Y.Name = "TXT_検出文字Y"
		Me.TXT_検出文字Y.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字Y.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字Y.TabIndex = 150
		Me.TXT_検出文字Y.Text = "Text1"
		'
		'CMB_検出X
		'
		Me.CMB_検出X.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出X.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出X.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出X.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出X.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出X.Location = New System.Drawing.Point(0, 661)
		Me.CMB_検出X.Name = "CMB_検出X"
		Me.CMB_検出X.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出X.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出X.TabIndex = 147
		'
		'TXT_検出文字X
		'
		Me.TXT_検出文字X.AcceptsReturn = True
		Me.TXT_検出文字X.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字X.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字X.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字X.Location = New System.Drawing.Point(64, 661)
		Me.TXT_検出文字X.MaxLength = 0
		Me.TXT_検出文字X.Name = "TXT_検出文字X"
		Me.TXT_検出文字X.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字X.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字X.TabIndex = 148
		Me.TXT_検出文字X.Text = "Text1"
		'
		'CMB_検出W
		'
		Me.CMB_検出W.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出W.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出W.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出W.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出W.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出W.Location = New System.Drawing.Point(0, 641)
		Me.CMB_検出W.Name = "CMB_検出W"
		Me.CMB_検出W.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出W.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出W.TabIndex = 145
		'
		'TXT_検出文字W
		'
		Me.TXT_検出文字W.AcceptsReturn = True
		Me.TXT_検出文字W.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字W.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字W.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字W.Location = New System.Drawing.Point(64, 641)
		Me.TXT_検出文字W.MaxLength = 0
		Me.TXT_検出文字W.Name = "TXT_検出文字W"
		Me.TXT_検出文字W.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字W.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字W.TabIndex = 146
		Me.TXT_検出文字W.Text = "Text1"
		'
		'CMB_検出V
		'
		Me.CMB_検出V.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出V.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出V.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出V.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出V.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出V.Location = New System.Drawing.Point(0, 621)
		Me.CMB_検出V.Name = "CMB_検出V"
		Me.CMB_検出V.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出V.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出V.TabIndex = 143
		'
		'TXT_検出文字V
		'
		Me.TXT_検出文字V.AcceptsReturn = True
		Me.TXT_検出文字V.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字V.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字V.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字V.Location = New System.Drawing.Point(64, 621)
		Me.TXT_検出文字V.MaxLength = 0
		Me.TXT_検出文字V.Name = "TXT_検出文字V"
		Me.TXT_検出文字V.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字V.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字V.TabIndex = 144
		Me.TXT_検出文字V.Text = "Text1"
		'
		'CMB_検出U
		'
		Me.CMB_検出U.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出U.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出U.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出U.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出U.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出U.Location = New System.Drawing.Point(0, 601)
		Me.CMB_検出U.Name = "CMB_検出U"
		Me.CMB_検出U.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出U.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出U.TabIndex = 141
		'
		'TXT_検出文字U
		'
		Me.TXT_検出文字U.AcceptsReturn = True
		Me.TXT_検出文字U.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字U.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字U.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字U.Location = New System.Drawing.Point(64, 601)
		Me.TXT_検出文字U.MaxLength = 0
		Me.TXT_検出文字U.Name = "TXT_検出文字U"
		Me.TXT_検出文字U.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字U.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字U.TabIndex = 142
		Me.TXT_検出文字U.Text = "Text1"
		'
		'CMB_検出T
		'
		Me.CMB_検出T.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出T.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出T.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出T.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出T.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出T.Location = New System.Drawing.Point(0, 581)
		Me.CMB_検出T.Name = "CMB_検出T"
		Me.CMB_検出T.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出T.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出T.TabIndex = 139
		'
		'TXT_検出文字T
		'
		Me.TXT_検出文字T.AcceptsReturn = True
		Me.TXT_検出文字T.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字T.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字T.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字T.Location = New System.Drawing.Point(64, 581)
		Me.TXT_検出文字T.MaxLength = 0
		Me.TXT_検出文字T.Name = "TXT_検出文字T"
		Me.TXT_検出文字T.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字T.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字T.TabIndex = 140
		Me.TXT_検出文字T.Text = "Text1"
		'
		'CMB_検出S
		'
		Me.CMB_検出S.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出S.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出S.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出S.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出S.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出S.Location = New System.Drawing.Point(0, 561)
		Me.CMB_検出S.Name = "CMB_検出S"
		Me.CMB_検出S.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出S.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出S.TabIndex = 137
		'
		'TXT_検出文字S
		'
		Me.TXT_検出文字S.AcceptsReturn = True
		Me.TXT_検出文字S.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字S.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字S.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字S.Location = New System.Drawing.Point(64, 561)
		Me.TXT_検出文字S.MaxLength = 0
		Me.TXT_検出文字S.Name = "TXT_検出文字S"
		Me.TXT_検出文字S.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字S.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字S.TabIndex = 138
		Me.TXT_検出文字S.Text = "Text1"
		'
		'CMB_検出R
		'
		Me.CMB_検出R.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出R.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出R.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出R.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出R.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出R.Location = New System.Drawing.Point(0, 541)
		Me.CMB_検出R.Name = "CMB_検出R"
		Me.CMB_検出R.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出R.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出R.TabIndex = 135
		'
		'TXT_検出文字R
		'
		Me.TXT_検出文字R.AcceptsReturn = True
		Me.TXT_検出文字R.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字R.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字R.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字R.Location = New System.Drawing.Point(64, 541)
		Me.TXT_検出文字R.MaxLength = 0
		Me.TXT_検出文字R.Name = "TXT_検出文字R"
		Me.TXT_検出文字R.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字R.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字R.TabIndex = 136
		Me.TXT_検出文字R.Text = "Text1"
		'
		'CMB_検出Q
		'
		Me.CMB_検出Q.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出Q.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出Q.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出Q.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出Q.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出Q.Location = New System.Drawing.Point(0, 521)
		Me.CMB_検出Q.Name = "CMB_検出Q"
		Me.CMB_検出Q.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出Q.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出Q.TabIndex = 133
		'
		'TXT_検出文字Q
		'
		Me.TXT_検出文字Q.AcceptsReturn = True
		Me.TXT_検出文字Q.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字Q.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字Q.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字Q.Location = New System.Drawing.Point(64, 521)
		Me.TXT_検出文字Q.MaxLength = 0
		Me.TXT_検出文字Q.Name = "TXT_検出文字Q"
		Me.TXT_検出文字Q.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字Q.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字Q.TabIndex = 134
		Me.TXT_検出文字Q.Text = "Text1"
		'
		'CMB_検出P
		'
		Me.CMB_検出P.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出P.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出P.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出P.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出P.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出P.Location = New System.Drawing.Point(0, 501)
		Me.CMB_検出P.Name = "CMB_検出P"
		Me.CMB_検出P.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出P.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出P.TabIndex = 131
		'
		'TXT_検出文字P
		'
		Me.TXT_検出文字P.AcceptsReturn = True
		Me.TXT_検出文字P.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字P.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字P.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字P.Location = New System.Drawing.Point(64, 501)
		Me.TXT_検出文字P.MaxLength = 0
		Me.TXT_検出文字P.Name = "TXT_検出文字P"
		Me.TXT_検出文字P.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字P.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字P.TabIndex = 132
		Me.TXT_検出文字P.Text = "Text1"
		'
		'CMB_検出O
		'
		Me.CMB_検出O.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出O.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出O.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出O.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出O.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出O.Location = New System.Drawing.Point(0, 481)
		Me.CMB_検出O.Name = "CMB_検出O"
		Me.CMB_検出O.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出O.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出O.TabIndex = 129
		'
		'TXT_検出文字O
		'
		Me.TXT_検出文字O.AcceptsReturn = True
		Me.TXT_検出文字O.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字O.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字O.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字O.Location = New System.Drawing.Point(64, 481)
		Me.TXT_検出文字O.MaxLength = 0
		Me.TXT_検出文字O.Name = "TXT_検出文字O"
		Me.TXT_検出文字O.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字O.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字O.TabIndex = 130
		Me.TXT_検出文字O.Text = "Text1"
		'
		'CMB_検出N
		'
		Me.CMB_検出N.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出N.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出N.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出N.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出N.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出N.Location = New System.Drawing.Point(0, 461)
		Me.CMB_検出N.Name = "CMB_検出N"
		Me.CMB_検出N.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出N.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出N.TabIndex = 127
		'
		'TXT_検出文字N
		'
		Me.TXT_検出文字N.AcceptsReturn = True
		Me.TXT_検出文字N.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字N.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字N.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字N.Location = New System.Drawing.Point(64, 461)
		Me.TXT_検出文字N.MaxLength = 0
		Me.TXT_検出文字N.Name = "TXT_検出文字N"
		Me.TXT_検出文字N.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字N.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字N.TabIndex = 128
		Me.TXT_検出文字N.Text = "Text1"
		'
		'CMB_検出M
		'
		Me.CMB_検出M.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出M.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出M.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出M.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出M.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出M.Location = New System.Drawing.Point(0, 441)
		Me.CMB_検出M.Name = "CMB_検出M"
		Me.CMB_検出M.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出M.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出M.TabIndex = 125
		'
		'TXT_検出文字M
		'
		Me.TXT_検出文字M.AcceptsReturn = True
		Me.TXT_検出文字M.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字M.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字M.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字M.Location = New System.Drawing.Point(64, 441)
		Me.TXT_検出文字M.MaxLength = 0
		Me.TXT_検出文字M.Name = "TXT_検出文字M"
		Me.TXT_検出文字M.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字M.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字M.TabIndex = 126
		Me.TXT_検出文字M.Text = "Text1"
		'
		'CMB_検出L
		'
		Me.CMB_検出L.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出L.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出L.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出L.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出L.Location = New System.Drawing.Point(0, 421)
		Me.CMB_検出L.Name = "CMB_検出L"
		Me.CMB_検出L.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出L.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出L.TabIndex = 123
		'
		'TXT_検出文字L
		'
		Me.TXT_検出文字L.AcceptsReturn = True
		Me.TXT_検出文字L.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字L.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字L.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字L.Location = New System.Drawing.Point(64, 421)
		Me.TXT_検出文字L.MaxLength = 0
		Me.TXT_検出文字L.Name = "TXT_検出文字L"
		Me.TXT_検出文字L.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字L.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字L.TabIndex = 124
		Me.TXT_検出文字L.Text = "Text1"
		'
		'CMB_検出K
		'
		Me.CMB_検出K.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出K.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出K.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出K.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出K.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出K.Location = New System.Drawing.Point(0, 401)
		Me.CMB_検出K.Name = "CMB_検出K"
		Me.CMB_検出K.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出K.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出K.TabIndex = 121
		'
		'TXT_検出文字K
		'
		Me.TXT_検出文字K.AcceptsReturn = True
		Me.TXT_検出文字K.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字K.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字K.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字K.Location = New System.Drawing.Point(64, 401)
		Me.TXT_検出文字K.MaxLength = 0
		Me.TXT_検出文字K.Name = "TXT_検出文字K"
		Me.TXT_検出文字K.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字K.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字K.TabIndex = 122
		Me.TXT_検出文字K.Text = "Text1"
		'
		'CMB_検出J
		'
		Me.CMB_検出J.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出J.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出J.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出J.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出J.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出J.Location = New System.Drawing.Point(0, 381)
		Me.CMB_検出J.Name = "CMB_検出J"
		Me.CMB_検出J.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出J.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出J.TabIndex = 119
		'
		'TXT_検出文字J
		'
		Me.TXT_検出文字J.AcceptsReturn = True
		Me.TXT_検出文字J.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字J.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字J.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字J.Location = New System.Drawing.Point(64, 381)
		Me.TXT_検出文字J.MaxLength = 0
		Me.TXT_検出文字J.Name = "TXT_検出文字J"
		Me.TXT_検出文字J.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字J.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字J.TabIndex = 120
		Me.TXT_検出文字J.Text = "Text1"
		'
		'CB_検出条件下
		'
		Me.CB_検出条件下.BackColor = System.Drawing.SystemColors.Control
		Me.CB_検出条件下.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_検出条件下.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.CB_検出条件下.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_検出条件下.Location = New System.Drawing.Point(98, 0)
		Me.CB_検出条件下.Name = "CB_検出条件下"
		Me.CB_検出条件下.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_検出条件下.Size = New System.Drawing.Size(41, 21)
		Me.CB_検出条件下.TabIndex = 155
		Me.CB_検出条件下.TabStop = False
		Me.CB_検出条件下.Text = "下へ"
		Me.CB_検出条件下.UseVisualStyleBackColor = False
		'
		'CB_検出条件上
		'
		Me.CB_検出条件上.BackColor = System.Drawing.SystemColors.Control
		Me.CB_検出条件上.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_検出条件上.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.CB_検出条件上.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_検出条件上.Location = New System.Drawing.Point(56, 0)
		Me.CB_検出条件上.Name = "CB_検出条件上"
		Me.CB_検出条件上.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_検出条件上.Size = New System.Drawing.Size(41, 21)
		Me.CB_検出条件上.TabIndex = 154
		Me.CB_検出条件上.TabStop = False
		Me.CB_検出条件上.Text = "上へ"
		Me.CB_検出条件上.UseVisualStyleBackColor = False
		'
		'CMB_検出I
		'
		Me.CMB_検出I.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出I.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出I.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出I.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出I.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出I.Location = New System.Drawing.Point(0, 361)
		Me.CMB_検出I.Name = "CMB_検出I"
		Me.CMB_検出I.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出I.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出I.TabIndex = 43
		'
		'TXT_検出文字I
		'
		Me.TXT_検出文字I.AcceptsReturn = True
		Me.TXT_検出文字I.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字I.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字I.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字I.Location = New System.Drawing.Point(64, 361)
		Me.TXT_検出文字I.MaxLength = 0
		Me.TXT_検出文字I.Name = "TXT_検出文字I"
		Me.TXT_検出文字I.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字I.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字I.TabIndex = 44
		Me.TXT_検出文字I.Text = "Text1"
		'
		'CMB_検出H
		'
		Me.CMB_検出H.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出H.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出H.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出H.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出H.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出H.Location = New System.Drawing.Point(0, 341)
		Me.CMB_検出H.Name = "CMB_検出H"
		Me.CMB_検出H.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出H.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出H.TabIndex = 41
		'
		'TXT_検出文字H
		'
		Me.TXT_検出文字H.AcceptsReturn = True
		Me.TXT_検出文字H.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字H.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字H.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字H.Location = New System.Drawing.Point(64, 341)
		Me.TXT_検出文字H.MaxLength = 0
		Me.TXT_検出文字H.Name = "TXT_検出文字H"
		Me.TXT_検出文字H.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字H.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字H.TabIndex = 42
		Me.TXT_検出文字H.Text = "Text1"
		'
		'CMB_検出G
		'
		Me.CMB_検出G.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出G.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出G.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出G.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出G.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出G.Location = New System.Drawing.Point(0, 321)
		Me.CMB_検出G.Name = "CMB_検出G"
		Me.CMB_検出G.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出G.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出G.TabIndex = 39
		'
		'TXT_検出文字G
		'
		Me.TXT_検出文字G.AcceptsReturn = True
		Me.TXT_検出文字G.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字G.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字G.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字G.Location = New System.Drawing.Point(64, 321)
		Me.TXT_検出文字G.MaxLength = 0
		Me.TXT_検出文字G.Name = "TXT_検出文字G"
		Me.TXT_検出文字G.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字G.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字G.TabIndex = 40
		Me.TXT_検出文字G.Text = "Text1"
		'
		'CMB_検出F
		'
		Me.CMB_検出F.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出F.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出F.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出F.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出F.Location = New System.Drawing.Point(0, 301)
		Me.CMB_検出F.Name = "CMB_検出F"
		Me.CMB_検出F.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出F.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出F.TabIndex = 37
		'
		'TXT_検出文字F
		'
		Me.TXT_検出文字F.AcceptsReturn = True
		Me.TXT_検出文字F.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字F.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字F.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字F.Location = New System.Drawing.Point(64, 301)
		Me.TXT_検出文字F.MaxLength = 0
		Me.TXT_検出文字F.Name = "TXT_検出文字F"
		Me.TXT_検出文字F.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字F.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字F.TabIndex = 38
		Me.TXT_検出文字F.Text = "Text1"
		'
		'CMB_検出E
		'
		Me.CMB_検出E.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出E.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出E.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出E.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出E.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出E.Location = New System.Drawing.Point(0, 281)
		Me.CMB_検出E.Name = "CMB_検出E"
		Me.CMB_検出E.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出E.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出E.TabIndex = 35
		'
		'TXT_検出文字E
		'
		Me.TXT_検出文字E.AcceptsReturn = True
		Me.TXT_検出文字E.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字E.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字E.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字E.Location = New System.Drawing.Point(64, 281)
		Me.TXT_検出文字E.MaxLength = 0
		Me.TXT_検出文字E.Name = "TXT_検出文字E"
		Me.TXT_検出文字E.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字E.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字E.TabIndex = 36
		Me.TXT_検出文字E.Text = "Text1"
		'
		'CMB_検出D
		'
		Me.CMB_検出D.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出D.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出D.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出D.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出D.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出D.Location = New System.Drawing.Point(0, 261)
		Me.CMB_検出D.Name = "CMB_検出D"
		Me.CMB_検出D.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出D.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出D.TabIndex = 33
		'
		'TXT_検出文字D
		'
		Me.TXT_検出文字D.AcceptsReturn = True
		Me.TXT_検出文字D.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字D.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字D.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字D.Location = New System.Drawing.Point(64, 261)
		Me.TXT_検出文字D.MaxLength = 0
		Me.TXT_検出文字D.Name = "TXT_検出文字D"
		Me.TXT_検出文字D.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字D.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字D.TabIndex = 34
		Me.TXT_検出文字D.Text = "Text1"
		'
		'CMB_検出C
		'
		Me.CMB_検出C.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出C.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出C.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出C.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出C.Location = New System.Drawing.Point(0, 241)
		Me.CMB_検出C.Name = "CMB_検出C"
		Me.CMB_検出C.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出C.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出C.TabIndex = 31
		'
		'TXT_検出文字C
		'
		Me.TXT_検出文字C.AcceptsReturn = True
		Me.TXT_検出文字C.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字C.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字C.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字C.Location = New System.Drawing.Point(64, 241)
		Me.TXT_検出文字C.MaxLength = 0
		Me.TXT_検出文字C.Name = "TXT_検出文字C"
		Me.TXT_検出文字C.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字C.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字C.TabIndex = 32
		Me.TXT_検出文字C.Text = "Text1"
		'
		'CMB_検出B
		'
		Me.CMB_検出B.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出B.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出B.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出B.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出B.Location = New System.Drawing.Point(0, 221)
		Me.CMB_検出B.Name = "CMB_検出B"
		Me.CMB_検出B.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出B.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出B.TabIndex = 29
		'
		'TXT_検出文字B
		'
		Me.TXT_検出文字B.AcceptsReturn = True
		Me.TXT_検出文字B.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字B.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字B.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字B.Location = New System.Drawing.Point(64, 221)
		Me.TXT_検出文字B.MaxLength = 0
		Me.TXT_検出文字B.Name = "TXT_検出文字B"
		Me.TXT_検出文字B.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字B.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字B.TabIndex = 30
		Me.TXT_検出文字B.Text = "Text1"
		'
		'TXT_検出文字A
		'
		Me.TXT_検出文字A.AcceptsReturn = True
		Me.TXT_検出文字A.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字A.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字A.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字A.Location = New System.Drawing.Point(64, 201)
		Me.TXT_検出文字A.MaxLength = 0
		Me.TXT_検出文字A.Name = "TXT_検出文字A"
		Me.TXT_検出文字A.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字A.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字A.TabIndex = 28
		Me.TXT_検出文字A.Text = "Text1"
		'
		'CMB_検出A
		'
		Me.CMB_検出A.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出A.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出A.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出A.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出A.Location = New System.Drawing.Point(0, 201)
		Me.CMB_検出A.Name = "CMB_検出A"
		Me.CMB_検出A.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出A.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出A.TabIndex = 27
		'
		'TXT_検出文字9
		'
		Me.TXT_検出文字9.AcceptsReturn = True
		Me.TXT_検出文字9.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字9.Location = New System.Drawing.Point(64, 181)
		Me.TXT_検出文字9.MaxLength = 0
		Me.TXT_検出文字9.Name = "TXT_検出文字9"
		Me.TXT_検出文字9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字9.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字9.TabIndex = 26
		Me.TXT_検出文字9.Text = "Text1"
		'
		'CMB_検出9
		'
		Me.CMB_検出9.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出9.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出9.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出9.Location = New System.Drawing.Point(0, 181)
		Me.CMB_検出9.Name = "CMB_検出9"
		Me.CMB_検出9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出9.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出9.TabIndex = 25
		'
		'CMB_検出8
		'
		Me.CMB_検出8.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出8.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出8.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出8.Location = New System.Drawing.Point(0, 161)
		Me.CMB_検出8.Name = "CMB_検出8"
		Me.CMB_検出8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出8.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出8.TabIndex = 23
		'
		'TXT_検出文字8
		'
		Me.TXT_検出文字8.AcceptsReturn = True
		Me.TXT_検出文字8.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字8.Location = New System.Drawing.Point(64, 161)
		Me.TXT_検出文字8.MaxLength = 0
		Me.TXT_検出文字8.Name = "TXT_検出文字8"
		Me.TXT_検出文字8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字8.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字8.TabIndex = 24
		Me.TXT_検出文字8.Text = "Text1"
		'
		'CMB_検出7
		'
		Me.CMB_検出7.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出7.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出7.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出7.Location = New System.Drawing.Point(0, 141)
		Me.CMB_検出7.Name = "CMB_検出7"
		Me.CMB_検出7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出7.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出7.TabIndex = 21
		'
		'TXT_検出文字7
		'
		Me.TXT_検出文字7.AcceptsReturn = True
		Me.TXT_検出文字7.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字7.Location = New System.Drawing.Point(64, 141)
		Me.TXT_検出文字7.MaxLength = 0
		Me.TXT_検出文字7.Name = "TXT_検出文字7"
		Me.TXT_検出文字7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字7.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字7.TabIndex = 22
		Me.TXT_検出文字7.Text = "Text1"
		'
		'CMB_検出6
		'
		Me.CMB_検出6.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出6.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出6.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出6.Location = New System.Drawing.Point(0, 121)
		Me.CMB_検出6.Name = "CMB_検出6"
		Me.CMB_検出6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出6.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出6.TabIndex = 19
		'
		'TXT_検出文字6
		'
		Me.TXT_検出文字6.AcceptsReturn = True
		Me.TXT_検出文字6.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字6.Location = New System.Drawing.Point(64, 121)
		Me.TXT_検出文字6.MaxLength = 0
		Me.TXT_検出文字6.Name = "TXT_検出文字6"
		Me.TXT_検出文字6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字6.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字6.TabIndex = 20
		Me.TXT_検出文字6.Text = "Text1"
		'
		'CMB_検出5
		'
		Me.CMB_検出5.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出5.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出5.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出5.Location = New System.Drawing.Point(0, 101)
		Me.CMB_検出5.Name = "CMB_検出5"
		Me.CMB_検出5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出5.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出5.TabIndex = 17
		'
		'TXT_検出文字5
		'
		Me.TXT_検出文字5.AcceptsReturn = True
		Me.TXT_検出文字5.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字5.Location = New System.Drawing.Point(64, 101)
		Me.TXT_検出文字5.MaxLength = 0
		Me.TXT_検出文字5.Name = "TXT_検出文字5"
		Me.TXT_検出文字5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字5.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字5.TabIndex = 18
		Me.TXT_検出文字5.Text = "Text1"
		'
		'CMB_検出4
		'
		Me.CMB_検出4.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出4.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出4.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出4.Location = New System.Drawing.Point(0, 81)
		Me.CMB_検出4.Name = "CMB_検出4"
		Me.CMB_検出4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出4.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出4.TabIndex = 15
		'
		'TXT_検出文字4
		'
		Me.TXT_検出文字4.AcceptsReturn = True
		Me.TXT_検出文字4.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字4.Location = New System.Drawing.Point(64, 81)
		Me.TXT_検出文字4.MaxLength = 0
		Me.TXT_検出文字4.Name = "TXT_検出文字4"
		Me.TXT_検出文字4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字4.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字4.TabIndex = 16
		Me.TXT_検出文字4.Text = "Text1"
		'
		'CMB_検出3
		'
		Me.CMB_検出3.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出3.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出3.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出3.Location = New System.Drawing.Point(0, 61)
		Me.CMB_検出3.Name = "CMB_検出3"
		Me.CMB_検出3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出3.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出3.TabIndex = 13
		'
		'TXT_検出文字3
		'
		Me.TXT_検出文字3.AcceptsReturn = True
		Me.TXT_検出文字3.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字3.Location = New System.Drawing.Point(64, 61)
		Me.TXT_検出文字3.MaxLength = 0
		Me.TXT_検出文字3.Name = "TXT_検出文字3"
		Me.TXT_検出文字3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字3.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字3.TabIndex = 14
		Me.TXT_検出文字3.Text = "Text1"
		'
		'CMB_検出2
		'
		Me.CMB_検出2.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出2.Location = New System.Drawing.Point(0, 41)
		Me.CMB_検出2.Name = "CMB_検出2"
		Me.CMB_検出2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出2.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出2.TabIndex = 11
		'
		'TXT_検出文字2
		'
		Me.TXT_検出文字2.AcceptsReturn = True
		Me.TXT_検出文字2.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字2.Location = New System.Drawing.Point(64, 41)
		Me.TXT_検出文字2.MaxLength = 0
		Me.TXT_検出文字2.Name = "TXT_検出文字2"
		Me.TXT_検出文字2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字2.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字2.TabIndex = 12
		Me.TXT_検出文字2.Text = "Text1"
		'
		'CMB_検出1
		'
		Me.CMB_検出1.BackColor = System.Drawing.SystemColors.Window
		Me.CMB_検出1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMB_検出1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMB_検出1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMB_検出1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.CMB_検出1.Location = New System.Drawing.Point(0, 21)
		Me.CMB_検出1.Name = "CMB_検出1"
		Me.CMB_検出1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMB_検出1.Size = New System.Drawing.Size(64, 20)
		Me.CMB_検出1.TabIndex = 9
		'
		'TXT_検出文字1
		'
		Me.TXT_検出文字1.AcceptsReturn = True
		Me.TXT_検出文字1.BackColor = System.Drawing.SystemColors.Window
		Me.TXT_検出文字1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TXT_検出文字1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TXT_検出文字1.Location = New System.Drawing.Point(64, 21)
		Me.TXT_検出文字1.MaxLength = 0
		Me.TXT_検出文字1.Name = "TXT_検出文字1"
		Me.TXT_検出文字1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TXT_検出文字1.Size = New System.Drawing.Size(200, 19)
		Me.TXT_検出文字1.TabIndex = 10
		Me.TXT_検出文字1.Text = "Text1"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(0, 6)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(57, 17)
		Me.Label2.TabIndex = 81
		Me.Label2.Text = "検出条件"
		'
		'CB_キャンセル
		'
		Me.CB_キャンセル.BackColor = System.Drawing.SystemColors.Control
		Me.CB_キャンセル.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_キャンセル.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_キャンセル.Location = New System.Drawing.Point(527, 64)
		Me.CB_キャンセル.Name = "CB_キャンセル"
		Me.CB_キャンセル.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_キャンセル.Size = New System.Drawing.Size(82, 25)
		Me.CB_キャンセル.TabIndex = 6
		Me.CB_キャンセル.Text = "キャンセル(&C)"
		Me.CB_キャンセル.UseVisualStyleBackColor = False
		'
		'CB_保存
		'
		Me.CB_保存.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CB_保存.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_保存.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_保存.Location = New System.Drawing.Point(527, 164)
		Me.CB_保存.Name = "CB_保存"
		Me.CB_保存.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_保存.Size = New System.Drawing.Size(82, 36)
		Me.CB_保存.TabIndex = 7
		Me.CB_保存.Text = "条件保存..."
		Me.CB_保存.UseVisualStyleBackColor = False
		'
		'CB_読込
		'
		Me.CB_読込.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CB_読込.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_読込.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_読込.Location = New System.Drawing.Point(527, 201)
		Me.CB_読込.Name = "CB_読込"
		Me.CB_読込.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_読込.Size = New System.Drawing.Size(82, 36)
		Me.CB_読込.TabIndex = 8
		Me.CB_読込.Text = "条件読込..."
		Me.CB_読込.UseVisualStyleBackColor = False
		'
		'CB_終了
		'
		Me.CB_終了.BackColor = System.Drawing.SystemColors.Control
		Me.CB_終了.Cursor = System.Windows.Forms.Cursors.Default
		Me.CB_終了.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CB_終了.Location = New System.Drawing.Point(527, 31)
		Me.CB_終了.Name = "CB_終了"
		Me.CB_終了.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CB_終了.Size = New System.Drawing.Size(82, 30)
		Me.CB_終了.TabIndex = 5
		Me.CB_終了.Text = "終了(&X)"
		Me.CB_終了.UseVisualStyleBackColor = False
		'
		'PB_置換状況
		'
		Me.PB_置換状況.Location = New System.Drawing.Point(8, 72)
		Me.PB_置換状況.Name = "PB_置換状況"
		Me.PB_置換状況.Size = New System.Drawing.Size(513, 17)
		Me.PB_置換状況.TabIndex = 78
		'
		'P_正規表現
		'
		Me.P_正規表現.BackColor = System.Drawing.SystemColors.Control
		Me.P_正規表現.Controls.Add(Me.FT_検出条件)
		Me.P_正規表現.Controls.Add(Me.FL_文言1)
		Me.P_正規表現.Cursor = System.Windows.Forms.Cursors.Default
		Me.P_正規表現.ForeColor = System.Drawing.SystemColors.ControlText
		Me.P_正規表現.Location = New System.Drawing.Point(8, 28)
		Me.P_正規表現.Name = "P_正規表現"
		Me.P_正規表現.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.P_正規表現.Size = New System.Drawing.Size(513, 41)
		Me.P_正規表現.TabIndex = 84
		'
		'FT_検出条件
		'
		Me.FT_検出条件.AcceptsReturn = True
		Me.FT_検出条件.BackColor = System.Drawing.SystemColors.ControlDark
		Me.FT_検出条件.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.FT_検出条件.Enabled = False
		Me.FT_検出条件.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FT_検出条件.ForeColor = System.Drawing.Color.Yellow
		Me.FT_検出条件.Location = New System.Drawing.Point(72, 0)
		Me.FT_検出条件.MaxLength = 0
		Me.FT_検出条件.Multiline = True
		Me.FT_検出条件.Name = "FT_検出条件"
		Me.FT_検出条件.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FT_検出条件.Size = New System.Drawing.Size(440, 33)
		Me.FT_検出条件.TabIndex = 86
		'
		'FL_文言1
		'
		Me.FL_文言1.BackColor = System.Drawing.SystemColors.Control
		Me.FL_文言1.Cursor = System.Windows.Forms.Cursors.Default
		Me.FL_文言1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FL_文言1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FL_文言1.Location = New System.Drawing.Point(0, 0)
		Me.FL_文言1.Name = "FL_文言1"
		Me.FL_文言1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FL_文言1.Size = New System.Drawing.Size(73, 33)
		Me.FL_文言1.TabIndex = 85
		Me.FL_文言1.Text = "【検出】" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "正規表現"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(14, 96)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(53, 12)
		Me.Label1.TabIndex = 93
		Me.Label1.Text = "置換概要"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 6)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(65, 17)
		Me.Label4.TabIndex = 79
		Me.Label4.Text = "置換方法"
		'
		'MS_Main
		'
		Me.MS_Main.AutoSize = False
		Me.MS_Main.BackColor = System.Drawing.SystemColors.Menu
		Me.MS_Main.GripMargin = New System.Windows.Forms.Padding(0)
		Me.MS_Main.ImageScalingSize = New System.Drawing.Size(0, 0)
		Me.MS_Main.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.処理ToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
		Me.MS_Main.Location = New System.Drawing.Point(0, 0)
		Me.MS_Main.Name = "MS_Main"
		Me.MS_Main.Padding = New System.Windows.Forms.Padding(0)
		Me.MS_Main.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.MS_Main.Size = New System.Drawing.Size(932, 24)
		Me.MS_Main.TabIndex = 114
		Me.MS_Main.Text = "MenuStrip1"
		'
		'HelpToolStripMenuItem
		'
		Me.HelpToolStripMenuItem.BackColor = System.Drawing.SystemColors.Menu
		Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.閉じるMenu})
		Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
		Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(66, 24)
		Me.HelpToolStripMenuItem.Text = "ファイル(&F)"
		Me.HelpToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.HelpToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
		'
		'閉じるMenu
		'
		Me.閉じるMenu.BackColor = System.Drawing.SystemColors.Control
		Me.閉じるMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.閉じるMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.閉じるMenu.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.閉じるMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.閉じるMenu.Name = "閉じるMenu"
		Me.閉じるMenu.ShowShortcutKeys = False
		Me.閉じるMenu.Size = New System.Drawing.Size(110, 22)
		Me.閉じるMenu.Text = "閉じる(&X)"
		Me.閉じるMenu.TextAlign = System.Drawing.ContentAlignment.TopLeft
		'
		'処理ToolStripMenuItem
		'
		Me.処理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.キャンセルMenu})
		Me.処理ToolStripMenuItem.Name = "処理ToolStripMenuItem"
		Me.処理ToolStripMenuItem.Size = New System.Drawing.Size(57, 24)
		Me.処理ToolStripMenuItem.Text = "処理(&A)"
		'
		'キャンセルMenu
		'
		Me.キャンセルMenu.Name = "キャンセルMenu"
		Me.キャンセルMenu.Size = New System.Drawing.Size(133, 22)
		Me.キャンセルMenu.Text = "キャンセル(&C)"
		'
		'ヘルプHToolStripMenuItem
		'
		Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ﾊﾞｰｼﾞｮﾝ情報Menu})
		Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
		Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
		Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
		'
		'ﾊﾞｰｼﾞｮﾝ情報Menu
		'
		Me.ﾊﾞｰｼﾞｮﾝ情報Menu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.ﾊﾞｰｼﾞｮﾝ情報Menu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ﾊﾞｰｼﾞｮﾝ情報Menu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.ﾊﾞｰｼﾞｮﾝ情報Menu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.ﾊﾞｰｼﾞｮﾝ情報Menu.Name = "ﾊﾞｰｼﾞｮﾝ情報Menu"
		Me.ﾊﾞｰｼﾞｮﾝ情報Menu.Size = New System.Drawing.Size(151, 22)
		Me.ﾊﾞｰｼﾞｮﾝ情報Menu.Text = "ﾊﾞｰｼﾞｮﾝ情報(&A)"
		Me.ﾊﾞｰｼﾞｮﾝ情報Menu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'A_メイン
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(932, 451)
		Me.Controls.Add(Me.CB_条件一覧_中断)
		Me.Controls.Add(Me.P_条件一覧M)
		Me.Controls.Add(Me.CB_中断)
		Me.Controls.Add(Me.P_メイン)
		Me.Controls.Add(Me.MS_Main)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MainMenuStrip = Me.MS_Main
		Me.MinimumSize = New System.Drawing.Size(940, 395)
		Me.Name = "A_メイン"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "パターン置換"
		Me.P_条件一覧M.ResumeLayout(False)
		Me.P_条件一覧.ResumeLayout(False)
		Me.P_条件一覧.PerformLayout()
		CType(Me.FG_条件一覧, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SST_出力.ResumeLayout(False)
		Me._SST_出力_TabPage0.ResumeLayout(False)
		Me._SST_出力_TabPage0.PerformLayout()
		Me._SST_出力_TabPage1.ResumeLayout(False)
		Me._SST_出力_TabPage1.PerformLayout()
		Me.P_メイン.ResumeLayout(False)
		Me.P_メイン.PerformLayout()
		Me.P_置換条件.ResumeLayout(False)
		Me.P_検出条件.ResumeLayout(False)
		Me.P_検出条件.PerformLayout()
		Me.P_正規表現.ResumeLayout(False)
		Me.P_正規表現.PerformLayout()
		Me.MS_Main.ResumeLayout(False)
		Me.MS_Main.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
