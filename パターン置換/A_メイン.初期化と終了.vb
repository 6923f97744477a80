' Resets the main form to its start state and handles its closing and the key and focus events of
' its input boxes. 初期化 rebuilds the 35 detection combos, clears the conditions and makes sure the
' shared list and settings objects exist. It then resets the check boxes, applies the enable rules
' through 検索置換コントロール制御, sets gInit and forces a resize. On close, the update flags and a
' comparison with g入力条件bak can cancel the close; otherwise the current conditions are saved to, or
' deleted from, a file next to the executable, the INI data is written and the application ends.
' The 35 detection text boxes share handlers that move focus on Enter and reject the <<#TAB>>
' token when focus leaves.
Option Strict Off
Option Explicit On
Imports PtnReplace
Partial Friend Class A_メイン
	Inherits System.Windows.Forms.Form
	
	'=======================================================================
	'関数名     ：初期化
	'機能       ：全般処理を行う｡(初期時)
	'             (但し、起動時処理を除く)
	'             項目の初期化
	'             省略時設定値設定
	'引数       ：なし
	'戻り値     ：なし
	'備考       ：
	'=======================================================================
	Private Sub 初期化()
		
		' Every combo is built with code "0" and method 1. Because 1 is not 3, コンボ生成_検出 adds only
		' "0：置換" and selects index 0, so each of the 35 combos starts with one selected item
		' whatever is chosen in CMB_置換方法.
		Dim strInit検出1 As String
		Dim i符号 As Integer
		
        g検出条件コンボ再設定 = True
		g検出条件正規表現作成 = True
		strInit検出1 = "0"
		i符号 = 1
		コンボ生成_検出(CMB_検出1, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出2, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出3, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出4, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出5, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出6, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出7, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出8, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出9, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出A, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出B, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出C, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出D, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出E, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出F, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出G, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出H, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出I, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出J, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出K, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出L, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出M, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出N, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出O, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出P, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出Q, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出R, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出S, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出T, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出U, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出V, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出W, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出X, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出Y, strInit検出1, i符号)
		コンボ生成_検出(CMB_検出Z, strInit検出1, i符号)
		
		'条件の初期化
		条件クリア()
		
		'置換対象ファイル一覧の初期化
		LT_置換元ファイル一覧.Items.Clear()
		
		'停止フラグの初期化
		gblStop = False
		
		'検出条件ファイル名の初期化（プログラムパス持つ）
		FT_検出条件.Text = ""
		'置換元ファイルの初期化：VBのカレントフォルダ
		FT_置換元.Text = CurDir()
		FT_拡張子.Text = ""
		FT_表示.Text = ""
		FT_置換概要.Text = ""
		' The list form is created and given Init_Form only the first time. Later calls to 初期化
		' reuse the same instance and only reset its grid below.
		If g置換一覧 Is Nothing Then
			g置換一覧 = New B_置換一覧
			g置換一覧.Init_Form()
		End If
		If g置換設定 Is Nothing Then
			g置換設定 = New C_置換設定
		End If
		' Clearing the rows and then setting RowCount to 1 leaves the grid with exactly one empty
		' row.
		g置換一覧.FG_置換一覧.Rows.Clear()
		g置換一覧.FG_置換一覧.RowCount = 1
		PB_置換状況.Value = 0
		' Index 0 is set only when the method combo has items, because setting 0 on an empty
		' ComboBox throws ArgumentOutOfRangeException; -1 leaves nothing selected.
		If CMB_置換方法.Items.Count > 0 Then
			CMB_置換方法.SelectedIndex = 0
		Else
			CMB_置換方法.SelectedIndex = -1
		End If
		' 終了時条件保持 is also unchecked here, so if the user does not check it again, closing deletes
		' the saved-conditions file instead of rewriting it.
		Ch_サブフォルダ.CheckState = System.Windows.Forms.CheckState.Unchecked
		Ch_置換テスト.CheckState = System.Windows.Forms.CheckState.Unchecked
		Ch_チェックのみ表示.CheckState = System.Windows.Forms.CheckState.Unchecked
		Ch_チェックそのまま.CheckState = System.Windows.Forms.CheckState.Unchecked
		Ch_文字コード考慮全体.CheckState = System.Windows.Forms.CheckState.Unchecked
		Ch_終了時条件保持.CheckState = System.Windows.Forms.CheckState.Unchecked
		' Both abort buttons stay hidden until a run shows them, and the condition-list panel is
		' moved to the g一覧_非表示 position.
		CB_中断.Visible = False
		CB_条件一覧_中断.Visible = False
		P_条件一覧M.Left = g一覧_非表示
		
		検索置換コントロール制御()
		
		' g置換設定 is certain to exist at this point because of the check above, so its own 初期化 can
		' be called directly.
		g置換設定.初期化()
		FG_条件一覧.Rows.Clear()
		FG_条件一覧.RowCount = 1
		' Clearing both update flags and emptying g入力条件bak means FormClosing shows neither warning
		' until other code sets them again.
		g条件更新flg = False
		g条件一覧更新保存 = False
		g入力条件bak = ""
		' gInit is set last, and the resize handler is then called directly so the layout is
		' applied once initialisation is complete.
		gInit = True
		A_メイン_Resize(Me, New System.EventArgs())
	End Sub
	
	'=======================================================================
	'関数名     ：条件クリア
	'機能       ：条件クリア
	'             入力条件クリア
	'引数       ：なし
	'戻り値     ：なし
	'備考       ：
	'=======================================================================
	Private Sub 条件クリア()
		' Blanks all 35 detection texts and all 35 replacement combo texts, then puts every
		' detection combo on its first item.
		TXT_検出文字1.Text = ""
		TXT_検出文字2.Text = ""
		TXT_検出文字3.Text = ""
		TXT_検出文字4.Text = ""
		TXT_検出文字5.Text = ""
		TXT_検出文字6.Text = ""
		TXT_検出文字7.Text = ""
		TXT_検出文字8.Text = ""
		TXT_検出文字9.Text = ""
		TXT_検出文字A.Text = ""
		TXT_検出文字B.Text = ""
		TXT_検出文字C.Text = ""
		TXT_検出文字D.Text = ""
		TXT_検出文字E.Text = ""
		TXT_検出文字F.Text = ""
		TXT_検出文字G.Text = ""
		TXT_検出文字H.Text = ""
		TXT_検出文字I.Text = ""
		TXT_検出文字J.Text = ""
		TXT_検出文字K.Text = ""
		TXT_検出文字L.Text = ""
		TXT_検出文字M.Text = ""
		TXT_検出文字N.Text = ""
		TXT_検出文字O.Text = ""
		TXT_検出文字P.Text = ""
		TXT_検出文字Q.Text = ""
		TXT_検出文字R.Text = ""
		TXT_検出文字S.Text = ""
		TXT_検出文字T.Text = ""
		TXT_検出文字U.Text = ""
		TXT_検出文字V.Text = ""
		TXT_検出文字W.Text = ""
		TXT_検出文字X.Text = ""
		TXT_検出文字Y.Text = ""
		TXT_検出文字Z.Text = ""
		CMB_置換1.Text = ""
		CMB_置換2.Text = ""
		CMB_置換3.Text = ""
		CMB_置換4.Text = ""
		CMB_置換5.Text = ""
		CMB_置換6.Text = ""
		CMB_置換7.Text = ""
		CMB_置換8.Text = ""
		CMB_置換9.Text = ""
		CMB_置換A.Text = ""
		CMB_置換B.Text = ""
		CMB_置換C.Text = ""
		CMB_置換D.Text = ""
		CMB_置換E.Text = ""
		CMB_置換F.Text = ""
		CMB_置換G.Text = ""
		CMB_置換H.Text = ""
		CMB_置換I.Text = ""
		CMB_置換J.Text = ""
		CMB_置換K.Text = ""
		CMB_置換L.Text = ""
		CMB_置換M.Text = ""
		CMB_置換N.Text = ""
		CMB_置換O.Text = ""
		CMB_置換P.Text = ""
		CMB_置換Q.Text = ""
		CMB_置換R.Text = ""
		CMB_置換S.Text = ""
		CMB_置換T.Text = ""
		CMB_置換U.Text = ""
		CMB_置換V.Text = ""
		CMB_置換W.Text = ""
		CMB_置換X.Text = ""
		CMB_置換Y.Text = ""
		CMB_置換Z.Text = ""
		' Index 0 is valid because コンボ生成_検出 adds at least one item to each combo. With method 3
		' that item is "1：対象"; otherwise it is "0：置換".
		CMB_検出1.SelectedIndex = 0
		CMB_検出2.SelectedIndex = 0
		CMB_検出3.SelectedIndex = 0
		CMB_検出4.SelectedIndex = 0
		CMB_検出5.SelectedIndex = 0
		CMB_検出6.SelectedIndex = 0
		CMB_検出7.SelectedIndex = 0
		CMB_検出8.SelectedIndex = 0
		CMB_検出9.SelectedIndex = 0
		CMB_検出A.SelectedIndex = 0
		CMB_検出B.SelectedIndex = 0
		CMB_検出C.SelectedIndex = 0
		CMB_検出D.SelectedIndex = 0
		CMB_検出E.SelectedIndex = 0
		CMB_検出F.SelectedIndex = 0
		CMB_検出G.SelectedIndex = 0
		CMB_検出H.SelectedIndex = 0
		CMB_検出I.SelectedIndex = 0
		CMB_検出J.SelectedIndex = 0
		CMB_検出K.SelectedIndex = 0
		CMB_検出L.SelectedIndex = 0
		CMB_検出M.SelectedIndex = 0
		CMB_検出N.SelectedIndex = 0
		CMB_検出O.SelectedIndex = 0
		CMB_検出P.SelectedIndex = 0
		CMB_検出Q.SelectedIndex = 0
		CMB_検出R.SelectedIndex = 0
		CMB_検出S.SelectedIndex = 0
		CMB_検出T.SelectedIndex = 0
		CMB_検出U.SelectedIndex = 0
		CMB_検出V.SelectedIndex = 0
		CMB_検出W.SelectedIndex = 0
		CMB_検出X.SelectedIndex = 0
		CMB_検出Y.SelectedIndex = 0
		CMB_検出Z.SelectedIndex = 0
	End Sub
	
	'=======================================================================
	'関数名     ：検索置換コントロール制御
	'機能       ：検索置換条件入力域[検出１〜９]のenable制御
	'引数       ：なし
	'戻り値     ：なし
	'備考       ：なし
	'=======================================================================
	Private Sub 検索置換コントロール制御()
		
		'置換１
		CMB_検出1.Enabled = True
		
		'検出２〜９
		Select Case M_共通関数.Xmコンボコード取得(CMB_置換方法.Text)
			' The code comes from Xmコンボコード取得 applied to the method combo's text. For codes 1 and
			' 2, all 35 detection combos go back to index 0 and only CMB_検出1 stays enabled. Any
			' code other than 1, 2 or 3 leaves the Enabled states as they were.
			Case 1, 2 '0:置換 1：対象
				CMB_検出1.SelectedIndex = 0
				CMB_検出2.SelectedIndex = 0
				CMB_検出3.SelectedIndex = 0
				CMB_検出4.SelectedIndex = 0
				CMB_検出5.SelectedIndex = 0
				CMB_検出6.SelectedIndex = 0
				CMB_検出7.SelectedIndex = 0
				CMB_検出8.SelectedIndex = 0
				CMB_検出9.SelectedIndex = 0
				CMB_検出A.SelectedIndex = 0
				CMB_検出B.SelectedIndex = 0
				CMB_検出C.SelectedIndex = 0
				CMB_検出D.SelectedIndex = 0
				CMB_検出E.SelectedIndex = 0
				CMB_検出F.SelectedIndex = 0
				CMB_検出G.SelectedIndex = 0
				CMB_検出H.SelectedIndex = 0
				CMB_検出I.SelectedIndex = 0
				CMB_検出J.SelectedIndex = 0
				CMB_検出K.SelectedIndex = 0
				CMB_検出L.SelectedIndex = 0
				CMB_検出M.SelectedIndex = 0
				CMB_検出N.SelectedIndex = 0
				CMB_検出O.SelectedIndex = 0
				CMB_検出P.SelectedIndex = 0
				CMB_検出Q.SelectedIndex = 0
				CMB_検出R.SelectedIndex = 0
				CMB_検出S.SelectedIndex = 0
				CMB_検出T.SelectedIndex = 0
				CMB_検出U.SelectedIndex = 0
				CMB_検出V.SelectedIndex = 0
				CMB_検出W.SelectedIndex = 0
				CMB_検出X.SelectedIndex = 0
				CMB_検出Y.SelectedIndex = 0
				CMB_検出Z.SelectedIndex = 0
				' The reset comes before disabling, so the disabled combos always hold index 0
				' rather than a stale choice.
				CMB_検出2.Enabled = False
				CMB_検出3.Enabled = False
				CMB_検出4.Enabled = False
				CMB_検出5.Enabled = False
				CMB_検出6.Enabled = False
				CMB_検出7.Enabled = False
				CMB_検出8.Enabled = False
				CMB_検出9.Enabled = False
				CMB_検出A.Enabled = False
				CMB_検出B.Enabled = False
				CMB_検出C.Enabled = False
				CMB_検出D.Enabled = False
				CMB_検出E.Enabled = False
				CMB_検出F.Enabled = False
				CMB_検出G.Enabled = False
				CMB_検出H.Enabled = False
				CMB_検出I.Enabled = False
				CMB_検出J.Enabled = False
				CMB_検出K.Enabled = False
				CMB_検出L.Enabled = False
				CMB_検出M.Enabled = False
				CMB_検出N.Enabled = False
				CMB_検出O.Enabled = False
				CMB_検出P.Enabled = False
				CMB_検出Q.Enabled = False
				CMB_検出R.Enabled = False
				CMB_検出S.Enabled = False
				CMB_検出T.Enabled = False
				CMB_検出U.Enabled = False
				CMB_検出V.Enabled = False
				CMB_検出W.Enabled = False
				CMB_検出X.Enabled = False
				CMB_検出Y.Enabled = False
				CMB_検出Z.Enabled = False
				
			' Code 3 re-enables all 35 combos but keeps their current selections.
			Case 3 '3：nxn
				CMB_検出2.Enabled = True
				CMB_検出3.Enabled = True
				CMB_検出4.Enabled = True
				CMB_検出5.Enabled = True
				CMB_検出6.Enabled = True
				CMB_検出7.Enabled = True
				CMB_検出8.Enabled = True
				CMB_検出9.Enabled = True
				CMB_検出A.Enabled = True
				CMB_検出B.Enabled = True
				CMB_検出C.Enabled = True
				CMB_検出D.Enabled = True
				CMB_検出E.Enabled = True
				CMB_検出F.Enabled = True
				CMB_検出G.Enabled = True
				CMB_検出H.Enabled = True
				CMB_検出I.Enabled = True
				CMB_検出J.Enabled = True
				CMB_検出K.Enabled = True
				CMB_検出L.Enabled = True
				CMB_検出M.Enabled = True
				CMB_検出N.Enabled = True
				CMB_検出O.Enabled = True
				CMB_検出P.Enabled = True
				CMB_検出Q.Enabled = True
				CMB_検出R.Enabled = True
				CMB_検出S.Enabled = True
				CMB_検出T.Enabled = True
				CMB_検出U.Enabled = True
				CMB_検出V.Enabled = True
				CMB_検出W.Enabled = True
				CMB_検出X.Enabled = True
				CMB_検出Y.Enabled = True
				CMB_検出Z.Enabled = True
		End Select
		
	End Sub
	
	Private Sub A_メイン_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Cancel is a local copy. Only the Finally block passes it back to the form.
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		Dim strDataLine As String = ""
		
		Try
			Dim strINIファイル As String
			Dim _FreeFileNo As Short
			Dim str現在条件 As String
			Dim excp1 As Exception
			Dim 終了時チェック As Boolean
			
			終了時チェック = True
			' Either flag triggers the question. Any answer other than Yes cancels the close; Yes
			' also skips the second check by clearing 終了時チェック.
			If g条件更新flg Or g条件一覧更新保存 Then
				If MsgBox("条件一覧が更新されたままの可能性があります。何もせず終了しますか？", MsgBoxStyle.YesNo, Me.Text) <> MsgBoxResult.Yes Then
					Cancel = True
					Exit Sub
				Else
					終了時チェック = False
				End If
			End If
			
			If 終了時チェック Then
				'検索・置換画面入力条件と入力条件bakがおなじかチェック
				条件取得(strDataLine)
				' The comparison runs only when a backup exists. Right after 初期化, g入力条件bak is "",
				' so the changed-conditions prompt is skipped even if the fields were edited.
				If g入力条件bak <> "" And g入力条件bak <> strDataLine Then
					If MsgBox("置換条件が変更されている可能性があります。何もせず終了しますか？", MsgBoxStyle.YesNo, Me.Text) <> MsgBoxResult.Yes Then
						Cancel = True
						Exit Sub
					End If
				End If
			End If
			
			'INI情報書き込み
			'別ファイルに検索・置換条件書き込み
			strINIファイル = My.Application.Info.DirectoryPath & "\" & G_終了時条件FILE
			' OpenMode.Output replaces the whole file with the current conditions. A write error
			' is shown, and the file number is still closed.
			If Ch_終了時条件保持.Checked = True Then
				str現在条件 = ""
				条件取得(str現在条件)
				' FreeFile supplies an unused file number, which the Finally below always closes,
				' even when FileOpen or PrintLine fails.
				_FreeFileNo = FreeFile()
				Try
					FileOpen(_FreeFileNo, strINIファイル, OpenMode.Output)
					PrintLine(_FreeFileNo, str現在条件)
				Catch excp1
					MsgBox("エラー情報：" & excp1.Message, MsgBoxStyle.OkOnly, Me.Text)
				Finally
					FileClose(_FreeFileNo)
				End Try
			Else
				' File.Delete raises no error when the file does not exist. Any other exception in
				' this Try is shown and skips the remaining steps, and the form still closes unless
				' Cancel was set.
				System.IO.File.Delete(strINIファイル)
			End If
			
			' The INI data is written whether or not the conditions file was kept.
			INIファイル書込(gIniFileName, gINI情報)
			objNonCode = Nothing
			
			' The shared form references are dropped before End, which terminates the whole
			' application rather than only closing this form.
			g置換一覧 = Nothing
			g置換設定 = Nothing
			
			'ファイルを閉じる
			End
		Catch excp As Exception
			' After this message, Cancel is still False unless a prompt set it, so an error during
			' saving does not stop the form from closing.
			MsgBox("エラー情報：" & excp.Message, MsgBoxStyle.OkOnly, Me.Text)
		Finally
			' eventArgs.Cancel is written back only here, so the Exit Sub paths above and an
			' exception all still pass the user's choice to the form.
			eventArgs.Cancel = Cancel
		End Try
	End Sub
	
	Private Sub FT_拡張子_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles FT_拡張子.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' KeyData divided by &H10000 shifts the modifier bits down, so Shift holds the
		' Shift/Ctrl/Alt flags as a small number.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		
		' Enter moves focus to the next control instead of being handled by the text box.
		If KeyCode = System.Windows.Forms.Keys.Return Then
			M_共通関数.XmNextFocus(Me)
		End If
	End Sub
	
	Private Sub FT_検出条件_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles FT_検出条件.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		
		' Any key makes the box editable. Enter then makes it read-only again and moves on, so the
		' field is locked only between an Enter and the next key press.
		FT_検出条件.ReadOnly = False
		
		If KeyCode = System.Windows.Forms.Keys.Return Then
			FT_検出条件.ReadOnly = True
			M_共通関数.XmNextFocus(Me)
		End If
	End Sub
	
	Private Sub FT_置換元_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles FT_置換元.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		
		' Enter first moves focus and then calls the file search click handler directly.
		If KeyCode = System.Windows.Forms.Keys.Return Then
			M_共通関数.XmNextFocus(Me)
			'検索ボタンへ遷移したことにする
			'検索ボタンはEnabled=falseだけど
			CB_ファイル検索_Click(CB_ファイル検索, New System.EventArgs())
		End If
	End Sub
	
	Private Sub FT_表示_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles FT_表示.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		
		' Ctrl+A is detected by the A key code together with the Control modifier, and selects the
		' whole display text.
		If KeyCode = System.Windows.Forms.Keys.A And eventArgs.Control Then
			FT_表示.SelectAll()
		End If
	End Sub
	
	''' <summary>
	''' One handler serves all 35 detection text boxes; Enter only advances focus.
	''' </summary>
	Private Sub TXT_検出文字_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles TXT_検出文字I.KeyDown, TXT_検出文字H.KeyDown, TXT_検出文字G.KeyDown, TXT_検出文字F.KeyDown, TXT_検出文字E.KeyDown, TXT_検出文字D.KeyDown, TXT_検出文字C.KeyDown, TXT_検出文字B.KeyDown, TXT_検出文字A.KeyDown, TXT_検出文字9.KeyDown, TXT_検出文字8.KeyDown, TXT_検出文字7.KeyDown, TXT_検出文字6.KeyDown, TXT_検出文字5.KeyDown, TXT_検出文字4.KeyDown, TXT_検出文字3.KeyDown, TXT_検出文字2.KeyDown, TXT_検出文字1.KeyDown, TXT_検出文字L.KeyDown, TXT_検出文字K.KeyDown, TXT_検出文字J.KeyDown, TXT_検出文字Z.KeyDown, TXT_検出文字Y.KeyDown, TXT_検出文字X.KeyDown, TXT_検出文字W.KeyDown, TXT_検出文字V.KeyDown, TXT_検出文字U.KeyDown, TXT_検出文字T.KeyDown, TXT_検出文字S.KeyDown, TXT_検出文字R.KeyDown, TXT_検出文字Q.KeyDown, TXT_検出文字P.KeyDown, TXT_検出文字O.KeyDown, TXT_検出文字N.KeyDown, TXT_検出文字M.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		
		If KeyCode = System.Windows.Forms.Keys.Return Then
			M_共通関数.XmNextFocus(Me)
		End If
	End Sub
	
	Private Sub TXT_検出文字_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles TXT_検出文字I.Leave, TXT_検出文字H.Leave, TXT_検出文字G.Leave, TXT_検出文字F.Leave, TXT_検出文字E.Leave, TXT_検出文字D.Leave, TXT_検出文字C.Leave, TXT_検出文字B.Leave, TXT_検出文字A.Leave, TXT_検出文字9.Leave, TXT_検出文字8.Leave, TXT_検出文字7.Leave, TXT_検出文字6.Leave, TXT_検出文字5.Leave, TXT_検出文字4.Leave, TXT_検出文字3.Leave, TXT_検出文字2.Leave, TXT_検出文字1.Leave, TXT_検出文字L.Leave, TXT_検出文字K.Leave, TXT_検出文字J.Leave, TXT_検出文字Z.Leave, TXT_検出文字Y.Leave, TXT_検出文字X.Leave, TXT_検出文字W.Leave, TXT_検出文字V.Leave, TXT_検出文字U.Leave, TXT_検出文字T.Leave, TXT_検出文字S.Leave, TXT_検出文字R.Leave, TXT_検出文字Q.Leave, TXT_検出文字P.Leave, TXT_検出文字O.Leave, TXT_検出文字N.Leave, TXT_検出文字M.Leave
		' The cast holds because this handler is attached only to the TextBox controls listed in
		' Handles.
		Dim TextBox As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)
		' Invalid text sends focus back to the same box so the user must correct it. The condition
		' label is refreshed only for text that passes the check.
		If 検出文字入力精査(TextBox.Text) = False Then
			M_共通関数.XmSetFocus(TextBox)
		Else
			共通_検出条件ラベル表示()
		End If
		
	End Sub
	
	
	'=======================================================================
	'関数名     ：検出文字入力精査
	'機能       ：
	'引数       ：str検出文字(I/O):検出条件文字
	'戻り値     ：True:精査ｏｋ　　False:精査ｎｇ
	'=======================================================================
	Private Function 検出文字入力精査(ByRef str検出文字 As String) As Boolean
		
		検出文字入力精査 = False
		
		' The binary compare is case-sensitive, so only the exact upper-case token is rejected;
		' "<<#tab>>" passes. InStr returns a 1-based position, or 0 when the token is absent. The
		' ByRef argument is read but never changed.
		If InStr(1, str検出文字, "<<#TAB>>", CompareMethod.Binary) > 0 Then
			MsgBox("検出文字として<<#TAB>>は使用できません。", , Me.Text)
		Else
			検出文字入力精査 = True
		End If
		
	End Function
	
	'== 2015-03-07 更新 ==
	'[ コンボ生成_検出 ] --------------------------------------------------
	'機能 : 検出条件コンボボックスの初期化及び表示データの生成
	'書式 : コンボ生成_検出(ctl, strInit検出,  置換方法)
	'戻り : ０（正常終了）、２（異常終了）
	'     : ctl（  O）  コンボボックスコントロール
	'     : strInit検出（I)コンボボックスの初期値
	'     : 置換方法（I)  変数
	'-----------------------------------------------------------------------
	Private Function コンボ生成_検出(ByRef ctl As System.Windows.Forms.ComboBox, ByRef strInitCd As String, ByRef 置換方法 As Integer) As Integer
		
		' Any runtime error below jumps to ERR_Renamed, which shows the message and returns 2. The
		' combo may then be left partly filled.
		On Error GoTo ERR_Renamed
		
		'リストをクリアする
		ctl.Items.Clear()
		
		'コンボへの表示データ(item値）の生成
		If 置換方法 <> 3 Then
			' Any method other than 3 gets the single item "0：置換". Method 3 gets eight items whose
			' indexes 0 to 7 carry the codes 1 to 8 shown in their text.
			ctl.Items.Add("0：置換")
		Else
			ctl.Items.Add("1：対象")
			ctl.Items.Add("2：任意")
			ctl.Items.Add("3：行末")
			ctl.Items.Add("4：任意|単")
			ctl.Items.Add("5：任意|単2")
			ctl.Items.Add("6：ｽﾍﾟｰｽ")
			ctl.Items.Add("7：ｶﾝﾏ以外")
			ctl.Items.Add("8：ｽﾍﾟｰｽ以外")
		End If
		
		'初期値の設定
		ctl.SelectedIndex = -1
		' Outside method 3, only code "0" selects the item; any other code leaves SelectedIndex at
		' -1. With method 3, a code that Xm検出_任意 accepts selects index 1 ("2：任意"), and every other
		' code selects index 0 ("1：対象").
		If 置換方法 <> 3 Then
			Select Case strInitCd
				Case "0"
					ctl.SelectedIndex = 0
			End Select
		Else
			'任意でない場合は1番目を選択にする。
			If M_共通関数.Xm検出_任意(strInitCd) = True Then
				ctl.SelectedIndex = 1
			Else
				ctl.SelectedIndex = 0
			End If
		End If
		
		'正常終了：その他
		コンボ生成_検出 = 0
		' Exit Function keeps the success path from falling into the error handler and overwriting
		' the 0 result with 2.
		Exit Function
		
ERR_Renamed: 
		'異常終了：その他
		MsgBox("エラー情報：" & Err.Description, , Me.Text)
		コンボ生成_検出 = 2
	End Function
End Class
