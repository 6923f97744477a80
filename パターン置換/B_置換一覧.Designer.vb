<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class B_置換一覧
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
		'Windows フォーム デザイナに必要です。
	End Sub
	'Form は コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    '必要な Windows フォーム デザイナで使用されます。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CB_保存 As System.Windows.Forms.Button
    Public WithEvents CB_クリア As System.Windows.Forms.Button
    Public WithEvents FG_置換一覧 As uDataGrid
    Public WithEvents OKButton As System.Windows.Forms.Button
    Public FCGX_OUTOpen As System.Windows.Forms.OpenFileDialog
    Public FCGX_OUTSave As System.Windows.Forms.SaveFileDialog
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CB_保存 = New System.Windows.Forms.Button
        Me.CB_クリア = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.FCGX_OUTOpen = New System.Windows.Forms.OpenFileDialog
        Me.FCGX_OUTSave = New System.Windows.Forms.SaveFileDialog
        Me.FG_置換一覧 = New uDataGrid(Me.components)
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ﾌｧｲﾙ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.行 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.変換前 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.変換後 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.FG_置換一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CB_保存
        '
        Me.CB_保存.BackColor = System.Drawing.SystemColors.Control
        Me.CB_保存.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_保存.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_保存.Location = New System.Drawing.Point(8, 2)
        Me.CB_保存.Name = "CB_保存"
        Me.CB_保存.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_保存.Size = New System.Drawing.Size(81, 25)
        Me.CB_保存.TabIndex = 3
        Me.CB_保存.Text = "保存"
        Me.CB_保存.UseVisualStyleBackColor = False
        '
        'CB_クリア
        '
        Me.CB_クリア.BackColor = System.Drawing.SystemColors.Control
        Me.CB_クリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.CB_クリア.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_クリア.Location = New System.Drawing.Point(96, 2)
        Me.CB_クリア.Name = "CB_クリア"
        Me.CB_クリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_クリア.Size = New System.Drawing.Size(81, 25)
        Me.CB_クリア.TabIndex = 2
        Me.CB_クリア.Text = "クリア"
        Me.CB_クリア.UseVisualStyleBackColor = False
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKButton.Location = New System.Drawing.Point(184, 2)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKButton.Size = New System.Drawing.Size(81, 25)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "終了"
        Me.OKButton.UseVisualStyleBackColor = False
        '
        'FG_置換一覧
        '
        Me.FG_置換一覧.AllowUserToAddRows = False
        Me.FG_置換一覧.AllowUserToResizeRows = False
        Me.FG_置換一覧.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FG_置換一覧.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.No, Me.ﾌｧｲﾙ, Me.行, Me.変換前, Me.変換後})
        Me.FG_置換一覧.Location = New System.Drawing.Point(0, 32)
        Me.FG_置換一覧.Name = "FG_置換一覧"
        Me.FG_置換一覧.ReadOnly = True
        Me.FG_置換一覧.RowTemplate.Height = 21
        Me.FG_置換一覧.Size = New System.Drawing.Size(795, 238)
        Me.FG_置換一覧.StandardTab = True
        Me.FG_置換一覧.TabIndex = 1
        '
        'No
        '
        Me.No.HeaderText = "№"
        Me.No.Name = "No"
        Me.No.ReadOnly = True
        '
        'ﾌｧｲﾙ
        '
        Me.ﾌｧｲﾙ.HeaderText = "ﾌｧｲﾙ"
        Me.ﾌｧｲﾙ.Name = "ﾌｧｲﾙ"
        Me.ﾌｧｲﾙ.ReadOnly = True
        '
        '行
        '
        Me.行.HeaderText = "行"
        Me.行.Name = "行"
        Me.行.ReadOnly = True
        '
        '変換前
        '
        Me.変換前.HeaderText = "変換前"
        Me.変換前.Name = "変換前"
        Me.変換前.ReadOnly = True
        '
        '変換後
        '
        Me.変換後.HeaderText = "変換後"
        Me.変換後.Name = "変換後"
        Me.変換後.ReadOnly = True
        '
        'B_置換一覧
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(794, 271)
        Me.ControlBox = False
        Me.Controls.Add(Me.CB_保存)
        Me.Controls.Add(Me.CB_クリア)
        Me.Controls.Add(Me.FG_置換一覧)
        Me.Controls.Add(Me.OKButton)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(185, 251)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(275, 105)
        Me.Name = "B_置換一覧"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "パターン置換一覧"
        CType(Me.FG_置換一覧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ﾌｧｲﾙ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 行 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 変換前 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 変換後 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
