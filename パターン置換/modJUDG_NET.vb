''' <summary>
''' Guesses the encoding of a byte array by scoring its first bytes against JIS, 16-bit
''' little-endian Unicode ("UNICODE"), UTF-8, UTF-7, Shift_JIS and EUC-JP, and returns the winning
''' name as a string. JudgeCode is the public entry point. It calls the private scorers in a fixed
''' order with fixFlag set, and stops early when one returns JUDGEFIX because it found a decisive
''' marker: a JIS escape sequence or a byte-order mark. Otherwise each scorer returns score*100
''' divided by twice the number of bytes examined, and the highest result wins. The scorers share
''' only the module constants and keep no state between calls.
''' </summary>
Module modJUDG_NET
    '//=== 文字コード自動判別

    ' JISのエスケープシーケンスによる状態
    Private Enum JISMODE
        ctrl = 0 'コントロールコード
        asci = 1 'ＡＳＣＩＩ
        roma = 2 'ローマ字
        kana = 3 ' 半角カナ
        ''' <summary>
        ''' kanO, kanN and kanH are scored identically in JudgeJIS; only the escape sequence that
        ''' selects each one differs.
        ''' </summary>
        kanO = 4 '漢字１
        kanN = 5 '漢字２
        kanH = 6 '補完漢字（NEC/IBM拡張、機種依存文字）
    End Enum

    ''' <summary>
    ''' Among the shown scorers, only JudgeJIS, JudgeUNI and JudgeUTF8 return this, and only when
    ''' fixFlag is set and they find their marker. JudgeCode treats any score at or above it as
    ''' decisive.
    ''' </summary>
    Private Const JUDGEFIX As Long = 9999&  '文字コードが確定した場合に返す点数

    ''' <summary>
    ''' Scorers start characters only at indexes 0 to JUDGESIZEMAX-1, but a multi-byte sequence that
    ''' begins inside that window may read its trailing bytes beyond it, up to UBound.
    ''' </summary>
    Private Const JUDGESIZEMAX As Long = 1000& '判別処理するバイト数
    ''' <summary>
    ''' Most scorers add SingleByteWeight per single-byte character and SingleByteWeight*2 per byte
    ''' of a valid multi-byte sequence. Text made only of valid sequences therefore normalizes to
    ''' 100, while pure single-byte text normalizes to 50.
    ''' </summary>
    Private Const SingleByteWeight As Integer = 1  '一致した場合の得点（１バイトコード、重み付け無し）
    Private Const Multi_ByteWeight As Integer = 2  '一致した場合の得点（２バイトコード、重み付け有り）

    '文字コードの判別結果
    Function JudgeCode(ByRef bytCode() As Byte) As String
        '規定の文字コード
        JudgeCode = "SJIS"
        ' Empty data has nothing to score (each score would divide 0 by 0), so it stays SJIS.
        If UBound(bytCode) < 0 Then Exit Function

        ' JIS is tried first because, with fixFlag, one recognized escape sequence anywhere in the
        ' examined bytes returns JUDGEFIX at once, and no later scorer runs.
        Dim s_jis As Long = JudgeJIS(bytCode, True)
        Trace.WriteLine("JIS :" & s_jis)
        '文字コードが確定した場合はこのコード
        If s_jis >= JUDGEFIX Then
            JudgeCode = "JIS"
            Exit Function
        End If

        ' This is decisive only if FF FE sits at an even offset, because JudgeUNI steps through
        ' the data two bytes at a time.
        Dim s_unicode As Long = JudgeUNI(bytCode, True)
        Trace.WriteLine("UNI :" & s_unicode)
        '文字コードが確定した場合はこのコード
        If s_unicode >= JUDGEFIX Then
            JudgeCode = "UNICODE"
            Exit Function
        End If

        ' This is decisive if EF BB BF appears at any offset where JudgeUTF8 starts a character,
        ' not only at the start of the data.
        Dim s_utf8 As Long = JudgeUTF8(bytCode, True)
        Trace.WriteLine("UTF8:" & s_utf8)
        '文字コードが確定した場合はこのコード
        If s_utf8 >= JUDGEFIX Then
            JudgeCode = "UTF8"
            Exit Function
        End If

        Dim s_utf7 As Long = JudgeUTF7(bytCode, True)
        Trace.WriteLine("UTF7:" & s_utf7)
        '文字コードが確定した場合はこのコード
        If s_utf7 >= JUDGEFIX Then
            JudgeCode = "UTF7"
            Exit Function
        End If

        Dim s_sjis As Long = JudgeSJIS(bytCode, True)
        Trace.WriteLine("SJIS:" & s_sjis)
        '文字コードが確定した場合はこのコード
        If s_sjis >= JUDGEFIX Then
            JudgeCode = "SJIS"
            Exit Function
        End If

        Dim s_jpeuc As Long = JudgeEUC(bytCode, True)
        Trace.WriteLine("EUC :" & s_jpeuc)
        '文字コードが確定した場合はこのコード
        If s_jpeuc >= JUDGEFIX Then
            JudgeCode = "EUC"
            Exit Function
        End If

        Trace.WriteLine("--------")
        '最高点数
        If s_sjis >= s_sjis And s_sjis >= s_unicode And s_sjis >= s_jis And s_sjis >= s_utf7 And s_sjis >= s_utf8 And s_sjis >= s_jpeuc Then
            Return "SJIS"
        ElseIf s_unicode >= s_sjis And s_unicode >= s_unicode And s_unicode >= s_jis And s_unicode >= s_utf7 And s_unicode >= s_utf8 And s_unicode >= s_jpeuc Then
            Return "UNICODE"
        ElseIf s_jis >= s_sjis And s_jis >= s_unicode And s_jis >= s_jis And s_jis >= s_utf7 And s_jis >= s_utf8 And s_jis >= s_jpeuc Then
            Return "JIS"
        ElseIf s_utf7 >= s_sjis And s_utf7 >= s_unicode And s_utf7 >= s_jis And s_utf7 >= s_utf7 And s_utf7 >= s_utf8 And s_utf7 >= s_jpeuc Then
            Return "UTF7"
        ElseIf s_utf8 >= s_sjis And s_utf8 >= s_unicode And s_utf8 >= s_jis And s_utf8 >= s_utf7 And s_utf8 >= s_utf8 And s_utf8 >= s_jpeuc Then
            Return "UTF8"
        ElseIf s_jpeuc >= s_sjis And s_jpeuc >= s_unicode And s_jpeuc >= s_jis And s_jpeuc >= s_utf7 And s_jpeuc >= s_utf8 And s_jpeuc >= s_jpeuc Then
            Return "EUC"
        End If
    End Function

    'SJIS判定
    Private Function JudgeSJIS(ByRef bytCode() As Byte, Optional ByVal fixFlag As Boolean = False) As Integer
        ' Makes one pass over the bytes. A lead byte in 81-9F or E0-EF followed by a trail byte in
        ' 40-7E or 80-FC counts as one two-byte character worth 4 points, and its trail byte is
        ' skipped.
        Dim i As Long
        Dim score As Long
        Dim n As Integer

        '判定するサイズ
        Dim Size As Long
        Size = JUDGESIZEMAX - 1
        ' Arrays shorter than JUDGESIZEMAX are examined whole; for example, 10 bytes give Size 9.
        If Size > UBound(bytCode) Then Size = UBound(bytCode)

        '変換
        For i = 0 To Size
            ' A lead byte that is the last byte, or whose next byte is out of range, scores
            ' nothing, and the next byte is then judged on its own.
            If (bytCode(i) >= &H81 And bytCode(i) <= &H9F) Or (bytCode(i) >= &HE0 And bytCode(i) <= &HEF) Then
                '２バイト
                If i <= UBound(bytCode) - 1 _
                        AndAlso ((bytCode(i + 1) >= &H40 And bytCode(i + 1) <= &H7E) _
                        Or (bytCode(i + 1) >= &H80 And bytCode(i + 1) <= &HFC)) Then
                    score += SingleByteWeight * 2 * 2
                    ' Skipping the trail byte keeps it from being rescored as a lead or single
                    ' byte; the For step then moves past it.
                    i += 1
                End If
            ElseIf bytCode(i) >= &HA1 And bytCode(i) <= &HDF Then
                ' The half-width katakana range, counted as a single-byte character.
                score += SingleByteWeight
            ElseIf bytCode(i) >= &H20 And bytCode(i) <= &H7E Then
                score += SingleByteWeight
            ElseIf (bytCode(i) >= &H0 And bytCode(i) <= &H1F) Or bytCode(i) = &H7F Then
                score += SingleByteWeight
            End If
        Next i

        ' Dividing by twice the bytes examined gives a percentage of the 2-points-per-byte
        ' maximum, and the Double quotient is rounded when stored in the Integer n. Example: 10
        ' bytes holding 5 valid pairs score 20, so 20*100/20 = 100; 10 ASCII bytes score 10,
        ' giving 50. Bytes no branch matches, such as F0-FF, add nothing.
        n = score * 100 / ((Size + 1) * 2)
        Return n

    End Function
    'JIS判定
    Private Function JudgeJIS(ByRef bytCode() As Byte, Optional ByVal fixFlag As Boolean = False) As Integer
        ' Follows the JIS shift state set by escape sequences and scores the bytes after each
        ' sequence according to that state.
        Dim i As Long
        Dim score As Long
        Dim n As Integer

        '判定するサイズ
        Dim Size As Long
        Size = JUDGESIZEMAX - 1
        If Size > UBound(bytCode) Then Size = UBound(bytCode)

        ' Starts at ctrl (0), so bytes before any escape sequence are scored as ASCII or control
        ' codes.
        Dim mode As JISMODE

        '変換
        For i = 0 To Size
            If bytCode(i) = &H1B Then
                'エスケープシーケンス
                If i <= UBound(bytCode) - 2 Then
                    ' For each recognized ESC sequence, fixFlag returns JUDGEFIX immediately.
                    ' Without it, the code sets the mode, scores 6 for the three bytes and skips
                    ' past them. An ESC within the last two bytes, or followed by an unrecognized
                    ' pair, scores nothing.
                    If bytCode(i + 1) = &H28& And bytCode(i + 2) = &H42& Then
                        mode = JISMODE.asci
                        score += SingleByteWeight * 2 * 3
                        i += 2
                        If fixFlag Then Return JUDGEFIX
                    End If
                    If bytCode(i + 1) = &H28& And bytCode(i + 2) = &H4A Then
                        mode = JISMODE.roma
                        score += SingleByteWeight * 2 * 3
                        i += 2
                        If fixFlag Then Return JUDGEFIX
                    End If
                    If bytCode(i + 1) = &H28& And bytCode(i + 2) = &H49& Then
                        mode = JISMODE.kana
                        score += SingleByteWeight * 2 * 3
                        i += 2
                        If fixFlag Then Return JUDGEFIX
                    End If
                    If bytCode(i + 1) = &H24& And bytCode(i + 2) = &H40& Then
                        mode = JISMODE.kanO
                        score += SingleByteWeight * 2 * 3
                        i += 2
                        If fixFlag Then Return JUDGEFIX
                    End If
                    If bytCode(i + 1) = &H24& And bytCode(i + 2) = &H42& Then
                        mode = JISMODE.kanN
                        score += SingleByteWeight * 2 * 3
                        i += 2
                        If fixFlag Then Return JUDGEFIX
                    End If
                    If bytCode(i + 1) = &H24& And bytCode(i + 2) = &H44& Then
                        mode = JISMODE.kanH
                        score += SingleByteWeight * 2 * 3
                        i += 2
                        If fixFlag Then Return JUDGEFIX
                    End If
                End If
            Else
                ' Other bytes are judged by the current mode, and a byte that does not fit the
                ' mode scores nothing.
                Select Case mode
                    Case JISMODE.ctrl, JISMODE.asci, JISMODE.roma
                        If (bytCode(i) >= &H0 And bytCode(i) <= &H1F) Or bytCode(i) = &H7F Then
                            score += SingleByteWeight
                        End If
                        If bytCode(i) >= &H20 And bytCode(i) <= &H7E Then
                            score += SingleByteWeight
                        End If
                    Case JISMODE.kana
                        ' In kana mode only 21-5F counts, at one point each.
                        If bytCode(i) >= &H21 And bytCode(i) <= &H5F Then
                            score += SingleByteWeight
                        End If
                    Case JISMODE.kanO, JISMODE.kanN, JISMODE.kanH
                        ' Kanji modes score 4 and skip a byte when the current byte and the one
                        ' before it are both in 21-7E and the current byte is not the last. These
                        ' modes are reached only after an escape sequence, so i-1 is a valid index
                        ' here.
                        If i <= UBound(bytCode) - 1 _
                                AndAlso (bytCode(i) >= &H21 And bytCode(i) <= &H7E And (bytCode(i - 1) >= &H21 And bytCode(i - 1) <= &H7E)) Then
                            score += SingleByteWeight * 2 * 2
                            i += 1
                        End If
                End Select
            End If
        Next i

        n = score * 100 / ((Size + 1) * 2)
        Return n

    End Function

    'EUC-JP判定
    Private Function JudgeEUC(ByRef bytCode() As Byte, Optional ByVal fixFlag As Boolean = False) As Integer
        ' Recognizes 8E plus a byte in A1-DF (4 points), 8F plus two bytes in A1-FE (6 points),
        ' and a pair of bytes in A1-FE (4 points), skipping each as a unit. ASCII and control
        ' bytes get 1 point.
        Dim i As Long
        Dim score As Long
        Dim n As Integer

        '判定するサイズ
        Dim Size As Long
        Size = JUDGESIZEMAX - 1
        If Size > UBound(bytCode) Then Size = UBound(bytCode)

        '変換
        For i = 0 To Size
            If bytCode(i) = &H8E Then
                '２バイト
                If i <= UBound(bytCode) - 1 _
                        AndAlso (bytCode(i + 1) >= &HA1 And bytCode(i + 1) <= &HDF) Then
                    score += SingleByteWeight * 2 * 2
                    i += 1
                End If
            ElseIf bytCode(i) = &H8F Then
                '３バイト
                If i <= UBound(bytCode) - 2 _
                        AndAlso (bytCode(i + 1) >= &HA1 And bytCode(i + 1) <= &HFE _
                        And (bytCode(i + 2) >= &HA1 And bytCode(i + 2) <= &HFE)) Then
                    score += SingleByteWeight * 3 * 2
                    ' As in the other branches, a lead without valid followers scores nothing and
                    ' is not skipped, so its followers are judged on their own.
                    i += 2
                End If
            ElseIf bytCode(i) >= &HA1 And bytCode(i) <= &HFE Then
                '２バイト
                If i <= UBound(bytCode) - 1 _
                        AndAlso (bytCode(i + 1) >= &HA1 And bytCode(i + 1) <= &HFE) Then
                    score += SingleByteWeight * 2 * 2
                    i += 1
                End If
            ElseIf bytCode(i) >= &H20 And bytCode(i) <= &H7E Then
                score += SingleByteWeight
            ElseIf (bytCode(i) >= &H0 And bytCode(i) <= &H1F) Or bytCode(i) = &H7F Then
                score += SingleByteWeight
            End If
        Next i

        ' Example: 6 bytes forming three A1-FE pairs score 12, giving 12*100/12 = 100.
        n = score * 100 / ((Size + 1) * 2)
        Return n

    End Function

    'UNICODE判定
    Private Function JudgeUNI(ByRef bytCode() As Byte, Optional ByVal fixFlag As Boolean = False) As Integer
        ' Reads the data as 16-bit little-endian units and judges each unit only by its high byte,
        ' the second byte of the pair.
        Dim i As Long
        Dim score As Long
        Dim n As Integer

        '判定するサイズ
        Dim Size As Long
        Size = JUDGESIZEMAX - 1
        If Size > UBound(bytCode) Then Size = UBound(bytCode)

        '変換
        For i = 0 To Size
            '先頭２バイトで判定
            If fixFlag AndAlso bytCode(i) = &HFF AndAlso i <= UBound(bytCode) - 1 _
                AndAlso bytCode(i + 1) = &HFE Then
                ' The byte-order mark test runs only with fixFlag, and only at even offsets.
                Return JUDGEFIX
            End If
            ' With an odd length, the last lone byte fails this bound check and is not scored.
            If i <= UBound(bytCode) - 1 Then
                ' A high byte in 00-33, 4E-9F, D8-DF or F8-FF earns 4 points for the pair. A high
                ' byte in 34-4D, A0-AB, AC-D7 or E0-F7 zeroes the whole score and stops the scan,
                ' so a single such unit makes the result 0.
                If bytCode(i + 1) = &H0 Then
                    score += SingleByteWeight * 2 * 2
                ElseIf bytCode(i + 1) >= &H1 And bytCode(i + 1) <= &H33 Then
                    score += SingleByteWeight * 2 * 2
                ElseIf bytCode(i + 1) >= &H34 And bytCode(i + 1) <= &H4D Then
                    score = 0
                    Exit For
                ElseIf bytCode(i + 1) >= &H4E And bytCode(i + 1) <= &H9F Then
                    score += SingleByteWeight * 2 * 2
                ElseIf bytCode(i + 1) >= &HA0 And bytCode(i + 1) <= &HAB Then
                    score = 0
                    Exit For
                ElseIf bytCode(i + 1) >= &HAC And bytCode(i + 1) <= &HD7 Then
                    score = 0
                    Exit For
                ElseIf bytCode(i + 1) >= &HD8 And bytCode(i + 1) <= &HDF Then
                    score += SingleByteWeight * 2 * 2
                ElseIf bytCode(i + 1) >= &HE0 And bytCode(i + 1) <= &HF7 Then
                    score = 0
                    Exit For
                ElseIf bytCode(i + 1) >= &HF8 And bytCode(i + 1) <= &HFF Then
                    score += SingleByteWeight * 2 * 2
                End If
                ' Together with the For step, this advances two bytes per iteration.
                i += 1
            End If
        Next i

        ' Example: the bytes 41 00 42 00 form two units with high byte 00, scoring 8, so n =
        ' 8*100/(4*2) = 100.
        n = score * 100 / ((Size + 1) * 2)
        Return n

    End Function
    'UTF7判定
    '１文字あたり6ビット
    Private Function JudgeUTF7(ByRef bytCode() As Byte, Optional ByVal fixFlag As Boolean = False) As Integer

        'base64チェック中
        Dim base As Boolean
        ' InStr returns a character's 1-based position in this table. Position minus 1 is its
        ' 6-bit base64 value, and a position of 0 means the byte is not a base64 character.
        Dim BASE64TABLE As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/"

        Dim i As Long
        Dim score As Long
        Dim n As Integer

        '判定するサイズ
        Dim Size As Long
        Size = JUDGESIZEMAX - 1
        If Size > UBound(bytCode) Then Size = UBound(bytCode)

        ' base64count becomes 1 at '+' and grows by one per base64 character. The other three
        ' variables describe the bits left over after all base64 characters seen so far in the
        ' run.
        Dim base64count As Long = 0
        Dim base64bytes As Long
        Dim base64unused As Long
        Dim base64Mask As Long
        '変換
        For i = 0 To Size

            ' A '+' starts a run only when no run is open; inside a run it is a table character
            ' and is counted as one.
            If bytCode(i) = &H2B& And base = False Then 'プラス、まだ未使用base64部分で

                base64count = 1 'カウント開始
                base = True 'base64部分開始

            ElseIf bytCode(i) = &H2D Then    'マイナス
                'base64部分
                If base64count <= 0 Then 'スタート+マイナス
                    ' A '-' with no open run (count 0) scores 1, like other printable ASCII.
                    base64count += 1
                    score += base64count * SingleByteWeight
                ElseIf base64count = 1 Then 'スタート+文字+マイナス
                    ' '+' followed directly by '-' raises the count to 2 and adds 4 points.
                    base64count += 1
                    score += base64count * SingleByteWeight * 2
                ElseIf base64count >= 4 And base64unused < 6 And (InStr(BASE64TABLE, Chr(bytCode(i - 1))) - 1 And base64Mask) = 0 Then
                    'UTF7の変換範囲内マイナスで終端
                    '3バイト以上で変換し未使用領域があり変則的なビットマスクで一致した
                    base64count += 1
                    ' This is reached when at least three base64 characters came before the '-',
                    ' fewer than 6 bits are left over, and the last character's value has those
                    ' leftover low bits all zero. Example: '+', three base64 characters, '-'
                    ' leaves 18 bits, 2 bytes and 2 leftover bits with mask 3. If the last value's
                    ' low two bits are 0, the count becomes 5 and the score rises by 10.
                    score += base64count * SingleByteWeight * 2
                End If
                ' Any '-' ends the run, whether or not it scored.
                base64count = 0
                base = False
            ElseIf base = True Then
                'base64部分
                If InStr(BASE64TABLE, Chr(bytCode(i))) > 0 Then
                    'base64で使用する文字
                    base64bytes = Int(base64count * 6 / 8)
                    ' For count 1, 2, 3 and 4 this gives 6, 4, 2 and 0 leftover bits, so the next
                    ' line gives masks 63, 15, 3 and 0.
                    base64unused = base64count * 6 - base64bytes * 8    '必要最大ビット数*いくつ-(必要なバイト数*8)
                    base64Mask = (2 ^ base64unused) - 1 '調整された未使用領域に一種の調整ビットマスク
                    base64count += 1

                Else
                    ' Any other byte ends the run silently: neither that byte nor the run's
                    ' characters add points.
                    base64count = 0
                    base = False
                End If

            ElseIf bytCode(i) >= &H20 And bytCode(i) <= &H7E Then
                score += SingleByteWeight
            ElseIf (bytCode(i) >= &H0 And bytCode(i) <= &H1F) Or bytCode(i) = &H7F Then
                score += SingleByteWeight
            End If
        Next i

        ' Bytes 80-FF outside a run add nothing, so non-ASCII data scores low here.
        n = score * 100 / ((Size + 1) * 2)
        Return n

    End Function
    'UTF8判定
    Private Function JudgeUTF8(ByRef bytCode() As Byte, Optional ByVal fixFlag As Boolean = False) As Integer
        ' Matches each lead byte with its required number of continuation bytes in 80-BF. A valid
        ' k-byte sequence earns 2k points and is skipped as a unit.
        Dim i As Long
        Dim score As Long
        Dim n As Integer

        '判定するサイズ
        Dim Size As Long
        Size = JUDGESIZEMAX - 1
        If Size > UBound(bytCode) Then Size = UBound(bytCode)

        '変換
        For i = 0 To Size
            If fixFlag AndAlso bytCode(i) = &HEF AndAlso i <= UBound(bytCode) - 2 _
                AndAlso (bytCode(i + 1) = &HBB And bytCode(i + 2) = &HBF) Then '　Byteorder Mark (BOM)
                ' This is checked at every position the loop visits, not only offset 0, and only
                ' when fixFlag is set.
                Return JUDGEFIX
            End If

            ' Masks are tested from the longest prefix down because a byte matching FC also
            ' matches F8, F0, E0 and C0. In the reverse order, every such lead byte would be read
            ' as a two-byte lead.
            If (bytCode(i) And &HFC) = &HFC Then
                If i <= UBound(bytCode) - 5 _
                        AndAlso ((bytCode(i + 1) >= &H80 And bytCode(i + 1) <= &HBF) _
                        And (bytCode(i + 2) >= &H80 And bytCode(i + 2) <= &HBF) _
                        And (bytCode(i + 3) >= &H80 And bytCode(i + 3) <= &HBF) _
                        And (bytCode(i + 4) >= &H80 And bytCode(i + 4) <= &HBF) _
                        And (bytCode(i + 5) >= &H80 And bytCode(i + 5) <= &HBF)) Then
                    '６バイト
                    score += SingleByteWeight * 2 * 6
                    i += 5
                End If
            ElseIf (bytCode(i) And &HF8) = &HF8 Then
                If i <= UBound(bytCode) - 4 _
                        AndAlso ((bytCode(i + 1) >= &H80 And bytCode(i + 1) <= &HBF) _
                        And (bytCode(i + 2) >= &H80 And bytCode(i + 2) <= &HBF) _
                        And (bytCode(i + 3) >= &H80 And bytCode(i + 3) <= &HBF) _
                        And (bytCode(i + 4) >= &H80 And bytCode(i + 4) <= &HBF)) Then
                    '５バイト
                    score += SingleByteWeight * 2 * 5
                    i += 4
                End If
            ElseIf (bytCode(i) And &HF0) = &HF0 Then
                If i <= UBound(bytCode) - 3 _
                        AndAlso ((bytCode(i + 1) >= &H80 And bytCode(i + 1) <= &HBF) _
                        And (bytCode(i + 2) >= &H80 And bytCode(i + 2) <= &HBF) _
                        And (bytCode(i + 3) >= &H80 And bytCode(i + 3) <= &HBF)) Then
                    '４バイト
                    score += SingleByteWeight * 2 * 4
                    i += 3
                End If
            ElseIf (bytCode(i) And &HE0) = &HE0 Then
                If i <= UBound(bytCode) - 2 _
                        AndAlso ((bytCode(i + 1) >= &H80 And bytCode(i + 1) <= &HBF) _
                        And (bytCode(i + 2) >= &H80 And bytCode(i + 2) <= &HBF)) Then
                    '３バイト
                    score += SingleByteWeight * 2 * 3
                    i += 2
                End If
            ElseIf (bytCode(i) And &HC0) = &HC0 Then
                If i <= UBound(bytCode) - 1 _
                        AndAlso (bytCode(i + 1) >= &H80 And bytCode(i + 1) <= &HBF) Then
                    '２バイト
                    score += SingleByteWeight * 2 * 2
                    i += 1
                End If
            ElseIf bytCode(i) >= &H20 And bytCode(i) <= &H7E Then
                score += SingleByteWeight
            ElseIf (bytCode(i) >= &H0 And bytCode(i) <= &H1F) Or bytCode(i) = &H7F Then
                score += SingleByteWeight
            End If
        Next i

        ' Example: 9 bytes forming three 3-byte sequences score 18, giving 18*100/18 = 100. Stray
        ' continuation bytes, and leads without enough continuation bytes, add nothing and so
        ' lower n.
        n = score * 100 / ((Size + 1) * 2)
        Return n

    End Function

End Module
