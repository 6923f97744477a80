Option Explicit On

''' <summary>
''' コントロール置換制御。xCSettings が c情報 の一覧を保持する。
''' </summary>
Public Class xCコントロール置換制御

    <Serializable()> _
    Public Class c情報
    End Class

End Class
