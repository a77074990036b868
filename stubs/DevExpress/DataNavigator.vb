' Stand-in for DevExpress.XtraEditors.DataNavigator (DevExpress WinForms): a row of buttons that moves and edits
' a BindingSource (or the CurrencyManager of another data source). ButtonClick is raised before the built-in
' action, which e.Handled = True cancels. Built on System.Windows.Forms.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Imitates a data navigator control. Each NavigatorButton gets a WinForms Button, and its
    ''' click goes through ClickButton, which raises ButtonClick and then moves or edits the bound
    ''' CurrencyManager. UpdateButtons then enables the buttons by position and count, and OnLayout
    ''' places them around the record text.
    ''' </summary>
    Public Enum NavigatorButtonType
        First = 1
        PrevPage = 2
        Prev = 3
        [Next] = 4
        NextPage = 5
        Last = 6
        Append = 7
        Remove = 8
        Edit = 9
        EndEdit = 10
        CancelEdit = 11
    End Enum

    Public Enum NavigatorButtonsTextLocation
        None = 0
        Begin = 1
        Center = 2
        [End] = 3
    End Enum

    Public Class NavigatorButtonBase
        Private mVisible As Boolean = True
        Private mEnabled As Boolean = True
        Friend Owner As DataNavigatorButtons
        Public ReadOnly Property ButtonType As NavigatorButtonType
        Public Sub New(type As NavigatorButtonType)
            ButtonType = type
        End Sub
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Owner IsNot Nothing Then Owner.Navigator.UpdateButtons()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                If Owner IsNot Nothing Then Owner.Navigator.UpdateButtons()
            End Set
        End Property
    End Class

    Public Class NavigatorButton
        Inherits NavigatorButtonBase
        Public Sub New(type As NavigatorButtonType)
            MyBase.New(type)
        End Sub
    End Class

    Public Class DataNavigatorButtons
        Friend ReadOnly Navigator As DataNavigator
        Friend ReadOnly All As New List(Of NavigatorButton)
        Public ReadOnly Property First As NavigatorButton
        Public ReadOnly Property PrevPage As NavigatorButton
        Public ReadOnly Property Prev As NavigatorButton
        Public ReadOnly Property [Next] As NavigatorButton
        Public ReadOnly Property NextPage As NavigatorButton
        Public ReadOnly Property Last As NavigatorButton
        Public ReadOnly Property Append As NavigatorButton
        Public ReadOnly Property Remove As NavigatorButton
        Public ReadOnly Property Edit As NavigatorButton
        Public ReadOnly Property EndEdit As NavigatorButton
        Public ReadOnly Property CancelEdit As NavigatorButton

        Friend Sub New(nav As DataNavigator)
            Navigator = nav
            First = Make(NavigatorButtonType.First) : PrevPage = Make(NavigatorButtonType.PrevPage) : Prev = Make(NavigatorButtonType.Prev)
            [Next] = Make(NavigatorButtonType.Next) : NextPage = Make(NavigatorButtonType.NextPage) : Last = Make(NavigatorButtonType.Last)
            Append = Make(NavigatorButtonType.Append) : Remove = Make(NavigatorButtonType.Remove) : Edit = Make(NavigatorButtonType.Edit)
            EndEdit = Make(NavigatorButtonType.EndEdit) : CancelEdit = Make(NavigatorButtonType.CancelEdit)
        End Sub

        Private Function Make(t As NavigatorButtonType) As NavigatorButton
            Dim b As New NavigatorButton(t) With {.Owner = Me}
            All.Add(b)
            Return b
        End Function

        ' Clicks a button as the user would: ButtonClick first, then the built-in action unless handled.
        Public Sub DoClick(button As NavigatorButtonBase)
            Navigator.ClickButton(button)
        End Sub
    End Class

    Public Class NavigatorButtonClickEventArgs
        Inherits System.EventArgs
        Public ReadOnly Property Button As NavigatorButtonBase
        Public Property Handled As Boolean
        Public Sub New(button As NavigatorButtonBase)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub NavigatorButtonClickEventHandler(sender As Object, e As NavigatorButtonClickEventArgs)

    Public Class DataNavigator
        Inherits Control
        Private mSource As Object
        Private mManager As BindingManagerBase
        Private mList As IBindingList
        Private ReadOnly mCtls As New Dictionary(Of NavigatorButton, Button)
        Private ReadOnly mText As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleCenter}
        Private mTip As New ToolTip
        Public ReadOnly Property Buttons As DataNavigatorButtons
        Public Property TextLocation As NavigatorButtonsTextLocation = NavigatorButtonsTextLocation.Center
        Public Property TextStringFormat As String = "Record {0} of {1}"
        ''' <summary>
        ''' ShowToolTips is never read here, so the constructor's tooltips always show, unlike
        ''' DevExpress, where button hints appear only while it is true.
        ''' </summary>
        Public Property ShowToolTips As Boolean = True
        ''' <summary>
        ''' Stored but never applied, so the buttons keep their fixed flat style and font, unlike
        ''' DevExpress, where a style controller sets the editor's appearance.
        ''' </summary>
        Public Property StyleController As Object
        Public Event ButtonClick As NavigatorButtonClickEventHandler

        Private Shared ReadOnly Faces As String() = {"", "|<", "<<", "<", ">", ">>", ">|", "+", "-", "Edit", "OK", "X"}
        Private Shared ReadOnly Hints As String() = {"", "First", "Previous Page", "Previous", "Next", "Next Page", "Last", "Append", "Delete", "Edit", "End Edit", "Cancel Edit"}

        Public Sub New()
            Buttons = New DataNavigatorButtons(Me)
            For Each nb As NavigatorButton In Buttons.All
                ' Buttons here show short text faces from Faces, unlike DevExpress, which draws
                ' image glyphs on the navigator buttons.
                Dim b As New Button With {.Text = Faces(nb.ButtonType), .FlatStyle = FlatStyle.Flat, .Tag = nb, .Font = New Font("Arial", 7.5F, FontStyle.Bold), .TabStop = False}
                AddHandler b.Click, Sub(s, e) ClickButton(CType(CType(s, Button).Tag, NavigatorButton))
                mTip.SetToolTip(b, Hints(nb.ButtonType))
                mCtls(nb) = b
                Controls.Add(b)
            Next
            Controls.Add(mText)
            Size = New Size(300, 24)
        End Sub

        Public Property DataSource As Object
            Get
                Return mSource
            End Get
            Set(value As Object)
                mSource = value : Rebind()
            End Set
        End Property

        Private ReadOnly Property Source As BindingSource
            Get
                Return TryCast(mSource, BindingSource)
            End Get
        End Property

        Private Sub Rebind()
            If mManager IsNot Nothing Then
                RemoveHandler mManager.PositionChanged, AddressOf ManagerChanged
                RemoveHandler mManager.CurrentChanged, AddressOf ManagerChanged
                RemoveHandler mManager.CurrentItemChanged, AddressOf ManagerChanged
            End If
            If mList IsNot Nothing Then RemoveHandler mList.ListChanged, AddressOf ListChanged
            mManager = Nothing
            mList = Nothing
            If mSource IsNot Nothing Then
                If Source IsNot Nothing Then
                    mManager = Source.CurrencyManager
                Else
                    mManager = If(BindingContext, New BindingContext)(mSource)
                End If
                AddHandler mManager.PositionChanged, AddressOf ManagerChanged
                AddHandler mManager.CurrentChanged, AddressOf ManagerChanged
                AddHandler mManager.CurrentItemChanged, AddressOf ManagerChanged
                EditValues.HookCurrent(mManager)
                EditValues.EditCurrent(mManager)
                mList = TryCast(TryCast(mManager, CurrencyManager)?.List, IBindingList)
                If mList IsNot Nothing Then AddHandler mList.ListChanged, AddressOf ListChanged
            End If
            UpdateButtons()
        End Sub

        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            EditValues.FollowNewRow(mManager, e)
            UpdateButtons()
        End Sub

        Private Sub ManagerChanged(sender As Object, e As System.EventArgs)
            UpdateButtons()
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As System.EventArgs)
            MyBase.OnBindingContextChanged(e)
            If mSource IsNot Nothing AndAlso Source Is Nothing Then Rebind()
        End Sub

        Public ReadOnly Property Position As Integer
            Get
                Return If(mManager Is Nothing, -1, mManager.Position)
            End Get
        End Property

        Private ReadOnly Property Count As Integer
            Get
                Return If(mManager Is Nothing, 0, mManager.Count)
            End Get
        End Property

        Friend Sub ClickButton(nb As NavigatorButtonBase)
            If nb Is Nothing OrElse Not nb.Visible OrElse Not Enabled Then Return
            If mCtls.ContainsKey(CType(nb, NavigatorButton)) AndAlso Not mCtls(CType(nb, NavigatorButton)).Enabled Then Return
            Dim e As New NavigatorButtonClickEventArgs(nb)
            RaiseEvent ButtonClick(Me, e)
            If e.Handled OrElse mManager Is Nothing Then UpdateButtons() : Return
            Dim page As Integer = 10
            Try
                Select Case nb.ButtonType
                    Case NavigatorButtonType.First : mManager.Position = 0
                    Case NavigatorButtonType.PrevPage : mManager.Position = Math.Max(0, Position - page)
                    Case NavigatorButtonType.Prev : mManager.Position = Math.Max(0, Position - 1)
                    Case NavigatorButtonType.Next : mManager.Position = Math.Min(Count - 1, Position + 1)
                    Case NavigatorButtonType.NextPage : mManager.Position = Math.Min(Count - 1, Position + page)
                    Case NavigatorButtonType.Last : mManager.Position = Count - 1
                    Case NavigatorButtonType.Append
                        ' Mono's BindingSource.AddNew leaves Position where it was; .NET moves to the new row.
                        If Source IsNot Nothing Then
                            Dim o As Object = Source.AddNew()
                            Dim i As Integer = Source.IndexOf(o)
                            If i >= 0 AndAlso Source.Position <> i Then Source.Position = i
                        Else
                            mManager.AddNew()
                        End If
                    Case NavigatorButtonType.Remove
                        If Count > 0 Then
                            If Source IsNot Nothing Then Source.RemoveCurrent() Else mManager.RemoveAt(Position)
                        End If
                    Case NavigatorButtonType.Edit
                        Dim ed As IEditableObject = TryCast(If(Count > 0, mManager.Current, Nothing), IEditableObject)
                        If ed IsNot Nothing Then ed.BeginEdit()
                    Case NavigatorButtonType.EndEdit
                        If Source IsNot Nothing Then Source.EndEdit() Else mManager.EndCurrentEdit()
                    Case NavigatorButtonType.CancelEdit
                        If Source IsNot Nothing Then Source.CancelEdit() Else mManager.CancelCurrentEdit()
                End Select
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Data Navigator", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            UpdateButtons()
        End Sub

        Friend Sub UpdateButtons()
            Dim n As Integer = Count, p As Integer = Position
            For Each kv As KeyValuePair(Of NavigatorButton, Button) In mCtls
                Dim en As Boolean = kv.Key.Enabled AndAlso mManager IsNot Nothing
                Select Case kv.Key.ButtonType
                    Case NavigatorButtonType.First, NavigatorButtonType.PrevPage, NavigatorButtonType.Prev : en = en AndAlso p > 0
                    Case NavigatorButtonType.Next, NavigatorButtonType.NextPage, NavigatorButtonType.Last : en = en AndAlso p < n - 1
                    ' End Edit stays enabled on an empty list, so the removal of its last row can be posted.
                    Case NavigatorButtonType.Remove, NavigatorButtonType.Edit, NavigatorButtonType.CancelEdit : en = en AndAlso n > 0
                End Select
                kv.Value.Enabled = en
                kv.Value.Visible = kv.Key.Visible
            Next
            mText.Text = If(TextLocation = NavigatorButtonsTextLocation.None, "", String.Format(TextStringFormat, If(n = 0, 0, p + 1), n))
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If mCtls Is Nothing OrElse mText Is Nothing OrElse Buttons Is Nothing OrElse mCtls.Count < Buttons.All.Count Then Return
            Dim n As Integer = Math.Max(1, mCtls.Values.Where(Function(b) b.Visible).Count)
            Dim h As Integer = ClientSize.Height
            Dim textW As Integer = If(TextLocation = NavigatorButtonsTextLocation.None, 0, Math.Min(110, ClientSize.Width \ 3))
            Dim w As Integer = Math.Max(12, Math.Min(Math.Max(20, h), (ClientSize.Width - textW) \ n))
            Dim x As Integer = If(TextLocation = NavigatorButtonsTextLocation.Begin, textW, 0)
            For Each nb As NavigatorButton In Buttons.All
                Dim b As Button = mCtls(nb)
                If Not nb.Visible Then Continue For
                b.SetBounds(x, 0, w, h) : x += w
                If TextLocation = NavigatorButtonsTextLocation.Center AndAlso nb.ButtonType = NavigatorButtonType.Last - 3 Then
                    mText.SetBounds(x, 0, textW, h) : x += textW
                End If
            Next
            If TextLocation = NavigatorButtonsTextLocation.Begin Then mText.SetBounds(0, 0, textW, h)
            If TextLocation = NavigatorButtonsTextLocation.End Then mText.SetBounds(x, 0, textW, h)
            mText.Visible = textW > 0
        End Sub
    End Class

End Namespace
