''' <summary>
''' 終了テストの子プロセス（A_メイン_FormClosing は End でプロセスを終える）。A_メイン を開き、
''' 引数に応じて条件を入れてから 閉じる メニューで閉じる。閉じずに戻れば 2 を返し、メッセージを出力する。
''' </summary>
Module 子プロセス
    Function Main(args As String()) As Integer
        Using 操作 As New 画面操作
            操作.応答.Enqueue("No")
            Dim f = 操作.起動()
            ' "保持" fills in conditions and turns on keep-on-exit together with the list file
            ' setting. Any other argument only changes a detection text.
            If args(0) = "保持" Then
                f.FT_置換概要.Text = "keep"
                f.TXT_検出文字1.Text = "abc"
                f.CMB_置換1.Text = "x"
                f.Ch_終了時条件保持.Checked = True
                f.CHK_一覧表示制御.Checked = True
                操作.画面処理 = Sub(d)
                                DirectCast(d, パターン置換.C_置換設定).FT_条件一覧初期表示ファイル.Text = "list.txt"
                                DirectCast(d, パターン置換.C_置換設定).CB_OK.PerformClick()
                            End Sub
                f.CB_置換設定.PerformClick()
            Else
                f.TXT_検出文字1.Text = "changed"
            End If
            f.閉じるMenu.PerformClick()
            Console.Write(String.Join("|", 操作.メッセージ))
            ' Reaching this line means closing did not end the process. The messages are printed
            ' joined by "|", and 2 is returned.
            Return 2
        End Using
    End Function
End Module
