' Stand-in for ComponentOne C1.C1Preview: the document object model (C1PrintDocument, render objects,
' styles, page layout). Reflow lays the body out into pages of simple drawing items (Pages), which
' PreviewPage.Draw paints with System.Drawing and the suite's preview exports.
Imports System.Drawing.Printing

Namespace C1.C1Preview

    Public Enum AlignHorzEnum
        Left
        Center
        Right
        Justify
    End Enum

    Public Enum AlignVertEnum
        Top
        Bottom
    End Enum

    Public Enum TableHeaderEnum
        None
        Page
    End Enum

    ''' <summary>A length: "1pt", ".125in", "50%", "auto"; a bare number is in inches.</summary>
    Public Class Unit
        Public Points As Double
        Public Percent As Double = -1
        Public IsAuto As Boolean

        Public Shared Function Parse(ByVal s As String) As Unit
            Dim u As New Unit
            s = LCase(Trim(s))
            If s = "" Or s = "auto" Then u.IsAuto = True : Return u
            Dim f As Double = 72
            Dim num As String = s
            ' Only the pt, in and % suffixes are read here; a length in another unit, such as
            ' "10mm" or "1cm", reaches Double.Parse with its letters still on and throws, whereas
            ' the library also accepts metric and other units.
            For Each suf In New String() {"pt", "in", "%"}
                If s.EndsWith(suf) Then
                    num = Trim(s.Substring(0, s.Length - suf.Length))
                    f = Choose(Array.IndexOf(New String() {"pt", "in", "%"}, suf) + 1, 1, 72, -1)
                End If
            Next
            Dim v As Double = Double.Parse(num, Globalization.CultureInfo.InvariantCulture)
            If f < 0 Then u.Percent = v Else u.Points = v * f
            Return u
        End Function

        Public Function ToPoints(ByVal whole As Double) As Double
            If IsAuto Then Return whole
            If Percent >= 0 Then Return whole * Percent / 100
            Return Points
        End Function

        Public Shared Widening Operator CType(ByVal s As String) As Unit
            Return Parse(s)
        End Operator
    End Class

    Public Class LineDef
        Public Property Width As Unit
        Public Property Color As Color

        Public Sub New(ByVal lineWidth As Unit, ByVal lineColor As Color)
            Width = lineWidth
            Color = lineColor
        End Sub
    End Class

    Public Class Borders
        Public Property Top As LineDef
        Public Property Bottom As LineDef
        Public Property Left As LineDef
        Public Property Right As LineDef

        Public WriteOnly Property All As LineDef
            Set(ByVal value As LineDef)
                Top = value : Bottom = value : Left = value : Right = value
            End Set
        End Property
    End Class

    ''' <summary>Table grid lines: All draws every cell edge, Horz the inner horizontal lines only.</summary>
    Public Class GridLines
        Public Property All As LineDef
        Public Property Horz As LineDef
    End Class

    Public Class Spacing
        Public Property Left As Unit = "0pt"
        Public Property Right As Unit = "0pt"
        Public Property Top As Unit = "0pt"
        Public Property Bottom As Unit = "0pt"
    End Class

    ''' <summary>Font, colour and alignment are inherited from the parent style; back colour, borders and padding are not.</summary>
    Public Class Style
        Friend Parent As Style
        Private ReadOnly vals As New Dictionary(Of String, Object)
        Public Property BackColor As Color = Color.Empty
        Public Property Borders As New Borders
        Public Property GridLines As New GridLines
        Public Property Padding As New Spacing

        Private Function GetVal(ByVal name As String, ByVal dflt As Object) As Object
            If vals.ContainsKey(name) Then Return vals(name)
            If Parent IsNot Nothing Then Return Parent.GetVal(name, dflt)
            Return dflt
        End Function

        Public Property FontName As String
            Get
                Return GetVal("FontName", "Arial")
            End Get
            Set(ByVal value As String)
                vals("FontName") = value
            End Set
        End Property

        Public Property FontSize As Single
            Get
                Return GetVal("FontSize", 10.0F)
            End Get
            Set(ByVal value As Single)
                vals("FontSize") = value
            End Set
        End Property

        Public Property FontBold As Boolean
            Get
                Return GetVal("FontBold", False)
            End Get
            Set(ByVal value As Boolean)
                vals("FontBold") = value
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(FontName, FontSize, If(FontBold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Point)
            End Get
        End Property

        Public Property TextAlignHorz As AlignHorzEnum
            Get
                Return GetVal("TextAlignHorz", AlignHorzEnum.Left)
            End Get
            Set(ByVal value As AlignHorzEnum)
                vals("TextAlignHorz") = value
            End Set
        End Property

        Public Property TextAlignVert As AlignVertEnum
            Get
                Return GetVal("TextAlignVert", AlignVertEnum.Top)
            End Get
            Set(ByVal value As AlignVertEnum)
                vals("TextAlignVert") = value
            End Set
        End Property

        ''' <summary>Degrees counter-clockwise: 0, or 90 (the text runs up the page).</summary>
        Public Property TextAngle As Single
            Get
                Return GetVal("TextAngle", 0.0F)
            End Get
            Set(ByVal value As Single)
                vals("TextAngle") = value
            End Set
        End Property
    End Class

    Public Class RenderObjectCollection
        Inherits List(Of RenderObject)
        Private ReadOnly owner As RenderObject

        Friend Sub New(ByVal parent As RenderObject)
            owner = parent
        End Sub

        Public Shadows Sub Add(ByVal item As RenderObject)
            item.Style.Parent = owner.Style
            MyBase.Add(item)
        End Sub
    End Class

    Public MustInherit Class RenderObject
        Public Property Style As New Style
        Public ReadOnly Property Children As RenderObjectCollection

        Public Sub New()
            Children = New RenderObjectCollection(Me)
        End Sub

        ''' <summary>Lays the object out at the given width into bands that a page break may fall between.</summary>
        Friend MustOverride Function Content(ByVal width As Single) As List(Of Band)

        Friend Function Bands(ByVal avail As Single) As List(Of Band)
            Dim w As Single = avail
            Dim pl As Single = Style.Padding.Left.ToPoints(w), pr As Single = Style.Padding.Right.ToPoints(w)
            Dim list As New List(Of Band)
            Dim pt As Single = Style.Padding.Top.ToPoints(w), pb As Single = Style.Padding.Bottom.ToPoints(w)
            If pt > 0 Then list.Add(New Band With {.Height = pt})
            For Each b In Content(Math.Max(1, w - pl - pr))
                b.Offset(pl, 0)
                list.Add(b)
            Next
            If pb > 0 Then list.Add(New Band With {.Height = pb})
            ' Back colour and borders around the whole object, cut at the bands.
            For i As Integer = 0 To list.Count - 1
                Dim b As Band = list(i)
                If Not Style.BackColor.IsEmpty Then b.Items.Insert(0, PageItem.Fill(0, 0, w, b.Height, Style.BackColor))
                b.AddLine(Style.Borders.Left, 0, 0, 0, b.Height)
                b.AddLine(Style.Borders.Right, w, 0, w, b.Height)
                If i = 0 Then b.AddLine(Style.Borders.Top, 0, 0, w, 0)
                If i = list.Count - 1 Then b.AddLine(Style.Borders.Bottom, 0, b.Height, w, b.Height)
            Next
            Return list
        End Function
    End Class

    Public Class RenderArea
        Inherits RenderObject

        Friend Overrides Function Content(ByVal width As Single) As List(Of Band)
            Dim list As New List(Of Band)
            For Each c In Children
                list.AddRange(c.Bands(width))
            Next
            Return list
        End Function
    End Class

    Public Class RenderText
        Inherits RenderObject
        Public Property Text As String = ""

        Public Sub New(ByVal s As String)
            Text = s
        End Sub

        Friend Overrides Function Content(ByVal width As Single) As List(Of Band)
            Dim list As New List(Of Band)
            Dim f As Font = Style.Font
            Dim lh As Single = TextLayout.LineHeight(f)
            For Each ln In TextLayout.Wrap(Text, f, width)
                Dim b As New Band With {.Height = lh}
                ' Text is always drawn in black in this stub, which has no text colour on Style,
                ' whereas the library draws it in the style's text colour.
                b.Items.Add(PageItem.TextLine(ln, 0, 0, width, lh, f, Color.Black, Style.TextAlignHorz))
                list.Add(b)
            Next
            Return list
        End Function
    End Class

    Public Class RenderImage
        Inherits RenderObject
        Public Property Image As Image

        Public Sub New(ByVal img As Image)
            Image = img
        End Sub

        Friend Overrides Function Content(ByVal avail As Single) As List(Of Band)
            Dim b As New Band
            If Image Is Nothing Then Return New List(Of Band)
            Dim rx As Single = Image.HorizontalResolution, ry As Single = Image.VerticalResolution
            Dim w As Single = Image.Width * 72.0F / If(rx < 30, 96, rx)
            Dim h As Single = Image.Height * 72.0F / If(ry < 30, 96, ry)
            If w > avail Then h = h * avail / w : w = avail
            Dim x As Single = Choose(Style.TextAlignHorz + 1, 0, (avail - w) / 2, avail - w, 0)
            b.Height = h
            b.Items.Add(PageItem.Picture(Image, x, 0, w, h))
            Return New List(Of Band) From {b}
        End Function
    End Class

    Public Class PageLayout
        Public Property PageSettings As New C1PageSettings
        Public Property PageFooter As RenderObject
    End Class

    Public Class PageLayouts
        Public Property [Default] As PageLayout
    End Class

    Public Class C1PageSettings
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property Landscape As Boolean
        Public Property TopMargin As Unit = ".75in"
        Public Property BottomMargin As Unit = ".75in"
        Public Property LeftMargin As Unit = ".75in"
        Public Property RightMargin As Unit = ".75in"

        ''' <summary>Page size in points, turned for landscape.</summary>
        Public Function PageSize() As SizeF
            Dim s As SizeF
            ' Only the No. 10 envelope has its own size in this stub; every other paper kind, A4
            ' included, is laid out as 8.5 by 11 inches, whereas the library uses the size of
            ' whichever kind is set.
            Select Case PaperKind
                Case PaperKind.Number10Envelope : s = New SizeF(4.125, 9.5)
                Case Else : s = New SizeF(8.5, 11)
            End Select
            If Landscape Then s = New SizeF(s.Height, s.Width)
            Return New SizeF(s.Width * 72, s.Height * 72)
        End Function
    End Class

    Public Class C1PrintDocument
        Public Property Body As New RenderArea
        Public Property PageLayout As New PageLayout
        Public Property PageLayouts As New PageLayouts
        Private pageList As List(Of PreviewPage)

        ''' <summary>The document's default text style (the body's style).</summary>
        Public ReadOnly Property Style As Style
            Get
                Return Body.Style
            End Get
        End Property

        Public Sub Clear()
            Body.Children.Clear()
            pageList = Nothing
        End Sub

        Public ReadOnly Property Pages As List(Of PreviewPage)
            Get
                If pageList Is Nothing Then Reflow()
                Return pageList
            End Get
        End Property

        ''' <summary>Lays the body out into pages, with the page header and footer on each.</summary>
        Public Sub Reflow()
            Dim lay As PageLayout = If(PageLayouts.Default, PageLayout)
            Dim ps As C1PageSettings = If(lay.PageSettings, PageLayout.PageSettings)
            Dim size As SizeF = ps.PageSize()
            Dim ml As Single = ps.LeftMargin.ToPoints(size.Width), mr As Single = ps.RightMargin.ToPoints(size.Width)
            Dim mt As Single = ps.TopMargin.ToPoints(size.Height), mb As Single = ps.BottomMargin.ToPoints(size.Height)
            Dim cw As Single = size.Width - ml - mr
            Dim footer As List(Of Band) = Nothing
            Dim fh As Single = 0
            If lay.PageFooter IsNot Nothing Then lay.PageFooter.Style.Parent = Style : footer = lay.PageFooter.Bands(cw) : fh = footer.Sum(Function(b) b.Height)
            Dim top As Single = mt, bottom As Single = size.Height - mb - fh
            pageList = New List(Of PreviewPage)
            Dim page As New PreviewPage With {.Width = size.Width, .Height = size.Height}
            pageList.Add(page)
            Dim y As Single = top
            For Each b In Body.Bands(cw)
                If y + b.Height > bottom + 0.01 And y > top Then
                    page = New PreviewPage With {.Width = size.Width, .Height = size.Height}
                    pageList.Add(page)
                    y = top
                    If b.Header IsNot Nothing Then
                        For Each hb In b.Header
                            hb.PlaceOn(page, ml, y) : y += hb.Height
                        Next
                    End If
                End If
                b.PlaceOn(page, ml, y)
                y += b.Height
            Next
            For i As Integer = 0 To pageList.Count - 1
                Dim n As Integer = i + 1
                Dim sub1 As Func(Of String, String) = Function(s) s.Replace("[PageNo]", CStr(n)).Replace("[PageCount]", CStr(pageList.Count))
                If footer IsNot Nothing Then PlaceAll(footer, pageList(i), ml, bottom, sub1)
            Next
        End Sub

        Private Shared Sub PlaceAll(ByVal list As List(Of Band), ByVal page As PreviewPage, ByVal x As Single, ByVal y As Single, ByVal subst As Func(Of String, String))
            For Each b In list
                For Each it In b.Items
                    Dim c As PageItem = it.Copy()
                    If c.Text IsNot Nothing Then c.Text = subst(c.Text)
                    c.Offset(x, y)
                    page.Items.Add(c)
                Next
                y += b.Height
            Next
        End Sub
    End Class

End Namespace
