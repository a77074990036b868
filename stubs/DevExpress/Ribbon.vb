' Stand-in for DevExpress.XtraBars.Ribbon (DevExpress WinForms ribbon): RibbonForm, RibbonControl with its
' pages, groups, application menu, quick-access toolbar and page-header links, and RibbonStatusBar.
' Drawn with System.Windows.Forms ToolStrips: a top strip (File menu, page tabs, toolbar links) and a body
' showing the groups of the selected page.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonControlStyle
        [Default] = 0
        Office2010 = 2
    End Enum

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class RibbonPageGroup
        Inherits Component
        Private mVisible As Boolean = True
        Friend Page As RibbonPage
        Public Property Name As String = ""
        Public Property Text As String = ""
        ''' <summary>
        ''' ShowCaptionButton is never read, and groups here get only a caption label, while
        ''' DevExpress uses it to show or hide the button at a group's lower right corner.
        ''' </summary>
        Public Property ShowCaptionButton As Boolean = True
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Public Sub New()
            AddHandler ItemLinks.Changed, Sub(s, e) Changed()
        End Sub

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value : Changed()
            End Set
        End Property

        Private Sub Changed()
            If Page IsNot Nothing AndAlso Page.Ribbon IsNot Nothing Then Page.Ribbon.StructureChanged()
        End Sub
    End Class

    Public Class RibbonPageGroupCollection
        Inherits DevExpress.Utils.OwnedCollection(Of RibbonPageGroup)
        Private ReadOnly mOwner As RibbonPage
        Friend Sub New(owner As RibbonPage)
            mOwner = owner
        End Sub
        Protected Overrides Sub Added(item As RibbonPageGroup)
            item.Page = mOwner
            If mOwner.Ribbon IsNot Nothing Then mOwner.Ribbon.StructureChanged()
        End Sub
    End Class

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class RibbonPage
        Inherits Component
        Private mVisible As Boolean = True
        Private mText As String = ""
        Friend Ribbon As RibbonControl
        Public Property Name As String = ""
        Public ReadOnly Property Groups As RibbonPageGroupCollection

        Public Sub New()
            Groups = New RibbonPageGroupCollection(Me)
        End Sub

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = If(value, "")
                If Ribbon IsNot Nothing Then Ribbon.StructureChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Ribbon IsNot Nothing Then Ribbon.StructureChanged()
            End Set
        End Property
    End Class

    Public Class RibbonPageCollection
        Inherits DevExpress.Utils.OwnedCollection(Of RibbonPage)
        Private ReadOnly mOwner As RibbonControl
        Friend Sub New(owner As RibbonControl)
            mOwner = owner
        End Sub
        Protected Overrides Sub Added(item As RibbonPage)
            item.Ribbon = mOwner
            mOwner.StructureChanged()
        End Sub
    End Class

    ''' <summary>Every item of a ribbon; Item(name) finds one by its Name.</summary>
    Public Class RibbonBarItems
        Inherits DevExpress.Utils.OwnedCollection(Of BarItem)
        Private ReadOnly mOwner As RibbonControl
        Friend Sub New(owner As RibbonControl)
            mOwner = owner
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As BarItem
            Get
                Return Me.FirstOrDefault(Function(i) String.Equals(i.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Protected Overrides Sub Added(item As BarItem)
            item.Ribbon = mOwner
        End Sub
    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    ' The item DevExpress keeps for the ribbon's minimize button; only its Id is set by designers.
    Friend Class RibbonExpandCollapseItem
        Inherits BarButtonItem
    End Class

    Public Class ApplicationMenu
        Inherits PopupMenu
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    <ToolboxItem(False)>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mTop As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly mBody As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
        Private mSelected As RibbonPage
        Private mInit As Integer
        Private mAppMenu As ApplicationMenu
        Private mPosted As Boolean

        Public ReadOnly Property Items As RibbonBarItems
        Public ReadOnly Property Pages As RibbonPageCollection
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public ReadOnly Property PageHeaderItemLinks As New BarItemLinkCollection
        Public ReadOnly Property ExpandCollapseItem As BarItem = New RibbonExpandCollapseItem()
        Public Property ApplicationButtonText As String = "File"
        ''' <summary>
        ''' ApplicationCaption is never read here, while DevExpress shows it in the title bar of the
        ''' ribbon's form.
        ''' </summary>
        Public Property ApplicationCaption As String = ""
        Public Property Images As ImageList
        Public Property LargeImages As ImageList
        Public Property MaxItemId As Integer
        ''' <summary>
        ''' RibbonStyle is never read, so every style is drawn as the same top strip and body, while
        ''' DevExpress paints the ribbon according to the chosen style.
        ''' </summary>
        Public Property RibbonStyle As RibbonControlStyle = RibbonControlStyle.Default
        ''' <summary>
        ''' ShowExpandCollapseButton is never read, and Rebuild draws no minimize button for
        ''' ExpandCollapseItem, while DevExpress uses this value to show or hide that button.
        ''' </summary>
        Public Property ShowExpandCollapseButton As DefaultBoolean = DefaultBoolean.Default
        Public Property StatusBar As RibbonStatusBar

        Public Sub New()
            Items = New RibbonBarItems(Me)
            Pages = New RibbonPageCollection(Me)
            Dock = DockStyle.Top
            Height = 145
            Controls.Add(mBody)
            Controls.Add(mTop)
            AddHandler Toolbar.ItemLinks.Changed, Sub(s, e) StructureChanged()
            AddHandler PageHeaderItemLinks.Changed, Sub(s, e) StructureChanged()
        End Sub

        Public Property ApplicationButtonDropDownControl As ApplicationMenu
            Get
                Return mAppMenu
            End Get
            Set(value As ApplicationMenu)
                mAppMenu = value
                If value IsNot Nothing AndAlso value.Ribbon Is Nothing Then value.Ribbon = Me
                StructureChanged()
            End Set
        End Property

        ''' <summary>The page whose groups are shown (the first visible page when none is chosen).</summary>
        Public Property SelectedPage As RibbonPage
            Get
                If mSelected IsNot Nothing AndAlso mSelected.Visible AndAlso Pages.Contains(mSelected) Then Return mSelected
                Return Pages.FirstOrDefault(Function(p) p.Visible)
            End Get
            Set(value As RibbonPage)
                If value Is mSelected Then Return
                mSelected = value
                StructureChanged()
            End Set
        End Property

        ' Rebuilt after the current event (a click on a strip item may be what hid or switched the page).
        Friend Sub StructureChanged()
            If mInit > 0 OrElse Not IsHandleCreated OrElse mPosted Then Return
            mPosted = True
            BeginInvoke(New MethodInvoker(AddressOf Rebuild))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As System.EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        Private Sub Rebuild()
            mPosted = False
            BarItem.ReleaseViews(mTop.Items)
            mTop.SuspendLayout()
            If mAppMenu IsNot Nothing Then
                Dim f As New ToolStripDropDownButton(If(String.IsNullOrEmpty(ApplicationButtonText), "File", ApplicationButtonText))
                f.ShowDropDownArrow = False
                mAppMenu.ItemLinks.FillMenu(f.DropDownItems)
                mTop.Items.Add(f)
            End If
            Dim sel As RibbonPage = SelectedPage
            For Each p As RibbonPage In Pages
                If Not p.Visible Then Continue For
                Dim pg As RibbonPage = p
                Dim b As New ToolStripButton(p.Text) With {.Checked = p Is sel, .Tag = p}
                AddHandler b.Click, Sub(s, e) SelectedPage = pg
                mTop.Items.Add(b)
            Next
            If Toolbar.ItemLinks.Count > 0 Then mTop.Items.Add(New ToolStripSeparator())
            For Each l As BarItemLink In Toolbar.ItemLinks
                If l.BeginGroup Then mTop.Items.Add(New ToolStripSeparator())
                mTop.Items.Add(l.Item.CreateView(l, False, False))
            Next
            For Each l As BarItemLink In PageHeaderItemLinks
                Dim v As ToolStripItem = l.Item.CreateView(l, False, False)
                v.Alignment = ToolStripItemAlignment.Right
                mTop.Items.Add(v)
            Next
            mTop.ResumeLayout()

            mBody.SuspendLayout()
            For Each c As Control In mBody.Controls.Cast(Of Control)().ToArray()
                For Each ts As ToolStrip In c.Controls.OfType(Of ToolStrip)()
                    BarItem.ReleaseViews(ts.Items)
                Next
                c.Dispose()
            Next
            mBody.Controls.Clear()
            If sel IsNot Nothing Then
                For Each g As RibbonPageGroup In sel.Groups
                    If Not g.Visible Then Continue For
                    Dim ts As New ToolStrip With {.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow, .AutoSize = False,
                        .Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .CanOverflow = False}
                    For Each l As BarItemLink In g.ItemLinks
                        If l.BeginGroup AndAlso ts.Items.Count > 0 Then ts.Items.Add(New ToolStripSeparator())
                        ts.Items.Add(l.Item.CreateView(l, False, True))
                    Next
                    Dim cap As New Label With {.Dock = DockStyle.Bottom, .Text = g.Text, .Height = 16, .TextAlign = ContentAlignment.MiddleCenter}
                    Dim pnl As New Panel With {.BorderStyle = BorderStyle.FixedSingle, .Margin = New Padding(1), .Tag = g}
                    pnl.Controls.Add(ts)
                    pnl.Controls.Add(cap)
                    Dim w As Integer = Math.Max(ts.GetPreferredSize(Size.Empty).Width, TextRenderer.MeasureText(g.Text, cap.Font).Width) + 8
                    pnl.Size = New Size(w, Math.Max(40, mBody.ClientSize.Height - 4))
                    mBody.Controls.Add(pnl)
                    ts.PerformLayout()
                Next
            End If
            mBody.ResumeLayout()
        End Sub

        ' Runs the item whose ItemShortcut is the key pressed (called by XtraForm.ProcessCmdKey).
        Friend Function ProcessShortcut(keyData As Keys) As Boolean
            For Each it As BarItem In Items
                If it.ItemShortcut IsNot Nothing AndAlso it.ItemShortcut.Key = keyData AndAlso it.Enabled AndAlso it.Visibility <> BarItemVisibility.Never Then
                    it.OnClick(Nothing)
                    Return True
                End If
            Next
            Return False
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = Math.Max(0, mInit - 1)
            StructureChanged()
        End Sub
    End Class

    <ToolboxItem(False)>
    Public Class RibbonStatusBar
        Inherits Control
        Private ReadOnly mStrip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden}
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Ribbon As RibbonControl

        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 31
            Controls.Add(mStrip)
            AddHandler ItemLinks.Changed, Sub(s, e) If IsHandleCreated Then Rebuild()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As System.EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        Private Sub Rebuild()
            BarItem.ReleaseViews(mStrip.Items)
            For Each l As BarItemLink In ItemLinks
                If l.Item.Ribbon Is Nothing Then l.Item.Ribbon = Ribbon
                mStrip.Items.Add(l.Item.CreateView(l, False, False))
            Next
        End Sub
    End Class

    ''' <summary>A form with a ribbon at the top and a status bar at the bottom.</summary>
    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm
        Private mRibbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        ''' <summary>
        ''' AllowFormGlass is stored and never read, while DevExpress uses it to turn the glass
        ''' effect on or off for the form frame.
        ''' </summary>
        Public Property AllowFormGlass As DefaultBoolean = DefaultBoolean.Default

        Public Property Ribbon As RibbonControl
            Get
                Return mRibbon
            End Get
            Set(value As RibbonControl)
                mRibbon = value
                If value IsNot Nothing Then value.Dock = DockStyle.Top
            End Set
        End Property
    End Class

End Namespace
