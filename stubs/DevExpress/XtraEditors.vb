' Stand-in for DevExpress.XtraEditors (DevExpress WinForms) data editors: TextEdit, ButtonEdit, MemoEdit,
' ComboBoxEdit, ImageComboBoxEdit, DateEdit, CalcEdit, SpinEdit, CheckEdit, RadioGroup. Each is a UserControl
' around a System.Windows.Forms control; EditValue/Text/SelectedIndex/Checked raise their Changed events and
' accept DBNull. Mono's BindingSource.EndEdit does not pull control values (as .NET does), so an editor writes
' its bound values to the data source whenever its value differs from the source's.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ' Member order (and so the numeric values) as in DevExpress.
    Public Enum ImageLocation
        [Default] = 0
        TopCenter = 1
        TopLeft = 2
        TopRight = 3
        MiddleCenter = 4
        MiddleRight = 6
        BottomRight = 9
    End Enum

    ' Value helpers shared by the editors and the grid.
    Friend NotInheritable Class EditValues
        Public Shared Function IsEmpty(v As Object) As Boolean
            Return v Is Nothing OrElse IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v) = "")
        End Function

        Public Shared Function SameValue(a As Object, b As Object) As Boolean
            If IsEmpty(a) OrElse IsEmpty(b) Then Return IsEmpty(a) AndAlso IsEmpty(b)
            If a.Equals(b) Then Return True
            If Not TypeOf a Is String AndAlso Not TypeOf b Is String AndAlso IsNumeric(a) AndAlso IsNumeric(b) Then Return CDbl(a) = CDbl(b)
            If TypeOf a Is Date OrElse TypeOf b Is Date Then
                Dim da, db As Date
                If Date.TryParse(a.ToString, da) AndAlso Date.TryParse(b.ToString, db) Then Return da = db
            End If
            Return String.Equals(DisplayText(a), DisplayText(b))
        End Function

        Public Shared Function DisplayText(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Date Then
                Dim d As Date = CDate(v)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString, d.ToString("g"))
            End If
            Return v.ToString
        End Function

        ' .NET's CurrencyManager begins an edit of each item that becomes current (Mono's does not), so the
        ' current row keeps its place in a sorted or filtered view until its edit ends.
        Public Shared Sub EditCurrent(m As BindingManagerBase)
            If m Is Nothing OrElse m.Count = 0 OrElse m.Position < 0 Then Return
            Dim drv As DataRowView = TryCast(m.Current, DataRowView)
            If drv IsNot Nothing AndAlso Not drv.IsEdit AndAlso Not drv.IsNew AndAlso drv.Row.RowState <> DataRowState.Detached Then drv.BeginEdit()
        End Sub

        ' .NET's CurrencyManager shows the new current row in its bound controls before it raises CurrentChanged;
        ' Mono's does it on PositionChanged, after. So the controls read their row first, then its edit begins.
        Public Shared Sub CurrentChanged(sender As Object, e As System.EventArgs)
            Dim m As BindingManagerBase = TryCast(sender, BindingManagerBase)
            If m IsNot Nothing AndAlso m.Count > 0 AndAlso m.Position >= 0 Then
                For Each b As Binding In m.Bindings
                    Try
                        b.ReadValue()
                    Catch ex As Exception
                    End Try
                Next
            End If
            EditCurrent(m)
        End Sub

        ' When a Reset brings rows to a list with no current row, Mono's CurrencyManager raises PositionChanged
        ' while the position is still -1 (so a handler that reads Current fails, and the list event is lost);
        ' .NET makes the first row current first.
        Public Shared Sub PositionChanged(sender As Object, e As System.EventArgs)
            Dim m As BindingManagerBase = TryCast(sender, BindingManagerBase)
            If m IsNot Nothing AndAlso m.Position < 0 AndAlso m.Count > 0 Then m.Position = 0
            Dim w As ListWatch = Nothing
            If m IsNot Nothing AndAlso Watches.TryGetValue(m, w) Then w.Position = m.Position
        End Sub

        Private Shared Function HandlerField(name As String) As Reflection.FieldInfo
            Return GetType(BindingManagerBase).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        End Function

        ' Puts CurrentChanged and PositionChanged first among the manager's handlers (ahead of the BindingSource
        ' that forwards the events), and watches the manager's list.
        Public Shared Sub HookCurrent(m As BindingManagerBase)
            For Each kv In {New KeyValuePair(Of String, EventHandler)("onCurrentChangedHandler", AddressOf CurrentChanged), New KeyValuePair(Of String, EventHandler)("onPositionChangedHandler", AddressOf PositionChanged)}
                Dim fi As Reflection.FieldInfo = HandlerField(kv.Key)
                fi.SetValue(m, [Delegate].Combine(kv.Value, [Delegate].Remove(CType(fi.GetValue(m), EventHandler), kv.Value)))
            Next
            Dim cm As CurrencyManager = TryCast(m, CurrencyManager)
            Dim w As ListWatch = Nothing
            If cm IsNot Nothing AndAlso TypeOf cm.List Is IBindingList AndAlso Not Watches.TryGetValue(m, w) Then
                w = New ListWatch With {.Manager = cm, .Position = cm.Position, .Count = cm.Count}
                Watches.Add(m, w)
                AddHandler CType(cm.List, IBindingList).ListChanged, AddressOf w.ListChanged
                ' Ahead of the manager's own handler, which pushes the current row before it moves the position.
                If TypeOf cm.List Is BindingSource Then
                    Dim evs As EventHandlerList = CType(GetType(Component).GetProperty("Events", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(cm.List), EventHandlerList)
                    Dim key As Object = GetType(BindingSource).GetField("ListChangedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
                    evs(key) = [Delegate].Combine(New ListChangedEventHandler(AddressOf w.Clamp), evs(key))
                End If
            End If
        End Sub

        ' Mono's CurrencyManager leaves its bound controls as they were when its list becomes empty, raises no
        ' CurrentChanged when a Reset (a Filter) empties it, and no PositionChanged when the current last row is deleted.
        ' .NET clears the controls when there is no current row, and tells both changes. When a Reset (a Filter)
        ' leaves the position past the list's end, Mono's reads the row there and throws; .NET moves to the last row.
        Private Shared ReadOnly Watches As New Runtime.CompilerServices.ConditionalWeakTable(Of BindingManagerBase, ListWatch)

        Private Class ListWatch
            Public Manager As CurrencyManager
            Public Position As Integer
            Public Count As Integer

            Public Sub ListChanged(sender As Object, e As ListChangedEventArgs)
                Dim had As Integer = Count
                Count = Manager.Count
                If e.ListChangedType <> ListChangedType.Reset AndAlso e.ListChangedType <> ListChangedType.ItemDeleted Then Return
                If Manager.Count = 0 Then
                    For Each b As Binding In Manager.Bindings
                        Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(b.BindableComponent)(b.PropertyName)
                        If pd IsNot Nothing AndAlso Not pd.IsReadOnly Then pd.SetValue(b.BindableComponent, If(pd.PropertyType Is GetType(String), CObj(""), If(pd.PropertyType.IsValueType, Activator.CreateInstance(pd.PropertyType), Nothing)))
                    Next
                    If had > 0 AndAlso e.ListChangedType = ListChangedType.Reset Then Raise("onCurrentChangedHandler")
                ElseIf Manager.Position <> Position Then
                    Raise("onPositionChangedHandler")
                End If
            End Sub

            Public Sub Clamp(sender As Object, e As ListChangedEventArgs)
                If e.ListChangedType = ListChangedType.Reset AndAlso Manager.Count > 0 AndAlso Manager.Position >= Manager.Count Then
                    GetType(CurrencyManager).GetField("listposition", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Manager, Manager.Count - 1)
                End If
            End Sub

            Private Sub Raise(name As String)
                Dim h As EventHandler = CType(HandlerField(name).GetValue(Manager), EventHandler)
                If h IsNot Nothing Then h.Invoke(Manager, System.EventArgs.Empty)
            End Sub
        End Class

        ' A row added by AddNew becomes current, as .NET's BindingSource does (Mono's leaves Position where it was).
        Public Shared Sub FollowNewRow(m As BindingManagerBase, e As ListChangedEventArgs)
            If m Is Nothing OrElse e.ListChangedType <> ListChangedType.ItemAdded OrElse e.NewIndex < 0 OrElse e.NewIndex >= m.Count Then Return
            Dim cm As CurrencyManager = TryCast(m, CurrencyManager)
            Dim drv As DataRowView = If(cm Is Nothing, Nothing, TryCast(cm.List(e.NewIndex), DataRowView))
            If drv IsNot Nothing AndAlso drv.IsNew AndAlso m.Position <> e.NewIndex Then m.Position = e.NewIndex
        End Sub

        ' Writes the control's bound value to the current row when it differs from the row's value.
        ' Tag bindings only when Tag was set; the value bindings when the value changed.
        Public Shared Sub PushBindings(ctrl As Control, Optional tag As Boolean = False)
            For Each b As Binding In ctrl.DataBindings
                If (b.PropertyName = "Tag") <> tag Then Continue For
                Select Case b.PropertyName
                    Case "Text", "EditValue", "SelectedIndex", "Checked", "Tag"
                    Case Else : Continue For
                End Select
                If b.DataSourceUpdateMode = DataSourceUpdateMode.Never Then Continue For
                Try
                    Dim bm As BindingManagerBase = b.BindingManagerBase
                    If bm Is Nothing OrElse bm.Count = 0 OrElse bm.Position < 0 Then Continue For
                    Dim cur As Object = bm.Current
                    Dim pd As PropertyDescriptor = bm.GetItemProperties().Find(b.BindingMemberInfo.BindingField, True)
                    If pd Is Nothing OrElse pd.IsReadOnly Then Continue For
                    Dim cv As Object = TypeDescriptor.GetProperties(ctrl)(b.PropertyName).GetValue(ctrl)
                    If b.PropertyName = "SelectedIndex" AndAlso CInt(cv) < 0 Then cv = Nothing
                    If SameValue(cv, pd.GetValue(cur)) Then Continue For
                    ' Begin an edit as .NET's CurrencyManager does, so CancelEdit undoes it and EndEdit commits it.
                    Dim drv As DataRowView = TryCast(cur, DataRowView)
                    If drv IsNot Nothing AndAlso Not drv.IsEdit AndAlso Not drv.IsNew Then drv.BeginEdit()
                    ' Written here rather than by Binding.WriteValue, which Mono skips for controls without a handle.
                    Dim t As Type = If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType)
                    If IsEmpty(cv) Then
                        cv = If(t Is GetType(String) AndAlso TypeOf cv Is String, CObj(""), DBNull.Value)
                    ElseIf Not t.IsInstanceOfType(cv) Then
                        If TypeOf cv Is String Then
                            cv = TypeDescriptor.GetConverter(t).ConvertFromString(Nothing, Globalization.CultureInfo.CurrentCulture, CStr(cv))
                        Else
                            cv = Convert.ChangeType(cv, t, Globalization.CultureInfo.CurrentCulture)
                        End If
                    End If
                    pd.SetValue(cur, cv)
                Catch ex As Exception
                End Try
            Next
        End Sub
    End Class

    ' Mono's Binding ignores formattingEnabled and cannot turn DBNull into an Integer, so "SelectedIndex"
    ' is described to bindings as an Object property that takes DBNull as -1 (the CLR property stays Integer).
    Friend Class NullableIndexProvider
        Inherits TypeDescriptionProvider
        Public Sub New()
            MyBase.New(TypeDescriptor.GetProvider(GetType(Object)))
        End Sub
        Public Overrides Function GetTypeDescriptor(objectType As Type, instance As Object) As ICustomTypeDescriptor
            Return New IndexDescriptor(MyBase.GetTypeDescriptor(objectType, instance))
        End Function

        Private Class IndexDescriptor
            Inherits CustomTypeDescriptor
            Public Sub New(parent As ICustomTypeDescriptor)
                MyBase.New(parent)
            End Sub
            Public Overrides Function GetProperties() As PropertyDescriptorCollection
                Return Wrap(MyBase.GetProperties())
            End Function
            Public Overrides Function GetProperties(attributes As Attribute()) As PropertyDescriptorCollection
                Return Wrap(MyBase.GetProperties(attributes))
            End Function
            Private Shared Function Wrap(pds As PropertyDescriptorCollection) As PropertyDescriptorCollection
                Return New PropertyDescriptorCollection(pds.Cast(Of PropertyDescriptor).Select(Function(p) If(p.Name = "SelectedIndex" AndAlso p.PropertyType Is GetType(Integer), New IndexProperty(p), p)).ToArray)
            End Function
        End Class

        Private Class IndexProperty
            Inherits PropertyDescriptor
            Private ReadOnly mInner As PropertyDescriptor
            Public Sub New(inner As PropertyDescriptor)
                MyBase.New(inner)
                mInner = inner
            End Sub
            Public Overrides ReadOnly Property ComponentType As Type
                Get
                    Return mInner.ComponentType
                End Get
            End Property
            Public Overrides ReadOnly Property IsReadOnly As Boolean
                Get
                    Return False
                End Get
            End Property
            Public Overrides ReadOnly Property PropertyType As Type
                Get
                    Return GetType(Object)
                End Get
            End Property
            Public Overrides Function GetValue(component As Object) As Object
                Return mInner.GetValue(component)
            End Function
            Public Overrides Sub SetValue(component As Object, value As Object)
                mInner.SetValue(component, If(EditValues.IsEmpty(value), -1, CInt(value)))
            End Sub
            Public Overrides Function CanResetValue(component As Object) As Boolean
                Return False
            End Function
            Public Overrides Sub ResetValue(component As Object)
            End Sub
            Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
                Return False
            End Function
        End Class
    End Class

    <DefaultBindingProperty("EditValue")>
    Public MustInherit Class BaseEdit
        Inherits UserControl

        Protected mProps As RepositoryItem
        Protected mValue As Object
        Protected mShowing As Boolean
        Private mTip As DevExpress.Utils.SuperToolTip
        Private mToolTip As ToolTip
        Public Event EditValueChanged As EventHandler
        Public Property MenuManager As Object
        Public Property StyleController As Object

        Public Sub New()
            mProps = CreateProperties()
            AddHandler mProps.Changed, Sub(s, e) ApplyProperties()
            AddHandler DataBindings.CollectionChanged, Sub(s, e) HookLists()
            MyBase.Size = New Size(100, 20)
        End Sub

        Protected MustOverride Function CreateProperties() As RepositoryItem
        Protected Overridable Sub ApplyProperties()
        End Sub
        ' Shows mValue in the inner control.
        Protected Overridable Sub ShowValue()
        End Sub

        <Bindable(True), Browsable(True)>
        Public Overridable Property EditValue As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                Dim changed As Boolean = Not EditValues.SameValue(mValue, value) OrElse (mValue Is Nothing) <> (value Is Nothing)
                mValue = value
                mShowing = True
                Try
                    ShowValue()
                Finally
                    mShowing = False
                End Try
                If changed Then OnEditValueChanged()
            End Set
        End Property

        ' Called after the value changed, from code, a binding or the user.
        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, System.EventArgs.Empty)
            EditValues.PushBindings(Me)
        End Sub

        ' The user changed the value in the inner control.
        Protected Sub SetValueFromUser(v As Object)
            If mShowing Then Return
            Dim changed As Boolean = Not EditValues.SameValue(mValue, v)
            mValue = v
            If changed Then OnEditValueChanged()
        End Sub

        ' A bound Tag reaches the row as .NET's EndCurrentEdit would take it.
        <Bindable(True)>
        Public Shadows Property Tag As Object
            Get
                Return MyBase.Tag
            End Get
            Set(value As Object)
                MyBase.Tag = value
                EditValues.PushBindings(Me, True)
            End Set
        End Property

        Public Property SuperTip As DevExpress.Utils.SuperToolTip
            Get
                Return mTip
            End Get
            Set(value As DevExpress.Utils.SuperToolTip)
                mTip = value
                If mToolTip Is Nothing Then mToolTip = New ToolTip
                Dim s As String = If(value Is Nothing, "", value.ToString)
                ' The tip is shown as a plain WinForms ToolTip with the value's ToString.
                ' DevExpress shows a SuperToolTip's title and items in its own formatted tooltip.
                mToolTip.SetToolTip(Me, s)
                For Each c As Control In Controls
                    mToolTip.SetToolTip(c, s)
                Next
            End Set
        End Property

        ' Forwards the user's mouse/keyboard actions on the inner control to this editor.
        Protected Sub Forward(c As Control)
            AddHandler c.Click, Sub(s, e) OnClick(e)
            AddHandler c.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler c.MouseClick, Sub(s, e) OnMouseClick(e)
            AddHandler c.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler c.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler c.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler c.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler c.KeyUp, Sub(s, e) OnKeyUp(e)
        End Sub

        Protected Overridable ReadOnly Property FocusTarget As Control
            Get
                Return If(Controls.Count > 0, Controls(0), Nothing)
            End Get
        End Property

        Protected Overrides Sub OnGotFocus(e As System.EventArgs)
            MyBase.OnGotFocus(e)
            Dim t As Control = FocusTarget
            If t IsNot Nothing AndAlso t.CanFocus Then t.Focus()
        End Sub

        ' Mono's Binding cancels the focus change when it cannot parse the text ("" for a number or date);
        ' .NET takes "" as DBNull. The editor writes its value itself when it changes, so the refusal is not kept.
        Protected Overrides Sub OnValidating(e As System.ComponentModel.CancelEventArgs)
            MyBase.OnValidating(e)
            ' Whatever a Validating handler puts in e.Cancel is set back to False here, so focus
            ' always leaves the editor. In DevExpress, as in WinForms, a handler that sets
            ' e.Cancel to True keeps the focus in the control.
            e.Cancel = False
        End Sub

        ' Mono's CurrencyManager stops pushing a changed current row to its controls after the first EndEdit;
        ' .NET pushes it. The editor re-reads its bindings when its row changes.
        Private ReadOnly mLists As New List(Of IBindingList)

        Protected Overrides Sub OnBindingContextChanged(e As System.EventArgs)
            MyBase.OnBindingContextChanged(e)
            HookLists()
        End Sub

        Private Sub HookLists()
            If mLists Is Nothing Then Return
            For Each b As Binding In DataBindings
                Dim cm As CurrencyManager = TryCast(b.BindingManagerBase, CurrencyManager)
                Dim l As IBindingList = TryCast(If(cm Is Nothing, Nothing, cm.List), IBindingList)
                If l IsNot Nothing AndAlso Not mLists.Contains(l) Then
                    mLists.Add(l)
                    AddHandler l.ListChanged, AddressOf SourceListChanged
                    EditValues.HookCurrent(cm)
                    EditValues.EditCurrent(cm)
                End If
            Next
        End Sub

        Private Sub SourceListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType <> ListChangedType.ItemChanged Then Return
            For Each b As Binding In DataBindings
                Dim cm As CurrencyManager = TryCast(b.BindingManagerBase, CurrencyManager)
                If cm Is Nothing OrElse cm.List IsNot sender OrElse cm.Position <> e.NewIndex Then Continue For
                Try
                    b.ReadValue()
                Catch ex As Exception
                End Try
            Next
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit
        Protected WithEvents mBox As TextBox

        Public Sub New()
            mBox = New TextBox With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.FixedSingle}
            Controls.Add(mBox)
            Forward(mBox)
            ApplyProperties()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(mProps, RepositoryItemTextEdit)
            End Get
        End Property

        Public Property UseOptimizedRendering As Boolean

        <Bindable(True), Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return If(mBox Is Nothing, "", mBox.Text)
            End Get
            Set(value As String)
                If mBox Is Nothing Then Return
                EditValue = value
            End Set
        End Property

        ' The text shown for a value.
        Protected Overridable Function FormatValue(v As Object) As String
            Dim p As RepositoryItemTextEdit = Properties
            If p.DisplayFormat.FormatString <> "" Then Return p.DisplayFormat.Format(v)
            Return EditValues.DisplayText(v)
        End Function

        ' The value for the text the user typed.
        Protected Overridable Function ParseText(s As String) As Object
            Return s
        End Function

        Protected Overrides Sub ShowValue()
            If mBox IsNot Nothing Then mBox.Text = FormatValue(mValue)
        End Sub

        Protected Overridable ReadOnly Property TextEditable As Boolean
            Get
                Return Not mProps.ReadOnly
            End Get
        End Property

        Protected Overrides Sub ApplyProperties()
            If mBox Is Nothing Then Return
            Dim p As RepositoryItemTextEdit = Properties
            ' A MaxLength of 0 becomes the TextBox default of 32767 characters here, so longer
            ' text cannot be typed into a TextEdit or MemoEdit. In DevExpress a MaxLength of 0
            ' means no limit.
            mBox.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            mBox.ReadOnly = Not TextEditable
            If p.Appearance.TextOptions.HAlignment <> DevExpress.Utils.HorzAlignment.Default Then mBox.TextAlign = p.Appearance.TextOptions.ToHorizontalAlignment
        End Sub

        Private Sub mBox_TextChanged(sender As Object, e As System.EventArgs) Handles mBox.TextChanged
            OnTextChanged(e)
            If Not mShowing Then SetValueFromUser(ParseText(mBox.Text))
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            mBox.Multiline = True
            mBox.AcceptsReturn = True
            ' Scroll bars and word wrap are fixed here. DevExpress takes them from the memo's
            ' Properties.ScrollBars and Properties.WordWrap.
            mBox.ScrollBars = ScrollBars.Vertical
            mBox.WordWrap = True
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(mProps, RepositoryItemMemoEdit)
            End Get
        End Property

        ' Mono's TextBox breaks a typed line with LF alone; the Windows edit control gives CR+LF, on which the
        ' module splits addresses. The memo gives and stores CR+LF.
        Public Overrides Property Text As String
            Get
                Return CrLf(MyBase.Text)
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Protected Overrides Function ParseText(s As String) As Object
            Return CrLf(s)
        End Function

        Private Shared Function CrLf(s As String) As String
            Return s.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
        End Function
    End Class

    Public Class ButtonEdit
        Inherits TextEdit
        Private mButtonCtls As New List(Of Button)
        Private mShownButtons As New List(Of EditorButton)
        Public Event ButtonClick As ButtonPressedEventHandler

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(mProps, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property TextEditable As Boolean
            Get
                ' Any style other than Standard, HideTextEditor included, only makes the text
                ' read-only here. DevExpress hides the text area altogether for HideTextEditor and
                ' shows only the buttons.
                Return MyBase.TextEditable AndAlso Properties.TextEditStyle = TextEditStyles.Standard
            End Get
        End Property

        ' The buttons to show (SpinEdit shows its own pair).
        Protected Overridable Function ButtonsToShow() As List(Of EditorButton)
            Return Properties.Buttons.Where(Function(b) b.Visible).ToList
        End Function

        Public Sub New()
            ApplyProperties()
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If mBox Is Nothing OrElse mButtonCtls Is Nothing Then Return
            Dim want As List(Of EditorButton) = ButtonsToShow()
            If want.SequenceEqual(mShownButtons) Then
                For i As Integer = 0 To want.Count - 1
                    mButtonCtls(i).Enabled = want(i).Enabled
                Next
                Return
            End If
            For Each c As Button In mButtonCtls
                Controls.Remove(c) : c.Dispose()
            Next
            mButtonCtls.Clear()
            mShownButtons = want
            For Each eb As EditorButton In want
                Dim b As New Button With {.Text = eb.FaceText, .Dock = If(eb.IsLeft, DockStyle.Left, DockStyle.Right), .Width = If(eb.Width > 0, eb.Width, 20),
                    .FlatStyle = FlatStyle.Flat, .TabStop = False, .Enabled = eb.Enabled, .Tag = eb, .Font = New Font("Arial", 7.0F), .Image = eb.Image}
                b.FlatAppearance.BorderSize = 1
                AddHandler b.Click, Sub(s, e) PerformClick(CType(CType(s, Button).Tag, EditorButton))
                mButtonCtls.Add(b)
                Controls.Add(b)
            Next
            mBox.BringToFront()
        End Sub

        ' Clicks an editor button as the user would.
        Public Sub PerformClick(button As EditorButton)
            If button Is Nothing OrElse Not button.Enabled Then Return
            OnButtonClick(button)
        End Sub

        Protected Overridable Sub OnButtonClick(button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
        End Sub
    End Class

    ' Editors with a drop-down.
    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Protected mPopup As ToolStripDropDown
        Public Event CloseUp As CloseUpEventHandler

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPopupBase
        End Function

        Protected Overrides Sub OnButtonClick(button As EditorButton)
            MyBase.OnButtonClick(button)
            If button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown Then ShowPopup()
        End Sub

        Private Sub mBox_Click(sender As Object, e As System.EventArgs) Handles mBox.Click
            If Not mProps.ReadOnly AndAlso Properties.TextEditStyle <> TextEditStyles.Standard Then ShowPopup()
        End Sub

        ' Builds the drop-down; Nothing if there is none.
        Protected Overridable Function CreatePopup() As ToolStripDropDown
            Return Nothing
        End Function

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return mPopup IsNot Nothing AndAlso mPopup.Visible
            End Get
        End Property

        Public Sub ShowPopup()
            If mProps.ReadOnly OrElse Not Enabled OrElse IsPopupOpen Then Return
            mPopup = CreatePopup()
            If mPopup Is Nothing Then Return
            ' CloseUp comes after the pick is applied, whatever order the menu raises Click and Closed in.
            AddHandler mPopup.Closed, Sub(s, e) If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf RaiseCloseUp)) Else RaiseCloseUp()
            mPopup.Show(Me, New Point(0, Height))
        End Sub

        Protected Sub RaiseCloseUp()
            ' The args are never read back after the event, so a handler that changes e.Value or
            ' e.AcceptValue has no effect here. In DevExpress, CloseUp comes before the popup's
            ' value is accepted, and those members decide what is accepted.
            RaiseEvent CloseUp(Me, New CloseUpEventArgs(EditValue))
        End Sub
    End Class

    <TypeDescriptionProvider(GetType(NullableIndexProvider))>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Private mLastIndex As Integer = -1
        Public Event SelectedIndexChanged As EventHandler

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(mProps, RepositoryItemComboBox)
            End Get
        End Property

        Protected Overridable Function ItemCount() As Integer
            Return Properties.Items.Count
        End Function
        Protected Overridable Function ItemValue(i As Integer) As Object
            Return Properties.Items(i)
        End Function
        Protected Overridable Function ItemText(i As Integer) As String
            Return EditValues.DisplayText(Properties.Items(i))
        End Function
        Protected Overridable Function ItemImage(i As Integer) As Image
            Return Nothing
        End Function

        <Bindable(True), Browsable(True)>
        Public Property SelectedIndex As Integer
            Get
                For i As Integer = 0 To ItemCount() - 1
                    If EditValues.SameValue(ItemValue(i), mValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= ItemCount() Then
                    EditValue = Nothing
                Else
                    EditValue = ItemValue(value)
                End If
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            Dim i As Integer = SelectedIndex
            Dim changed As Boolean = i <> mLastIndex
            mLastIndex = i
            MyBase.OnEditValueChanged()
            If changed Then
                RaiseEvent SelectedIndexChanged(Me, System.EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Function CreatePopup() As ToolStripDropDown
            Dim m As New ContextMenuStrip
            Dim cur As Integer = SelectedIndex
            For i As Integer = 0 To ItemCount() - 1
                Dim idx As Integer = i
                Dim mi As New ToolStripMenuItem(ItemText(i), ItemImage(i), Sub(s, e) SelectedIndex = idx)
                mi.Checked = (i = cur)
                m.Items.Add(mi)
            Next
            If m.Items.Count = 0 Then m.Items.Add(New ToolStripMenuItem("") With {.Enabled = False})
            m.MinimumSize = New Size(Width, 0)
            Return m
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Alt AndAlso e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.F4 Then ShowPopup() : e.Handled = True
        End Sub
    End Class

    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemImageComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return CType(mProps, RepositoryItemImageComboBox)
            End Get
        End Property

        Protected Overrides ReadOnly Property TextEditable As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Function ItemCount() As Integer
            Return Properties.Items.Count
        End Function
        Protected Overrides Function ItemValue(i As Integer) As Object
            Return Properties.Items(i).Value
        End Function
        Protected Overrides Function ItemText(i As Integer) As String
            Return Properties.Items(i).ToString
        End Function
        Protected Overrides Function ItemImage(i As Integer) As Image
            Return Properties.GetImage(Properties.Items(i).Value)
        End Function
        Protected Overrides Function FormatValue(v As Object) As String
            Dim it As ImageComboBoxItem = Properties.Items.GetItem(v)
            Return If(it Is Nothing, EditValues.DisplayText(v), it.ToString)
        End Function
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If mBox IsNot Nothing Then mShowing = True : ShowValue() : mShowing = False
        End Sub
        Private Sub mBox_Click2(sender As Object, e As System.EventArgs) Handles mBox.Click
            If Properties.TextEditStyle = TextEditStyles.Standard Then ShowPopup()
        End Sub
    End Class

    Public Class DateEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(mProps, RepositoryItemDateEdit)
            End Get
        End Property

        ' EditValue keeps what code or a binding put in (a String stays a String); a date the user picks or types is a Date.
        Public Property DateTime As Date
            Get
                Dim d As Date
                If TypeOf mValue Is Date Then Return CDate(mValue)
                If Not EditValues.IsEmpty(mValue) AndAlso Date.TryParse(mValue.ToString, d) Then Return d
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function FormatValue(v As Object) As String
            Dim d As Date
            ' Properties.DisplayFormat is not consulted, so a date always shows as a short date,
            ' whatever format is set. DevExpress formats the date with DisplayFormat, which is a
            ' short date only by default.
            If TypeOf v Is Date Then Return CDate(v).ToShortDateString
            If Not EditValues.IsEmpty(v) AndAlso Date.TryParse(v.ToString, d) Then Return d.ToShortDateString
            Return EditValues.DisplayText(v)
        End Function

        Protected Overrides Function ParseText(s As String) As Object
            Return mValue   ' typed text is taken on leaving the box
        End Function

        Private Sub mBox_Leave(sender As Object, e As System.EventArgs) Handles mBox.Leave
            If mBox.ReadOnly Then Return
            Dim s As String = mBox.Text.Trim
            Dim d As Date
            If s = "" Then
                If Not EditValues.IsEmpty(mValue) Then EditValue = Nothing
            ElseIf Date.TryParse(s, d) Then
                If Not EditValues.SameValue(d, mValue) Then EditValue = d
            Else
                mShowing = True : ShowValue() : mShowing = False
            End If
        End Sub

        Protected Overrides Function CreatePopup() As ToolStripDropDown
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            ' This calendar has no Today or Clear button and is not limited to Properties.MinValue
            ' and MaxValue. The DevExpress DateEdit drop-down has both buttons and keeps its dates
            ' within those bounds.
            If DateTime <> Date.MinValue Then cal.SetDate(DateTime)
            Dim dd As New ToolStripDropDown With {.Padding = Padding.Empty}
            Dim host As New ToolStripControlHost(cal) With {.Margin = Padding.Empty, .Padding = Padding.Empty}
            dd.Items.Add(host)
            AddHandler cal.DateSelected, Sub(s, e)
                                             EditValue = e.Start.Date
                                             dd.Close()
                                         End Sub
            Return dd
        End Function
    End Class

    ' Numeric editors: EditValue is a number (Decimal when typed), Value reads it as Decimal.
    Public Class CalcEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCalcEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return CType(mProps, RepositoryItemCalcEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return NumericValue(mValue)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Friend Shared Function NumericValue(v As Object) As Decimal
            Dim d As Decimal
            If EditValues.IsEmpty(v) Then Return 0D
            If IsNumeric(v) AndAlso Decimal.TryParse(v.ToString, d) Then Return d
            Try
                Return Convert.ToDecimal(v)
            Catch ex As Exception
                Return 0D
            End Try
        End Function

        Protected Overrides Function ParseText(s As String) As Object
            Dim d As Decimal
            If s.Trim = "" Then Return Nothing
            If Decimal.TryParse(s, d) Then Return d
            Return mValue
        End Function

        Protected Overrides Function CreatePopup() As ToolStripDropDown
            ' A small calculator: the typed expression of + - * / is evaluated into the value.
            Dim tb As New TextBox With {.Width = Math.Max(Width, 120), .Text = EditValues.DisplayText(mValue)}
            Dim dd As New ToolStripDropDown With {.Padding = Padding.Empty}
            dd.Items.Add(New ToolStripControlHost(tb))
            AddHandler tb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then
                                           Try
                                               EditValue = Convert.ToDecimal(New DataTable().Compute(tb.Text, ""))
                                           Catch ex As Exception
                                           End Try
                                           dd.Close() : e.Handled = True
                                       ElseIf e.KeyCode = Keys.Escape Then
                                           dd.Close()
                                       End If
                                   End Sub
            AddHandler dd.Opened, Sub(s, e) tb.Focus()
            Return dd
        End Function
    End Class

    Public Class SpinEdit
        Inherits ButtonEdit
        Private ReadOnly mUp As New EditorButton(ButtonPredefines.SpinUp)
        Private ReadOnly mDown As New EditorButton(ButtonPredefines.SpinDown)

        Public Sub New()
            mValue = 0D
            ApplyProperties()
            mShowing = True : ShowValue() : mShowing = False
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(mProps, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return CalcEdit.NumericValue(mValue)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                If Not EditValues.IsEmpty(value) AndAlso IsNumeric(value) Then value = Limit(CalcEdit.NumericValue(value))
                MyBase.EditValue = value
            End Set
        End Property

        Private Function Limit(d As Decimal) As Decimal
            Dim p As RepositoryItemSpinEdit = Properties
            If Not p.IsFloatValue Then d = Math.Round(d)
            If p.MaxValue > p.MinValue Then d = Math.Min(p.MaxValue, Math.Max(p.MinValue, d))
            Return d
        End Function

        Protected Overrides Function ButtonsToShow() As List(Of EditorButton)
            If mUp Is Nothing Then Return New List(Of EditorButton)
            Return New List(Of EditorButton) From {mDown, mUp}
        End Function

        Protected Overrides Function ParseText(s As String) As Object
            Dim d As Decimal
            If Decimal.TryParse(s, d) Then Return Limit(d)
            Return mValue
        End Function

        Protected Overrides Sub OnButtonClick(button As EditorButton)
            MyBase.OnButtonClick(button)
            If mProps.ReadOnly Then Return
            ' The value steps by a fixed 1 here. DevExpress steps by Properties.Increment, which
            ' is 1 only by default.
            If button Is mUp Then Value = Value + 1D
            If button Is mDown Then Value = Value - 1D
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Up Then OnButtonClick(mUp) : e.Handled = True
            If e.KeyCode = Keys.Down Then OnButtonClick(mDown) : e.Handled = True
        End Sub

        Private Sub mBox_Leave(sender As Object, e As System.EventArgs) Handles mBox.Leave
            mShowing = True : ShowValue() : mShowing = False
        End Sub
    End Class

    Public Class CheckEdit
        Inherits BaseEdit
        Private WithEvents mCheck As CheckBox
        Public Event CheckedChanged As EventHandler

        Public Sub New()
            mCheck = New CheckBox With {.Dock = DockStyle.Fill, .AutoSize = False}
            Controls.Add(mCheck)
            Forward(mCheck)
            mValue = False
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(mProps, RepositoryItemCheckEdit)
            End Get
        End Property

        <Bindable(True), Browsable(True)>
        Public Property Checked As Boolean
            Get
                Return mCheck.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue()
            Dim b As Boolean = False
            If TypeOf mValue Is Boolean Then
                b = CBool(mValue)
            ElseIf Not EditValues.IsEmpty(mValue) AndAlso IsNumeric(mValue) Then
                b = CDbl(mValue) <> 0
            End If
            ' Here the box is checked only for a Boolean True or a nonzero number, and a click
            ' always stores a Boolean. DevExpress compares EditValue with Properties.ValueChecked
            ' and ValueUnchecked, stores those values on a click, and with AllowGrayed shows an
            ' empty value as indeterminate.
            mCheck.Checked = b
        End Sub

        Protected Overrides Sub ApplyProperties()
            If mCheck Is Nothing Then Return
            mCheck.Text = Properties.Caption
            mCheck.AutoCheck = Not mProps.ReadOnly
        End Sub

        Private Sub mCheck_CheckedChanged(sender As Object, e As System.EventArgs) Handles mCheck.CheckedChanged
            If Not mShowing Then SetValueFromUser(mCheck.Checked)
            RaiseEvent CheckedChanged(Me, e)
        End Sub
    End Class

    <TypeDescriptionProvider(GetType(NullableIndexProvider))>
    Public Class RadioGroup
        Inherits BaseEdit
        Private mIndex As Integer = -1
        Private mRadios As New List(Of RadioButton)
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup
        End Function

        Public ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return CType(mProps, RepositoryItemRadioGroup)
            End Get
        End Property

        <Bindable(True), Browsable(True)>
        Public Property SelectedIndex As Integer
            Get
                Return mIndex
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= Properties.Items.Count Then value = -1
                If value = mIndex Then Return
                mIndex = value
                mShowing = True
                Try
                    ShowValue()
                Finally
                    mShowing = False
                End Try
                mValue = If(value < 0, Nothing, Properties.Items(value).Value)
                RaiseEvent SelectedIndexChanged(Me, System.EventArgs.Empty)
                OnEditValueChanged()
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                For i As Integer = 0 To Properties.Items.Count - 1
                    If Properties.Items(i).Value IsNot Nothing AndAlso EditValues.SameValue(Properties.Items(i).Value, value) Then SelectedIndex = i : Return
                Next
                If EditValues.IsEmpty(value) AndAlso Properties.Items.Any(Function(it) it.Value IsNot Nothing) Then SelectedIndex = -1
            End Set
        End Property

        Protected Overrides Sub ApplyProperties()
            For Each r As RadioButton In mRadios
                Controls.Remove(r) : r.Dispose()
            Next
            mRadios.Clear()
            For i As Integer = 0 To Properties.Items.Count - 1
                Dim idx As Integer = i
                Dim r As New RadioButton With {.Text = Properties.Items(i).Description, .AutoSize = False, .AutoCheck = Not mProps.ReadOnly}
                AddHandler r.CheckedChanged, Sub(s, e)
                                                 If Not mShowing AndAlso CType(s, RadioButton).Checked Then SelectedIndex = idx
                                             End Sub
                Forward(r)
                mRadios.Add(r)
                Controls.Add(r)
            Next
            If mIndex >= mRadios.Count Then mIndex = -1
            mShowing = True : ShowValue() : mShowing = False
            PerformLayout()
        End Sub

        Protected Overrides Sub ShowValue()
            For i As Integer = 0 To mRadios.Count - 1
                mRadios(i).Checked = (i = mIndex)
            Next
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If mRadios Is Nothing OrElse mRadios.Count = 0 Then Return
            Dim w As Integer = Math.Max(1, (ClientSize.Width - 4) \ mRadios.Count)
            For i As Integer = 0 To mRadios.Count - 1
                ' The buttons always sit in one row of equal widths. DevExpress arranges the items
                ' by Properties.Columns.
                mRadios(i).SetBounds(2 + i * w, 0, w, ClientSize.Height)
            Next
        End Sub
    End Class

End Namespace
