Imports System.IO
Imports PtnReplace

''' <summary>置換処理（M_置換処理）：画面からの置換方法 1～3、ファイル置換、行ごとの設定。</summary>
Public Class 置換テスト
    Implements IDisposable

    Private ReadOnly 操作 As New 画面操作
    Private ReadOnly f As パターン置換.A_メイン = 操作.起動()

    ''' <summary>
    ''' Replaces the text of FT_表示 on screen and returns the result.
    ''' </summary>
    Private Function 文章置換(文章 As String) As String
        f.SST_出力.SelectedIndex = 1
        f.FT_表示.Text = 文章
        f.CB_置換.PerformClick()
        Return f.FT_表示.Text
    End Function

    <Fact>
    Public Sub 方法1は文章全体の検出文字を大文字小文字を区別せず置換する()
        f.TXT_検出文字1.Text = "abc"
        f.CMB_置換1.Text = "X"
        f.TXT_検出文字2.Text = "y"
        f.CMB_置換2.Text = "<<改行>>"
        ' Matching ignores case, so "abc" and "ABC" both become X, and <<改行>> splits "pyq" into p
        ' and q with a CRLF.
        Assert.Equal("1X2" & vbCrLf & "X" & vbCrLf & "p" & vbCrLf & "q", 文章置換("1abc2" & vbCrLf & "ABC" & vbCrLf & "pyq"))
        ' The run ends with exactly one message.
        Assert.StartsWith("置換処理が終了しました。", 操作.メッセージ.Single())
    End Sub

    <Fact>
    Public Sub 方法2は検出条件に合う行だけ置換する()
        ' Index 1 selects method 2.
        f.CMB_置換方法.SelectedIndex = 1
        f.TXT_検出文字1.Text = "a"
        f.CMB_置換1.Text = "b"
        f.FT_検出条件.Text = "^x"
        ' Only "xa" matches ^x, so "ya" keeps its a.
        Assert.Equal("xb" & vbCrLf & "ya", 文章置換("xa" & vbCrLf & "ya"))
    End Sub

    <Fact>
    Public Sub 方法2と3は検出条件が正規表現でなければ止める()
        f.CMB_置換方法.SelectedIndex = 2
        f.TXT_検出文字1.Text = "a"
        f.CMB_置換1.Text = "b"
        f.FT_検出条件.Text = "a("
        Assert.Equal("a(", 文章置換("a("))
        ' With "a(" as the condition the text is unchanged and this is the only message, with no
        ' completion message.
        Assert.Equal({"正規表現に不備があります。"}, 操作.メッセージ)
    End Sub

    <Fact>
    Public Sub 方法3はパターンの行ごとに置換を組み立てる()
        f.CMB_置換方法.SelectedIndex = 2
        f.TXT_検出文字1.Text = "foo("
        f.CMB_検出2.SelectedIndex = 1
        f.CMB_検出3.SelectedIndex = 2
        ' Picking items in CMB_検出2 and CMB_検出3 builds the condition from the escaped "foo\(" plus
        ' ".*" and "$".
        Assert.Equal("foo\(.*$", f.FT_検出条件.Text)
        f.CMB_置換1.Text = "bar["
        ' Index 0 keeps the part matched by ".*", so "1, 2" stays between "bar[" and "]".
        f.CMB_置換2.SelectedIndex = 0
        f.CMB_置換3.Text = "]"
        ' The second "foo" has no "(" and does not match.
        Assert.Equal("x bar[1, 2]" & vbCrLf & "foo", 文章置換("x foo(1, 2" & vbCrLf & "foo"))
    End Sub

    <Fact>
    Public Sub ファイル置換はチェックしたファイルを書き換えて結果一覧に載せる()
        Dim d = 画面操作.作業フォルダ()
        File.WriteAllText(Path.Combine(d, "a.txt"), "one" & vbCrLf & "two" & vbCrLf)
        画面操作.ファイル置換(f, d, "two", "2")
        Assert.Equal("one" & vbCrLf & "2" & vbCrLf, File.ReadAllText(Path.Combine(d, "a.txt")))
        ' The folder still holds only a.txt, so the file is rewritten in place.
        Assert.Equal({"a.txt"}, Directory.GetFiles(d).Select(Function(p) Path.GetFileName(p)))
        ' After the run no file is left checked.
        Assert.Empty(f.LT_置換元ファイル一覧.CheckedItems)
        Dim 一覧 = 操作.結果一覧(f).FG_置換一覧.Rows(0)
        ' Cells 1 to 4 of the first result row hold the path joined with a backslash, the line
        ' number, the old text and the new text.
        Assert.Equal({d & "\a.txt", "2", "two", "2"}, {1, 2, 3, 4}.Select(Function(c) CStr(一覧.Cells(c).Value)))
    End Sub

    <Fact>
    Public Sub ファイル置換は改行で終わらないファイルやLFだけのファイルの終わりを変えない()
        Dim d = 画面操作.作業フォルダ()
        File.WriteAllText(Path.Combine(d, "lf.txt"), "one" & vbLf & "two" & vbLf)
        File.WriteAllText(Path.Combine(d, "no.txt"), "one" & vbCrLf & "two")
        画面操作.ファイル置換(f, d, "two", "2")
        ' An LF-only file keeps LF, and a file without a final line break still ends with none.
        Assert.Equal("one" & vbLf & "2" & vbLf, File.ReadAllText(Path.Combine(d, "lf.txt")))
        Assert.Equal("one" & vbCrLf & "2", File.ReadAllText(Path.Combine(d, "no.txt")))
    End Sub

    <Fact>
    Public Sub ファイル置換の検出条件は否定の文字クラスとCRLFの行末もそのまま使う()
        Dim d = 画面操作.作業フォルダ()
        File.WriteAllText(Path.Combine(d, "a.txt"), "ax" & vbCrLf & "bx" & vbCrLf & "end" & vbCrLf)
        f.CMB_置換方法.SelectedIndex = 1
        f.FT_検出条件.Text = "^[^b]x$"
        画面操作.ファイル置換(f, d, "x", "y")
        ' "ax" matches ^[^b]x$ although the line ends in CRLF, "bx" is excluded by the negated
        ' class, and "end" has no x.
        Assert.Equal("ay" & vbCrLf & "bx" & vbCrLf & "end" & vbCrLf, File.ReadAllText(Path.Combine(d, "a.txt")))
    End Sub

    <Fact>
    Public Sub 置換テストはファイルを変えずに結果を出しチェックそのままで選択が残る()
        Dim d = 画面操作.作業フォルダ()
        File.WriteAllText(Path.Combine(d, "a.txt"), "two")
        f.Ch_置換テスト.Checked = True
        f.Ch_チェックそのまま.Checked = True
        画面操作.ファイル置換(f, d, "two", "2")
        ' In test mode the file stays unchanged and no other file appears, yet the result row
        ' still holds "2".
        Assert.Equal("two", File.ReadAllText(Path.Combine(d, "a.txt")))
        Assert.Single(Directory.GetFiles(d))
        Assert.Equal("2", 操作.結果一覧(f).FG_置換一覧.Rows(0).Cells(4).Value)
        ' With チェックそのまま the file stays checked.
        Assert.Single(f.LT_置換元ファイル一覧.CheckedItems)
    End Sub

    ' ---- Xm置換方法ごと を直接呼ぶ（行ごとの設定） ----

    Private ReadOnly 設定 As New _設定
    ''' <summary>
    ''' Outputs filled by Xm置換方法ごと and read by the assertions.
    ''' </summary>
    Private 置換あり, エラー, 中断 As Boolean

    ''' <summary>行は {検出コード, 検出文字, 置換} の組。</summary>
    Private Function 置換(方法 As Integer, 条件 As String, 文章 As String, ParamArray 行 As String()()) As String
        ' Index 0 of each array is unused; rows 1 to 35 are filled.
        Dim T(35), C置換(35), C検出(35) As String
        Dim Ind(35) As Short
        For i = 1 To 35
            ' Rows past those given get code "1" under method 3, otherwise "0", with empty texts.
            Dim r = If(i <= 行.Length, 行(i - 1), {If(方法 = 3, "1", "0"), "", ""})
            C検出(i) = r(0) : T(i) = r(1) : C置換(i) = r(2)
            ' Ind is 0 when the replacement starts with "@" or is <<改行>>, otherwise -1.
            Ind(i) = If(r(2).StartsWith("@") Or r(2) = "<<改行>>", 0S, -1S)
        Next
        置換あり = False : エラー = False
        ' The result is read back from 文章 after the call.
        M_置換処理.Xm置換方法ごと(文章, "f", 置換あり, エラー, 0, 方法, 文章, 条件, 中断, T, C置換, C検出, Ind, 設定, f, False, 0, "", "")
        Return 文章
    End Function

    <Fact>
    Public Sub 変わった行には説明文を前行と後ろに付け空行は削除できる()
        設定.説明文 = "'旧:"
        設定.コメント追加前行 = True
        設定.コメント追加後ろ = True
        ' Both marks hold 説明文: the old line "abc" is kept above with it as a prefix, and the new
        ' "aBc" gets it at the end.
        Assert.Equal("'旧:abc" & vbLf & "aBc'旧:" & vbLf & "zz", 置換(1, "", "abc" & vbLf & "zz", {"0", "b", "B"}))
        Assert.True(置換あり)
        設定.初期化()
        ' Replacing x with nothing leaves an empty line.
        Assert.Equal("a" & vbLf & vbLf & "b", 置換(1, "", "a" & vbLf & "x" & vbLf & "b", {"0", "x", ""}))
        設定.空行削除 = True
        ' With 空行削除 that emptied line is removed.
        Assert.Equal("a" & vbLf & "b", 置換(1, "", "a" & vbLf & "x" & vbLf & "b", {"0", "x", ""}))
        置換(1, "", "a", {"0", "x", ""})
        ' No match leaves 置換あり False.
        Assert.False(置換あり)
    End Sub

    <Fact>
    Public Sub コメントキー以降と引用符の前に検出がある行は置換しない()
        設定.コメントキー以降処理無 = True
        設定.コメントキー文字 = "//"
        ' The x after "//" is left alone.
        Assert.Equal("y // x", 置換(1, "", "x // x", {"0", "x", "y"}))
        ' A "//" inside quotes does not count as a comment key, so only the x before the real "//"
        ' changes.
        Assert.Equal("s = ""//"" y // x", 置換(1, "", "s = ""//"" x // x", {"0", "x", "y"}))
        ' q comes after a quoted "//" and is still replaced.
        Assert.Equal("p = ""//"" + r", 置換(1, "", "p = ""//"" + q", {"0", "q", "r"}))
        設定.初期化()
        設定.ダブルクォーテーション考慮 = True
        ' Under method 2 with condition x, the line whose x follows the quoted "a" stays, and the
        ' line starting with x becomes y.
        Assert.Equal("""a"" x" & vbLf & "y ""a""", 置換(2, "x", """a"" x" & vbLf & "x ""a""", {"0", "x", "y"}))
    End Sub

    <Fact>
    Public Sub 方法3の行頭と繰返しとカッコ考慮()
        Assert.Equal("bb", 置換(3, "a", "aa", {"1", "a", "b"}))
        ' The dot is matched literally: "axb" stays and only "a.b" becomes Q.
        Assert.Equal("axb Q", 置換(3, "a", "axb a.b", {"1", "a.b", "Q"}))
        設定.先頭 = True
        ' With 先頭 only the a at the start of the line is replaced.
        Assert.Equal("ba", 置換(3, "a", "aa", {"1", "a", "b"}))
        設定.先頭TAB = True
        ' 先頭TAB still counts the start when tabs come first.
        Assert.Equal(vbTab & "ba", 置換(3, "a", vbTab & "aa", {"1", "a", "b"}))
        設定.初期化()
        ' Without repetition "yx" replaces x once.
        Assert.Equal("yx", 置換(3, "x", "x", {"1", "x", "yx"}))
        設定.置換繰返し = True
        ' With 置換繰返し the x left in each result is replaced again, giving ten y before the x.
        Assert.Equal(New String("y"c, 10) & "x", 置換(3, "x", "x", {"1", "x", "yx"}))
        設定.初期化()
        ' Code 2 with "@1" keeps the text between "f(" and the closing ")".
        Dim 行 = {New String() {"1", "f(", "g["}, New String() {"2", "", "@1"}, New String() {"1", ")", "]"}}
        ' Without カッコ考慮 the last ")" closes the match.
        Assert.Equal("g[a(b)c) d]", 置換(3, "f", "f(a(b)c) d)", 行))
        設定.カッコ考慮 = True
        ' With カッコ考慮 the ")" that balances "f(" closes it, and " d)" stays.
        Assert.Equal("g[a(b)c] d)", 置換(3, "f", "f(a(b)c) d)", 行))
    End Sub

    <Fact>
    Public Sub 中断とエラーの行はそのまま残る()
        中断 = True
        ' With 中断 set the text stays unchanged.
        Assert.Equal("x", 置換(1, "", "x", {"0", "x", "y"}))
        中断 = False
        ' "(" is not a valid pattern, so the text stays and エラー is set.
        Assert.Equal("x" & vbLf & "x", 置換(2, "(", "x" & vbLf & "x", {"0", "x", "y"}))
        Assert.True(エラー)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        操作.Dispose()
    End Sub
End Class
