''' <summary>結果一覧（7）、設定（8）、バージョン情報（12）、サイズ変更（13）。</summary>
Public Class 画面テスト
    Implements IDisposable

    ''' <summary>
    ''' 操作 is declared first because fields are initialised in order, and its timer must already be
    ''' running when 起動 opens the main form on the next line.
    ''' </summary>
    Private ReadOnly 操作 As New 画面操作
    Private ReadOnly f As パターン置換.A_メイン = 操作.起動()

    <Fact>
    Public Sub 結果一覧は置換した行を表示し保存とクリアと終了ができる()
        ' Index 1 is the setting 置換テスト also uses before CB_置換 replaces the text of FT_表示 on
        ' screen.
        f.SST_出力.SelectedIndex = 1
        f.FT_表示.Text = "ab" & vbCrLf & "c" & vbCrLf & "a"
        f.TXT_検出文字1.Text = "a"
        f.CMB_置換1.Text = "x"
        f.CB_置換.PerformClick()
        Dim 一覧 = 操作.結果一覧(f)
        Assert.True(一覧.Visible)
        操作.パス = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(画面操作.作業フォルダ(), "Out")).FullName, "Kekka.txt")
        一覧.CB_保存.PerformClick()
        ' The fresh Out folder holds only Kekka.txt afterwards, so saving writes exactly the
        ' chosen file and nothing beside it.
        Assert.Equal({"Kekka.txt"}, IO.Directory.GetFiles(IO.Path.GetDirectoryName(操作.パス)).Select(Function(p) IO.Path.GetFileName(p)))
        Assert.Equal({"1,,1,ab,xb", "2,,3,a,x", ""}, IO.File.ReadAllLines(操作.パス))
        一覧.CB_クリア.PerformClick()
        一覧.CB_保存.PerformClick()
        ' With the list cleared, saving only shows this message, which the timer recorded.
        Assert.StartsWith("パターン置換一覧がありません。", 操作.メッセージ.Last())
        一覧.OKButton.PerformClick()
        Assert.False(一覧.Visible)
    End Sub

    <Fact>
    Public Sub 設定はOKで保存されキャンセルでは元のまま()
        Dim 表示 As New List(Of Object)
        操作.画面処理 = Sub(d)
                        ' 画面処理 runs once and is then cleared by the timer, so each opening of the
                        ' settings form needs a new handler.
                        Dim c = DirectCast(d, パターン置換.C_置換設定)
                        c.FT_説明文.Text = "//x"
                        c.Ch_置換繰返し.Checked = True
                        ' ファイル選択ダイアログを閉じると設定画面がまた Activated になる
                        画面操作.発生(c, "OnActivated", EventArgs.Empty)
                        c.CB_OK.PerformClick()
                    End Sub
        f.CB_置換設定.PerformClick()
        操作.画面処理 = Sub(d)
                        Dim c = DirectCast(d, パターン置換.C_置換設定)
                        c.FT_説明文.Text = "zz"
                        c.Ch_置換繰返し.Checked = False
                        ' Different values are entered and then cancelled, so the stored "//x" and
                        ' True must stay.
                        c.CB_キャンセル.PerformClick()
                    End Sub
        f.CB_置換設定.PerformClick()
        操作.画面処理 = Sub(d)
                        Dim c = DirectCast(d, パターン置換.C_置換設定)
                        表示.AddRange({c.FT_説明文.Text, c.Ch_置換繰返し.Checked})
                        c.CB_キャンセル.PerformClick()
                    End Sub
        ' The third opening only reads the form, which must show the values kept by the first.
        f.CB_置換設定.PerformClick()
        Assert.Equal({"//x", True}, 表示)
    End Sub

    <Fact>
    Public Sub バージョン情報に題名と版が出る()
        Dim 表示 As New List(Of String)
        操作.画面処理 = Sub(d)
                        Dim a = DirectCast(d, パターン置換.frmAbout)
                        表示.AddRange({a.Text, a.lblTitle.Text, a.lblVersion.Text})
                        a.cmdOK.PerformClick()
                    End Sub
        f.ﾊﾞｰｼﾞｮﾝ情報Menu.PerformClick()
        Assert.Equal({"パターン置換のﾊﾞｰｼﾞｮﾝ情報", "パターン置換", "ﾊﾞｰｼﾞｮﾝ 1.0.0"}, 表示)
    End Sub

    <Fact>
    Public Sub 小さくすると入らない行は消えて隠れる()
        ' At 600 row B fits and row Z does not.
        f.Height = 600
        Application.DoEvents()
        f.TXT_検出文字B.Text = "b"
        f.CMB_置換B.Text = "b"
        Assert.True(f.TXT_検出文字B.Visible And Not f.TXT_検出文字Z.Visible)
        f.Height = 400
        Application.DoEvents()
        ' At 400 every control of row B is hidden while row A stays.
        Assert.False(f.TXT_検出文字B.Visible Or f.CMB_置換B.Visible Or f.CMB_検出B.Visible)
        Assert.True(f.TXT_検出文字A.Visible)
        ' Hiding a row also empties its texts.
        Assert.Equal({"", ""}, {f.TXT_検出文字B.Text, f.CMB_置換B.Text})
        f.Height = 600
        Application.DoEvents()
        ' Growing the form back shows row B again.
        Assert.True(f.TXT_検出文字B.Visible)
    End Sub

    ''' <summary>
    ''' Disposing 操作 stops its timer and disposes every open form.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        操作.Dispose()
    End Sub
End Class
