' Stand-in for the suite's SSTPreview library: the file exports. PDF is written with PDFsharp (real
' text in the machine's TrueType fonts); HTML places the page items as positioned text; RTF, DOCX
' and EMF carry one picture per page.
Imports System.IO
Imports System.Text
Imports C1.C1Preview
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace SSTPreview

    Friend Class PdfExport

        Public Shared Sub Save(ByVal pages As List(Of PreviewPage), ByVal fileName As String)
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New TtfFontResolver
            Using pdf As New PdfDocument
                For Each pg In pages
                    Dim page As PdfPage = pdf.AddPage()
                    page.Width = XUnit.FromPoint(pg.Width)
                    page.Height = XUnit.FromPoint(pg.Height)
                    Using gfx As XGraphics = XGraphics.FromPdfPage(page)
                        For Each it In pg.Items
                            Select Case it.Kind
                                Case PageItemKind.Fill
                                    gfx.DrawRectangle(New XSolidBrush(XColor.FromArgb(it.Color.ToArgb)), it.X, it.Y, it.W, it.H)
                                Case PageItemKind.Line
                                    gfx.DrawLine(New XPen(XColor.FromArgb(it.Color.ToArgb), Math.Max(0.25, it.LineWidth)), it.X, it.Y, it.X2, it.Y2)
                                Case PageItemKind.Picture
                                    Using ms As New MemoryStream
                                        it.Image.Save(ms, Imaging.ImageFormat.Png)
                                        ms.Position = 0
                                        gfx.DrawImage(XImage.FromStream(ms), it.X, it.Y, it.W, it.H)
                                    End Using
                                Case PageItemKind.Text
                                    If Trim(it.Text) = "" Then Continue For
                                    Dim st As XGraphicsState = gfx.Save()
                                    If it.Angle <> 0 Then gfx.TranslateTransform(it.OX, it.OY) : gfx.RotateTransform(-it.Angle)
                                    Dim style As XFontStyleEx = If(it.Font.Bold, XFontStyleEx.Bold, XFontStyleEx.Regular)
                                    Dim xf As New XFont(it.Font.Name, it.Font.SizeInPoints, style)
                                    Dim fmt As XStringFormat = Choose(it.Align + 1, XStringFormats.TopLeft, XStringFormats.TopCenter, XStringFormats.TopRight, XStringFormats.TopLeft)
                                    gfx.DrawString(it.Text, xf, New XSolidBrush(XColor.FromArgb(it.Color.ToArgb)), New XRect(it.X, it.Y, it.W, it.H), fmt)
                                    gfx.Restore(st)
                            End Select
                        Next
                    End Using
                Next
                pdf.Save(fileName)
            End Using
        End Sub
    End Class

    ''' <summary>Maps the documents' font to the machine's TrueType fonts (DejaVu Sans or what is found).</summary>
    Friend Class TtfFontResolver
        Implements IFontResolver
        Private Shared files As List(Of String)

        Private Shared Function AllFonts() As List(Of String)
            If files Is Nothing Then
                files = New List(Of String)
                For Each d In New String() {"/usr/share/fonts", "/usr/local/share/fonts", Environment.GetFolderPath(Environment.SpecialFolder.Fonts)}
                    If d <> "" AndAlso Directory.Exists(d) Then files.AddRange(Directory.GetFiles(d, "*.ttf", SearchOption.AllDirectories))
                Next
            End If
            Return files
        End Function

        Public Function ResolveTypeface(ByVal familyName As String, ByVal bold As Boolean, ByVal italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            ' The documents use Arial, regular or bold.
            Dim baseName As String = "DejaVuSans"
            Dim name As String = baseName & If(bold, "-Bold", "")
            Dim found As String = AllFonts().FirstOrDefault(Function(f) Path.GetFileNameWithoutExtension(f).Equals(name, StringComparison.OrdinalIgnoreCase))
            If found IsNot Nothing Then Return New FontResolverInfo(found)
            ' No such face: the regular one, with bold simulated.
            found = AllFonts().FirstOrDefault(Function(f) Path.GetFileNameWithoutExtension(f).Equals(baseName, StringComparison.OrdinalIgnoreCase))
            If found Is Nothing Then found = AllFonts().FirstOrDefault()
            If found Is Nothing Then Throw New FileNotFoundException("No TrueType font was found (install fonts-dejavu-core).")
            Return New FontResolverInfo(found, bold, False)
        End Function

        Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
            Return File.ReadAllBytes(faceName)
        End Function
    End Class

    Friend Class OfficeExport

        ''' <summary>Each page as a fixed-size box with its text, lines and pictures placed in points.</summary>
        Public Shared Function Html(ByVal pages As List(Of PreviewPage)) As String
            Dim sb As New StringBuilder
            sb.AppendLine("<!DOCTYPE html><html><head><meta charset=""utf-8""><title>Document</title><style>")
            sb.AppendLine("body{background:#888}.pg{position:relative;background:#fff;margin:12pt auto;overflow:hidden}.pg *{position:absolute;margin:0;white-space:pre}</style></head><body>")
            For Each pg In pages
                sb.AppendFormat(Inv, "<div class=""pg"" style=""width:{0}pt;height:{1}pt"">", pg.Width, pg.Height).AppendLine()
                For Each it In pg.Items
                    Select Case it.Kind
                        Case PageItemKind.Fill
                            sb.AppendFormat(Inv, "<div style=""left:{0}pt;top:{1}pt;width:{2}pt;height:{3}pt;background:{4}""></div>", it.X, it.Y, it.W, it.H, Css(it.Color))
                        Case PageItemKind.Line
                            sb.AppendFormat(Inv, "<div style=""left:{0}pt;top:{1}pt;width:{2}pt;height:{3}pt;background:{4}""></div>",
                                Math.Min(it.X, it.X2) - it.LineWidth / 2, Math.Min(it.Y, it.Y2) - it.LineWidth / 2, Math.Abs(it.X2 - it.X) + it.LineWidth, Math.Abs(it.Y2 - it.Y) + it.LineWidth, Css(it.Color))
                        Case PageItemKind.Picture
                            Using ms As New MemoryStream
                                it.Image.Save(ms, Imaging.ImageFormat.Png)
                                sb.AppendFormat(Inv, "<img style=""left:{0}pt;top:{1}pt;width:{2}pt;height:{3}pt"" src=""data:image/png;base64,{4}"">", it.X, it.Y, it.W, it.H, Convert.ToBase64String(ms.ToArray()))
                            End Using
                        Case PageItemKind.Text
                            If Trim(it.Text) = "" Then Continue For
                            Dim turn As String = ""
                            If it.Angle <> 0 Then turn = String.Format(Inv, ";transform-origin:{0}pt {1}pt;transform:rotate({2}deg)", -it.X, -it.Y, -it.Angle)
                            sb.AppendFormat(Inv, "<div style=""left:{0}pt;top:{1}pt;width:{2}pt;text-align:{3};font:{4}{5}pt '{6}';color:{7}{8}"">{9}</div>",
                                it.X + it.OX, it.Y + it.OY, it.W, LCase(it.Align.ToString()).Replace("justify", "left"), If(it.Font.Bold, "bold ", ""),
                                it.Font.SizeInPoints, it.Font.Name, Css(it.Color), turn, Net.WebUtility.HtmlEncode(it.Text))
                    End Select
                    sb.AppendLine()
                Next
                sb.AppendLine("</div>")
            Next
            sb.AppendLine("</body></html>")
            Return sb.ToString()
        End Function

        Private Shared ReadOnly Property Inv As IFormatProvider
            Get
                Return Globalization.CultureInfo.InvariantCulture
            End Get
        End Property

        Private Shared Function Css(ByVal c As Color) As String
            Return String.Format("#{0:x2}{1:x2}{2:x2}", c.R, c.G, c.B)
        End Function

        Private Shared Function PagePng(ByVal pg As PreviewPage) As Byte()
            Using bmp As Bitmap = sstPreview.PageBitmap(pg, 150), ms As New MemoryStream
                bmp.Save(ms, Imaging.ImageFormat.Png)
                Return ms.ToArray()
            End Using
        End Function

        ''' <summary>One picture per page, page size and margins of zero taken from the first page.</summary>
        Public Shared Function Rtf(ByVal pages As List(Of PreviewPage)) As String
            Dim sb As New StringBuilder
            Dim tw As Func(Of Single, Integer) = Function(pt) CInt(pt * 20)
            sb.AppendFormat("{{\rtf1\ansi\deff0\paperw{0}\paperh{1}\margl0\margr0\margt0\margb0", tw(pages(0).Width), tw(pages(0).Height)).AppendLine()
            For i As Integer = 0 To pages.Count - 1
                Dim png As Byte() = PagePng(pages(i))
                sb.AppendFormat("{{\pard\plain{{\pict\pngblip\picwgoal{0}\pichgoal{1} ", tw(pages(i).Width), tw(pages(i).Height) - 20)
                For j As Integer = 0 To png.Length - 1
                    sb.Append(png(j).ToString("x2"))
                    If j Mod 64 = 63 Then sb.AppendLine()
                Next
                sb.Append("}\par}")
                If i < pages.Count - 1 Then sb.Append("\page")
                sb.AppendLine()
            Next
            sb.AppendLine("}")
            Return sb.ToString()
        End Function

        Public Shared Sub Docx(ByVal pages As List(Of PreviewPage), ByVal fileName As String)
            Dim w As Integer = CInt(pages(0).Width * 20), h As Integer = CInt(pages(0).Height * 20)
            Dim body As New StringBuilder
            For i As Integer = 0 To pages.Count - 1
                Dim cx As Long = CLng(pages(i).Width * 12700), cy As Long = CLng(pages(i).Height * 12700) - 25400
                body.AppendFormat("<w:p><w:r>{0}<w:drawing><wp:inline><wp:extent cx=""{1}"" cy=""{2}""/><wp:docPr id=""{3}"" name=""Page {3}""/>" &
                    "<a:graphic xmlns:a=""http://schemas.openxmlformats.org/drawingml/2006/main""><a:graphicData uri=""http://schemas.openxmlformats.org/drawingml/2006/picture"">" &
                    "<pic:pic xmlns:pic=""http://schemas.openxmlformats.org/drawingml/2006/picture""><pic:nvPicPr><pic:cNvPr id=""{3}"" name=""page{3}.png""/><pic:cNvPicPr/></pic:nvPicPr>" &
                    "<pic:blipFill><a:blip r:embed=""rId{3}""/><a:stretch><a:fillRect/></a:stretch></pic:blipFill><pic:spPr><a:xfrm><a:off x=""0"" y=""0""/><a:ext cx=""{1}"" cy=""{2}""/></a:xfrm>" &
                    "<a:prstGeom prst=""rect""><a:avLst/></a:prstGeom></pic:spPr></pic:pic></a:graphicData></a:graphic></wp:inline></w:drawing></w:r></w:p>",
                    If(i > 0, "<w:br w:type=""page""/>", ""), cx, cy, i + 1)
            Next
            Dim rels As New StringBuilder
            For i As Integer = 1 To pages.Count
                rels.AppendFormat("<Relationship Id=""rId{0}"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/image"" Target=""media/page{0}.png""/>", i)
            Next
            If File.Exists(fileName) Then File.Delete(fileName)
            Using zip = Compression.ZipFile.Open(fileName, Compression.ZipArchiveMode.Create)
                Dim put = Sub(name As String, data As Byte())
                              Using s = zip.CreateEntry(name).Open()
                                  s.Write(data, 0, data.Length)
                              End Using
                          End Sub
                Dim putText = Sub(name As String, text As String) put(name, Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" & text))
                putText("[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/>" &
                    "<Default Extension=""xml"" ContentType=""application/xml""/><Default Extension=""png"" ContentType=""image/png""/>" &
                    "<Override PartName=""/word/document.xml"" ContentType=""application/vnd.openxmlformats-officedocument.wordprocessingml.document.main+xml""/></Types>")
                putText("_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""word/document.xml""/></Relationships>")
                putText("word/_rels/document.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" & rels.ToString() & "</Relationships>")
                putText("word/document.xml", "<w:document xmlns:w=""http://schemas.openxmlformats.org/wordprocessingml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships"" " &
                    "xmlns:wp=""http://schemas.openxmlformats.org/drawingml/2006/wordprocessingDrawing""><w:body>" & body.ToString() &
                    String.Format("<w:sectPr><w:pgSz w:w=""{0}"" w:h=""{1}""/><w:pgMar w:top=""0"" w:right=""0"" w:bottom=""0"" w:left=""0"" w:header=""0"" w:footer=""0"" w:gutter=""0""/></w:sectPr></w:body></w:document>", w, h))
                For i As Integer = 0 To pages.Count - 1
                    put("word/media/page" & (i + 1) & ".png", PagePng(pages(i)))
                Next
            End Using
        End Sub

        ''' <summary>An Enhanced Metafile whose records stretch each page's picture one under another.</summary>
        Public Shared Sub Emf(ByVal pages As List(Of PreviewPage), ByVal fileName As String)
            Const dpi As Integer = 150
            Dim bmps = pages.Select(Function(p) sstPreview.PageBitmap(p, dpi)).ToList()
            Dim totalW As Integer = bmps.Max(Function(b) b.Width), totalH As Integer = bmps.Sum(Function(b) b.Height)
            Dim recs As New MemoryStream
            Dim rw As New BinaryWriter(recs)
            Dim nRecs As Integer = 0, y As Integer = 0
            For Each bmp In bmps
                ' EMR_STRETCHDIBITS with a 24-bit bottom-up DIB.
                Dim stride As Integer = ((bmp.Width * 3 + 3) \ 4) * 4
                Dim bits(stride * bmp.Height - 1) As Byte
                Dim data = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format24bppRgb)
                For r As Integer = 0 To bmp.Height - 1
                    Runtime.InteropServices.Marshal.Copy(data.Scan0 + r * data.Stride, bits, (bmp.Height - 1 - r) * stride, bmp.Width * 3)
                Next
                bmp.UnlockBits(data)
                Dim size As Integer = 80 + 40 + bits.Length
                rw.Write(81) : rw.Write(size)
                rw.Write(0) : rw.Write(y) : rw.Write(bmp.Width - 1) : rw.Write(y + bmp.Height - 1)
                rw.Write(0) : rw.Write(y) : rw.Write(0) : rw.Write(0) : rw.Write(bmp.Width) : rw.Write(bmp.Height)
                rw.Write(80) : rw.Write(40) : rw.Write(120) : rw.Write(bits.Length) : rw.Write(0) : rw.Write(&HCC0020) : rw.Write(bmp.Width) : rw.Write(bmp.Height)
                rw.Write(40) : rw.Write(bmp.Width) : rw.Write(bmp.Height) : rw.Write(CShort(1)) : rw.Write(CShort(24)) : rw.Write(0) : rw.Write(bits.Length)
                rw.Write(CInt(dpi / 0.0254)) : rw.Write(CInt(dpi / 0.0254)) : rw.Write(0) : rw.Write(0)
                rw.Write(bits)
                nRecs += 1 : y += bmp.Height
                bmp.Dispose()
            Next
            rw.Write(14) : rw.Write(20) : rw.Write(0) : rw.Write(16) : rw.Write(20) : nRecs += 1
            rw.Flush()
            Using fs As New FileStream(fileName, FileMode.Create), hw As New BinaryWriter(fs)
                Dim mmW As Integer = CInt(totalW * 25.4 / dpi), mmH As Integer = CInt(totalH * 25.4 / dpi)
                hw.Write(1) : hw.Write(88)
                hw.Write(0) : hw.Write(0) : hw.Write(totalW - 1) : hw.Write(totalH - 1)
                hw.Write(0) : hw.Write(0) : hw.Write(mmW * 100 - 1) : hw.Write(mmH * 100 - 1)
                hw.Write(&H464D4520) : hw.Write(&H10000) : hw.Write(CInt(88 + recs.Length)) : hw.Write(nRecs + 1)
                hw.Write(CShort(1)) : hw.Write(CShort(0)) : hw.Write(0) : hw.Write(0) : hw.Write(0)
                hw.Write(totalW) : hw.Write(totalH) : hw.Write(mmW) : hw.Write(mmH)
                hw.Write(recs.ToArray())
            End Using
        End Sub
    End Class

End Namespace
