' Saves the form's current replace conditions to a text file the user picks. 条件取得 turns the
' detection combos, detection texts, replacement combos, the shared g置換設定.設定 options and one
' checkbox into a single tab-separated line. CB_保存_Click checks the input, asks for a path, writes
' that line and then clears the shared change-tracking globals. 条件文字変換 and 条件文字復元 escape and
' restore tabs inside detection text, so that text cannot split a field. A key handler on the
' subfolder checkbox moves focus when Enter is pressed.
Option Strict Off
Option Explicit On

Imports PtnReplace

Partial Friend Class A_メイン
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	''' <summary>
	''' Its Checked state is written as the last field of the saved record.
	''' </summary>
	Public WithEvents Ch_終了時条件保持 As System.Windows.Forms.CheckBox
#End Region

#Region "システム領域"
#End Region

#Region "ファイル出力（条件保存）"
	''' <summary>
	''' Field order is fixed: summary, replace-method code, FT_検出条件, the comma list, 26 escaped
	''' detection texts, 26 replacement texts, FT_検出条件 again, then the option values and this form's
	''' checkbox. Every field, the last one included, ends with a tab, so a reader of the file must
	''' go by position.
	''' </summary>
	Private Sub 条件取得(ByRef 出力内容 As String)

		
		出力内容 = FT_置換概要.Text & vbTab
		
		' Joins the 26 codes from Xmコンボコード取得 with 25 commas and no trailing comma, so all of them
		' fit in one tab field. A comma inside any code would shift the entries after it.
		Dim ストレージ As String
		ストレージ = Xmコンボコード取得(CMB_検出1.Text) & "," & Xmコンボコード取得(CMB_検出2.Text) & "," & Xmコンボコード取得(CMB_検出3.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出4.Text) & "," & Xmコンボコード取得(CMB_検出5.Text) & "," & Xmコンボコード取得(CMB_検出6.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出7.Text) & "," & Xmコンボコード取得(CMB_検出8.Text) & "," & Xmコンボコード取得(CMB_検出9.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出A.Text) & "," & Xmコンボコード取得(CMB_検出B.Text) & "," & Xmコンボコード取得(CMB_検出C.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出D.Text) & "," & Xmコンボコード取得(CMB_検出E.Text) & "," & Xmコンボコード取得(CMB_検出F.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出G.Text) & "," & Xmコンボコード取得(CMB_検出H.Text) & "," & Xmコンボコード取得(CMB_検出I.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出J.Text) & "," & Xmコンボコード取得(CMB_検出K.Text) & "," & Xmコンボコード取得(CMB_検出L.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出M.Text) & "," & Xmコンボコード取得(CMB_検出N.Text) & "," & Xmコンボコード取得(CMB_検出O.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出P.Text) & "," & Xmコンボコード取得(CMB_検出Q.Text) & "," & Xmコンボコード取得(CMB_検出R.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出S.Text) & "," & Xmコンボコード取得(CMB_検出T.Text) & "," & Xmコンボコード取得(CMB_検出U.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出V.Text) & "," & Xmコンボコード取得(CMB_検出W.Text) & "," & Xmコンボコード取得(CMB_検出X.Text) & ","
		ストレージ = ストレージ & Xmコンボコード取得(CMB_検出Y.Text) & "," & Xmコンボコード取得(CMB_検出Z.Text)
		
		出力内容 = 出力内容 & Xmコンボコード取得(CMB_置換方法.Text) & vbTab
		出力内容 = 出力内容 & FT_検出条件.Text & vbTab
		出力内容 = 出力内容 & ストレージ & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字1.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字2.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字3.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字4.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字5.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字6.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字7.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字8.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字9.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字A.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字B.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字C.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字D.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字E.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字F.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字G.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字H.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字I.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字J.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字K.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字L.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字M.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字N.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字O.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字P.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字Q.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字R.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字S.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字T.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字U.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字V.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字W.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字X.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字Y.Text) & vbTab
		出力内容 = 出力内容 & 条件文字変換(TXT_検出文字Z.Text) & vbTab
		
		出力内容 = 出力内容 & CMB_置換1.Text & vbTab
		出力内容 = 出力内容 & CMB_置換2.Text & vbTab
		出力内容 = 出力内容 & CMB_置換3.Text & vbTab
		出力内容 = 出力内容 & CMB_置換4.Text & vbTab
		出力内容 = 出力内容 & CMB_置換5.Text & vbTab
		出力内容 = 出力内容 & CMB_置換6.Text & vbTab
		出力内容 = 出力内容 & CMB_置換7.Text & vbTab
		出力内容 = 出力内容 & CMB_置換8.Text & vbTab
		出力内容 = 出力内容 & CMB_置換9.Text & vbTab
		出力内容 = 出力内容 & CMB_置換A.Text & vbTab
		出力内容 = 出力内容 & CMB_置換B.Text & vbTab
		出力内容 = 出力内容 & CMB_置換C.Text & vbTab
		出力内容 = 出力内容 & CMB_置換D.Text & vbTab
		出力内容 = 出力内容 & CMB_置換E.Text & vbTab
		出力内容 = 出力内容 & CMB_置換F.Text & vbTab
		出力内容 = 出力内容 & CMB_置換G.Text & vbTab
		出力内容 = 出力内容 & CMB_置換H.Text & vbTab
		出力内容 = 出力内容 & CMB_置換I.Text & vbTab
		出力内容 = 出力内容 & CMB_置換J.Text & vbTab
		出力内容 = 出力内容 & CMB_置換K.Text & vbTab
		出力内容 = 出力内容 & CMB_置換L.Text & vbTab
		出力内容 = 出力内容 & CMB_置換M.Text & vbTab
		出力内容 = 出力内容 & CMB_置換N.Text & vbTab
		出力内容 = 出力内容 & CMB_置換O.Text & vbTab
		出力内容 = 出力内容 & CMB_置換P.Text & vbTab
		出力内容 = 出力内容 & CMB_置換Q.Text & vbTab
		出力内容 = 出力内容 & CMB_置換R.Text & vbTab
		出力内容 = 出力内容 & CMB_置換S.Text & vbTab
		出力内容 = 出力内容 & CMB_置換T.Text & vbTab
		出力内容 = 出力内容 & CMB_置換U.Text & vbTab
		出力内容 = 出力内容 & CMB_置換V.Text & vbTab
		出力内容 = 出力内容 & CMB_置換W.Text & vbTab
		出力内容 = 出力内容 & CMB_置換X.Text & vbTab
		出力内容 = 出力内容 & CMB_置換Y.Text & vbTab
		出力内容 = 出力内容 & CMB_置換Z.Text & vbTab
		
		出力内容 = 出力内容 & FT_検出条件.Text & vbTab
		
		出力内容 = 出力内容 & g置換設定.設定.説明文 & vbTab
		
		出力内容 = 出力内容 & g置換設定.設定.先頭 & vbTab
		出力内容 = 出力内容 & g置換設定.設定.先頭TAB & vbTab

		出力内容 = 出力内容 & g置換設定.設定.空行削除 & vbTab
		出力内容 = 出力内容 & g置換設定.設定.ダブルクォーテーション考慮 & vbTab
		
		
		出力内容 = 出力内容 & g置換設定.設定.文字コード考慮 & vbTab

		
		出力内容 = 出力内容 & g置換設定.設定.カッコ考慮 & vbTab

		
		出力内容 = 出力内容 & g置換設定.設定.コメント追加文章先頭 & vbTab
		出力内容 = 出力内容 & g置換設定.設定.コメント追加前行 & vbTab
		出力内容 = 出力内容 & g置換設定.設定.コメントキー文字 & vbTab

		
		出力内容 = 出力内容 & g置換設定.設定.コメントキー以降処理無 & vbTab
		出力内容 = 出力内容 & g置換設定.設定.置換繰返し & vbTab
		出力内容 = 出力内容 & g置換設定.設定.コメント追加後ろ & vbTab
		出力内容 = 出力内容 & Ch_終了時条件保持.Checked & vbTab
		
		
	End Sub
#End Region

#Region "変換"
	
	''' <summary>
	''' For example, "a&lt;TAB&gt;b" becomes "a&lt;&lt;#TAB&gt;&gt;b", so the record's tab split
	''' stays intact.
	''' </summary>
	Private Function 条件文字変換(ByRef str置換文字 As String) As String
		条件文字変換 = Replace(str置換文字, vbTab, "<<#TAB>>")
		
	End Function
	
	''' <summary>
	''' Reverses 条件文字変換. Text that already held "&lt;&lt;#TAB&gt;&gt;" literally also comes back as
	''' a tab.
	''' </summary>
	Private Function 条件文字復元(ByRef str置換文字 As String) As String
		条件文字復元 = Replace(str置換文字, "<<#TAB>>", vbTab)
	End Function
#End Region
	
	Private Sub CB_保存_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_保存.Click
		Dim IntBuffer As Short
		Dim HozonPass As String
		Dim OutStr As String

		HozonPass = ""
		OutStr = ""
		' The handler is armed before validation, so a failure in 入力精査 or the dialog also reaches
		' err_Renamed.
		On Error GoTo err_Renamed
		
		' When validation fails, nothing is shown or written.
		If 入力精査() = False Then
			Exit Sub
		End If
		
		' The dialog opens in the process's current directory.
		FCGX_OUTSave.InitialDirectory = CurDir()
		FCGX_OUTSave.DefaultExt = ".txt"
		FCGX_OUTSave.Title = "ＴＥＸＴファイル"
		FCGX_OUTSave.Filter = "textﾌｧｲﾙ (*.txt)|*.txt|全てのﾌｧｲﾙ (*.*)|*.*"
		FCGX_OUTSave.CheckPathExists = True
		FCGX_OUTSave.FilterIndex = 1
		If FCGX_OUTSave.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			If Err.Number = 0 Then
				HozonPass = Trim(FCGX_OUTSave.FileName)
			ElseIf Err.Number = 32755 Then 
				' When error 32755 is set, the handler is switched off and nothing is written.
				On Error GoTo 0
				Exit Sub
			End If
			On Error GoTo err_Renamed
			' A blank or spaces-only file name skips the write completely.
			If HozonPass <> "" Then
				
				条件取得(OutStr)
				
				IntBuffer = FreeFile
				' Output mode creates or overwrites the file, and PrintLine adds a line break
				' after the one record.
				FileOpen(IntBuffer, HozonPass, OpenMode.Output)
				PrintLine(IntBuffer, OutStr)
				FileClose(IntBuffer)
				
				
				MsgBox("保存しました。" & vbNewLine & HozonPass, MsgBoxStyle.OkOnly, Me.Text)
				
				' These globals are reset only after the write and the message. Any error jumps to
				' err_Renamed and leaves both unchanged.
				g入力条件bak = ""
				g条件更新flg = False
				
			End If
		End If
		
		Exit Sub
		
err_Renamed: 
		' Error 32755 is suppressed. Every other error shows its description with the form title.
		' A file left open by a failed write is then closed.
		If Err.Number <> 32755 Then
			MsgBox("エラー情報：" & Err.Description, MsgBoxStyle.OkOnly, Me.Text)
		End If
		' IntBuffer stays 0 until FreeFile assigns it, so the close runs only once a file number
		' was taken.
		If IntBuffer > 0 Then FileClose(IntBuffer)
	End Sub
	
	
	Private Sub Ch_サブフォルダ_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Ch_サブフォルダ.KeyDown
		' KeyCode excludes modifier bits, so Shift+Enter also matches Return.
		Dim KeyCode As Short = eventArgs.KeyCode
		Select Case KeyCode
			Case System.Windows.Forms.Keys.Return
				' Passes the form to XmNextFocus. Other keys are ignored.
				XmNextFocus(Me)
		End Select
	End Sub
End Class
