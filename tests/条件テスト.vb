''' <summary>置換方法と検出・置換条件の行。</summary>
Public Class 条件テスト
    Implements IDisposable

    Private ReadOnly 操作 As New 画面操作
    Private ReadOnly f As パターン置換.A_メイン = 操作.起動()

    <Fact>
    Public Sub 任意の行は置換コンボに番号付きで載り入力した番号は選択し直される()
        ' Index 2 is saved as method 3, as the save test shows.
        f.CMB_置換方法.SelectedIndex = 2
        f.CMB_検出2.SelectedIndex = 1
        ' Choosing an arbitrary detection writes its "@" number into the row's text.
        Assert.Equal("@1", f.TXT_検出文字2.Text)
        Assert.Equal({"@1：任意", "<<改行>>"}, f.CMB_置換5.Items.Cast(Of String))
        f.CMB_置換5.Text = "@1"
        f.CMB_置換6.Text = "abc"
        ' A second arbitrary row renumbers the combo items. The typed "@1" is reselected as its
        ' full item, while plain text such as "abc" is kept.
        f.CMB_検出4.SelectedIndex = 3
        Assert.Equal({"@1：任意", "@2：任意|単", "<<改行>>"}, f.CMB_置換5.Items.Cast(Of String))
        Assert.Equal("@1：任意", f.CMB_置換5.SelectedItem)
        Assert.Equal("abc", f.CMB_置換6.Text)
    End Sub

    <Fact>
    Public Sub 行頭からの設定は検出条件の先頭に付く()
        f.CMB_置換方法.SelectedIndex = 2
        操作.画面処理 = Sub(d)
                        Dim 設定 = DirectCast(d, パターン置換.C_置換設定)
                        設定.Ch_先頭考慮.Checked = True
                        設定.Ch_先頭TAB.Checked = True
                        設定.CB_OK.PerformClick()
                    End Sub
        f.CB_置換設定.PerformClick()
        f.TXT_検出文字1.Text = "a.b"
        f.CMB_検出2.SelectedIndex = 2
        ' The expected condition combines the ^ and \t* from the settings, the escaped "a.b", and
        ' the $ from row 2's choice.
        Assert.Equal("^\t*a\.b$", f.FT_検出条件.Text)
    End Sub

    <Fact>
    Public Sub 置換方法で検出コンボと表示が切り替わる()
        Assert.Equal({"0：置換"}, f.CMB_検出1.Items.Cast(Of String))
        Assert.False(f.P_正規表現.Visible Or f.CMB_検出2.Enabled)
        f.CMB_置換方法.SelectedIndex = 1
        Assert.True(f.P_正規表現.Visible And f.FT_検出条件.Enabled)
        f.CMB_置換方法.SelectedIndex = 2
        Assert.Equal(8, f.CMB_検出2.Items.Count)
        Assert.Equal("8：ｽﾍﾟｰｽ以外", f.CMB_検出2.Items(7))
        Assert.True(f.CMB_検出2.Enabled And Not f.FT_検出条件.Enabled)
    End Sub

    <Fact>
    Public Sub 上へ下へ引継ぎクリアとキャンセル()
        f.TXT_検出文字1.Text = "a"
        f.TXT_検出文字2.Text = "b"
        ' "Down" shifts every row down one and leaves row 1 empty, "up" undoes it, and 移行 copies
        ' the detection texts into the replacement combos.
        f.CB_検出条件下.PerformClick()
        Assert.Equal({"", "a", "b"}, {f.TXT_検出文字1.Text, f.TXT_検出文字2.Text, f.TXT_検出文字3.Text})
        f.CB_検出条件上.PerformClick()
        Assert.Equal({"a", "b", ""}, {f.TXT_検出文字1.Text, f.TXT_検出文字2.Text, f.TXT_検出文字3.Text})
        f.CB_移行.PerformClick()
        Assert.Equal({"a", "b"}, {f.CMB_置換1.Text, f.CMB_置換2.Text})
        f.CB_置換条件下.PerformClick()
        Assert.Equal({"", "a", "b"}, {f.CMB_置換1.Text, f.CMB_置換2.Text, f.CMB_置換3.Text})
        f.CB_置換条件上.PerformClick()
        Assert.Equal({"a", "b", ""}, {f.CMB_置換1.Text, f.CMB_置換2.Text, f.CMB_置換3.Text})
        f.CB_条件クリア.PerformClick()
        Assert.Equal({"", ""}, {f.TXT_検出文字1.Text, f.CMB_置換1.Text})
        f.FT_置換概要.Text = "概要"
        f.CMB_置換方法.SelectedIndex = 2
        f.TXT_検出文字1.Text = "a"
        f.キャンセルMenu.PerformClick()
        ' The cancel menu clears the summary and the texts, and resets the method to the first
        ' entry.
        Assert.Equal({"", "", "1：上から順番に置換"}, {f.FT_置換概要.Text, f.TXT_検出文字1.Text, f.CMB_置換方法.Text})
        f.FT_置換概要.Text = "概要"
        f.CB_キャンセル.PerformClick()
        Assert.Equal("", f.FT_置換概要.Text)
    End Sub

    <Fact>
    Public Sub 検出文字のTAB記号は使えない()
        f.TXT_検出文字3.Text = "a<<#TAB>>"
        f.FT_表示.Text = "a"
        f.SST_出力.SelectedIndex = 1
        f.CB_置換.PerformClick()
        ' A detection text containing <<#TAB>> stops the replacement with this single message.
        Assert.Equal({"検出文字として<<#TAB>>は使用できません。"}, 操作.メッセージ)
    End Sub

    <Fact>
    Public Sub 条件保存して読み込むと同じ90項目に戻る()
        Dim フォルダ = 画面操作.作業フォルダ()
        f.CMB_置換方法.SelectedIndex = 2
        f.FT_置換概要.Text = "概要"
        f.TXT_検出文字1.Text = "a.b"
        f.CMB_検出2.SelectedIndex = 3
        f.CMB_置換1.Text = "x"
        f.CMB_置換2.SelectedIndex = 0
        f.Ch_終了時条件保持.Checked = True
        操作.パス = IO.Path.Combine(フォルダ, "1.txt")
        f.CB_保存.PerformClick()
        Dim 保存 = IO.File.ReadAllText(操作.パス)
        ' A saved condition is one line of 90 tab-separated fields.
        Assert.Equal(90, 保存.Split(ChrW(9)).Length)
        ' The record begins with the summary, method 3, the generated condition and the row codes
        ' "1,4,1,".
        Assert.StartsWith("概要" & vbTab & "3" & vbTab & "a\.b[^a-zA-Z0-9ぁ-んァ-ヴ一-龠]" & vbTab & "1,4,1,", 保存)

        f.CB_キャンセル.PerformClick()
        f.CB_読込.PerformClick()
        Assert.Equal({"a.b", "@1 単語以外", "x", "@1：任意|単"}, {f.TXT_検出文字1.Text, f.TXT_検出文字2.Text, f.CMB_置換1.Text, f.CMB_置換2.Text})
        Assert.True(f.Ch_終了時条件保持.Checked)
        操作.パス = IO.Path.Combine(フォルダ, "2.txt")
        f.CB_保存.PerformClick()
        ' Saving again after loading gives identical text, so the round trip keeps every field.
        Assert.Equal(保存, IO.File.ReadAllText(操作.パス))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        操作.Dispose()
    End Sub
End Class
