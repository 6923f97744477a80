<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_置換設定
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

	Public WithEvents Ch_カッコ考慮 As System.Windows.Forms.CheckBox
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Ch文字コード考慮 As System.Windows.Forms.CheckBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Ch_コメント用 As System.Windows.Forms.CheckBox
	Public WithEvents Ch_空欄削除 As System.Windows.Forms.CheckBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Ch_先頭TAB As System.Windows.Forms.CheckBox
	Public WithEvents Ch_先頭考慮 As System.Windows.Forms.CheckBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents CB_キャンセル As System.Windows.Forms.Button
	Public WithEvents CB_OK As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.FCM_条件一覧ファイル = New System.Windows.Forms.Button
        Me.FT_条件一覧初期表示ファイル = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.FL_説明文 = New System.Windows.Forms.Label
        Me.FT_説明文 = New System.Windows.Forms.TextBox
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.Ch_置換繰返し = New System.Windows.Forms.CheckBox
        Me.Ch_カッコ考慮 = New System.Windows.Forms.CheckBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Ch_文章先頭コメント追加 = New System.Windows.Forms.CheckBox
        Me.Ch文字コード考慮 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Ch_後ろコメント追加 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CMB_コメントキー文字 = New System.Windows.Forms.ComboBox
        Me.Ch_コメントキー以降処理無 = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Ch_前行コメント追加 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Ch_コメント用 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Ch_空欄削除 = New System.Windows.Forms.CheckBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Ch_先頭TAB = New System.Windows.Forms.CheckBox
        Me.Ch_先頭考慮 = New System.Windows.Forms.CheckBox
        Me.CB_キャンセル = New System.Windows.Forms.Button
        Me.CB_OK = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Picture1.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.Frame5)
        Me.Picture1.Controls.Add(Me.Label8)
        Me.Picture1.Controls.Add(Me.FL_説明文)
        Me.Picture1.Controls.Add(Me.FT_説明文)
        Me.Picture1.Controls.Add(Me.Frame4)
        Me.Picture1.Controls.Add(Me.Frame3)
        Me.Picture1.Controls.Add(Me.Frame2)
        Me.Picture1.Controls.Add(Me.Frame1)
        Me.Picture1.Controls.Add(Me.CB_キャンセル)
        Me.Picture1.Controls.Add(Me.CB_OK)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(584, 428)
        Me.Picture1.TabIndex = 8
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.FCM_条件一覧ファイル)
        Me.Frame5.Controls.Add(Me.FT_条件一覧初期表示ファイル)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(237, 134)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(329, 47)
        Me.Frame5.TabIndex = 17
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "条件一覧 初期読み込み"
        Me.Frame5.Visible = False
        '
        'FCM_条件一覧ファイル
        '
        Me.FCM_条件一覧ファイル.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FCM_条件一覧ファイル.BackColor = System.Drawing.SystemColors.Control
        Me.FCM_条件一覧ファイル.Cursor = System.Windows.Forms.Cursors.Default
        Me.FCM_条件一覧ファイル.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FCM_条件一覧ファイル.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FCM_条件一覧ファイル.Location = New System.Drawing.Point(266, 19)
        Me.FCM_条件一覧ファイル.Name = "FCM_条件一覧ファイル"
        Me.FCM_条件一覧ファイル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FCM_条件一覧ファイル.Size = New System.Drawing.Size(25, 21)
        Me.FCM_条件一覧ファイル.TabIndex = 68
        Me.FCM_条件一覧ファイル.TabStop = False
        Me.FCM_条件一覧ファイル.Text = "..."
        Me.FCM_条件一覧ファイル.UseVisualStyleBackColor = False
        '
        'FT_条件一覧初期表示ファイル
        '
        Me.FT_条件一覧初期表示ファイル.AcceptsReturn = True
        Me.FT_条件一覧初期表示ファイル.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FT_条件一覧初期表示ファイル.BackColor = System.Drawing.SystemColors.Window
        Me.FT_条件一覧初期表示ファイル.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FT_条件一覧初期表示ファイル.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FT_条件一覧初期表示ファイル.Location = New System.Drawing.Point(8, 19)
        Me.FT_条件一覧初期表示ファイル.MaxLength = 0
        Me.FT_条件一覧初期表示ファイル.Name = "FT_条件一覧初期表示ファイル"
        Me.FT_条件一覧初期表示ファイル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FT_条件一覧初期表示ファイル.Size = New System.Drawing.Size(259, 19)
        Me.FT_条件一覧初期表示ファイル.TabIndex = 67
        Me.FT_条件一覧初期表示ファイル.Text = "Text1"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(395, 274)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(171, 32)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "説明文はコメント文字を含めて記述してください。"
        '
        'FL_説明文
        '
        Me.FL_説明文.AutoSize = True
        Me.FL_説明文.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FL_説明文.ForeColor = System.Drawing.Color.Blue
        Me.FL_説明文.Location = New System.Drawing.Point(12, 9)
        Me.FL_説明文.Name = "FL_説明文"
        Me.FL_説明文.Size = New System.Drawing.Size(93, 15)
        Me.FL_説明文.TabIndex = 9
        Me.FL_説明文.Text = "説明文 内容"
        '
        'FT_説明文
        '
        Me.FT_説明文.AcceptsReturn = True
        Me.FT_説明文.BackColor = System.Drawing.SystemColors.Window
        Me.FT_説明文.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FT_説明文.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FT_説明文.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FT_説明文.Location = New System.Drawing.Point(114, 5)
        Me.FT_説明文.MaxLength = 0
        Me.FT_説明文.Name = "FT_説明文"
        Me.FT_説明文.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FT_説明文.Size = New System.Drawing.Size(376, 22)
        Me.FT_説明文.TabIndex = 0
        Me.FT_説明文.Text = "Text1"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.Ch_置換繰返し)
        Me.Frame4.Controls.Add(Me.Ch_カッコ考慮)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(12, 116)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(209, 65)
        Me.Frame4.TabIndex = 2
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "パターン置換　置換用"
        '
        'Ch_置換繰返し
        '
        Me.Ch_置換繰返し.AutoSize = True
        Me.Ch_置換繰返し.BackColor = System.Drawing.SystemColors.Control
        Me.Ch_置換繰返し.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch_置換繰返し.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch_置換繰返し.Location = New System.Drawing.Point(8, 40)
        Me.Ch_置換繰返し.Name = "Ch_置換繰返し"
        Me.Ch_置換繰返し.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch_置換繰返し.Size = New System.Drawing.Size(179, 16)
        Me.Ch_置換繰返し.TabIndex = 15
        Me.Ch_置換繰返し.Text = "同一行での置換処理の繰り返し"
        Me.ToolTip1.SetToolTip(Me.Ch_置換繰返し, "置換は通常、変換した内容の続きで行末まで繰り返す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "同一行の繰り返しでは、置換後に置換開始の次の文字に戻って繰り返" & _
                "す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（ループになる場合、10回で抜けるがループの恐れがある場合はチェックしないようにしてくだ" & _
                "さい。）")
        Me.Ch_置換繰返し.UseVisualStyleBackColor = False
        '
        'Ch_カッコ考慮
        '
        Me.Ch_カッコ考慮.AutoSize = True
        Me.Ch_カッコ考慮.BackColor = System.Drawing.SystemColors.Control
        Me.Ch_カッコ考慮.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch_カッコ考慮.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch_カッコ考慮.Location = New System.Drawing.Point(8, 16)
        Me.Ch_カッコ考慮.Name = "Ch_カッコ考慮"
        Me.Ch_カッコ考慮.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch_カッコ考慮.Size = New System.Drawing.Size(138, 16)
        Me.Ch_カッコ考慮.TabIndex = 14
        Me.Ch_カッコ考慮.Text = "ｶｯｺ「（」の組合せを考慮"
        Me.Ch_カッコ考慮.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Label1)
        Me.Frame3.Controls.Add(Me.Ch_文章先頭コメント追加)
        Me.Frame3.Controls.Add(Me.Ch文字コード考慮)
        Me.Frame3.Controls.Add(Me.Label4)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(237, 36)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(329, 92)
        Me.Frame3.TabIndex = 4
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "ファイル操作"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(162, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "※説明文使用"
        '
        'Ch_文章先頭コメント追加
        '
        Me.Ch_文章先頭コメント追加.AutoSize = True
        Me.Ch_文章先頭コメント追加.BackColor = System.Drawing.SystemColors.Control
        Me.Ch_文章先頭コメント追加.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch_文章先頭コメント追加.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch_文章先頭コメント追加.Location = New System.Drawing.Point(8, 41)
        Me.Ch_文章先頭コメント追加.Name = "Ch_文章先頭コメント追加"
        Me.Ch_文章先頭コメント追加.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch_文章先頭コメント追加.Size = New System.Drawing.Size(151, 16)
        Me.Ch_文章先頭コメント追加.TabIndex = 13
        Me.Ch_文章先頭コメント追加.Text = "ファイル先頭に説明文追加"
        Me.Ch_文章先頭コメント追加.UseVisualStyleBackColor = False
        '
        'Ch文字コード考慮
        '
        Me.Ch文字コード考慮.BackColor = System.Drawing.SystemColors.Control
        Me.Ch文字コード考慮.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch文字コード考慮.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch文字コード考慮.Location = New System.Drawing.Point(8, 63)
        Me.Ch文字コード考慮.Name = "Ch文字コード考慮"
        Me.Ch文字コード考慮.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch文字コード考慮.Size = New System.Drawing.Size(113, 17)
        Me.Ch文字コード考慮.TabIndex = 14
        Me.Ch文字コード考慮.Text = "文字コード考慮"
        Me.Ch文字コード考慮.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(6, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(313, 17)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "チェックがある場合、説明文がファイルの先頭に加わります。"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Ch_後ろコメント追加)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.GroupBox1)
        Me.Frame2.Controls.Add(Me.Ch_前行コメント追加)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Ch_コメント用)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Ch_空欄削除)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(12, 187)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(363, 233)
        Me.Frame2.TabIndex = 3
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "一行ごと処理"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(228, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(83, 12)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "※説明文使用"
        '
        'Ch_後ろコメント追加
        '
        Me.Ch_後ろコメント追加.AutoSize = True
        Me.Ch_後ろコメント追加.BackColor = System.Drawing.SystemColors.Control
        Me.Ch_後ろコメント追加.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch_後ろコメント追加.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch_後ろコメント追加.Location = New System.Drawing.Point(8, 127)
        Me.Ch_後ろコメント追加.Name = "Ch_後ろコメント追加"
        Me.Ch_後ろコメント追加.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch_後ろコメント追加.Size = New System.Drawing.Size(148, 16)
        Me.Ch_後ろコメント追加.TabIndex = 17
        Me.Ch_後ろコメント追加.Text = "変更箇所の後ろに説明文"
        Me.Ch_後ろコメント追加.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(245, 12)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "チェックがある場合、変更後の最後に説明文を追加"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.CMB_コメントキー文字)
        Me.GroupBox1.Controls.Add(Me.Ch_コメントキー以降処理無)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(8, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(263, 67)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "コメントの扱い"
        '
        'CMB_コメントキー文字
        '
        Me.CMB_コメントキー文字.FormattingEnabled = True
        Me.CMB_コメントキー文字.Location = New System.Drawing.Point(100, 14)
        Me.CMB_コメントキー文字.Name = "CMB_コメントキー文字"
        Me.CMB_コメントキー文字.Size = New System.Drawing.Size(111, 20)
        Me.CMB_コメントキー文字.TabIndex = 20
        '
        'Ch_コメントキー以降処理無
        '
        Me.Ch_コメントキー以降処理無.AutoSize = True
        Me.Ch_コメントキー以降処理無.BackColor = System.Drawing.SystemColors.Control
        Me.Ch_コメントキー以降処理無.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch_コメントキー以降処理無.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch_コメントキー以降処理無.Location = New System.Drawing.Point(14, 40)
        Me.Ch_コメントキー以降処理無.Name = "Ch_コメントキー以降処理無"
        Me.Ch_コメントキー以降処理無.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch_コメントキー以降処理無.Size = New System.Drawing.Size(164, 16)
        Me.Ch_コメントキー以降処理無.TabIndex = 20
        Me.Ch_コメントキー以降処理無.Text = "コメントキー以降は置換しない"
        Me.Ch_コメントキー以降処理無.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(12, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(82, 12)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "コメントキー文字"
        '
        'Ch_前行コメント追加
        '
        Me.Ch_前行コメント追加.AutoSize = True
        Me.Ch_前行コメント追加.BackColor = System.Drawing.SystemColors.Control
        Me.Ch_前行コメント追加.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch_前行コメント追加.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch_前行コメント追加.Location = New System.Drawing.Point(8, 83)
        Me.Ch_前行コメント追加.Name = "Ch_前行コメント追加"
        Me.Ch_前行コメント追加.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch_前行コメント追加.Size = New System.Drawing.Size(193, 16)
        Me.Ch_前行コメント追加.TabIndex = 16
        Me.Ch_前行コメント追加.Text = "変更箇所の前行に説明文+変更前"
        Me.Ch_前行コメント追加.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(228, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(83, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "※説明文使用"
        '
        'Ch_コメント用
        '
        Me.Ch_コメント用.AutoSize = True
        Me.Ch_コメント用.BackColor = System.Drawing.SystemColors.Control
        Me.Ch_コメント用.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch_コメント用.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch_コメント用.Location = New System.Drawing.Point(8, 39)
        Me.Ch_コメント用.Name = "Ch_コメント用"
        Me.Ch_コメント用.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch_コメント用.Size = New System.Drawing.Size(236, 16)
        Me.Ch_コメント用.TabIndex = 4
        Me.Ch_コメント用.Text = "正規表現より前に「""」を含む場合は処理なし"
        Me.Ch_コメント用.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(6, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(335, 12)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "チェックがある場合、変更箇所の前行に説明文と変更前の内容を追記"
        '
        'Ch_空欄削除
        '
        Me.Ch_空欄削除.BackColor = System.Drawing.SystemColors.Control
        Me.Ch_空欄削除.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch_空欄削除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch_空欄削除.Location = New System.Drawing.Point(8, 16)
        Me.Ch_空欄削除.Name = "Ch_空欄削除"
        Me.Ch_空欄削除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch_空欄削除.Size = New System.Drawing.Size(153, 17)
        Me.Ch_空欄削除.TabIndex = 3
        Me.Ch_空欄削除.Text = "置換後、空欄なら行削除"
        Me.Ch_空欄削除.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Ch_先頭TAB)
        Me.Frame1.Controls.Add(Me.Ch_先頭考慮)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 36)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(209, 74)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "パターン置換　正規表現用"
        '
        'Ch_先頭TAB
        '
        Me.Ch_先頭TAB.BackColor = System.Drawing.SystemColors.Control
        Me.Ch_先頭TAB.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch_先頭TAB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch_先頭TAB.Location = New System.Drawing.Point(32, 40)
        Me.Ch_先頭TAB.Name = "Ch_先頭TAB"
        Me.Ch_先頭TAB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch_先頭TAB.Size = New System.Drawing.Size(121, 17)
        Me.Ch_先頭TAB.TabIndex = 2
        Me.Ch_先頭TAB.Text = "先頭のTABは許可"
        Me.Ch_先頭TAB.UseVisualStyleBackColor = False
        '
        'Ch_先頭考慮
        '
        Me.Ch_先頭考慮.BackColor = System.Drawing.SystemColors.Control
        Me.Ch_先頭考慮.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ch_先頭考慮.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ch_先頭考慮.Location = New System.Drawing.Point(8, 16)
        Me.Ch_先頭考慮.Name = "Ch_先頭考慮"
        Me.Ch_先頭考慮.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ch_先頭考慮.Size = New System.Drawing.Size(81, 17)
        Me.Ch_先頭考慮.TabIndex = 1
        Me.Ch_先頭考慮.Text = "行頭から"
        Me.Ch_先頭考慮.UseVisualStyleBackColor = False
        '
        'CB_キャンセル
        '
        Me.CB_キャンセル.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CB_キャンセル.BackColor = System.Drawing.SystemColors.Control
        Me.CB_キャンセル.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_キャンセル.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_キャンセル.Location = New System.Drawing.Point(503, 353)
        Me.CB_キャンセル.Name = "CB_キャンセル"
        Me.CB_キャンセル.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_キャンセル.Size = New System.Drawing.Size(81, 33)
        Me.CB_キャンセル.TabIndex = 7
        Me.CB_キャンセル.Text = "キャンセル"
        Me.CB_キャンセル.UseVisualStyleBackColor = False
        '
        'CB_OK
        '
        Me.CB_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CB_OK.BackColor = System.Drawing.SystemColors.Control
        Me.CB_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_OK.Location = New System.Drawing.Point(503, 392)
        Me.CB_OK.Name = "CB_OK"
        Me.CB_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_OK.Size = New System.Drawing.Size(81, 33)
        Me.CB_OK.TabIndex = 8
        Me.CB_OK.Text = "OK"
        Me.CB_OK.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipTitle = "置換処理の繰り返しについて"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'C_置換設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(584, 428)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "C_置換設定"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定"
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

	End Sub
	Friend WithEvents FL_説明文 As System.Windows.Forms.Label
	Public WithEvents FT_説明文 As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Ch_文章先頭コメント追加 As System.Windows.Forms.CheckBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Ch_前行コメント追加 As System.Windows.Forms.CheckBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Ch_コメントキー以降処理無 As System.Windows.Forms.CheckBox
	Friend WithEvents CMB_コメントキー文字 As System.Windows.Forms.ComboBox
	Public WithEvents Ch_後ろコメント追加 As System.Windows.Forms.CheckBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Ch_置換繰返し As System.Windows.Forms.CheckBox
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents FCM_条件一覧ファイル As System.Windows.Forms.Button
    Public WithEvents FT_条件一覧初期表示ファイル As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
#End Region 
End Class
