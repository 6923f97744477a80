' Walks subfolders to fill a checkable file list, moves the 35 detection slots (1–9, then A–Z) up
' or down by one, copies detection strings into the matching replacement combos, and writes the
' current conditions into the condition grid. Detection slots are parallel text boxes and, when
' g置換方法 is 3, parallel combos whose SelectedIndex moves together with the text. The shift handlers
' hold g検出条件コンボ再設定 and g検出条件正規表現作成 False while slots are rewritten and set them True only after
' the last slot is written. Both grid handlers validate with 検出文字_全体入力精査 and serialize the
' conditions with 条件取得 into a tab-separated string. On success they store that string in g入力条件bak,
' clear g条件更新flg and set g条件一覧更新保存.
Option Strict Off
Option Explicit On
Imports ADODB
Imports PtnReplace
Partial Friend Class A_メイン
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Recursively adds files below myFolder to LT_置換元ファイル一覧. Files directly inside myFolder are
	''' never enumerated, only those in its subdirectories and deeper. Whether a file is listed or
	''' checked depends on two check boxes and the extension test.
	''' </summary>
	Private Sub XmFolderSearch(ByRef myFolder As String)
		
		Dim fname, myPath As String
		Dim myIdx As Integer
		Dim myHit As Boolean
		Dim myChk As String
		
		Dim myDir As String
		
		Dim aDirArray() As String = System.IO.Directory.GetDirectories(myFolder)
		
		For Each myDir In aDirArray
			myPath = myDir
			' The trailing separator lets myPath & fname form a full file path for GetAttr and the
			' list entry.
			If Microsoft.VisualBasic.Right(myPath, 1) <> "\" Then
				myPath = myPath & "\"
			End If
			'ファイル検索
			fname = Dir(myPath, FileAttribute.Normal)
			
			Do While fname <> ""
				If (fname <> ".") And (fname <> "..") Then
					' GetAttr is compared for equality with vbDirectory, so only an entry whose
					' attributes are exactly the directory flag takes the recursive branch.
					If GetAttr(myPath & fname) <> vbDirectory Then
						myHit = False
						' myHit is True when read-only exclusion is off, or when it is on and the
						' file lacks the ReadOnly bit. For example, a read-only file with the box
						' checked leaves myHit False.
						If Ch_読込専用は除く.CheckState = System.Windows.Forms.CheckState.Unchecked Or (Ch_読込専用は除く.CheckState = System.Windows.Forms.CheckState.Checked And (GetAttr(myPath & fname) And FileAttribute.ReadOnly) = 0) Then
							myHit = True
						End If
						' A non-empty result from Xm拡張子チェック is treated as an extension match
						' against FT_拡張子.
						myChk = M_共通関数.Xm拡張子チェック(FT_拡張子.Text, fname)
						' With Ch_チェックのみ表示 unchecked, every file is listed. With it checked, a
						' file is listed only if it both matches and passes the read-only rule.
						' Example: box unchecked, exclusion on, and a matching read-only file
						' gives a listed but unchecked item.
						If ((Ch_チェックのみ表示.CheckState = System.Windows.Forms.CheckState.Unchecked) Or (myChk <> "")) And ((Ch_チェックのみ表示.CheckState = System.Windows.Forms.CheckState.Unchecked) Or (myHit)) Then
							LT_置換元ファイル一覧.Items.Add(myPath & fname)
							' Only files that match and pass the read-only rule get a check mark.
							' The new item is always the last one, hence Count - 1.
							If (myChk <> "") And (myHit) Then
								myIdx = LT_置換元ファイル一覧.Items.Count - 1
								LT_置換元ファイル一覧.SetItemChecked(myIdx, True)
							End If
						End If
					Else
						Call XmFolderSearch(myPath & fname)
					End If
				End If
				' Dir() with no argument continues the enumeration started for myPath.
				fname = Dir()
			Loop 
			' Runs after myDir's files are finished, so its own subfolders are walked next.
			Call XmFolderSearch(myDir)
		Next myDir
		
	End Sub
	''' <summary>
	''' Copies each detection string into the replacement combo of the same slot. XmSelCmbEx runs
	''' first, and only if the combo still has no selection (SelectedIndex -1) is the detection text
	''' written as free text. Each argument is wrapped in parentheses, so a copy is passed and the
	''' text box cannot be changed through a ByRef parameter.
	''' </summary>
	Private Sub CB_移行_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_移行.Click
		Call M_共通関数.XmSelCmbEx(CMB_置換1, (TXT_検出文字1.Text))
		If CMB_置換1.SelectedIndex = -1 Then CMB_置換1.Text = TXT_検出文字1.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換2, (TXT_検出文字2.Text))
		If CMB_置換2.SelectedIndex = -1 Then CMB_置換2.Text = TXT_検出文字2.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換3, (TXT_検出文字3.Text))
		If CMB_置換3.SelectedIndex = -1 Then CMB_置換3.Text = TXT_検出文字3.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換4, (TXT_検出文字4.Text))
		If CMB_置換4.SelectedIndex = -1 Then CMB_置換4.Text = TXT_検出文字4.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換5, (TXT_検出文字5.Text))
		If CMB_置換5.SelectedIndex = -1 Then CMB_置換5.Text = TXT_検出文字5.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換6, (TXT_検出文字6.Text))
		If CMB_置換6.SelectedIndex = -1 Then CMB_置換6.Text = TXT_検出文字6.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換7, (TXT_検出文字7.Text))
		If CMB_置換7.SelectedIndex = -1 Then CMB_置換7.Text = TXT_検出文字7.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換8, (TXT_検出文字8.Text))
		If CMB_置換8.SelectedIndex = -1 Then CMB_置換8.Text = TXT_検出文字8.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換9, (TXT_検出文字9.Text))
		If CMB_置換9.SelectedIndex = -1 Then CMB_置換9.Text = TXT_検出文字9.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換A, (TXT_検出文字A.Text))
		If CMB_置換A.SelectedIndex = -1 Then CMB_置換A.Text = TXT_検出文字A.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換B, (TXT_検出文字B.Text))
		If CMB_置換B.SelectedIndex = -1 Then CMB_置換B.Text = TXT_検出文字B.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換C, (TXT_検出文字C.Text))
		If CMB_置換C.SelectedIndex = -1 Then CMB_置換C.Text = TXT_検出文字C.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換D, (TXT_検出文字D.Text))
		If CMB_置換D.SelectedIndex = -1 Then CMB_置換D.Text = TXT_検出文字D.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換E, (TXT_検出文字E.Text))
		If CMB_置換E.SelectedIndex = -1 Then CMB_置換E.Text = TXT_検出文字E.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換F, (TXT_検出文字F.Text))
		If CMB_置換F.SelectedIndex = -1 Then CMB_置換F.Text = TXT_検出文字F.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換G, (TXT_検出文字G.Text))
		If CMB_置換G.SelectedIndex = -1 Then CMB_置換G.Text = TXT_検出文字G.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換H, (TXT_検出文字H.Text))
		If CMB_置換H.SelectedIndex = -1 Then CMB_置換H.Text = TXT_検出文字H.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換I, (TXT_検出文字I.Text))
		If CMB_置換I.SelectedIndex = -1 Then CMB_置換I.Text = TXT_検出文字I.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換J, (TXT_検出文字J.Text))
		If CMB_置換J.SelectedIndex = -1 Then CMB_置換J.Text = TXT_検出文字J.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換K, (TXT_検出文字K.Text))
		If CMB_置換K.SelectedIndex = -1 Then CMB_置換K.Text = TXT_検出文字K.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換L, (TXT_検出文字L.Text))
		If CMB_置換L.SelectedIndex = -1 Then CMB_置換L.Text = TXT_検出文字L.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換M, (TXT_検出文字M.Text))
		If CMB_置換M.SelectedIndex = -1 Then CMB_置換M.Text = TXT_検出文字M.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換N, (TXT_検出文字N.Text))
		If CMB_置換N.SelectedIndex = -1 Then CMB_置換N.Text = TXT_検出文字N.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換O, (TXT_検出文字O.Text))
		If CMB_置換O.SelectedIndex = -1 Then CMB_置換O.Text = TXT_検出文字O.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換P, (TXT_検出文字P.Text))
		If CMB_置換P.SelectedIndex = -1 Then CMB_置換P.Text = TXT_検出文字P.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換Q, (TXT_検出文字Q.Text))
		If CMB_置換Q.SelectedIndex = -1 Then CMB_置換Q.Text = TXT_検出文字Q.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換R, (TXT_検出文字R.Text))
		If CMB_置換R.SelectedIndex = -1 Then CMB_置換R.Text = TXT_検出文字R.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換S, (TXT_検出文字S.Text))
		If CMB_置換S.SelectedIndex = -1 Then CMB_置換S.Text = TXT_検出文字S.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換T, (TXT_検出文字T.Text))
		If CMB_置換T.SelectedIndex = -1 Then CMB_置換T.Text = TXT_検出文字T.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換U, (TXT_検出文字U.Text))
		If CMB_置換U.SelectedIndex = -1 Then CMB_置換U.Text = TXT_検出文字U.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換V, (TXT_検出文字V.Text))
		If CMB_置換V.SelectedIndex = -1 Then CMB_置換V.Text = TXT_検出文字V.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換W, (TXT_検出文字W.Text))
		If CMB_置換W.SelectedIndex = -1 Then CMB_置換W.Text = TXT_検出文字W.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換X, (TXT_検出文字X.Text))
		If CMB_置換X.SelectedIndex = -1 Then CMB_置換X.Text = TXT_検出文字X.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換Y, (TXT_検出文字Y.Text))
		If CMB_置換Y.SelectedIndex = -1 Then CMB_置換Y.Text = TXT_検出文字Y.Text
		Call M_共通関数.XmSelCmbEx(CMB_置換Z, (TXT_検出文字Z.Text))
		If CMB_置換Z.SelectedIndex = -1 Then CMB_置換Z.Text = TXT_検出文字Z.Text
	End Sub
	''' <summary>
	''' Moves every detection slot down one position. Slot 1 becomes empty, slot n receives old slot
	''' n-1, and the old Z content is dropped.
	''' </summary>
	Private Sub CB_検出条件下_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_検出条件下.Click
		' Indexes 0–34 are used, one per slot from 1 through Z.
		Dim Moji(35) As String
		
		' Both flags stay False while boxes and combos are rewritten and are restored only after
		' the last slot is written.
		g検出条件コンボ再設定 = False
		g検出条件正規表現作成 = False
		Moji(0) = TXT_検出文字1.Text
		Moji(1) = TXT_検出文字2.Text
		Moji(2) = TXT_検出文字3.Text
		Moji(3) = TXT_検出文字4.Text
		Moji(4) = TXT_検出文字5.Text
		Moji(5) = TXT_検出文字6.Text
		Moji(6) = TXT_検出文字7.Text
		Moji(7) = TXT_検出文字8.Text
		Moji(8) = TXT_検出文字9.Text
		Moji(9) = TXT_検出文字A.Text
		Moji(10) = TXT_検出文字B.Text
		Moji(11) = TXT_検出文字C.Text
		Moji(12) = TXT_検出文字D.Text
		Moji(13) = TXT_検出文字E.Text
		Moji(14) = TXT_検出文字F.Text
		Moji(15) = TXT_検出文字G.Text
		Moji(16) = TXT_検出文字H.Text
		Moji(17) = TXT_検出文字I.Text
		Moji(18) = TXT_検出文字J.Text
		Moji(19) = TXT_検出文字K.Text
		Moji(20) = TXT_検出文字L.Text
		Moji(21) = TXT_検出文字M.Text
		Moji(22) = TXT_検出文字N.Text
		Moji(23) = TXT_検出文字O.Text
		Moji(24) = TXT_検出文字P.Text
		Moji(25) = TXT_検出文字Q.Text
		Moji(26) = TXT_検出文字R.Text
		Moji(27) = TXT_検出文字S.Text
		Moji(28) = TXT_検出文字T.Text
		Moji(29) = TXT_検出文字U.Text
		Moji(30) = TXT_検出文字V.Text
		Moji(31) = TXT_検出文字W.Text
		Moji(32) = TXT_検出文字X.Text
		Moji(33) = TXT_検出文字Y.Text
		Moji(34) = TXT_検出文字Z.Text
		
		' Combos are copied from Z upward so each source is read before it is overwritten. Copying
		' top-down would spread slot 1's index into every slot. Slot 1 then receives index 0.
		If g置換方法 = 3 Then ' パターン置換
			CMB_検出Z.SelectedIndex = CMB_検出Y.SelectedIndex
			CMB_検出Y.SelectedIndex = CMB_検出X.SelectedIndex
			CMB_検出X.SelectedIndex = CMB_検出W.SelectedIndex
			CMB_検出W.SelectedIndex = CMB_検出V.SelectedIndex
			CMB_検出V.SelectedIndex = CMB_検出U.SelectedIndex
			CMB_検出U.SelectedIndex = CMB_検出T.SelectedIndex
			CMB_検出T.SelectedIndex = CMB_検出S.SelectedIndex
			CMB_検出S.SelectedIndex = CMB_検出R.SelectedIndex
			CMB_検出R.SelectedIndex = CMB_検出Q.SelectedIndex
			CMB_検出Q.SelectedIndex = CMB_検出P.SelectedIndex
			CMB_検出P.SelectedIndex = CMB_検出O.SelectedIndex
			CMB_検出O.SelectedIndex = CMB_検出N.SelectedIndex
			CMB_検出N.SelectedIndex = CMB_検出M.SelectedIndex
			CMB_検出M.SelectedIndex = CMB_検出L.SelectedIndex
			CMB_検出L.SelectedIndex = CMB_検出K.SelectedIndex
			CMB_検出K.SelectedIndex = CMB_検出J.SelectedIndex
			CMB_検出J.SelectedIndex = CMB_検出I.SelectedIndex
			CMB_検出I.SelectedIndex = CMB_検出H.SelectedIndex
			CMB_検出H.SelectedIndex = CMB_検出G.SelectedIndex
			CMB_検出G.SelectedIndex = CMB_検出F.SelectedIndex
			CMB_検出F.SelectedIndex = CMB_検出E.SelectedIndex
			CMB_検出E.SelectedIndex = CMB_検出D.SelectedIndex
			CMB_検出D.SelectedIndex = CMB_検出C.SelectedIndex
			CMB_検出C.SelectedIndex = CMB_検出B.SelectedIndex
			CMB_検出B.SelectedIndex = CMB_検出A.SelectedIndex
			CMB_検出A.SelectedIndex = CMB_検出9.SelectedIndex
			
			CMB_検出9.SelectedIndex = CMB_検出8.SelectedIndex
			CMB_検出8.SelectedIndex = CMB_検出7.SelectedIndex
			CMB_検出7.SelectedIndex = CMB_検出6.SelectedIndex
			CMB_検出6.SelectedIndex = CMB_検出5.SelectedIndex
			CMB_検出5.SelectedIndex = CMB_検出4.SelectedIndex
			CMB_検出4.SelectedIndex = CMB_検出3.SelectedIndex
			CMB_検出3.SelectedIndex = CMB_検出2.SelectedIndex
			CMB_検出2.SelectedIndex = CMB_検出1.SelectedIndex
			
			CMB_検出1.SelectedIndex = 0
		End If
		
		' The text comes from the Moji snapshot, not the live boxes, so the order of these
		' assignments does not matter.
		TXT_検出文字1.Text = ""
		TXT_検出文字2.Text = Moji(0)
		TXT_検出文字3.Text = Moji(1)
		TXT_検出文字4.Text = Moji(2)
		TXT_検出文字5.Text = Moji(3)
		TXT_検出文字6.Text = Moji(4)
		TXT_検出文字7.Text = Moji(5)
		TXT_検出文字8.Text = Moji(6)
		TXT_検出文字9.Text = Moji(7)
		TXT_検出文字A.Text = Moji(8)
		TXT_検出文字B.Text = Moji(9)
		TXT_検出文字C.Text = Moji(10)
		TXT_検出文字D.Text = Moji(11)
		TXT_検出文字E.Text = Moji(12)
		TXT_検出文字F.Text = Moji(13)
		TXT_検出文字G.Text = Moji(14)
		TXT_検出文字H.Text = Moji(15)
		TXT_検出文字I.Text = Moji(16)
		TXT_検出文字J.Text = Moji(17)
		TXT_検出文字K.Text = Moji(18)
		TXT_検出文字L.Text = Moji(19)
		TXT_検出文字M.Text = Moji(20)
		TXT_検出文字N.Text = Moji(21)
		TXT_検出文字O.Text = Moji(22)
		TXT_検出文字P.Text = Moji(23)
		TXT_検出文字Q.Text = Moji(24)
		TXT_検出文字R.Text = Moji(25)
		TXT_検出文字S.Text = Moji(26)
		TXT_検出文字T.Text = Moji(27)
		TXT_検出文字U.Text = Moji(28)
		TXT_検出文字V.Text = Moji(29)
		TXT_検出文字W.Text = Moji(30)
		TXT_検出文字X.Text = Moji(31)
		TXT_検出文字Y.Text = Moji(32)
		TXT_検出文字Z.Text = Moji(33)
		
		g検出条件コンボ再設定 = True
		g検出条件正規表現作成 = True
		' The labels are refreshed once, after the flags are set back to True.
		Call 共通_検出条件ラベル表示()
	End Sub
	''' <summary>
	''' Moves every detection slot up one position. Slot 1's content is dropped, slot n receives old
	''' slot n+1, and slot Z becomes empty with combo index 0.
	''' </summary>
	Private Sub CB_検出条件上_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_検出条件上.Click
		Dim Moji(35) As String
		
		g検出条件コンボ再設定 = False
		g検出条件正規表現作成 = False
		Moji(0) = TXT_検出文字1.Text
		Moji(1) = TXT_検出文字2.Text
		Moji(2) = TXT_検出文字3.Text
		Moji(3) = TXT_検出文字4.Text
		Moji(4) = TXT_検出文字5.Text
		Moji(5) = TXT_検出文字6.Text
		Moji(6) = TXT_検出文字7.Text
		Moji(7) = TXT_検出文字8.Text
		Moji(8) = TXT_検出文字9.Text
		Moji(9) = TXT_検出文字A.Text
		Moji(10) = TXT_検出文字B.Text
		Moji(11) = TXT_検出文字C.Text
		Moji(12) = TXT_検出文字D.Text
		Moji(13) = TXT_検出文字E.Text
		Moji(14) = TXT_検出文字F.Text
		Moji(15) = TXT_検出文字G.Text
		Moji(16) = TXT_検出文字H.Text
		Moji(17) = TXT_検出文字I.Text
		Moji(18) = TXT_検出文字J.Text
		Moji(19) = TXT_検出文字K.Text
		Moji(20) = TXT_検出文字L.Text
		Moji(21) = TXT_検出文字M.Text
		Moji(22) = TXT_検出文字N.Text
		Moji(23) = TXT_検出文字O.Text
		Moji(24) = TXT_検出文字P.Text
		Moji(25) = TXT_検出文字Q.Text
		Moji(26) = TXT_検出文字R.Text
		Moji(27) = TXT_検出文字S.Text
		Moji(28) = TXT_検出文字T.Text
		Moji(29) = TXT_検出文字U.Text
		Moji(30) = TXT_検出文字V.Text
		Moji(31) = TXT_検出文字W.Text
		Moji(32) = TXT_検出文字X.Text
		Moji(33) = TXT_検出文字Y.Text
		Moji(34) = TXT_検出文字Z.Text
		
		' The copy runs from slot 1 downward, mirroring the downward shift, so each combo is read
		' before it is overwritten.
		If g置換方法 = 3 Then ' パターン置換
			CMB_検出1.SelectedIndex = CMB_検出2.SelectedIndex
			CMB_検出2.SelectedIndex = CMB_検出3.SelectedIndex
			CMB_検出3.SelectedIndex = CMB_検出4.SelectedIndex
			CMB_検出4.SelectedIndex = CMB_検出5.SelectedIndex
			CMB_検出5.SelectedIndex = CMB_検出6.SelectedIndex
			CMB_検出6.SelectedIndex = CMB_検出7.SelectedIndex
			CMB_検出7.SelectedIndex = CMB_検出8.SelectedIndex
			CMB_検出8.SelectedIndex = CMB_検出9.SelectedIndex
			CMB_検出9.SelectedIndex = CMB_検出A.SelectedIndex
			CMB_検出A.SelectedIndex = CMB_検出B.SelectedIndex
			CMB_検出B.SelectedIndex = CMB_検出C.SelectedIndex
			CMB_検出C.SelectedIndex = CMB_検出D.SelectedIndex
			CMB_検出D.SelectedIndex = CMB_検出E.SelectedIndex
			CMB_検出E.SelectedIndex = CMB_検出F.SelectedIndex
			CMB_検出F.SelectedIndex = CMB_検出G.SelectedIndex
			CMB_検出G.SelectedIndex = CMB_検出H.SelectedIndex
			CMB_検出H.SelectedIndex = CMB_検出I.SelectedIndex
			CMB_検出I.SelectedIndex = CMB_検出J.SelectedIndex
			CMB_検出J.SelectedIndex = CMB_検出K.SelectedIndex
			CMB_検出K.SelectedIndex = CMB_検出L.SelectedIndex
			
			CMB_検出L.SelectedIndex = CMB_検出M.SelectedIndex
			CMB_検出M.SelectedIndex = CMB_検出N.SelectedIndex
			CMB_検出N.SelectedIndex = CMB_検出O.SelectedIndex
			CMB_検出O.SelectedIndex = CMB_検出P.SelectedIndex
			CMB_検出P.SelectedIndex = CMB_検出Q.SelectedIndex
			CMB_検出Q.SelectedIndex = CMB_検出R.SelectedIndex
			CMB_検出R.SelectedIndex = CMB_検出S.SelectedIndex
			CMB_検出S.SelectedIndex = CMB_検出T.SelectedIndex
			CMB_検出T.SelectedIndex = CMB_検出U.SelectedIndex
			CMB_検出U.SelectedIndex = CMB_検出V.SelectedIndex
			CMB_検出V.SelectedIndex = CMB_検出W.SelectedIndex
			CMB_検出W.SelectedIndex = CMB_検出X.SelectedIndex
			CMB_検出X.SelectedIndex = CMB_検出Y.SelectedIndex
			CMB_検出Y.SelectedIndex = CMB_検出Z.SelectedIndex
			
			CMB_検出Z.SelectedIndex = 0
		End If
		
		TXT_検出文字1.Text = Moji(1)
		TXT_検出文字2.Text = Moji(2)
		TXT_検出文字3.Text = Moji(3)
		TXT_検出文字4.Text = Moji(4)
		TXT_検出文字5.Text = Moji(5)
		TXT_検出文字6.Text = Moji(6)
		TXT_検出文字7.Text = Moji(7)
		TXT_検出文字8.Text = Moji(8)
		TXT_検出文字9.Text = Moji(9)
		TXT_検出文字A.Text = Moji(10)
		TXT_検出文字B.Text = Moji(11)
		TXT_検出文字C.Text = Moji(12)
		TXT_検出文字D.Text = Moji(13)
		TXT_検出文字E.Text = Moji(14)
		TXT_検出文字F.Text = Moji(15)
		TXT_検出文字G.Text = Moji(16)
		TXT_検出文字H.Text = Moji(17)
		TXT_検出文字I.Text = Moji(18)
		TXT_検出文字J.Text = Moji(19)
		TXT_検出文字K.Text = Moji(20)
		TXT_検出文字L.Text = Moji(21)
		TXT_検出文字M.Text = Moji(22)
		TXT_検出文字N.Text = Moji(23)
		TXT_検出文字O.Text = Moji(24)
		TXT_検出文字P.Text = Moji(25)
		TXT_検出文字Q.Text = Moji(26)
		TXT_検出文字R.Text = Moji(27)
		TXT_検出文字S.Text = Moji(28)
		TXT_検出文字T.Text = Moji(29)
		TXT_検出文字U.Text = Moji(30)
		TXT_検出文字V.Text = Moji(31)
		TXT_検出文字W.Text = Moji(32)
		TXT_検出文字X.Text = Moji(33)
		TXT_検出文字Y.Text = Moji(34)
		TXT_検出文字Z.Text = ""
		
		g検出条件コンボ再設定 = True
		g検出条件正規表現作成 = True
		' Unlike the downward shift, this ends by invoking the combo change handler for slot Z
		' with a new EventArgs instead of calling 共通_検出条件ラベル表示 directly.
		Call CMB_検出_SelectedIndexChanged(CMB_検出Z, New System.EventArgs())
	End Sub
	Private Sub CB_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_終了.Click
		Me.Close()
	End Sub
	Private Sub CB_条件クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件クリア.Click
		Call 条件クリア()
	End Sub
	''' <summary>
	''' Overwrites the selected grid row with the current conditions. Checks run in this order:
	''' input validation, serialization into myHold, non-blank summary, field count, non-empty first
	''' field, row selection and summary match. A failed check or a No answer leaves the grid
	''' untouched.
	''' </summary>
	Private Sub CB_条件一覧更新_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧更新.Click
		Dim myHold As String
		Dim myArray() As String
		Dim myRow, i As Integer
		myHold = ""
		
		If Not 検出文字_全体入力精査() Then Exit Sub
		
		Call 条件取得(myHold)
		
		If Trim(FT_置換概要.Text) = "" Then
			MsgBox("置換概要に記入をしてください。", vbOKOnly, Me.Text)
			Exit Sub
		End If
		
		' A well-formed condition string has 90 tab-separated fields (UBound 89). Fewer or more
		' fields ask the user whether to continue.
		myArray = Split(myHold, vbTab)
		
		If UBound(myArray) <> 89 Then
			If MsgBox("本ツールの条件ファイルでない可能性があります。処理を続行しますか？", vbYesNo, Me.Text) <> vbYes Then
				Exit Sub
			End If
		End If
		
		' Field 0 is the summary that is compared against grid column 2 below.
		If myArray(0) = "" Then
			MsgBox("置換概要に記入がないので処理が続行できません。", vbOKOnly, Me.Text)
			Exit Sub
		End If
		
		' Forces exactly 90 elements so the loop below cannot index past the end. For example, 3
		' fields become 90, with elements 3–89 set to Nothing, and those blank the matching cells.
		ReDim Preserve myArray(89)
		' The target row is the row of the first selected cell. With no cell selected nothing is
		' updated.
		If FG_条件一覧.SelectedCells.Count = 0 Then Exit Sub
		myRow = FG_条件一覧.SelectedCells.Item(0).RowIndex
		' Appending "" turns a Nothing cell value into an empty string before the comparison.
		If FG_条件一覧.Rows(myRow).Cells(2).Value & "" <> myArray(0) Then
			If MsgBox("更新先と置換概要に違いがあります。更新先の行が正しいか確認してください。" & vbCrLf & "処理を続行しますか？", vbYesNo, Me.Text) <> vbYes Then
				Call M_共通関数.XmSetFocus(FG_条件一覧)
				Exit Sub
			End If
		End If
		
		' Column 0 is renumbered to the 1-based row position, and columns 2–90 take fields 0–88.
		' Field 89 is not written.
		FG_条件一覧.Rows(myRow).Cells(0).Value = myRow + 1
		FG_条件一覧.Rows(myRow).Cells(1).Value = "" '選択項目はクリア
		For i = 2 To 90
			FG_条件一覧.Rows(myRow).Cells(i).Value = myArray(i - 2)
		Next 
		
		' Records the stored string and marks the input as saved to the grid. The add handler ends
		' with the same three assignments.
		g入力条件bak = myHold
		g条件更新flg = False
		g条件一覧更新保存 = True
	End Sub
	
	''' <summary>
	''' Appends the current conditions as a new grid row through 条件一覧追加. It first applies the same
	''' validation, serialization and summary check as the update handler.
	''' </summary>
	Private Sub CB_条件一覧追加_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧追加.Click
		Dim myHold As String
		Dim myRow As Integer
		myHold = ""
		If Not 検出文字_全体入力精査() Then Exit Sub
		Call 条件取得(myHold)
		If Trim(FT_置換概要.Text) = "" Then
			MsgBox("置換概要に記入をしてください。", vbOKOnly, Me.Text)
			Exit Sub
		End If
		myRow = 条件一覧追加(myHold, False)
		' A non-zero return from 条件一覧追加 ends the handler without recording saved state. Only a
		' return of 0 reaches the three assignments below.
		If myRow <> 0 Then Exit Sub
		g入力条件bak = myHold
		g条件更新flg = False
		g条件一覧更新保存 = True
	End Sub
End Class
