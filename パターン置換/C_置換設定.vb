' A modal settings form that edits one _設定 value held in m設定. When shown, it loads each setting
' into a checkbox, text box or combo box; OK writes them all back and Cancel leaves m設定 as it was.
' Two change handlers keep dependent checkboxes disabled and unchecked while the text they rely on
' is empty, so OK stores False for them. A browse button fills the list-file box through
' OpenFileDialog1. Callers can replace the value through 設定 or reset it through 初期化 before the
' next showing.
Imports PtnReplace

''' <summary>
''' Settings dialog. Each showing copies m設定 into the controls, and OK copies the controls back
''' into m設定.
''' </summary>
Friend Class C_置換設定
	Inherits System.Windows.Forms.Form
    Private m設定 As _設定 = New _設定

    ''' <summary>
    ''' Whatever is assigned here is what the next showing loads into the controls, and what OK
    ''' later overwrites field by field.
    ''' </summary>
    Public Property 設定() As _設定
        Get
            Return m設定
        End Get
        Set(ByVal Value As _設定)
            m設定 = Value
        End Set
    End Property

    ''' <summary>
    ''' Only toggles Frame5's visibility. The value is neither kept nor written into m設定.
    ''' </summary>
    Public WriteOnly Property 認証() As Boolean
        Set(ByVal Value As Boolean)
            If Value = True Then
                Frame5.Visible = True
            Else
                Frame5.Visible = False
            End If
        End Set
    End Property

	''' <summary>
	''' Control names and field names do not always match (Ch_空欄削除 maps to 空行削除, Ch_コメント用 maps to
	''' ダブルクォーテーション考慮), so a new setting must be wired here and in VisibleChanged with the same
	''' pairing.
	''' </summary>
	Private Sub CB_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_OK.Click
		
		If Me.Ch_先頭考慮.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.先頭 = True
        Else
            m設定.先頭 = False
		End If
		If Me.Ch_先頭TAB.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.先頭TAB = True
        Else
            m設定.先頭TAB = False
		End If
		If Me.Ch_空欄削除.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.空行削除 = True
        Else
            m設定.空行削除 = False
		End If
		If Me.Ch_コメント用.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.ダブルクォーテーション考慮 = True
        Else
            m設定.ダブルクォーテーション考慮 = False
		End If
		
        m設定.説明文 = Me.FT_説明文.Text
		
		If Me.Ch文字コード考慮.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.文字コード考慮 = True
        Else
            m設定.文字コード考慮 = False
		End If
		If Me.Ch_カッコ考慮.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.カッコ考慮 = True
        Else
            m設定.カッコ考慮 = False
		End If
        If Me.Ch_置換繰返し.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.置換繰返し = True
        Else
            m設定.置換繰返し = False
        End If
        If Me.Ch_文章先頭コメント追加.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.コメント追加文章先頭 = True
        Else
            m設定.コメント追加文章先頭 = False
        End If
        If Me.Ch_前行コメント追加.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.コメント追加前行 = True
        Else
            m設定.コメント追加前行 = False
        End If
        If Me.Ch_後ろコメント追加.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.コメント追加後ろ = True
        Else
            m設定.コメント追加後ろ = False
        End If
        ' Stores whatever the combo shows, typed or picked, including an empty string.
        m設定.コメントキー文字 = Me.CMB_コメントキー文字.Text
        If Me.Ch_コメントキー以降処理無.CheckState = System.Windows.Forms.CheckState.Checked Then
            m設定.コメントキー以降処理無 = True
        Else
            m設定.コメントキー以降処理無 = False
		End If
        ' Stored as typed; the path is not checked here.
        m設定.条件一覧初期表示ファイル = Me.FT_条件一覧初期表示ファイル.Text
		' Closing a dialog shown with ShowDialog only hides it, so the form instance and m設定 stay
		' alive and the same dialog can be shown again with the saved values. (Mono leaves the main
		' form disabled when a dialog ends by Hide.)
		Close()
	End Sub
	
	Private Sub CB_キャンセル_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_キャンセル.Click
		' Cancel leaves m設定 untouched. The next showing puts the stored values back into the
		' controls.
		Close()
	End Sub
	
	''' <summary>
	''' Runs when the dialog is shown, not when it is activated again (as after the file dialog),
	''' so edits not yet confirmed with OK stay.
	''' </summary>
	Private Sub C_置換設定_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
        ' VisibleChanged also fires when Close hides the dialog, and only the change to visible
        ' should reload the controls.
        If Not Me.Visible Then Exit Sub
        If m設定.先頭 = True Then
			Me.Ch_先頭考慮.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			Me.Ch_先頭考慮.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
        If m設定.先頭TAB = True Then
			Me.Ch_先頭TAB.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			Me.Ch_先頭TAB.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
        If m設定.空行削除 = True Then
			Me.Ch_空欄削除.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			Me.Ch_空欄削除.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
        If m設定.ダブルクォーテーション考慮 = True Then
			Me.Ch_コメント用.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			Me.Ch_コメント用.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
        ' Set before the comment checkboxes below, so FT_説明文_TextChanged, which runs only if the
        ' text actually changes, updates their Enabled state before their CheckState is assigned.
        Me.FT_説明文.Text = m設定.説明文
		
        If m設定.文字コード考慮 = True Then
			Me.Ch文字コード考慮.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			Me.Ch文字コード考慮.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
        If m設定.カッコ考慮 = True Then
			Me.Ch_カッコ考慮.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			Me.Ch_カッコ考慮.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
        If m設定.置換繰返し = True Then
            Me.Ch_置換繰返し.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.Ch_置換繰返し.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If m設定.コメント追加文章先頭 = True Then
            Me.Ch_文章先頭コメント追加.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.Ch_文章先頭コメント追加.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If m設定.コメント追加前行 = True Then
            Me.Ch_前行コメント追加.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.Ch_前行コメント追加.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If m設定.コメント追加後ろ = True Then
            Me.Ch_後ろコメント追加.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.Ch_後ろコメント追加.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' As with the description above, setting this text first lets the combo's handler enable
        ' or disable the dependent checkbox before it is assigned.
        Me.CMB_コメントキー文字.Text = m設定.コメントキー文字
        If m設定.コメントキー以降処理無 = True Then
            Me.Ch_コメントキー以降処理無.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            Me.Ch_コメントキー以降処理無.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        Me.FT_条件一覧初期表示ファイル.Text = m設定.条件一覧初期表示ファイル
    End Sub

    ''' <summary>
    ''' The controls show the reset values at the next showing.
    ''' </summary>
    Public Sub 初期化()
        ' The reset values come from _設定.初期化; nothing here touches the controls.
        m設定.初期化()

    End Sub

    ''' <summary>
    ''' With an empty description, all three comment-insertion boxes are disabled and unchecked. For
    ''' example, clearing the text and pressing OK stores False in コメント追加文章先頭, コメント追加前行 and
    ''' コメント追加後ろ.
    ''' </summary>
    Private Sub FT_説明文_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FT_説明文.TextChanged
        If Me.FT_説明文.Text = "" Then
            Me.Ch_文章先頭コメント追加.Enabled = False
            Me.Ch_前行コメント追加.Enabled = False
            Me.Ch_後ろコメント追加.Enabled = False
            Me.Ch_文章先頭コメント追加.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.Ch_前行コメント追加.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.Ch_後ろコメント追加.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            Me.Ch_文章先頭コメント追加.Enabled = True
            Me.Ch_前行コメント追加.Enabled = True
            Me.Ch_後ろコメント追加.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Bound to three events so that both typing and picking from the list re-evaluate the
    ''' dependent checkbox. An empty key forces コメントキー以降処理無 to False on OK.
    ''' </summary>
    Private Sub CMB_コメントキー文字_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMB_コメントキー文字.TextChanged, CMB_コメントキー文字.SelectedIndexChanged, CMB_コメントキー文字.TextUpdate
        If Me.CMB_コメントキー文字.Text = "" Then
            Me.Ch_コメントキー以降処理無.Enabled = False
            Me.Ch_コメントキー以降処理無.CheckState = Windows.Forms.CheckState.Unchecked
        Else
            Me.Ch_コメントキー以降処理無.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The list is rebuilt on each Load. Clear keeps a repeated Load from adding the two entries
    ''' twice.
    ''' </summary>
    Private Sub C_置換設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CMB_コメントキー文字.Items.Clear()
        Me.CMB_コメントキー文字.Items.Add("//")
        Me.CMB_コメントキー文字.Items.Add("'")
    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub

    Private Sub FCM_条件一覧ファイル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCM_条件一覧ファイル.Click
        ' Any failure below, such as a path in the text box that System.IO.Path rejects, jumps to
        ' the message box at the end instead of propagating.
        On Error GoTo エラー

        Dim fn As String
        fn = Me.FT_条件一覧初期表示ファイル.Text
        ' An empty box starts browsing in the application's folder. Otherwise it starts in the
        ' typed file's folder, so "C:\data\list.txt" opens in "C:\data".
        If fn = "" Then
            Me.OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
        Else
            Me.OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(fn)
        End If
        ' Presetting FileName puts the current name in the dialog's name field.
        Me.OpenFileDialog1.FileName = fn
        Me.OpenFileDialog1.Title = "条件一覧初期表示ファイル"
        Me.OpenFileDialog1.Filter = "全てのﾌｧｲﾙ (*.*)|*.*"
        Me.OpenFileDialog1.ShowReadOnly = False
        Me.OpenFileDialog1.CheckPathExists = True
        Me.OpenFileDialog1.ReadOnlyChecked = True
        ' Cancelling the file dialog leaves the text box unchanged.
        If (Me.OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK) Then
            Exit Sub
        End If

        ' Only the text box is updated. The path reaches m設定 only if the user then presses OK.
        fn = Trim(Me.OpenFileDialog1.FileName)
        Me.FT_条件一覧初期表示ファイル.Text = fn

        Exit Sub

        '**************************************************************
        '********ｴﾗｰ処理***********************************************
        '**************************************************************
エラー:
        ' Shows the error text with the form's title as caption and leaves the text box as it was.
        MsgBox("エラー情報：" & Err.Description, , Me.Text)

        Exit Sub
    End Sub
End Class
