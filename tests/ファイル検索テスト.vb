Imports System.IO

''' <summary>ファイル検索。</summary>
Public Class ファイル検索テスト
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new instance, so every test has its own 画面操作, form and working folder.
    ''' </summary>
    Private ReadOnly 操作 As New 画面操作
    Private ReadOnly f As パターン置換.A_メイン = 操作.起動()
    Private ReadOnly d As String = 画面操作.作業フォルダ()

    Public Sub New()
        ' Creates seven files, each containing "x", two of them in nested subfolders.
        For Each 名前 In {"a.txt", "b.vb", "c.log", "old.txt", "ro.txt", "sub/d.txt", "sub/deep/x.txt"}
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(d, 名前)))
            File.WriteAllText(Path.Combine(d, 名前), "x")
        Next
        ' ro.txt is made read-only for the Ch_読込専用は除く case. Dispose clears the attribute before
        ' the folder is deleted.
        File.SetAttributes(Path.Combine(d, "ro.txt"), FileAttributes.ReadOnly)
    End Sub

    Private Function 一覧(Optional チェック As Boolean = False) As String()
        Dim 項目 = If(チェック, f.LT_置換元ファイル一覧.CheckedItems.Cast(Of String), f.LT_置換元ファイル一覧.Items.Cast(Of String))
        ' Paths are made relative to d, with unified slashes, and sorted, so the assertions do not
        ' depend on list order or separator.
        Return 項目.Select(Function(p) p.Substring(d.Length).Replace("\", "/").Replace("//", "/").TrimStart("/"c)).OrderBy(Function(p) p).ToArray()
    End Function

    <Fact>
    Public Sub フォルダのファイルを一覧にし拡張子の合うものを除外を除いてチェックする()
        操作.パス = d
        ' "^old.txt" excludes that file, and c.log has no listed extension, so both are listed but
        ' left unchecked.
        f.FT_拡張子.Text = "txt, vb, ^old.txt"
        f.FCM_置換元.PerformClick()
        Assert.Equal(d, f.FT_置換元.Text)
        Assert.Equal({"a.txt", "b.vb", "c.log", "old.txt", "ro.txt"}, 一覧())
        Assert.Equal({"a.txt", "b.vb", "ro.txt"}, 一覧(True))
    End Sub

    <Fact>
    Public Sub 除外と下の階層までのサブフォルダとチェックのみ表示と読込専用()
        f.FT_置換元.Text = d
        f.FT_拡張子.Text = "txt,^old.txt"
        f.Ch_サブフォルダ.Checked = True
        f.Ch_読込専用は除く.Checked = True
        f.CB_ファイル検索.PerformClick()
        Assert.Equal({"a.txt", "b.vb", "c.log", "old.txt", "ro.txt", "sub/d.txt", "sub/deep/x.txt"}, 一覧())
        Assert.Equal({"a.txt", "sub/d.txt", "sub/deep/x.txt"}, 一覧(True))
        f.Ch_チェックのみ表示.Checked = True
        f.Ch_サブフォルダ.Checked = False
        ' FT_置換元 で Enter
        画面操作.発生(f.FT_置換元, "OnKeyDown", New KeyEventArgs(Keys.Return))
        Assert.Equal({"a.txt"}, 一覧())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        操作.Dispose()
        File.SetAttributes(Path.Combine(d, "ro.txt"), FileAttributes.Normal)
        Directory.Delete(d, True)
    End Sub
End Class
