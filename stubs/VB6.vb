' Stand-in for the members of Microsoft.VisualBasic.Compatibility.VB6 that the program calls; the
' VB6 compatibility library is not on this machine.
Option Explicit On

Imports System.Text
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Private Const TwipsPerPixel As Double = 15

        ''' <summary>
        ''' Strings.Format; for a date the VB6 pattern letters (y, m, d, h, n, s in either case) are
        ''' read as VB6 does: m after h or before s is minutes, h is the 24-hour hour.
        ''' </summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If Not TypeOf Expression Is Date Then Return Strings.Format(Expression, Style)
            Dim pattern As New StringBuilder
            Dim prev As Char = " "c
            Dim i As Integer = 0
            Do While i < Style.Length
                Dim c As Char = Char.ToLowerInvariant(Style(i))
                Dim n As Integer = 1
                Do While i + n < Style.Length AndAlso Char.ToLowerInvariant(Style(i + n)) = c
                    n += 1
                Loop
                Dim nextC As Char = If(i + n < Style.Length, Char.ToLowerInvariant(Style(i + n)), " "c)
                Select Case c
                    Case "y"c, "d"c, "s"c : pattern.Append(c, n)
                    Case "h"c : pattern.Append("H"c, n)
                    Case "n"c : pattern.Append("m"c, n)
                    Case "m"c : pattern.Append(If(prev = "h"c OrElse nextC = "s"c, "m"c, "M"c), n)
                    Case Else
                        For k As Integer = 1 To n
                            pattern.Append("\"c).Append(Style(i))
                        Next
                End Select
                prev = c
                i += n
            Loop
            Return CDate(Expression).ToString(pattern.ToString())
        End Function

        Public Function GetItemString(ByVal LB As ListBox, ByVal Index As Integer) As String
            Return CStr(LB.Items(Index))
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPerPixel
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixel
        End Function

        Public Function ToPixelsUserWidth(ByVal Width As Double, ByVal ScaleWidth As Double, ByVal OriginalWidthInPixels As Integer) As Double
            Return Width * OriginalWidthInPixels / ScaleWidth
        End Function

        Public Function ToPixelsUserHeight(ByVal Height As Double, ByVal ScaleHeight As Double, ByVal OriginalHeightInPixels As Integer) As Double
            Return Height * OriginalHeightInPixels / ScaleHeight
        End Function

    End Module

    ''' <summary>A string kept at a fixed length: shorter values are padded with spaces, longer ones cut.</summary>
    Public Class FixedLengthString
        Private ReadOnly m長さ As Integer
        Private m値 As String

        Public Sub New(ByVal MaxChars As Integer)
            m長さ = MaxChars
            Value = ""
        End Sub

        Public Property Value As String
            Get
                Return m値
            End Get
            Set(ByVal value As String)
                m値 = Strings.Left((value & "").PadRight(m長さ), m長さ)
            End Set
        End Property
    End Class

End Namespace
