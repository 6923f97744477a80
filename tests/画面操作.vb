''' <summary>
''' MsgBox とファイル・フォルダダイアログは模態なので、タイマーで閉じる。メッセージは記録し、
''' ボタンは 応答 の順に押す（空なら先頭のボタン：はい／OK）。ダイアログには パス を入れて OK を押す。
''' </summary>
Public Class 画面操作
    Implements IDisposable

    ''' <summary>
    ''' Text of each message box, in the order they appeared.
    ''' </summary>
    Public ReadOnly メッセージ As New List(Of String)
    ''' <summary>
    ''' Button texts, one taken per message box.
    ''' </summary>
    Public ReadOnly 応答 As New Queue(Of String)
    ''' <summary>
    ''' Path entered in the next file or folder dialog.
    ''' </summary>
    Public パス As String = ""
    ''' <summary>そのほかの模態画面（設定、バージョン情報）を一度だけ操作する。</summary>
    Public 画面処理 As Action(Of Form)
    ''' <summary>
    ''' The 50 ms tick still runs while MsgBox or ShowDialog blocks, because modal loops pump
    ''' messages, so it can answer those windows.
    ''' </summary>
    Private WithEvents タイマー As New Timer With {.Interval = 50}
    Private ReadOnly 画面 As New List(Of Form)

    Public Sub New()
        タイマー.Start()
    End Sub

    ''' <summary>プログラムの起動と同じく A_メイン を作って表示する。</summary>
    Friend Function 起動() As パターン置換.A_メイン
        Dim f As New パターン置換.A_メイン
        画面.Add(f)
        ' Show raises Load, and DoEvents then handles the messages it queued before the caller
        ' reads any control.
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>結果一覧（B_置換一覧）を開いて返す。</summary>
    Friend Function 結果一覧(f As パターン置換.A_メイン) As パターン置換.B_置換一覧
        f.CB_置換結果一覧.PerformClick()
        ' Single throws unless exactly one result list is open.
        Return Application.OpenForms.OfType(Of パターン置換.B_置換一覧).Single()
    End Function

    ''' <summary>フォルダの .txt を検索し、1行目の条件でファイルを置換する。</summary>
    Friend Shared Sub ファイル置換(f As パターン置換.A_メイン, フォルダ As String, 検出 As String, 置換 As String)
        f.FT_置換元.Text = フォルダ
        f.FT_拡張子.Text = "txt"
        ' The search fills LT_置換元ファイル一覧 before the conditions are entered and CB_置換 is pressed.
        f.CB_ファイル検索.PerformClick()
        f.TXT_検出文字1.Text = 検出
        f.CMB_置換1.Text = 置換
        f.CB_置換.PerformClick()
    End Sub

    ''' <summary>一時フォルダを作って返す。</summary>
    Public Shared Function 作業フォルダ() As String
        ' The GUID keeps each folder unique; nothing deletes it.
        Dim d = IO.Path.Combine(IO.Path.GetTempPath(), "ptn" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(d)
        Return d
    End Function

    Private Sub タイマー_Tick(sender As Object, e As EventArgs) Handles タイマー.Tick
        ' ToList takes a snapshot, because pressing buttons closes forms and changes OpenForms
        ' during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            Select Case f.GetType().Name
                ' Dialog windows are told apart by runtime type name and read through their
                ' non-public fields.
                Case "MessageBoxForm"
                    メッセージ.Add(CStr(項目(f, "msgbox_text")))
                    ' Example: with 応答 empty, the text "" matches no button, so the first button
                    ' is pressed.
                    Dim ボタン As String = If(応答.Count > 0, 応答.Dequeue(), "")
                    Dim 押す = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = ボタン)
                    If 押す Is Nothing Then 押す = f.Controls.OfType(Of Button).First()
                    押す.PerformClick()
                ' The owner field tells a folder dialog from a file dialog, which both use this
                ' form type.
                Case "DialogForm"
                    If TypeOf 項目(f, "owner") Is FolderBrowserDialog Then
                        DirectCast(項目(f, "owner"), FolderBrowserDialog).SelectedPath = パス
                    Else
                        ' In a file dialog the path goes into the editable (DropDown) combo box.
                        f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = パス
                    End If
                    ' AcceptButton is the dialog's OK button.
                    DirectCast(f.AcceptButton, Button).PerformClick()
                Case Else
                    ' Only modal forms are handled, and only while a handler is waiting, so the
                    ' main form and the result list are left alone.
                    If f.Modal AndAlso 画面処理 IsNot Nothing Then
                        ' The handler is cleared before it runs, so the next tick cannot call it
                        ' again for the same or a later form.
                        Dim a = 画面処理
                        画面処理 = Nothing
                        ' ウィンドウマネージャのない Xvfb では Activated が起きないので、起こしてから操作する
                        発生(f, "OnActivated", EventArgs.Empty)
                        a(f)
                    End If
            End Select
        Next
    End Sub

    ''' <summary>コントロールの Protected な On～ を呼んで、そのイベントを起こす。</summary>
    Friend Shared Sub 発生(c As Control, 名前 As String, e As EventArgs)
        ' GetMethod returns Nothing for a wrong name, and Invoke then throws.
        c.GetType().GetMethod(名前, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    Private Shared Function 項目(o As Object, 名前 As String) As Object
        Return o.GetType().GetField(名前, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(o)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        タイマー.Stop()
        ' Close は FormClosing で End するので、閉じずに破棄する
        For Each f In 画面.Concat(Application.OpenForms.Cast(Of Form)).ToList()
            ' Forms are disposed without Close, so FormClosing never runs.
            f.Dispose()
        Next
    End Sub
End Class
