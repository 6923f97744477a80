' Converts between .NET strings and byte arrays in several Japanese and Unicode character sets by
' routing the data through an ADODB.Stream. Each public wrapper pair fixes one charset name and
' hands the work to the private ADOS_Encode or ADOS_Decode. Those write the input in one stream
' mode, rewind, and read it back in the other mode. No state is kept between calls: each call
' builds, uses and closes its own stream.
Option Strict Off
Option Explicit On
Module modADOS
	
	
	' +--------------------------------------------------------------------+
	' | メイン API
	' | 解説    : SJIS VbUnicode変換
	' | ファイル: modADOS.bas
	' +--------------------------------------------------------------------+
	Function ADOS_Encode_SJIS(ByRef strUni As String) As Byte()
        ' The charset string is passed straight to ADODB.Stream.Charset, so it must be a name the
        ' stream accepts. The decoder below uses the same name, which keeps each pair symmetric.
        ADOS_Encode_SJIS = ADOS_Encode("Shift_JIS", strUni)
	End Function
	
	Function ADOS_Decode_SJIS(ByRef bytIn() As Byte) As String
        ADOS_Decode_SJIS = ADOS_Decode("Shift_JIS", bytIn)
	End Function
	
	' +--------------------------------------------------------------------+
	' | メイン API
	' | 解説    : JIS VbUnicode変換
	' | ファイル: modADOS.bas
	' +--------------------------------------------------------------------+
	Function ADOS_Encode_JIS(ByRef strUni As String) As Byte()
        ' ISO-2022-JP switches between character sets with escape sequences, so the output byte
        ' count is not a fixed multiple of the character count.
        ADOS_Encode_JIS = ADOS_Encode("ISO-2022-JP", strUni)
	End Function
	
	Function ADOS_Decode_JIS(ByRef bytIn() As Byte) As String
        ADOS_Decode_JIS = ADOS_Decode("ISO-2022-JP", bytIn)
	End Function
	
	' +--------------------------------------------------------------------+
	' | メイン API
	' | 解説    : EUC VbUnicode変換
	' | ファイル: modADOS.bas
	' +--------------------------------------------------------------------+
	Function ADOS_Encode_EUC(ByRef strUni As String) As Byte()
        ADOS_Encode_EUC = ADOS_Encode("EUC-JP", strUni)
	End Function
	
	Function ADOS_Decode_EUC(ByRef bytIn() As Byte) As String
        ADOS_Decode_EUC = ADOS_Decode("EUC-JP", bytIn)
	End Function
	
	' +--------------------------------------------------------------------+
	' | メイン API
	' | 解説    : UTF-7 VbUnicode変換
	' | ファイル: modADOS.bas
	' +--------------------------------------------------------------------+
    Function ADOS_Encode_UTF7(ByRef strUni As String) As Byte()
        ADOS_Encode_UTF7 = ADOS_Encode("UTF-7", strUni)
	End Function
	
	Function ADOS_Decode_UTF7(ByRef bytIn() As Byte) As String
        ADOS_Decode_UTF7 = ADOS_Decode("UTF-7", bytIn)
	End Function
	
	' +--------------------------------------------------------------------+
	' | メイン API
	' | 解説    : UTF-8 VbUnicode変換
	' | ファイル: modADOS.bas
	' +--------------------------------------------------------------------+
	Function ADOS_Encode_UTF8(ByRef strUni As String) As Byte()
        ' Of the wrappers here, only this one passes a charset name that matches a branch of the
        ' mark skip in ADOS_Encode, so its result has no leading EF BB BF.
        ADOS_Encode_UTF8 = ADOS_Encode("UTF-8", strUni)
	End Function
	
	Function ADOS_Decode_UTF8(ByRef bytIn() As Byte) As String
        ADOS_Decode_UTF8 = ADOS_Decode("UTF-8", bytIn)
	End Function
	
	' +--------------------------------------------------------------------+
	' | メイン API
	' | 解説    : VbUnicode から指定 Charset への変換
	' | ファイル: modADOS.bas
	' +--------------------------------------------------------------------+
	Private Function ADOS_Encode(ByVal cset As String, ByRef strUni As String) As Byte()
		' On any failure the error is traced and raised again to the caller.
		On Error GoTo L0
        Dim stmEncode As ADODB.Stream = New ADODB.Stream
		
		' Opening with no source gives an empty in-memory stream, and text mode is chosen before
		' anything is written.
		stmEncode.Open()
			stmEncode.Type = ADODB.StreamTypeEnum.adTypeText
			' The charset is set before WriteText, so strUni is stored already encoded in cset.
			stmEncode.Charset = cset
			stmEncode.WriteText(strUni)
			' ADODB lets Type change only at Position 0, so the stream is rewound before it
			' switches to binary; the bytes already written stay in place.
			stmEncode.Position = 0
			stmEncode.Type = ADODB.StreamTypeEnum.adTypeBinary
			' In Unicode and UTF-8 text mode the stream writes a byte-order mark ahead of the
			' text. Moving Position past it (2 or 3 bytes) keeps the mark out of the result, and
			' UCase makes the match case-insensitive.
			Select Case UCase(cset)
				Case "UNICODE", "UTF-16" : stmEncode.Position = 2 ' UNICODE
				Case "UTF-8" : stmEncode.Position = 3 ' UTF-8
			End Select
            ' Read with no count returns every byte from Position to the end. For example, "A" in
            ' UTF-8 is EF BB BF 41 in the stream and 41 after the skip.
            ADOS_Encode = stmEncode.Read()
		stmEncode.Close()
        stmEncode = Nothing
		
		Exit Function
		
L0: 
		Trace.WriteLine("文字コード変換エラー：" & Err.Description)
		' Close is tried only when a stream object exists; the reference is then dropped before
		' the original error number and text are raised again.
		If stmEncode Is Nothing = False Then
			stmEncode.Close()
		End If
        stmEncode = Nothing
		Err.Raise(Err.Number, , Err.Description)
	End Function
	
	' +--------------------------------------------------------------------+
	' | メイン API
	' | 解説    : 指定 Charset から VbUnicode への変換
	' | ファイル: modADOS.bas
	' +--------------------------------------------------------------------+
	Private Function ADOS_Decode(ByVal cset As String, ByRef bytIn() As Byte) As String
		' On failure the error is traced and raised again to the caller.
		On Error GoTo L0
        Dim stmEncode As ADODB.Stream = New ADODB.Stream
		
		stmEncode.Open()
			' The input goes in as raw bytes first, because the charset has no effect in binary
			' mode.
			stmEncode.Type = ADODB.StreamTypeEnum.adTypeBinary
				stmEncode.Write(bytIn)
				' Rewinding to 0 lets Type change and makes ReadText start at the first input
				' byte.
				stmEncode.Position = 0
			stmEncode.Type = ADODB.StreamTypeEnum.adTypeText
			stmEncode.Charset = cset
			' ReadText with no count decodes everything from Position to the end into one string.
			ADOS_Decode = stmEncode.ReadText()
		stmEncode.Close()
        stmEncode = Nothing
		
		Exit Function
		
L0: 
		Trace.WriteLine("文字コード変換エラー：" & Err.Description)
		If stmEncode Is Nothing = False Then
			stmEncode.Close()
		End If
        stmEncode = Nothing
		Err.Raise(Err.Number, , Err.Description)
	End Function
End Module
