' Keeps the main form's rows of search and replace controls inside the visible area when the form
' is resized, and loads and saves program settings in an INI file through GetPrivateProfileString
' and WritePrivateProfileString. The resize handler does nothing until gInit is true. After that
' it compares the top of each row from B through Z with a limit derived from the form height, and
' hides and clears the rows that fall below it. INIファイル読込 fills an INI情報 passed by reference,
' changing only the fields whose keys yield usable text, and INIファイル書込 writes two of those keys
' back. Both INI routines show the error text in a message box and return False when a runtime
' error occurs.
Option Strict Off
Imports PtnReplace

Partial Class A_メイン
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Every row is re-evaluated on each resize, so making the form taller brings hidden rows back
    ''' and making it shorter hides them again.
    ''' </summary>
    Private Sub A_メイン_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' While gInit is False the handler returns without touching any control.
        If Not gInit Then
        Else
            ' 位置 is the lowest top a row may have. The form height minus the main panel's top
            ' gives the room for that panel, and from this the offsets of the condition panel and
            ' the first row, that row's height and a 5-pixel margin are taken. For example, height
            ' 600, P_メイン.Top 100, P_検出条件.Y 40, CMB_検出1.Y 10 and height 21 give 500, and then 424.
            Dim 位置 As Integer
            Dim メイン枠 As Integer
            メイン枠 = Me.Height - P_メイン.Top
            位置 = メイン枠 - P_検出条件.Location.Y - CMB_検出1.Location.Y - CMB_検出1.Height - 5
            ' A row is hidden only when its combo box's top is strictly greater than 位置, so in the
            ' example a row at 424 stays visible and one at 425 is hidden. The same test repeats
            ' unchanged for each row letter through Z; the first row is never tested and so is
            ' never hidden.
            If CMB_検出B.Location.Y > 位置 Then
                ' Before hiding, the row is reset: index 0 is selected, which needs the combo box
                ' to hold at least one item, and both texts are cleared so a hidden row keeps no
                ' entry the user cannot see.
                CMB_検出B.SelectedIndex = 0
                TXT_検出文字B.Text = ""
                CMB_置換B.Text = ""
                CMB_検出B.Visible = False
                TXT_検出文字B.Visible = False
                CMB_置換B.Visible = False
            Else
                ' Showing a row again does not restore its earlier values, so a row hidden by a
                ' shrink comes back with the reset values.
                CMB_検出B.Visible = True
                TXT_検出文字B.Visible = True
                CMB_置換B.Visible = True
            End If
            If CMB_検出C.Location.Y > 位置 Then
                CMB_検出C.SelectedIndex = 0
                TXT_検出文字C.Text = ""
                CMB_置換C.Text = ""
                CMB_検出C.Visible = False
                TXT_検出文字C.Visible = False
                CMB_置換C.Visible = False
            Else
                CMB_検出C.Visible = True
                TXT_検出文字C.Visible = True
                CMB_置換C.Visible = True
            End If
            If CMB_検出D.Location.Y > 位置 Then
                CMB_検出D.SelectedIndex = 0
                TXT_検出文字D.Text = ""
                CMB_置換D.Text = ""
                CMB_検出D.Visible = False
                TXT_検出文字D.Visible = False
                CMB_置換D.Visible = False
            Else
                CMB_検出D.Visible = True
                TXT_検出文字D.Visible = True
                CMB_置換D.Visible = True
            End If
            If CMB_検出E.Location.Y > 位置 Then
                CMB_検出E.SelectedIndex = 0
                TXT_検出文字E.Text = ""
                CMB_置換E.Text = ""
                CMB_検出E.Visible = False
                TXT_検出文字E.Visible = False
                CMB_置換E.Visible = False
            Else
                CMB_検出E.Visible = True
                TXT_検出文字E.Visible = True
                CMB_置換E.Visible = True
            End If
            If CMB_検出F.Location.Y > 位置 Then
                CMB_検出F.SelectedIndex = 0
                TXT_検出文字F.Text = ""
                CMB_置換F.Text = ""
                CMB_検出F.Visible = False
                TXT_検出文字F.Visible = False
                CMB_置換F.Visible = False
            Else
                CMB_検出F.Visible = True
                TXT_検出文字F.Visible = True
                CMB_置換F.Visible = True
            End If
            If CMB_検出G.Location.Y > 位置 Then
                CMB_検出G.SelectedIndex = 0
                TXT_検出文字G.Text = ""
                CMB_置換G.Text = ""
                CMB_検出G.Visible = False
                TXT_検出文字G.Visible = False
                CMB_置換G.Visible = False
            Else
                CMB_検出G.Visible = True
                TXT_検出文字G.Visible = True
                CMB_置換G.Visible = True
            End If
            If CMB_検出H.Location.Y > 位置 Then
                CMB_検出H.SelectedIndex = 0
                TXT_検出文字H.Text = ""
                CMB_置換H.Text = ""
                CMB_検出H.Visible = False
                TXT_検出文字H.Visible = False
                CMB_置換H.Visible = False
            Else
                CMB_検出H.Visible = True
                TXT_検出文字H.Visible = True
                CMB_置換H.Visible = True
            End If
            If CMB_検出I.Location.Y > 位置 Then
                CMB_検出I.SelectedIndex = 0
                TXT_検出文字I.Text = ""
                CMB_置換I.Text = ""
                CMB_検出I.Visible = False
                TXT_検出文字I.Visible = False
                CMB_置換I.Visible = False
            Else
                CMB_検出I.Visible = True
                TXT_検出文字I.Visible = True
                CMB_置換I.Visible = True
            End If
            If CMB_検出J.Location.Y > 位置 Then
                CMB_検出J.SelectedIndex = 0
                TXT_検出文字J.Text = ""
                CMB_置換J.Text = ""
                CMB_検出J.Visible = False
                TXT_検出文字J.Visible = False
                CMB_置換J.Visible = False
            Else
                CMB_検出J.Visible = True
                TXT_検出文字J.Visible = True
                CMB_置換J.Visible = True
            End If
            If CMB_検出K.Location.Y > 位置 Then
                CMB_検出K.SelectedIndex = 0
                TXT_検出文字K.Text = ""
                CMB_置換K.Text = ""
                CMB_検出K.Visible = False
                TXT_検出文字K.Visible = False
                CMB_置換K.Visible = False
            Else
                CMB_検出K.Visible = True
                TXT_検出文字K.Visible = True
                CMB_置換K.Visible = True
            End If
            If CMB_検出L.Location.Y > 位置 Then
                CMB_検出L.SelectedIndex = 0
                TXT_検出文字L.Text = ""
                CMB_置換L.Text = ""
                CMB_検出L.Visible = False
                TXT_検出文字L.Visible = False
                CMB_置換L.Visible = False
            Else
                CMB_検出L.Visible = True
                TXT_検出文字L.Visible = True
                CMB_置換L.Visible = True
            End If
            If CMB_検出M.Location.Y > 位置 Then
                CMB_検出M.SelectedIndex = 0
                TXT_検出文字M.Text = ""
                CMB_置換M.Text = ""
                CMB_検出M.Visible = False
                TXT_検出文字M.Visible = False
                CMB_置換M.Visible = False
            Else
                CMB_検出M.Visible = True
                TXT_検出文字M.Visible = True
                CMB_置換M.Visible = True
            End If
            If CMB_検出N.Location.Y > 位置 Then
                CMB_検出N.SelectedIndex = 0
                TXT_検出文字N.Text = ""
                CMB_置換N.Text = ""
                CMB_検出N.Visible = False
                TXT_検出文字N.Visible = False
                CMB_置換N.Visible = False
            Else
                CMB_検出N.Visible = True
                TXT_検出文字N.Visible = True
                CMB_置換N.Visible = True
            End If
            If CMB_検出O.Location.Y > 位置 Then
                CMB_検出O.SelectedIndex = 0
                TXT_検出文字O.Text = ""
                CMB_置換O.Text = ""
                CMB_検出O.Visible = False
                TXT_検出文字O.Visible = False
                CMB_置換O.Visible = False
            Else
                CMB_検出O.Visible = True
                TXT_検出文字O.Visible = True
                CMB_置換O.Visible = True
            End If
            If CMB_検出P.Location.Y > 位置 Then
                CMB_検出P.SelectedIndex = 0
                TXT_検出文字P.Text = ""
                CMB_置換P.Text = ""
                CMB_検出P.Visible = False
                TXT_検出文字P.Visible = False
                CMB_置換P.Visible = False
            Else
                CMB_検出P.Visible = True
                TXT_検出文字P.Visible = True
                CMB_置換P.Visible = True
            End If
            If CMB_検出Q.Location.Y > 位置 Then
                CMB_検出Q.SelectedIndex = 0
                TXT_検出文字Q.Text = ""
                CMB_置換Q.Text = ""
                CMB_検出Q.Visible = False
                TXT_検出文字Q.Visible = False
                CMB_置換Q.Visible = False
            Else
                CMB_検出Q.Visible = True
                TXT_検出文字Q.Visible = True
                CMB_置換Q.Visible = True
            End If
            If CMB_検出R.Location.Y > 位置 Then
                CMB_検出R.SelectedIndex = 0
                TXT_検出文字R.Text = ""
                CMB_置換R.Text = ""
                CMB_検出R.Visible = False
                TXT_検出文字R.Visible = False
                CMB_置換R.Visible = False
            Else
                CMB_検出R.Visible = True
                TXT_検出文字R.Visible = True
                CMB_置換R.Visible = True
            End If
            If CMB_検出S.Location.Y > 位置 Then
                CMB_検出S.SelectedIndex = 0
                TXT_検出文字S.Text = ""
                CMB_置換S.Text = ""
                CMB_検出S.Visible = False
                TXT_検出文字S.Visible = False
                CMB_置換S.Visible = False
            Else
                CMB_検出S.Visible = True
                TXT_検出文字S.Visible = True
                CMB_置換S.Visible = True
            End If
            If CMB_検出T.Location.Y > 位置 Then
                CMB_検出T.SelectedIndex = 0
                TXT_検出文字T.Text = ""
                CMB_置換T.Text = ""
                CMB_検出T.Visible = False
                TXT_検出文字T.Visible = False
                CMB_置換T.Visible = False
            Else
                CMB_検出T.Visible = True
                TXT_検出文字T.Visible = True
                CMB_置換T.Visible = True
            End If
            If CMB_検出U.Location.Y > 位置 Then
                CMB_検出U.SelectedIndex = 0
                TXT_検出文字U.Text = ""
                CMB_置換U.Text = ""
                CMB_検出U.Visible = False
                TXT_検出文字U.Visible = False
                CMB_置換U.Visible = False
            Else
                CMB_検出U.Visible = True
                TXT_検出文字U.Visible = True
                CMB_置換U.Visible = True
            End If
            If CMB_検出V.Location.Y > 位置 Then
                CMB_検出V.SelectedIndex = 0
                TXT_検出文字V.Text = ""
                CMB_置換V.Text = ""
                CMB_検出V.Visible = False
                TXT_検出文字V.Visible = False
                CMB_置換V.Visible = False
            Else
                CMB_検出V.Visible = True
                TXT_検出文字V.Visible = True
                CMB_置換V.Visible = True
            End If
            If CMB_検出W.Location.Y > 位置 Then
                CMB_検出W.SelectedIndex = 0
                TXT_検出文字W.Text = ""
                CMB_置換W.Text = ""
                CMB_検出W.Visible = False
                TXT_検出文字W.Visible = False
                CMB_置換W.Visible = False
            Else
                CMB_検出W.Visible = True
                TXT_検出文字W.Visible = True
                CMB_置換W.Visible = True
            End If
            If CMB_検出X.Location.Y > 位置 Then
                CMB_検出X.SelectedIndex = 0
                TXT_検出文字X.Text = ""
                CMB_置換X.Text = ""
                CMB_検出X.Visible = False
                TXT_検出文字X.Visible = False
                CMB_置換X.Visible = False
            Else
                CMB_検出X.Visible = True
                TXT_検出文字X.Visible = True
                CMB_置換X.Visible = True
            End If
            If CMB_検出Y.Location.Y > 位置 Then
                CMB_検出Y.SelectedIndex = 0
                TXT_検出文字Y.Text = ""
                CMB_置換Y.Text = ""
                CMB_検出Y.Visible = False
                TXT_検出文字Y.Visible = False
                CMB_置換Y.Visible = False
            Else
                CMB_検出Y.Visible = True
                TXT_検出文字Y.Visible = True
                CMB_置換Y.Visible = True
            End If
            ' Row Z is the last row checked; a row added to the form takes part in hiding only if
            ' it gets its own block like this one.
            If CMB_検出Z.Location.Y > 位置 Then
                CMB_検出Z.SelectedIndex = 0
                TXT_検出文字Z.Text = ""
                CMB_置換Z.Text = ""
                CMB_検出Z.Visible = False
                TXT_検出文字Z.Visible = False
                CMB_置換Z.Visible = False
            Else
                CMB_検出Z.Visible = True
                TXT_検出文字Z.Visible = True
                CMB_置換Z.Visible = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reads the keys of the section named by INI_System and returns True once all of them have
    ''' been read. The structure is passed ByRef, so fields left untouched keep whatever the caller
    ''' put in them.
    ''' </summary>
    Public Function INIファイル読込(ByVal IniFileName As String, ByRef sINI情報 As INI情報) As Boolean
        Dim buf As System.Text.StringBuilder
        Dim result As Integer

        Dim sHeight As String
        Dim sWidth As String

        buf = New System.Text.StringBuilder()
        ' The same 256-character buffer is reused for every key and each call overwrites it. A
        ' missing key yields the empty default, so the empty-string tests below mean the key is
        ' absent or blank, and longer values are cut to fit the buffer.
        buf.Capacity = 256
        INIファイル読込 = False
        ' From here on, any runtime error jumps to Exception1.
        On Error GoTo Exception1
        '左位置
        result = GetPrivateProfileString(INI_System, INI_Xpos, "", buf, buf.Capacity, IniFileName)
        ' A position is kept only when it is non-empty and XmStrToDec gives 0 or more, and it is
        ' stored as the text read, not as the converted number. And does not short-circuit, so
        ' XmStrToDec is also called on an empty string.
        If (buf.ToString() <> "") And (M_共通関数.XmStrToDec(buf.ToString()) >= 0) Then
            sINI情報.AP_LEFT = buf.ToString()
        End If
        '上位置
        result = GetPrivateProfileString(INI_System, INI_Ypos, "", buf, buf.Capacity, IniFileName)
        If (buf.ToString() <> "") And (M_共通関数.XmStrToDec(buf.ToString()) >= 0) Then
            sINI情報.AP_TOP = buf.ToString()
        End If
        '横幅
        result = GetPrivateProfileString(INI_System, INI_Width, "", buf, buf.Capacity, IniFileName)
        ' Width and height are read into locals first and applied below only when non-empty,
        ' without the non-negative test used for the position.
        sWidth = buf.ToString()
        '高さ
        result = GetPrivateProfileString(INI_System, INI_Height, "", buf, buf.Capacity, IniFileName)
        sHeight = buf.ToString()
        If sWidth <> "" Then sINI情報.AP_SIZE.Width = M_共通関数.XmStrToDec(sWidth)
        If sHeight <> "" Then sINI情報.AP_SIZE.Height = M_共通関数.XmStrToDec(sHeight)
        '設定ファイル一覧
        result = GetPrivateProfileString(INI_System, INI_ConListDefFile, "", buf, buf.Capacity, IniFileName)
        ' Unlike the other keys, the list file name is always overwritten and becomes empty when
        ' the key is missing.
        sINI情報.ConListDefFile = buf.ToString()
        '一覧表示制御
        result = GetPrivateProfileString(INI_System, INI_ListViewFix, "", buf, buf.Capacity, IniFileName)
        ' Only an exact match with STR_True sets the flag. A missing key, an empty value or any
        ' other text gives False, which matches the empty value that INIファイル書込 writes when the box
        ' is unchecked.
        If buf.ToString() = STR_True Then
            sINI情報.ListViewFix = True
        Else
            sINI情報.ListViewFix = False
        End If
        INIファイル読込 = True
        Exit Function
        '例外ルーチン 
Exception1:
        ' Reached only through On Error; the message uses the form's caption as its title, and the
        ' function returns False.
        Dim shindan As String
        shindan = Err.Description
        INIファイル読込 = False
        MsgBox(shindan, MsgBoxStyle.OkOnly, Me.Text)
        Exit Function

    End Function

    'INI書込処理
    Public Function INIファイル書込(ByVal IniFileName As String, ByVal sINI情報 As INI情報) As Boolean

        'ディレクトリがなければ、作成する。
        Dim di As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(M_共通関数.GetSettingPath())
        ' The settings folder from GetSettingPath is created when absent, before any key is
        ' written. This runs before On Error is set, so an error from Create is not caught by
        ' Exception1 and goes to the caller.
        If Not di.Exists Then
            'ディレクトリが存在しないとき
            '新しくディレクトリを作成する
            di.Create()

        End If
        Dim result As Integer
        Dim sCheck As String
        INIファイル書込 = False
        ' Only the list file name and the list-display flag are written; the position and size
        ' that INIファイル読込 reads are not stored by this routine.
        On Error GoTo Exception1
        '設定ファイル一覧
        result = WritePrivateProfileString(INI_System, INI_ConListDefFile, sINI情報.ConListDefFile, IniFileName)
        '一覧表示制御
        If CHK_一覧表示制御.Checked = True Then
            ' The flag is taken from CHK_一覧表示制御 on the form, not from sINI情報.ListViewFix. Checked
            ' writes STR_True and unchecked writes an empty value, which INIファイル読込 reads back as
            ' False.
            sCheck = STR_True
        Else
            sCheck = ""
        End If
        result = WritePrivateProfileString(INI_System, INI_ListViewFix, sCheck, IniFileName)
        INIファイル書込 = True
        Exit Function
        '例外ルーチン 
Exception1:
        ' Same handling as in the reader: the error text is shown with the form's caption, and
        ' False is returned.
        Dim shindan As String
        shindan = Err.Description
        INIファイル書込 = False
        MsgBox(shindan, MsgBoxStyle.OkOnly, Me.Text)
        Exit Function

    End Function

    ''' <summary>
    ''' Carries settings between the INI file and the form: the positions as the raw text read from
    ''' the file, the size as a Size, the list file name, and the list-display flag.
    ''' </summary>
    Public Structure INI情報
        Dim AP_TOP As String
        Dim AP_LEFT As String
        ''' <summary>
        ''' Width and Height are set separately, so a file giving only one of them leaves the other
        ''' as the caller had it.
        ''' </summary>
        Dim AP_SIZE As Size
        Dim ConListDefFile As String
        Dim ListViewFix As Boolean
    End Structure

End Class
