Imports System.IO

Public Class 起動テスト
    Implements IDisposable

    Private ReadOnly 操作 As New 画面操作
    Private ReadOnly ini As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PtnReplace.ini")

    <Fact>
    Public Sub 起動すると方法1でカレントフォルダを表示しINIの一覧表示制御を読み書きする()
        ' The INI file is written first, because Load reads it.
        File.WriteAllText(ini, "[SYSTEM]" & vbCrLf & "ListViewFix=1" & vbCrLf)
        Dim f = 操作.起動()
        Assert.Equal("1：上から順番に置換", f.CMB_置換方法.Text)
        ' FT_置換元 starts with the current directory.
        Assert.Equal(CurDir(), f.FT_置換元.Text)
        Assert.True(f.CHK_一覧表示制御.Checked)
        ' Startup shows no message.
        Assert.Empty(操作.メッセージ)

        f.CHK_一覧表示制御.Checked = False
        f.INIファイル書込(ini, New パターン置換.A_メイン.INI情報 With {.ConListDefFile = "x.txt"})
        ' The file is rewritten with only these keys, and the unchecked box is stored as an empty
        ' ListViewFix value.
        Assert.Equal({"[SYSTEM]", "ListViewFix=", "ConListDefFile=x.txt"}, File.ReadAllLines(ini))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        操作.Dispose()
        ' The INI file is deleted so later runs do not read it.
        File.Delete(ini)
    End Sub
End Class
