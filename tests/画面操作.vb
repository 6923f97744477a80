''' <summary>
''' MsgBox とファイル・フォルダダイアログは模態なので、タイマーで閉じる。メッセージは記録し、
''' ボタンは 応答 の順に押す（空なら先頭のボタン：はい／OK）。ダイアログには パス を入れて OK で閉じる。
''' </summary>
Public Class 画面操作
    Implements IDisposable

    Public ReadOnly メッセージ As New List(Of String)
    Public ReadOnly 応答 As New Queue(Of String)
    Public パス As String = ""
    Private WithEvents タイマー As New Timer With {.Interval = 50}
    Private ReadOnly 画面 As New List(Of Form)

    Public Sub New()
        タイマー.Start()
    End Sub

    ''' <summary>プログラムの起動と同じく A_メイン を作って表示する。</summary>
    Friend Function 起動() As パターン置換.A_メイン
        Dim f As New パターン置換.A_メイン
        画面.Add(f)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Sub タイマー_Tick(sender As Object, e As EventArgs) Handles タイマー.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    メッセージ.Add(CStr(項目(f, "msgbox_text")))
                    Dim ボタン As String = If(応答.Count > 0, 応答.Dequeue(), "")
                    Dim 押す = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = ボタン)
                    If 押す Is Nothing Then 押す = f.Controls.OfType(Of Button).First()
                    押す.PerformClick()
                Case "DialogForm"
                    Dim d As Object = 項目(f, "owner")
                    If TypeOf d Is FolderBrowserDialog Then d.SelectedPath = パス Else d.FileName = パス
                    f.DialogResult = DialogResult.OK
            End Select
        Next
    End Sub

    Private Shared Function 項目(o As Object, 名前 As String) As Object
        Return o.GetType().GetField(名前, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(o)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        タイマー.Stop()
        ' Close は FormClosing で End するので、閉じずに破棄する
        For Each f In 画面
            f.Dispose()
        Next
    End Sub
End Class
