' Stand-in for DevExpress.XtraLayout (DevExpress WinForms layout control): LayoutControl places each
' LayoutControlItem's control and caption at the item's designer position (items tile their group;
' group and tab borders take the space the designer left around them), draws group captions and tab
' headers, switches tabbed groups and disables the controls of a disabled group.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout

    ''' <summary>
    ''' The enum here defines only Default and Custom. DevExpress also has SupportHorzAlignment,
    ''' which takes the value 1 left unused here.
    ''' </summary>
    Public Enum SizeConstraintsType
        [Default] = 0
        Custom = 2
    End Enum

    Public Class LayoutTabPageChangedEventArgs
        Inherits System.EventArgs
        Public ReadOnly Property Page As LayoutGroup
        Public Sub New(page As LayoutGroup)
            Me.Page = page
        End Sub
    End Class

    Public Delegate Sub LayoutTabPageChangedEventHandler(sender As Object, e As LayoutTabPageChangedEventArgs)

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private mText As String = ""
        Private mTextVisible As Boolean = True
        Friend ParentItem As BaseLayoutItem
        Friend OwnerControl As LayoutControl
        ' Where the last arrangement put the item, in LayoutControl client coordinates.
        Friend Bounds As Rectangle
        Friend Shown As Boolean

        Public Property Name As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property AllowHotTrack As Boolean = True

        Public Overridable Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = If(value, "")
                Changed()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return mTextVisible
            End Get
            Set(value As Boolean)
                mTextVisible = value : Changed()
            End Set
        End Property

        Public ReadOnly Property Owner As LayoutControl
            Get
                If OwnerControl IsNot Nothing Then Return OwnerControl
                If ParentItem IsNot Nothing Then Return ParentItem.Owner
                Return Nothing
            End Get
        End Property


        Friend Sub Changed()
            Dim o As LayoutControl = Owner
            If o IsNot Nothing Then o.Rearrange()
        End Sub

        Public Sub Update()
            Dim o As LayoutControl = Owner
            If o IsNot Nothing Then o.Invalidate(Bounds)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    ''' <summary>A caption and the control it labels.</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Implements IBindableComponent

        Private mControl As Control
        Private mBindings As ControlBindingsCollection
        Private mContext As BindingContext
        Public Property TextToControlDistance As Integer = 5
        ''' <summary>
        ''' MinSize and SizeConstraintsType are only stored and never read, so a Custom constraint
        ''' never limits the item's size when the layout is resized. In DevExpress, Custom makes the
        ''' item keep to its MinSize and MaxSize.
        ''' </summary>
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType = SizeConstraintsType.Default

        Public Event DoubleClick As EventHandler
        Public Event TextChanged As EventHandler

        Public Property Control As Control
            Get
                Return mControl
            End Get
            Set(value As Control)
                mControl = value : Changed()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If value = MyBase.Text Then Return
                MyBase.Text = value
                RaiseEvent TextChanged(Me, System.EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property DataBindings As ControlBindingsCollection Implements IBindableComponent.DataBindings
            Get
                If mBindings Is Nothing Then mBindings = New ControlBindingsCollection(Me)
                Return mBindings
            End Get
        End Property

        ''' <summary>Its own context if one was set, else the layout control's (the form's).</summary>
        Public Property BindingContext As BindingContext Implements IBindableComponent.BindingContext
            Get
                If mContext IsNot Nothing Then Return mContext
                Dim o As LayoutControl = Owner
                If o IsNot Nothing AndAlso o.Parent IsNot Nothing Then Return o.BindingContext
                Return Nothing
            End Get
            Set(value As BindingContext)
                mContext = value
                ContextChanged()
            End Set
        End Property

        ' Binds (or rebinds) the item's bindings to the current context.
        Friend Sub ContextChanged()
            Dim ctx As BindingContext = BindingContext
            If mBindings IsNot Nothing AndAlso ctx IsNot Nothing Then
                ' Re-adding a binding makes it attach to the context (Mono has no other way for a component).
                For Each b As Binding In mBindings.Cast(Of Binding)().ToArray()
                    If b.BindingManagerBase Is Nothing Then mBindings.Remove(b) : mBindings.Add(b)
                Next
            End If
        End Sub

        Friend Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, System.EventArgs.Empty)
        End Sub
    End Class

    Public Class LayoutGroupItemCollection
        Inherits DevExpress.Utils.OwnedCollection(Of BaseLayoutItem)
        Private ReadOnly mOwner As BaseLayoutItem
        Friend Sub New(owner As BaseLayoutItem)
            mOwner = owner
        End Sub
        Protected Overrides Sub Added(item As BaseLayoutItem)
            item.ParentItem = mOwner
            mOwner.Changed()
        End Sub
    End Class

    ''' <summary>A group of items, drawn with a border and caption when GroupBordersVisible.</summary>
    Public Class LayoutGroup
        Inherits BaseLayoutItem
        Private mEnabled As Boolean = True
        Public ReadOnly Property Items As LayoutGroupItemCollection
        Public Property GroupBordersVisible As Boolean = True
        ''' <summary>
        ''' EnableIndentsWithoutBorders is only stored. Here, the space around a borderless group's
        ''' items always comes from the items' positions. DevExpress uses this setting to decide
        ''' whether a group with hidden borders keeps its indents.
        ''' </summary>
        Public Property EnableIndentsWithoutBorders As DefaultBoolean = DefaultBoolean.Default
        ''' <summary>
        ''' ExpandButtonVisible is only stored: this stub draws no expand button and cannot collapse
        ''' a group. In DevExpress, setting it to true shows a button in the group caption that
        ''' collapses and expands the group.
        ''' </summary>
        Public Property ExpandButtonVisible As Boolean

        Public Sub New()
            Items = New LayoutGroupItemCollection(Me)
        End Sub

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value : Changed()
            End Set
        End Property
    End Class

    Public Class LayoutControlGroup
        Inherits LayoutGroup
    End Class

    ''' <summary>Shows one of its groups (TabPages) at a time under a row of tab headers.</summary>
    Public Class TabbedControlGroup
        Inherits LayoutGroup
        Private mSelected As LayoutGroup
        Friend HeaderRects As New List(Of KeyValuePair(Of Rectangle, LayoutGroup))
        Public ReadOnly Property TabPages As LayoutGroupItemCollection

        Public Event SelectedPageChanged As LayoutTabPageChangedEventHandler

        Public Sub New()
            TabPages = New LayoutGroupItemCollection(Me)
            GroupBordersVisible = False
        End Sub

        Public Property SelectedTabPage As LayoutGroup
            Get
                If mSelected IsNot Nothing AndAlso TabPages.Contains(mSelected) Then Return mSelected
                Return TryCast(TabPages.FirstOrDefault(), LayoutGroup)
            End Get
            Set(value As LayoutGroup)
                Dim prev As LayoutGroup = If(Owner Is Nothing OrElse Owner.Initializing, Nothing, SelectedTabPage)
                mSelected = value
                Changed()
                If prev IsNot Nothing AndAlso value IsNot prev Then RaiseEvent SelectedPageChanged(Me, New LayoutTabPageChangedEventArgs(value))
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TryCast(TabPages(value), LayoutGroup)
            End Set
        End Property
    End Class

    <ToolboxItem(False)>
    Public Class LayoutControl
        Inherits ContainerControl
        Implements ISupportInitialize

        Private mRoot As LayoutControlGroup
        Private mInit As Integer
        Private mArranging As Boolean
        ' Controls this layout hid (other tab pages) or disabled (disabled groups); others are left as the code set them.
        Private ReadOnly mHidden As New HashSet(Of Control)
        Private ReadOnly mDisabled As New HashSet(Of Control)
        Private ReadOnly mItems As New List(Of BaseLayoutItem)

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            AutoScroll = True
        End Sub

        Public Property Root As LayoutControlGroup
            Get
                Return mRoot
            End Get
            Set(value As LayoutControlGroup)
                If mRoot IsNot Nothing Then mRoot.OwnerControl = Nothing
                mRoot = value
                If value IsNot Nothing Then value.OwnerControl = Me
                Rearrange()
            End Set
        End Property

        Friend ReadOnly Property Initializing As Boolean
            Get
                Return mInit > 0
            End Get
        End Property

        Friend Sub Rearrange()
            If mInit = 0 Then PerformLayout() : Invalidate()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If mInit > 0 OrElse mRoot Is Nothing OrElse mArranging Then Return
            mArranging = True
            Try
                mItems.Clear()
                Dim sx As Double = 1
                If mRoot.Size.Width > 0 AndAlso ClientSize.Width > mRoot.Size.Width Then sx = ClientSize.Width / mRoot.Size.Width
                Arrange(mRoot, AutoScrollPosition.X, AutoScrollPosition.Y, sx, True, True)
                AutoScrollMinSize = New Size(CInt(mRoot.Size.Width * sx), mRoot.Size.Height)
            Finally
                mArranging = False
            End Try
        End Sub

        Private Sub Arrange(it As BaseLayoutItem, ox As Integer, oy As Integer, sx As Double, visible As Boolean, enabled As Boolean)
            Dim r As New Rectangle(ox + CInt(it.Location.X * sx), oy + it.Location.Y, CInt(it.Size.Width * sx), it.Size.Height)
            it.Bounds = r
            it.Shown = visible
            mItems.Add(it)
            Dim ci As LayoutControlItem = TryCast(it, LayoutControlItem)
            If ci IsNot Nothing Then
                If ci.Control IsNot Nothing Then
                    Dim c As Control = ci.Control
                    Dim textW As Integer = CaptionWidth(ci)
                    Dim cr As Rectangle = Rectangle.Inflate(r, -2, -2)
                    If textW > 0 Then cr = New Rectangle(cr.X + textW + ci.TextToControlDistance, cr.Y, Math.Max(1, cr.Width - textW - ci.TextToControlDistance), cr.Height)
                    If c.Parent Is Me Then c.Bounds = cr
                    SetState(c, visible, enabled)
                End If
                Return
            End If
            Dim tg As TabbedControlGroup = TryCast(it, TabbedControlGroup)
            If tg IsNot Nothing Then
                Dim ins As Padding = Indents(tg, tg.TabPages, sx)
                Dim sel As LayoutGroup = tg.SelectedTabPage
                For Each p As BaseLayoutItem In tg.TabPages
                    Arrange(p, r.X + ins.Left - CInt(p.Location.X * sx), r.Y + ins.Top - p.Location.Y, sx, visible AndAlso p Is sel, enabled AndAlso tg.Enabled)
                Next
                Return
            End If
            Dim g As LayoutGroup = TryCast(it, LayoutGroup)
            If g IsNot Nothing Then
                Dim ins As Padding = Indents(g, g.Items, sx)
                For Each c As BaseLayoutItem In g.Items
                    Arrange(c, r.X + ins.Left, r.Y + ins.Top, sx, visible, enabled AndAlso g.Enabled)
                Next
            End If
        End Sub

        ' The space between a group's edge and its items: what the items leave free (they tile the group's inside).
        Private Shared Function Indents(g As BaseLayoutItem, items As IEnumerable(Of BaseLayoutItem), sx As Double) As Padding
            If Not items.Any() Then Return Padding.Empty
            Dim w As Integer = items.Max(Function(i) i.Location.X + i.Size.Width)
            Dim h As Integer = items.Max(Function(i) i.Location.Y + i.Size.Height)
            Dim side As Integer = Math.Max(0, (g.Size.Width - w) \ 2)
            Dim top As Integer = Math.Max(0, g.Size.Height - h - side)
            Return New Padding(CInt(side * sx), top, CInt(side * sx), side)
        End Function

        Private Function CaptionWidth(ci As LayoutControlItem) As Integer
            If Not ci.TextVisible OrElse ci.Text = "" Then Return 0
            If ci.TextSize.Width > 0 Then Return ci.TextSize.Width
            Return TextRenderer.MeasureText(ci.Text, Font).Width
        End Function

        ' (While this control is hidden or disabled, a child's Visible/Enabled can't tell its own state; it is taken as set.)
        Private Sub SetState(c As Control, visible As Boolean, enabled As Boolean)
            If Not visible Then
                If Not mHidden.Contains(c) AndAlso (c.Visible OrElse Not Me.Visible) Then c.Visible = False : mHidden.Add(c)
            ElseIf mHidden.Remove(c) Then
                c.Visible = True
            End If
            If Not enabled Then
                If Not mDisabled.Contains(c) AndAlso (c.Enabled OrElse Not Me.Enabled) Then c.Enabled = False : mDisabled.Add(c)
            ElseIf mDisabled.Remove(c) Then
                c.Enabled = True
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each it As BaseLayoutItem In mItems
                If Not it.Shown Then Continue For
                Dim r As Rectangle = it.Bounds
                Dim tg As TabbedControlGroup = TryCast(it, TabbedControlGroup)
                Dim ci As LayoutControlItem = TryCast(it, LayoutControlItem)
                If ci IsNot Nothing Then
                    Dim w As Integer = CaptionWidth(ci)
                    If w > 0 Then
                        Dim tr As New Rectangle(r.X + 2, r.Y + 2, w, r.Height - 4)
                        If ci.Control IsNot Nothing Then tr.Height = Math.Min(tr.Height, Math.Max(ci.Control.Height, 20))
                        ' A caption wider than its designer width (other font metrics) is drawn smaller rather than cut.
                        Dim tw As Integer = TextRenderer.MeasureText(ci.Text, Font).Width
                        Using f As New Font(Font.FontFamily, If(tw > w, Math.Max(Font.Size * 0.7F, Font.Size * w / tw), Font.Size), Font.Style)
                            TextRenderer.DrawText(e.Graphics, ci.Text, f, tr, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                        End Using
                    End If
                ElseIf tg IsNot Nothing Then
                    tg.HeaderRects.Clear()
                    Dim x As Integer = r.X + 4
                    Dim hh As Integer = Math.Max(18, Indents(tg, tg.TabPages, 1).Top - 12)
                    For Each p As LayoutGroup In tg.TabPages.OfType(Of LayoutGroup)()
                        Dim hr As New Rectangle(x, r.Y + 4, TextRenderer.MeasureText(p.Text, Font).Width + 16, hh)
                        tg.HeaderRects.Add(New KeyValuePair(Of Rectangle, LayoutGroup)(hr, p))
                        If p Is tg.SelectedTabPage Then e.Graphics.FillRectangle(SystemBrushes.Window, hr)
                        e.Graphics.DrawRectangle(SystemPens.ControlDark, hr)
                        TextRenderer.DrawText(e.Graphics, p.Text, Font, hr, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                        x = hr.Right + 2
                    Next
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, New Rectangle(r.X + 2, r.Y + 4 + hh, r.Width - 5, r.Height - hh - 7))
                Else
                    Dim g As LayoutGroup = TryCast(it, LayoutGroup)
                    If g IsNot Nothing AndAlso g.GroupBordersVisible AndAlso TypeOf g.ParentItem IsNot TabbedControlGroup Then
                        e.Graphics.DrawRectangle(SystemPens.ControlDark, New Rectangle(r.X + 2, r.Y + 2, r.Width - 5, r.Height - 5))
                        If g.TextVisible Then
                            Using f As New Font(Font, FontStyle.Bold)
                                TextRenderer.DrawText(e.Graphics, g.Text, f, New Point(r.X + 8, r.Y + 7), ForeColor)
                            End Using
                        End If
                    End If
                End If
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each tg As TabbedControlGroup In mItems.OfType(Of TabbedControlGroup)().Where(Function(t) t.Shown).ToArray()
                For Each h As KeyValuePair(Of Rectangle, LayoutGroup) In tg.HeaderRects.ToArray()
                    If h.Key.Contains(e.Location) Then tg.SelectedTabPage = h.Value : Return
                Next
            Next
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim hit As LayoutControlItem = mItems.OfType(Of LayoutControlItem)().LastOrDefault(Function(i) i.Shown AndAlso i.Bounds.Contains(e.Location))
            If hit IsNot Nothing Then hit.RaiseDoubleClick()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As System.EventArgs)
            MyBase.OnHandleCreated(e)
            BindItems(mRoot)
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As System.EventArgs)
            MyBase.OnBindingContextChanged(e)
            BindItems(mRoot)
        End Sub

        Private Sub BindItems(it As BaseLayoutItem)
            If it Is Nothing Then Return
            Dim ci As LayoutControlItem = TryCast(it, LayoutControlItem)
            If ci IsNot Nothing Then ci.ContextChanged()
            Dim tg As TabbedControlGroup = TryCast(it, TabbedControlGroup)
            If tg IsNot Nothing Then
                For Each p As BaseLayoutItem In tg.TabPages : BindItems(p) : Next
            End If
            Dim g As LayoutGroup = TryCast(it, LayoutGroup)
            If g IsNot Nothing Then
                For Each c As BaseLayoutItem In g.Items : BindItems(c) : Next
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = Math.Max(0, mInit - 1)
            If mInit = 0 Then
                If Parent IsNot Nothing Then BindItems(mRoot)
                Rearrange()
            End If
        End Sub
    End Class

End Namespace
