' Stand-in for ComponentOne C1.C1Preview: RenderTable (cells with spans, styles and rotated text), and
' the page items the layout produces and PreviewPage draws with System.Drawing.
Imports System.Drawing.Drawing2D

Namespace C1.C1Preview

    Public Class TableCell
        Public Property Text As String = ""
        Public Property SpanRows As Integer = 1
        Public Property SpanCols As Integer = 1
        Public Property Style As New Style
        ''' <summary>A render object (image, text, area) shown in the cell instead of Text.</summary>
        Public Property RenderObject As RenderObject
    End Class

    Public Class TableVector
        Public Property Style As New Style
        ''' <summary>Column width; auto by default.</summary>
        Public Property Width As Unit = "auto"
    End Class

    Public Class TableRowGroup
        Friend First As Integer
        Friend Count As Integer
        Public Property Header As TableHeaderEnum
    End Class

    Public Class TableCells
        Friend ReadOnly Map As New Dictionary(Of Long, TableCell)
        Private ReadOnly table As RenderTable

        Friend Sub New(ByVal t As RenderTable)
            table = t
        End Sub

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal col As Integer) As TableCell
            Get
                Dim k As Long = CLng(row) * 100000 + col
                If Not Map.ContainsKey(k) Then
                    Map(k) = New TableCell
                    ' In this stub a cell inherits only from its row's style, which inherits from
                    ' the table's; a column's Style never reaches the cells under it, whereas in
                    ' the library column styles also apply to their cells.
                    Map(k).Style.Parent = table.Rows(row).Style
                End If
                Return Map(k)
            End Get
        End Property
    End Class

    Public Class TableVectors
        Private ReadOnly list As New Dictionary(Of Integer, TableVector)
        Private ReadOnly table As RenderTable

        Friend Sub New(ByVal t As RenderTable)
            table = t
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As TableVector
            Get
                If Not list.ContainsKey(index) Then
                    list(index) = New TableVector
                    list(index).Style.Parent = table.Style
                End If
                Return list(index)
            End Get
        End Property

        Friend Function Has(ByVal index As Integer) As Boolean
            Return list.ContainsKey(index)
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return If(list.Count = 0, 0, list.Keys.Max + 1)
            End Get
        End Property
    End Class

    Public Class RenderTable
        Inherits RenderObject
        Public ReadOnly Property Cells As TableCells
        Public ReadOnly Property Rows As TableVectors
        Public ReadOnly Property Cols As TableVectors
        Private ReadOnly groups As New List(Of TableRowGroup)

        Public Sub New()
            Cells = New TableCells(Me)
            Rows = New TableVectors(Me)
            Cols = New TableVectors(Me)
        End Sub

        ''' <summary>RowGroups(first, count).Header = TableHeaderEnum.Page repeats those rows on each page.</summary>
        Public Function RowGroups(ByVal first As Integer, ByVal count As Integer) As TableRowGroup
            Dim g As New TableRowGroup With {.First = first, .Count = count}
            groups.Add(g)
            Return g
        End Function

        Friend Overrides Function Content(ByVal width As Single) As List(Of Band)
            Dim nR As Integer = Rows.Count, nC As Integer = Cols.Count
            For Each k In Cells.Map.Keys
                nR = Math.Max(nR, CInt(k \ 100000) + 1) : nC = Math.Max(nC, CInt(k Mod 100000) + 1)
            Next
            Dim result As New List(Of Band)
            If nR = 0 Or nC = 0 Then Return result
            ' Column widths: fixed ones first, the rest share what is left.
            Dim cw(nC - 1) As Single, autoCols As Integer = 0, used As Single = 0
            For c As Integer = 0 To nC - 1
                If Cols.Has(c) AndAlso Not Cols(c).Width.IsAuto Then cw(c) = Cols(c).Width.ToPoints(width) : used += cw(c) Else autoCols += 1
            Next
            For c As Integer = 0 To nC - 1
                If Not (Cols.Has(c) AndAlso Not Cols(c).Width.IsAuto) Then cw(c) = Math.Max(0, width - used) / autoCols
            Next
            ' Which cell owns each grid position (spans cover the cells under them).
            Dim owner(nR - 1, nC - 1) As Long
            For r As Integer = 0 To nR - 1
                For c As Integer = 0 To nC - 1
                    owner(r, c) = -1
                Next
            Next
            Dim keys = Cells.Map.Keys.OrderBy(Function(x) x).ToList()
            For Each k In keys
                Dim r As Integer = k \ 100000, c As Integer = k Mod 100000
                If owner(r, c) <> -1 Then Continue For
                Dim cell As TableCell = Cells.Map(k)
                For rr As Integer = r To Math.Min(nR, r + Math.Max(1, cell.SpanRows)) - 1
                    For cc As Integer = c To Math.Min(nC, c + Math.Max(1, cell.SpanCols)) - 1
                        If owner(rr, cc) = -1 Then owner(rr, cc) = k
                    Next
                Next
            Next
            Dim lastRow As New Dictionary(Of Long, Integer), lastCol As New Dictionary(Of Long, Integer)
            For r As Integer = 0 To nR - 1
                For c As Integer = 0 To nC - 1
                    If owner(r, c) <> -1 Then lastRow(owner(r, c)) = Math.Max(r, If(lastRow.ContainsKey(owner(r, c)), lastRow(owner(r, c)), r)) : lastCol(owner(r, c)) = Math.Max(c, If(lastCol.ContainsKey(owner(r, c)), lastCol(owner(r, c)), c))
                Next
            Next
            ' Row heights from the cells that start in them; spans then stretch their last row.
            Dim rh(nR - 1) As Single
            Dim cellBands As New Dictionary(Of Long, List(Of Band))
            Dim need As New Dictionary(Of Long, Single)
            For r As Integer = 0 To nR - 1
                rh(r) = TextLayout.LineHeight(Rows(r).Style.Font)
            Next
            For Each k In lastRow.Keys
                Dim r As Integer = k \ 100000, c As Integer = k Mod 100000
                Dim w As Single = 0
                For cc As Integer = c To lastCol(k) : w += cw(cc) : Next
                need(k) = CellNeed(Cells.Map(k), w)
            Next
            For pass As Integer = 0 To 1
                For Each k In lastRow.Keys
                    Dim r As Integer = k \ 100000
                    If (lastRow(k) = r) <> (pass = 0) Then Continue For
                    Dim h As Single = 0
                    For rr As Integer = r To lastRow(k) : h += rh(rr) : Next
                    If need(k) > h Then rh(lastRow(k)) += need(k) - h
                Next
            Next
            ' Bands: rows joined by a vertical span stay together.
            Dim headerEnd As Integer = -1
            For Each g In groups
                If g.Header = TableHeaderEnum.Page And g.First = 0 Then headerEnd = g.Count - 1
            Next
            Dim headerBands As New List(Of Band)
            Dim start As Integer = 0
            While start < nR
                Dim fin As Integer = start, r2 As Integer = start
                While r2 <= fin
                    For c As Integer = 0 To nC - 1
                        If owner(r2, c) <> -1 Then fin = Math.Max(fin, lastRow(owner(r2, c)))
                    Next
                    r2 += 1
                End While
                Dim b As New Band
                Dim y As Single = 0
                Dim rowY(fin - start + 1) As Single
                For r As Integer = start To fin : rowY(r - start) = y : y += rh(r) : Next
                b.Height = y
                ' Row back colours, then cells.
                For r As Integer = start To fin
                    If Rows.Has(r) AndAlso Not Rows(r).Style.BackColor.IsEmpty Then b.Items.Add(PageItem.Fill(0, rowY(r - start), cw.Sum(), rh(r), Rows(r).Style.BackColor))
                Next
                For r As Integer = start To fin
                    Dim x As Single = 0
                    For c As Integer = 0 To nC - 1
                        Dim k As Long = owner(r, c)
                        If k <> -1 AndAlso k = CLng(r) * 100000 + c Then
                            Dim w As Single = 0, h As Single = 0
                            For cc As Integer = c To lastCol(k) : w += cw(cc) : Next
                            For rr As Integer = r To lastRow(k) : h += rh(rr) : Next
                            DrawCell(b, Cells.Map(k), x, rowY(r - start), w, h, r = 0, lastRow(k) = nR - 1)
                        End If
                        x += cw(c)
                    Next
                Next
                If fin <= headerEnd Then
                    headerBands.Add(b)
                ElseIf headerBands.Count > 0 Then
                    b.Header = headerBands
                End If
                result.Add(b)
                start = fin + 1
            End While
            Return result
        End Function

        ''' <summary>Height a cell needs at the given width (for turned text, the length of its longest line).</summary>
        Private Function CellNeed(ByVal cell As TableCell, ByVal w As Single) As Single
            Dim st As Style = cell.Style
            Dim pad As Single = st.Padding.Top.ToPoints(w) + st.Padding.Bottom.ToPoints(w)
            Dim padW As Single = st.Padding.Left.ToPoints(w) + st.Padding.Right.ToPoints(w)
            If cell.RenderObject IsNot Nothing Then
                cell.RenderObject.Style.Parent = st
                Return cell.RenderObject.Bands(Math.Max(1, w - padW)).Sum(Function(b) b.Height) + pad
            End If
            Dim f As Font = st.Font
            If st.TextAngle <> 0 Then
                Dim longest As Single = 0
                For Each ln In TextLayout.Wrap(cell.Text, f, 100000)
                    longest = Math.Max(longest, TextLayout.Measure(ln, f))
                Next
                Return Math.Max(longest, TextLayout.LineHeight(f)) + padW
            End If
            Return TextLayout.Wrap(cell.Text, f, Math.Max(1, w - padW)).Count * TextLayout.LineHeight(f) + pad
        End Function

        Private Sub DrawCell(ByVal b As Band, ByVal cell As TableCell, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single, ByVal firstRow As Boolean, ByVal lastRow As Boolean)
            Dim st As Style = cell.Style
            If Not st.BackColor.IsEmpty Then b.Items.Add(PageItem.Fill(x, y, w, h, st.BackColor))
            Dim pl As Single = st.Padding.Left.ToPoints(w), pr As Single = st.Padding.Right.ToPoints(w)
            Dim pt As Single = st.Padding.Top.ToPoints(w), pb As Single = st.Padding.Bottom.ToPoints(w)
            Dim angle As Single = st.TextAngle
            If cell.RenderObject IsNot Nothing Then
                cell.RenderObject.Style.Parent = st
                Dim inner = cell.RenderObject.Bands(Math.Max(1, w - pl - pr))
                Dim total As Single = inner.Sum(Function(q) q.Height)
                Dim yy As Single = y + pt + VOffset(st.TextAlignVert, h - pt - pb - total)
                For Each ib In inner
                    For Each it In ib.Items
                        it.Offset(x + pl, yy) : b.Items.Add(it)
                    Next
                    yy += ib.Height
                Next
            ElseIf cell.Text <> "" Then
                Dim f As Font = st.Font, lh As Single = TextLayout.LineHeight(f)
                ' Any non-zero angle is laid out here as a quarter turn, with the frame's width
                ' and height swapped, even though Draw then rotates by the actual angle; the
                ' library lays text out at any angle.
                Dim turned As Boolean = angle <> 0
                ' Text frame: width along the text, height across it.
                Dim fw As Single = If(turned, h - pt - pb, w - pl - pr), fh As Single = If(turned, w - pl - pr, h - pt - pb)
                Dim lines = TextLayout.Wrap(cell.Text, f, Math.Max(1, fw))
                Dim ty As Single = VOffset(st.TextAlignVert, fh - lines.Count * lh)
                Dim ox As Single = 0, oy As Single = 0
                If turned Then ox = x + pl : oy = y + h - pb
                For Each ln In lines
                    Dim it As PageItem
                    If turned Then
                        ' Cell text is always drawn in black in this stub, unlike the library,
                        ' which uses the cell style's text colour.
                        it = PageItem.TextLine(ln, 0, ty, fw, lh, f, Color.Black, st.TextAlignHorz)
                    Else
                        it = PageItem.TextLine(ln, x + pl, y + pt + ty, fw, lh, f, Color.Black, st.TextAlignHorz)
                    End If
                    it.Angle = angle : it.OX = ox : it.OY = oy
                    b.Items.Add(it)
                    ty += lh
                Next
            End If
            ' Cell borders, then the table's grid lines.
            b.AddLine(st.Borders.Top, x, y, x + w, y)
            b.AddLine(st.Borders.Bottom, x, y + h, x + w, y + h)
            b.AddLine(st.Borders.Left, x, y, x, y + h)
            b.AddLine(st.Borders.Right, x + w, y, x + w, y + h)
            Dim g As GridLines = Style.GridLines
            b.AddLine(If(g.All, If(firstRow, Nothing, g.Horz)), x, y, x + w, y)
            b.AddLine(If(g.All, If(lastRow, Nothing, g.Horz)), x, y + h, x + w, y + h)
            b.AddLine(g.All, x, y, x, y + h)
            b.AddLine(g.All, x + w, y, x + w, y + h)
        End Sub

        Private Shared Function VOffset(ByVal a As AlignVertEnum, ByVal spare As Single) As Single
            If a = AlignVertEnum.Bottom Then Return spare
            Return 0
        End Function
    End Class

    ''' <summary>A horizontal slice of laid-out content; page breaks fall between bands.</summary>
    Friend Class Band
        Public Height As Single
        Public Items As New List(Of PageItem)
        Public Header As List(Of Band)

        Public Sub Offset(ByVal dx As Single, ByVal dy As Single)
            For Each it In Items : it.Offset(dx, dy) : Next
        End Sub

        Public Sub AddLine(ByVal ld As LineDef, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
            If ld Is Nothing Then Exit Sub
            Items.Add(New PageItem With {.Kind = PageItemKind.Line, .X = x1, .Y = y1, .X2 = x2, .Y2 = y2, .Color = ld.Color, .LineWidth = ld.Width.ToPoints(0)})
        End Sub

        Public Sub PlaceOn(ByVal page As PreviewPage, ByVal x As Single, ByVal y As Single)
            For Each it In Items
                Dim c As PageItem = it.Copy() : c.Offset(x, y) : page.Items.Add(c)
            Next
        End Sub
    End Class

    Public Enum PageItemKind
        Text
        Line
        Fill
        Picture
    End Enum

    ''' <summary>One drawing item on a page, in points from the page's top left corner.</summary>
    Public Class PageItem
        Public Kind As PageItemKind
        Public X, Y, W, H, X2, Y2 As Single
        Public Text As String
        Public Font As Font
        Public Color As Color
        Public Align As AlignHorzEnum
        ''' <summary>Turned text: the box is in the text's own frame, turned by Angle about (OX, OY).</summary>
        Public Angle, OX, OY As Single
        Public LineWidth As Single
        Public Image As Image

        Friend Shared Function TextLine(ByVal s As String, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single, ByVal f As Font, ByVal c As Color, ByVal a As AlignHorzEnum) As PageItem
            Return New PageItem With {.Kind = PageItemKind.Text, .Text = s, .X = x, .Y = y, .W = w, .H = h, .Font = f, .Color = c, .Align = a}
        End Function

        Friend Shared Function Fill(ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single, ByVal c As Color) As PageItem
            Return New PageItem With {.Kind = PageItemKind.Fill, .X = x, .Y = y, .W = w, .H = h, .Color = c}
        End Function

        Friend Shared Function Picture(ByVal img As Image, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single) As PageItem
            Return New PageItem With {.Kind = PageItemKind.Picture, .Image = img, .X = x, .Y = y, .W = w, .H = h}
        End Function

        Friend Function Copy() As PageItem
            Return DirectCast(MemberwiseClone(), PageItem)
        End Function

        Friend Sub Offset(ByVal dx As Single, ByVal dy As Single)
            If Kind = PageItemKind.Text AndAlso Angle <> 0 Then
                OX += dx : OY += dy
            Else
                X += dx : Y += dy : X2 += dx : Y2 += dy
            End If
        End Sub
    End Class

    Public Class PreviewPage
        Public Width, Height As Single
        Public Items As New List(Of PageItem)

        ''' <summary>Paints the page on a Graphics scaled so one unit is one point (PageUnit Pixel and
        ''' ScaleTransform(dpi / 72)), with its origin at the page corner.</summary>
        Public Sub Draw(ByVal g As Graphics)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            For Each it In Items
                Select Case it.Kind
                    Case PageItemKind.Fill
                        Using br As New SolidBrush(it.Color)
                            g.FillRectangle(br, it.X, it.Y, it.W, it.H)
                        End Using
                    Case PageItemKind.Line
                        Using p As New Pen(it.Color, Math.Max(0.25F, it.LineWidth))
                            g.DrawLine(p, it.X, it.Y, it.X2, it.Y2)
                        End Using
                    Case PageItemKind.Picture
                        g.DrawImage(it.Image, it.X, it.Y, it.W, it.H)
                    Case PageItemKind.Text
                        Dim st As GraphicsState = g.Save()
                        If it.Angle <> 0 Then g.TranslateTransform(it.OX, it.OY) : g.RotateTransform(-it.Angle)
                        Using br As New SolidBrush(it.Color), sf As New StringFormat(StringFormat.GenericTypographic)
                            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap Or StringFormatFlags.MeasureTrailingSpaces
                            ' Justify is drawn left-aligned in this stub, whereas the library
                            ' spreads the words of a justified line across the full width.
                            sf.Alignment = Choose(it.Align + 1, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near)
                            Using f As Font = TextLayout.WorldFont(it.Font)
                                g.DrawString(it.Text, f, br, New RectangleF(it.X, it.Y, it.W, it.H * 1.5F), sf)
                            End Using
                        End Using
                        g.Restore(st)
                End Select
            Next
        End Sub
    End Class

    ''' <summary>Line breaking and measuring with System.Drawing, in points.</summary>
    Friend Class TextLayout
        Private Shared ReadOnly bmp As New Bitmap(1, 1)
        Private Shared ReadOnly gr As Graphics = MakeGraphics()

        Private Shared Function MakeGraphics() As Graphics
            Return Graphics.FromImage(bmp)
        End Function

        ''' <summary>The font sized in drawing units, so a scaled Graphics draws it at its point size.</summary>
        Public Shared Function WorldFont(ByVal f As Font) As Font
            Return New Font(f.FontFamily, f.SizeInPoints, f.Style, GraphicsUnit.Pixel)
        End Function

        Public Shared Function LineHeight(ByVal f As Font) As Single
            SyncLock gr
                Return f.GetHeight(72)
            End SyncLock
        End Function

        Public Shared Function Measure(ByVal s As String, ByVal f As Font) As Single
            If s = "" Then Return 0
            SyncLock gr
                Using sf As New StringFormat(StringFormat.GenericTypographic), wf As Font = WorldFont(f)
                    sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
                    Return gr.MeasureString(s, wf, New PointF(0, 0), sf).Width
                End Using
            End SyncLock
        End Function

        ''' <summary>Splits at line breaks, then between words so each line fits the width.</summary>
        Public Shared Function Wrap(ByVal text As String, ByVal f As Font, ByVal width As Single) As List(Of String)
            Dim result As New List(Of String)
            text = If(text, "").Replace(vbTab, "    ").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
            For Each para In text.Split(vbLf)
                Dim line As String = ""
                For Each word In para.Split(" "c)
                    Dim tryLine As String = If(line = "", word, line & " " & word)
                    If line <> "" AndAlso Measure(tryLine, f) > width Then
                        result.Add(line) : line = word
                    Else
                        line = tryLine
                    End If
                    ' A single word wider than the line is cut.
                    While line.Length > 1 AndAlso Measure(line, f) > width
                        Dim n As Integer = line.Length - 1
                        While n > 1 AndAlso Measure(line.Substring(0, n), f) > width : n -= 1 : End While
                        result.Add(line.Substring(0, n)) : line = line.Substring(n)
                    End While
                Next
                result.Add(line)
            Next
            Return result
        End Function
    End Class

End Namespace
