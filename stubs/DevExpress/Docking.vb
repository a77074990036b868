' Stand-in for DevExpress.XtraBars.Docking (DevExpress WinForms dock panels) and DevExpress.XtraNavBar
' (navigation bar): a docked panel with a caption holding its container, and a NavBarControl that
' lists its groups and item links as buttons; a click on a link raises the item's LinkClicked.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking

    ''' <summary>
    ''' Imitates docked panels as plain WinForms Panels with a painted caption, and a navigation bar
    ''' that rebuilds itself as buttons. Group and item changes reach NavBarControl.Rebuild through
    ''' the owned collections and the Expanded, Enabled and Visible setters. A rebuild requested
    ''' once the control has a handle is posted through BeginInvoke, and none is posted while
    ''' BeginInit calls outnumber EndInit calls.
    ''' </summary>
    Public Enum DockingStyle
        Float = 0
        Left = 3
    End Enum

    Public Class DockPanelOptions
        ''' <summary>
        ''' Never read here, since DockPanel paints no close button in its caption, unlike
        ''' DevExpress, whose panel caption shows one while this is true.
        ''' </summary>
        Public Property ShowCloseButton As Boolean = True
    End Class

    <ToolboxItem(False)>
    Public Class ControlContainer
        Inherits Panel
    End Class

    ''' <summary>A panel docked to a side of its form, with its caption (Text) drawn on top.</summary>
    <ToolboxItem(False)>
    Public Class DockPanel
        Inherits Panel
        Private mDock As DockingStyle = DockingStyle.Float
        Public ReadOnly Property Options As New DockPanelOptions
        Public Property ID As Guid
        Public Property OriginalSize As Size

        Public Sub New()
            Padding = New Padding(0, 20, 0, 0)
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Shadows Property Dock As DockingStyle
            Get
                Return mDock
            End Get
            Set(value As DockingStyle)
                mDock = value
                Dim d() As DockStyle = {DockStyle.None, DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right, DockStyle.Fill}
                ' Float becomes DockStyle.None, so the panel stays inside its parent at its own
                ' bounds, unlike DevExpress, where a floating panel moves into a floating window
                ' of its own.
                MyBase.Dock = d(value)
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is ControlContainer Then e.Control.Dock = DockStyle.Fill
        End Sub

        Protected Overrides Sub OnTextChanged(e As System.EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(0, 0, Width, 20)
            e.Graphics.FillRectangle(SystemBrushes.ControlDark, r)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(4, 0, Width - 4, 20), SystemColors.ControlLightLight, TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    Public Class DockPanelCollection
        Inherits Collection(Of DockPanel)
        Public Sub AddRange(panels As DockPanel())
            For Each p As DockPanel In panels
                Add(p)
            Next
        End Sub
    End Class

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Public Property Form As ContainerControl
        ' The panels themselves are added to the form by its designer code.
        Public ReadOnly Property RootPanels As DockPanelCollection
        ' Type names DevExpress keeps above the panels; the panels here dock in the form's own order.
        Public ReadOnly Property TopZIndexControls As New System.Collections.Specialized.StringCollection

        Public Sub New()
            RootPanels = New DockPanelCollection()
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraNavBar

    Public Class NavBarLinkEventArgs
        Inherits System.EventArgs
        Public ReadOnly Property Link As NavBarItemLink
        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class NavBarItem
        Inherits Component
        Private mEnabled As Boolean = True
        Private mVisible As Boolean = True
        Friend NavBar As NavBarControl
        Public Property Name As String = ""
        Public Property Caption As String = ""
        ''' <summary>
        ''' Hint is never shown here, because RebuildNow sets no tooltip, unlike DevExpress, where
        ''' an item's hint appears as the tooltip of its links.
        ''' </summary>
        Public Property Hint As String = ""
        Public Property SmallImageIndex As Integer = -1
        Public ReadOnly Property Links As New List(Of NavBarItemLink)

        Public Event LinkClicked As NavBarLinkEventHandler

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value : Changed()
            End Set
        End Property

        Private Sub Changed()
            If NavBar IsNot Nothing Then NavBar.Rebuild()
        End Sub

        Friend Sub OnLinkClicked(link As NavBarItemLink)
            If mEnabled AndAlso mVisible Then RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub
    End Class

    Public Class NavBarItemLink
        Public ReadOnly Property Item As NavBarItem
        Public Property Group As NavBarGroup
        Public Sub New(item As NavBarItem)
            Me.Item = item
            item.Links.Add(Me)
        End Sub
        ''' <summary>Clicks the link as the user does (nothing while its item is disabled or hidden).</summary>
        Public Sub PerformClick()
            Item.OnLinkClicked(Me)
        End Sub
    End Class

    Public Class NavLinkCollection
        Inherits DevExpress.Utils.OwnedCollection(Of NavBarItemLink)
        Private ReadOnly mOwner As NavBarGroup
        Friend Sub New(owner As NavBarGroup)
            mOwner = owner
        End Sub
        Protected Overrides Sub Added(item As NavBarItemLink)
            item.Group = mOwner
            If mOwner.NavBar IsNot Nothing Then mOwner.NavBar.Rebuild()
        End Sub
    End Class

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class NavBarGroup
        Inherits Component
        Private mExpanded As Boolean = True
        Friend NavBar As NavBarControl
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property LargeImageIndex As Integer = -1
        Public ReadOnly Property ItemLinks As NavLinkCollection

        Public Sub New()
            ItemLinks = New NavLinkCollection(Me)
        End Sub

        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(value As Boolean)
                mExpanded = value
                If NavBar IsNot Nothing Then NavBar.Rebuild()
            End Set
        End Property
    End Class

    Public Class NavBarGroupCollection
        Inherits DevExpress.Utils.OwnedCollection(Of NavBarGroup)
        Private ReadOnly mOwner As NavBarControl
        Friend Sub New(owner As NavBarControl)
            mOwner = owner
        End Sub
        Protected Overrides Sub Added(item As NavBarGroup)
            item.NavBar = mOwner
            mOwner.Rebuild()
        End Sub
    End Class

    Public Class NavItemCollection
        Inherits DevExpress.Utils.OwnedCollection(Of NavBarItem)
        Private ReadOnly mOwner As NavBarControl
        Friend Sub New(owner As NavBarControl)
            mOwner = owner
        End Sub
        ''' <summary>The item with this Name (Nothing if none).</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As NavBarItem
            Get
                Return Me.FirstOrDefault(Function(i) String.Equals(i.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Protected Overrides Sub Added(item As NavBarItem)
            item.NavBar = mOwner
        End Sub
    End Class

    Public Class NavPaneOptions
        Public Property ExpandedWidth As Integer
    End Class

    ''' <summary>Group headers (click to expand/collapse) and, under each expanded group, its visible links.</summary>
    <ToolboxItem(False)>
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private mInit As Integer
        Private mPosted As Boolean
        Public ReadOnly Property Groups As NavBarGroupCollection
        Public ReadOnly Property Items As NavItemCollection
        Public ReadOnly Property OptionsNavPane As New NavPaneOptions
        Public Property ActiveGroup As NavBarGroup
        Public Property SmallImages As Object
        Public Property LargeImages As Object

        Public Sub New()
            Groups = New NavBarGroupCollection(Me)
            Items = New NavItemCollection(Me)
            AutoScroll = True
        End Sub

        ' Rebuilt after the current event when shown (a click on a link may be what changed it).
        Friend Sub Rebuild()
            If mInit > 0 OrElse mPosted Then Return
            If IsHandleCreated Then
                mPosted = True
                BeginInvoke(New MethodInvoker(AddressOf RebuildNow))
            Else
                RebuildNow()
            End If
        End Sub

        Private Sub RebuildNow()
            mPosted = False
            SuspendLayout()
            For Each c As Control In Controls.Cast(Of Control)().ToArray()
                c.Dispose()
            Next
            Controls.Clear()
            Dim y As Integer = 0
            Dim w As Integer = ClientSize.Width
            For Each g As NavBarGroup In Groups
                Dim grp As NavBarGroup = g
                Dim h As New Button With {.Text = g.Caption, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft,
                    .Font = New Font(Font, FontStyle.Bold), .Bounds = New Rectangle(0, y, w, 24), .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right, .Tag = g}
                AddHandler h.Click, Sub(s, e) grp.Expanded = Not grp.Expanded
                Controls.Add(h)
                y += 24
                If Not g.Expanded Then Continue For
                For Each l As NavBarItemLink In g.ItemLinks
                    If Not l.Item.Visible Then Continue For
                    Dim lk As NavBarItemLink = l
                    Dim b As New Button With {.Text = l.Item.Caption, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft,
                        .TextImageRelation = TextImageRelation.ImageBeforeText, .ImageAlign = ContentAlignment.MiddleLeft, .Enabled = l.Item.Enabled,
                        .Bounds = New Rectangle(8, y, w - 8, 24), .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right, .Tag = l}
                    b.FlatAppearance.BorderSize = 0
                    Dim il As ImageList = TryCast(SmallImages, ImageList)
                    If il IsNot Nothing AndAlso l.Item.SmallImageIndex >= 0 AndAlso l.Item.SmallImageIndex < il.Images.Count Then b.Image = il.Images(l.Item.SmallImageIndex)
                    AddHandler b.Click, Sub(s, e) lk.PerformClick()
                    Controls.Add(b)
                    y += 26
                Next
            Next
            ResumeLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = Math.Max(0, mInit - 1)
            Rebuild()
        End Sub
    End Class

End Namespace
