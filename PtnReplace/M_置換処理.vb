' ---- 置換処理モジュール (GLOBAL) ----
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Text
Imports System.Text.RegularExpressions

Public Module M_置換処理

    ' 正規表現で意味を持つ文字
    Private Const 正規表現記号 As String = "\.*+?^${}[]()|"
    ' 置換繰返しの上限（同一行）
    Private Const 繰返し上限 As Integer = 10
    ' ｶｯｺ考慮の任意：( ) と （ ） が組になっている文字列
    Private Const カッコ組任意 As String = "(?:[^()（）]|\((?<k>)|\)(?<-k>)|（(?<z>)|）(?<-z>))*(?(k)(?!))(?(z)(?!))"

    '-------------------------------------------------
    '  正規表現用置換
    '説明    正規表現の中で文字どおりに一致するよう、記号の前に \ を付ける
    '-------------------------------------------------
    Function Xm正規表現用置換(ByVal 文字列 As String) As String
        Dim 返り値 As New StringBuilder
        ' Appending "" turns Nothing into an empty string, so a null input gives an empty result.
        For Each c As Char In 文字列 & ""
            If 正規表現記号.IndexOf(c) >= 0 Then 返り値.Append("\"c)
            返り値.Append(c)
        Next
        Return 返り値.ToString()
    End Function

    '-------------------------------------------------
    '  置換方法ごとの置換
    '説明    str内容を1行ずつ置換方法(1,2,3)に従って置換し、str内容に返す
    '        戻り値 0:終了
    '-------------------------------------------------
    Function Xm置換方法ごと(ByVal str元内容 As String, ByVal strファイル名 As String, ByRef bl置換 As Boolean, ByRef blErr As Boolean, _
                        ByRef lngカウンタ As Integer, ByVal lng置換方法 As Integer, ByRef str内容 As String, _
                        ByVal str検出条件 As String, ByRef blStop As Boolean, _
                        ByRef T検出文字() As String, ByRef C置換() As String, ByRef C検出() As String, ByRef Ind置換() As Short, _
                        ByVal m設定 As _設定, ByVal frm As Object, _
                        ByVal bl予備 As Boolean, ByVal lng予備 As Integer, ByVal str予備1 As String, ByVal str予備2 As String) As Integer

        Dim 改行 As String = IIf(VB.InStr(str内容, vbCrLf) > 0, vbCrLf, vbLf)
        Dim 元行() As String = VB.Split(str内容 & "", 改行)
        Dim 出力 As New List(Of String)
        Dim 検出条件 As Regex = Nothing
        Dim パターン As Regex = Nothing
        Dim n As Integer

        For n = 0 To 元行.Length - 1
            System.Windows.Forms.Application.DoEvents()
            ' DoEvents lets pending UI events run between lines, and the loop leaves as soon as
            ' blStop is true, with n still on the unprocessed line.
            If blStop Then Exit For

            Dim 旧行 As String = 元行(n)
            Dim 新行 As String = 旧行
            Try
                If lng置換方法 = 2 Or lng置換方法 = 3 Then
                    ' Both regexes are built once, on the first line that needs them, and reused
                    ' for the rest of the text. The pattern regex is used only by method 3.
                    If 検出条件 Is Nothing Then 検出条件 = New Regex(str検出条件, RegexOptions.IgnoreCase)
                End If
                If lng置換方法 = 3 And パターン Is Nothing Then パターン = パターン生成(T検出文字, C検出, m設定)
                新行 = 行置換(旧行, 改行, lng置換方法, 検出条件, パターン, T検出文字, C置換, C検出, Ind置換, m設定)
            Catch ex As Exception
                新行 = 旧行
                ' A line whose replacement throws is kept unchanged and flags blErr, and the
                ' remaining lines are still processed.
                blErr = True
            End Try

            If 新行 = 旧行 Then
                出力.Add(旧行)
            Else
                bl置換 = True
                ' The old line, prefixed with 説明文, is written as a separate line above the new
                ' one.
                If m設定.コメント追加前行 Then 出力.Add(m設定.説明文 & 旧行)
                ' With 空行削除 on, a changed line that ends up blank is dropped from the output, but
                ' it is still reported below with empty new text.
                If m設定.空行削除 And 新行.Trim() = "" Then
                    新行 = ""
                Else
                    If m設定.コメント追加後ろ Then 新行 = 新行 & m設定.説明文
                    出力.Add(新行)
                End If
                ' frm is called late-bound, and the reported line number is 1-based.
                frm.B置換一覧追加(strファイル名, CStr(n + 1), 旧行, 新行)
            End If
        Next

        ' 中断した場合、残りの行はそのまま
        For n = n To 元行.Length - 1
            出力.Add(元行(n))
        Next

        str内容 = String.Join(改行, 出力.ToArray())
        ' After a normal finish n equals the line count, so the copy loop above adds nothing. The
        ' function returns 0 on every path.
        Return 0
    End Function

    ' 1行の置換（コメントキー以降は対象外）
    Private Function 行置換(ByVal 行 As String, ByVal 改行 As String, ByVal lng置換方法 As Integer, _
                        ByVal 検出条件 As Regex, ByVal パターン As Regex, _
                        ByVal T検出文字() As String, ByVal C置換() As String, ByVal C検出() As String, ByVal Ind置換() As Short, _
                        ByVal m設定 As _設定) As String
        Dim 対象 As String = 行
        Dim 残り As String = ""
        Dim i As Integer

        ' p is the 1-based position found by InStrEx. Left and Mid split the line so that 残り
        ' starts at the key itself, and it is appended back unchanged at the end.
        If m設定.コメントキー以降処理無 And m設定.コメントキー文字 <> "" Then
            Dim p As Integer = CInt(InStrEx(行, m設定.コメントキー文字, """"))
            If p > 0 Then
                対象 = VB.Left(行, p - 1)
                残り = VB.Mid(行, p)
            End If
        End If

        If lng置換方法 = 2 Or lng置換方法 = 3 Then
            ' For methods 2 and 3, a line whose text before the comment key does not match the
            ' detection condition is returned untouched.
            Dim m As Match = 検出条件.Match(対象)
            If Not m.Success Then Return 行
            ' If a double quote appears before the match start, the whole line is skipped. For
            ' example, in x = "abc" a match on abc is preceded by a quote, so the line is left as
            ' it is.
            If m設定.ダブルクォーテーション考慮 And VB.InStr(対象.Substring(0, m.Index), """") > 0 Then Return 行
        End If

        If lng置換方法 = 3 Then
            対象 = パターン置換(対象, 改行, パターン, C置換, C検出, Ind置換, m設定)
        Else
            ' Rows 1 to 35 are applied in order as case-insensitive literal replacements, each on
            ' the result of the previous one, so a later row can rewrite an earlier row's output.
            ' The arrays need index 35. "<<改行>>" inserts the line separator.
            For i = 1 To 35
                If T検出文字(i) <> "" Then
                    対象 = VB.Replace(対象, T検出文字(i), IIf(C置換(i) = "<<改行>>", 改行, C置換(i) & ""), Compare:=CompareMethod.Text) & ""
                End If
            Next
        End If

        Return 対象 & 残り
    End Function

    ' 置換方法3のパターン：行ごとのグループ r1～r35
    Private Function パターン生成(ByVal T検出文字() As String, ByVal C検出() As String, ByVal m設定 As _設定) As Regex
        Dim p As New StringBuilder
        Dim i As Integer

        ' 行頭のTABは置換後も残す（グループ p）
        If m設定.先頭 Then
            ' With 先頭 on, the pattern is anchored at the line start. Group p holds the leading
            ' tabs when 先頭TAB is set, or is empty otherwise, and パターン置換 writes it back first.
            p.Append("^(?<p>")
            If m設定.先頭TAB Then p.Append("\t*")
            p.Append(")")
        End If
        ' Each row becomes a named group r1 to r35, concatenated in row order. Code "1" is the
        ' escaped literal, code "2" with カッコ考慮 is the bracket-balanced pattern, and any other code
        ' comes from Xm検出対象取得.
        For i = 1 To 35
            p.Append("(?<r" & i & ">")
            If C検出(i) = "1" Then
                p.Append(Xm正規表現用置換(T検出文字(i)))
            ElseIf C検出(i) = "2" And m設定.カッコ考慮 Then
                p.Append(カッコ組任意)
            Else
                p.Append(Xm検出対象取得(C検出(i) & ""))
            End If
            p.Append(")")
        Next
        Return New Regex(p.ToString(), RegexOptions.IgnoreCase)
    End Function

    ' 置換方法3：一致した箇所を行ごとの置換で組み立てる
    Private Function パターン置換(ByVal 対象 As String, ByVal 改行 As String, ByVal パターン As Regex, _
                              ByVal C置換() As String, ByVal C検出() As String, ByVal Ind置換() As Short, _
                              ByVal m設定 As _設定) As String
        Dim 任意行 As New List(Of Integer)
        Dim i As Integer
        Dim pos As Integer = 0
        Dim 回数 As Integer = 0

        For i = 1 To 35
            ' 任意行 lists the rows that Xm検出_任意 treats as arbitrary, so @k refers to the k-th such
            ' row. For example, if rows 2 and 4 are arbitrary, @1 is r2 and @2 is r4.
            If Xm検出_任意(C検出(i) & "") Then 任意行.Add(i)
        Next

        Do While pos <= 対象.Length
            Dim m As Match = パターン.Match(対象, pos)
            If Not m.Success Then Exit Do

            Dim 置換後 As New StringBuilder(m.Groups("p").Value)
            For i = 1 To 35
                If Ind置換(i) = -1 Then
                    置換後.Append(C置換(i))
                ElseIf C置換(i) = "<<改行>>" Then
                    置換後.Append(改行)
                Else
                    ' @k : k番目の任意行が一致した文字列
                    Dim k As Integer = CInt("0" & Regex.Match(C置換(i), "^@(\d*)").Groups(1).Value)
                    If k >= 1 And k <= 任意行.Count Then 置換後.Append(m.Groups("r" & 任意行(k - 1)).Value)
                End If
            Next

            対象 = 対象.Substring(0, m.Index) & 置換後.ToString() & 対象.Substring(m.Index + m.Length)
            ' Repeat mode searches again from one past the match start, so the inserted text can
            ' match again. This happens at most 繰返し上限 (10) times per line.
            If m設定.置換繰返し Then
                回数 += 1
                If 回数 >= 繰返し上限 Then Exit Do
                pos = m.Index + 1
            Else
                ' Otherwise the search resumes after the inserted text. An empty match with an
                ' empty replacement moves ahead one character so the loop cannot stall.
                pos = m.Index + 置換後.Length
                If m.Length = 0 And 置換後.Length = 0 Then pos += 1
            End If
        Loop

        Return 対象
    End Function

End Module
