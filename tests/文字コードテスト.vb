Imports System.IO
Imports System.Text

''' <summary>文字コード考慮：置換したファイルは元の文字コードのまま。</summary>
Public Class 文字コードテスト
    Implements IDisposable

    Private ReadOnly 操作 As New 画面操作
    Private ReadOnly f As パターン置換.A_メイン = 操作.起動()
    Private ReadOnly d As String = 画面操作.作業フォルダ()
    ''' <summary>
    ''' Mixes kanji, the ASCII target "abc", full-width and kana-mark characters, and CRLF line
    ''' ends.
    ''' </summary>
    Private Const 文章 As String = "日本語のテキスト abc Ａヾ" & vbCrLf & "二行目です" & vbCrLf

    Private Sub ファイル置換(ParamArray 文字コード As String())
        For Each c In 文字コード
            ' One file per encoding, named after it.
            File.WriteAllBytes(Path.Combine(d, c & ".txt"), 符号化(c, 文章))
        Next
        画面操作.ファイル置換(f, d, "abc", "xyz")
        For Each c In 文字コード
            ' The whole file bytes are compared, so a change of encoding or byte-order mark fails
            ' the check.
            Assert.Equal(符号化(c, 文章.Replace("abc", "xyz")), File.ReadAllBytes(Path.Combine(d, c & ".txt")))
        Next
    End Sub

    Private Shared Function 符号化(文字コード As String, s As String) As Byte()
        ' UTF-8 is written without a byte-order mark.
        If 文字コード = "UTF-8" Then Return New UTF8Encoding(False).GetBytes(s)
        Return Encoding.GetEncoding(文字コード).GetBytes(s)
    End Function

    <Fact>
    Public Sub 設定の文字コード考慮でEUCのファイルはEUCのまま()
        操作.画面処理 = Sub(画面)
                        DirectCast(画面, パターン置換.C_置換設定).Ch文字コード考慮.Checked = True
                        DirectCast(画面, パターン置換.C_置換設定).CB_OK.PerformClick()
                    End Sub
        f.CB_置換設定.PerformClick()
        ファイル置換("EUC-JP")
    End Sub

    <Fact>
    Public Sub メイン画面の文字コード考慮で六つの文字コードがそのまま()
        ' Only the main screen's checkbox is set here; the settings dialog is not touched.
        f.Ch_文字コード考慮全体.Checked = True
        ファイル置換("Shift_JIS", "ISO-2022-JP", "EUC-JP", "UTF-8", "UTF-16", "UTF-7")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        操作.Dispose()
        Directory.Delete(d, True)
    End Sub
End Class
