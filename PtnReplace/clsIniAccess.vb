Option Explicit On

Imports System.IO
Imports System.Text

''' <summary>
''' INIファイルの参照・出力。[セクション] と 項目=値 の行を読み書きする。
''' セクション名・項目名は大文字小文字を区別しない。
''' </summary>
Public Class clsIniAccess

    ' INIファイル参照処理
    ' ・lpAppName:セクション名
    ' ・lpKeyName:項目名
    ' ・lpDefault:初期値（ファイル・セクション・項目がない場合）
    ' ・lpReturnedString:参照結果格納先
    ' ・nSize:バッファの文字数（値は nSize - 1 文字まで）
    ' ・lpFileName:参照対象ファイル名
    ' ※戻り値:lpReturnedStringに入る文字数
    Public Shared Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        ' Appending "" makes a Nothing default an empty string.
        Dim 値 As String = lpDefault & ""
        If File.Exists(lpFileName) Then
            ' The whole file is read in the system ANSI encoding on each call, so nothing is
            ' cached between calls.
            Dim lines As List(Of String) = New List(Of String)(File.ReadAllLines(lpFileName, Encoding.Default))
            Dim i As Integer = 項目位置(lines, lpAppName, lpKeyName)
            ' The value is the text after the first "=", trimmed. For example, "Key = a=b " gives
            ' "a=b".
            If i >= 0 Then 値 = lines(i).Substring(lines(i).IndexOf("=") + 1).Trim()
        End If
        ' The value keeps at most nSize - 1 characters. For example, nSize 4 with "abcdef" gives
        ' "abc" and returns 3, and an nSize of 0 or less gives an empty value.
        If 値.Length > nSize - 1 Then 値 = 値.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString.Length = 0
        lpReturnedString.Append(値)
        Return 値.Length
    End Function

    ' INIファイル出力処理
    ' ・lpAppName:セクション名
    ' ・lpKeyName:項目名
    ' ・lpString:出力内容
    ' ・lpFileName:出力対象ファイル名（ファイル・セクション・項目がなければ作る）
    ' ※戻り値:非0:OK, 0:NG
    Public Shared Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim lines As New List(Of String)
        ' A missing file starts as an empty list, and WriteAllLines below creates it.
        If File.Exists(lpFileName) Then lines.AddRange(File.ReadAllLines(lpFileName, Encoding.Default))
        ' The line is written with no spaces around "=", whatever spacing the replaced line had.
        Dim 行 As String = lpKeyName & "=" & lpString
        Dim i As Integer = 項目位置(lines, lpAppName, lpKeyName)
        If i >= 0 Then
            lines(i) = 行
        Else
            Dim s As Integer = セクション位置(lines, lpAppName)
            If s < 0 Then
                ' A section not yet in the file is appended at the end, together with its first
                ' item.
                lines.Add("[" & lpAppName & "]")
                lines.Add(行)
            Else
                ' セクションの最後の項目の後ろに追加する
                Dim e As Integer = s + 1
                ' e moves to the next section header, or to the end of the list.
                Do While e < lines.Count AndAlso Not セクション行(lines(e))
                    e += 1
                Loop
                ' Stepping back over trailing blank lines puts the new item right after the
                ' section's last item, so the blank separator stays before the next section.
                Do While e > s + 1 AndAlso lines(e - 1).Trim() = ""
                    e -= 1
                Loop
                lines.Insert(e, 行)
            End If
        End If
        File.WriteAllLines(lpFileName, lines.ToArray(), Encoding.Default)
        ' Returns 1 whenever the file was written, and an I/O failure propagates as an exception.
        Return 1
    End Function

    Private Shared Function セクション行(ByVal line As String) As Boolean
        Dim s As String = line.Trim()
        Return s.StartsWith("[") AndAlso s.EndsWith("]")
    End Function

    Private Shared Function セクション位置(ByVal lines As List(Of String), ByVal lpAppName As String) As Integer
        For i As Integer = 0 To lines.Count - 1
            ' The name is compared case-insensitively after the brackets and surrounding spaces
            ' are stripped, and the first matching header wins.
            If セクション行(lines(i)) AndAlso String.Equals(lines(i).Trim().Trim("["c, "]"c).Trim(), lpAppName, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Private Shared Function 項目位置(ByVal lines As List(Of String), ByVal lpAppName As String, ByVal lpKeyName As String) As Integer
        Dim s As Integer = セクション位置(lines, lpAppName)
        If s < 0 Then Return -1
        For i As Integer = s + 1 To lines.Count - 1
            ' The search ends at the next header. A line needs at least one character before "="
            ' to count as an item, and the first matching key wins.
            If セクション行(lines(i)) Then Exit For
            Dim p As Integer = lines(i).IndexOf("=")
            If p > 0 AndAlso String.Equals(lines(i).Substring(0, p).Trim(), lpKeyName, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

End Class
