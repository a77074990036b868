' Stand-in for DevExpress.XtraGrid (DevExpress WinForms): GridControl, GridView, GridColumn, sort info, format
' conditions, and DevExpress.Data.ColumnSortOrder. The view shows the rows of the control's DataSource
' in an unbound System.Windows.Forms.DataGridView. Sorting, grouping, the auto-filter row and the find panel are
' kept in the view's own row index, so the data source's Sort/Filter are never touched and there is no new-row
' placeholder. Row handles are indexes into the data source's list; the focused row follows its Position both ways.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum
End Namespace

Namespace DevExpress.XtraGrid

    Public Enum FormatConditionEnum
        None = 0
        Equal = 1
    End Enum

    ' Colours the column's cell whose value meets the condition.
    Public Class StyleFormatCondition
        Public Property Column As GridColumn
        Public Property Condition As FormatConditionEnum
        Public Property Value1 As Object
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        ''' <summary>
        ''' Only the Equal condition can ever match in this stub. It compares numerically, or else
        ''' as case-insensitive text, and an empty cell matches only an empty Value1. DevExpress
        ''' also evaluates NotEqual, Between, Greater, Less, Expression and its other conditions.
        ''' </summary>
        Friend Function Matches(v As Object) As Boolean
            If EditValues.IsEmpty(v) Then Return Condition = FormatConditionEnum.Equal AndAlso EditValues.IsEmpty(Value1)
            Dim c As Integer
            Try
                c = Comparer.Default.Compare(Convert.ChangeType(v, GetType(Double)), Convert.ChangeType(Value1, GetType(Double)))
            Catch ex As Exception
                c = String.Compare(v.ToString, If(Value1, "").ToString, StringComparison.CurrentCultureIgnoreCase)
            End Try
            Select Case Condition
                Case FormatConditionEnum.Equal : Return c = 0
            End Select
            Return False
        End Function
    End Class

    Public Class StyleFormatConditionCollection
        Inherits NotifyingCollection(Of StyleFormatCondition)
    End Class

    Public Class ViewRepositoryCollection
        Inherits NotifyingCollection(Of BaseView)
    End Class

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Private mSource As Object
        Private mView As BaseView
        Friend ReadOnly Grid As New DataGridView
        Friend ReadOnly FindPanel As New Panel With {.Dock = DockStyle.Top, .Height = 30, .Visible = False}
        Friend ReadOnly FindBox As New TextBox With {.Left = 40, .Top = 5, .Width = 220}
        Friend ReadOnly GroupPanel As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30, .Visible = False, .BackColor = SystemColors.ControlDark, .Padding = New Padding(4)}
        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        ''' <summary>
        ''' Only stored in this stub and never read, while DevExpress uses the menu manager to style
        ''' the grid's context menus.
        ''' </summary>
        Public Property MenuManager As Object
        Public Event EditorKeyPress As KeyPressEventHandler

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AllowUserToOrderColumns = True
            Grid.AllowUserToResizeRows = False
            Grid.RowHeadersWidth = 24
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.MultiSelect = False
            Grid.BackgroundColor = SystemColors.Window
            Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Grid.RowTemplate.Height = 20
            Controls.Add(Grid)
            Controls.Add(GroupPanel)
            Controls.Add(FindPanel)
            Dim lbl As New Label With {.Text = "Find", .Left = 6, .Top = 8, .AutoSize = True}
            Dim btnFind As New Button With {.Text = "Find", .Left = 266, .Top = 4, .Width = 60}
            Dim btnClear As New Button With {.Text = "Clear", .Left = 330, .Top = 4, .Width = 60}
            Dim btnClose As New Button With {.Text = "x", .Left = 394, .Top = 4, .Width = 24}
            AddHandler btnClear.Click, Sub(s, e) FindBox.Text = ""
            AddHandler btnClose.Click, Sub(s, e) If TypeOf mView Is GridView Then CType(mView, GridView).HideFindPanel()
            AddHandler btnFind.Click, Sub(s, e) If TypeOf mView Is GridView Then CType(mView, GridView).RefreshData()
            FindPanel.Controls.AddRange(New Control() {lbl, FindBox, btnFind, btnClear, btnClose})
            AddHandler Grid.Click, Sub(s, e) OnClick(e)
            AddHandler Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Grid.MouseClick, Sub(s, e) OnMouseClick(New MouseEventArgs(e.Button, e.Clicks, e.X + Grid.Left, e.Y + Grid.Top, e.Delta))
            AddHandler Grid.MouseDown, Sub(s, e) OnMouseDown(New MouseEventArgs(e.Button, e.Clicks, e.X + Grid.Left, e.Y + Grid.Top, e.Delta))
            AddHandler Grid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Grid.KeyPress, Sub(s, e) OnKeyPress(e)
            Size = New Size(400, 200)
        End Sub

        Friend Sub RaiseEditorKeyPress(e As KeyPressEventArgs)
            RaiseEvent EditorKeyPress(Me, e)
        End Sub

        Public Property DataSource As Object
            Get
                Return mSource
            End Get
            Set(value As Object)
                mSource = value
                DataChanged()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return mView
            End Get
            Set(value As BaseView)
                If mView Is value Then Return
                mView = value
                If value IsNot Nothing Then value.GridControl = Me
                DataChanged()
            End Set
        End Property

        Private Sub DataChanged()
            If TypeOf mView Is GridView Then CType(mView, GridView).DataSourceChanged()
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As System.EventArgs)
            MyBase.OnBindingContextChanged(e)
            If mSource IsNot Nothing AndAlso Not TypeOf mSource Is BindingSource Then DataChanged()
        End Sub

        ' The list and currency manager behind DataSource.
        Friend Function GetManager() As CurrencyManager
            If mSource Is Nothing Then Return Nothing
            If TypeOf mSource Is BindingSource Then Return CType(mSource, BindingSource).CurrencyManager
            Dim ctx As BindingContext = If(BindingContext, New BindingContext)
            Try
                Return TryCast(ctx(mSource), CurrencyManager)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Always True in this stub; in DevExpress it tells whether the XtraPrinting library can be
        ''' loaded.
        ''' </summary>
        Public ReadOnly Property IsPrintingAvailable As Boolean
            Get
                Return True
            End Get
        End Property

        ' Opens a print preview of the rows and columns as the view shows them; printable from the preview.
        Public Sub ShowRibbonPrintPreview()
            ' This opens the same plain preview form as ShowPrintPreview, not the ribbon-style
            ' preview that DevExpress shows.
            ShowPrintPreview()
        End Sub

        Public Sub ShowPrintPreview()
            Dim gv As GridView = TryCast(mView, GridView)
            If gv Is Nothing Then Return
            Dim dlg As New DevExpress.XtraPrinting.GridPrintPreviewForm(New DevExpress.XtraPrinting.GridPrintDocument(gv))
            dlg.Show(FindForm())
        End Sub

        Public Overrides Sub Refresh()
            MyBase.Refresh()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            DataChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Friend Owner As GridColumn
        Private mAllowEdit As Boolean = True
        Private mReadOnly As Boolean
        Public Property AllowEdit As Boolean
            Get
                Return mAllowEdit
            End Get
            Set(value As Boolean)
                mAllowEdit = value : Owner?.Changed()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(value As Boolean)
                mReadOnly = value : Owner?.Changed()
            End Set
        End Property
    End Class

    Public Class GridColumn
        Inherits Component
        Friend View As GridView
        Private mVisible As Boolean
        Private mIndex As Integer = -1
        Private mWidth As Integer = 75
        Private mCaption As String = ""
        Private mEdit As RepositoryItem
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property ImageIndex As Integer = -1
        Public Property ImageAlignment As StringAlignment = StringAlignment.Near
        Public ReadOnly Property OptionsColumn As New OptionsColumn With {.Owner = Me}
        Public ReadOnly Property DisplayFormat As New FormatInfo

        Friend Sub Changed()
            If View IsNot Nothing Then View.LayoutChanged()
        End Sub

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = If(value, "") : Changed()
            End Set
        End Property

        Public Function GetCaption() As String
            Return If(mCaption <> "", mCaption, FieldName)
        End Function

        Public Property ColumnEdit As RepositoryItem
            Get
                Return mEdit
            End Get
            Set(value As RepositoryItem)
                mEdit = value : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                If value = mVisible Then Return
                mVisible = value
                If Not value Then
                    mIndex = -1
                ElseIf mIndex < 0 Then
                    mIndex = If(View Is Nothing, 0, View.Columns.Where(Function(c) c.Visible AndAlso c IsNot Me).Select(Function(c) c.VisibleIndex + 1).DefaultIfEmpty(0).Max)
                End If
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return mIndex
            End Get
            Set(value As Integer)
                ' Other columns keep their indexes in this stub, so two columns can share one and
                ' are then shown in collection order; DevExpress moves the other columns to make
                ' room.
                mIndex = Math.Max(-1, value)
                mVisible = value >= 0
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(value As Integer)
                If value = mWidth Then Return
                mWidth = Math.Max(10, value) : Changed()
            End Set
        End Property

        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
            Get
                If View Is Nothing Then Return DevExpress.Data.ColumnSortOrder.None
                Dim si As GridColumnSortInfo = View.SortInfo.FirstOrDefault(Function(s) s.Column Is Me)
                Return If(si Is Nothing, DevExpress.Data.ColumnSortOrder.None, si.SortOrder)
            End Get
            Set(value As DevExpress.Data.ColumnSortOrder)
                If View Is Nothing Then Return
                Dim si As GridColumnSortInfo = View.SortInfo.FirstOrDefault(Function(s) s.Column Is Me)
                If si IsNot Nothing Then View.SortInfo.Remove(si)
                If value <> DevExpress.Data.ColumnSortOrder.None Then View.SortInfo.Add(New GridColumnSortInfo(Me, value))
            End Set
        End Property

        Public Property GroupIndex As Integer
            Get
                Return If(View Is Nothing, -1, View.GroupedColumns.IndexOf(Me))
            End Get
            Set(value As Integer)
                If View IsNot Nothing Then View.SetGroup(Me, value)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits NotifyingCollection(Of GridColumn)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class GridColumnSortInfo
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Sub New(column As GridColumn, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column : Me.SortOrder = sortOrder
        End Sub
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits NotifyingCollection(Of GridColumnSortInfo)
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Protected mGrid As GridControl
        Protected mInit As Integer
        Public Property Name As String = ""

        Public Overridable Property GridControl As GridControl
            Get
                Return mGrid
            End Get
            Set(value As GridControl)
                mGrid = value
            End Set
        End Property

        ' Column order, width and visibility, sorting and grouping under HKEY_CURRENT_USER\<path>.
        Public MustOverride Sub SaveLayoutToRegistry(path As String)
        Public MustOverride Sub RestoreLayoutFromRegistry(path As String)

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit += 1
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = Math.Max(0, mInit - 1)
        End Sub
    End Class

End Namespace
