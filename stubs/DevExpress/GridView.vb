' Stand-in for DevExpress.XtraGrid.Views.Grid.GridView (DevExpress WinForms) and the grid printing of
' DevExpress.XtraPrinting: the view fills its GridControl's DataGridView from the data source, keeps sorting,
' grouping, auto-filter and find-panel filtering in its own row index, writes cell edits to the rows, follows
' the data source's Position, selects rows, saves/restores its layout in the registry and prints what it shows.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GridMultiSelectMode
        RowSelect = 0
        CheckBoxRowSelect = 2
    End Enum

    Public Class GridOptionsView
        Friend View As GridView
        Private mGroup As Boolean = True
        Private mFilter As Boolean
        Public Property ShowGroupPanel As Boolean
            Get
                Return mGroup
            End Get
            Set(value As Boolean)
                mGroup = value : View.LayoutChanged()
            End Set
        End Property
        Public Property ShowAutoFilterRow As Boolean
            Get
                Return mFilter
            End Get
            Set(value As Boolean)
                mFilter = value : View.LayoutChanged()
            End Set
        End Property
    End Class

    Public Class GridOptionsSelection
        Friend View As GridView
        Private mMulti As Boolean
        Private mMode As GridMultiSelectMode = GridMultiSelectMode.RowSelect
        ''' <summary>
        ''' Only stored in this stub: no check box is drawn in group rows, which DevExpress shows in
        ''' its check-box selection mode.
        ''' </summary>
        Public Property ShowCheckBoxSelectorInGroupRow As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property MultiSelect As Boolean
            Get
                Return mMulti
            End Get
            Set(value As Boolean)
                mMulti = value : View.LayoutChanged()
            End Set
        End Property
        Public Property MultiSelectMode As GridMultiSelectMode
            Get
                Return mMode
            End Get
            Set(value As GridMultiSelectMode)
                mMode = value : View.LayoutChanged()
            End Set
        End Property
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridView
        Inherits BaseView

        ' One line of the view: a data row (Handle >= 0) or a group header (Handle < 0).
        Friend Class RowEntry
            ''' <summary>
            ''' In this stub a data row's handle is its index in the data source's list and does not
            ''' change with sorting, grouping or filtering. DevExpress numbers data rows in the
            ''' order the view shows them and maps them to list indexes through
            ''' GetDataSourceRowIndex.
            ''' </summary>
            Public Handle As Integer
            Public Level As Integer
            Public Text As String
        End Class

        Private Shared ReadOnly FilterRowTag As New Object
        Private mManager As CurrencyManager
        Private mList As IBindingList
        Private mProps As PropertyDescriptorCollection
        Friend Entries As New List(Of RowEntry)
        Private mRowOf As New Dictionary(Of Integer, Integer)
        Private ReadOnly mFilters As New Dictionary(Of GridColumn, String)
        Private ReadOnly mSelected As New HashSet(Of Object)
        Friend ReadOnly GroupedColumns As New List(Of GridColumn)
        Private mFilling As Boolean
        Private mDirty As Boolean
        Private mFindVisible As Boolean
        Private mHooked As New HashSet(Of Control)
        Private mFilterEnter As Boolean

        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property OptionsView As New GridOptionsView With {.View = Me}
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection With {.View = Me}
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property FormatConditions As New DevExpress.XtraGrid.StyleFormatConditionCollection
        Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection
        ''' <summary>
        ''' Only stored in this stub: no column header images are drawn from it for a column's
        ''' ImageIndex, as DevExpress does.
        ''' </summary>
        Public Property Images As Object

        Public Sub New()
            AddHandler Columns.Changed, Sub(s, e)
                                            For Each c As GridColumn In Columns
                                                c.View = Me
                                            Next
                                            LayoutChanged()
                                        End Sub
            AddHandler SortInfo.Changed, Sub(s, e) RowsChanged()
            AddHandler FormatConditions.Changed, Sub(s, e) RowsChanged()
        End Sub

        Private ReadOnly Property Grid As DataGridView
            Get
                Return If(mGrid Is Nothing, Nothing, mGrid.Grid)
            End Get
        End Property

        Public Overrides Property GridControl As GridControl
            Get
                Return mGrid
            End Get
            Set(value As GridControl)
                If mGrid Is value Then Return
                If mGrid IsNot Nothing Then Unhook()
                mGrid = value
                If mGrid IsNot Nothing Then
                    Hook()
                    If mGrid.MainView IsNot Me Then mGrid.MainView = Me
                End If
                DataSourceChanged()
            End Set
        End Property

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            If mInit = 0 AndAlso mDirty Then LayoutChanged()
        End Sub

#Region " data "
        Friend Sub DataSourceChanged()
            Dim m As CurrencyManager = If(mGrid Is Nothing, Nothing, mGrid.GetManager())
            If m IsNot mManager Then
                If mManager IsNot Nothing Then RemoveHandler mManager.PositionChanged, AddressOf ManagerPositionChanged
                mManager = m
                If mManager IsNot Nothing Then
                    AddHandler mManager.PositionChanged, AddressOf ManagerPositionChanged
                    EditValues.HookCurrent(mManager)
                    EditValues.EditCurrent(mManager)
                End If
            End If
            Dim l As IBindingList = If(m Is Nothing, Nothing, TryCast(m.List, IBindingList))
            If l IsNot mList Then
                If mList IsNot Nothing Then RemoveHandler mList.ListChanged, AddressOf ListChanged
                mList = l
                If mList IsNot Nothing Then AddHandler mList.ListChanged, AddressOf ListChanged
            End If
            mSelected.Clear()
            LayoutChanged()
        End Sub

        Private ReadOnly Property List As IList
            Get
                Return If(mManager Is Nothing, Nothing, mManager.List)
            End Get
        End Property

        Private Function Prop(col As GridColumn) As PropertyDescriptor
            If mProps Is Nothing OrElse col Is Nothing OrElse col.FieldName = "" Then Return Nothing
            Return mProps.Find(col.FieldName, True)
        End Function

        Private Function RowKey(item As Object) As Object
            Return If(TypeOf item Is DataRowView, CType(item, DataRowView).Row, item)
        End Function

        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            ' A row added by AddNew gets the focus, which makes it current.
            EditValues.FollowNewRow(mManager, e)
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso e.NewIndex >= 0 Then
                RefreshRow(e.NewIndex)
            ElseIf e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType = ListChangedType.PropertyDescriptorDeleted OrElse e.ListChangedType = ListChangedType.PropertyDescriptorChanged Then
                LayoutChanged()
            Else
                RowsChanged()
            End If
        End Sub

        ' Mono's DataView tells a value set on a row only when the row's edit ends (.NET's tells it at once), so
        ' the view repaints a shown row when one of its values changes, from its table's ColumnChanged.
        Private mTable As DataTable

        Private Sub HookTable()
            Dim dv As DataView = TryCast(If(TypeOf mList Is BindingSource, CType(mList, BindingSource).List, mList), DataView)
            Dim t As DataTable = If(dv Is Nothing, Nothing, dv.Table)
            If t Is mTable Then Return
            If mTable IsNot Nothing Then RemoveHandler mTable.ColumnChanged, AddressOf TableColumnChanged
            mTable = t
            If mTable IsNot Nothing Then AddHandler mTable.ColumnChanged, AddressOf TableColumnChanged
        End Sub

        Private Sub TableColumnChanged(sender As Object, e As DataColumnChangeEventArgs)
            Dim l As IList = List
            If l Is Nothing Then Return
            For Each h As Integer In mRowOf.Keys
                If h < l.Count AndAlso TypeOf l(h) Is DataRowView AndAlso CType(l(h), DataRowView).Row Is e.Row Then RefreshRow(h) : Return
            Next
        End Sub

        Private Sub ManagerPositionChanged(sender As Object, e As System.EventArgs)
            If mFilling Then Return
            FocusGridRow(mManager.Position)
        End Sub
#End Region

#Region " values "
        Public ReadOnly Property RowCount As Integer
            Get
                Return Entries.Where(Function(r) r.Handle >= 0).Count
            End Get
        End Property

        ''' <summary>
        ''' In this stub the count includes every row of the list, even rows hidden by the
        ''' auto-filter row or the find panel; DevExpress counts only the data rows that pass the
        ''' view's filter.
        ''' </summary>
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(List Is Nothing, 0, List.Count)
            End Get
        End Property

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return List IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < List.Count
        End Function

        Public Function GetRow(rowHandle As Integer) As Object
            Return If(IsDataRow(rowHandle), List(rowHandle), Nothing)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim drv As DataRowView = TryCast(GetRow(rowHandle), DataRowView)
            Return If(drv Is Nothing, Nothing, drv.Row)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, col As GridColumn) As Object
            Dim item As Object = GetRow(rowHandle)
            Dim pd As PropertyDescriptor = Prop(col)
            If item Is Nothing OrElse pd Is Nothing Then Return Nothing
            Return pd.GetValue(item)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Return GetRowCellValue(rowHandle, If(Columns(fieldName), New GridColumn With {.FieldName = fieldName}))
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, col As GridColumn) As String
            Return DisplayText(col, GetRowCellValue(rowHandle, col))
        End Function

        Friend Function DisplayText(col As GridColumn, v As Object) As String
            If col.ColumnEdit IsNot Nothing AndAlso (TypeOf col.ColumnEdit Is RepositoryItemImageComboBox OrElse TypeOf col.ColumnEdit Is RepositoryItemLookUpEdit OrElse col.ColumnEdit.DisplayFormat.FormatString <> "") Then
                Return col.ColumnEdit.GetDisplayText(v)
            End If
            If col.DisplayFormat.FormatString <> "" Then Return col.DisplayFormat.Format(v)
            Return EditValues.DisplayText(v)
        End Function

        ' Writes a cell value into its row (the row stays in edit until the data source ends the edit).
        Public Sub SetRowCellValue(rowHandle As Integer, col As GridColumn, value As Object)
            ' No CellValueChanging or CellValueChanged event is raised in this stub, while the
            ' DevExpress method raises CellValueChanged after it writes the value.
            Dim item As Object = GetRow(rowHandle)
            Dim pd As PropertyDescriptor = Prop(col)
            If item Is Nothing OrElse pd Is Nothing OrElse pd.IsReadOnly Then Return
            If EditValues.IsEmpty(value) Then
                value = If(pd.PropertyType Is GetType(String) AndAlso TypeOf value Is String, CObj(""), DBNull.Value)
            ElseIf Not pd.PropertyType.IsInstanceOfType(value) Then
                Dim t As Type = If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType)
                If t Is GetType(Guid) Then
                    value = New Guid(value.ToString)
                ElseIf t IsNot GetType(Object) Then
                    value = Convert.ChangeType(value, t)
                End If
            End If
            Dim drv As DataRowView = TryCast(item, DataRowView)
            If drv IsNot Nothing AndAlso Not drv.IsEdit AndAlso Not drv.IsNew AndAlso mManager.Position = rowHandle Then drv.BeginEdit()
            pd.SetValue(item, value)
            RefreshRow(rowHandle)
        End Sub

        Public Property FocusedRowHandle As Integer
            Get
                If mManager Is Nothing OrElse mManager.Count = 0 Then Return Integer.MinValue
                Return mManager.Position
            End Get
            Set(value As Integer)
                ' A negative or out-of-range handle is ignored in this stub, so a group row can
                ' never be focused; DevExpress can focus a group row through this property.
                If IsDataRow(value) Then
                    If mManager.Position <> value Then mManager.Position = value Else FocusGridRow(value)
                End If
            End Set
        End Property

        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible AndAlso c.VisibleIndex >= 0).OrderBy(Function(c) c.VisibleIndex).ToList
            End Get
        End Property
#End Region

#Region " selection, find panel "
        Private ReadOnly Property CheckSelect As Boolean
            Get
                Return OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            End Get
        End Property

        Public Sub SelectAll()
            If Not OptionsSelection.MultiSelect Then Return
            For Each r As RowEntry In Entries
                If r.Handle >= 0 Then mSelected.Add(RowKey(List(r.Handle)))
            Next
            ShowSelection()
        End Sub

        Public Sub ClearSelection()
            mSelected.Clear()
            ShowSelection()
        End Sub

        Public Sub SelectRow(rowHandle As Integer)
            If Not IsDataRow(rowHandle) Then Return
            If Not OptionsSelection.MultiSelect Then mSelected.Clear()
            mSelected.Add(RowKey(List(rowHandle)))
            ShowSelection()
        End Sub

        ' Handles of the selected rows in the order the view shows them.
        Public Function GetSelectedRows() As Integer()
            If Not OptionsSelection.MultiSelect Then
                Return If(IsDataRow(FocusedRowHandle), New Integer() {FocusedRowHandle}, New Integer() {})
            End If
            Return Entries.Where(Function(r) r.Handle >= 0 AndAlso mSelected.Contains(RowKey(List(r.Handle)))).Select(Function(r) r.Handle).ToArray
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Private Sub ShowSelection()
            Dim g As DataGridView = Grid
            If g IsNot Nothing AndAlso CheckSelect AndAlso g.Columns.Count > 0 Then
                mFilling = True
                Try
                    For Each row As DataGridViewRow In g.Rows
                        Dim r As RowEntry = TryCast(row.Tag, RowEntry)
                        If r IsNot Nothing AndAlso r.Handle >= 0 Then row.Cells(0).Value = mSelected.Contains(RowKey(List(r.Handle)))
                    Next
                Finally
                    mFilling = False
                End Try
            End If
        End Sub

        Public ReadOnly Property IsFindPanelVisible As Boolean
            Get
                Return mFindVisible
            End Get
        End Property

        Public Sub ShowFindPanel()
            mFindVisible = True
            If mGrid IsNot Nothing Then mGrid.FindPanel.Visible = True : mGrid.FindBox.Focus()
        End Sub

        Public Sub HideFindPanel()
            mFindVisible = False
            If mGrid IsNot Nothing Then
                mGrid.FindPanel.Visible = False
                mGrid.FindBox.Text = ""
                RowsChanged()
            End If
        End Sub

        Public Sub RefreshData()
            RowsChanged()
        End Sub
#End Region

#Region " sorting, grouping, filtering "
        Friend Sub SetGroup(col As GridColumn, index As Integer)
            GroupedColumns.Remove(col)
            If index >= 0 Then GroupedColumns.Insert(Math.Min(index, GroupedColumns.Count), col)
            RowsChanged()
        End Sub

        Private Function CompareValues(a As Object, b As Object) As Integer
            Dim an As Boolean = a Is Nothing OrElse IsDBNull(a), bn As Boolean = b Is Nothing OrElse IsDBNull(b)
            If an OrElse bn Then Return If(an AndAlso bn, 0, If(an, -1, 1))
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
            Try
                Return Comparer.Default.Compare(a, b)
            Catch ex As Exception
                Return String.Compare(a.ToString, b.ToString, StringComparison.CurrentCultureIgnoreCase)
            End Try
        End Function

        ' Builds Entries: the data rows kept by the filters, sorted by the grouped then the sorted columns.
        Private Sub BuildEntries()
            Entries = New List(Of RowEntry)
            mRowOf = New Dictionary(Of Integer, Integer)
            Dim l As IList = List
            If l Is Nothing OrElse mProps Is Nothing Then Return
            Dim hlist As New List(Of Integer)
            Dim find As String() = If(mFindVisible AndAlso mGrid IsNot Nothing, mGrid.FindBox.Text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries), New String() {})
            Dim vis As List(Of GridColumn) = VisibleColumns
            For h As Integer = 0 To l.Count - 1
                Dim keep As Boolean = True
                For Each kv As KeyValuePair(Of GridColumn, String) In mFilters
                    If DisplayText(kv.Key, GetRowCellValue(h, kv.Key)).IndexOf(kv.Value, StringComparison.CurrentCultureIgnoreCase) < 0 Then keep = False : Exit For
                Next
                If keep AndAlso find.Length > 0 Then
                    Dim texts As List(Of String) = vis.Select(Function(c) DisplayText(c, GetRowCellValue(h, c))).ToList
                    keep = find.All(Function(w) texts.Any(Function(t) t.IndexOf(w, StringComparison.CurrentCultureIgnoreCase) >= 0))
                End If
                If keep Then hlist.Add(h)
            Next
            Dim keys As New List(Of KeyValuePair(Of GridColumn, Integer))
            For Each g As GridColumn In GroupedColumns
                keys.Add(New KeyValuePair(Of GridColumn, Integer)(g, If(g.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, -1, 1)))
            Next
            For Each si As GridColumnSortInfo In SortInfo
                If si.SortOrder <> DevExpress.Data.ColumnSortOrder.None AndAlso Not GroupedColumns.Contains(si.Column) Then
                    keys.Add(New KeyValuePair(Of GridColumn, Integer)(si.Column, If(si.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, -1, 1)))
                End If
            Next
            If keys.Count > 0 Then
                Dim vals As New Dictionary(Of Integer, Object())
                For Each h As Integer In hlist
                    vals(h) = keys.Select(Function(k) GetRowCellValue(h, k.Key)).ToArray
                Next
                hlist.Sort(Function(a, b)
                                 For i As Integer = 0 To keys.Count - 1
                                     Dim c As Integer = CompareValues(vals(a)(i), vals(b)(i)) * keys(i).Value
                                     If c <> 0 Then Return c
                                 Next
                                 Return a.CompareTo(b)
                             End Function)
            End If
            Dim last As String() = Nothing
            Dim groupNo As Integer = 0
            For Each h As Integer In hlist
                ' Every group is listed expanded with all its rows and cannot be collapsed in this
                ' stub. DevExpress shows groups collapsed unless AutoExpandAllGroups is set, and
                ' lets the user expand them.
                If GroupedColumns.Count > 0 Then
                    Dim cur As String() = GroupedColumns.Select(Function(g) DisplayText(g, GetRowCellValue(h, g))).ToArray
                    For lv As Integer = 0 To cur.Length - 1
                        If last Is Nothing OrElse Not cur.Take(lv + 1).SequenceEqual(last.Take(lv + 1)) Then
                            groupNo += 1
                            Dim gc As GridColumn = GroupedColumns(lv)
                            Dim cnt As Integer = hlist.Where(Function(x) GroupedColumns.Take(lv + 1).Select(Function(g) DisplayText(g, GetRowCellValue(x, g))).SequenceEqual(cur.Take(lv + 1))).Count
                            Entries.Add(New RowEntry With {.Handle = -groupNo, .Level = lv, .Text = New String(" "c, lv * 4) & gc.GetCaption & ": " & cur(lv) & " (" & cnt & ")"})
                        End If
                    Next
                    last = cur
                End If
                mRowOf(h) = Entries.Count
                Entries.Add(New RowEntry With {.Handle = h, .Level = GroupedColumns.Count})
            Next
        End Sub
#End Region

#Region " filling the DataGridView "
        Friend Sub LayoutChanged()
            If mInit > 0 OrElse Grid Is Nothing Then mDirty = True : Return
            mDirty = False
            mProps = If(mManager Is Nothing, Nothing, mManager.GetItemProperties())
            Dim g As DataGridView = Grid
            mFilling = True
            Try
                g.Rows.Clear()
                g.Columns.Clear()
                If CheckSelect Then
                    g.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "__sel", .HeaderText = "", .Width = 28, .Frozen = True, .SortMode = DataGridViewColumnSortMode.NotSortable})
                End If
                For Each col As GridColumn In VisibleColumns
                    Dim pd As PropertyDescriptor = Prop(col)
                    Dim isBool As Boolean = pd IsNot Nothing AndAlso pd.PropertyType Is GetType(Boolean) AndAlso col.ColumnEdit Is Nothing
                    Dim c As DataGridViewColumn = If(isBool, CType(New DataGridViewCheckBoxColumn, DataGridViewColumn), New DataGridViewTextBoxColumn)
                    c.HeaderText = col.GetCaption
                    c.Width = col.Width
                    c.Tag = col
                    c.SortMode = DataGridViewColumnSortMode.Programmatic
                    ' A text column stays open to the auto-filter row's cell; its data cells refuse edits in CellBeginEdit.
                    c.ReadOnly = isBool AndAlso Not CanEdit(col)
                    If TypeOf col.ColumnEdit Is RepositoryItemTextEdit AndAlso TypeOf c Is DataGridViewTextBoxColumn AndAlso CType(col.ColumnEdit, RepositoryItemTextEdit).MaxLength > 0 Then
                        CType(c, DataGridViewTextBoxColumn).MaxInputLength = CType(col.ColumnEdit, RepositoryItemTextEdit).MaxLength
                    End If
                    g.Columns.Add(c)
                Next
            Finally
                mFilling = False
            End Try
            mGrid.GroupPanel.Visible = OptionsView.ShowGroupPanel
            mGrid.FindPanel.Visible = mFindVisible
            RowsChanged()
        End Sub

        Private Function CanEdit(col As GridColumn) As Boolean
            Return col.OptionsColumn.AllowEdit AndAlso Not col.OptionsColumn.ReadOnly AndAlso
                (col.ColumnEdit Is Nothing OrElse Not col.ColumnEdit.ReadOnly) AndAlso Prop(col) IsNot Nothing AndAlso Not Prop(col).IsReadOnly
        End Function

        Private Function ColumnOf(dgvCol As Integer) As GridColumn
            If Grid Is Nothing OrElse dgvCol < 0 OrElse dgvCol >= Grid.Columns.Count Then Return Nothing
            Return TryCast(Grid.Columns(dgvCol).Tag, GridColumn)
        End Function

        Friend Sub RowsChanged()
            If mInit > 0 OrElse Grid Is Nothing Then mDirty = True : Return
            If mProps Is Nothing AndAlso mManager IsNot Nothing Then LayoutChanged() : Return
            Dim g As DataGridView = Grid
            If g.IsCurrentCellInEditMode Then g.CancelEdit()
            HookTable()
            BuildEntries()
            mFilling = True
            Try
                g.Rows.Clear()
                If g.Columns.Count = 0 Then Return
                If OptionsView.ShowAutoFilterRow Then
                    Dim fr As New DataGridViewRow
                    fr.CreateCells(g)
                    For i As Integer = 0 To g.Columns.Count - 1
                        Dim col As GridColumn = ColumnOf(i)
                        If col IsNot Nothing AndAlso TypeOf g.Columns(i) Is DataGridViewTextBoxColumn Then
                            fr.Cells(i).Value = If(mFilters.ContainsKey(col), mFilters(col), "")
                        End If
                        fr.Cells(i).ReadOnly = (col Is Nothing OrElse Not TypeOf g.Columns(i) Is DataGridViewTextBoxColumn)
                    Next
                    fr.Tag = FilterRowTag
                    fr.DefaultCellStyle.BackColor = Color.LightYellow
                    fr.DefaultCellStyle.SelectionBackColor = Color.LightYellow
                    fr.DefaultCellStyle.SelectionForeColor = SystemColors.ControlText
                    fr.HeaderCell.Value = "?"
                    g.Rows.Add(fr)
                    fr.Frozen = True
                End If
                Dim rows As New List(Of DataGridViewRow)
                For Each r As RowEntry In Entries
                    Dim row As New DataGridViewRow
                    row.CreateCells(g)
                    row.Tag = r
                    If r.Handle < 0 Then
                        row.Cells(If(CheckSelect AndAlso g.Columns.Count > 1, 1, 0)).Value = r.Text
                        row.ReadOnly = True
                        row.DefaultCellStyle.BackColor = SystemColors.ControlLight
                        row.DefaultCellStyle.Font = New Font(g.Font, FontStyle.Bold)
                    Else
                        FillCells(row, r.Handle)
                    End If
                    rows.Add(row)
                Next
                g.Rows.AddRange(rows.ToArray)
                For i As Integer = 0 To g.Columns.Count - 1
                    Dim col As GridColumn = ColumnOf(i)
                    If col IsNot Nothing Then
                        Dim so As DevExpress.Data.ColumnSortOrder = col.SortOrder
                        g.Columns(i).HeaderCell.SortGlyphDirection = If(so = DevExpress.Data.ColumnSortOrder.Ascending, SortOrder.Ascending, If(so = DevExpress.Data.ColumnSortOrder.Descending, SortOrder.Descending, SortOrder.None))
                    End If
                Next
            Finally
                mFilling = False
            End Try
            ShowGroupPanel()
            If mManager IsNot Nothing AndAlso mManager.Count > 0 Then
                ' When a filter hides the current row (not one being added), the first listed row is focused and current.
                Dim first As RowEntry = Entries.FirstOrDefault(Function(r) r.Handle >= 0)
                Dim cur As DataRowView = If(mManager.Position >= 0, TryCast(mManager.Current, DataRowView), Nothing)
                If first IsNot Nothing AndAlso Not mRowOf.ContainsKey(mManager.Position) AndAlso Not (cur IsNot Nothing AndAlso cur.IsNew) Then mManager.Position = first.Handle Else FocusGridRow(mManager.Position)
            End If
        End Sub

        Private Sub FillCells(row As DataGridViewRow, h As Integer)
            Dim g As DataGridView = Grid
            For i As Integer = 0 To g.Columns.Count - 1
                Dim col As GridColumn = ColumnOf(i)
                If col Is Nothing Then
                    row.Cells(i).Value = mSelected.Contains(RowKey(List(h)))
                    Continue For
                End If
                Dim v As Object = GetRowCellValue(h, col)
                If TypeOf g.Columns(i) Is DataGridViewCheckBoxColumn Then
                    row.Cells(i).Value = (TypeOf v Is Boolean AndAlso CBool(v))
                Else
                    row.Cells(i).Value = DisplayText(col, v)
                End If
                row.Cells(i).Style.BackColor = Color.Empty : row.Cells(i).Style.ForeColor = Color.Empty
                For Each fc As DevExpress.XtraGrid.StyleFormatCondition In FormatConditions
                    If fc.Column Is col AndAlso fc.Matches(v) Then
                        row.Cells(i).Style.BackColor = fc.Appearance.BackColor : row.Cells(i).Style.ForeColor = fc.Appearance.ForeColor
                    End If
                Next
            Next
            row.DefaultCellStyle.BackColor = Color.Empty : row.DefaultCellStyle.ForeColor = Color.Empty
        End Sub

        Private Sub RefreshRow(h As Integer)
            If Grid Is Nothing OrElse mFilling OrElse Not mRowOf.ContainsKey(h) Then
                If Grid IsNot Nothing AndAlso Not mFilling AndAlso IsDataRow(h) AndAlso Not mRowOf.ContainsKey(h) Then RowsChanged()
                Return
            End If
            Dim idx As Integer = mRowOf(h) + If(OptionsView.ShowAutoFilterRow, 1, 0)
            If idx >= Grid.Rows.Count Then Return
            mFilling = True
            Try
                FillCells(Grid.Rows(idx), h)
            Finally
                mFilling = False
            End Try
        End Sub

        Private Sub FocusGridRow(h As Integer)
            Dim g As DataGridView = Grid
            If g Is Nothing OrElse Not mRowOf.ContainsKey(h) OrElse g.Columns.Count = 0 Then Return
            Dim idx As Integer = mRowOf(h) + If(OptionsView.ShowAutoFilterRow, 1, 0)
            If idx >= g.Rows.Count Then Return
            If g.CurrentCell IsNot Nothing AndAlso g.CurrentCell.RowIndex = idx Then Return
            mFilling = True
            Try
                Dim ci As Integer = If(g.CurrentCell IsNot Nothing, g.CurrentCell.ColumnIndex, 0)
                If ci >= g.Columns.Count OrElse Not g.Columns(ci).Visible Then ci = 0
                g.CurrentCell = g.Rows(idx).Cells(ci)
            Catch ex As Exception
            Finally
                mFilling = False
            End Try
        End Sub

        Private Sub ShowGroupPanel()
            Dim p As FlowLayoutPanel = mGrid.GroupPanel
            p.SuspendLayout()
            p.Controls.Clear()
            If GroupedColumns.Count = 0 Then
                p.Controls.Add(New Label With {.Text = "Right-click a column header to group by that column", .AutoSize = True, .ForeColor = Color.White, .Margin = New Padding(3, 5, 3, 3)})
            End If
            For Each c As GridColumn In GroupedColumns
                Dim col As GridColumn = c
                Dim b As New Button With {.Text = col.GetCaption & "  x", .AutoSize = True, .FlatStyle = FlatStyle.Flat, .BackColor = SystemColors.Control, .Height = 22}
                AddHandler b.Click, Sub(s, e) SetGroup(col, -1)
                p.Controls.Add(b)
            Next
            p.ResumeLayout()
        End Sub
#End Region

#Region " DataGridView events "
        Private Sub Hook()
            Dim g As DataGridView = Grid
            AddHandler g.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
            AddHandler g.CellValueChanged, AddressOf Grid_CellValueChanged
            AddHandler g.CellContentClick, AddressOf Grid_CellContentClick
            AddHandler g.ColumnHeaderMouseClick, AddressOf Grid_HeaderClick
            AddHandler g.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
            AddHandler g.ColumnDisplayIndexChanged, AddressOf Grid_ColumnDisplayIndexChanged
            AddHandler g.CellBeginEdit, AddressOf Grid_CellBeginEdit
            AddHandler g.CellClick, AddressOf Grid_CellClick
            AddHandler g.EditingControlShowing, AddressOf Grid_EditingControlShowing
            AddHandler g.DataError, AddressOf Grid_DataError
            AddHandler g.CellPainting, AddressOf Grid_CellPainting
            AddHandler mGrid.FindBox.TextChanged, AddressOf FindTextChanged
            AddHandler g.VisibleChanged, AddressOf Grid_Shown
            AddHandler g.HandleCreated, AddressOf Grid_Shown
            AddHandler g.Enter, AddressOf Grid_Shown
        End Sub

        Private Sub Unhook()
            Dim g As DataGridView = Grid
            RemoveHandler g.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
            RemoveHandler g.CellValueChanged, AddressOf Grid_CellValueChanged
            RemoveHandler g.CellContentClick, AddressOf Grid_CellContentClick
            RemoveHandler g.ColumnHeaderMouseClick, AddressOf Grid_HeaderClick
            RemoveHandler g.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
            RemoveHandler g.ColumnDisplayIndexChanged, AddressOf Grid_ColumnDisplayIndexChanged
            RemoveHandler g.CellBeginEdit, AddressOf Grid_CellBeginEdit
            RemoveHandler g.CellClick, AddressOf Grid_CellClick
            RemoveHandler g.EditingControlShowing, AddressOf Grid_EditingControlShowing
            RemoveHandler g.DataError, AddressOf Grid_DataError
            RemoveHandler g.CellPainting, AddressOf Grid_CellPainting
            RemoveHandler mGrid.FindBox.TextChanged, AddressOf FindTextChanged
        End Sub

        Private Function EntryAt(rowIndex As Integer) As RowEntry
            If Grid Is Nothing OrElse rowIndex < 0 OrElse rowIndex >= Grid.Rows.Count Then Return Nothing
            Return TryCast(Grid.Rows(rowIndex).Tag, RowEntry)
        End Function

        ' Only the user's row changes (the grid has the focus or a mouse button is down) move the data source;
        ' the DataGridView also moves its current cell by itself when it is rebuilt or shown.
        Private Sub Grid_CurrentCellChanged(sender As Object, e As System.EventArgs)
            If mFilling OrElse Grid.CurrentCell Is Nothing OrElse mManager Is Nothing Then Return
            If Not Grid.ContainsFocus AndAlso Control.MouseButtons = MouseButtons.None Then Return
            If mFilterEnter Then mFilterEnter = False : Grid.BeginInvoke(New MethodInvoker(Sub() FocusGridRow(mManager.Position))) : Return
            Dim r As RowEntry = EntryAt(Grid.CurrentCell.RowIndex)
            If r Is Nothing OrElse r.Handle < 0 OrElse r.Handle >= mManager.Count Then Return
            If mManager.Position <> r.Handle Then
                mFilling = True
                Try
                    mManager.Position = r.Handle
                Finally
                    mFilling = False
                End Try
            End If
            ' In RowSelect mode the selection is rebuilt at each move from the DataGridView's
            ' selected rows, which is always one row because its MultiSelect is off. Rows added by
            ' SelectRow or SelectAll are therefore dropped once the user moves. DevExpress instead
            ' extends the selection with Ctrl or Shift clicks.
            If OptionsSelection.MultiSelect AndAlso Not CheckSelect Then
                mSelected.Clear()
                For Each row As DataGridViewRow In Grid.SelectedRows
                    Dim se As RowEntry = TryCast(row.Tag, RowEntry)
                    If se IsNot Nothing AndAlso se.Handle >= 0 Then mSelected.Add(RowKey(List(se.Handle)))
                Next
            End If
        End Sub

        ' The DataGridView makes its first line current when shown; focus the data source's row instead. A click in the
        ' auto-filter row (the grid takes the focus first) keeps its cell.
        Private Sub Grid_Shown(sender As Object, e As System.EventArgs)
            If Grid.IsHandleCreated Then Grid.BeginInvoke(New MethodInvoker(Sub() If mManager IsNot Nothing AndAlso mManager.Count > 0 AndAlso Not (Grid.ContainsFocus AndAlso Grid.CurrentCell IsNot Nothing AndAlso Grid.CurrentCell.OwningRow.Tag Is FilterRowTag) Then FocusGridRow(mManager.Position)))
        End Sub

        ' Mono's check-box cell keeps a click in its editing value, not marked dirty, until the current cell moves; the
        ' tick is committed at once, so the selection and the row have it.
        Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If Grid.IsCurrentCellInEditMode AndAlso TypeOf Grid.CurrentCell Is DataGridViewCheckBoxCell Then Grid.EndEdit()
        End Sub

        Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If mFilling OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim cell As DataGridViewCell = Grid.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim col As GridColumn = ColumnOf(e.ColumnIndex)
            If Grid.Rows(e.RowIndex).Tag Is FilterRowTag Then
                If col IsNot Nothing Then
                    Dim txt As String = If(cell.Value, "").ToString
                    If txt = "" Then mFilters.Remove(col) Else mFilters(col) = txt
                    Grid.BeginInvoke(New MethodInvoker(AddressOf RowsChanged))
                End If
                Return
            End If
            Dim r As RowEntry = EntryAt(e.RowIndex)
            If r Is Nothing OrElse r.Handle < 0 Then Return
            If col Is Nothing Then
                If CBool(If(cell.Value, False)) Then mSelected.Add(RowKey(List(r.Handle))) Else mSelected.Remove(RowKey(List(r.Handle)))
                Return
            End If
            Try
                Dim v As Object = cell.Value
                If TypeOf col.ColumnEdit Is RepositoryItemImageComboBox AndAlso v IsNot Nothing Then
                    Dim it As ImageComboBoxItem = CType(col.ColumnEdit, RepositoryItemImageComboBox).Items.FirstOrDefault(Function(x) x.ToString = v.ToString)
                    If it IsNot Nothing Then v = it.Value
                End If
                SetRowCellValue(r.Handle, col, v)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Invalid Value", MessageBoxButtons.OK, MessageBoxIcon.Error)
                RefreshRow(r.Handle)
            End Try
        End Sub

        Private Sub Grid_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        Private Sub Grid_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            If mHooked.Add(e.Control) Then
                AddHandler e.Control.KeyPress, Sub(s, k) mGrid.RaiseEditorKeyPress(k)
                AddHandler e.Control.PreviewKeyDown, AddressOf Editor_PreviewKeyDown
            End If
        End Sub

        ' Enter in the auto-filter row applies its filter (as Tab does); the line the DataGridView then moves down to
        ' is not picked.
        Private Sub Editor_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs)
            mFilterEnter = e.KeyCode = Keys.Enter AndAlso Grid.CurrentCell IsNot Nothing AndAlso Grid.CurrentCell.OwningRow.Tag Is FilterRowTag
            If mFilterEnter Then Grid.BeginInvoke(New MethodInvoker(Sub() mFilterEnter = False))
        End Sub

        Private Shared Function IsListEditor(ri As RepositoryItem) As Boolean
            Return TypeOf ri Is RepositoryItemComboBox OrElse TypeOf ri Is RepositoryItemLookUpEdit
        End Function

        Private Sub Grid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim col As GridColumn = ColumnOf(e.ColumnIndex)
            If Grid.Rows(e.RowIndex).Tag Is FilterRowTag Then Return
            ' Image-combo and lookup columns never open an in-cell editor in this stub; their
            ' value is picked from the menu that Grid_CellClick drops, where DevExpress opens the
            ' editor's own drop-down.
            If col IsNot Nothing AndAlso (Not CanEdit(col) OrElse TypeOf col.ColumnEdit Is RepositoryItemImageComboBox OrElse TypeOf col.ColumnEdit Is RepositoryItemLookUpEdit) Then e.Cancel = True
        End Sub

        ' A click on an editable cell of a list column drops its list (the current Items / lookup rows).
        Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim col As GridColumn = ColumnOf(e.ColumnIndex)
            Dim r As RowEntry = EntryAt(e.RowIndex)
            If col Is Nothing OrElse r Is Nothing OrElse r.Handle < 0 OrElse Not IsListEditor(col.ColumnEdit) OrElse Not CanEdit(col) Then Return
            Dim m As New ContextMenuStrip
            Dim h As Integer = r.Handle
            Dim pick As Action(Of Object) = Sub(v)
                                                If Grid.IsCurrentCellInEditMode Then Grid.CancelEdit() : Grid.EndEdit()
                                                Try
                                                    SetRowCellValue(h, col, v)
                                                Catch ex As Exception
                                                    MessageBox.Show(ex.Message, "Invalid Value", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                End Try
                                            End Sub
            If TypeOf col.ColumnEdit Is RepositoryItemImageComboBox Then
                Dim ri As RepositoryItemImageComboBox = CType(col.ColumnEdit, RepositoryItemImageComboBox)
                For Each it As ImageComboBoxItem In ri.Items
                    Dim v As Object = it.Value
                    m.Items.Add(it.ToString, ri.GetImage(v), Sub(s, a) pick(v))
                Next
            ElseIf TypeOf col.ColumnEdit Is RepositoryItemComboBox Then
                For Each it As Object In CType(col.ColumnEdit, RepositoryItemComboBox).Items
                    Dim v As Object = it
                    m.Items.Add(EditValues.DisplayText(it), Nothing, Sub(s, a) pick(v))
                Next
            Else
                Dim lu As RepositoryItemLookUpEdit = CType(col.ColumnEdit, RepositoryItemLookUpEdit)
                Dim rows As IList = lu.GetRows()
                If rows IsNot Nothing Then
                    For Each row As Object In rows
                        Dim v As Object = lu.GetRowValue(row, lu.ValueMember)
                        m.Items.Add(EditValues.DisplayText(lu.GetRowValue(row, lu.DisplayMember)), Nothing, Sub(s, a) pick(v))
                    Next
                End If
            End If
            If m.Items.Count = 0 Then Return
            Dim rect As Rectangle = Grid.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            m.Show(Grid, New Point(rect.Left, rect.Bottom))
        End Sub

        Private Sub Grid_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col As GridColumn = ColumnOf(e.ColumnIndex)
            Dim r As RowEntry = EntryAt(e.RowIndex)
            If col Is Nothing OrElse r Is Nothing OrElse r.Handle < 0 OrElse Not TypeOf col.ColumnEdit Is RepositoryItemImageComboBox Then Return
            Dim img As Image = CType(col.ColumnEdit, RepositoryItemImageComboBox).GetImage(GetRowCellValue(r.Handle, col))
            If img Is Nothing Then Return
            e.Paint(e.CellBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.ContentForeground)
            e.Graphics.DrawImage(img, e.CellBounds.Left + 2, e.CellBounds.Top + (e.CellBounds.Height - img.Height) \ 2, img.Width, img.Height)
            TextRenderer.DrawText(e.Graphics, If(e.FormattedValue, "").ToString, e.CellStyle.Font, New Rectangle(e.CellBounds.Left + img.Width + 4, e.CellBounds.Top, e.CellBounds.Width - img.Width - 4, e.CellBounds.Height),
                                  If(Grid.Rows(e.RowIndex).Selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            e.Handled = True
        End Sub

        Private Sub Grid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If mFilling Then Return
            Dim col As GridColumn = TryCast(e.Column.Tag, GridColumn)
            If col IsNot Nothing Then
                col.View = Nothing : col.Width = e.Column.Width : col.View = Me
            End If
        End Sub

        Private Sub Grid_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If mFilling Then Return
            Dim g As DataGridView = Grid
            Dim ordered As List(Of DataGridViewColumn) = g.Columns.Cast(Of DataGridViewColumn).Where(Function(c) TypeOf c.Tag Is GridColumn).OrderBy(Function(c) c.DisplayIndex).ToList
            Dim saved As Boolean = mFilling
            mFilling = True
            Try
                For i As Integer = 0 To ordered.Count - 1
                    Dim gc As GridColumn = CType(ordered(i).Tag, GridColumn)
                    gc.View = Nothing : gc.VisibleIndex = i : gc.View = Me
                Next
            Finally
                mFilling = saved
            End Try
        End Sub

        Private Sub Grid_HeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim col As GridColumn = ColumnOf(e.ColumnIndex)
            If col Is Nothing Then
                If CheckSelect AndAlso e.Button = MouseButtons.Left Then
                    If SelectedRowsCount = RowCount Then ClearSelection() Else SelectAll()
                End If
                Return
            End If
            If e.Button = MouseButtons.Right Then
                ShowHeaderMenu(col, Grid.PointToClient(Control.MousePosition))
            ElseIf e.Button = MouseButtons.Left AndAlso OptionsCustomization.AllowSort Then
                Dim nextOrder As DevExpress.Data.ColumnSortOrder = If(col.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Data.ColumnSortOrder.Ascending)
                If (Control.ModifierKeys And Keys.Control) = Keys.Control Then nextOrder = DevExpress.Data.ColumnSortOrder.None
                If (Control.ModifierKeys And Keys.Shift) <> Keys.Shift Then
                    For Each si As GridColumnSortInfo In SortInfo.ToList
                        If si.Column IsNot col AndAlso Not GroupedColumns.Contains(si.Column) Then SortInfo.Remove(si)
                    Next
                End If
                col.SortOrder = nextOrder
            End If
        End Sub

        ' The column header menu: sorting, grouping, group panel, hiding/showing columns, find panel, auto-filter row.
        Private Sub ShowHeaderMenu(col As GridColumn, pt As Point)
            Dim m As New ContextMenuStrip
            If OptionsCustomization.AllowSort Then
                m.Items.Add("Sort Ascending", Nothing, Sub(s, e) SortOnly(col, DevExpress.Data.ColumnSortOrder.Ascending))
                m.Items.Add("Sort Descending", Nothing, Sub(s, e) SortOnly(col, DevExpress.Data.ColumnSortOrder.Descending))
                m.Items.Add("Clear Sorting", Nothing, Sub(s, e) col.SortOrder = DevExpress.Data.ColumnSortOrder.None)
                m.Items.Add(New ToolStripSeparator)
            End If
            If OptionsCustomization.AllowGroup Then
                If GroupedColumns.Contains(col) Then
                    m.Items.Add("UnGroup", Nothing, Sub(s, e) SetGroup(col, -1))
                Else
                    m.Items.Add("Group By This Column", Nothing, Sub(s, e) SetGroup(col, GroupedColumns.Count))
                End If
                m.Items.Add(If(OptionsView.ShowGroupPanel, "Hide Group By Box", "Show Group By Box"), Nothing, Sub(s, e) OptionsView.ShowGroupPanel = Not OptionsView.ShowGroupPanel)
            End If
            m.Items.Add("Hide This Column", Nothing, Sub(s, e) col.Visible = False)
            Dim hidden As List(Of GridColumn) = Columns.Where(Function(c) Not c.Visible).ToList
            If hidden.Count > 0 Then
                Dim chooser As New ToolStripMenuItem("Show Column")
                For Each hc As GridColumn In hidden
                    Dim c As GridColumn = hc
                    chooser.DropDownItems.Add(c.GetCaption, Nothing, Sub(s, e) c.Visible = True)
                Next
                m.Items.Add(chooser)
            End If
            m.Items.Add(New ToolStripSeparator)
            m.Items.Add(If(mFindVisible, "Hide Find Panel", "Show Find Panel"), Nothing, Sub(s, e) If mFindVisible Then HideFindPanel() Else ShowFindPanel())
            m.Items.Add(If(OptionsView.ShowAutoFilterRow, "Hide Auto Filter Row", "Show Auto Filter Row"), Nothing, Sub(s, e) OptionsView.ShowAutoFilterRow = Not OptionsView.ShowAutoFilterRow)
            m.Show(Grid, pt)
        End Sub

        Private Sub SortOnly(col As GridColumn, order As DevExpress.Data.ColumnSortOrder)
            For Each si As GridColumnSortInfo In SortInfo.ToList
                If si.Column IsNot col AndAlso Not GroupedColumns.Contains(si.Column) Then SortInfo.Remove(si)
            Next
            col.SortOrder = order
        End Sub

        Private Sub FindTextChanged(sender As Object, e As System.EventArgs)
            If mFindVisible Then RowsChanged()
        End Sub
#End Region

#Region " layout in the registry "
        ''' <summary>
        ''' The layout is kept in this stub's own format, not the DevExpress layout serialization.
        ''' Every value under the key is deleted first. Each column then gets one value, named by
        ''' its Name or else its FieldName, holding VisibleIndex;Width;SortOrder;sort
        ''' position;GroupIndex. The ~ShowGroupPanel and ~ShowAutoFilterRow values are stored as 0
        ''' or 1.
        ''' </summary>
        Public Overrides Sub SaveLayoutToRegistry(path As String)
            Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(path)
                For Each n As String In k.GetValueNames
                    k.DeleteValue(n, False)
                Next
                For Each c As GridColumn In Columns
                    Dim so As Integer = CInt(c.SortOrder)
                    Dim si As Integer = SortInfo.ToList.FindIndex(Function(s) s.Column Is c)
                    k.SetValue(ColumnKey(c), String.Join(";", c.VisibleIndex, c.Width, so, si, c.GroupIndex))
                Next
                k.SetValue("~ShowGroupPanel", If(OptionsView.ShowGroupPanel, 1, 0))
                k.SetValue("~ShowAutoFilterRow", If(OptionsView.ShowAutoFilterRow, 1, 0))
            End Using
        End Sub

        Public Overrides Sub RestoreLayoutFromRegistry(path As String)
            Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(path)
                If k Is Nothing Then Return
                Dim sorts As New SortedDictionary(Of Integer, GridColumnSortInfo)
                Dim groups As New SortedDictionary(Of Integer, GridColumn)
                BeginInit()
                Try
                    For Each c As GridColumn In Columns
                        Dim s As String = TryCast(k.GetValue(ColumnKey(c)), String)
                        If s Is Nothing Then Continue For
                        Dim p As String() = s.Split(";"c)
                        If p.Length < 5 Then Continue For
                        c.VisibleIndex = CInt(p(0))
                        c.Width = CInt(p(1))
                        If CInt(p(3)) >= 0 Then sorts(CInt(p(3))) = New GridColumnSortInfo(c, CType(CInt(p(2)), DevExpress.Data.ColumnSortOrder))
                        If CInt(p(4)) >= 0 Then groups(CInt(p(4))) = c
                    Next
                    SortInfo.Clear()
                    For Each si As GridColumnSortInfo In sorts.Values
                        SortInfo.Add(si)
                    Next
                    GroupedColumns.Clear()
                    GroupedColumns.AddRange(groups.Values)
                    If k.GetValue("~ShowGroupPanel") IsNot Nothing Then OptionsView.ShowGroupPanel = CInt(k.GetValue("~ShowGroupPanel")) <> 0
                    If k.GetValue("~ShowAutoFilterRow") IsNot Nothing Then OptionsView.ShowAutoFilterRow = CInt(k.GetValue("~ShowAutoFilterRow")) <> 0
                Finally
                    EndInit()
                End Try
                LayoutChanged()
            End Using
        End Sub

        Private Shared Function ColumnKey(c As GridColumn) As String
            Return If(c.Name <> "", c.Name, c.FieldName)
        End Function
#End Region
    End Class

End Namespace

Namespace DevExpress.XtraPrinting

    ' Prints a grid view as it shows it: the visible columns' captions, then its lines (group lines included),
    ' columns scaled to the page width (landscape when wide), as many pages as needed.
    Public Class GridPrintDocument
        Inherits PrintDocument
        Private ReadOnly mView As DevExpress.XtraGrid.Views.Grid.GridView
        Private mCols As List(Of DevExpress.XtraGrid.Columns.GridColumn)
        Private mNext As Integer
        Private mPage As Integer

        Public Sub New(view As DevExpress.XtraGrid.Views.Grid.GridView)
            mView = view
            DocumentName = If(view.Name <> "", view.Name, "Grid")
            Reset()
        End Sub

        Public ReadOnly Property Landscape As Boolean
            Get
                Return mCols.Sum(Function(c) c.Width) > 700
            End Get
        End Property

        Friend Sub Reset()
            mCols = mView.VisibleColumns
            mNext = 0 : mPage = 0
        End Sub

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            MyBase.OnBeginPrint(e)
            Reset()
        End Sub

        Protected Overrides Sub OnQueryPageSettings(e As QueryPageSettingsEventArgs)
            MyBase.OnQueryPageSettings(e)
            e.PageSettings.Landscape = Landscape
        End Sub

        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            e.HasMorePages = RenderPage(e.Graphics, e.MarginBounds)
        End Sub

        ' Pages drawn on bitmaps (letter size, 100 dpi, 1 inch margins), for the preview without a printer.
        Public Function RenderPages() As List(Of Bitmap)
            Reset()
            Dim pages As New List(Of Bitmap)
            Dim w As Integer = If(Landscape, 1100, 850), h As Integer = If(Landscape, 850, 1100)
            Do
                Dim bmp As New Bitmap(w, h)
                Dim more As Boolean
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    more = RenderPage(g, New Rectangle(100, 100, w - 200, h - 200))
                End Using
                pages.Add(bmp)
                If Not more Then Exit Do
            Loop
            Return pages
        End Function

        ' Draws the next page; True when more lines remain.
        Friend Function RenderPage(g As Graphics, b As Rectangle) As Boolean
            Dim total As Integer = Math.Max(1, mCols.Sum(Function(c) c.Width))
            Dim scale As Single = Math.Min(1.0F, CSng(b.Width) / total)
            Using f As New Font("Arial", 8.0F * Math.Max(0.6F, scale)), fb As New Font("Arial", 8.0F * Math.Max(0.6F, scale), FontStyle.Bold)
                Dim lineH As Integer = CInt(fb.GetHeight(g)) + 4
                Dim y As Integer = b.Top
                Dim x As Single = b.Left
                mPage += 1
                g.FillRectangle(Brushes.LightGray, b.Left, y, CInt(total * scale), lineH)
                For Each c As DevExpress.XtraGrid.Columns.GridColumn In mCols
                    Dim w As Single = c.Width * scale
                    g.DrawString(c.GetCaption, fb, Brushes.Black, New RectangleF(x + 2, y + 2, w - 4, lineH - 2))
                    x += w
                Next
                y += lineH
                Dim fmt As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                While mNext < mView.Entries.Count AndAlso y + lineH <= b.Bottom
                    Dim r As DevExpress.XtraGrid.Views.Grid.GridView.RowEntry = mView.Entries(mNext)
                    x = b.Left
                    If r.Handle < 0 Then
                        g.DrawString(r.Text, fb, Brushes.Black, New RectangleF(x + 2, y + 2, total * scale, lineH - 2), fmt)
                    Else
                        For Each c As DevExpress.XtraGrid.Columns.GridColumn In mCols
                            Dim w As Single = c.Width * scale
                            g.DrawString(mView.GetRowCellDisplayText(r.Handle, c), f, Brushes.Black, New RectangleF(x + 2, y + 2, w - 4, lineH - 2), fmt)
                            x += w
                        Next
                    End If
                    g.DrawLine(Pens.Silver, b.Left, y + lineH - 1, b.Left + total * scale, y + lineH - 1)
                    y += lineH
                    mNext += 1
                End While
                g.DrawString("Page " & mPage, f, Brushes.Black, b.Left, b.Bottom + 4)
            End Using
            Return mNext < mView.Entries.Count
        End Function
    End Class

    ' The print preview window of a grid: its pages, page buttons, and Print (to the chosen printer).
    Public Class GridPrintPreviewForm
        Inherits Form
        Private ReadOnly mDoc As GridPrintDocument
        Private ReadOnly mBox As New PictureBox With {.SizeMode = PictureBoxSizeMode.AutoSize}
        Private ReadOnly mLabel As New ToolStripLabel
        Private mIndex As Integer
        Public ReadOnly Property Pages As List(Of Bitmap)

        Public Sub New(doc As GridPrintDocument)
            mDoc = doc
            Pages = doc.RenderPages()
            Text = "Print Preview - " & doc.DocumentName
            Size = New Size(1000, 760)
            StartPosition = FormStartPosition.CenterScreen
            Dim scroll As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = SystemColors.AppWorkspace}
            mBox.Location = New Point(10, 10)
            scroll.Controls.Add(mBox)
            Dim bar As New ToolStrip
            bar.Items.Add("Print...", Nothing, Sub(s, e) PrintIt())
            bar.Items.Add(New ToolStripSeparator)
            bar.Items.Add("< Previous", Nothing, Sub(s, e) ShowPage(mIndex - 1))
            bar.Items.Add(mLabel)
            bar.Items.Add("Next >", Nothing, Sub(s, e) ShowPage(mIndex + 1))
            bar.Items.Add(New ToolStripSeparator)
            bar.Items.Add("Close", Nothing, Sub(s, e) Close())
            Controls.Add(scroll)
            Controls.Add(bar)
            ShowPage(0)
        End Sub

        Public Sub ShowPage(index As Integer)
            mIndex = Math.Max(0, Math.Min(Pages.Count - 1, index))
            mBox.Image = Pages(mIndex)
            mLabel.Text = "Page " & (mIndex + 1) & " of " & Pages.Count
        End Sub

        Public Sub PrintIt()
            Try
                Using dlg As New PrintDialog With {.Document = mDoc, .UseEXDialog = True}
                    If dlg.ShowDialog(Me) = DialogResult.OK Then mDoc.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
    End Class

End Namespace
