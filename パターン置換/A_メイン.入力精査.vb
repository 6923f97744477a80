' Validates the pattern-replacement form's inputs, stopping at the first control that fails. Each
' check is a Boolean helper run in a fixed order: the summary text box, the 35 detection combo
' boxes (suffixes 1–9 then A–Z), the 35 detection text boxes, a whole-set check on the detection
' entries, then the 35 replacement combo boxes. Nothing loops over the controls, so adding or
' removing a row means editing every block that names that suffix.
Partial Class A_メイン
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every check passes. The result is set to False at the start, and each
    ''' failure leaves through Exit Function, so any early exit returns False. Checks after the
    ''' first failure never run.
    ''' </summary>
    Private Function 入力精査() As Boolean
        入力精査 = False

        ' The summary text box goes first, so a failure here skips every combo and text box check
        ' below it.
        If Not テキストボックスチェック(Me.FT_置換概要) Then Exit Function


        ' Detection combo boxes, in the order 1–9 then A–Z. This makes 35 rows, and the same
        ' suffixes are repeated in the text box and replacement blocks below. A row missing from
        ' this list is never checked, and the code gives no sign of it.
        If Not コンボチェック(CMB_検出1) Then Exit Function
        If Not コンボチェック(CMB_検出2) Then Exit Function
        If Not コンボチェック(CMB_検出3) Then Exit Function
        If Not コンボチェック(CMB_検出4) Then Exit Function
        If Not コンボチェック(CMB_検出5) Then Exit Function
        If Not コンボチェック(CMB_検出6) Then Exit Function
        If Not コンボチェック(CMB_検出7) Then Exit Function
        If Not コンボチェック(CMB_検出8) Then Exit Function
        If Not コンボチェック(CMB_検出9) Then Exit Function
        If Not コンボチェック(CMB_検出A) Then Exit Function
        If Not コンボチェック(CMB_検出B) Then Exit Function
        If Not コンボチェック(CMB_検出C) Then Exit Function
        If Not コンボチェック(CMB_検出D) Then Exit Function
        If Not コンボチェック(CMB_検出E) Then Exit Function
        If Not コンボチェック(CMB_検出F) Then Exit Function
        If Not コンボチェック(CMB_検出G) Then Exit Function
        If Not コンボチェック(CMB_検出H) Then Exit Function
        If Not コンボチェック(CMB_検出I) Then Exit Function
        If Not コンボチェック(CMB_検出J) Then Exit Function
        If Not コンボチェック(CMB_検出K) Then Exit Function
        If Not コンボチェック(CMB_検出L) Then Exit Function
        If Not コンボチェック(CMB_検出M) Then Exit Function
        If Not コンボチェック(CMB_検出N) Then Exit Function
        If Not コンボチェック(CMB_検出O) Then Exit Function
        If Not コンボチェック(CMB_検出P) Then Exit Function
        If Not コンボチェック(CMB_検出Q) Then Exit Function
        If Not コンボチェック(CMB_検出R) Then Exit Function
        If Not コンボチェック(CMB_検出S) Then Exit Function
        If Not コンボチェック(CMB_検出T) Then Exit Function
        If Not コンボチェック(CMB_検出U) Then Exit Function
        If Not コンボチェック(CMB_検出V) Then Exit Function
        If Not コンボチェック(CMB_検出W) Then Exit Function
        If Not コンボチェック(CMB_検出X) Then Exit Function
        If Not コンボチェック(CMB_検出Y) Then Exit Function
        If Not コンボチェック(CMB_検出Z) Then Exit Function

        ' Detection text boxes use the same suffix order as the combos above. They are reached
        ' only when all 35 detection combos have passed, so a bad combo hides a bad text box until
        ' the combo is corrected.
        If Not テキストボックスチェック(TXT_検出文字1) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字2) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字3) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字4) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字5) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字6) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字7) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字8) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字9) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字A) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字B) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字C) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字D) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字E) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字F) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字G) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字H) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字I) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字J) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字K) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字L) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字M) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字N) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字O) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字P) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字Q) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字R) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字S) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字T) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字U) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字V) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字W) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字X) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字Y) Then Exit Function
        If Not テキストボックスチェック(TXT_検出文字Z) Then Exit Function


        ' A check over the detection entries as a whole, not one control. It runs only after every
        ' individual detection combo and text box has passed. Moving it earlier would run it on
        ' entries that have not yet passed those per-control checks.
        If Not 検出文字_全体入力精査() Then Exit Function

        ' Replacement combo boxes are checked only after the whole detection side has passed. They
        ' follow the same 1–9, A–Z order.
        If Not コンボチェック(CMB_置換1) Then Exit Function
        If Not コンボチェック(CMB_置換2) Then Exit Function
        If Not コンボチェック(CMB_置換3) Then Exit Function
        If Not コンボチェック(CMB_置換4) Then Exit Function
        If Not コンボチェック(CMB_置換5) Then Exit Function
        If Not コンボチェック(CMB_置換6) Then Exit Function
        If Not コンボチェック(CMB_置換7) Then Exit Function
        If Not コンボチェック(CMB_置換8) Then Exit Function
        If Not コンボチェック(CMB_置換9) Then Exit Function
        If Not コンボチェック(CMB_置換A) Then Exit Function
        If Not コンボチェック(CMB_置換B) Then Exit Function
        If Not コンボチェック(CMB_置換C) Then Exit Function
        If Not コンボチェック(CMB_置換D) Then Exit Function
        If Not コンボチェック(CMB_置換E) Then Exit Function
        If Not コンボチェック(CMB_置換F) Then Exit Function
        If Not コンボチェック(CMB_置換G) Then Exit Function
        If Not コンボチェック(CMB_置換H) Then Exit Function
        If Not コンボチェック(CMB_置換I) Then Exit Function
        If Not コンボチェック(CMB_置換J) Then Exit Function
        If Not コンボチェック(CMB_置換K) Then Exit Function
        If Not コンボチェック(CMB_置換L) Then Exit Function
        If Not コンボチェック(CMB_置換M) Then Exit Function
        If Not コンボチェック(CMB_置換N) Then Exit Function
        If Not コンボチェック(CMB_置換O) Then Exit Function
        If Not コンボチェック(CMB_置換P) Then Exit Function
        If Not コンボチェック(CMB_置換Q) Then Exit Function
        If Not コンボチェック(CMB_置換R) Then Exit Function
        If Not コンボチェック(CMB_置換S) Then Exit Function
        If Not コンボチェック(CMB_置換T) Then Exit Function
        If Not コンボチェック(CMB_置換U) Then Exit Function
        If Not コンボチェック(CMB_置換V) Then Exit Function
        If Not コンボチェック(CMB_置換W) Then Exit Function
        If Not コンボチェック(CMB_置換X) Then Exit Function
        If Not コンボチェック(CMB_置換Y) Then Exit Function
        ' This is the last check. If it passes, control reaches the only line that sets the result
        ' to True.
        If Not コンボチェック(CMB_置換Z) Then Exit Function


        入力精査 = True
    End Function

End Class
