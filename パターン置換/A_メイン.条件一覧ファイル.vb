' Manages the condition list, a grid whose column 0 holds a row number starting at 1, column 1 a
' check mark, and columns 2 to 90 the 89 fields of one condition. Loading reads a text file and
' splits it on CRLF. It then empties the grid through the clear-all handler and passes each line
' to 条件一覧追加, which splits it on tabs and appends a numbered row. Saving writes every numbered row
' back as tab-terminated fields joined by CRLF. g条件一覧更新保存 makes load and clear-all ask for
' confirmation, gblStop blocks the check-mark toggle, and the helpers at the end enable input
' controls or reject separator characters.
Option Strict Off
Option Explicit On
Imports PtnReplace
Partial Friend Class A_メイン
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Dialogs shared by load and save; each handler resets the properties it needs before showing
	''' them.
	''' </summary>
	Public FCGX_OUTOpen As System.Windows.Forms.OpenFileDialog
	Public FCGX_OUTSave As System.Windows.Forms.SaveFileDialog
	''' <summary>
	''' Set True by the interrupt button; while it is True, clicks in column 1 no longer toggle the
	''' check mark.
	''' </summary>
	Private gblStop As Boolean
	''' <summary>
	''' When True, load and clear-all ask before discarding the grid; save, load and clear-all each
	''' reset it to False.
	''' </summary>
	Private g条件一覧更新保存 As Boolean
	Public WithEvents TXT_検出文字P As System.Windows.Forms.TextBox
	Public WithEvents CMB_検出O As System.Windows.Forms.ComboBox
	Public WithEvents TXT_検出文字O As System.Windows.Forms.TextBox
	Public WithEvents CMB_検出N As System.Windows.Forms.ComboBox
	Public WithEvents TXT_検出文字N As System.Windows.Forms.TextBox
	Public WithEvents CMB_検出M As System.Windows.Forms.ComboBox
	Public WithEvents TXT_検出文字M As System.Windows.Forms.TextBox
	Public WithEvents CMB_置換Z As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換Y As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換X As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換W As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換V As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換U As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換T As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換S As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換R As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換Q As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換P As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換O As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換N As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換M As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換L As System.Windows.Forms.ComboBox
	Public WithEvents CMB_置換K As System.Windows.Forms.ComboBox

	Private Sub CB_条件一覧_全選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_全選択.Click
		
		Dim i As Integer
        ' Only rows with a number in column 0 get the mark, so a trailing blank row stays
        ' unmarked.
        For i = 0 To FG_条件一覧.RowCount - 1
            If FG_条件一覧.Rows(i).Cells(0).Value & "" <> "" Then
                FG_条件一覧.Rows(i).Cells(1).Value = "〆"
                FG_条件一覧.Rows(i).Cells(1).Style.Alignment = DataGridViewContentAlignment.TopCenter
            End If
            
        Next 
        XmSetFocus(FG_条件一覧)
    End Sub

	Private Sub CB_閉じる_Click()
		Me.Hide()
	End Sub
	
	Private Sub FG_条件一覧_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FG_条件一覧.Click
        Dim i As Integer = 0

        If FG_条件一覧.SelectedCells.Count > 0 Then
            ' The row comes from the first selected cell but the column from the current cell, and
            ' the toggle happens only when that column is 1, the row is numbered and gblStop is
            ' False.
            i = FG_条件一覧.SelectedCells(0).RowIndex

            If FG_条件一覧.CurrentCellAddress.X = 1 And FG_条件一覧.Rows(i).Cells(0).Value & "" <> "" And gblStop = False Then
                If FG_条件一覧.Rows(i).Cells(1).Value & "" = "" Then
                    FG_条件一覧.Rows(i).Cells(1).Value = "〆"
                    FG_条件一覧.Rows(i).Cells(1).Style.Alignment = DataGridViewContentAlignment.TopCenter
                Else
                    FG_条件一覧.Rows(i).Cells(1).Value = ""
                End If
            End If
        End If
    End Sub

	Private Sub FG_条件一覧_DblClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FG_条件一覧.DoubleClick
		
		' A double-click anywhere in the grid runs the same action as the confirm button.
		CB_条件一覧_確認_Click(CB_条件一覧_確認, New System.EventArgs())
    End Sub

	''' <summary>
	''' Returns 0 when a row was added, 1 when the user declined or the summary field was empty, and
	''' 2 after an error message; errNoFlg True skips both checks.
	''' </summary>
	Public Function 条件一覧追加(ByRef str内容 As String, Optional ByVal errNoFlg As Boolean = False) As Integer
		
		Dim i, rng As Integer
        Dim Stg As String()
        条件一覧追加 = 1
        On Error GoTo 条件一覧追加_Err
        Stg = Split(str内容, vbTab)

        If errNoFlg = False Then
            ' A line written by save has 89 fields, each followed by a tab, so it splits into 90
            ' elements with UBound 89 and 89-89=0 raises no question; a line of 80 fields gives
            ' UBound 79 and 89-79=10, which asks.
            If 89 - UBound(Stg) > 2 Then
                If MsgBox("本ツールの条件ファイルでない可能性があります。処理を続行しますか？", MsgBoxStyle.YesNo, Me.Text) <> MsgBoxResult.Yes Then
                    条件一覧追加 = 1
                    Exit Function
                End If
            End If

            ' Element 0 becomes column 2, so a line whose first field is empty is rejected.
            If Stg(0) = "" Then
                MsgBox("置換概要に記入がないので処理が続行できません。", MsgBoxStyle.OkOnly, Me.Text)
                条件一覧追加 = 1
                Exit Function
            End If
        End If

        ' Short lines are padded with empty strings so indexes 0 to 88 always exist; element 89,
        ' the empty piece after a trailing tab, is never copied.
        ReDim Preserve Stg(89)
        ' The new number is the last row's number plus one, which relies on rows being numbered 1
        ' to n in order so that number minus 1 is the row index. Example: last number 3 gives rng
        ' 4, a row is added and index 3 is filled. When the last number converts to 0, rng is 1
        ' and row 0 is filled without adding a row.
        rng = XmStrToDec(FG_条件一覧.Rows(FG_条件一覧.RowCount - 1).Cells(0).Value) + 1

        If Not rng - 1 = 0 Then
            FG_条件一覧.Rows.Add()
        End If

        FG_条件一覧.Rows(rng - 1).Cells(0).Value = rng
        FG_条件一覧.Rows(rng - 1).Cells(1).Value = ""
        For i = 2 To 90

            FG_条件一覧.Rows(rng - 1).Cells((i)).Value = Stg((i - 2))
        Next

        FG_条件一覧.Rows(rng - 1).Selected = True

        条件一覧追加 = 0
        Exit Function

条件一覧追加_Err:
        条件一覧追加 = 2
        ' Any failure while splitting or filling cells lands here and returns 2, which makes the
        ' load loop stop.
        MsgBox("エラー情報：" & Err.Description, MsgBoxStyle.OkOnly, Me.Text)
    End Function
	
	
	Private Sub CB_条件一覧_条件表示_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_条件表示.Click
		' Moves the panel between the shown and hidden positions, and enables the list panel and
		' the interrupt button only while it is shown.
		If P_条件一覧M.Left = g一覧_表示 Then
			
			P_条件一覧M.Left = g一覧_非表示
			P_条件一覧.Enabled = False
			CB_条件一覧_中断.Enabled = False
		Else
			
			P_条件一覧M.Left = g一覧_表示
			P_条件一覧.Enabled = True
			CB_条件一覧_中断.Enabled = True
		End If
		
	End Sub
	
	Private Sub CB_条件一覧_保存_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_保存.Click
        Dim FP As Short
        Dim i, j As Integer
        Dim 保存先 As String = ""
        Dim 内容 As String

        On Error GoTo 条件一覧保存_Err

        ' 入力精査 must pass before the save dialog is offered.
        If 入力精査() = False Then
            Exit Sub
        End If

        FCGX_OUTSave.InitialDirectory = CurDir()
        FCGX_OUTSave.DefaultExt = ".txt"
        FCGX_OUTSave.Title = "ＴＥＸＴファイル"
        FCGX_OUTSave.Filter = "textﾌｧｲﾙ (*.txt)|*.txt|全てのﾌｧｲﾙ (*.*)|*.*"
        FCGX_OUTSave.CheckPathExists = True
        FCGX_OUTSave.FilterIndex = 1
        FCGX_OUTOpen.ReadOnlyChecked = True

        If FCGX_OUTSave.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' Error number 32755 leaves without a message, and the error handler below also stays
        ' silent for that number.
        If Err.Number = 0 Then
            保存先 = Trim(FCGX_OUTSave.FileName)
        ElseIf Err.Number = 32755 Then
            On Error GoTo 0

            Exit Sub
        End If

        On Error GoTo 条件一覧保存_Err

        内容 = ""

        If 保存先 <> "" Then
            For i = 0 To FG_条件一覧.RowCount - 1
                If FG_条件一覧.Rows(i).Cells(0).Value & "" <> "" Then
                    ' A CRLF goes before every row except index 0, and every field is followed by
                    ' a tab, so each line ends in a tab. Columns 0 and 1 are not written; numbers
                    ' are rebuilt on load and marks start cleared.
                    If i > 0 Then
                        内容 = 内容 & vbCrLf
                    End If

                    For j = 2 To FG_条件一覧.ColumnCount - 1
                        内容 = 内容 & FG_条件一覧.Rows(i).Cells(j).Value & ""
                        内容 = 内容 & vbTab
                    Next
                End If
            Next

            FP = FreeFile()
            ' Output mode replaces any existing file, and PrintLine adds a final line break that
            ' the load count adjustment drops again.
            FileOpen(FP, 保存先, OpenMode.Output)
            PrintLine(FP, 内容)
            FileClose(FP)
            MsgBox("保存しました。" & vbCrLf & 保存先, MsgBoxStyle.OkOnly, Me.Text)
            g条件一覧更新保存 = False
        End If

        Exit Sub

条件一覧保存_Err:
        If Err.Number <> 32755 Then
            MsgBox("エラー情報：" & Err.Description, MsgBoxStyle.OkOnly, Me.Text)
        End If
    End Sub
	
	''' <summary>
	''' 保存されているパターンファイルを展開するアクション
	''' </summary>
	Private Sub CB_条件一覧_読込_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_読込.Click
        Dim str読込内容 As String
        Dim i, rng, lngLINUpper As Integer
        Dim strLIN() As String
        Dim 読込先 As String = ""
        On Error GoTo 条件一覧読込_Err


        ' Asks before reading because the load empties the grid.
        If g条件一覧更新保存 = True Then
            If MsgBox("条件一覧が更新されたままの可能性があります。処理を続行しますか？", MsgBoxStyle.YesNo, Me.Text) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        FCGX_OUTOpen.InitialDirectory = CurDir()
        FCGX_OUTOpen.DefaultExt = ".txt"
        FCGX_OUTOpen.Title = "ＴＥＸＴファイル"
        FCGX_OUTOpen.Filter = "textﾌｧｲﾙ (*.txt)|*.txt|全てのﾌｧｲﾙ (*.*)|*.*"
        FCGX_OUTOpen.ShowReadOnly = False
        FCGX_OUTOpen.CheckPathExists = True
        FCGX_OUTOpen.FilterIndex = 1
        FCGX_OUTOpen.ReadOnlyChecked = True
        FCGX_OUTOpen.FileName = ""

        If FCGX_OUTOpen.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        If Err.Number = 0 Then
            読込先 = Trim(FCGX_OUTOpen.FileName)
        ElseIf Err.Number = 32755 Then
            On Error GoTo 0
            Exit Sub
        End If


        If 読込先 = "" Then
            Exit Sub
        End If
        On Error GoTo 条件一覧読込_Err

        ' The whole file is read at once with Encoding.Default before any row is touched.
        Dim reader As New System.IO.StreamReader(読込先, System.Text.Encoding.Default)
        Dim readText As String = reader.ReadToEnd()
        ReDim strLIN(0)
        ' Only CRLF separates lines, so a lone LF stays inside a line and ends up inside a field.
        strLIN = Split(readText, vbCrLf)
        lngLINUpper = UBound(strLIN)

        reader.Close()
        reader.Dispose()
        reader = Nothing
        ' Example: "A" CRLF "B" CRLF splits into three elements with UBound 2. strLIN(1) is "B",
        ' so the count stays at 2 and rows 0 and 1 are loaded. A last line without CRLF raises the
        ' count by one, and an extra blank line before the end lowers it by one.
        If Trim(strLIN(lngLINUpper)) <> "" Then lngLINUpper = lngLINUpper + 1
        If Trim(strLIN(lngLINUpper - 1)) = "" Then
            lngLINUpper = lngLINUpper - 1
        End If

        ' The grid is emptied through the clear-all handler, which leaves one blank row for the
        ' first added line to fill; that handler tests g条件一覧更新保存 itself.
        CB_条件一覧_全削除_Click(CB_条件一覧_全削除, New System.EventArgs())

        ' Stops at the first line 条件一覧追加 rejects, keeping the rows already added and leaving
        ' g条件一覧更新保存 unchanged.
        For i = 0 To lngLINUpper - 1
            str読込内容 = strLIN(i)
            rng = 条件一覧追加(str読込内容)
            If rng <> 0 Then
                Exit Sub
            End If
        Next

        g条件一覧更新保存 = False
        Exit Sub

条件一覧読込_Err:

        ' Any other error is shown and the grid stays as far as it was filled.
        If Err.Number <> 32755 Then
            MsgBox("エラー情報：" & Err.Description, MsgBoxStyle.OkOnly, Me.Text)
        End If


    End Sub

	Private Sub CB_条件一覧_全削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_全削除.Click
		
		If g条件一覧更新保存 = True Then
			If MsgBox("条件一覧が更新されたままの可能性があります。処理を続行しますか？", MsgBoxStyle.YesNo, Me.Text) <> MsgBoxResult.Yes Then
				Exit Sub
			End If
		End If
        FG_条件一覧.Rows.Clear()
		' Leaves one blank row, whose empty number makes 条件一覧追加 fill it as row 1 instead of
		' appending.
		FG_条件一覧.RowCount = 1

        g条件一覧更新保存 = False
	End Sub
	
	Private Sub CB_条件一覧_中断_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_条件一覧_中断.Click
		
		' Only sets the flag that the grid click handler tests.
		gblStop = True
	End Sub
	
	
	''' <summary>
	''' 二重処理防止
	''' </summary>
	Private Sub 処理Enabled(ByRef Bol As Boolean)
		
		' Applies the same value to every detection text box, replacement combo and detection
		' combo, from 1 to 9 and A to Z.
		TXT_検出文字1.Enabled = Bol
		TXT_検出文字2.Enabled = Bol
		TXT_検出文字3.Enabled = Bol
		TXT_検出文字4.Enabled = Bol
		TXT_検出文字5.Enabled = Bol
		TXT_検出文字6.Enabled = Bol
		TXT_検出文字7.Enabled = Bol
		TXT_検出文字8.Enabled = Bol
		TXT_検出文字9.Enabled = Bol
		TXT_検出文字A.Enabled = Bol
		TXT_検出文字B.Enabled = Bol
		TXT_検出文字C.Enabled = Bol
		TXT_検出文字D.Enabled = Bol
		TXT_検出文字E.Enabled = Bol
		TXT_検出文字F.Enabled = Bol
		TXT_検出文字G.Enabled = Bol
		TXT_検出文字H.Enabled = Bol
		TXT_検出文字I.Enabled = Bol
		TXT_検出文字J.Enabled = Bol
		TXT_検出文字K.Enabled = Bol
		TXT_検出文字L.Enabled = Bol
		TXT_検出文字M.Enabled = Bol
		TXT_検出文字N.Enabled = Bol
		TXT_検出文字O.Enabled = Bol
		TXT_検出文字P.Enabled = Bol
		TXT_検出文字Q.Enabled = Bol
		TXT_検出文字R.Enabled = Bol
		TXT_検出文字S.Enabled = Bol
		TXT_検出文字T.Enabled = Bol
		TXT_検出文字U.Enabled = Bol
		TXT_検出文字V.Enabled = Bol
		TXT_検出文字W.Enabled = Bol
		TXT_検出文字X.Enabled = Bol
		TXT_検出文字Y.Enabled = Bol
		TXT_検出文字Z.Enabled = Bol
		CMB_置換1.Enabled = Bol
		CMB_置換2.Enabled = Bol
		CMB_置換3.Enabled = Bol
		CMB_置換4.Enabled = Bol
		CMB_置換5.Enabled = Bol
		CMB_置換6.Enabled = Bol
		CMB_置換7.Enabled = Bol
		CMB_置換8.Enabled = Bol
		CMB_置換9.Enabled = Bol
		CMB_置換A.Enabled = Bol
		CMB_置換B.Enabled = Bol
		CMB_置換C.Enabled = Bol
		CMB_置換D.Enabled = Bol
		CMB_置換E.Enabled = Bol
		CMB_置換F.Enabled = Bol
		CMB_置換G.Enabled = Bol
		CMB_置換H.Enabled = Bol
		CMB_置換I.Enabled = Bol
		CMB_置換J.Enabled = Bol
		CMB_置換K.Enabled = Bol
		CMB_置換L.Enabled = Bol
		CMB_置換M.Enabled = Bol
		CMB_置換N.Enabled = Bol
		CMB_置換O.Enabled = Bol
		CMB_置換P.Enabled = Bol
		CMB_置換Q.Enabled = Bol
		CMB_置換R.Enabled = Bol
		CMB_置換S.Enabled = Bol
		CMB_置換T.Enabled = Bol
		CMB_置換U.Enabled = Bol
		CMB_置換V.Enabled = Bol
		CMB_置換W.Enabled = Bol
		CMB_置換X.Enabled = Bol
		CMB_置換Y.Enabled = Bol
		CMB_置換Z.Enabled = Bol
		CMB_検出1.Enabled = Bol
		CMB_検出2.Enabled = Bol
		CMB_検出3.Enabled = Bol
		CMB_検出4.Enabled = Bol
		CMB_検出5.Enabled = Bol
		CMB_検出6.Enabled = Bol
		CMB_検出7.Enabled = Bol
		CMB_検出8.Enabled = Bol
		CMB_検出9.Enabled = Bol
		CMB_検出A.Enabled = Bol
		CMB_検出B.Enabled = Bol
		CMB_検出C.Enabled = Bol
		CMB_検出D.Enabled = Bol
		CMB_検出E.Enabled = Bol
		CMB_検出F.Enabled = Bol
		CMB_検出G.Enabled = Bol
		CMB_検出H.Enabled = Bol
		CMB_検出I.Enabled = Bol
		CMB_検出J.Enabled = Bol
		CMB_検出K.Enabled = Bol
		CMB_検出L.Enabled = Bol
		CMB_検出M.Enabled = Bol
		CMB_検出N.Enabled = Bol
		CMB_検出O.Enabled = Bol
		CMB_検出P.Enabled = Bol
		CMB_検出Q.Enabled = Bol
		CMB_検出R.Enabled = Bol
		CMB_検出S.Enabled = Bol
		CMB_検出T.Enabled = Bol
		CMB_検出U.Enabled = Bol
		CMB_検出V.Enabled = Bol
		CMB_検出W.Enabled = Bol
		CMB_検出X.Enabled = Bol
		CMB_検出Y.Enabled = Bol
		CMB_検出Z.Enabled = Bol
	End Sub
	
	''' <summary>
	''' Returns True only when the combo passes its check; on failure it shows a message and moves
	''' focus to the control.
	''' </summary>
	Private Function コンボチェック(ByRef ctl As System.Windows.Forms.ComboBox) As Boolean
		Dim 不要文字 As String
		コンボチェック = False
		' A DropDownList combo must have an item chosen, and SelectedIndex -1 means none is.
		If ctl.DropDownStyle = ComboBoxStyle.DropDownList Then
			If ctl.SelectedIndex = -1 Then
				MsgBox("コンボボックスの内容から選択してください。")
				' Resume Next keeps a failed focus change from raising out of the check.
				On Error Resume Next
				XmSetFocus(ctl)
				Exit Function
			End If
		Else
			不要文字 = ctl.Text
			' Tab, CR and LF are the field and line separators of the condition file, so editable
			' combo text must not contain them.
			If InStr(不要文字, vbTab) > 0 Or InStr(不要文字, vbCr) > 0 Or InStr(不要文字, vbLf) > 0 Then
				MsgBox("禁止文字が入力されています。")
				On Error Resume Next
				XmSetFocus(ctl)
				Exit Function
			End If
		End If
		コンボチェック = True
	End Function
	Private Function テキストボックスチェック(ByRef ctl As System.Windows.Forms.TextBox) As Boolean
		Dim 不要文字 As String
		テキストボックスチェック = False
		不要文字 = ctl.Text
		' Only CR and LF are rejected here; a tab in a text box passes this check.
		If InStr(不要文字, vbCr) > 0 Or InStr(不要文字, vbLf) > 0 Then
			MsgBox("禁止文字が入力されています。")
			On Error Resume Next
			XmSetFocus(ctl)
			Exit Function
		End If
		テキストボックスチェック = True
	End Function
End Class
