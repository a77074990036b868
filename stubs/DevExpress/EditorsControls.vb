' Stand-in for DevExpress.XtraEditors.Controls (DevExpress WinForms): editor buttons, their kinds,
' combo/radio items and the event arguments of the editors. Plain classes used by XtraEditors.vb.
Imports System.Collections.ObjectModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ' Numeric values as the module's designer files give them for the DevExpress version it was built against:
    ' txtPONum's buttons are CType(1, ...) "Edit PO Number" (the code's Close) and CType(3, ...) "Check if Unique" (Left).
    Public Enum ButtonPredefines
        Close = 1
        Up = 2
        Left = 3
        Ellipsis = 5
        Delete = 6
        Redo = 10
        Combo = 12
        SpinUp = 13
        SpinDown = 14
        DropDown = 18
    End Enum

    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum

    Public Enum BorderStyles
        NoBorder = 0
        [Default] = 7
    End Enum

    Public Class EditorButton
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageLocation As ImageLocation
        Public Property Image As System.Drawing.Image
        Public Property Appearance As DevExpress.Utils.AppearanceObject
        Public Property Tag As Object
        Public Property SuperTip As DevExpress.Utils.SuperToolTip

        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ''' <summary>
        ''' The shortcut, toolTip and enableImageTransparency arguments are dropped in this stub,
        ''' while the DevExpress EditorButton keeps them as its Shortcut, ToolTip and
        ''' EnableImageTransparency settings.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As System.Drawing.Image, shortcut As DevExpress.Utils.KeyShortcut,
                       appearance As DevExpress.Utils.AppearanceObject, toolTip As String, tag As Object,
                       superTip As DevExpress.Utils.SuperToolTip, enableImageTransparency As Boolean)
            Me.Kind = kind : Me.Caption = If(caption, "") : Me.Width = width : Me.Enabled = enabled : Me.Visible = visible
            Me.IsLeft = isLeft : Me.ImageLocation = imageLocation : Me.Image = image
            Me.Appearance = appearance : Me.Tag = tag : Me.SuperTip = superTip
        End Sub

        ' Text drawn on the button face for the predefined kinds.
        Friend Function FaceText() As String
            If Caption <> "" Then Return Caption
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.SpinDown : Return "v"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "^"
                Case ButtonPredefines.Left : Return "<"
                Case ButtonPredefines.Close : Return "x"
                Case ButtonPredefines.Delete : Return "Del"
                Case ButtonPredefines.Redo : Return "Redo"
                Case Else : Return "..."
            End Select
        End Function
    End Class

    ' A collection that tells its owner when it changes.
    Public Class NotifyingCollection(Of T)
        Inherits Collection(Of T)
        Public Event Changed As EventHandler
        Public Sub AddRange(items As T())
            For Each i As T In items
                MyBase.Items.Add(i)
            Next
            RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item) : RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits NotifyingCollection(Of EditorButton)
    End Class

    Public Class ComboBoxItemCollection
        Inherits NotifyingCollection(Of Object)
    End Class

    Public Class ImageComboBoxItem
        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description : Me.Value = value : Me.ImageIndex = imageIndex
        End Sub
        Public Overrides Function ToString() As String
            Return If(Description, "")
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits NotifyingCollection(Of ImageComboBoxItem)
        Public Function GetItem(value As Object) As ImageComboBoxItem
            For Each it As ImageComboBoxItem In Me
                If DevExpress.XtraEditors.EditValues.SameValue(it.Value, value) Then Return it
            Next
            Return Nothing
        End Function
    End Class

    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
    End Class

    Public Class RadioGroupItemCollection
        Inherits NotifyingCollection(Of RadioGroupItem)
    End Class

    Public Class ButtonPressedEventArgs
        Inherits System.EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    ''' <summary>
    ''' Only the value travels in this stub; the DevExpress CloseUpEventArgs also carries
    ''' AcceptValue, which a handler clears to reject the value, and the mode by which the popup
    ''' closed.
    ''' </summary>
    Public Class CloseUpEventArgs
        Inherits System.EventArgs
        Public Property Value As Object
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
    End Class
    Public Delegate Sub CloseUpEventHandler(sender As Object, e As CloseUpEventArgs)

End Namespace
