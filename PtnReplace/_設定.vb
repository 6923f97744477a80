Option Explicit On

''' <summary>
''' 置換設定。C_置換設定 の画面で設定し、置換処理が参照する。
''' </summary>
Public Class _設定

    ' パターン置換 正規表現用
    Public 先頭 As Boolean
    ''' <summary>
    ''' Read only when 先頭 is set. It adds \t* to group p so that leading tabs are matched and kept.
    ''' </summary>
    Public 先頭TAB As Boolean

    ' 一行ごと処理
    Public 空行削除 As Boolean
    Public ダブルクォーテーション考慮 As Boolean
    Public コメント追加前行 As Boolean
    Public コメント追加後ろ As Boolean
    ''' <summary>
    ''' When this is empty, comment-key handling is off even if コメントキー以降処理無 is set.
    ''' </summary>
    Public コメントキー文字 As String = ""
    Public コメントキー以降処理無 As Boolean

    ' ファイル操作
    Public 文字コード考慮 As Boolean
    Public コメント追加文章先頭 As Boolean
    ''' <summary>
    ''' Used as a prefix on a separate copy of the old line, or appended to the new line, according
    ''' to コメント追加前行 and コメント追加後ろ.
    ''' </summary>
    Public 説明文 As String = ""

    ' パターン置換 置換用
    Public カッコ考慮 As Boolean
    ''' <summary>
    ''' Lets a line be matched again after each replacement, up to 10 times per line.
    ''' </summary>
    Public 置換繰返し As Boolean

    ' 条件一覧 初期読み込み（INIファイルの値）
    Public 条件一覧初期表示ファイル As String = ""

    ''' <summary>
    ''' 置換の設定をすべて初期値に戻す。条件一覧初期表示ファイルはそのまま。
    ''' </summary>
    Public Sub 初期化()
        先頭 = False
        先頭TAB = False
        空行削除 = False
        ダブルクォーテーション考慮 = False
        コメント追加前行 = False
        コメント追加後ろ = False
        コメントキー文字 = ""
        コメントキー以降処理無 = False
        文字コード考慮 = False
        コメント追加文章先頭 = False
        説明文 = ""
        カッコ考慮 = False
        置換繰返し = False
    End Sub

End Class
