' Stand-in for DevExpress.BarCodes (DevExpress barcode generator): draws Code 39 / Code 39 Extended
' barcode images. ZXing.Net's Code39Writer gives the bar pattern; Extended characters are first
' spelled with the standard Code 39 shift pairs ($, %, /, +); the bars are drawn at the requested
' wide:narrow ratio.
Imports System.Drawing
Imports System.Drawing.Imaging

Namespace DevExpress.BarCodes

    Public Enum Symbology
        Code128 = 0
        Code39 = 1
        Code39Extended = 2
    End Enum

    Public Class Code39Options
        Public Property CalcCheckSum As Boolean = True
        Public Property WideNarrowRatio As Single = 3.0F
        Public Property ShowCodeText As Boolean = True
    End Class

    Public Class BarCodeOptions
        Public ReadOnly Property Code39 As New Code39Options
    End Class

    Public Class BarCode
        Implements IDisposable

        Private Const Alphabet As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ-. $/+%"
        Private mImage As Image

        Public Property CodeText As String = ""
        Public Property Symbology As Symbology = Symbology.Code128
        Public ReadOnly Property Options As New BarCodeOptions
        Public Property AutoSize As Boolean = True
        Public Property BackColor As Color = Color.White
        Public Property ForeColor As Color = Color.Black
        Public Property CodeBinaryData As Byte()
        Public Property DpiX As Single = 96.0F
        Public Property DpiY As Single = 96.0F
        ''' <summary>Narrow bar width in inches.</summary>
        Public Property [Module] As Single = 0.03F

        ''' <summary>A new bitmap of CodeText in the chosen symbology.</summary>
        Public ReadOnly Property BarCodeImage As Image
            Get
                ' Only Code 39 and Code 39 Extended are drawn here, so the default Code128 and any
                ' other symbology throw NotSupportedException, unlike the DevExpress BarCode,
                ' which also generates Code128 images.
                If Symbology <> Symbology.Code39 AndAlso Symbology <> Symbology.Code39Extended Then
                    Throw New NotSupportedException("Symbology " & Symbology.ToString() & " is not supported.")
                End If
                Dim o As Code39Options = Options.Code39
                Dim text As String = If(Symbology = Symbology.Code39Extended, ToExtended(CodeText), If(CodeText, "").ToUpperInvariant())
                If o.CalcCheckSum Then
                    Dim sum As Integer = 0
                    For Each c As Char In text
                        sum += Alphabet.IndexOf(c)
                    Next
                    text &= Alphabet(sum Mod 43)
                End If
                Dim bars As Boolean() = New ZXing.OneD.Code39Writer().encode(text)
                ' Runs of one module are narrow elements, runs of two are wide ones.
                Dim narrow As Integer = Math.Max(1, CInt(Math.Round(DpiX * [Module])))
                Dim wide As Integer = Math.Max(narrow + 1, CInt(Math.Round(narrow * Math.Max(2.0F, o.WideNarrowRatio))))
                Dim runs As New List(Of KeyValuePair(Of Boolean, Integer))
                Dim i As Integer = 0
                Dim total As Integer = 0
                While i < bars.Length
                    Dim j As Integer = i
                    While j < bars.Length AndAlso bars(j) = bars(i)
                        j += 1
                    End While
                    Dim w As Integer = If(j - i >= 2, wide, narrow)
                    runs.Add(New KeyValuePair(Of Boolean, Integer)(bars(i), w))
                    total += w
                    i = j
                End While
                Dim quiet As Integer = 10 * narrow
                Dim barH As Integer = CInt(DpiY * 0.5F)
                Dim font As New Font("Arial", 8.0F)
                Dim textH As Integer = If(o.ShowCodeText, font.Height + 2, 0)
                Dim bmp As New Bitmap(total + 2 * quiet, barH + textH + 2 * narrow, PixelFormat.Format24bppRgb)
                bmp.SetResolution(DpiX, DpiY)
                Using g As Graphics = Graphics.FromImage(bmp), fore As New SolidBrush(ForeColor)
                    g.Clear(BackColor)
                    Dim x As Integer = quiet
                    For Each r As KeyValuePair(Of Boolean, Integer) In runs
                        If r.Key Then g.FillRectangle(fore, x, narrow, r.Value, barH)
                        x += r.Value
                    Next
                    If o.ShowCodeText Then
                        Dim sf As New StringFormat With {.Alignment = StringAlignment.Center}
                        g.DrawString(CodeText, font, fore, New RectangleF(0, barH + narrow, bmp.Width, textH), sf)
                    End If
                End Using
                font.Dispose()
                mImage = bmp
                Return bmp
            End Get
        End Property

        ' Full ASCII (Code 39 Extended) as pairs of standard Code 39 characters.
        Private Shared Function ToExtended(s As String) As String
            Dim sb As New System.Text.StringBuilder()
            For Each c As Char In If(s, "")
                Dim a As Integer = AscW(c)
                Select Case True
                    Case a > 127 : Throw New ArgumentException("Code 39 Extended cannot encode the character '" & c & "'.")
                    Case c >= "0"c AndAlso c <= "9"c, c >= "A"c AndAlso c <= "Z"c, c = " "c, c = "-"c, c = "."c : sb.Append(c)
                    Case a = 0 : sb.Append("%U")
                    Case a <= 26 : sb.Append("$"c).Append(ChrW(64 + a))
                    Case a <= 31 : sb.Append("%"c).Append(ChrW(65 + a - 27))
                    Case c = "/"c : sb.Append("/O")
                    Case a <= 44 : sb.Append("/"c).Append(ChrW(65 + a - 33))
                    Case c = ":"c : sb.Append("/Z")
                    Case a <= 63 : sb.Append("%"c).Append(ChrW(70 + a - 59))
                    Case c = "@"c : sb.Append("%V")
                    Case a <= 95 : sb.Append("%"c).Append(ChrW(75 + a - 91))
                    Case c = "`"c : sb.Append("%W")
                    Case a <= 122 : sb.Append("+"c).Append(ChrW(65 + a - 97))
                    Case Else : sb.Append("%"c).Append(ChrW(80 + a - 123))
                End Select
            Next
            Return sb.ToString()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mImage = Nothing
        End Sub
    End Class

End Namespace
