' Fills the source file checklist from the folder typed in FT_置換元 by walking it with Dir. Each
' file is filtered by the extension field and the optional read-only exclusion, and files passing
' both are ticked. When the subfolder option is on, the folder is then handed to XmFolderSearch.
' The form is disabled during the scan and re-enabled on both the normal and the error path. The
' cancel button only calls 初期化.
Imports PtnReplace.M_共通関数
Partial Friend Class A_メイン
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで必要です。"
	Private Sub CB_キャンセル_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_キャンセル.Click
		Call 初期化()
	End Sub
    Private Sub CB_ファイル検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CB_ファイル検索.Click
        Dim Ls_パス As String

        On Error GoTo GE_Rtn
        ' The form is disabled so no other control can be used while the list is being rebuilt.
        Me.Enabled = False

        Ls_パス = FT_置換元.Text
        If Ls_パス <> "" Then
            ' A trailing backslash is added so file names can be appended directly, e.g. C:\work
            ' becomes C:\work\.
            If Strings.Right(Ls_パス, 1) <> "\" Then
                Ls_パス = Ls_パス & "\"
            End If
            If Ls_パス <> "" Then
                LT_置換元ファイル一覧.Items.Clear()
                LT_置換元ファイル一覧.Enabled = False
                Dim Ls_ファイル名 As String = Dir(Ls_パス)
                Do While (Ls_ファイル名 <> "")
                    If Not ((Ls_ファイル名 = ".") Or (Ls_ファイル名 = "..")) Then
                        If GetAttr(Ls_パス & Ls_ファイル名) And -1 Then
                            Dim Lb_対象ファイル As Boolean = False
                            ' A file counts as a target when the exclusion box is unchecked, or
                            ' when it is checked and the file's ReadOnly bit is clear.
                            If Ch_読込専用は除く.CheckState = System.Windows.Forms.CheckState.Unchecked Or (Ch_読込専用は除く.CheckState = System.Windows.Forms.CheckState.Checked And (GetAttr(Ls_パス & Ls_ファイル名) And FileAttribute.ReadOnly) = 0) Then
                                Lb_対象ファイル = True
                            End If

                            Dim Ls_拡張子 As String
                            ' A non-empty result from Xm拡張子チェック is treated below as an extension
                            ' match.
                            Ls_拡張子 = Xm拡張子チェック(FT_拡張子.Text, Ls_ファイル名)
                            ' With the show-only box unchecked every file is listed; with it
                            ' checked only files that both match the extension and are targets
                            ' appear.
                            If (Ch_チェックのみ表示.CheckState = System.Windows.Forms.CheckState.Unchecked Or Ls_拡張子 <> "") And (Ch_チェックのみ表示.CheckState = System.Windows.Forms.CheckState.Unchecked Or Lb_対象ファイル = True) Then
                                LT_置換元ファイル一覧.Items.Add(Ls_パス & Ls_ファイル名)

                                If Ls_拡張子 <> "" And Lb_対象ファイル = True Then
                                    ' The item just added is the last one, so its index is Count -
                                    ' 1.
                                    Dim Li_チェック位置 As Integer = LT_置換元ファイル一覧.Items.Count() - 1
                                    LT_置換元ファイル一覧.SetItemChecked(Li_チェック位置, True)
                                End If
                            End If
                        End If
                    End If
                    Ls_ファイル名 = Dir()
                Loop
                If Ch_サブフォルダ.CheckState = System.Windows.Forms.CheckState.Checked Then
                    ' Ls_ファイル名 is empty once the loop ends, so this is the searched folder path
                    ' itself.
                    Dim Ls_検索フォルダ As String = Ls_パス & Ls_ファイル名
                    Me.XmFolderSearch(Ls_検索フォルダ)
                End If
            End If
        End If
        LT_置換元ファイル一覧.Enabled = True
        Me.Enabled = True
        Exit Sub
GE_Rtn:
        ' Re-enabled here so an error does not leave the window or the list locked.
        LT_置換元ファイル一覧.Enabled = True
        Me.Enabled = True
        MsgBox("エラー情報：" & Err.Description, vbOKOnly, Me.Text)
    End Sub
#End Region
End Class
