' ---- 共通関数モジュール (GLOBAL) ----
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Imports PtnReplace.M_置換処理
Imports PtnReplace.M_共通定数

Imports System.Management
Imports System.Text.RegularExpressions


Public Module M_共通関数

#Region "定数定義"
    ''' <summary>
    ''' Caption of the error boxes that XmShellExec and XmSelCmbEx show before they return 2.
    ''' </summary>
    Private Const G_OBJECT As String = "M_共通関数" '(ユーティ各種)    'メッセージ表示用
#End Region

#Region "関数定義"


    ''' <summary>
    ''' Splits the comma-separated 拡張子 list and tests each entry as an end-anchored pattern against
    ''' ファイル名. A plain entry that matches sets the result to the match position that Xm正規表現チェック
    ''' returns. An entry starting with "^" is checked even after a plain match, and if it matches
    ''' it clears the result and stops the loop, so "" comes back. Any exception is swallowed, and
    ''' the function returns "" because the result is only assigned after the loop.
    ''' </summary>
    Function Xm拡張子チェック(ByVal 拡張子 As String, ByVal ファイル名 As String) As String


        Dim 正規表現_開始phrase As String = ""
        Dim MyPattern_phrase As String = ""
        Dim str検出文字 As String = ""
        Dim arry拡張子() As String = Nothing
        Dim 境界型 As Boolean

        Xm拡張子チェック = ""

        Try
            arry拡張子 = VB.Split(拡張子, ",")  '拡張子の内容を要素にコピー
            For Each 拡張子１ As String In arry拡張子    '順番にチェック
                ' A lone "^" is not long enough for this branch, so it is treated as a plain
                ' entry. For a "^" entry, the caret is stripped before the pattern is built.
                If VB.Left(VB.Trim(拡張子１), 1) = "^" And Len(VB.Trim(拡張子１)) > 1 Then
                    境界型 = True 'True:拡張子全てが条件を満たす場合のみ
                    正規表現_開始phrase = Xm正規表現用置換(VB.Mid(VB.Trim(拡張子１), 2)) & "$"
                Else
                    境界型 = False  'False:一つでも拡張子が該当する場合
                    ' Once a plain entry has matched, later plain entries are not rebuilt or
                    ' tested, so the first plain match wins.
                    If str検出文字 = "" Then
                        正規表現_開始phrase = Xm正規表現用置換(拡張子１) & "$"
                    End If
                End If

                ' "^" entries still run after a plain hit, so a later "^" entry can still cancel
                ' it.
                If str検出文字 = "" Or 境界型 = True Then
                    MyPattern_phrase = Xm正規表現チェック(VB.Trim(正規表現_開始phrase), ファイル名)
                    If MyPattern_phrase <> "" And 境界型 = True Then
                        str検出文字 = ""
                        Exit For
                    ElseIf MyPattern_phrase <> "" Then
                        str検出文字 = MyPattern_phrase
                    End If
                End If
            Next

            ' The result is the 0-based position as text, or "" when nothing matched or a "^"
            ' entry matched. A match at the start gives "0", which callers see as a hit because it
            ' is not empty.
            Xm拡張子チェック = str検出文字  '該当数値を返す
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Returns, as text, the 0-based index of the int回数-th case-insensitive match. The index counts
    ''' from the start of the whole myString, even when the search begins at the 1-based intStPos.
    ''' It returns "" when there are fewer matches, when int回数 is below 1, or on any error, such as
    ''' an invalid pattern or an intStPos below 1 rejected by Mid.
    ''' </summary>
    Function Xm正規表現チェック(ByRef myPattern As String, ByVal myString As String, _
        Optional ByVal int回数 As Integer = 1, Optional ByVal Rev As Boolean = False, Optional ByVal intStPos As Integer = 1) As String

        Dim Findcount As Integer
        Dim nPos As Integer
        Dim objMat As Match
        Xm正規表現チェック = ""
        objMat = Nothing
        Findcount = 1
        nPos = 1

        On Error GoTo L0

        ' Only the tail from intStPos onward is searched, so match indexes are relative to that
        ' tail and are shifted back when the result is built.
        myString = VB.Mid(myString, intStPos)

        If Rev = False Then
            objMat = Regex.Match(myString, myPattern, RegexOptions.IgnoreCase Or RegexOptions.Compiled)
        Else
            ' With Rev, RightToLeft makes NextMatch walk from the end, so int回数 = 1 gives the last
            ' match.
            objMat = Regex.Match(myString, myPattern, RegexOptions.IgnoreCase Or RegexOptions.Compiled Or RegexOptions.RightToLeft)
        End If

        Do While objMat.Success
            If objMat.Success = False Then Exit Do
            If Findcount = int回数 Then
                Xm正規表現チェック = CStr(objMat.Index)
                If IsNumeric(Xm正規表現チェック) = False Then
                    Exit Do
                End If
                ' The index is converted back to the full string. For example, with myString
                ' "abcabc", pattern "b" and intStPos 3, the search text is "cabc" and the match
                ' index is 2. The result is 2 + 3 - 1 = "4", which is the second "b" in the
                ' original.
                Xm正規表現チェック = CStr(XmStrToDec(Xm正規表現チェック) + CDec(intStPos) - 1)
                Exit Do
            End If
            nPos = VB.InStr(nPos, myString, objMat.Value, CompareMethod.Text) + 1
            objMat = objMat.NextMatch
            Findcount += 1
        Loop
L0:
    End Function


    ''' <summary>
    ''' Counts the non-overlapping, case-insensitive matches. An invalid pattern throws to the
    ''' caller because there is no handler here.
    ''' </summary>
    Function Xmヒット数チェック(ByRef myPattern As String, ByRef myString As String) As Integer
        Dim objMatches As MatchCollection
        Xmヒット数チェック = 0
        objMatches = Nothing
        objMatches = Regex.Matches(myString, myPattern, RegexOptions.IgnoreCase)
        Xmヒット数チェック = objMatches.Count
    End Function

    ''' <summary>
    ''' True only for combo codes "2", "4", "5", "6", "7" and "8", the codes for which Xm検出対象取得
    ''' returns a pattern that consumes characters. "1" (literal text) and "3" (end anchor) give
    ''' False.
    ''' </summary>
    Function Xm検出_任意(ByVal str検出 As String) As Boolean
        Xm検出_任意 = False
        If Xmコンボコード取得(str検出) = "2" _
         Or Xmコンボコード取得(str検出) = "4" _
         Or Xmコンボコード取得(str検出) = "5" _
         Or Xmコンボコード取得(str検出) = "6" _
         Or Xmコンボコード取得(str検出) = "7" _
         Or Xmコンボコード取得(str検出) = "8" Then

            Xm検出_任意 = True
        End If
    End Function

    ''' <summary>
    ''' Extracts the code before the full-width colon of a combo item, so "2：xxx" gives "2". Text
    ''' without that colon comes back whole, and Nothing or "" comes back as "".
    ''' </summary>
    Function Xmコンボコード取得(ByRef srtText As String) As String
        Dim ii As Short

        Xmコンボコード取得 = srtText & ""

        If srtText = "" Then
            Exit Function
        End If

        ii = VB.InStr(srtText, "：")
        If ii Then
            Xmコンボコード取得 = VB.Left(srtText, ii - 1) & ""
            ' The code text "(ｽﾍﾟｰｽ)" is mapped to a single space character.
            If Xmコンボコード取得 = "(ｽﾍﾟｰｽ)" Then
                Xmコンボコード取得 = " "
            End If
        End If
    End Function

    '-------------------------------------------------
    '  InStr関数強化
    '説明    開始位置から区切り文字までの文字列を返す
    '        XmInStr(Str1, Str2, StartPos, FindPos)
    '                            [ 省略可 ] [ 省略可 ]
    '  備考  FindPos には区切り文字の位置を返す
    '-------------------------------------------------
    Function XmInStr(ByVal str1 As String, ByVal str2 As String, _
                         Optional ByRef StartPos As Object = Nothing, Optional ByRef FindPos As Object = Nothing) As String


        ' str1:検索対象文字列
        ' str2:区切り文字列
        '開始位置
        Dim ii_Pos2 As Integer

        ' 引数の初期化処理
        str1 = str1 & ""
        str2 = str2 & ""
        If str1.Length = 0 Or str2.Length = 0 Then
            XmInStr = ""
            Exit Function         '0以下
        End If

        ' 開始位置が省略の場合、先頭にセット
        If VB.VarType(StartPos) = VariantType.Error Then ii_Pos2 = 1 Else ii_Pos2 = CInt(StartPos)
        ' When StartPos is omitted it holds Nothing, and CInt(Nothing) yields 0, which this line
        ' turns into 1.
        If ii_Pos2 = 0 Then ii_Pos2 = 1 '0以下

        ' 開始位置から検索
        Dim ii As Integer = VB.InStr(ii_Pos2, str1, str2)

        ' When the delimiter is found at or after the start, the trimmed text up to it is
        ' returned. Otherwise the trimmed rest of str1 is returned. For example, XmInStr("12：abc",
        ' "：") returns "12" and sets FindPos to 3.
        If ii >= ii_Pos2 Then
            Dim ii_len As Integer = ii - ii_Pos2                    '文字列終端
            XmInStr = VB.Trim(VB.Mid(str1, ii_Pos2, ii_len))
        Else
            XmInStr = VB.Trim(VB.Mid(str1, ii_Pos2))
        End If

        ' 絶対位置が省略でない場合 セットしてリターン
        If VB.VarType(FindPos) <> VariantType.Error Then
            ' FindPos receives the 1-based delimiter position, or 0 when the delimiter is absent.
            ' It is left unchanged by the early exit on empty input.
            FindPos = ii
        End If
    End Function

    ''' <summary>
    ''' Edits Moji in place through the Mid statement, so the caller's string changes. XmShellExec
    ''' uses it so that Trim can strip a null-padded buffer.
    ''' </summary>
    Sub XmCnvZeroToSpace(ByRef Moji As String)
        '----   図説
        '    文字列の中にChr(0)がある場合、スペースに変換
        ' 文字列長単位に処理
        Dim i_Len As Short
        For i_Len = 1 To Len(Moji)
            ' ひとつづつ変換
            If VB.Mid(Moji, i_Len, 1) = vbNullChar Then
                Mid(Moji, i_Len, 1) = Space(1)
            End If
        Next i_Len
    End Sub

    '-------------------------------------------------
    '  文字列→デシマル
    '説明   数値として解釈できない文字列は0を返す
    '-------------------------------------------------
    '-
    ' - 文字列 → デシマル 変換実行関数
    '-
    Function XmStrToDec(ByRef strBuff As String) As Decimal

        ' Blank or whitespace-only text and text that IsNumeric rejects both give 0. Callers
        ' therefore cannot tell a real 0 from bad input.
        If VB.Trim(strBuff) = "" Then
            XmStrToDec = 0
        ElseIf IsNumeric(strBuff) Then
            XmStrToDec = CDec(strBuff)
        Else
            XmStrToDec = 0
        End If


    End Function


    ''' <summary>
    ''' The argument is ignored. A TAB keystroke is sent to the active window, so focus moves to the
    ''' next control in tab order.
    ''' </summary>
    Sub XmNextFocus(ByRef dummy As Object)

        System.Windows.Forms.SendKeys.Send("{TAB}")

    End Sub

    Sub XmSetFocus(ByRef ctl As System.Windows.Forms.Control)


        On Error GoTo L0
        '----   図説
        '  復帰時、一旦SetFocusしないとオブジェクトの使用可否が反映されない
        '      Disenable時はエラー発生する

        If ctl.Visible = True And ctl.Enabled = True Then
            ' Controlにフォーカスセット
            ctl.Focus()
        End If
        ' Keeps the normal path from running into the error label. Any error from Focus is
        ' swallowed there.
        Exit Sub
L0:
    End Sub

    ''' <summary>
    ''' W_Form is late-bound, so any object with an Enabled property works. Callers pass False
    ''' before long work and True afterwards to pair the wait cursor with the disabled form.
    ''' </summary>
    Sub XmFormEnabled(ByRef W_Form As Object, ByRef flg As Boolean)


        ' フォームのエナーブル制御
        W_Form.Enabled = flg

        ' マウスカーソルの調整
        If flg = True Then
            ' Cursor.Current is not persistent: it lasts only until the cursor is next updated by
            ' message processing.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        End If

    End Sub

    ' SUMMARY:
    '-------------------------------------------------
    '         フォルダ検索コールバック関数 デフォルトフォルダ
    '説明      表示デフォルト位置を指定する
    '         lpData変数に初期フォルダをセットしておき、コールバックで
    '         使用する。
    '-------------------------------------------------
    Function XmBrowseCallbackProc(ByVal hWnd As Integer, ByVal uMsg As Integer, ByVal lParam As Integer, ByVal lpData As Integer) As Integer

        ' 変数定義
        Dim lngRet As Integer                                       'SendMessage戻り値
        ' The buffer is 1024 characters long, so at most that much of the folder path at lpData is
        ' copied.
        Dim Buffer As VB6.FixedLengthString = New VB6.FixedLengthString(1024)  ' Return value buffer
        Dim wStr As String = ""      '名称


        '----   初期処理
        XmBrowseCallbackProc = 0                                    '戻り値の初期化

        '----   メイン処理
        Select Case uMsg
            ' All messages return 0. Only the initialization message pre-selects a folder. The
            ' copied text is cut at its first null character, and the resulting path is sent with
            ' wParam 1, meaning lParam carries a path string rather than an ID list.
            Case 1                                                  ' BFFM_INITIALIZED
                ' 復帰したデフォルトフォルダをSelectフォルダに指定
                MoveMemory(Buffer.Value, lpData, Len(Buffer.Value))             ' Copy the folder name into Buffer
                wStr = Buffer.Value
                If VB.InStr(wStr, vbNullChar) > 0 Then
                    wStr = VB.Mid(wStr, 1, VB.InStr(wStr, vbNullChar) - 1)             ' End of the string
                End If
                lngRet = SendMessage(hWnd, 1126, 1, wStr)                   ' BFFM_SETSELECTIONA

        End Select

    End Function

    '-------------------------------------------------
    '   シェル実行 (終了まで待ち)
    '説明    コマンドを実行し、終了まで待つ
    '-------------------------------------------------

    Function XmShellExec(ByRef shell内容 As String) As Integer

        ' 変数定義
        Dim windowsディレクト名称 As VB6.FixedLengthString = New VB6.FixedLengthString(256)
        Dim lngRetCd As Integer
        Dim lngHwnd As Integer

        Dim vntShell処理 As Object
        Dim strShell処理 As String
        Dim strShell実行 As String

        XmShellExec = 0

        On Error GoTo L0

        vntShell処理 = GetWindowsDirectory(windowsディレクト名称.Value, Len(windowsディレクト名称.Value))
        XmCnvZeroToSpace(windowsディレクト名称.Value)
        strShell実行 = Trim(windowsディレクト名称.Value)
        If VB.Right(VB.Trim(strShell実行), 1) <> "\" Then
            strShell実行 = VB.Trim(strShell実行) & "\"
        End If
        strShell実行 = strShell実行 & "system32\command.com"

        ' The command runs through cmd.exe /c, so it may contain shell syntax such as redirection
        ' or "&&".
        strShell処理 = "cmd.exe /c " & shell内容


        ' Window style 0 hides the command window, and Wait True blocks until the command
        ' finishes.
        lngHwnd = Shell(strShell処理, 0, True)

        ' Polls IsWindow on the value Shell returned, pumping messages with DoEvents until it
        ' reports that the handle is not a window.
        Do
            lngRetCd = IsWindow(lngHwnd)
            If lngRetCd = 0 Then Exit Do
            System.Windows.Forms.Application.DoEvents()
        Loop

        Exit Function


' The return value only says whether launching raised an error (0 for none, 2 after the message
' box). It does not carry the command's exit code.
L0:
        MsgBox("エラー情報：" & Err().Description, MsgBoxStyle.OkOnly, G_OBJECT)
        XmShellExec = 2

    End Function

    '-------------------------------------------------
    '   デフォルト選択コンボ
    '説明    初期Codeでデフォルト選択コンボボックスの内容を検索し
    '               カレント状態にする
    '-------------------------------------------------
    Function XmSelCmbEx(ByRef ctl As System.Windows.Forms.ComboBox, ByRef strInitCd As String) As Integer

        ' 変数定義
        Dim strWk As String
        Dim strCrrt As String
        Dim intWk As Integer

        On Error GoTo L0

        '----   図説
        ' 各Itemを検索し、一致したらリターン
        XmSelCmbEx = 0
        ' The selection is cleared first, so if no item matches the combo ends up with nothing
        ' selected and the function still returns 0.
        ctl.SelectedIndex = -1

        ' 値が一致するまで検索
        For intWk = 0 To ctl.Items.Count - 1
            strWk = CStr(ctl.Items(intWk))
            ' The code is the trimmed text before "：". An item without the colon is compared as
            ' its whole trimmed text. Unlike Xmコンボコード取得, "(ｽﾍﾟｰｽ)" is not mapped to a space here.
            strCrrt = XmInStr(CStr(ctl.Items(intWk)), "：")
            If strCrrt = strInitCd Then
                ctl.SelectedIndex = intWk
                Exit For
            End If
        Next intWk
        Exit Function

L0:
        MsgBox("エラー情報：" & Err().Description, MsgBoxStyle.OkOnly, G_OBJECT)
        XmSelCmbEx = 2
        Exit Function
    End Function


    ''' <summary>
    ''' Maps a combo code to a regex fragment. "2" matches any run of characters except a newline.
    ''' "4" matches one character that is not an ASCII letter or digit and not in the listed
    ''' hiragana, katakana or kanji ranges, and "5" matches the same or the end of the string. "3"
    ''' is the end anchor, "6" one or more spaces, "7" a run without commas, and "8" one or more
    ''' non-spaces. "1" and unknown codes give "".
    ''' </summary>
    Function Xm検出対象取得(str検出 As String) As String
        Select Case str検出
            Case "2" : Xm検出対象取得 = ".*"
            Case "4" : Xm検出対象取得 = "[^a-zA-Z0-9ぁ-んァ-ヴ一-龠]"
            Case "5" : Xm検出対象取得 = "([^a-zA-Z0-9ぁ-んァ-ヴ一-龠]|$)"
            Case "3" : Xm検出対象取得 = "$"
            Case "6" : Xm検出対象取得 = " +"
            Case "7" : Xm検出対象取得 = "[^,]*"
            Case "8" : Xm検出対象取得 = "[^ ]+"
            Case Else : Xm検出対象取得 = ""
        End Select
    End Function

    ''' <summary>
    ''' Builds one pattern by concatenating slots l検出引継Cnt through 35. Code "1" slots contribute
    ''' their T検出文字 text via Xm正規表現用置換, and other slots contribute Xm検出対象取得 fragments. A start above
    ''' 35 gives "", and a negative start throws.
    ''' </summary>
    Function Xm正規表現用文字列生成(ByVal C検出() As String, ByVal T検出文字() As String, ByVal l検出引継Cnt As Integer) As String

        Dim ii As Integer
        Dim p_strPattern As String

        p_strPattern = ""
        ' The arrays are passed ByVal, so ReDim Preserve pads local copies to index 35 without
        ' touching the caller's arrays. Padded slots hold Nothing, yield code "" and add nothing
        ' to the pattern.
        If VB.UBound(C検出, 1) < 35 Then
            ReDim Preserve C検出(35)
        End If
        If VB.UBound(T検出文字, 1) < 35 Then
            ReDim Preserve T検出文字(35)
        End If

        For ii = l検出引継Cnt To 35
            If Xmコンボコード取得(C検出(ii)) = "1" Then
                p_strPattern = p_strPattern & Xm正規表現用置換(T検出文字(ii))
            Else
                p_strPattern = p_strPattern & Xm検出対象取得(Xmコンボコード取得(C検出(ii)))
            End If
        Next


        Return p_strPattern


    End Function


    ''' <summary>
    ''' Returns, as text, the 1-based position of Key, skipping an occurrence that lies between the
    ''' first pair of 範囲記号 characters. For example, with the text "a,b",c, Key "," and a double
    ''' quote as 範囲記号, the first comma (position 3) is inside quotes 1 to 5. The recursive search of
    ''' ",c" finds 1, giving 1 + 5 = 6.
    ''' </summary>
    Function InStrEx(ByVal 内容 As String, ByVal Key As String, ByVal 範囲記号 As String, Optional ByVal compare As CompareMethod = CompareMethod.Text) As String
        Dim ibkStart As Integer
        Dim ibkStartKey As Integer
        Dim ibkEndKey As Integer
        Dim strWk As String

        ibkStart = InStr(内容, Key, compare)
        ' Quote characters are always compared as text, whatever compare says. Only the first and
        ' second occurrences are used at this level, and recursion handles later pairs.
        ibkStartKey = InStr(内容, 範囲記号, CompareMethod.Text)
        ibkEndKey = InStr((ibkStartKey + 1), 内容, 範囲記号, CompareMethod.Text)

        If ibkStart > 0 Then
            If ibkStart > ibkStartKey Then
                If ibkStartKey > 0 And ibkEndKey > 0 Then
                    If ibkStartKey < ibkStart And ibkStart < ibkEndKey Then
                        strWk = Mid(内容, (ibkEndKey + 1))
                        ibkStart = CInt(InStrEx(strWk, Key, 範囲記号, compare))
                        If ibkStart > 0 Then ibkStart = ibkStart + ibkEndKey
                    End If
                ElseIf ibkStartKey > 0 Then
                    ' A Key after an opening quote that is never closed counts as not found and
                    ' gives 0.
                    ibkStart = 0
                End If

            End If
        End If

        InStrEx = ibkStart

    End Function

    Function ReplaceEx(ByVal Expression As String, ByVal Find As String, ByVal Replacement As String) As String
        Dim strWk As String = ""

        strWk = Replace(Expression, Find, Replacement, Compare:=CompareMethod.Text)

        '１度置換して見つかった場合は再帰処理（置換文字列が検索文字列を含む場合は終わらないので１度だけ）
        If InStr(strWk, Find) > 0 And InStr(Replacement, Find) = 0 Then
            ' Recursion repeats until Find disappears. For example, "aaaa" with "aa" replaced by
            ' "a" gives "aa" and then "a". The recursion is skipped when Replacement contains
            ' Find, because the text would never run out of matches.
            strWk = ReplaceEx(strWk, Find, Replacement)
        End If

        ReplaceEx = strWk

    End Function


    ''' <summary>
    ''' Compares whole item text, unlike XmSelCmbEx, which compares only the code. Returns the first
    ''' matching index, or -1, without changing the selection.
    ''' </summary>
    Function MGetCmbIndex(ByVal ctl As System.Windows.Forms.ComboBox, ByVal strData As String) As Integer
        Dim ii As Integer
        Dim strCnbData As String

        MGetCmbIndex = -1
        For ii = 0 To ctl.Items.Count - 1
            strCnbData = CStr(ctl.Items(ii))
            If strCnbData = strData Then
                MGetCmbIndex = ii
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Only ctl and its direct children are recolored. Controls nested inside child containers keep
    ''' their color.
    ''' </summary>
    Public Sub Xm背景色一括変更(ByVal ctl As Control, ByVal BackColor As System.Drawing.Color)
        ctl.BackColor = BackColor

        For Each FC As Control In ctl.Controls
            FC.BackColor = BackColor
        Next

    End Sub


    '-------------------------------------------------
    '   MACアドレス取得
    '説明    稼働しているLANカードのMACアドレスを取得する
    '-------------------------------------------------
    Function XmMACアドレス取得() As String
        Dim retstr As String = ""
        'ManagementObjectで取得する
        Dim obj As ManagementObject
        Dim query1 As New ManagementObjectSearcher( _
                        "SELECT * FROM Win32_NetworkAdapterConfiguration " & _
                        "WHERE MACAddress is not null")
        Dim queryCol1 As ManagementObjectCollection = query1.Get

        ' When several adapters have IPEnabled set, the last one in WMI enumeration order wins.
        ' The result is "" when none has it set.
        For Each obj In queryCol1
            ' IPEnabled = (True|False) 稼働中ならTrue
            If obj("IPEnabled") Then
                retstr = obj("MacAddress")
            End If
        Next obj
        queryCol1.Dispose()
        query1.Dispose()
        Return retstr

    End Function

    ''' <summary>
    ''' Interleaves the characters of the two strings, then appends the rest of the longer one. For
    ''' example, "abc" and "12" give "a1b2c".
    ''' </summary>
    Function Xm文字混在(ByVal str文字1 As String, ByVal str文字2 As String) As String

        Dim ii As Integer
        Dim jj As Integer
        Dim strWork As String

        strWork = ""

        '   文字の短い方の長さを取得
        jj = CInt(IIf(Len(str文字1) < Len(str文字2), Len(str文字1), Len(str文字2)))


        For ii = 1 To jj
            strWork = strWork & Mid(str文字1, ii, 1)
            strWork = strWork & Mid(str文字2, ii, 1)
        Next
        ' Mid past the end of the shorter string returns "", so only the longer string's remainder
        ' is actually appended.
        strWork = strWork & Mid(str文字1, jj + 1)
        strWork = strWork & Mid(str文字2, jj + 1)

        Return strWork

    End Function


#End Region

#Region "暗号化・復号関連"
    ''' <summary>
    ''' Encodes str as UTF-8, encrypts it with DES and returns Base64. Both the key and the IV come
    ''' from the same key bytes, so identical input and key always give identical output, and
    ''' XmDecryptString needs the same key string.
    ''' </summary>
    Public Function XmEncryptString(ByVal str As String, ByVal key As String) As String
        'strを暗号化する
        Dim byteString As Byte() = System.Text.Encoding.UTF8.GetBytes(str)

        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
        'キーをセットする
        Dim byteKey As Byte() = System.Text.Encoding.UTF8.GetBytes(key)
        ' DES needs an 8-byte key, and ResizeBytesArray fits the UTF-8 key bytes to that length.
        des.Key = ResizeBytesArray(byteKey, des.Key.Length)
        des.IV = ResizeBytesArray(byteKey, des.IV.Length)

        '暗号化する
        Dim ms As New System.IO.MemoryStream()
        Dim encStream As New System.Security.Cryptography.CryptoStream( _
            ms, des.CreateEncryptor(), _
            System.Security.Cryptography.CryptoStreamMode.Write)
        encStream.Write(byteString, 0, byteString.Length)
        ' FlushFinalBlock writes the last padded block. Without it, ms.ToArray would miss the tail
        ' of the ciphertext.
        encStream.FlushFinalBlock()
        Dim byteEncrypted As Byte() = ms.ToArray()
        encStream.Close()
        ms.Close()

        Return System.Convert.ToBase64String(byteEncrypted)
    End Function

    ''' <summary>
    ''' Reverses XmEncryptString. Invalid Base64 throws FormatException, and nothing here catches
    ''' errors, so any failure reaches the caller.
    ''' </summary>
    Public Function XmDecryptString(ByVal str As String, ByVal key As String) As String
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
        '読み込む暗号化された文字列をByte配列にする
        Dim byteString As Byte() = System.Convert.FromBase64String(str)
        'キーをセットする
        Dim byteKey As Byte() = System.Text.Encoding.UTF8.GetBytes(key)
        ' The key and IV must be derived exactly as in XmEncryptString, or the bytes will not
        ' decrypt back.
        des.Key = ResizeBytesArray(byteKey, des.Key.Length)
        des.IV = ResizeBytesArray(byteKey, des.IV.Length)

        '複号化する
        Dim ms As New System.IO.MemoryStream(byteString)
        Dim encStream As New System.Security.Cryptography.CryptoStream( _
            ms, des.CreateDecryptor(), _
            System.Security.Cryptography.CryptoStreamMode.Read)
        Dim sr As New System.IO.StreamReader(encStream, System.Text.Encoding.UTF8)
        Dim TBox_Str As String = sr.ReadToEnd()
        sr.Close()
        encStream.Close()
        ms.Close()

        Return TBox_Str
    End Function

    ''' <summary>
    ''' Fits bytes into exactly newSize bytes. Shorter input is copied to the front and the rest is
    ''' zero-filled. Longer input is folded in by XOR, wrapping around. For example, with 10 bytes
    ''' and newSize 8, bytes 8 and 9 are XORed into positions 0 and 1.
    ''' </summary>
    Private Function ResizeBytesArray(ByVal bytes As Byte(), ByVal newSize As Integer) As Byte()
        Dim newBytes(newSize - 1) As Byte
        If bytes.Length <= newSize Then
            Dim i As Integer
            For i = 0 To bytes.Length - 1
                newBytes(i) = bytes(i)
            Next i
        Else
            Dim j As Integer = 0
            Dim i As Integer
            For i = 0 To bytes.Length - 1
                newBytes(j) = newBytes(j) Xor bytes(i)
                j += 1
                If j >= newBytes.Length Then
                    j = 0
                End If
            Next i
        End If
        Return newBytes
    End Function
#End Region

#Region "アプリケーション設定用フォルダ操作"
    ''' <summary>
    ''' 各自の実行ファイルの設定用フォルダ位置を返す
    ''' </summary>
    ''' <returns>設定用フォルダのパス</returns>
    ''' <remarks></remarks>
    Public Function GetSettingPath() As String

        Dim wDirIniPath As String
        Dim lpFldPath As String

        '(1) 個別アプリケーション環境設定ファイル用フォルダ
        '    ユーザーごとのApplication Dataフォルダ
        lpFldPath = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        ' 会社名・製品名のフォルダパスを作成
        wDirIniPath = System.IO.Path.Combine(lpFldPath, Application.CompanyName & System.IO.Path.DirectorySeparatorChar & Application.ProductName & System.IO.Path.DirectorySeparatorChar)

        ' The path is under the user's ApplicationData folder, built as CompanyName\ProductName\
        ' with a trailing separator. The folder itself is not created here.
        Return wDirIniPath

    End Function
#End Region

End Module
