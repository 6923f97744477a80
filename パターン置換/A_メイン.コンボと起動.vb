' Handles the main form's combo box events and its startup. Each detection combo (suffixes 1–9 and
' A–Z) drives its paired text box through 共通_検出条件コンボ制御, and each replacement combo is tinted by
' whether it holds a list item; Return in these combos passes the form to M_共通関数.XmNextFocus.
' Choosing a replacement method stores it in the shared g置換方法, rebuilds every detection combo for
' that method and switches the panels. Load builds the INI path and the condition grid, reads the
' INI settings, preloads a condition list only when the authentication file exists, and restores
' conditions saved in the end-of-session file.
Option Strict Off
Option Explicit On
Imports PtnReplace
Partial Friend Class A_メイン
        Inherits System.Windows.Forms.Form
	'===============================================================================
	'   機能：検出条件コンボボックス制御イベント(SelectedIndexChanged)
	'  引数：なし
	'  戻値：なし
	'===============================================================================
    Private Sub CMB_検出_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_検出9.SelectedIndexChanged, CMB_検出8.SelectedIndexChanged, CMB_検出7.SelectedIndexChanged, CMB_検出6.SelectedIndexChanged, CMB_検出5.SelectedIndexChanged, CMB_検出4.SelectedIndexChanged, CMB_検出3.SelectedIndexChanged, CMB_検出2.SelectedIndexChanged, CMB_検出1.SelectedIndexChanged, _
                    CMB_検出Z.SelectedIndexChanged, CMB_検出Y.SelectedIndexChanged, CMB_検出X.SelectedIndexChanged, CMB_検出W.SelectedIndexChanged, CMB_検出V.SelectedIndexChanged, CMB_検出U.SelectedIndexChanged, CMB_検出T.SelectedIndexChanged, CMB_検出S.SelectedIndexChanged, CMB_検出R.SelectedIndexChanged, CMB_検出Q.SelectedIndexChanged, CMB_検出P.SelectedIndexChanged, CMB_検出O.SelectedIndexChanged, CMB_検出N.SelectedIndexChanged, CMB_検出M.SelectedIndexChanged, _
                    CMB_検出L.SelectedIndexChanged, CMB_検出K.SelectedIndexChanged, CMB_検出J.SelectedIndexChanged, _
                    CMB_検出I.SelectedIndexChanged, CMB_検出H.SelectedIndexChanged, CMB_検出G.SelectedIndexChanged, CMB_検出F.SelectedIndexChanged, CMB_検出E.SelectedIndexChanged, CMB_検出D.SelectedIndexChanged, CMB_検出C.SelectedIndexChanged, CMB_検出B.SelectedIndexChanged, CMB_検出A.SelectedIndexChanged
        ' sCombo holds the sender's display text and vControl its paired text box; both start
        ' empty, so a sender matching no case leaves them at "" and Nothing.
        Dim sCombo As String
        Dim vControl As System.Windows.Forms.Control
        sCombo = ""
        vControl = Nothing
        ' Matches the sender by Name, late-bound because Option Strict is Off; each of the 35
        ' combos maps to the TXT_検出文字 box with the same suffix, e.g. CMB_検出C pairs with TXT_検出文字C.
        Select Case eventSender.name
            Case CMB_検出1.Name
                sCombo = CMB_検出1.Text
                vControl = TXT_検出文字1
            Case CMB_検出2.Name
                sCombo = CMB_検出2.Text
                vControl = TXT_検出文字2
            Case CMB_検出3.Name
                sCombo = CMB_検出3.Text
                vControl = TXT_検出文字3
            Case CMB_検出4.Name
                sCombo = CMB_検出4.Text
                vControl = TXT_検出文字4
            Case CMB_検出5.Name
                sCombo = CMB_検出5.Text
                vControl = TXT_検出文字5
            Case CMB_検出6.Name
                sCombo = CMB_検出6.Text
                vControl = TXT_検出文字6
            Case CMB_検出7.Name
                sCombo = CMB_検出7.Text
                vControl = TXT_検出文字7
            Case CMB_検出8.Name
                sCombo = CMB_検出8.Text
                vControl = TXT_検出文字8
            Case CMB_検出9.Name
                sCombo = CMB_検出9.Text
                vControl = TXT_検出文字9
            Case CMB_検出A.Name
                sCombo = CMB_検出A.Text
                vControl = TXT_検出文字A
            Case CMB_検出B.Name
                sCombo = CMB_検出B.Text
                vControl = TXT_検出文字B
            Case CMB_検出C.Name
                sCombo = CMB_検出C.Text
                vControl = TXT_検出文字C
            Case CMB_検出D.Name
                sCombo = CMB_検出D.Text
                vControl = TXT_検出文字D
            Case CMB_検出E.Name
                sCombo = CMB_検出E.Text
                vControl = TXT_検出文字E
            Case CMB_検出F.Name
                sCombo = CMB_検出F.Text
                vControl = TXT_検出文字F
            Case CMB_検出G.Name
                sCombo = CMB_検出G.Text
                vControl = TXT_検出文字G
            Case CMB_検出H.Name
                sCombo = CMB_検出H.Text
                vControl = TXT_検出文字H
            Case CMB_検出I.Name
                sCombo = CMB_検出I.Text
                vControl = TXT_検出文字I
            Case CMB_検出J.Name
                sCombo = CMB_検出J.Text
                vControl = TXT_検出文字J
            Case CMB_検出K.Name
                sCombo = CMB_検出K.Text
                vControl = TXT_検出文字K
            Case CMB_検出L.Name
                sCombo = CMB_検出L.Text
                vControl = TXT_検出文字L
            Case CMB_検出M.Name
                sCombo = CMB_検出M.Text
                vControl = TXT_検出文字M
            Case CMB_検出N.Name
                sCombo = CMB_検出N.Text
                vControl = TXT_検出文字N
            Case CMB_検出O.Name
                sCombo = CMB_検出O.Text
                vControl = TXT_検出文字O
            Case CMB_検出P.Name
                sCombo = CMB_検出P.Text
                vControl = TXT_検出文字P
            Case CMB_検出Q.Name
                sCombo = CMB_検出Q.Text
                vControl = TXT_検出文字Q
            Case CMB_検出R.Name
                sCombo = CMB_検出R.Text
                vControl = TXT_検出文字R
            Case CMB_検出S.Name
                sCombo = CMB_検出S.Text
                vControl = TXT_検出文字S
            Case CMB_検出T.Name
                sCombo = CMB_検出T.Text
                vControl = TXT_検出文字T
            Case CMB_検出U.Name
                sCombo = CMB_検出U.Text
                vControl = TXT_検出文字U
            Case CMB_検出V.Name
                sCombo = CMB_検出V.Text
                vControl = TXT_検出文字V
            Case CMB_検出W.Name
                sCombo = CMB_検出W.Text
                vControl = TXT_検出文字W
            Case CMB_検出X.Name
                sCombo = CMB_検出X.Text
                vControl = TXT_検出文字X
            Case CMB_検出Y.Name
                sCombo = CMB_検出Y.Text
                vControl = TXT_検出文字Y
            Case CMB_検出Z.Name
                sCombo = CMB_検出Z.Text
                vControl = TXT_検出文字Z
        End Select
        ' Branches on the code that M_共通関数.Xmコンボコード取得 extracts from the selected text, and each
        ' branch calls it again on the same text to pass that code on. Codes "2" to "8" pass False
        ' as the second argument; any other code, including one from empty text, passes True.
        Select Case M_共通関数.Xmコンボコード取得(sCombo)
            Case "2"
                共通_検出条件コンボ制御(vControl, False, M_共通関数.Xmコンボコード取得(sCombo))
            Case "4"
                共通_検出条件コンボ制御(vControl, False, M_共通関数.Xmコンボコード取得(sCombo))
            Case "5"
                共通_検出条件コンボ制御(vControl, False, M_共通関数.Xmコンボコード取得(sCombo))
            Case "3"
                共通_検出条件コンボ制御(vControl, False, M_共通関数.Xmコンボコード取得(sCombo))
                ' Code "3" is the only False case that also empties the paired text box, so
                ' earlier detection text does not survive this choice.
                vControl.Text = ""
            Case "6"
                共通_検出条件コンボ制御(vControl, False, M_共通関数.Xmコンボコード取得(sCombo))
            Case "7"
                共通_検出条件コンボ制御(vControl, False, M_共通関数.Xmコンボコード取得(sCombo))
            Case "8"
                共通_検出条件コンボ制御(vControl, False, M_共通関数.Xmコンボコード取得(sCombo))
            Case Else
                共通_検出条件コンボ制御(vControl, True, M_共通関数.Xmコンボコード取得(sCombo))
                ' Any unlisted code, e.g. "0" or "1", clears the paired text box after the call
                ' with True.
                vControl.Text = ""
        End Select
        共通_検出条件ラベル表示()
    End Sub

    '===============================================================================
    '   機能：検出コンボボックス制御イベント(KeyDown)
    '  引数：ByVal eventSender As System.Object
    '        ByVal eventArgs As System.Windows.Forms.KeyEventArgs
    '  戻値：なし
    '===============================================================================
    Private Sub CMB_検出_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles CMB_検出1.KeyDown, CMB_検出2.KeyDown, CMB_検出3.KeyDown, CMB_検出4.KeyDown, CMB_検出5.KeyDown, CMB_検出6.KeyDown, CMB_検出7.KeyDown, CMB_検出8.KeyDown, CMB_検出9.KeyDown, CMB_検出A.KeyDown, CMB_検出B.KeyDown, CMB_検出C.KeyDown, CMB_検出D.KeyDown, CMB_検出E.KeyDown, CMB_検出F.KeyDown, CMB_検出G.KeyDown, CMB_検出H.KeyDown, CMB_検出I.KeyDown, CMB_検出J.KeyDown, CMB_検出K.KeyDown, CMB_検出L.KeyDown, CMB_検出M.KeyDown, CMB_検出N.KeyDown, CMB_検出O.KeyDown, CMB_検出P.KeyDown, CMB_検出Q.KeyDown, CMB_検出R.KeyDown, CMB_検出S.KeyDown, CMB_検出T.KeyDown, CMB_検出U.KeyDown, CMB_検出V.KeyDown, CMB_検出W.KeyDown, CMB_検出X.KeyDown, CMB_検出Y.KeyDown, CMB_検出Z.KeyDown
        'UPGRADE_WARNING: イベント eventArgs.KeyCode をどのように処理してよいかわからないため、コードで生成を中止しました。
        Dim KeyCode As Short = eventArgs.KeyCode

        '-------------------------------------------------------------------------------
        ' 説明：KeyDown イベントは、ユーザーがキーを押すと発生します。この時点では、
        '       実際に押されているキーだけがわかり、文字だけは調べられません。
        '-------------------------------------------------------------------------------
        Select Case KeyCode
            ' Only Return is handled; KeyCode is narrowed to Short and Keys.Return is 13, so every
            ' other key does nothing here.
            Case System.Windows.Forms.Keys.Return
                'UPGRADE_ISSUE: Form メソッド A_メイン.XmNextFocus には、ByRef として扱われるキャスト 'ByVal' があります。 'ByRef' としてキャストするためには、呼び出し元のキャストとメソッドの定義を 'ByRef' に変更する必要があります。
                'UPGRADE_WARNING: オブジェクト A_メイン.XmNextFocus の新しい動作をすると、固定しないで処理される可能性があります。 詳細についてはこちらをクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                M_共通関数.XmNextFocus((Me))
        End Select
    End Sub

    '===============================================================================
    '   機能：置換コンボボックス制御イベント(SelectedIndexChanged)
    '  引数：なし
    '  戻値：なし
    '===============================================================================
    Private Sub CMB_置換_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_置換M.SelectedIndexChanged, CMB_置換N.SelectedIndexChanged, CMB_置換O.SelectedIndexChanged, CMB_置換P.SelectedIndexChanged, CMB_置換Q.SelectedIndexChanged, CMB_置換R.SelectedIndexChanged, CMB_置換S.SelectedIndexChanged, CMB_置換T.SelectedIndexChanged, CMB_置換U.SelectedIndexChanged, CMB_置換V.SelectedIndexChanged, CMB_置換W.SelectedIndexChanged, CMB_置換X.SelectedIndexChanged, CMB_置換Y.SelectedIndexChanged, CMB_置換Z.SelectedIndexChanged, CMB_置換J.SelectedIndexChanged, _
                     CMB_置換9.SelectedIndexChanged, CMB_置換8.SelectedIndexChanged, CMB_置換7.SelectedIndexChanged, CMB_置換6.SelectedIndexChanged, CMB_置換5.SelectedIndexChanged, CMB_置換4.SelectedIndexChanged, CMB_置換3.SelectedIndexChanged, CMB_置換2.SelectedIndexChanged, CMB_置換1.SelectedIndexChanged, CMB_置換L.SelectedIndexChanged, CMB_置換K.SelectedIndexChanged, CMB_置換I.SelectedIndexChanged, CMB_置換H.SelectedIndexChanged, CMB_置換G.SelectedIndexChanged, CMB_置換F.SelectedIndexChanged, CMB_置換E.SelectedIndexChanged, CMB_置換D.SelectedIndexChanged, CMB_置換C.SelectedIndexChanged, _
                     CMB_置換B.SelectedIndexChanged, CMB_置換A.SelectedIndexChanged

        Dim CMB置換 As System.Windows.Forms.ComboBox
        ' Assigning the Object sender to a ComboBox variable converts it at run time, which Option
        ' Strict Off allows; every handled sender is a CMB_置換 combo.
        CMB置換 = eventSender
        ' SelectedIndex is -1 when the text matches no list item, so cyan marks a value chosen
        ' from the list and white marks a typed or empty one.
        If CMB置換.SelectedIndex <> -1 Then
            CMB置換.BackColor = System.Drawing.Color.Cyan
        Else
            CMB置換.BackColor = System.Drawing.Color.White
        End If
    End Sub

    '===============================================================================
    '   機能：置換コンボボックス制御イベント(KeyDown)
    '  引数：ByVal eventSender As System.Object
    '        ByVal eventArgs As System.Windows.Forms.KeyEventArgs
    '  戻値：なし
    '===============================================================================
    Private Sub CMB_置換1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles CMB_置換1.KeyDown
        'UPGRADE_WARNING: イベント eventArgs.KeyCode をどのように処理してよいかわからないため、コードで生成を中止しました。
        Dim KeyCode As Short = eventArgs.KeyCode
        'UPGRADE_WARNING: イベント eventArgs.KeyData をどのように処理してよいかわからないため、コードで生成を中止しました。
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim sCmb検出 As String

        '-------------------------------------------------------------------------------
        ' 説明：KeyDown イベントは、ユーザーがキーを押すと発生します。この時点では、
        '       実際に押されているキーだけがわかり、文字だけは調べられません。
        '-------------------------------------------------------------------------------
        Select Case KeyCode
            ' CMB_置換1 alone has this handler, separate from the shared one below, because on
            ' Return its next focus depends on the first detection combo.
            Case System.Windows.Forms.Keys.Return
                '検出条件IME変換
                sCmb検出 = CMB_検出1.Text
                ' When the code in CMB_検出1's text is "0", focus goes straight to the CB_置換 button;
                ' any other code moves on through M_共通関数.XmNextFocus like the other combos.
                If M_共通関数.Xmコンボコード取得(sCmb検出) = "0" Then
                    M_共通関数.XmSetFocus(CB_置換)
                Else
                    'UPGRADE_ISSUE: Form メソッド A_メイン.XmNextFocus には、ByRef として扱われるキャスト 'ByVal' があります。 'ByRef' としてキャストするためには、呼び出し元のキャストとメソッドの定義を 'ByRef' に変更する必要があります。
                    'UPGRADE_WARNING: オブジェクト A_メイン.XmNextFocus の新しい動作をすると、固定しないで処理される可能性があります。 詳細についてはこちらをクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                    M_共通関数.XmNextFocus((Me))
                End If
        End Select
    End Sub

    '===============================================================================
    '   機能：置換コンボボックス制御イベント(Leave)
    '  引数：なし
    '  戻値：なし
    '===============================================================================
    Private Sub CMB_置換_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_置換9.Leave, CMB_置換8.Leave, CMB_置換7.Leave, CMB_置換6.Leave, CMB_置換5.Leave, CMB_置換4.Leave, CMB_置換3.Leave, CMB_置換2.Leave, CMB_置換1.Leave, CMB_置換M.Leave, CMB_置換N.Leave, CMB_置換O.Leave, CMB_置換P.Leave, CMB_置換Q.Leave, CMB_置換R.Leave, CMB_置換S.Leave, CMB_置換T.Leave, CMB_置換U.Leave, CMB_置換V.Leave, CMB_置換W.Leave, CMB_置換X.Leave, CMB_置換Y.Leave, CMB_置換Z.Leave, CMB_置換J.Leave, CMB_置換L.Leave, CMB_置換K.Leave, CMB_置換I.Leave, CMB_置換H.Leave, CMB_置換G.Leave, CMB_置換F.Leave, CMB_置換E.Leave, CMB_置換D.Leave, CMB_置換C.Leave, CMB_置換B.Leave, CMB_置換A.Leave

        Dim CMB置換 As System.Windows.Forms.ComboBox

        ' Leaving the combo passes the code from its own text to XmSelCmbEx before the colour
        ' check below, so the tint reflects the selection after that call rather than the one
        ' while typing.
        CMB置換 = eventSender
        '置換IME変換
        M_共通関数.XmSelCmbEx(CMB置換, M_共通関数.Xmコンボコード取得((CMB置換.Text)))
        If CMB置換.SelectedIndex <> -1 Then
            CMB置換.BackColor = System.Drawing.Color.Cyan
        Else
            CMB置換.BackColor = System.Drawing.Color.White
        End If
    End Sub

    '===============================================================================
    '   機能：置換コンボボックス制御イベント(KeyDown)
    '  引数：ByVal eventSender As System.Object
    '        ByVal eventArgs As System.Windows.Forms.KeyEventArgs
    '  戻値：なし
    '===============================================================================
    Private Sub CMB_置換_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles CMB_置換9.KeyDown, CMB_置換8.KeyDown, CMB_置換7.KeyDown, CMB_置換6.KeyDown, CMB_置換5.KeyDown, CMB_置換4.KeyDown, CMB_置換3.KeyDown, CMB_置換2.KeyDown, CMB_置換M.KeyDown, CMB_置換N.KeyDown, CMB_置換O.KeyDown, CMB_置換P.KeyDown, CMB_置換Q.KeyDown, CMB_置換R.KeyDown, CMB_置換S.KeyDown, CMB_置換T.KeyDown, CMB_置換U.KeyDown, CMB_置換V.KeyDown, CMB_置換W.KeyDown, CMB_置換X.KeyDown, CMB_置換Y.KeyDown, CMB_置換Z.KeyDown, CMB_置換J.KeyDown, CMB_置換L.KeyDown, CMB_置換K.KeyDown, CMB_置換I.KeyDown, CMB_置換H.KeyDown, CMB_置換G.KeyDown, CMB_置換F.KeyDown, CMB_置換E.KeyDown, CMB_置換D.KeyDown, CMB_置換C.KeyDown, CMB_置換B.KeyDown, CMB_置換A.KeyDown
        'UPGRADE_WARNING: イベント eventArgs.KeyCode をどのように処理してよいかわからないため、コードで生成を中止しました。
        Dim KeyCode As Short = eventArgs.KeyCode
        '-------------------------------------------------------------------------------
        ' 説明：KeyDown イベントは、ユーザーがキーを押すと発生します。この時点では、
        '       実際に押されているキーだけがわかり、文字だけは調べられません。
        '-------------------------------------------------------------------------------
        Select Case KeyCode
            ' Same Return handling as the detection combos; CMB_置換1 is absent from the Handles
            ' list because its own handler above decides focus.
            Case System.Windows.Forms.Keys.Return
                '置換IME変換
                'UPGRADE_ISSUE: Form メソッド A_メイン.XmNextFocus には、ByRef として扱われるキャスト 'ByVal' があります。 'ByRef' としてキャストするためには、呼び出し元のキャストとメソッドの定義を 'ByRef' に変更する必要があります。
                'UPGRADE_WARNING: オブジェクト A_メイン.XmNextFocus の新しい動作をすると、固定しないで処理される可能性があります。 詳細についてはこちらをクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
                M_共通関数.XmNextFocus((Me))
        End Select
    End Sub

    '===============================================================================
    '   機能：置換方法コンボボックス制御イベント(SelectedIndexChanged)
    '  引数：なし
    '  戻値：なし
    '===============================================================================
    Private Sub CMB_置換方法_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMB_置換方法.SelectedIndexChanged
        ' sCode is the first argument of every コンボ生成_検出 call below: "1" when the method is 3, "0"
        ' for any other method.
        Dim sCode As String
        ' Any run-time error, e.g. from the conversions or the rebuild calls, jumps to the message
        ' box and skips the remaining steps, leaving g置換方法, the combos and the panels partly
        ' updated.
        On Error GoTo ErrorHandler
        '置換方法取得(内部変数)
        g置換方法 = CInt(M_共通関数.XmStrToDec(M_共通関数.Xmコンボコード取得((CMB_置換方法.Text))))

        ' g置換方法 comes from the code in the combo's text via XmStrToDec and CInt. Example: a code
        ' of "3" gives g置換方法 = 3 and sCode "1", while "1" or "2" give sCode "0".
        If g置換方法 <> 3 Then
            sCode = "0"
        Else
            sCode = "1"
        End If
        ' All 35 detection combos are rebuilt with the same sCode and method so their lists match
        ' the new method; a new detection combo would need its own call here.
        Me.コンボ生成_検出(CMB_検出1, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出2, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出3, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出4, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出5, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出6, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出7, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出8, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出9, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出A, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出B, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出C, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出D, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出E, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出F, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出G, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出H, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出I, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出J, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出K, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出L, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出M, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出N, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出O, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出P, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出Q, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出R, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出S, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出T, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出U, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出V, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出W, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出X, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出Y, sCode, g置換方法)
        Me.コンボ生成_検出(CMB_検出Z, sCode, g置換方法)
        ' The detection-condition text is cleared on every method change, before its enabled state
        ' is decided below.
        FT_検出条件.Text = ""
        ' Methods 2 and 3 show the same panels and hide FL_文言2, while method 1 hides P_正規表現 and
        ' shows FL_文言2; any other value skips the panel changes, the CB_移行 click and 検索置換コントロール制御.
        Select Case g置換方法
            Case 1
                P_正規表現.Visible = False
                P_検出条件.Visible = True
                P_置換条件.Visible = True
                FL_文言2.Visible = True
                ' PerformClick raises CB_移行's Click only when the button can be selected, and it
                ' runs before 検索置換コントロール制御 adjusts the controls for the new method.
                CB_移行.PerformClick()
                Call 検索置換コントロール制御()
            Case 2
                P_正規表現.Visible = True
                P_検出条件.Visible = True
                P_置換条件.Visible = True
                FL_文言2.Visible = False
                CB_移行.PerformClick()
                Call 検索置換コントロール制御()
            Case 3
                P_正規表現.Visible = True
                P_検出条件.Visible = True
                P_置換条件.Visible = True
                FL_文言2.Visible = False
                CB_移行.PerformClick()
                Call 検索置換コントロール制御()
        End Select
        ' FT_検出条件 is editable only for method 2; for every other method it is disabled and shown
        ' as yellow text on grey.
        If g置換方法 = 2 Then
            FT_検出条件.Enabled = True
            FT_検出条件.BackColor = System.Drawing.Color.White
            FT_検出条件.ForeColor = System.Drawing.Color.Black
        Else
            FT_検出条件.Enabled = False
            FT_検出条件.BackColor = System.Drawing.Color.Gray
            FT_検出条件.ForeColor = System.Drawing.Color.Yellow
        End If
        Exit Sub
' Shows the first failure's Err.Description with the form title; nothing done before the error is
' undone.
ErrorHandler:
        MsgBox("エラー情報：" & Err.Description, MsgBoxStyle.OkOnly, Me.Text)
    End Sub

    '===============================================================================
    '   機能：置換元選択ボタン押下処理(Click)
    '  引数：なし
    '  戻値：なし
    '===============================================================================
    Private Sub FCM_置換元_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FCM_置換元.Click

        Dim strFileName As String
        Dim strInitDir As String
        Dim strTitle As String
        Dim txtFileName() As Byte
        On Error GoTo ErrorHandler

        strTitle = "フォルダを選択してください。"

        ReDim txtFileName(259)

        ' The dialog opens at the folder currently in FT_置換元; an empty text sets no starting
        ' folder.
        strInitDir = FT_置換元.Text()

        FolderBrowserDialog1.SelectedPath = strInitDir

        'フォルダ選択の際、OKされたとき
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            'テキストボックスにフォルダを設定
            strFileName = FolderBrowserDialog1.SelectedPath
            ' The path goes into FT_置換元 before CB_ファイル検索_Click is called directly, so the search
            ' starts with the new text already in place; cancelling the dialog leaves both
            ' untouched.
            FT_置換元.Text = strFileName

            'フォルダを選択したのとファイル検索はイベント発生
            CB_ファイル検索_Click(CB_ファイル検索, New System.EventArgs())
        End If

        ' Exit Sub stops normal completion from falling into the error handler.
        Exit Sub
ErrorHandler:
        MsgBox("エラー情報：" & Err.Description, MsgBoxStyle.OkOnly, Me.Text)
    End Sub

    ''' <summary>
    ''' Returns the value it is given unchanged; the ByRef argument is never modified.
    ''' </summary>
    Public Function GetSubProcAddress(ByRef lngProcAddress As Integer) As Integer
        GetSubProcAddress = lngProcAddress
    End Function

    '===============================================================================
    '  機能：ロード処理(Load)
    '  引数：ByVal eventSender As System.Object
    '        ByVal eventArgs As System.EventArgs
    '  戻値：なし
    '  備考：初期処理を行うFormの初期処理イベントプロシージャ。
    '-------------------------------------------------------------------------------
    Private Sub A_メイン_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' loop_counter serves both the grid column loop and the condition-list read loop; Ctemp
        ' holds each file's full text in turn.
        Dim loop_counter As Integer
        Dim Ctemp As String
        Ctemp = ""

        ' The INI path is the executable's folder joined with G_INIFile, stored globally before
        ' anything below reads settings.
        gIniFileName = My.Application.Info.DirectoryPath & "\" & G_INIFile
        ' CB_中断 is placed 30 units below CB_置換 and left-aligned with it; CB_条件一覧_中断 likewise sits
        ' 371 units below CB_条件一覧_上から実行.
        CB_中断.Top = CB_置換.Top + 30
        CB_中断.Left = CB_置換.Left()

        CB_条件一覧_中断.Top = CB_条件一覧_上から実行.Top + 371
        CB_条件一覧_中断.Left = CB_条件一覧_上から実行.Left()

        コンボ生成_置換方法(CMB_置換方法)
        ' Fills the method combo and selects it with 0; if that changes the selection,
        ' CMB_置換方法_SelectedIndexChanged runs and sets g置換方法 before the grid is built.
        M_共通関数.XmSelCmbEx(CMB_置換方法, 0)

        '条件一覧ヘッダー設定
        FG_条件一覧.Columns.Clear()
        ' The three visible columns come first: number, selection flag and summary.
        FG_条件一覧.Columns.Add("№", "№")
        FG_条件一覧.Columns.Add("選択", "選択")
        FG_条件一覧.Columns.Add("置換概要", "置換概要")
        ' Columns 3 to 90 (88 columns) are added hidden, named and headed by their index, which
        ' Option Strict Off converts to text; with the three visible ones the grid has 91 columns,
        ' index 0 to 90.
        For loop_counter = 3 To 90
            FG_条件一覧.Columns.Add(loop_counter, loop_counter)
            FG_条件一覧.Columns(loop_counter).Visible = False
        Next
        FG_条件一覧.RowCount = 1 'ヘッダー行
        ' Only the first three columns get widths, and only the number column is centred.
        FG_条件一覧.Columns(0).Width = 22
        FG_条件一覧.Columns(1).Width = 40
        FG_条件一覧.Columns(2).Width = 410
        FG_条件一覧.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        FG_条件一覧.RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        FG_条件一覧.RowHeadersVisible = False
        ' Full-row selection with row headers hidden; row resizing and the blank new-row line are
        ' turned off below, so rows come only from code.
        FG_条件一覧.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        FG_条件一覧.AutoGenerateColumns = False
        FG_条件一覧.AllowUserToAddRows = False
        FG_条件一覧.AllowUserToResizeRows = False
        FG_条件一覧.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
        FG_条件一覧.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        '中間　上部にFIXをMCOMを連結した状態で設置　ＳＳＴＡＢ追加を廃止
        SST_出力.SelectedIndex = 0

        ' objNonCode is created once per load, before 初期化 and the INI read.
        objNonCode = New modCodeClass

        ' The panel scales with the font, so only the 条件表示 bar stays in view when hidden.
        g一覧_非表示 = g一覧_表示 - CB_条件一覧_条件表示.Left
        ' 初期化 runs after the grid and g一覧_非表示 are set up and before the INI file and condition
        ' files are read.
        Call 初期化()

        '''' iniファイル読込
        INIファイル読込(gIniFileName, gINI情報)

        ' The result is kept in gbl認証 and, when True, in g置換設定.認証; only then do the condition-list
        ' panel and its add and update buttons appear and the default condition list load.
        gbl認証 = 認証チェック()
        If gbl認証 Then
            P_条件一覧M.Visible = True
            CB_条件一覧追加.Visible = True
            CB_条件一覧更新.Visible = True
            CB_条件一覧_条件表示.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
            g置換設定.認証 = True
        End If

        ''''iniファイル内の条件一覧ファイル情報
        If gINI情報.ConListDefFile <> "" Then
            ' The default list file name is stored even without authentication; only the loading
            ' below depends on it.
            g置換設定.設定.条件一覧初期表示ファイル = gINI情報.ConListDefFile

            If gbl認証 Then
                Dim ConListRtn As Integer
                Dim Rec_work2 As String()
                Dim UBoundOPT As Integer

                Try
                    Dim sr As System.IO.StreamReader = Nothing
                    Dim Rec_work As String = ""
                    ' Reads the whole file in the system default code page and splits it on CR+LF,
                    ' so lines ending in a bare LF stay joined.
                    sr = New System.IO.StreamReader(gINI情報.ConListDefFile, System.Text.Encoding.Default)
                    Ctemp = sr.ReadToEnd()
                    Rec_work2 = Split(Ctemp, vbNewLine)
                    UBoundOPT = UBound(Rec_work2)
                    sr.Close()
                    sr.Dispose()
                    sr = Nothing

                    ' A last line without a line break is counted in as well.
                    If Trim(Rec_work2(UBoundOPT)) <> "" Then UBoundOPT = UBoundOPT + 1
                    ' Example: "a\r\nb\r\n" splits into 3 items with the last empty, UBound stays
                    ' 2 and item 1 "b" is not blank, so 2 lines load; "a\r\nb" gives UBound 1,
                    ' raised to 2 because the last item is not blank. An empty file gives UBound
                    ' 0, reading item -1 throws, and the Catch skips the whole load.
                    If Trim(Rec_work2(UBoundOPT - 1)) = "" Then
                        UBoundOPT = UBoundOPT - 1
                    End If

                    ' g条件一覧更新保存 is reset before the list is cleared and refilled from the file.
                    g条件一覧更新保存 = False
                    'UPGRADE_WARNING: イベント CB_条件一覧_全削除.Click には、処理の動作を変更できる新しい IsHandled パラメーターがあります。 ヘルプをクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                    CB_条件一覧_全削除_Click(CB_条件一覧_全削除, New System.EventArgs())
                    ' Each line is added by 条件一覧追加 with True; the first nonzero return stops the
                    ' loop and keeps the rows added so far.
                    For loop_counter = 0 To UBoundOPT - 1
                        Rec_work = Rec_work2(loop_counter)

                        ConListRtn = 条件一覧追加(Rec_work, True)
                        ' GoTo leaves the Try for the label below, the same place reached after a
                        ' full load or a swallowed exception.
                        If ConListRtn <> 0 Then GoTo LOAD_CONLIST_CHK
                    Next
                Catch ex As Exception
                End Try
' Whichever way the load ended, the panel is placed at its shown position g一覧_表示.
LOAD_CONLIST_CHK:
                P_条件一覧M.Left = g一覧_表示
            End If
        End If

        '選択ボタンとテキストボックス一覧を固定表示チェックON時に表示するスイッチ
        CHK_一覧表示制御.Checked = gINI情報.ListViewFix
        'UPGRADE_WARNING: オブジェクト SetReplaceForm.CHK_一覧表示制御_CheckedChanged() の既定プロパティを解決できませんでした。 ヘルプをクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        'UPGRADE_WARNING: イベント CHK_一覧表示制御.CheckedChanged には、処理の動作を変更できる新しい IsHandled パラメーターがあります。 ヘルプをクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        Call CHK_一覧表示制御_CheckedChanged(CHK_一覧表示制御, New System.EventArgs())

        '''' 終了時検出条件一覧の読み込み処理（2003/02/18 追加）
        Dim endconFile As String
        ' The end-of-session file lives in the executable's folder under G_終了時条件FILE and is
        ' restored whether or not authentication passed.
        endconFile = My.Application.Info.DirectoryPath & "\" & G_終了時条件FILE
        If System.IO.File.Exists(endconFile) Then
            Dim sr As System.IO.StreamReader = Nothing
            Dim Rec_work2 As String()
            Dim temp As String = ""
            ' Only the first line of the file is used; a read failure leaves temp empty, which
            ' skips the restore.
            Try
                sr = New System.IO.StreamReader(endconFile, System.Text.Encoding.Default)
                Ctemp = sr.ReadToEnd()
                Rec_work2 = Split(Ctemp, vbNewLine)
                temp = Rec_work2(0)
            Catch ex As Exception
            Finally
                ' Finally closes the reader whether or not reading failed.
                If sr IsNot Nothing Then
                    sr.Close()
                    sr.Dispose()
                End If
                sr = Nothing
            End Try

            If temp <> "" Then
                Dim pData() As String '条件データリスト

                'データ分解
                pData = Split(temp, vbTab)
                ' The line needs at least 88 tab-separated fields: UBound 87 gives 89 - 87 = 2 and
                ' passes, UBound 86 gives 3 and is skipped. ReDim Preserve then sizes the array to
                ' exactly 90 entries, padding missing ones with Nothing and dropping any past
                ' index 89.
                If 89 - UBound(pData) <= 2 Then
                    ReDim Preserve pData(89)
                    'データを設定
                    P_メイン.Enabled = False
                    ' P_メイン is disabled while mod条件データ設定 fills the form from pData and enabled
                    ' again afterwards; 条件取得 then copies the restored conditions into g入力条件bak.
                    Call mod条件データ設定(pData)
                    P_メイン.Enabled = True
                    'BAK領域にコピー
                    Call 条件取得(g入力条件bak)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the file named by G_認証DLL exists in the executable's folder; the file
    ''' is neither loaded nor inspected, and any exception during the check yields False.
    ''' </summary>
    Public Function 認証チェック() As Boolean
        認証チェック = False
        Try
            '認証チェック用DLLの存在チェック
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & G_認証DLL) Then
                認証チェック = True
            End If
        Catch ex As Exception
        End Try
    End Function
End Class
