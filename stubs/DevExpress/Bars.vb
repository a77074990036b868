' Stand-in for DevExpress.XtraBars (DevExpress WinForms bar items, links, shortcuts and popup menus).
' Each item link is shown as a System.Windows.Forms ToolStrip item (button, menu item, label); a click on
' any of them, the item's shortcut (see XtraForm.ProcessCmdKey) or PerformClick raises ItemClick.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' This stub has only Always and Never, unlike the DevExpress enum, which also has
    ''' OnlyInCustomizing and OnlyInRuntime.
    ''' </summary>
    Public Enum BarItemVisibility
        Always = 0
        Never = 1
    End Enum

    ''' <summary>
    ''' There is no Left member here, unlike the DevExpress enum, which has Default, Left and Right.
    ''' </summary>
    Public Enum BarItemLinkAlignment
        [Default] = 0
        Right = 2
    End Enum

    Public Class ItemClickEventArgs
        Inherits System.EventArgs
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item : Me.Link = link
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Overrides Function ToString() As String
            Dim s As String = ""
            If (Key And Keys.Control) = Keys.Control Then s &= "Ctrl+"
            If (Key And Keys.Shift) = Keys.Shift Then s &= "Shift+"
            If (Key And Keys.Alt) = Keys.Alt Then s &= "Alt+"
            Return s & (Key And Keys.KeyCode).ToString()
        End Function
    End Class

    ''' <summary>One appearance of an item (in a ribbon group, menu, toolbar, status bar).</summary>
    Public Class BarItemLink
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class BarItemLinkCollection
        Inherits Collection(Of BarItemLink)
        Friend Event Changed As EventHandler

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim l As New BarItemLink(item, beginGroup)
            Add(l)
            Return l
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As BarItemLink)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub

        ' Fills a menu with one menu item per link (separators for BeginGroup).
        Friend Sub FillMenu(target As ToolStripItemCollection)
            For Each l As BarItemLink In Me
                If l.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                target.Add(l.Item.CreateView(l, True, False))
            Next
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
    End Class

    ''' <summary>Designer form of a sub item's links: each entry becomes a link of the owner.</summary>
    Public Class LinksInfo
        Inherits DevExpress.Utils.OwnedCollection(Of LinkPersistInfo)
        Private ReadOnly mOwner As BarSubItem
        Friend Sub New(owner As BarSubItem)
            mOwner = owner
        End Sub
        Protected Overrides Sub Added(item As LinkPersistInfo)
            mOwner.ItemLinks.Add(item.Item, item.BeginGroup)
        End Sub
    End Class

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class BarItem
        Inherits Component

        Private mCaption As String = ""
        Private mEnabled As Boolean = True
        Private mVisibility As BarItemVisibility = BarItemVisibility.Always
        Private mShortcut As BarShortcut
        ' The ToolStrip items currently showing this item's links.
        Friend ReadOnly Views As New List(Of ToolStripItem)
        Friend Ribbon As Ribbon.RibbonControl

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Description As String = ""
        Public Property CategoryGuid As Guid
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property SuperTip As SuperToolTip

        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = If(value, "") : UpdateViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value : UpdateViews()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return mVisibility
            End Get
            Set(value As BarItemVisibility)
                mVisibility = value : UpdateViews()
            End Set
        End Property

        Public Property ItemShortcut As BarShortcut
            Get
                Return mShortcut
            End Get
            Set(value As BarShortcut)
                mShortcut = value : UpdateViews()
            End Set
        End Property

        ''' <summary>Raises ItemClick as a click on the item does (nothing while the item is disabled).</summary>
        Public Sub PerformClick()
            OnClick(Nothing)
        End Sub

        Protected Friend Overridable Sub OnClick(link As BarItemLink)
            If Not mEnabled Then Return
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, link))
        End Sub

        Protected Overridable Function NewView(inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem()
            Return New ToolStripButton()
        End Function

        Friend Function CreateView(link As BarItemLink, inMenu As Boolean, large As Boolean) As ToolStripItem
            Dim v As ToolStripItem = NewView(inMenu)
            v.Tag = link
            If Not TypeOf Me Is BarSubItem Then AddHandler v.Click, AddressOf ViewClick
            Dim img As Image = Nothing
            If Ribbon IsNot Nothing Then
                If large AndAlso LargeImageIndex >= 0 AndAlso Ribbon.LargeImages IsNot Nothing AndAlso LargeImageIndex < Ribbon.LargeImages.Images.Count Then
                    img = Ribbon.LargeImages.Images(LargeImageIndex)
                    v.TextImageRelation = TextImageRelation.ImageAboveText
                    v.ImageScaling = ToolStripItemImageScaling.None
                ElseIf ImageIndex >= 0 AndAlso Ribbon.Images IsNot Nothing AndAlso ImageIndex < Ribbon.Images.Images.Count Then
                    img = Ribbon.Images.Images(ImageIndex)
                End If
            End If
            v.Image = img
            Views.Add(v)
            UpdateView(v)
            Return v
        End Function

        Private Sub ViewClick(sender As Object, e As System.EventArgs)
            OnClick(TryCast(CType(sender, ToolStripItem).Tag, BarItemLink))
        End Sub

        Friend Overridable Sub UpdateView(v As ToolStripItem)
            v.Text = mCaption
            v.Enabled = mEnabled
            v.Available = mVisibility <> BarItemVisibility.Never
            v.ToolTipText = If(SuperTip IsNot Nothing, SuperTip.ToString(), "")
            Dim mi As ToolStripMenuItem = TryCast(v, ToolStripMenuItem)
            If mi IsNot Nothing AndAlso mShortcut IsNot Nothing Then mi.ShortcutKeyDisplayString = mShortcut.ToString()
        End Sub

        Private Sub UpdateViews()
            For Each v As ToolStripItem In Views
                UpdateView(v)
            Next
        End Sub

        ' Forgets the views held by a strip that is being rebuilt.
        Friend Shared Sub ReleaseViews(items As ToolStripItemCollection)
            For Each v As ToolStripItem In items.Cast(Of ToolStripItem)().ToArray()
                Dim l As BarItemLink = TryCast(v.Tag, BarItemLink)
                If l IsNot Nothing Then l.Item.Views.Remove(v)
                Dim dd As ToolStripDropDownItem = TryCast(v, ToolStripDropDownItem)
                If dd IsNot Nothing Then ReleaseViews(dd.DropDownItems)
            Next
            items.Clear()
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property Alignment As BarItemLinkAlignment = BarItemLinkAlignment.Default
        Public Property TextAlignment As StringAlignment = StringAlignment.Near

        Protected Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            Dim v As New ToolStripLabel()
            If Alignment = BarItemLinkAlignment.Right Then v.Alignment = ToolStripItemAlignment.Right
            Return v
        End Function
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        Public Sub New()
            LinksPersistInfo = New LinksInfo(Me)
        End Sub

        Protected Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripDropDownItem
            If inMenu Then v = New ToolStripMenuItem() Else v = New ToolStripDropDownButton()
            ItemLinks.FillMenu(v.DropDownItems)
            Return v
        End Function
    End Class

    ''' <summary>A context menu of item links, shown at a screen point.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Private mMenu As ContextMenuStrip
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Name As String = ""
        Public Property Ribbon As Ribbon.RibbonControl

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub ShowPopup(screenPoint As Point)
            HidePopup()
            mMenu = New ContextMenuStrip()
            For Each l As BarItemLink In ItemLinks
                If l.Item.Ribbon Is Nothing Then l.Item.Ribbon = Ribbon
            Next
            ItemLinks.FillMenu(mMenu.Items)
            mMenu.Show(screenPoint)
        End Sub

        Public Sub HidePopup()
            If mMenu Is Nothing Then Return
            BarItem.ReleaseViews(mMenu.Items)
            mMenu.Close()
            mMenu.Dispose()
            mMenu = Nothing
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then HidePopup()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
