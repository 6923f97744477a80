Imports System.IO

''' <summary>終了。FormClosing は End するので、閉じる操作は子プロセスで行う。</summary>
Public Class 終了テスト
    Implements IDisposable

    Private ReadOnly 操作 As New 画面操作
    ''' <summary>
    ''' The files below sit beside the test executable, the folder the form reads them from.
    ''' </summary>
    Private ReadOnly 場所 As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly 条件 As String = Path.Combine(場所, "PtnReplacOldCon.dat")
    Private ReadOnly ini As String = Path.Combine(場所, "PtnReplace.ini")

    Private Function 子(引数 As String, ByRef 出力 As String) As Integer
        ' tests.exe is run again under mono with 引数; all of its standard output is read before
        ' waiting for exit, and its exit code is returned.
        Dim p = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(場所, "tests.exe") & """ " & 引数) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        出力 = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return p.ExitCode
    End Function

    <Fact>
    Public Sub 条件の保持は次の起動で読み戻し変更があれば終了を確かめる()
        Dim 出力 As String = ""
        Assert.Equal(0, 子("保持", 出力))
        ' The 保持 run leaves one record of 90 tab-separated fields, the count Load pads restored
        ' records to.
        Assert.Equal(90, File.ReadAllText(条件).Split(ChrW(9)).Length)
        Assert.Contains("ListViewFix=1", File.ReadAllLines(ini))
        Assert.Contains("ConListDefFile=list.txt", File.ReadAllLines(ini))

        ' Starting the form in this process reads back what the child saved.
        Dim f = 操作.起動()
        Assert.Equal({"keep", "abc", "x"}, {f.FT_置換概要.Text, f.TXT_検出文字1.Text, f.CMB_置換1.Text})
        Assert.True(f.Ch_終了時条件保持.Checked And f.CHK_一覧表示制御.Checked)

        ' The 変更 run exits with 2 and prints this question.
        Assert.Equal(2, 子("変更", 出力))
        Assert.Equal("置換条件が変更されている可能性があります。何もせず終了しますか？", 出力)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        操作.Dispose()
        ' Both files are deleted so later runs start without them.
        File.Delete(条件)
        File.Delete(ini)
    End Sub
End Class
