' Replaces text in one file and logs replacements into a result grid. ファイル置換 reads the file as
' bytes, detects its character code, decodes it to a string, passes that text and the search and
' replace settings to M_置換処理.Xm置換方法ごと, and writes the returned text back. Unless test mode is
' checked, the original is first renamed to a timestamped .bak file, the new text is written under
' the original name, and the backup is deleted afterwards unless it is read-only. The result is 0
' when the file was processed or skipped, 1 for an early exit and 2 for a runtime error. B置換一覧追加
' appends one numbered row to the grid on g置換一覧.
Imports System.Text
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility
Imports PtnReplace

Partial Friend Class A_メイン
    Inherits System.Windows.Forms.Form

    'グリッド編集用
    'コード判別用

    '============================================
    '　ファイル置換
    '============================================
    Private Function ファイル置換(ByRef strファイル名 As String, _
                            ByRef lng置換方法 As Integer, _
                            ByRef str検出条件 As String, _
                            ByRef blStop As Boolean, _
                            ByRef T検出文字() As String, _
                            ByRef C置換() As String, _
                            ByRef C検出() As String, _
                            ByRef Ind置換() As Short, _
                             ByVal m設定 As _設定, _
                             ByVal bl文字コード考慮 As Boolean) As Integer

        ' Errors raised before the backup rename go to Err_Exe, which shows the message and
        ' returns Err_Stop (2).
        On Error GoTo Err_Exe

        Dim strBuf As String
        Dim blShori As Boolean
        Dim blErr As Boolean
        Dim blちょん As Boolean

        Dim strRet As String

        Dim T() As Byte
        Dim hen As String
        Dim strコード言語 As String

        Const Err_Exit As Integer = 1   'エラー終了
        Const Err_Stop As Integer = 2   '中止

        Dim intFileNo As Short

        ファイル置換 = Err_Exit
        ' The result was set to Err_Exit beforehand, so each Exit Function below returns 1.
        blShori = False '←初期設定
        blErr = False
        blちょん = False
        strRet = ""
        strBuf = ""

        blShori = True

        '処理対象ファイルあり
        hen = Dir(strファイル名) 'ファイル名
        ' Dir returns an empty string when no file matches the name.
        If hen = "" Then
            MsgBox("エラー情報：指定されたファイルが見つかりません。", MsgBoxStyle.OkOnly, "ファイル置換")
            Exit Function
        End If

        ' A zero-length file returns 1 without being read or renamed.
        If FileLen(strファイル名) <= 0 Then Exit Function

        ' The upper bound is one less than the length, so a 10-byte file gives T(0 to 9) and
        ' FileGet fills the whole array.
        ReDim T(CInt(FileLen(strファイル名) - 1))

        intFileNo = CShort(FreeFile())
        FileOpen(intFileNo, strファイル名, OpenMode.Binary)
        FileGet(intFileNo, T)
        ' FileClose with no argument closes every file opened through FileOpen.
        FileClose()

        If bl文字コード考慮 Then

            ' Each recognised code name has its own decoder; any other name is read again as text
            ' with Encoding.Default.
            strコード言語 = objNonCode.GetCodeName(T)

            Select Case strコード言語

                Case "SJIS"
                    strBuf = objNonCode.SJIS_To_VbUnicode(T)
                Case "JIS"
                    strBuf = objNonCode.JIS_To_VbUnicode(T)
                Case "UNICODE"
                    strBuf = objNonCode.UNICODE_To_VbUnicode(T)
                Case "UTF7"
                    strBuf = objNonCode.UTF7_To_VbUnicode(T)
                Case "EUC"
                    strBuf = objNonCode.EUC_To_VbUnicode(T)
                Case "UTF8"
                    strBuf = objNonCode.UTF8_To_VbUnicode(T)
                Case Else
                    Dim SR As StreamReader
                    SR = New StreamReader(strファイル名, System.Text.Encoding.Default)
                    strBuf = SR.ReadToEnd() : SR.Close() : SR.Dispose() : SR = Nothing
            End Select

        Else

            ' Detection still runs so that EUC and UTF7 files raise a warning; answering No sets
            ' blStop and returns 1.
            strコード言語 = objNonCode.GetCodeName(T)

            If (strコード言語 = "EUC") Or (strコード言語 = "UTF7") Then
                If (MsgBox(Dir(strファイル名) & " は文字化けする可能性があります。このまま続行しますか？", MsgBoxStyle.YesNo, "ファイル置換") = MsgBoxResult.No) Then
                    blShori = False
                    blStop = True
                    Exit Function
                End If
            End If

            Dim SR As StreamReader
            SR = New StreamReader(strファイル名, System.Text.Encoding.Default)
            strBuf = SR.ReadToEnd() : SR.Close() : SR.Dispose() : SR = Nothing

        End If

        ' hen keeps the decoded text and is passed to Xm置換方法ごと together with strBuf.
        hen = strBuf

        '　最初に検出パターンの正規表現チェック
        If lng置換方法 = 2 Or lng置換方法 = 3 Then
            Dim str検出 As String
            str検出 = ""
            ' The probe runs against the whole buffer with LF line breaks, where "(?m)" lets "^"
            ' and "$" match at each line as they do in the line-by-line replacement.
            str検出 = "(?m)" & str検出条件
            ' An empty result means the pattern found nothing, so the file is skipped.
            If M_共通関数.Xm正規表現チェック(str検出, Replace(strBuf, vbCrLf, vbLf), 1, False, 1) = "" Then
                blShori = False
            End If
        End If

        ' A skipped file returns 0 before any rename, so it stays unchanged.
        If Not blShori = True Then Return 0

        Dim intCounter As Integer
        Dim lng開始 As Integer
        Dim TargetAge As Integer
        Dim バックアップファイル名 As String
        ' The counter starts from the progress bar's current value.
        intCounter = PB_置換状況.Value

        'Rename時にエラーが起こる場合(権限だと思うが)
        On Error GoTo Err_Return

        ' In replace mode the original name gets a timestamp and ".bak" appended, which frees the
        ' original path for the output; in test mode no file is moved.
        If Ch_置換テスト.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            バックアップファイル名 = strファイル名 & VB6.Format(Now, "YYYYMMDDhhmmss") & ".bak"
            Rename(strファイル名, バックアップファイル名)
        Else
            バックアップファイル名 = strファイル名
        End If

        lng開始 = CInt(DateAndTime.Timer)
        TargetAge = 5
        On Error GoTo Err_Return
' On the normal path lng開始 has just been set, so the five-second check passes and control falls
' through.
Err_Return:
        System.Windows.Forms.Application.DoEvents()
        If DateAndTime.Timer >= (lng開始 + TargetAge) Then
            MsgBox(バックアップファイル名 & "が存在しません。", MsgBoxStyle.OkOnly, "ファイル置換")
            Exit Function
        End If

        On Error GoTo Err_Exe

        Dim Err_Code As Integer
        Err_Code = M_置換処理.Xm置換方法ごと(hen, strファイル名, blちょん, blErr, intCounter, lng置換方法, strBuf, _
                    str検出条件, blStop, T検出文字, C置換, C検出, Ind置換, m設定, Me, False, 0, "", "")

        ' A nonzero code shows Err.Description and returns 1.
        If Err_Code <> 0 Then
            MsgBox("エラー情報：" & Err.Description, MsgBoxStyle.OkOnly, "ファイル置換")
            Exit Function
        End If

        If Ch_置換テスト.CheckState = System.Windows.Forms.CheckState.Unchecked Then

            strRet = strBuf
            ' A header text from the settings is placed before the whole result only when blちょん
            ' came back True and コメント追加文章先頭 is set.
            If blちょん Then
                If Not m設定.説明文 = "" And m設定.コメント追加文章先頭 = True Then strRet = m設定.説明文 & vbCrLf & strRet
            End If

            If bl文字コード考慮 Then

                ' The result is encoded back to the code detected on reading.
                Select Case strコード言語

                    Case "SJIS"
                        T = objNonCode.VbUnicode_To_SJIS(strRet)
                    Case "UNICODE"
                        T = objNonCode.VbUnicode_To_UNICODE(strRet, False)
                    Case "JIS"
                        T = objNonCode.VbUnicode_To_JIS(strRet)
                    Case "EUC"
                        T = objNonCode.VbUnicode_To_EUC(strRet)
                    Case "UTF7"
                        T = objNonCode.VbUnicode_To_UTF7(strRet)
                    Case "UTF8"
                        T = objNonCode.VbUnicode_To_UTF8(strRet, False)
                End Select

                ' The original was renamed away, so this creates a new file under the original
                ' name.
                intFileNo = CShort(FreeFile())
                FileOpen(intFileNo, strファイル名, OpenMode.Binary)
                FilePut(intFileNo, T)
                FileClose(intFileNo)

            Else

                ' Print adds no line break, so the text keeps its own ending.
                intFileNo = CShort(FreeFile())
                ' Output mode writes the text with the runtime's default text encoding.
                FileOpen(intFileNo, strファイル名, OpenMode.Output)
                Print(intFileNo, strRet)
                FileClose(intFileNo)

            End If

        End If

        ' Both the error and the stop case return 1 after the message.
        If blErr Then
            MsgBox("置換エラーファイル名：" & strファイル名, MsgBoxStyle.OkOnly, "ファイル置換")
            Exit Function

        ElseIf blStop = True Then
            MsgBox("処理を中断しました。 " & vbCrLf & strファイル名 & "  ", MsgBoxStyle.OkOnly, "ファイル置換")
            Exit Function
        Else
            If Ch_置換テスト.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                ' The read-only check is limited to replace mode because in test mode the backup
                ' name is the original file itself.
                If (GetAttr(バックアップファイル名) And Microsoft.VisualBasic.FileAttribute.ReadOnly) = Microsoft.VisualBasic.FileAttribute.ReadOnly Then
                    MsgBox("読取り専用のため置換前ファイルは別名で残っています。" & vbCrLf & バックアップファイル名 & " ", MsgBoxStyle.OkOnly, "ファイル置換")
                Else
                    Kill(バックアップファイル名)
                End If
            End If
        End If
        Return 0

Err_Exe:

        MsgBox("エラー情報：" & Err.Description, MsgBoxStyle.OkOnly, "ファイル置換")
        Return Err_Stop

    End Function

    '============================================
    '　置換一覧追加
    '============================================
    Public Function B置換一覧追加(ByVal strファイル名 As String, _
                        ByVal str行番号 As String, _
                        ByVal str変換前内容 As String, _
                        ByVal str変換後内容 As String) As Boolean

        ' Any error jumps to Err_Exe, and the function then returns False.
        On Error GoTo Err_Exe

        '新しい行を追加する
        Dim iIndex As Integer


        ' The next number is the last row's column 0 plus one; if the last row is numbered 3,
        ' iIndex is 4.
        iIndex = M_共通関数.XmStrToDec(g置換一覧.FG_置換一覧.Rows(g置換一覧.FG_置換一覧.RowCount - 1).Cells(0).Value) + 1

        ' When the last row's number converts to 0, iIndex is 1 and the existing first row is
        ' filled instead of adding one.
        If iIndex <> 1 Then
            g置換一覧.FG_置換一覧.Rows.Add("")
        End If

        ' Row iIndex - 1 is the newly added row only while rows stay numbered 1, 2, 3 and so on.
        g置換一覧.FG_置換一覧.Rows(iIndex - 1).Cells(0).Value = iIndex
        g置換一覧.FG_置換一覧.Rows(iIndex - 1).Cells(1).Value = strファイル名                    'ファイル名
        g置換一覧.FG_置換一覧.Rows(iIndex - 1).Cells(2).Value = str行番号                       '行番号
        g置換一覧.FG_置換一覧.Rows(iIndex - 1).Cells(3).Value = str変換前内容                     '変換前
        g置換一覧.FG_置換一覧.Rows(iIndex - 1).Cells(4).Value = str変換後内容                      '変換後

        g置換一覧.FG_置換一覧.Refresh()
        Return True

' Reaching this label leaves the Boolean result at its default of False.
Err_Exe:

        Exit Function

    End Function

End Class
