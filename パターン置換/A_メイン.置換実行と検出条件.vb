' Runs a replacement from the main form and keeps the 35 detection-condition slots (1–9, then A–Z)
' in step with one another. A click checks every detection text box, reads the conditions into
' arrays indexed 1 to 35, and hands them to mod置換処理; controls stay locked until that call ends,
' and the counts it leaves decide the closing message. 共通_検出条件コンボ制御 colours each slot's text box
' and numbers the 任意 slots @1, @2, … in slot order. 共通_置換コンボ生成 builds each replacement combo's
' list with the same numbering, so the two must walk the slots in one order. The globals
' g検出条件コンボ再設定, g検出条件正規表現作成 and g置換設定 control which of these steps run.
Imports Microsoft.VisualBasic.Compatibility
Imports PtnReplace

Partial Friend Class A_メイン
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the whole replacement: validate, lock the UI, gather conditions, call mod置換処理, then
    ''' unlock and report.
    ''' </summary>
    Private Sub CB_置換_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_置換.Click
        Dim alngCnt, lngCnt As Integer
        ' Bound 35 gives indices 0 to 35; slots fill 1 to 35, so index 0 holds no slot.
        Dim T検出文字(35) As String
        Dim C検出(35) As String
        Dim C置換(35) As String
        Dim Ind置換(35) As Short
        Dim strCond As String = ""
        Dim intRtn As Integer
        Dim bln文字コード考慮 As Boolean
        Dim sngStart As Single

        ' Any runtime error jumps to Err_, which shows the message and then falls into TERMINATE,
        ' so the panels and menu are always re-enabled.
        On Error GoTo Err_

        '------------------------------------------------------------------
        ' 検出文字の入力チェック
        ' 　※そのままの場合は、そのままのチェック
        '------------------------------------------------------------------
        If 検出文字_全体入力精査() = False Then Exit Sub

        ' The lock comes after validation, so an early Exit Sub on bad input leaves nothing
        ' disabled.
        P_メイン.Enabled = False
        P_条件一覧.Enabled = False
        MS_Main.Enabled = False
        ' Timer counts seconds since midnight; the difference taken at the end gives the elapsed
        ' time shown in the finish message.
        sngStart = CType(DateAndTime.Timer, Single)

        alngCnt = 0
        ' gblStop is reset before every run, so a stop flag left over from an earlier run does not
        ' carry into this one.
        gblStop = False


        ' 検索条件の取得
        条件取得(strCond)

        '条件件数取得
        Dim varCnd As String() = Split(strCond, vbTab)

        '条件データ取得
        '検出はコード値を設定
        条件データ設定(varCnd, T検出文字, C検出, C置換, Ind置換)

        '設定から文字コード考慮取得
        If (Ch_文字コード考慮全体.CheckState = CheckState.Checked) Then
            ' A checked global checkbox forces character-code handling on; the saved setting
            ' applies only when the box is not checked.
            bln文字コード考慮 = True
        Else
            bln文字コード考慮 = g置換設定.設定.文字コード考慮
        End If

        ' The CheckState cast yields 0 for unchecked, 1 for checked and 2 for indeterminate.
        intRtn = mod置換処理(alngCnt, lngCnt, 0, gblStop, CType(SST_出力.SelectedIndex, Short), LT_置換元ファイル一覧.Items.Count, CType(Ch_チェックそのまま.CheckState, Short), T検出文字, C検出, C置換, Ind置換, g置換方法, FT_検出条件.Text, bln文字コード考慮, g置換設定.設定)

        ' A nonzero result skips the messages and goes straight to unlocking.
        If (intRtn <> 0) Then GoTo TERMINATE

        MS_Main.Enabled = True
        P_メイン.Enabled = True
        P_条件一覧.Enabled = True

        ' Both counts 0 means nothing was selected. lngCnt 0 with alngCnt above 0 means a finished
        ' run. A nonzero lngCnt shows no message here.
        If alngCnt = 0 And lngCnt = 0 Then
            '処理なしの場合
            MsgBox("置換対象が選択されていません。", , Me.Text)
        ElseIf lngCnt = 0 Then
            ' For example, 12.34 seconds elapsed is shown as "12.3s".
            MsgBox("置換処理が終了しました。" & vbNewLine & VB6.Format(DateAndTime.Timer - sngStart, "0.0") & "s", , Me.Text)
        End If

' Shared exit for the nonzero-result path and the error path; repeats the unlock done above.
TERMINATE:
        MS_Main.Enabled = True
        P_メイン.Enabled = True
        P_条件一覧.Enabled = True

        Exit Sub

Err_:
        ' After reporting the error, control jumps back to TERMINATE so the form is never left
        ' disabled.
        MsgBox("エラー情報：" & Err.Description, , Me.Text)

        GoTo TERMINATE

    End Sub

    '''' <summary>
    '''' 検出文字の入力チェック
    '''' </summary>
    Private Function 検出文字_全体入力精査() As Boolean

        検出文字_全体入力精査 = False

        ' The boxes are checked in slot order, and the first failure ends the function. Because
        ' the result was set to False first, any early exit returns False.
        If Not 検出文字入力精査((TXT_検出文字1.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字2.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字3.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字4.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字5.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字6.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字7.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字8.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字9.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字A.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字B.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字C.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字D.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字E.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字F.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字G.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字H.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字I.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字J.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字K.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字L.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字M.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字N.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字O.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字P.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字Q.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字R.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字S.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字T.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字U.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字V.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字W.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字X.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字Y.Text)) Then Exit Function
        If Not 検出文字入力精査((TXT_検出文字Z.Text)) Then Exit Function

        検出文字_全体入力精査 = True

    End Function

    ''' <summary>
    ''' Sets the text box's colour and enabled state for one slot, then, if re-numbering is on,
    ''' rewrites every 任意 slot's text box label.
    ''' </summary>
    Private Sub 共通_検出条件コンボ制御(ByRef ctl As System.Windows.Forms.TextBox, ByRef Enabled_Renamed As Boolean, ByVal str検出 As String)
        ' A disabled box turns red when its detection value is 任意 and pale green otherwise. An
        ' enabled box is white and editable.
        If Enabled_Renamed = False Then
            If Xm検出_任意(str検出) Then
                ctl.BackColor = System.Drawing.Color.Red
            Else
                ctl.BackColor = System.Drawing.Color.PaleGreen
            End If
            ctl.Enabled = False
        Else
            ctl.BackColor = System.Drawing.Color.White
            ctl.Enabled = True
        End If

        ' With the global flag off, only the colouring above happens.
        If g検出条件コンボ再設定 = False Then Exit Sub

        Dim cnt As Integer

        ' The counter rises only for 任意 slots, in slot order. For example, if slots 2 and 5 are
        ' the only 任意 ones, box 2 gets "@1…" and box 5 gets "@2…". Boxes of other slots are not
        ' touched.
        cnt = 0

        If Xm検出_任意(CMB_検出1.Text) Then
            cnt = cnt + 1
            TXT_検出文字1.Text = 任意検出文字内容取得(CMB_検出1.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出2.Text) Then
            cnt = cnt + 1
            TXT_検出文字2.Text = 任意検出文字内容取得(CMB_検出2.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出3.Text) Then
            cnt = cnt + 1
            TXT_検出文字3.Text = 任意検出文字内容取得(CMB_検出3.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出4.Text) Then
            cnt = cnt + 1
            TXT_検出文字4.Text = 任意検出文字内容取得(CMB_検出4.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出5.Text) Then
            cnt = cnt + 1
            TXT_検出文字5.Text = 任意検出文字内容取得(CMB_検出5.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出6.Text) Then
            cnt = cnt + 1
            TXT_検出文字6.Text = 任意検出文字内容取得(CMB_検出6.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出7.Text) Then
            cnt = cnt + 1
            TXT_検出文字7.Text = 任意検出文字内容取得(CMB_検出7.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出8.Text) Then
            cnt = cnt + 1
            TXT_検出文字8.Text = 任意検出文字内容取得(CMB_検出8.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出9.Text) Then
            cnt = cnt + 1
            TXT_検出文字9.Text = 任意検出文字内容取得(CMB_検出9.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出A.Text) Then
            cnt = cnt + 1
            TXT_検出文字A.Text = 任意検出文字内容取得(CMB_検出A.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出B.Text) Then
            cnt = cnt + 1
            TXT_検出文字B.Text = 任意検出文字内容取得(CMB_検出B.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出C.Text) Then
            cnt = cnt + 1
            TXT_検出文字C.Text = 任意検出文字内容取得(CMB_検出C.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出D.Text) Then
            cnt = cnt + 1
            TXT_検出文字D.Text = 任意検出文字内容取得(CMB_検出D.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出E.Text) Then
            cnt = cnt + 1
            TXT_検出文字E.Text = 任意検出文字内容取得(CMB_検出E.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出F.Text) Then
            cnt = cnt + 1
            TXT_検出文字F.Text = 任意検出文字内容取得(CMB_検出F.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出G.Text) Then
            cnt = cnt + 1
            TXT_検出文字G.Text = 任意検出文字内容取得(CMB_検出G.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出H.Text) Then
            cnt = cnt + 1
            TXT_検出文字H.Text = 任意検出文字内容取得(CMB_検出H.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出I.Text) Then
            cnt = cnt + 1
            TXT_検出文字I.Text = 任意検出文字内容取得(CMB_検出I.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出J.Text) Then
            cnt = cnt + 1
            TXT_検出文字J.Text = 任意検出文字内容取得(CMB_検出J.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出K.Text) Then
            cnt = cnt + 1
            TXT_検出文字K.Text = 任意検出文字内容取得(CMB_検出K.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出L.Text) Then
            cnt = cnt + 1
            TXT_検出文字L.Text = 任意検出文字内容取得(CMB_検出L.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出M.Text) Then
            cnt = cnt + 1
            TXT_検出文字M.Text = 任意検出文字内容取得(CMB_検出M.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出N.Text) Then
            cnt = cnt + 1
            TXT_検出文字N.Text = 任意検出文字内容取得(CMB_検出N.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出O.Text) Then
            cnt = cnt + 1
            TXT_検出文字O.Text = 任意検出文字内容取得(CMB_検出O.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出P.Text) Then
            cnt = cnt + 1
            TXT_検出文字P.Text = 任意検出文字内容取得(CMB_検出P.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出Q.Text) Then
            cnt = cnt + 1
            TXT_検出文字Q.Text = 任意検出文字内容取得(CMB_検出Q.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出R.Text) Then
            cnt = cnt + 1
            TXT_検出文字R.Text = 任意検出文字内容取得(CMB_検出R.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出S.Text) Then
            cnt = cnt + 1
            TXT_検出文字S.Text = 任意検出文字内容取得(CMB_検出S.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出T.Text) Then
            cnt = cnt + 1
            TXT_検出文字T.Text = 任意検出文字内容取得(CMB_検出T.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出U.Text) Then
            cnt = cnt + 1
            TXT_検出文字U.Text = 任意検出文字内容取得(CMB_検出U.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出V.Text) Then
            cnt = cnt + 1
            TXT_検出文字V.Text = 任意検出文字内容取得(CMB_検出V.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出W.Text) Then
            cnt = cnt + 1
            TXT_検出文字W.Text = 任意検出文字内容取得(CMB_検出W.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出X.Text) Then
            cnt = cnt + 1
            TXT_検出文字X.Text = 任意検出文字内容取得(CMB_検出X.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出Y.Text) Then
            cnt = cnt + 1
            TXT_検出文字Y.Text = 任意検出文字内容取得(CMB_検出Y.Text, cnt)
        End If
        If Xm検出_任意(CMB_検出Z.Text) Then
            cnt = cnt + 1
            TXT_検出文字Z.Text = 任意検出文字内容取得(CMB_検出Z.Text, cnt)
        End If
    End Sub

    Private Function 任意検出文字内容取得(ByVal str検出 As String, ByVal lngCnt As Integer) As String
        Dim strRtn As String
        Dim strCode As String

        ' The label starts as "@" plus the number; for example, number 3 with code "6" gives "@3
        ' 半角スペース".
        strRtn = "@" & lngCnt

        strCode = Xmコンボコード取得(str検出)

        ' Codes outside 4 to 8 leave the bare "@n" label.
        Select Case strCode
            Case "4" : strRtn = strRtn & " 単語以外"
            Case "5" : strRtn = strRtn & " 単語以外または最後"
            Case "6" : strRtn = strRtn & " 半角スペース"

                'バージョン4ｰ04ｰ07　カンマ以外追加
            Case "7" : strRtn = strRtn & " カンマ以外"
                '20091120 ｽペース
            Case "8" : strRtn = strRtn & " ｽﾍﾟｰｽ以外"
        End Select

        任意検出文字内容取得 = strRtn
    End Function

    '''' <summary>
    '''' 検出条件ラベルの表示
    '''' </summary>
    Private Sub 共通_検出条件ラベル表示()
        'WEB置換の場合、対象外 2005/09/09
        If (g検出条件正規表現作成 = False) Then Exit Sub

        Dim str検出条件 As String
        Dim C検出(35) As String
        Dim T検出文字(35) As String

        '正規表現
        If (Xmコンボコード取得(CMB_置換方法.Text) & "") = "3" Then
            ' Only for the third replacement method: the pattern text is rebuilt from an optional
            ' line anchor plus the generated detection expression. For any other method, FT_検出条件
            ' keeps its previous text.
            str検出条件 = ""

            If (g置換設定.設定.先頭 = True) Then
                str検出条件 = str検出条件 & "^"

                ' Leading tabs are allowed only when the start anchor is on, because this check
                ' sits inside the 先頭 branch.
                If g置換設定.設定.先頭TAB = True Then
                    str検出条件 = str検出条件 & "\t*"
                End If
            End If

            '検出文字、条件取得
            検出条件取得(T検出文字, C検出)

            '検出定義文字列生成（必須:1）
            FT_検出条件.Text = str検出条件 & Xm正規表現用文字列生成(C検出, T検出文字, 1)
        End If

        '置換コンボボックスの再作成
        共通_置換コンボ生成()
    End Sub

    '''' <summary>
    '''' 置換コンボボックスの再作成
    '''' </summary>
    Private Sub 共通_置換コンボ生成()
        ' Both arrays list the slots in the same order as 共通_検出条件コンボ制御, so the @k numbers here
        ' match the labels written there.
        Dim 検出() As System.Windows.Forms.ComboBox = {CMB_検出1, CMB_検出2, CMB_検出3, CMB_検出4, CMB_検出5, CMB_検出6, CMB_検出7, CMB_検出8, CMB_検出9, _
            CMB_検出A, CMB_検出B, CMB_検出C, CMB_検出D, CMB_検出E, CMB_検出F, CMB_検出G, CMB_検出H, CMB_検出I, CMB_検出J, CMB_検出K, CMB_検出L, CMB_検出M, _
            CMB_検出N, CMB_検出O, CMB_検出P, CMB_検出Q, CMB_検出R, CMB_検出S, CMB_検出T, CMB_検出U, CMB_検出V, CMB_検出W, CMB_検出X, CMB_検出Y, CMB_検出Z}
        Dim 置換() As System.Windows.Forms.ComboBox = {CMB_置換1, CMB_置換2, CMB_置換3, CMB_置換4, CMB_置換5, CMB_置換6, CMB_置換7, CMB_置換8, CMB_置換9, _
            CMB_置換A, CMB_置換B, CMB_置換C, CMB_置換D, CMB_置換E, CMB_置換F, CMB_置換G, CMB_置換H, CMB_置換I, CMB_置換J, CMB_置換K, CMB_置換L, CMB_置換M, _
            CMB_置換N, CMB_置換O, CMB_置換P, CMB_置換Q, CMB_置換R, CMB_置換S, CMB_置換T, CMB_置換U, CMB_置換V, CMB_置換W, CMB_置換X, CMB_置換Y, CMB_置換Z}
        ' Holds the new list: one "@k：…" entry per 任意 slot, with "<<改行>>" always added last.
        Dim 項目 As New List(Of String)
        Dim str置換 As String

        ' 任意の検出条件ごとに "@k：<内容>"（k は 共通_検出条件コンボ制御 と同じ番号）、最後に改行
        For Each ctl As System.Windows.Forms.ComboBox In 検出
            ' k is the list size plus one, and only 任意 entries have been added so far, so k counts
            ' 任意 slots. Text after the first full-width colon is kept; with no colon, InStr gives
            ' 0 and Mid keeps the whole text.
            If Xm検出_任意(ctl.Text) Then
                項目.Add("@" & (項目.Count + 1) & "：" & Mid(ctl.Text, InStr(ctl.Text, "：") + 1))
            End If
        Next
        項目.Add("<<改行>>")

        ' 表示していた内容は選択し直し、該当がなければそのまま戻す
        For Each ctl As System.Windows.Forms.ComboBox In 置換
            ' The current text is read before Clear, so it can be matched against the new list and
            ' restored afterwards.
            str置換 = ctl.Text
            ctl.Items.Clear()
            ctl.Items.AddRange(項目.ToArray())
            M_共通関数.XmSelCmbEx(ctl, Xmコンボコード取得(str置換))
            ' If nothing in the new list matches the old code, the typed text is put back as is.
            If ctl.SelectedIndex = -1 Then ctl.Text = str置換
        Next
    End Sub

    '''' <summary>
    '''' 検出条件、検出文字取得
    '''' </summary>
    Private Sub 検出条件取得(ByRef T検出文字() As String, ByRef C検出() As String)
        ' Slot n of the array takes box n: boxes 1 to 9 go to indices 1 to 9, and A to Z go to 10
        ' to 35. Index 0 is left as passed in.
        T検出文字(1) = TXT_検出文字1.Text
        T検出文字(2) = TXT_検出文字2.Text
        T検出文字(3) = TXT_検出文字3.Text
        T検出文字(4) = TXT_検出文字4.Text
        T検出文字(5) = TXT_検出文字5.Text
        T検出文字(6) = TXT_検出文字6.Text
        T検出文字(7) = TXT_検出文字7.Text
        T検出文字(8) = TXT_検出文字8.Text
        T検出文字(9) = TXT_検出文字9.Text
        T検出文字(10) = TXT_検出文字A.Text
        T検出文字(11) = TXT_検出文字B.Text
        T検出文字(12) = TXT_検出文字C.Text
        T検出文字(13) = TXT_検出文字D.Text
        T検出文字(14) = TXT_検出文字E.Text
        T検出文字(15) = TXT_検出文字F.Text
        T検出文字(16) = TXT_検出文字G.Text
        T検出文字(17) = TXT_検出文字H.Text
        T検出文字(18) = TXT_検出文字I.Text
        T検出文字(19) = TXT_検出文字J.Text
        T検出文字(20) = TXT_検出文字K.Text
        T検出文字(21) = TXT_検出文字L.Text
        T検出文字(22) = TXT_検出文字M.Text
        T検出文字(23) = TXT_検出文字N.Text
        T検出文字(24) = TXT_検出文字O.Text
        T検出文字(25) = TXT_検出文字P.Text
        T検出文字(26) = TXT_検出文字Q.Text
        T検出文字(27) = TXT_検出文字R.Text
        T検出文字(28) = TXT_検出文字S.Text
        T検出文字(29) = TXT_検出文字T.Text
        T検出文字(30) = TXT_検出文字U.Text
        T検出文字(31) = TXT_検出文字V.Text
        T検出文字(32) = TXT_検出文字W.Text
        T検出文字(33) = TXT_検出文字X.Text
        T検出文字(34) = TXT_検出文字Y.Text
        T検出文字(35) = TXT_検出文字Z.Text

        ' C検出 holds the code taken from each detection combo, in the same slot order as T検出文字.
        C検出(1) = Xmコンボコード取得(CMB_検出1.Text)
        C検出(2) = Xmコンボコード取得(CMB_検出2.Text)
        C検出(3) = Xmコンボコード取得(CMB_検出3.Text)
        C検出(4) = Xmコンボコード取得(CMB_検出4.Text)
        C検出(5) = Xmコンボコード取得(CMB_検出5.Text)
        C検出(6) = Xmコンボコード取得(CMB_検出6.Text)
        C検出(7) = Xmコンボコード取得(CMB_検出7.Text)
        C検出(8) = Xmコンボコード取得(CMB_検出8.Text)
        C検出(9) = Xmコンボコード取得(CMB_検出9.Text)
        C検出(10) = Xmコンボコード取得(CMB_検出A.Text)
        C検出(11) = Xmコンボコード取得(CMB_検出B.Text)
        C検出(12) = Xmコンボコード取得(CMB_検出C.Text)
        C検出(13) = Xmコンボコード取得(CMB_検出D.Text)
        C検出(14) = Xmコンボコード取得(CMB_検出E.Text)
        C検出(15) = Xmコンボコード取得(CMB_検出F.Text)
        C検出(16) = Xmコンボコード取得(CMB_検出G.Text)
        C検出(17) = Xmコンボコード取得(CMB_検出H.Text)
        C検出(18) = Xmコンボコード取得(CMB_検出I.Text)
        C検出(19) = Xmコンボコード取得(CMB_検出J.Text)
        C検出(20) = Xmコンボコード取得(CMB_検出K.Text)
        C検出(21) = Xmコンボコード取得(CMB_検出L.Text)
        C検出(22) = Xmコンボコード取得(CMB_検出M.Text)
        C検出(23) = Xmコンボコード取得(CMB_検出N.Text)
        C検出(24) = Xmコンボコード取得(CMB_検出O.Text)
        C検出(25) = Xmコンボコード取得(CMB_検出P.Text)
        C検出(26) = Xmコンボコード取得(CMB_検出Q.Text)
        C検出(27) = Xmコンボコード取得(CMB_検出R.Text)
        C検出(28) = Xmコンボコード取得(CMB_検出S.Text)
        C検出(29) = Xmコンボコード取得(CMB_検出T.Text)
        C検出(30) = Xmコンボコード取得(CMB_検出U.Text)
        C検出(31) = Xmコンボコード取得(CMB_検出V.Text)
        C検出(32) = Xmコンボコード取得(CMB_検出W.Text)
        C検出(33) = Xmコンボコード取得(CMB_検出X.Text)
        C検出(34) = Xmコンボコード取得(CMB_検出Y.Text)
        C検出(35) = Xmコンボコード取得(CMB_検出Z.Text)
    End Sub

    ''' <summary>
    ''' 置換方法コンボ作成
    ''' </summary>
    Private Function コンボ生成_置換方法(ByRef ctl As System.Windows.Forms.ComboBox) As Integer

        ' On error the function returns 2; on success it returns the Integer default of 0.
        On Error GoTo Err_

        With ctl
            .Items.Clear()

            ' Each entry begins with a number and a full-width colon. The third entry is the
            ' method for which 共通_検出条件ラベル表示 compares the combo code with "3".
            .Items.Add("1：上から順番に置換")
            .Items.Add("2：1行ごと検索。条件に合う場合、上から置換")
            .Items.Add("3：1行ごと検索。パターンに沿って文言生成")

            ' The first method is selected by default.
            .SelectedIndex = 0
        End With


        Exit Function
' Reports the error, then sets the failure result of 2.
Err_:
        MsgBox("エラー情報：" & Err.Description, , Me.Text)

        コンボ生成_置換方法 = 2
    End Function
End Class
