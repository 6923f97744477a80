' Handles the main form's buttons for the replacement conditions held in combo boxes 1 to 9 and A
' to Z, 35 slots treated as one ordered list. The two move handlers shift every slot's text one
' position down or up and clear the slot left empty at the end. The other handlers open the result
' list and settings forms, raise the shared stop flag, and load a saved condition line from a text
' file. Loading compares the on-screen conditions, as gathered by 条件取得, with the snapshot in
' g入力条件bak before replacing them, and refreshes that snapshot after a successful load.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports PtnReplace.M_共通関数
Partial Friend Class A_メイン
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 

	''' <summary>
	''' Shifts every condition down one slot: Z takes Y, Y takes X, and so on until 2 takes 1, then
	''' 1 is cleared. Working backward from Z copies each source before it is overwritten; running
	''' in the other order would copy slot 1's text into every slot. Whatever was in Z is dropped.
	''' </summary>
	Private Sub CB_置換条件下_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_置換条件下.Click
		
		' Each pair of lines first asks XmSelCmbEx to select the matching list item. When no item
		' ends up selected, the text is written directly, so values not in the list still move.
		XmSelCmbEx(CMB_置換Z, CMB_置換Y.Text)
		If CMB_置換Z.SelectedIndex = -1 Then
			CMB_置換Z.Text = CMB_置換Y.Text
		End If
		XmSelCmbEx(CMB_置換Y, CMB_置換X.Text)
		If CMB_置換Y.SelectedIndex = -1 Then
			CMB_置換Y.Text = CMB_置換X.Text
		End If
		XmSelCmbEx(CMB_置換X, CMB_置換W.Text)
		If CMB_置換X.SelectedIndex = -1 Then
			CMB_置換X.Text = CMB_置換W.Text
		End If
		XmSelCmbEx(CMB_置換W, CMB_置換V.Text)
		If CMB_置換W.SelectedIndex = -1 Then
			CMB_置換W.Text = CMB_置換V.Text
		End If
		XmSelCmbEx(CMB_置換V, CMB_置換U.Text)
		If CMB_置換V.SelectedIndex = -1 Then
			CMB_置換V.Text = CMB_置換U.Text
		End If
		XmSelCmbEx(CMB_置換U, CMB_置換T.Text)
		If CMB_置換U.SelectedIndex = -1 Then
			CMB_置換U.Text = CMB_置換T.Text
		End If
		XmSelCmbEx(CMB_置換T, CMB_置換S.Text)
		If CMB_置換T.SelectedIndex = -1 Then
			CMB_置換T.Text = CMB_置換S.Text
		End If
		XmSelCmbEx(CMB_置換S, CMB_置換R.Text)
		If CMB_置換S.SelectedIndex = -1 Then
			CMB_置換S.Text = CMB_置換R.Text
		End If
		XmSelCmbEx(CMB_置換R, CMB_置換Q.Text)
		If CMB_置換R.SelectedIndex = -1 Then
			CMB_置換R.Text = CMB_置換Q.Text
		End If
		XmSelCmbEx(CMB_置換Q, CMB_置換P.Text)
		If CMB_置換Q.SelectedIndex = -1 Then
			CMB_置換Q.Text = CMB_置換P.Text
		End If
		XmSelCmbEx(CMB_置換P, CMB_置換O.Text)
		If CMB_置換P.SelectedIndex = -1 Then
			CMB_置換P.Text = CMB_置換O.Text
		End If
		XmSelCmbEx(CMB_置換O, CMB_置換N.Text)
		If CMB_置換O.SelectedIndex = -1 Then
			CMB_置換O.Text = CMB_置換N.Text
		End If
		XmSelCmbEx(CMB_置換N, CMB_置換M.Text)
		If CMB_置換N.SelectedIndex = -1 Then
			CMB_置換N.Text = CMB_置換M.Text
		End If
		XmSelCmbEx(CMB_置換M, CMB_置換L.Text)
		If CMB_置換M.SelectedIndex = -1 Then
			CMB_置換M.Text = CMB_置換L.Text
		End If
		XmSelCmbEx(CMB_置換L, CMB_置換K.Text)
		If CMB_置換L.SelectedIndex = -1 Then
			CMB_置換L.Text = CMB_置換K.Text
		End If
		XmSelCmbEx(CMB_置換K, CMB_置換J.Text)
		If CMB_置換K.SelectedIndex = -1 Then
			CMB_置換K.Text = CMB_置換J.Text
		End If
		XmSelCmbEx(CMB_置換J, CMB_置換I.Text)
		If CMB_置換J.SelectedIndex = -1 Then
			CMB_置換J.Text = CMB_置換I.Text
		End If
		XmSelCmbEx(CMB_置換I, CMB_置換H.Text)
		If CMB_置換I.SelectedIndex = -1 Then
			CMB_置換I.Text = CMB_置換H.Text
		End If
		XmSelCmbEx(CMB_置換H, CMB_置換G.Text)
		If CMB_置換H.SelectedIndex = -1 Then
			CMB_置換H.Text = CMB_置換G.Text
		End If
		XmSelCmbEx(CMB_置換G, CMB_置換F.Text)
		If CMB_置換G.SelectedIndex = -1 Then
			CMB_置換G.Text = CMB_置換F.Text
		End If
		XmSelCmbEx(CMB_置換F, CMB_置換E.Text)
		If CMB_置換F.SelectedIndex = -1 Then
			CMB_置換F.Text = CMB_置換E.Text
		End If
		XmSelCmbEx(CMB_置換E, CMB_置換D.Text)
		If CMB_置換E.SelectedIndex = -1 Then
			CMB_置換E.Text = CMB_置換D.Text
		End If
		XmSelCmbEx(CMB_置換D, CMB_置換C.Text)
		If CMB_置換D.SelectedIndex = -1 Then
			CMB_置換D.Text = CMB_置換C.Text
		End If
		XmSelCmbEx(CMB_置換C, CMB_置換B.Text)
		If CMB_置換C.SelectedIndex = -1 Then
			CMB_置換C.Text = CMB_置換B.Text
		End If
		XmSelCmbEx(CMB_置換B, CMB_置換A.Text)
		If CMB_置換B.SelectedIndex = -1 Then
			CMB_置換B.Text = CMB_置換A.Text
		End If
		XmSelCmbEx(CMB_置換A, CMB_置換9.Text)
		If CMB_置換A.SelectedIndex = -1 Then
			CMB_置換A.Text = CMB_置換9.Text
		End If
		XmSelCmbEx(CMB_置換9, CMB_置換8.Text)
		If CMB_置換9.SelectedIndex = -1 Then
			CMB_置換9.Text = CMB_置換8.Text
		End If
		XmSelCmbEx(CMB_置換8, CMB_置換7.Text)
		If CMB_置換8.SelectedIndex = -1 Then
			CMB_置換8.Text = CMB_置換7.Text
		End If
		XmSelCmbEx(CMB_置換7, CMB_置換6.Text)
		If CMB_置換7.SelectedIndex = -1 Then
			CMB_置換7.Text = CMB_置換6.Text
		End If
		XmSelCmbEx(CMB_置換6, CMB_置換5.Text)
		If CMB_置換6.SelectedIndex = -1 Then
			CMB_置換6.Text = CMB_置換5.Text
		End If
		XmSelCmbEx(CMB_置換5, CMB_置換4.Text)
		If CMB_置換5.SelectedIndex = -1 Then
			CMB_置換5.Text = CMB_置換4.Text
		End If
		XmSelCmbEx(CMB_置換4, CMB_置換3.Text)
		If CMB_置換4.SelectedIndex = -1 Then
			CMB_置換4.Text = CMB_置換3.Text
		End If
		XmSelCmbEx(CMB_置換3, CMB_置換2.Text)
		If CMB_置換3.SelectedIndex = -1 Then
			CMB_置換3.Text = CMB_置換2.Text
		End If
		XmSelCmbEx(CMB_置換2, CMB_置換1.Text)
		If CMB_置換2.SelectedIndex = -1 Then
			CMB_置換2.Text = CMB_置換1.Text
		End If
		' Passing an empty string clears slot 1, leaving a blank row at the top of the list.
		XmSelCmbEx(CMB_置換1, "")
		If CMB_置換1.SelectedIndex = -1 Then
			CMB_置換1.Text = ""
		End If
	End Sub
	
	''' <summary>
	''' Mirror of the down move: 1 takes 2, and so on until Y takes Z, then Z is cleared and the old
	''' contents of 1 are lost. Ascending order is needed for the same reason as in the down move.
	''' </summary>
	Private Sub CB_置換条件上_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_置換条件上.Click
		
		XmSelCmbEx(CMB_置換1, CMB_置換2.Text)
		If CMB_置換1.SelectedIndex = -1 Then
			CMB_置換1.Text = CMB_置換2.Text
		End If
		XmSelCmbEx(CMB_置換2, CMB_置換3.Text)
		If CMB_置換2.SelectedIndex = -1 Then
			CMB_置換2.Text = CMB_置換3.Text
		End If
		XmSelCmbEx(CMB_置換3, CMB_置換4.Text)
		If CMB_置換3.SelectedIndex = -1 Then
			CMB_置換3.Text = CMB_置換4.Text
		End If
		XmSelCmbEx(CMB_置換4, CMB_置換5.Text)
		If CMB_置換4.SelectedIndex = -1 Then
			CMB_置換4.Text = CMB_置換5.Text
		End If
		XmSelCmbEx(CMB_置換5, CMB_置換6.Text)
		If CMB_置換5.SelectedIndex = -1 Then
			CMB_置換5.Text = CMB_置換6.Text
		End If
		XmSelCmbEx(CMB_置換6, CMB_置換7.Text)
		If CMB_置換6.SelectedIndex = -1 Then
			CMB_置換6.Text = CMB_置換7.Text
		End If
		XmSelCmbEx(CMB_置換7, CMB_置換8.Text)
		If CMB_置換7.SelectedIndex = -1 Then
			CMB_置換7.Text = CMB_置換8.Text
		End If
		XmSelCmbEx(CMB_置換8, CMB_置換9.Text)
		If CMB_置換8.SelectedIndex = -1 Then
			CMB_置換8.Text = CMB_置換9.Text
		End If
		XmSelCmbEx(CMB_置換9, CMB_置換A.Text)
		If CMB_置換9.SelectedIndex = -1 Then
			CMB_置換9.Text = CMB_置換A.Text
		End If
		XmSelCmbEx(CMB_置換A, CMB_置換B.Text)
		If CMB_置換A.SelectedIndex = -1 Then
			CMB_置換A.Text = CMB_置換B.Text
		End If
		XmSelCmbEx(CMB_置換B, CMB_置換C.Text)
		If CMB_置換B.SelectedIndex = -1 Then
			CMB_置換B.Text = CMB_置換C.Text
		End If
		XmSelCmbEx(CMB_置換C, CMB_置換D.Text)
		If CMB_置換C.SelectedIndex = -1 Then
			CMB_置換C.Text = CMB_置換D.Text
		End If
		XmSelCmbEx(CMB_置換D, CMB_置換E.Text)
		If CMB_置換D.SelectedIndex = -1 Then
			CMB_置換D.Text = CMB_置換E.Text
		End If
		XmSelCmbEx(CMB_置換E, CMB_置換F.Text)
		If CMB_置換E.SelectedIndex = -1 Then
			CMB_置換E.Text = CMB_置換F.Text
		End If
		XmSelCmbEx(CMB_置換F, CMB_置換G.Text)
		If CMB_置換F.SelectedIndex = -1 Then
			CMB_置換F.Text = CMB_置換G.Text
		End If
		XmSelCmbEx(CMB_置換G, CMB_置換H.Text)
		If CMB_置換G.SelectedIndex = -1 Then
			CMB_置換G.Text = CMB_置換H.Text
		End If
		XmSelCmbEx(CMB_置換H, CMB_置換I.Text)
		If CMB_置換H.SelectedIndex = -1 Then
			CMB_置換H.Text = CMB_置換I.Text
		End If
		XmSelCmbEx(CMB_置換I, CMB_置換J.Text)
		If CMB_置換I.SelectedIndex = -1 Then
			CMB_置換I.Text = CMB_置換J.Text
		End If
		XmSelCmbEx(CMB_置換J, CMB_置換K.Text)
		If CMB_置換J.SelectedIndex = -1 Then
			CMB_置換J.Text = CMB_置換K.Text
		End If
		XmSelCmbEx(CMB_置換K, CMB_置換L.Text)
		If CMB_置換K.SelectedIndex = -1 Then
			CMB_置換K.Text = CMB_置換L.Text
		End If
		XmSelCmbEx(CMB_置換L, CMB_置換M.Text)
		If CMB_置換L.SelectedIndex = -1 Then
			CMB_置換L.Text = CMB_置換M.Text
		End If
		XmSelCmbEx(CMB_置換M, CMB_置換N.Text)
		If CMB_置換M.SelectedIndex = -1 Then
			CMB_置換M.Text = CMB_置換N.Text
		End If
		XmSelCmbEx(CMB_置換N, CMB_置換O.Text)
		If CMB_置換N.SelectedIndex = -1 Then
			CMB_置換N.Text = CMB_置換O.Text
		End If
		XmSelCmbEx(CMB_置換O, CMB_置換P.Text)
		If CMB_置換O.SelectedIndex = -1 Then
			CMB_置換O.Text = CMB_置換P.Text
		End If
		XmSelCmbEx(CMB_置換P, CMB_置換Q.Text)
		If CMB_置換P.SelectedIndex = -1 Then
			CMB_置換P.Text = CMB_置換Q.Text
		End If
		XmSelCmbEx(CMB_置換Q, CMB_置換R.Text)
		If CMB_置換Q.SelectedIndex = -1 Then
			CMB_置換Q.Text = CMB_置換R.Text
		End If
		XmSelCmbEx(CMB_置換R, CMB_置換S.Text)
		If CMB_置換R.SelectedIndex = -1 Then
			CMB_置換R.Text = CMB_置換S.Text
		End If
		XmSelCmbEx(CMB_置換S, CMB_置換T.Text)
		If CMB_置換S.SelectedIndex = -1 Then
			CMB_置換S.Text = CMB_置換T.Text
		End If
		XmSelCmbEx(CMB_置換T, CMB_置換U.Text)
		If CMB_置換T.SelectedIndex = -1 Then
			CMB_置換T.Text = CMB_置換U.Text
		End If
		XmSelCmbEx(CMB_置換U, CMB_置換V.Text)
		If CMB_置換U.SelectedIndex = -1 Then
			CMB_置換U.Text = CMB_置換V.Text
		End If
		XmSelCmbEx(CMB_置換V, CMB_置換W.Text)
		If CMB_置換V.SelectedIndex = -1 Then
			CMB_置換V.Text = CMB_置換W.Text
		End If
		XmSelCmbEx(CMB_置換W, CMB_置換X.Text)
		If CMB_置換W.SelectedIndex = -1 Then
			CMB_置換W.Text = CMB_置換X.Text
		End If
		XmSelCmbEx(CMB_置換X, CMB_置換Y.Text)
		If CMB_置換X.SelectedIndex = -1 Then
			CMB_置換X.Text = CMB_置換Y.Text
		End If
		XmSelCmbEx(CMB_置換Y, CMB_置換Z.Text)
		If CMB_置換Y.SelectedIndex = -1 Then
			CMB_置換Y.Text = CMB_置換Z.Text
		End If
		' Z has no slot after it, so it is emptied.
		XmSelCmbEx(CMB_置換Z, "")
		If CMB_置換Z.SelectedIndex = -1 Then
			CMB_置換Z.Text = ""
		End If
	End Sub
	
	Private Sub CB_置換結果一覧_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_置換結果一覧.Click
		' Show rather than ShowDialog, so the list window stays open while the main form remains
		' usable.
		g置換一覧.Show()
	End Sub
	
	Private Sub CB_置換設定_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_置換設定.Click
		' ShowDialog blocks, so the label refresh and the copy of the initial condition-list file
		' into gINI情報 happen only after the settings form closes, whether or not anything was
		' changed.
		g置換設定.ShowDialog()
		Call 共通_検出条件ラベル表示()
		gINI情報.ConListDefFile = g置換設定.設定.条件一覧初期表示ファイル
	End Sub
	
	Private Sub CB_中断_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_中断.Click
		' Only sets the shared gblStop flag; nothing is halted here, so the effect depends on code
		' that checks that flag.
		gblStop = True
	End Sub
	
	Private Sub CB_読込_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_読込.Click
		Dim result As VB.MsgBoxResult
		Dim FileName As String
		Dim s条件 As String
		Dim sp() As String
		Dim Wk_Line As String = ""
		Dim SW As IO.StreamReader
		Dim iRcd As Integer
		
		On Error GoTo ERR_Renamed
		
		s条件 = ""
		
		FileName = ""
		
		'パラメータチェック
		Call 条件取得(s条件)
		' The prompt appears only when a snapshot exists and the current conditions differ from
		' it; with an empty snapshot the check is skipped.
		If (g入力条件bak <> "") And (g入力条件bak <> s条件) Then
			result = MsgBox("置換条件が変更されている可能性があります。保存せずに処理を続行しますか？", MsgBoxStyle.YesNo, Me.Text)
			If result <> VB.MsgBoxResult.Yes Then
				Exit Sub
			End If
		End If
		' Cleared so the same variable can receive the file contents.
		s条件 = ""
		
		' The dialog opens in the process's current directory and lists .txt files first.
		FCGX_OUTOpen.InitialDirectory = CurDir()
		FCGX_OUTOpen.DefaultExt = ".txt"
		FCGX_OUTOpen.Title = "ＴＥＸＴファイル"
		FCGX_OUTOpen.Filter = "textﾌｧｲﾙ (*.txt)|*.txt|全てのﾌｧｲﾙ (*.*)|*.*"
		FCGX_OUTOpen.ShowReadOnly = False
		FCGX_OUTOpen.CheckPathExists = True
		FCGX_OUTOpen.FilterIndex = 1
		FCGX_OUTOpen.ReadOnlyChecked = True
		FCGX_OUTOpen.FileName = ""
		
		If FCGX_OUTOpen.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
			Exit Sub
		End If
		If Err.Number = 0 Then
			FileName = Trim(FCGX_OUTOpen.FileName)
		ElseIf Err.Number = 32755 Then 
			On Error GoTo 0
			Exit Sub
		End If
		
		' A blank path after Trim ends the load without reading anything.
		If FileName = "" Then
			Exit Sub
		End If
		
		On Error GoTo ERR_Renamed
		' Encoding.Default decides how the file's bytes become text, so files written in another
		' encoding may load garbled.
		SW = New IO.StreamReader(FileName, System.Text.Encoding.Default)
		s条件 = SW.ReadToEnd()
		sp = Split(s条件, vbCr & vbLf)
		' iRcd is the highest index after splitting on CRLF. A single line ending in CRLF gives
		' two elements, so iRcd = 1 and no prompt appears. Two lines with a trailing CRLF give
		' iRcd = 2, which triggers the multiple-record prompt below.
		iRcd = UBound(sp)
		'UPGRADE_NOTE: オブジェクト SW をガベージ コレクションが回収するときに Close が呼び出される保証はありません。 詳細についてはこちらをクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
		SW.Close()
		
		SW.Dispose()
		SW = Nothing
		
		' Only the first line is used, however the user answers.
		If iRcd > 1 Then
			result = MsgBox("複数件データがあります。処理を続行しますか？" & vbCrLf & "（先頭データのみ表示します。）", MsgBoxStyle.YesNo, Me.Text)
			If result <> VB.MsgBoxResult.Yes Then
				Exit Sub
			End If
		End If
		Wk_Line = sp(0)
		sp = Split(Wk_Line, vbTab)
		' A full condition line has 90 tab-separated fields (indexes 0 to 89), and the prompt
		' appears when UBound is below 87. For example, 80 fields give UBound 79 and 89 - 79 = 10,
		' which warns. 88 fields give UBound 87 and a difference of 2, which does not.
		If (89 - UBound(sp)) > 2 Then
			result = MsgBox("本ツールの条件ファイルでない可能性があります。処理を続行しますか？", MsgBoxStyle.YesNo, Me.Text)
			If result <> VB.MsgBoxResult.Yes Then
				Exit Sub
			End If
		End If
		' Resizes the array to exactly 90 elements so mod条件データ設定 can index 0 to 89. Short lines
		' gain Nothing entries at the end, and fields beyond index 89 are dropped.
		ReDim Preserve sp(89)
		
		' The main panel is disabled while mod条件データ設定 fills the controls from the fields, and is
		' enabled again afterwards.
		P_メイン.Enabled = False
		iRcd = mod条件データ設定(sp) '2011/02/01 戻り値追加
		P_メイン.Enabled = True
		
		' A nonzero result from mod条件データ設定 leaves g入力条件bak unchanged. On zero, the loaded
		' conditions become the new snapshot used by the change check at the top of this method.
		If iRcd <> 0 Then Exit Sub
		
		条件取得(g入力条件bak)
		
		Exit Sub
' Runtime errors raised while the error handler is active, such as failures reading the file, land
' here and are reported in a message box.
ERR_Renamed: 
		If Err.Number <> 32755 Then 'キャンセルボタン押下時は抜ける
			MsgBox("エラー情報：" & Err.Description, MsgBoxStyle.OkOnly, Me.Text)
		End If
	End Sub

End Class
