''' <summary>
''' 条件一覧。一覧は認証チェックの後ろにあるので、テストが P_条件一覧M と追加・更新ボタンを
''' 自分で表示する（PtnReplacePass.dll は作らない）。
''' </summary>
Public Class 条件一覧テスト
    Implements IDisposable

    Private ReadOnly 操作 As New 画面操作
    Private ReadOnly f As パターン置換.A_メイン = 操作.起動()

    Public Sub New()
        ' Shown by hand because this panel is normally displayed only after the licence check.
        f.P_条件一覧M.Visible = True
        f.CB_条件一覧追加.Visible = True
        f.CB_条件一覧更新.Visible = True
        f.CB_条件一覧_条件表示.PerformClick()
    End Sub

    ''' <summary>
    ''' Adds a list row that uses only row 1 of the conditions.
    ''' </summary>
    Private Sub 追加(概要 As String, 検出 As String, 置換 As String)
        f.FT_置換概要.Text = 概要
        f.TXT_検出文字1.Text = 検出
        f.CMB_置換1.Text = 置換
        f.CB_条件一覧追加.PerformClick()
    End Sub

    Private Function 列(c As Integer) As String()
        ' Column 0 holds the number, 1 the check mark, 2 the summary, 6 the first detection text
        ' and 41 the first replacement.
        Return f.FG_条件一覧.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(c).Value)).ToArray()
    End Function

    Private Sub 選択(行 As Integer)
        ' Setting CurrentCell selects that row for the list buttons.
        f.FG_条件一覧.CurrentCell = f.FG_条件一覧.Rows(行).Cells(1)
    End Sub

    Private Sub 発生(名前 As String)
        画面操作.発生(f.FG_条件一覧, 名前, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub 追加更新と上へ下へ削除全削除()
        追加("r1", "a", "A")
        追加("r2", "b", "B")
        追加("r3", "c", "C")
        Assert.Equal({"1", "2", "3"}, 列(0))
        Assert.Equal({"r1", "r2", "r3"}, 列(2))
        Assert.Equal({"a", "b", "c"}, 列(6))
        選択(1)
        ' Moving a row up and then down restores the order, and the numbers in column 0 are
        ' reassigned.
        f.CB_条件一覧_上へ.PerformClick()
        Assert.Equal({"r2", "r1", "r3"}, 列(2))
        f.CB_条件一覧_下へ.PerformClick()
        Assert.Equal({"r1", "r2", "r3"}, 列(2))
        Assert.Equal({"1", "2", "3"}, 列(0))
        ' 選択のない行（Ctrl+クリックで外した）では 更新・上へ・下へ は何もしない
        f.FG_条件一覧.ClearSelection()
        f.CB_条件一覧更新.PerformClick()
        f.CB_条件一覧_上へ.PerformClick()
        f.CB_条件一覧_下へ.PerformClick()
        Assert.Equal({"r1", "r2", "r3"}, 列(2))
        選択(1)
        f.FT_置換概要.Text = "r2"
        f.TXT_検出文字1.Text = "bb"
        f.CB_条件一覧更新.PerformClick()
        Assert.Equal({"a", "bb", "c"}, 列(6))
        選択(0)
        ' Deleting renumbers the remaining rows from 1.
        f.CB_条件一覧_削除.PerformClick()
        Assert.Equal({"1", "2"}, 列(0))
        Assert.Equal({"r2", "r3"}, 列(2))
        f.CB_条件一覧_全削除.PerformClick()
        ' Delete-all asks this confirmation, and afterwards the grid has one empty row.
        Assert.Equal({"条件一覧が更新されたままの可能性があります。処理を続行しますか？"}, 操作.メッセージ)
        Assert.Equal({Nothing}, 列(0))
    End Sub

    <Fact>
    Public Sub 選択と確認と表示の切替()
        追加("r1", "a", "A")
        追加("r2", "b", "B")
        f.CB_条件一覧_全選択.PerformClick()
        Assert.Equal({"〆", "〆"}, 列(1))
        f.CB_条件一覧_全解除.PerformClick()
        Assert.Equal({"", ""}, 列(1))
        選択(1)
        発生("OnClick")
        Assert.Equal({"", "〆"}, 列(1))
        発生("OnClick")
        Assert.Equal({"", ""}, 列(1))

        f.CB_条件クリア.PerformClick()
        選択(0)
        ' 確認 and a double-click both copy the selected row back into the input fields.
        f.CB_条件一覧_確認.PerformClick()
        Assert.Equal({"r1", "a", "A"}, {f.FT_置換概要.Text, f.TXT_検出文字1.Text, f.CMB_置換1.Text})
        選択(1)
        発生("OnDoubleClick")
        Assert.Equal({"r2", "b", "B"}, {f.FT_置換概要.Text, f.TXT_検出文字1.Text, f.CMB_置換1.Text})

        f.CHK_一覧表示制御.Checked = True
        Assert.Equal(235, f.P_条件一覧M.Height)
        f.CHK_一覧表示制御.Checked = False
        Assert.Equal(f.Height - 146, f.P_条件一覧M.Height)
        Assert.Equal(-2, f.P_条件一覧M.Left)
        f.CB_条件一覧_条件表示.PerformClick()
        ' After 条件表示, the panel must end to the left of CMB_検出1, and P_条件一覧 is disabled.
        Assert.InRange(f.P_条件一覧M.Right, 1, f.PointToClient(f.CMB_検出1.PointToScreen(Drawing.Point.Empty)).X - 1)
        Assert.False(f.P_条件一覧.Enabled)
    End Sub

    ''' <summary>設定画面で 欄 のチェックを する にして OK を押す。</summary>
    Private Sub 設定(欄 As Func(Of パターン置換.C_置換設定, CheckBox), する As Boolean)
        操作.画面処理 = Sub(d)
                        欄(DirectCast(d, パターン置換.C_置換設定)).Checked = する
                        DirectCast(d, パターン置換.C_置換設定).CB_OK.PerformClick()
                    End Sub
        f.CB_置換設定.PerformClick()
    End Sub

    <Fact>
    Public Sub 上から実行は選んだ行をそれぞれの設定で実行する()
        設定(Function(c) c.Ch_空欄削除, True)
        追加("r1", "x", "")
        設定(Function(c) c.Ch_空欄削除, False)
        追加("r2", "y", "")
        f.SST_出力.SelectedIndex = 1
        f.FT_表示.Text = "a" & vbCrLf & "x" & vbCrLf & "y" & vbCrLf & "b"
        f.CB_条件一覧_全選択.PerformClick()
        ' No row is selected, so the run goes by the check marks alone.
        f.FG_条件一覧.ClearSelection()
        f.CB_条件一覧_上から実行.PerformClick()
        ' Line x is dropped because r1 deletes blank results, while line y stays as an empty line.
        Assert.Equal("a" & vbCrLf & vbCrLf & "b", f.FT_表示.Text)
        ' The check marks of finished rows are cleared after the run.
        Assert.Equal({"", ""}, 列(1))
        Assert.StartsWith("置換処理が終了しました。", 操作.メッセージ.Last())
    End Sub

    <Fact>
    Public Sub 上から実行は行の行頭からの設定も使う()
        設定(Function(c) c.Ch_先頭考慮, True)
        f.CMB_置換方法.SelectedIndex = 2
        f.FT_検出条件.Text = "foo"
        追加("r1", "foo", "BAR")
        f.SST_出力.SelectedIndex = 1
        f.FT_表示.Text = "foo foo"
        f.CB_条件一覧_全選択.PerformClick()
        f.CB_条件一覧_上から実行.PerformClick()
        ' The row kept 先頭, so only the foo at the line start is replaced.
        Assert.Equal("BAR foo", f.FT_表示.Text)
    End Sub

    <Fact>
    Public Sub 中断すると残りの行と選択が残る()
        追加("r1", "x", "y")
        f.SST_出力.SelectedIndex = 1
        ' 20000 lines keep the run going long enough for the timer to click 中断 once at least 10
        ' replacements are listed.
        f.FT_表示.Text = String.Join(vbCrLf, Enumerable.Repeat("x", 20000))
        f.CB_条件一覧_全選択.PerformClick()
        Dim 一覧 = 操作.結果一覧(f)
        Using t As New Timer With {.Interval = 1}
            AddHandler t.Tick, Sub() If 一覧.FG_置換一覧.RowCount >= 10 And f.CB_条件一覧_中断.Visible Then f.CB_条件一覧_中断.PerformClick()
            t.Start()
            f.CB_条件一覧_上から実行.PerformClick()
        End Using
        Dim 行 = f.FT_表示.Text.Split({vbCrLf}, StringSplitOptions.None)
        ' The first line was replaced and the last was not, and the unfinished row keeps its mark.
        Assert.Equal("y", 行.First())
        Assert.Equal("x", 行.Last())
        Assert.Equal({"〆"}, 列(1))
        選択(0)
        発生("OnClick")
        Assert.Equal({""}, 列(1))
    End Sub

    <Fact>
    Public Sub 一覧を保存して読み込む()
        Dim ファイル = IO.Path.Combine(画面操作.作業フォルダ(), "一覧.txt")
        追加("r1", "a", "A")
        追加("r2", "b", "B")
        操作.パス = ファイル
        f.CB_条件一覧_保存.PerformClick()
        Dim 行 = IO.File.ReadAllLines(ファイル)
        Assert.Equal(2, 行.Length)
        ' The second saved line starts with r2 and the method, and has 90 fields.
        Assert.StartsWith("r2" & vbTab & "1" & vbTab, 行(1))
        Assert.Equal(89, 行(1).Split(ChrW(9)).Length - 1)
        f.CB_条件一覧_全削除.PerformClick()
        f.CB_条件一覧_読込.PerformClick()
        Assert.Equal({"1", "2"}, 列(0))
        Assert.Equal({"r1", "r2"}, 列(2))
        Assert.Equal({"A", "B"}, 列(41))
        ' The only message is the save notice with the file path.
        Assert.Equal({"保存しました。" & vbCrLf & ファイル}, 操作.メッセージ)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        操作.Dispose()
    End Sub
End Class
