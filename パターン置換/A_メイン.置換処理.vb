' Runs a replacement over either the checked files in the form's list or the text currently shown
' in FT_表示. mod置換処理 first validates its inputs: there must be a target, at least one filled row
' among entries 1–35, and a compilable pattern when method 2 or 3 is chosen. It then calls ファイル置換
' once per checked file, or 文章置換 once for the displayed text. Both paths share the ByRef blStop
' flag and the progress bar, which advances 20 units per finished item. Results are 1 when
' validation fails, 2 when a runtime error is caught, and 0 otherwise.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports VBRuntimeHelpers = Microsoft.VisualBasic.CompilerServices.Utils
Imports System
Imports Microsoft.VisualBasic.Compatibility
Imports PtnReplace

Partial Friend Class A_メイン
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

#End Region 

#Region "その他置換対象関連"

    '   機能      :置換処理
    '
    '   返り値    :0=success(成功) 1=error
    '
    '   機能説明  :置換対象ファイル内の文字列(配列)を、引数に基づき置換する
    '
    '   備考      :なし
    Public Function mod置換処理(ByRef lngTrue As Integer, ByRef lngRc As Integer,
                      ByRef lng個別複数 As Integer, ByRef blStop As Boolean,
                      ByRef 検索対象 As Short, ByRef lngファイル一覧 As Integer,
                      ByRef Chチェックそのまま As Short,
                      ByRef T検出文字() As String,
                      ByRef C検出() As String, ByRef C置換() As String,
                      ByRef Ind置換() As Short, ByRef lng置換方法 As Integer,
                      ByRef str検出条件 As String, ByRef bl文字コード考慮 As Boolean,
                      ByVal m設定 As PtnReplace._設定) As Integer
        On Error GoTo Err_Renamed
        Dim i, n数, nLoop, r As Integer
        Dim strData, StrFile As String
        Dim blKaku As Boolean

        ' The value 1 stays the result for every validation exit below; only a full pass through
        ' the loop sets 0.
        mod置換処理 = 1 '初期設定
        ' Any 検索対象 other than 0 or 1 leaves r at 0, so it is reported as having no target.
        Select Case 検索対象
            Case 0 'ファイル指定の時
                r = lngファイル一覧
            Case 1 '現在処理中の文章の時
                r = 1
        End Select
        If r = 0 Then
            MsgBox("置換対象がありません。", , "mod置換処理")
            Call XmSetFocus(FT_置換元)
            Exit Function
        End If

        ' blKaku starts True and is cleared as soon as any row counts as filled. A row is filled
        ' when Xm検出_任意 returns 0 for the first character of its C検出 entry and its T検出文字 is
        ' non-empty. Both arrays must therefore reach index 35.
        blKaku = True
        If Xm検出_任意(VB.Mid(C検出(1), 1, 1)) = 0 And T検出文字(1) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(2), 1, 1)) = 0 And T検出文字(2) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(3), 1, 1)) = 0 And T検出文字(3) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(4), 1, 1)) = 0 And T検出文字(4) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(5), 1, 1)) = 0 And T検出文字(5) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(6), 1, 1)) = 0 And T検出文字(6) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(7), 1, 1)) = 0 And T検出文字(7) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(8), 1, 1)) = 0 And T検出文字(8) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(9), 1, 1)) = 0 And T検出文字(9) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(10), 1, 1)) = 0 And T検出文字(10) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(11), 1, 1)) = 0 And T検出文字(11) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(12), 1, 1)) = 0 And T検出文字(12) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(13), 1, 1)) = 0 And T検出文字(13) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(14), 1, 1)) = 0 And T検出文字(14) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(15), 1, 1)) = 0 And T検出文字(15) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(16), 1, 1)) = 0 And T検出文字(16) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(17), 1, 1)) = 0 And T検出文字(17) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(18), 1, 1)) = 0 And T検出文字(18) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(19), 1, 1)) = 0 And T検出文字(19) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(20), 1, 1)) = 0 And T検出文字(20) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(21), 1, 1)) = 0 And T検出文字(21) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(22), 1, 1)) = 0 And T検出文字(22) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(23), 1, 1)) = 0 And T検出文字(23) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(24), 1, 1)) = 0 And T検出文字(24) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(25), 1, 1)) = 0 And T検出文字(25) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(26), 1, 1)) = 0 And T検出文字(26) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(27), 1, 1)) = 0 And T検出文字(27) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(28), 1, 1)) = 0 And T検出文字(28) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(29), 1, 1)) = 0 And T検出文字(29) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(30), 1, 1)) = 0 And T検出文字(30) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(31), 1, 1)) = 0 And T検出文字(31) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(32), 1, 1)) = 0 And T検出文字(32) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(33), 1, 1)) = 0 And T検出文字(33) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(34), 1, 1)) = 0 And T検出文字(34) <> "" Then blKaku = False
        If Xm検出_任意(VB.Mid(C検出(35), 1, 1)) = 0 And T検出文字(35) <> "" Then blKaku = False

        If blKaku Then
            MsgBox("置換内容が入力されていません。", , "mod置換処理")
            If lng個別複数 = 0 Then
                Call XmSetFocus(CMB_置換方法)
            End If
            Exit Function
        End If

        ' Only methods 2 and 3 need a detection condition.
        If lng置換方法 = 2 Or lng置換方法 = 3 Then
            If str検出条件 = "" Then
                MsgBox("検出条件が入力されていません。", , "mod置換処理")
                P_正規表現.Enabled = True
                If lng個別複数 = 0 Then
                    Call XmSetFocus(FT_検出条件)
                End If
                Exit Function
            Else
                On Error GoTo エラー2
                ' Constructing the Regex is done only to trigger an exception on a malformed
                ' pattern, which jumps to エラー2. strData is not used afterward.
                strData = New System.Text.RegularExpressions.Regex(str検出条件).ToString()
                GoTo 正規表現OK
エラー2:
                MsgBox("正規表現に不備があります。", , "mod置換処理")
                Call XmSetFocus(FT_検出条件)
                Exit Function
正規表現OK:
                ' Restores the general handler so later errors return 2 instead of re-entering the
                ' regex message.
                On Error GoTo Err_Renamed
            End If
        End If

        ' The buttons are swapped only in single mode (lng個別複数 = 0), but they are restored
        ' unconditionally at the end.
        If lng個別複数 = 0 Then
            CB_置換.Visible = False : CB_中断.Visible = True
        End If
        ' blStop is cleared here and passed ByRef to each worker, so a stop request raised during
        ' one item ends the loop at the next iteration check.
        blStop = False
        Select Case 検索対象
            Case 0	   'ファイル指定の時
                n数 = 0
                ' Counts only checked entries so the progress maximum matches the work actually
                ' done. For example, 3 of 5 checked gives a Maximum of 60.
                For i = 0 To r - 1
                    If Me.LT_置換元ファイル一覧.GetItemChecked(i) = True Then
                        n数 = n数 + 1
                    End If
                Next i

            Case 1	   '現在処理中の文章の時
                r = 1
                n数 = 1

        End Select

        ' With no checked files, n数 is 0, the maximum is left unchanged, and the loop below
        ' processes nothing.
        If n数 > 0 Then PB_置換状況.Maximum = n数 * 20
        For nLoop = 0 To r - 1
            If blStop = True Then Exit For
            Select Case 検索対象
                Case 0  'ファイル指定の時
                    If Me.LT_置換元ファイル一覧.GetItemChecked(nLoop) = True Then
                        StrFile = VB6.GetItemString(LT_置換元ファイル一覧, nLoop) 'ファイル名取得
                        ' Character-code handling is enabled if either the argument or the setting
                        ' asks for it.
                        lngRc = ファイル置換(StrFile, lng置換方法, str検出条件, blStop, T検出文字, C置換, C検出, Ind置換, m設定, bl文字コード考慮 Or m設定.文字コード考慮)
                        ' A non-zero code stops the remaining files. The function still returns 0,
                        ' and the code reaches the caller through the ByRef lngRc.
                        If lngRc <> 0 Then Exit For

                        ' Processed files are unchecked unless in mode 1 or when Chチェックそのまま asks
                        ' to keep the checks. A rerun then skips them.
                        If lng個別複数 <> 1 And Chチェックそのまま = 0 Then Me.LT_置換元ファイル一覧.SetItemChecked(nLoop, False)
                        ' lngTrue is a running count owned by the caller, and the progress value
                        ' is derived from it. With 3 files, the second completion sets the value
                        ' to 40.
                        lngTrue = lngTrue + 1

                        PB_置換状況.Value = lngTrue * 20
                    End If
                Case 1  '現在処理中の文章の時
                    lngRc = 文章置換(lng置換方法, str検出条件, blStop, T検出文字, C置換, C検出, Ind置換, m設定)
                    If lngRc <> 0 Then Exit For
                    lngTrue = lngTrue + 1

                    PB_置換状況.Value = lngTrue * 20
                Case Else
            End Select
        Next nLoop

        CB_中断.Visible = False : CB_置換.Visible = True
        ' The bar is reset after a normal finish; the error path below does not reset it.
        PB_置換状況.Value = 0
        mod置換処理 = 0
        Exit Function
Err_Renamed:
        MsgBox("エラー情報：" & Err.Description, , "mod置換処理")
        CB_中断.Visible = False : CB_置換.Visible = True
        ' The value 2 distinguishes caught runtime errors from the validation result 1.
        mod置換処理 = 2

    End Function

    '   機能      :文章置換
    '
    '   返り値    :0=success(成功) 1=error
    '
    '   機能説明  :処理中の文章を置換する
    '
    '   備考      :当処理は、次の条件がそろった時実施される
    '             :・文章取得が完了している
    Private Function 文章置換(ByRef lng置換方法 As Integer,
                 ByRef str検出条件 As String, ByRef blStop As Boolean,
                 ByRef T検出文字() As String,
                 ByRef C置換() As String, ByRef C検出() As String,
                 ByRef Ind置換() As Short, ByVal m設定 As PtnReplace._設定) As Integer

        On Error GoTo Err_Renamed
        Dim blnTrue As Boolean
        Dim lngRc, lngMojiCode As Integer
        Dim Tsaishou, Tokikae, KEY As String
        Dim T_改行_元 As Boolean
        Dim i As Integer
        文章置換 = 1 '初期設定

        blnTrue = False
        T_改行_元 = False
        ' lngMojiCode is set to 0 here but is not passed on; the call below receives a literal 0.
        lngMojiCode = 0 'ファイルコードをUnicodeに
        KEY = ""
        ' The displayed text is both the source (Tsaishou) and the working copy (Tokikae) handed
        ' to Xm置換方法ごと. The method then writes Tokikae back to the display.
        Tokikae = FT_表示.Text
        Tsaishou = Tokikae
        ' Passes the current progress value so the per-method routine continues from where the
        ' caller's bar stands.
        i = PB_置換状況.Value

        lngRc = Xm置換方法ごと(Tsaishou, KEY, T_改行_元, blnTrue, i, lng置換方法,
                                Tokikae, str検出条件, blStop,
                                T検出文字, C置換, C検出, Ind置換, m設定,
                                Me, False, 0, "", "")

        ' The result is left at 1 here, and the display is not modified when the replacement
        ' routine fails.
        If lngRc <> 0 Then
            MsgBox("エラー情報：" & Err.Description, , "文章置換")
            Exit Function
        End If

        'ファイルへの出力ではなく、現在表示している文章の置換とする
        FT_表示.Text = ""
        ' Clearing first and then assigning SelectedText replaces the whole display content with
        ' the replaced text.
        FT_表示.SelectedText = Tokikae

        文章置換 = 0    ' 常に正常終了とする
        Exit Function
Err_Renamed:
        MsgBox("エラー情報：" & Err.Description, , "文章置換")
        文章置換 = 2
    End Function

#End Region
End Class
