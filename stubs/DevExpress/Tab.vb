' Stand-in for DevExpress.XtraTab (DevExpress WinForms tab control): a System.Windows.Forms.TabControl
' whose pages can be hidden (PageVisible).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraTab

    <ToolboxItem(False)>
    Public Class XtraTabPage
        Inherits TabPage
        Private mVisible As Boolean = True
        Friend OwnerTab As XtraTabControl

        ''' <summary>False removes the page's tab (the page keeps its place for when it is shown again).</summary>
        Public Property PageVisible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                ' Hiding takes the page out of TabPages, so TabPages.Count and TabPages indexes
                ' skip it, while in DevExpress a hidden page stays in TabPages.
                mVisible = value
                If OwnerTab IsNot Nothing Then OwnerTab.ShowPage(Me, value)
            End Set
        End Property
    End Class

    <ToolboxItem(False)>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        ' Every page ever added, in order (hidden ones included).
        Private ReadOnly mAll As New List(Of XtraTabPage)
        Private mPending As XtraTabPage

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value Else mPending = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return mAll.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < mAll.Count Then SelectedTabPage = mAll(value)
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p As XtraTabPage = TryCast(e.Control, XtraTabPage)
            If p Is Nothing Then Return
            If Not mAll.Contains(p) Then mAll.Add(p)
            p.OwnerTab = Me
            If p Is mPending Then mPending = Nothing : SelectedTab = p
        End Sub

        Friend Sub ShowPage(p As XtraTabPage, visible As Boolean)
            If visible AndAlso Not TabPages.Contains(p) Then
                Dim idx As Integer = mAll.Take(mAll.IndexOf(p)).Count(Function(x) TabPages.Contains(x))
                TabPages.Insert(idx, p)
            ElseIf Not visible AndAlso TabPages.Contains(p) Then
                TabPages.Remove(p)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
