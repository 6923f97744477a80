' Unpacks one stored condition record into per-slot detection and replacement arrays, and handles
' the form's menu items, the display text box and the layout toggle for the list panel. 条件データ設定
' reads a flat string array at fixed positions. It writes its results into four caller-owned
' arrays at slots 1 to 35, so the caller must size those arrays to at least index 35. The event
' handlers share only the form's controls and act on whatever state those controls hold when the
' event fires.
Imports ADODB
Imports PtnReplace.M_共通関数
Partial Class A_メイン
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slot n of T検出文字 reads 条件(n+3), slot n of C検出 reads item n-1 of the comma list in 条件(3), and
    ''' slot n of C置換 reads 条件(n+38). For n=1 that is 条件(4), item 0 and 条件(39). Slot 0 of every
    ''' output array is left untouched.
    ''' </summary>
    Private Sub 条件データ設定(ByRef 条件() As String, ByRef T検出文字() As String, ByRef C検出() As String, ByRef C置換() As String, ByRef Ind置換() As Short)
        ' Grows the caller's array to index 89, so a shorter record can be read up to 条件(73)
        ' without an index error. The added entries are Nothing, and because 条件 is ByRef the
        ' caller sees the resized array.
        ReDim Preserve 条件(89)
        T検出文字(1) = 条件文字復元(条件(4))
        T検出文字(2) = 条件文字復元(条件(5))
        T検出文字(3) = 条件文字復元(条件(6))
        T検出文字(4) = 条件文字復元(条件(7))
        T検出文字(5) = 条件文字復元(条件(8))
        T検出文字(6) = 条件文字復元(条件(9))
        T検出文字(7) = 条件文字復元(条件(10))
        T検出文字(8) = 条件文字復元(条件(11))
        T検出文字(9) = 条件文字復元(条件(12))
        T検出文字(10) = 条件文字復元(条件(13))
        T検出文字(11) = 条件文字復元(条件(14))
        T検出文字(12) = 条件文字復元(条件(15))
        T検出文字(13) = 条件文字復元(条件(16))
        T検出文字(14) = 条件文字復元(条件(17))
        T検出文字(15) = 条件文字復元(条件(18))
        T検出文字(16) = 条件文字復元(条件(19))
        T検出文字(17) = 条件文字復元(条件(20))
        T検出文字(18) = 条件文字復元(条件(21))
        T検出文字(19) = 条件文字復元(条件(22))
        T検出文字(20) = 条件文字復元(条件(23))
        T検出文字(21) = 条件文字復元(条件(24))
        T検出文字(22) = 条件文字復元(条件(25))
        T検出文字(23) = 条件文字復元(条件(26))
        T検出文字(24) = 条件文字復元(条件(27))
        T検出文字(25) = 条件文字復元(条件(28))
        T検出文字(26) = 条件文字復元(条件(29))
        T検出文字(27) = 条件文字復元(条件(30))
        T検出文字(28) = 条件文字復元(条件(31))
        T検出文字(29) = 条件文字復元(条件(32))
        T検出文字(30) = 条件文字復元(条件(33))
        T検出文字(31) = 条件文字復元(条件(34))
        T検出文字(32) = 条件文字復元(条件(35))
        T検出文字(33) = 条件文字復元(条件(36))
        T検出文字(34) = 条件文字復元(条件(37))
        T検出文字(35) = 条件文字復元(条件(38))
        ' The detection codes are stored as one comma-separated field rather than one field per
        ' slot.
        Dim 検出コード() As String = Split(条件(3), ",")
        ' Pads the split result to 36 items, so a short list such as "a,b" still lets slots 3 to
        ' 35 read an index and get Nothing instead of failing. Any items past the 36th are
        ' dropped.
        ReDim Preserve 検出コード(35)
        C検出(1) = Xmコンボコード取得(検出コード(0))
        C検出(2) = Xmコンボコード取得(検出コード(1))
        C検出(3) = Xmコンボコード取得(検出コード(2))
        C検出(4) = Xmコンボコード取得(検出コード(3))
        C検出(5) = Xmコンボコード取得(検出コード(4))
        C検出(6) = Xmコンボコード取得(検出コード(5))
        C検出(7) = Xmコンボコード取得(検出コード(6))
        C検出(8) = Xmコンボコード取得(検出コード(7))
        C検出(9) = Xmコンボコード取得(検出コード(8))
        C検出(10) = Xmコンボコード取得(検出コード(9))
        C検出(11) = Xmコンボコード取得(検出コード(10))
        C検出(12) = Xmコンボコード取得(検出コード(11))
        C検出(13) = Xmコンボコード取得(検出コード(12))
        C検出(14) = Xmコンボコード取得(検出コード(13))
        C検出(15) = Xmコンボコード取得(検出コード(14))
        C検出(16) = Xmコンボコード取得(検出コード(15))
        C検出(17) = Xmコンボコード取得(検出コード(16))
        C検出(18) = Xmコンボコード取得(検出コード(17))
        C検出(19) = Xmコンボコード取得(検出コード(18))
        C検出(20) = Xmコンボコード取得(検出コード(19))
        C検出(21) = Xmコンボコード取得(検出コード(20))
        C検出(22) = Xmコンボコード取得(検出コード(21))
        C検出(23) = Xmコンボコード取得(検出コード(22))
        C検出(24) = Xmコンボコード取得(検出コード(23))
        C検出(25) = Xmコンボコード取得(検出コード(24))
        C検出(26) = Xmコンボコード取得(検出コード(25))
        C検出(27) = Xmコンボコード取得(検出コード(26))
        C検出(28) = Xmコンボコード取得(検出コード(27))
        C検出(29) = Xmコンボコード取得(検出コード(28))
        C検出(30) = Xmコンボコード取得(検出コード(29))
        C検出(31) = Xmコンボコード取得(検出コード(30))
        C検出(32) = Xmコンボコード取得(検出コード(31))
        C検出(33) = Xmコンボコード取得(検出コード(32))
        C検出(34) = Xmコンボコード取得(検出コード(33))
        C検出(35) = Xmコンボコード取得(検出コード(34))
        ' Unlike the detection codes, each replacement value is passed through 条件文字復元 before the
        ' code lookup.
        C置換(1) = Xmコンボコード取得(条件文字復元(条件(39)))
        C置換(2) = Xmコンボコード取得(条件文字復元(条件(40)))
        C置換(3) = Xmコンボコード取得(条件文字復元(条件(41)))
        C置換(4) = Xmコンボコード取得(条件文字復元(条件(42)))
        C置換(5) = Xmコンボコード取得(条件文字復元(条件(43)))
        C置換(6) = Xmコンボコード取得(条件文字復元(条件(44)))
        C置換(7) = Xmコンボコード取得(条件文字復元(条件(45)))
        C置換(8) = Xmコンボコード取得(条件文字復元(条件(46)))
        C置換(9) = Xmコンボコード取得(条件文字復元(条件(47)))
        C置換(10) = Xmコンボコード取得(条件文字復元(条件(48)))
        C置換(11) = Xmコンボコード取得(条件文字復元(条件(49)))
        C置換(12) = Xmコンボコード取得(条件文字復元(条件(50)))
        C置換(13) = Xmコンボコード取得(条件文字復元(条件(51)))
        C置換(14) = Xmコンボコード取得(条件文字復元(条件(52)))
        C置換(15) = Xmコンボコード取得(条件文字復元(条件(53)))
        C置換(16) = Xmコンボコード取得(条件文字復元(条件(54)))
        C置換(17) = Xmコンボコード取得(条件文字復元(条件(55)))
        C置換(18) = Xmコンボコード取得(条件文字復元(条件(56)))
        C置換(19) = Xmコンボコード取得(条件文字復元(条件(57)))
        C置換(20) = Xmコンボコード取得(条件文字復元(条件(58)))
        C置換(21) = Xmコンボコード取得(条件文字復元(条件(59)))
        C置換(22) = Xmコンボコード取得(条件文字復元(条件(60)))
        C置換(23) = Xmコンボコード取得(条件文字復元(条件(61)))
        C置換(24) = Xmコンボコード取得(条件文字復元(条件(62)))
        C置換(25) = Xmコンボコード取得(条件文字復元(条件(63)))
        C置換(26) = Xmコンボコード取得(条件文字復元(条件(64)))
        C置換(27) = Xmコンボコード取得(条件文字復元(条件(65)))
        C置換(28) = Xmコンボコード取得(条件文字復元(条件(66)))
        C置換(29) = Xmコンボコード取得(条件文字復元(条件(67)))
        C置換(30) = Xmコンボコード取得(条件文字復元(条件(68)))
        C置換(31) = Xmコンボコード取得(条件文字復元(条件(69)))
        C置換(32) = Xmコンボコード取得(条件文字復元(条件(70)))
        C置換(33) = Xmコンボコード取得(条件文字復元(条件(71)))
        C置換(34) = Xmコンボコード取得(条件文字復元(条件(72)))
        C置換(35) = Xmコンボコード取得(条件文字復元(条件(73)))

        ' Ind置換 is 0 when the replacement code starts with "@" or is exactly "<<改行>>", and -1
        ' otherwise. For example, "@x" gives 0 and "abc" gives -1. Or evaluates both tests, and
        ' the Object returned by IIf is narrowed to Short.
        Ind置換(1) = IIf(Strings.Left(C置換(1), 1) = "@" Or C置換(1) = "<<改行>>", 0, -1)
        Ind置換(2) = IIf(Strings.Left(C置換(2), 1) = "@" Or C置換(2) = "<<改行>>", 0, -1)
        Ind置換(3) = IIf(Strings.Left(C置換(3), 1) = "@" Or C置換(3) = "<<改行>>", 0, -1)
        Ind置換(4) = IIf(Strings.Left(C置換(4), 1) = "@" Or C置換(4) = "<<改行>>", 0, -1)
        Ind置換(5) = IIf(Strings.Left(C置換(5), 1) = "@" Or C置換(5) = "<<改行>>", 0, -1)
        Ind置換(6) = IIf(Strings.Left(C置換(6), 1) = "@" Or C置換(6) = "<<改行>>", 0, -1)
        Ind置換(7) = IIf(Strings.Left(C置換(7), 1) = "@" Or C置換(7) = "<<改行>>", 0, -1)
        Ind置換(8) = IIf(Strings.Left(C置換(8), 1) = "@" Or C置換(8) = "<<改行>>", 0, -1)
        Ind置換(9) = IIf(Strings.Left(C置換(9), 1) = "@" Or C置換(9) = "<<改行>>", 0, -1)
        Ind置換(10) = IIf(Strings.Left(C置換(10), 1) = "@" Or C置換(10) = "<<改行>>", 0, -1)
        Ind置換(11) = IIf(Strings.Left(C置換(11), 1) = "@" Or C置換(11) = "<<改行>>", 0, -1)
        Ind置換(12) = IIf(Strings.Left(C置換(12), 1) = "@" Or C置換(12) = "<<改行>>", 0, -1)
        Ind置換(13) = IIf(Strings.Left(C置換(13), 1) = "@" Or C置換(13) = "<<改行>>", 0, -1)
        Ind置換(14) = IIf(Strings.Left(C置換(14), 1) = "@" Or C置換(14) = "<<改行>>", 0, -1)
        Ind置換(15) = IIf(Strings.Left(C置換(15), 1) = "@" Or C置換(15) = "<<改行>>", 0, -1)
        Ind置換(16) = IIf(Strings.Left(C置換(16), 1) = "@" Or C置換(16) = "<<改行>>", 0, -1)
        Ind置換(17) = IIf(Strings.Left(C置換(17), 1) = "@" Or C置換(17) = "<<改行>>", 0, -1)
        Ind置換(18) = IIf(Strings.Left(C置換(18), 1) = "@" Or C置換(18) = "<<改行>>", 0, -1)
        Ind置換(19) = IIf(Strings.Left(C置換(19), 1) = "@" Or C置換(19) = "<<改行>>", 0, -1)
        Ind置換(20) = IIf(Strings.Left(C置換(20), 1) = "@" Or C置換(20) = "<<改行>>", 0, -1)
        Ind置換(21) = IIf(Strings.Left(C置換(21), 1) = "@" Or C置換(21) = "<<改行>>", 0, -1)
        Ind置換(22) = IIf(Strings.Left(C置換(22), 1) = "@" Or C置換(22) = "<<改行>>", 0, -1)
        Ind置換(23) = IIf(Strings.Left(C置換(23), 1) = "@" Or C置換(23) = "<<改行>>", 0, -1)
        Ind置換(24) = IIf(Strings.Left(C置換(24), 1) = "@" Or C置換(24) = "<<改行>>", 0, -1)
        Ind置換(25) = IIf(Strings.Left(C置換(25), 1) = "@" Or C置換(25) = "<<改行>>", 0, -1)
        Ind置換(26) = IIf(Strings.Left(C置換(26), 1) = "@" Or C置換(26) = "<<改行>>", 0, -1)
        Ind置換(27) = IIf(Strings.Left(C置換(27), 1) = "@" Or C置換(27) = "<<改行>>", 0, -1)
        Ind置換(28) = IIf(Strings.Left(C置換(28), 1) = "@" Or C置換(28) = "<<改行>>", 0, -1)
        Ind置換(29) = IIf(Strings.Left(C置換(29), 1) = "@" Or C置換(29) = "<<改行>>", 0, -1)
        Ind置換(30) = IIf(Strings.Left(C置換(30), 1) = "@" Or C置換(30) = "<<改行>>", 0, -1)
        Ind置換(31) = IIf(Strings.Left(C置換(31), 1) = "@" Or C置換(31) = "<<改行>>", 0, -1)
        Ind置換(32) = IIf(Strings.Left(C置換(32), 1) = "@" Or C置換(32) = "<<改行>>", 0, -1)
        Ind置換(33) = IIf(Strings.Left(C置換(33), 1) = "@" Or C置換(33) = "<<改行>>", 0, -1)
        Ind置換(34) = IIf(Strings.Left(C置換(34), 1) = "@" Or C置換(34) = "<<改行>>", 0, -1)
        Ind置換(35) = IIf(Strings.Left(C置換(35), 1) = "@" Or C置換(35) = "<<改行>>", 0, -1)

    End Sub
    ''' <summary>
    ''' Uses the normal form close sequence, so the form's closing events still fire.
    ''' </summary>
    Private Sub 閉じるMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じるMenu.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel does no work of its own and leaves everything to 初期化.
    ''' </summary>
    Private Sub キャンセルMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles キャンセルMenu.Click
        初期化()
    End Sub

    Private Sub ﾊﾞｰｼﾞｮﾝ情報Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ﾊﾞｰｼﾞｮﾝ情報Menu.Click
        ' A new dialog is built on each click, shown modally and then disposed.
        Dim FABOUT As New frmAbout
        FABOUT.ShowDialog()
        FABOUT.Dispose()
    End Sub

    Private Sub FT_表示_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FT_表示.TextChanged
        ' Only text that has bare LF breaks and no CRLF at all is converted; text that mixes CRLF
        ' with stray LFs is left as is. Setting Text raises this event again, but the new text
        ' contains CRLF, so the second pass does nothing and the recursion stops.
        If FT_表示.Text.Contains(vbCrLf) = False And FT_表示.Text.Contains(vbLf) Then
            FT_表示.Text = Replace(FT_表示.Text, vbLf, vbCrLf)
        End If
    End Sub

    Private Sub CHK_一覧表示制御_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHK_一覧表示制御.CheckedChanged
        ' Both layouts keep the panel's bottom edge 24 pixels above the form's bottom (122 +
        ' Me.Height - 146, and Me.Height - 259 + 235). When unchecked, the panel is anchored top
        ' and bottom so it stretches, giving a height of 454 on a 600-pixel form. When checked, it
        ' keeps a fixed height of 235 anchored to the bottom, so its top is 341 on a 600-pixel
        ' form.
        If CHK_一覧表示制御.Checked = False Then
            P_条件一覧M.Height = Me.Height - 146
            P_条件一覧M.Top = 122
            ' + combines the anchor flags correctly because each AnchorStyles value is a distinct
            ' bit.
            P_条件一覧M.Anchor = System.Windows.Forms.AnchorStyles.Bottom + System.Windows.Forms.AnchorStyles.Top + System.Windows.Forms.AnchorStyles.Left
        Else
            P_条件一覧M.Height = 235
            P_条件一覧M.Top = Me.Height - 259
            P_条件一覧M.Anchor = System.Windows.Forms.AnchorStyles.Bottom + System.Windows.Forms.AnchorStyles.Left
        End If
    End Sub

End Class
