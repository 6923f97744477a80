' Manages the main form's condition list grid FG_条件一覧, where each row holds one saved replacement
' condition. Column 0 holds a 1-based row number, or is blank on empty rows. Column 1 holds a "〆"
' run mark, and columns 2 onward hold the condition fields in the same order as the array read by
' mod条件データ設定. Confirming a row copies its fields into the on-screen controls and g置換設定, while the
' run button builds a separate _設定 and buffers for each marked row and passes them to mod置換処理 in
' grid order. The up, down and delete buttons move rows and then renumber column 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports PtnReplace
Partial Friend Class A_メイン
    Inherits System.Windows.Forms.Form
#Region "条件データ設定-iniファイルより"
    ''' <summary>
    ''' Fills the form from one condition record whose layout is: 0 summary, 1 replace method, 2 and
    ''' 74 detection text, 3 comma list of detection combo choices, 4-38 detection strings, 39-73
    ''' replace combo texts, 75 description, 76-88 option flags. Returns 0 on success, 1 when the
    ''' method is not found, and 2 when a runtime error is trapped.
    ''' </summary>
    Public Function mod条件データ設定(ByRef 読込() As String) As Integer
        Dim buf() As String

        ' Starts at 1 so that the early exit below reports failure without setting the result
        ' again.
        mod条件データ設定 = 1

        On Error GoTo L0

        XmSelCmbEx(CMB_置換方法, 読込(1))
        ' A SelectedIndex of -1 after the lookup means the method text matched no entry, and the
        ' load stops before any other control is changed.
        If CMB_置換方法.SelectedIndex = -1 Then
            VB.MsgBox("エラー情報：指定したファイルは読込めません。", MsgBoxStyle.OkOnly, Me.Text)
            mod条件データ設定 = 1
            Exit Function
        End If

        ' Held False while the fields are filled, and set back to True on both the success path
        ' and the error path; the early exit above returns before this line.
        g検出条件正規表現作成 = False

        FT_置換概要.Text = 読込(0)

        FT_検出条件.Text = 読込(2)

        ' Record indices 39 to 73 map in order to the 35 replace combos 1-9 then A-Z.
        CMB_置換1.Text = 読込(39)
        CMB_置換2.Text = 読込(40)
        CMB_置換3.Text = 読込(41)
        CMB_置換4.Text = 読込(42)
        CMB_置換5.Text = 読込(43)
        CMB_置換6.Text = 読込(44)
        CMB_置換7.Text = 読込(45)
        CMB_置換8.Text = 読込(46)
        CMB_置換9.Text = 読込(47)
        CMB_置換A.Text = 読込(48)
        CMB_置換B.Text = 読込(49)
        CMB_置換C.Text = 読込(50)
        CMB_置換D.Text = 読込(51)
        CMB_置換E.Text = 読込(52)
        CMB_置換F.Text = 読込(53)
        CMB_置換G.Text = 読込(54)
        CMB_置換H.Text = 読込(55)
        CMB_置換I.Text = 読込(56)
        CMB_置換J.Text = 読込(57)
        CMB_置換K.Text = 読込(58)
        CMB_置換L.Text = 読込(59)
        CMB_置換M.Text = 読込(60)
        CMB_置換N.Text = 読込(61)
        CMB_置換O.Text = 読込(62)
        CMB_置換P.Text = 読込(63)
        CMB_置換Q.Text = 読込(64)
        CMB_置換R.Text = 読込(65)
        CMB_置換S.Text = 読込(66)
        CMB_置換T.Text = 読込(67)
        CMB_置換U.Text = 読込(68)
        CMB_置換V.Text = 読込(69)
        CMB_置換W.Text = 読込(70)
        CMB_置換X.Text = 読込(71)
        CMB_置換Y.Text = 読込(72)
        CMB_置換Z.Text = 読込(73)

        ' ReDim Preserve pads the split result to 36 slots so buf(0) to buf(34) always exist. For
        ' example, "2,5" gives buf(0)="2", buf(1)="5" and Nothing in the rest, and any entries
        ' past index 35 are dropped.
        buf = Split(読込(3), ",")
        ReDim Preserve buf(35)
        XmSelCmbEx(CMB_検出1, buf(0))
        XmSelCmbEx(CMB_検出2, buf(1))
        XmSelCmbEx(CMB_検出3, buf(2))
        XmSelCmbEx(CMB_検出4, buf(3))
        XmSelCmbEx(CMB_検出5, buf(4))
        XmSelCmbEx(CMB_検出6, buf(5))
        XmSelCmbEx(CMB_検出7, buf(6))
        XmSelCmbEx(CMB_検出8, buf(7))
        XmSelCmbEx(CMB_検出9, buf(8))
        XmSelCmbEx(CMB_検出A, buf(9))
        XmSelCmbEx(CMB_検出B, buf(10))
        XmSelCmbEx(CMB_検出C, buf(11))
        XmSelCmbEx(CMB_検出D, buf(12))
        XmSelCmbEx(CMB_検出E, buf(13))
        XmSelCmbEx(CMB_検出F, buf(14))
        XmSelCmbEx(CMB_検出G, buf(15))
        XmSelCmbEx(CMB_検出H, buf(16))
        XmSelCmbEx(CMB_検出I, buf(17))
        XmSelCmbEx(CMB_検出J, buf(18))
        XmSelCmbEx(CMB_検出K, buf(19))
        XmSelCmbEx(CMB_検出L, buf(20))
        XmSelCmbEx(CMB_検出M, buf(21))
        XmSelCmbEx(CMB_検出N, buf(22))
        XmSelCmbEx(CMB_検出O, buf(23))
        XmSelCmbEx(CMB_検出P, buf(24))
        XmSelCmbEx(CMB_検出Q, buf(25))
        XmSelCmbEx(CMB_検出R, buf(26))
        XmSelCmbEx(CMB_検出S, buf(27))
        XmSelCmbEx(CMB_検出T, buf(28))
        XmSelCmbEx(CMB_検出U, buf(29))
        XmSelCmbEx(CMB_検出V, buf(30))
        XmSelCmbEx(CMB_検出W, buf(31))
        XmSelCmbEx(CMB_検出X, buf(32))
        XmSelCmbEx(CMB_検出Y, buf(33))
        XmSelCmbEx(CMB_検出Z, buf(34))

        ' Indices 4 to 38 pass through 条件文字復元 before being shown, so the record stores them in a
        ' different form from the text box.
        TXT_検出文字1.Text = 条件文字復元(読込(4))
        TXT_検出文字2.Text = 条件文字復元(読込(5))
        TXT_検出文字3.Text = 条件文字復元(読込(6))
        TXT_検出文字4.Text = 条件文字復元(読込(7))
        TXT_検出文字5.Text = 条件文字復元(読込(8))
        TXT_検出文字6.Text = 条件文字復元(読込(9))
        TXT_検出文字7.Text = 条件文字復元(読込(10))
        TXT_検出文字8.Text = 条件文字復元(読込(11))
        TXT_検出文字9.Text = 条件文字復元(読込(12))
        TXT_検出文字A.Text = 条件文字復元(読込(13))
        TXT_検出文字B.Text = 条件文字復元(読込(14))
        TXT_検出文字C.Text = 条件文字復元(読込(15))
        TXT_検出文字D.Text = 条件文字復元(読込(16))
        TXT_検出文字E.Text = 条件文字復元(読込(17))
        TXT_検出文字F.Text = 条件文字復元(読込(18))
        TXT_検出文字G.Text = 条件文字復元(読込(19))
        TXT_検出文字H.Text = 条件文字復元(読込(20))
        TXT_検出文字I.Text = 条件文字復元(読込(21))
        TXT_検出文字J.Text = 条件文字復元(読込(22))
        TXT_検出文字K.Text = 条件文字復元(読込(23))
        TXT_検出文字L.Text = 条件文字復元(読込(24))
        TXT_検出文字M.Text = 条件文字復元(読込(25))
        TXT_検出文字N.Text = 条件文字復元(読込(26))
        TXT_検出文字O.Text = 条件文字復元(読込(27))
        TXT_検出文字P.Text = 条件文字復元(読込(28))
        TXT_検出文字Q.Text = 条件文字復元(読込(29))
        TXT_検出文字R.Text = 条件文字復元(読込(30))
        TXT_検出文字S.Text = 条件文字復元(読込(31))
        TXT_検出文字T.Text = 条件文字復元(読込(32))
        TXT_検出文字U.Text = 条件文字復元(読込(33))
        TXT_検出文字V.Text = 条件文字復元(読込(34))
        TXT_検出文字W.Text = 条件文字復元(読込(35))
        TXT_検出文字X.Text = 条件文字復元(読込(36))
        TXT_検出文字Y.Text = 条件文字復元(読込(37))
        TXT_検出文字Z.Text = 条件文字復元(読込(38))

        共通_置換コンボ生成()
        ' Overwrites the detection text taken from index 2; because this runs after 共通_置換コンボ生成,
        ' index 74 is the value that remains.
        FT_検出条件.Text = 読込(74)

        g置換設定.設定.説明文 = 読込(75)
        ' Flags are stored as text. Only the exact string "True" sets a flag, and anything else,
        ' including an empty or missing entry, clears it.
        If 読込(76) = "True" Then g置換設定.設定.先頭 = True Else g置換設定.設定.先頭 = False
        If 読込(77) = "True" Then g置換設定.設定.先頭TAB = True Else g置換設定.設定.先頭TAB = False
        If 読込(78) = "True" Then g置換設定.設定.空行削除 = True Else g置換設定.設定.空行削除 = False
        If 読込(79) = "True" Then g置換設定.設定.ダブルクォーテーション考慮 = True Else g置換設定.設定.ダブルクォーテーション考慮 = False
        If 読込(80) = "True" Then g置換設定.設定.文字コード考慮 = True Else g置換設定.設定.文字コード考慮 = False
        If 読込(81) = "True" Then g置換設定.設定.カッコ考慮 = True Else g置換設定.設定.カッコ考慮 = False
        If 読込(82) = "True" Then g置換設定.設定.コメント追加文章先頭 = True Else g置換設定.設定.コメント追加文章先頭 = False
        If 読込(83) = "True" Then g置換設定.設定.コメント追加前行 = True Else g置換設定.設定.コメント追加前行 = False
        g置換設定.設定.コメントキー文字 = 読込(84)
        If 読込(85) = "True" Then g置換設定.設定.コメントキー以降処理無 = True Else g置換設定.設定.コメントキー以降処理無 = False
        If 読込(86) = "True" Then g置換設定.設定.置換繰返し = True Else g置換設定.設定.置換繰返し = False
        If 読込(87) = "True" Then g置換設定.設定.コメント追加後ろ = True Else g置換設定.設定.コメント追加後ろ = False
        ' Index 88 drives the form checkbox rather than a g置換設定 field, and the run loop does not
        ' read it.
        If 読込(88) = "True" Then Ch_終了時条件保持.Checked = True Else Ch_終了時条件保持.Checked = False

        ' Taken from the INI data, not from the record, so every load resets it.
        g置換設定.設定.条件一覧初期表示ファイル = gINI情報.ConListDefFile

        g検出条件正規表現作成 = True

        mod条件データ設定 = 0
        Exit Function
' Controls already assigned before the error keep their new values; only the result and the flag
' are set here.
L0:
        VB.MsgBox("エラー情報：" & VB.Err.Description, MsgBoxStyle.OkOnly, Me.Text)
        mod条件データ設定 = 2
        g検出条件正規表現作成 = True

    End Function
#End Region

    ''' <summary>
    ''' Does nothing when the current row is the last one or no row is selected.
    ''' </summary>
    Private Sub CB_条件一覧_下へ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_下へ.Click
        Dim con_row_base As Integer
        Dim row As Integer
        Dim col As Integer

        con_row_base = 0
        If FG_条件一覧.SelectedCells.Count > 0 AndAlso FG_条件一覧.CurrentCell.RowIndex < FG_条件一覧.RowCount - 1 Then
            ' The row comes from the first selected cell, while the guard above tests CurrentCell,
            ' so both are expected to point at the same row.
            con_row_base = FG_条件一覧.SelectedCells.Item(0).RowIndex

            ' InsertCopy places a copy two rows below and the values are copied by hand. For
            ' example, with base row 2 the copy goes to row 4, and removing row 2 moves it to row
            ' 3.
            FG_条件一覧.Rows.InsertCopy(con_row_base, con_row_base + 2)
            For col = 0 To FG_条件一覧.ColumnCount - 1
                FG_条件一覧.Rows(con_row_base + 2).Cells(col).Value = FG_条件一覧.Rows(con_row_base).Cells(col).Value
            Next
            FG_条件一覧.Rows.RemoveAt(con_row_base)
            ' Renumbers only rows whose column 0 is non-empty, so blank rows stay unnumbered and
            ' numbered rows get their 1-based position.
            For row = 0 To FG_条件一覧.RowCount - 1
                If FG_条件一覧.Rows(row).Cells(0).Value & "" <> "" Then
                    FG_条件一覧.Rows(row).Cells(0).Value = row + 1
                End If
            Next
            con_row_base = con_row_base + 1
            FG_条件一覧.CurrentCell = FG_条件一覧.Rows(con_row_base).Cells(1)
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected list row into the form after warning about unsaved edits, then takes a
    ''' fresh snapshot of the form as the baseline for later change checks.
    ''' </summary>
    Private Sub CB_条件一覧_確認_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_確認.Click
        Dim param_buf As String
        Dim con_buf() As String
        Dim con_i As Integer
        Dim con_r As Integer
        Dim con_row_base As Integer

        param_buf = ""

        On Error GoTo L0

        If g条件更新flg Then
            If VB.MsgBox("置換条件が更新されたままの可能性があります。処理を続行しますか？", MsgBoxStyle.YesNo, Me.Text) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        条件取得(param_buf)

        ' g入力条件bak is the snapshot taken at the last load, and an empty snapshot skips this
        ' warning.
        If g入力条件bak <> "" And g入力条件bak <> param_buf Then
            If VB.MsgBox("置換条件が変更されている可能性があります。保存せずに処理を続行しますか？", MsgBoxStyle.YesNo, Me.Text) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        ' Disabled during the load; both the normal path and any trapped error fall through to L0,
        ' which enables it again.
        P_メイン.Enabled = False

        ' With no selected cell this raises an error, which jumps straight to L0 without a
        ' message.
        con_row_base = FG_条件一覧.SelectedCells.Item(0).RowIndex

        If con_row_base >= 0 And FG_条件一覧.Rows(con_row_base).Cells(0).Value & "" <> "" Then

            ' Ninety slots for the record, with grid column n going to index n-2, so column 2
            ' becomes the summary and column 3 the method.
            ReDim con_buf(89)

            For con_i = 2 To FG_条件一覧.ColumnCount - 1
                con_buf(con_i - 2) = FG_条件一覧.Rows(con_row_base).Cells(con_i).Value
            Next

            ' The result is not checked, so the baseline below is retaken and g条件更新flg cleared
            ' even when the load fails.
            con_r = mod条件データ設定(con_buf)
            条件取得(g入力条件bak)
            g条件更新flg = False

        End If
L0:
        P_メイン.Enabled = True

        XmSetFocus(FG_条件一覧)


    End Sub
    Private Sub CB_条件一覧_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_削除.Click
        Dim con_row_base As Integer
        Dim con_row As Integer

        If FG_条件一覧.SelectedCells.Count > 0 Then
            con_row_base = FG_条件一覧.SelectedCells(0).RowIndex

            If con_row_base >= 0 And FG_条件一覧.Rows(con_row_base).Cells(0).Value & "" <> "" Then

                ' When only one row remains, it is emptied rather than removed, so the grid keeps
                ' one blank row.
                If FG_条件一覧.RowCount <= 1 Then
                    FG_条件一覧.Rows.Clear()
                    FG_条件一覧.RowCount = 1
                Else
                    FG_条件一覧.Rows.RemoveAt(con_row_base)
                End If
            End If

            ' Renumbers column 0 after the removal so numbered rows stay 1-based and contiguous.
            For con_row = 0 To FG_条件一覧.RowCount - 1
                If FG_条件一覧.Rows(con_row).Cells(0).Value & "" <> "" Then
                    FG_条件一覧.Rows(con_row).Cells(0).Value = con_row + 1
                End If
            Next
        End If
        XmSetFocus(FG_条件一覧)

        ' Set on every click, whether or not a row was removed.
        g条件一覧更新保存 = True

    End Sub

    ''' <summary>
    ''' Runs every marked row from top to bottom, applying each row's condition through mod置換処理 and
    ''' clearing its mark once that row succeeds.
    ''' </summary>
    Private Sub CB_条件一覧_上から実行_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_上から実行.Click

        Dim hai_buf(35) As String
        Dim yomi_buf(35) As String
        Dim kaki_buf(35) As String
        Dim bun_buf(35) As Short
        Dim con_i As Integer
        Dim con_j As Integer
        Dim con_k As Integer
        Dim con_r As Integer
        Dim con_row_base As Integer
        Dim rt As Integer
        Dim can_flg As Boolean
        Dim Time_s As Single
        Dim loopcnt As Integer
        Dim out_cn As Integer
        Dim con_st() As String
        Dim setting As New _設定

        On Error GoTo L1

        PB_条件一覧状況.Value = 0

        con_j = 0
        For con_i = 0 To FG_条件一覧.RowCount - 1
            ' Counts the rows that are numbered and marked "〆"; this count is the progress
            ' denominator.
            If FG_条件一覧.Rows(con_i).Cells(0).Value & "" <> "" And FG_条件一覧.Rows(con_i).Cells(1).Value & "" = "〆" Then
                con_j = con_j + 1
            End If
        Next
        If con_j = 0 Then
            VB.MsgBox("条件が1つも選ばれていません。", MsgBoxStyle.OkOnly, Me.Text)
            Exit Sub
        End If

        Time_s = VB.Timer()

        loopcnt = 0

        P_メイン.Enabled = False
        P_条件一覧.Enabled = False
        MS_Main.Enabled = False
        CB_条件一覧_中断.Visible = True
        CB_条件一覧_上から実行.Visible = False
        gblStop = False
        処理Enabled(False)


        ' Defaults to the selected row so it has a value to restore if no marked row is reached.
        If FG_条件一覧.SelectedCells.Count > 0 Then con_row_base = FG_条件一覧.SelectedCells.Item(0).RowIndex

        For con_i = 0 To FG_条件一覧.RowCount - 1
            If FG_条件一覧.Rows(con_i).Cells(0).Value & "" <> "" And FG_条件一覧.Rows(con_i).Cells(1).Value & "" = "〆" Then

                ' Tracks the row being processed, so after a stop or failure the selection returns
                ' to that row.
                con_row_base = con_i

                FG_条件一覧.CurrentCell = FG_条件一覧.Rows(con_i).Cells(1)


                ReDim con_st(89)

                For con_k = 2 To FG_条件一覧.ColumnCount - 1
                    con_st(con_k - 2) = FG_条件一覧.Rows(con_i).Cells(con_k).Value & ""
                Next

                '置換条件データ設定
                条件データ設定(con_st, hai_buf, yomi_buf, kaki_buf, bun_buf)

                'このルーチンが数珠繋ぎで呼ばれる為、初期化する
                setting.初期化()

                ' A fresh _設定 is built from the same indices used by mod条件データ設定, leaving g置換設定 and
                ' the form controls untouched.
                setting.説明文 = con_st(75)
                setting.先頭 = IIf(con_st(76) = "True", True, False)
                setting.先頭TAB = IIf(con_st(77) = "True", True, False)

                setting.空行削除 = IIf(con_st(78) = "True", True, False)
                setting.ダブルクォーテーション考慮 = IIf(con_st(79) = "True", True, False)
                ' The form-wide checkbox forces character-code handling on and overrides the row's
                ' own flag.
                If Ch_文字コード考慮全体.CheckState = CheckState.Checked Then
                    setting.文字コード考慮 = True
                Else
                    setting.文字コード考慮 = IIf(con_st(80) = "True", True, False)
                End If
                setting.カッコ考慮 = IIf(con_st(81) = "True", True, False)
                setting.コメント追加文章先頭 = IIf(con_st(82) = "True", True, False)
                setting.コメント追加前行 = IIf(con_st(83) = "True", True, False)
                setting.コメントキー文字 = con_st(84)
                setting.コメントキー以降処理無 = IIf(con_st(85) = "True", True, False)
                setting.置換繰返し = IIf(con_st(86) = "True", True, False)
                setting.コメント追加後ろ = IIf(con_st(87) = "True", True, False)

                out_cn = 0

                With Me
                    ' The method is the numeric value of index 1 and the detection text is index
                    ' 2. gblStop, cleared before the loop, is checked after each call.
                    con_r = .mod置換処理(out_cn, rt, 1, gblStop, SST_出力.SelectedIndex, LT_置換元ファイル一覧.Items.Count,
                    Ch_チェックそのまま.CheckState, hai_buf, yomi_buf, kaki_buf, bun_buf,
                    Val(con_st(1)), con_st(2), can_flg, setting)
                End With

                ' A non-zero result or a stop skips the remaining rows and the completion message.
                If con_r <> 0 Then GoTo L0
                If gblStop Then GoTo L0

                ' Clearing the mark means that after a stop, running again picks up only the rows
                ' not yet done.
                FG_条件一覧.Rows(con_i).Cells(1).Value = ""

                loopcnt = loopcnt + 1
                ' Scales the bar to the share of marked rows done. For example, with Maximum 100
                ' and three rows, the values go 33, 67 and 100 after conversion to Integer.
                PB_条件一覧状況.Value = loopcnt * PB_条件一覧状況.Maximum / con_j

            End If
        Next

        ' VB.Timer counts seconds, so the difference gives the elapsed time shown to one decimal
        ' place.
        VB.MsgBox("置換処理が終了しました。" & vbCrLf & VB6.Format(VB.Timer() - Time_s, "0.0") & "s", MsgBoxStyle.OkOnly, Me.Text)

' Shared exit for completion, a failed row and a stop: it restores the controls and reselects the
' last row attempted.
L0:
        処理Enabled(True)

        FG_条件一覧.Rows(con_row_base).Selected = True

        ' After a stop, the grid click handler is run for that row and the stop flag is reset for
        ' the next run.
        If gblStop Then
            FG_条件一覧_ClickEvent(FG_条件一覧, New System.EventArgs())
            gblStop = False
        End If

        CB_条件一覧_中断.Visible = False
        CB_条件一覧_上から実行.Visible = True
        MS_Main.Enabled = True
        P_メイン.Enabled = True
        P_条件一覧.Enabled = True
        PB_条件一覧状況.Value = 0
        XmSetFocus(FG_条件一覧)


        Exit Sub
' Error path: it restores the controls and reports Err.Description, but leaves the progress bar
' and selection as they were.
L1:
        処理Enabled(True)
        CB_条件一覧_中断.Visible = False
        CB_条件一覧_上から実行.Visible = True
        MS_Main.Enabled = True
        P_メイン.Enabled = True
        P_条件一覧.Enabled = True
        VB.MsgBox("エラー情報：" & VB.Err.Description, MsgBoxStyle.OkOnly, Me.Text)

    End Sub

    Private Sub CB_条件一覧_上へ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_上へ.Click
        Dim con_row_base As Integer
        Dim col As Integer
        Dim row As Integer

        con_row_base = 0
        ' Does nothing for the first row or when no row is selected.
        If FG_条件一覧.SelectedCells.Count > 0 AndAlso FG_条件一覧.SelectedCells.Item(0).RowIndex > 0 Then
            con_row_base = FG_条件一覧.SelectedCells.Item(0).RowIndex

            ' Inserts a copy above the previous row, which pushes the original down by one. For
            ' example, with base row 3 the copy sits at row 2, its values come from row 4, and row
            ' 4 is then removed.
            FG_条件一覧.Rows.InsertCopy(con_row_base, con_row_base - 1)
            For col = 0 To FG_条件一覧.ColumnCount - 1
                FG_条件一覧.Rows(con_row_base - 1).Cells(col).Value = FG_条件一覧.Rows(con_row_base + 1).Cells(col).Value
            Next
            FG_条件一覧.Rows.RemoveAt(con_row_base + 1)
            For row = 0 To FG_条件一覧.RowCount - 1
                If FG_条件一覧.Rows(row).Cells(0).Value & "" <> "" Then
                    FG_条件一覧.Rows(row).Cells(0).Value = row + 1
                End If
            Next
            ' Moves the focus to the row's new position, one above where it started.
            If con_row_base > 0 Then con_row_base = con_row_base - 1
            FG_条件一覧.CurrentCell = FG_条件一覧.Rows(con_row_base).Cells(1)
        End If
        XmSetFocus(FG_条件一覧)

    End Sub

    ''' <summary>
    ''' Clears the run mark on every row, so the top-down run will then report that none is
    ''' selected.
    ''' </summary>
    Private Sub CB_条件一覧_全解除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_全解除.Click
        Dim row As Integer

        For row = 0 To FG_条件一覧.RowCount - 1
            FG_条件一覧.Rows(row).Cells(1).Value = ""
        Next
        XmSetFocus(FG_条件一覧)
    End Sub

End Class
