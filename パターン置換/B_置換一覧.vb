' Shows a list of pattern replacements, one grid row per replacement with number, file, line, text
' before and text after. Init_Form builds the five columns and must run before the other handlers,
' since saving and clearing read or reset those columns. Saving joins each row's five cells with
' commas and writes the result to a file picked in a save dialog. Resizing keeps the grid fitted
' to the form, and OK only hides the form, so the instance and its rows remain.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class B_置換一覧
	Inherits System.Windows.Forms.Form
	
    Private Sub CB_クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_クリア.Click
        '*----------------------------------------------------------------------------------------------------*
        '   クリア
        '*----------------------------------------------------------------------------------------------------*
        With FG_置換一覧
            ' Removing the rows and then setting one row leaves a single blank row, so the save
            ' check on the first cell finds it empty and refuses to save.
            .Rows.Clear()
            .RowCount = 1
        End With
	End Sub
	
    Private Sub CB_保存_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_保存.Click
        '-----------------------------------------------------------------------------
        '   置換一覧保存
        '-----------------------------------------------------------------------------
        Dim sFile As String
        Dim Fno As Short
        Dim sTextAll As String
        Dim i As Integer

        ' Fno starts at -1 so the error handler closes a file only after FreeFile has assigned a
        ' number.
        sFile = "" : Fno = -1 : sTextAll = ""

        On Error GoTo Err_

        '保存不要
        If FG_置換一覧.Rows.Item(0).Cells.Item(0).Value & "" = "" Then
            MsgBox("パターン置換一覧がありません。" & vbCrLf & sFile, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

        '出力
        FCGX_OUTSave.InitialDirectory = CurDir()        'フォルダー名(ボタン押下時のフォルダー)
        FCGX_OUTSave.DefaultExt = ".txt"                'デフォルトの拡張子
        FCGX_OUTSave.Title = "ＴＥＸＴファイル"         'タイトル
        FCGX_OUTSave.Filter = "textﾌｧｲﾙ (*.txt)|*.txt|全てのﾌｧｲﾙ (*.*)|*.*"         'フィルタ
        FCGX_OUTSave.CheckPathExists = True             '存在しないパスが指定された時、警告を表示する
        FCGX_OUTSave.FilterIndex = 1
        ' Cancelling the dialog leaves without writing anything.
        If FCGX_OUTSave.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        If Err.Number = 0 Then
            ' The path is trimmed, and the file name and the message keep it as chosen.
            sFile = Trim(FCGX_OUTSave.FileName)
        Else
            If Err.Number = 32755 Then
                On Error GoTo 0
                Exit Sub
            End If
        End If

        On Error GoTo Err_
        sTextAll = ""
        If sFile <> "" Then
            ' Every row is written, blank ones too, as five fields. Empty cells add nothing
            ' between commas. For example, a row 1, a.vb, 3, x, y becomes "1,a.vb,3,x,y" followed
            ' by a line break.
            For i = 0 To FG_置換一覧.Rows.Count - 1
                sTextAll = sTextAll & FG_置換一覧.Rows(i).Cells(0).Value & ","
                sTextAll = sTextAll & FG_置換一覧.Rows(i).Cells(1).Value & ","
                sTextAll = sTextAll & FG_置換一覧.Rows(i).Cells(2).Value & ","
                sTextAll = sTextAll & FG_置換一覧.Rows(i).Cells(3).Value & ","
                sTextAll = sTextAll & FG_置換一覧.Rows(i).Cells(4).Value & vbCrLf
            Next
            Fno = FreeFile()
            ' Output mode replaces any existing contents of the chosen file.
            FileOpen(Fno, sFile, OpenMode.Output)
            PrintLine(Fno, sTextAll)
            FileClose(Fno)
            MsgBox("保存しました。" & vbCrLf & sFile, MsgBoxStyle.OkOnly, Me.Text)
        End If
        Exit Sub
Err_:
        MsgBox("エラー情報：" & Err.Description, MsgBoxStyle.OkOnly, Me.Text)
        ' A file left open by a failed write is closed.
        If Fno > 0 Then FileClose(Fno)
    End Sub
	
    Public Function Init_Form() As Boolean
        '*------------------------------------------------------------------------------------------------------*
        '   フォーム初期設定
        '*------------------------------------------------------------------------------------------------------*
        Init_Form = False

        ' The column order set here, from 0 for the number to 4 for the text after, is the order
        ' in which the save routine writes the fields.
        With FG_置換一覧
            .RowCount = 1
            .Columns.Clear()
            .Columns.Add("№", "№")
            .Columns.Add("ﾌｧｲﾙ", "ﾌｧｲﾙ")
            .Columns.Add("行", "行")
            .Columns.Add("変換前", "変換前")
            .Columns.Add("変換後", "変換後")
            .Columns.Item(0).Width = 33
            .Columns.Item(1).Width = 133
            .Columns.Item(2).Width = 40
            .Columns.Item(3).Width = 280
            .Columns.Item(4).Width = 280
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
            .Rows.Clear()
            ' One empty row is added so that row 0 exists for the save check.
            .Rows.Add()

            .AllowUserToResizeRows = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .RowHeadersVisible = False
            .RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        End With
        ' True is returned only after every setting above has been applied.
        Init_Form = True
    End Function
	
    Private Sub B_置換一覧_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        '*----------------------------------------------------------------------------------------------------*
        '   フォームのサイズ変更
        '*----------------------------------------------------------------------------------------------------*
        FG_置換一覧.Width = VB6.ToPixelsUserWidth(VB6.PixelsToTwipsX((Me.Width)) - 100, 11910, 794)   '幅
        FG_置換一覧.Height = VB6.ToPixelsUserHeight(VB6.PixelsToTwipsY((Me.Height)) - 900, 3195, 213)     'バーの高さ
    End Sub
	
    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        '-----------------------------------------------------------------------------------------------------------------
        '　ＯＫボタン
        '------------------------------------------------------------------------------------------------------------------
        Me.Hide()
	End Sub
End Class
