' Stand-in for ADO's COM stream (ADODB.Stream), which is not on this machine. It holds the bytes
' in memory and converts text with System.Text.Encoding.GetEncoding(Charset). Text written in UTF-8
' or Unicode starts with its byte-order mark, as modADOS expects.
Option Explicit On

Imports System.IO
Imports System.Text

Namespace ADODB

    Public Enum StreamTypeEnum
        adTypeBinary = 1
        adTypeText = 2
    End Enum

    Public Class Stream
        Private m内容 As MemoryStream

        Public Property Type As StreamTypeEnum = StreamTypeEnum.adTypeText
        Public Property Charset As String = "Unicode"

        Public Property Position As Integer
            Get
                Return CInt(m内容.Position)
            End Get
            Set(ByVal value As Integer)
                m内容.Position = value
            End Set
        End Property

        Public Sub Open()
            m内容 = New MemoryStream()
        End Sub

        Public Sub Close()
            m内容 = Nothing
        End Sub

        Public Sub Write(ByVal Buffer As Byte())
            m内容.Write(Buffer, 0, Buffer.Length)
        End Sub

        Public Sub WriteText(ByVal Data As String)
            Dim enc As Encoding = Encoding.GetEncoding(Charset)
            If m内容.Position = 0 Then
                Select Case Charset.ToUpperInvariant()
                    Case "UTF-8", "UNICODE", "UTF-16" : Write(enc.GetPreamble())
                End Select
            End If
            Write(enc.GetBytes(Data))
        End Sub

        ''' <summary>Position から最後までのバイト</summary>
        Public Function Read() As Byte()
            Dim buf(CInt(m内容.Length - m内容.Position) - 1) As Byte
            m内容.Read(buf, 0, buf.Length)
            Return buf
        End Function

        Public Function ReadText() As String
            Return Encoding.GetEncoding(Charset).GetString(Read())
        End Function
    End Class

End Namespace
