Option Explicit On

<Serializable()> _
Public Class xCSettings
    ''' <summary>
    ''' Control replacement entries persisted by the binary serializer together with mP; the
    ''' constructor always creates the list.
    ''' </summary>
    Dim mListコントロール制御 As List(Of PtnReplace.xCコントロール置換制御.c情報)
    Public Property コントロール置換制御() As List(Of PtnReplace.xCコントロール置換制御.c情報)
        Get
            Return mListコントロール制御
        End Get
        Set(value As List(Of PtnReplace.xCコントロール置換制御.c情報))
            ' Assigning Nothing stores an empty list instead, so code that reads this property
            ' after a set gets a list to iterate.
            If value Is Nothing Then
                mListコントロール制御 = New List(Of PtnReplace.xCコントロール置換制御.c情報)
            Else
                ' The caller's list object is kept as is, so later changes the caller makes to it
                ' show up here and get saved.
                mListコントロール制御 = value
            End If
        End Set
    End Property

    Dim mP As String
    Public Property ライセンス() As String
        Get
            Return mP
        End Get
        Set(value As String)
            mP = value
        End Set
    End Property


    ''' <summary>
    ''' Excluded from the serialized data, so a deserialized instance has Nothing here; that is
    ''' harmless because LoadFile only copies the list and license out of it.
    ''' </summary>
    <NonSerialized> _
    Dim mfileName As String = GetSettingPath() '設定ファイル(Setting)の保存先のパス名

    Public Sub New()
        mListコントロール制御 = New List(Of PtnReplace.xCコントロール置換制御.c情報)
        mP = ""
    End Sub
    ''' <summary>
    ''' ファイルを読み込む
    ''' </summary>
    ''' <param name="strfileName">オプション</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LoadFile(Optional ByVal strfileName As String = "") As Boolean
        Dim infoSetting As New xCSettings
        If strfileName = "" Then strfileName = mfileName

        'ファイル読み込み
        Dim bRet As Boolean = Me.LoadFile(infoSetting, strfileName)
        If bRet = True Then
            mListコントロール制御 = infoSetting.コントロール置換制御
            mP = infoSetting.ライセンス
        Else
            mListコントロール制御 = New List(Of PtnReplace.xCコントロール置換制御.c情報)
            mP = ""
        End If
        Return bRet
    End Function

    ''' <summary>
    ''' ファイルを読み込む
    ''' </summary>
    ''' <param name="info">読み込み先</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function LoadFile(ByRef info As xCSettings, ByVal strfileName As String) As Boolean
        Dim bRet As Boolean = False
        Try
            Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Using fs As New IO.FileStream(strfileName, IO.FileMode.Open)
                ' Deserialize returns Object and the assignment converts it to xCSettings; a
                ' missing file, unreadable data or another stored type throws and ends up as
                ' False.
                info = bf.Deserialize(fs)
                fs.Close()
            End Using
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' ファイル書き込み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SaveFile() As Boolean
        ' The private overload always writes to mfileName, so data loaded from a custom path is
        ' saved back to the default path.
        Dim infoSetting As New PtnReplace.xCSettings
        infoSetting.コントロール置換制御 = Me.コントロール置換制御
        infoSetting.ライセンス = Me.ライセンス
        Return SaveFile(infoSetting)
    End Function

    ''' <summary>
    ''' ファイル書き込み
    ''' </summary>
    ''' <param name="info">引数で渡された情報でファイルを書き込む</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SaveFile(ByRef info As PtnReplace.xCSettings) As Boolean
        Dim bRet As Boolean = False
        Try
            Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            ' Creates the whole folder chain first; FileMode.Create then replaces any existing
            ' file.
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(mfileName))
            Using fs As New IO.FileStream(mfileName, IO.FileMode.Create)
                If info Is Nothing Then
                    info = New PtnReplace.xCSettings
                End If
                bf.Serialize(fs, info)
                fs.Close()
            End Using
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' 設定ファイルの保存先のパス取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function GetSettingPath() As String
        Dim appData As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        ' With company name C and product name P this gives the ApplicationData folder followed by
        ' C\P\P.config.
        Return System.IO.Path.Combine(appData, Application.CompanyName & "\" & Application.ProductName & "\" & Application.ProductName & ".config")
    End Function

End Class
