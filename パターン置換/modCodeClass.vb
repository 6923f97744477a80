' Pairs byte-to-string and string-to-byte converters for UTF-16, Shift_JIS, ISO-2022-JP, EUC-JP,
' UTF-7 and UTF-8, plus line-break helpers. The UTF-16 pair uses System.Text.Encoding directly,
' while the others delegate to the ADOS wrappers in modADOS. CutBOM and AddBOM strip or prepend a
' byte-order mark, so the UTF-16 and UTF-8 converters control the mark explicitly. CheckReturn and
' the ChangeReturnTo functions detect and rewrite line breaks in strings and do not depend on the
' byte conversions.
Option Strict Off
Option Explicit On
Class modCodeClass

    ''' <summary>
    ''' Through the FuncRogic setter this field only ever holds 0 or 1.
    ''' </summary>
    Private fRogic As Short

    Property FuncRogic() As Integer
        Get
            FuncRogic = fRogic
        End Get
        Set(ByVal Value As Integer)
            fRogic = Value
            ' Any value outside 0..1 becomes 0, not the nearest bound: 5 and -3 both store 0,
            ' while 1 stays 1.
            If fRogic < 0 Then
                fRogic = 0
            End If
            If fRogic > 1 Then
                fRogic = 0
            End If
        End Set
    End Property

    Function GetCodeName(ByRef bytCode() As Byte) As String
        GetCodeName = JudgeCode(bytCode)
    End Function

    Function UNICODE_To_VbUnicode(ByRef bytCode() As Byte) As String
        Dim bytBOM(1) As Byte
        bytBOM(0) = &HFF
        bytBOM(1) = &HFE
        ' A leading FF FE is dropped before the bytes are decoded as UTF-16 little-endian.
        UNICODE_To_VbUnicode = System.Text.Encoding.GetEncoding("Unicode").GetString(CutBOM(bytCode, bytBOM))
    End Function

    Function VbUnicode_To_UNICODE(ByVal strUni As String, Optional ByVal BOMflag As Boolean = False) As Byte()
        Dim bytBase() As Byte
        Dim bytBOM(1) As Byte

        ' Encoding.GetBytes emits no mark, so FF FE is added only on request. For example, "A"
        ' gives 41 00, or FF FE 41 00 with BOMflag.
        If BOMflag = True Then
            bytBOM(0) = &HFF
            bytBOM(1) = &HFE
            bytBase = System.Text.Encoding.GetEncoding("Unicode").GetBytes(strUni)
            VbUnicode_To_UNICODE = AddBOM(bytBase, bytBOM)
        Else
            VbUnicode_To_UNICODE = System.Text.Encoding.GetEncoding("Unicode").GetBytes(strUni)
        End If
    End Function

    Function SJIS_To_VbUnicode(ByRef bytCode() As Byte) As String
        ' This converter and the other charset converters below add no mark handling of their own,
        ' and any error re-raised in modADOS reaches the caller.
        SJIS_To_VbUnicode = ADOS_Decode_SJIS(bytCode)
    End Function

    Function VbUnicode_To_SJIS(ByVal strUni As String) As Byte()
        VbUnicode_To_SJIS = ADOS_Encode_SJIS(strUni)
    End Function

    Function JIS_To_VbUnicode(ByRef bytCode() As Byte) As String
        JIS_To_VbUnicode = ADOS_Decode_JIS(bytCode)
    End Function

    Function VbUnicode_To_JIS(ByVal strUni As String) As Byte()
        VbUnicode_To_JIS = ADOS_Encode_JIS(strUni)
    End Function

    Function EUC_To_VbUnicode(ByRef bytCode() As Byte) As String
        EUC_To_VbUnicode = ADOS_Decode_EUC(bytCode)
    End Function

    Function VbUnicode_To_EUC(ByVal strUni As String) As Byte()
        VbUnicode_To_EUC = ADOS_Encode_EUC(strUni)
    End Function

    Function UTF7_To_VbUnicode(ByRef bytCode() As Byte) As String
        UTF7_To_VbUnicode = ADOS_Decode_UTF7(bytCode)
    End Function

    Function VbUnicode_To_UTF7(ByVal strUni As String) As Byte()
        VbUnicode_To_UTF7 = ADOS_Encode_UTF7(strUni)
    End Function

    Function UTF8_To_VbUnicode(ByRef bytCode() As Byte, Optional ByVal fRogic As Integer = 0) As String
        Dim tmpCode() As Byte
        Dim bytBOM(2) As Byte

        bytBOM(0) = &HEF
        bytBOM(1) = &HBB
        bytBOM(2) = &HBF

        ' A leading EF BB BF is removed before decoding.
        tmpCode = CutBOM(bytCode, bytBOM)
        ' The decoder receives the stripped copy, so a leading mark in bytCode never reaches the
        ' stream.
        UTF8_To_VbUnicode = ADOS_Decode_UTF8(tmpCode)
    End Function

    Function VbUnicode_To_UTF8(ByVal strUni As String, Optional ByVal BOMflag As Boolean = False) As Byte()
        Dim tmpCode() As Byte
        Dim bytBOM() As Byte

        ' ADOS_Encode_UTF8 already drops the stream's own mark, so one appears only when BOMflag
        ' adds it back here. For example, "A" gives 41, or EF BB BF 41.
        tmpCode = ADOS_Encode_UTF8(strUni)
        ReDim bytBOM(2)
        If BOMflag = True Then
            bytBOM(0) = &HEF
            bytBOM(1) = &HBB
            bytBOM(2) = &HBF
            VbUnicode_To_UTF8 = AddBOM(tmpCode, bytBOM)
        Else
            VbUnicode_To_UTF8 = tmpCode
        End If
    End Function

    ''' <summary>
    ''' Returns a copy of bytCode with a leading BOM removed; empty input gives an empty array.
    ''' </summary>
    Function CutBOM(ByRef bytCode() As Byte, ByRef BOM() As Byte) As Byte()
        Dim flgBOM As Boolean
        Dim i As Integer
        Dim n As Integer
        Dim tmpCode() As Byte

        ' The result starts as an empty array with upper bound -1, and that is what comes back
        ' when the input is exactly the mark, e.g. EF BB BF.
        ReDim tmpCode(-1)

        For i = 0 To UBound(bytCode, 1)
            flgBOM = False
            ' A match is tried only at the start, where the whole BOM still fits in the data.
            If i = 0 And i <= (UBound(bytCode, 1) - UBound(BOM, 1)) Then
                For n = 0 To UBound(BOM, 1)
                    ' The inner loop leaves n past UBound(BOM) only when every mark byte matched;
                    ' an early Exit For leaves n at the first mismatch, so nothing is skipped.
                    If bytCode(i + n) <> BOM(n) Then
                        Exit For
                    End If
                Next n
                If n > UBound(BOM, 1) Then
                    flgBOM = True
                    ' Moving i to the last mark byte lets Next continue at the first data byte:
                    ' for EF BB BF 41, i becomes 2 and only 41 is copied.
                    i = i + UBound(BOM, 1)
                End If
            End If
            If flgBOM = False Then
                ' An empty result needs a plain ReDim to its first element; after that each kept
                ' byte grows the copy by one with Preserve.
                If UBound(tmpCode, 1) < 0 Then
                    ReDim tmpCode(0)
                Else
                    ReDim Preserve tmpCode(UBound(tmpCode, 1) + 1)
                End If
                tmpCode(UBound(tmpCode, 1)) = bytCode(i)
            End If
        Next i
        CutBOM = tmpCode
    End Function

    Function AddBOM(ByRef bytCode() As Byte, ByRef BOM() As Byte) As Byte()
        Dim i As Integer
        Dim tmpCode() As Byte

        ' The result starts as a copy of BOM, and each data byte is appended by growing the array
        ' one element, so an empty bytCode yields just the mark.
        ReDim tmpCode(UBound(BOM, 1))
        For i = 0 To UBound(BOM, 1)
            tmpCode(i) = BOM(i)
        Next i

        For i = 0 To UBound(bytCode, 1)
            ReDim Preserve tmpCode(UBound(tmpCode, 1) + 1)
            tmpCode(UBound(tmpCode, 1)) = bytCode(i)
        Next i
        AddBOM = tmpCode
    End Function

    Function CheckReturn(ByVal strUni As String) As String
        ' CrLf is tested first because text containing CrLf also contains Lf and Cr. Mixed text
        ' such as "a Lf b CrLf c" therefore reports CrLf, and text with no break also defaults to
        ' CrLf.
        If InStr(strUni, vbCrLf) > 0 Then
            CheckReturn = vbCrLf
        ElseIf InStr(strUni, vbLf) > 0 Then
            CheckReturn = vbLf
        ElseIf InStr(strUni, vbCr) > 0 Then
            CheckReturn = vbCr
        Else
            CheckReturn = vbCrLf
        End If
    End Function

    Function ChangeReturnToLf(ByVal strUni As String) As String
        Dim strChange As String

        ' CrLf pairs are collapsed before any lone Cr is replaced; in the other order, "a CrLf b"
        ' would become "a Lf Lf b".
        strChange = Replace(strUni, vbCrLf, vbLf)
        strChange = Replace(strChange, vbCr, vbLf)
        ChangeReturnToLf = strChange
    End Function

    Function ChangeReturnToCr(ByVal strUni As String) As String
        Dim strChange As String

        ' As in ChangeReturnToLf, pairs are handled first so that each CrLf becomes one Cr, not
        ' two.
        strChange = Replace(strUni, vbCrLf, vbCr)
        strChange = Replace(strChange, vbLf, vbCr)
        ChangeReturnToCr = strChange
    End Function

    Function ChangeReturnToCrLf(ByVal strUni As String) As String
        Dim strChange As String

        ' Every break is first reduced to a single Cr and then expanded, so existing pairs are not
        ' doubled: "a CrLf b Lf c" becomes "a Cr b Cr c", and then CrLf in both places.
        strChange = Replace(strUni, vbCrLf, vbCr)
        strChange = Replace(strChange, vbLf, vbCr)
        strChange = Replace(strChange, vbCr, vbCrLf)
        ChangeReturnToCrLf = strChange
    End Function

End Class
