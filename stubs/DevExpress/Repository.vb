' Stand-in for DevExpress.XtraEditors.Repository (DevExpress WinForms): the "Properties" objects of the
' editors, also used alone as grid column editors (GridColumn.ColumnEdit). They hold what the code sets and
' tell their owner editor (Changed) so it can show it.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    Public Class FormatInfo
        Public Property FormatType As DevExpress.Utils.FormatType = DevExpress.Utils.FormatType.None
        Public Property FormatString As String = ""
        Public Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            ' FormatType is never read here, so a non-empty FormatString is applied to any
            ' IFormattable value; DevExpress applies FormatString only when FormatType is set to a
            ' value other than None.
            If FormatString <> "" AndAlso TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(FormatString, Nothing)
            Return EditValues.DisplayText(value)
        End Function
    End Class

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private mReadOnly As Boolean
        Public Event Changed As EventHandler
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property NullText As String = ""
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        Public Sub New()
            AddHandler Appearance.Changed, AddressOf ChildChanged
        End Sub

        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(value As Boolean)
                mReadOnly = value : OnChanged()
            End Set
        End Property

        Protected Sub ChildChanged(sender As Object, e As System.EventArgs)
            OnChanged()
        End Sub

        Protected Friend Sub OnChanged()
            RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub

        ' The text a grid cell shows for a value.
        Public Overridable Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            Return DisplayFormat.Format(value)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private mMax As Integer
        ''' <summary>
        ''' MaxLength is only stored and reported through Changed, and no text is cut or limited by
        ''' it, whereas DevExpress stops the user typing past this many characters.
        ''' </summary>
        Public Property MaxLength As Integer
            Get
                Return mMax
            End Get
            Set(value As Integer)
                mMax = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private mStyle As TextEditStyles = TextEditStyles.Standard
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Sub New()
            AddHandler Buttons.Changed, AddressOf ChildChanged
        End Sub
        Public Property TextEditStyle As TextEditStyles
            Get
                Return mStyle
            End Get
            Set(value As TextEditStyles)
                mStyle = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Sub New()
            AddHandler Items.Changed, AddressOf ChildChanged
        End Sub
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        Private mImages As ImageList
        Public Shadows ReadOnly Property Items As New ImageComboBoxItemCollection
        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment = DevExpress.Utils.HorzAlignment.Default
        Public Sub New()
            AddHandler Items.Changed, AddressOf ChildChanged
        End Sub
        Public Property SmallImages As ImageList
            Get
                Return mImages
            End Get
            Set(value As ImageList)
                mImages = value : OnChanged()
            End Set
        End Property
        Public Overrides Function GetDisplayText(value As Object) As String
            Dim it As ImageComboBoxItem = Items.GetItem(value)
            If it IsNot Nothing Then Return it.ToString()
            Return MyBase.GetDisplayText(value)
        End Function
        Public Function GetImage(value As Object) As System.Drawing.Image
            Dim it As ImageComboBoxItem = Items.GetItem(value)
            If it Is Nothing OrElse mImages Is Nothing OrElse it.ImageIndex < 0 OrElse it.ImageIndex >= mImages.Images.Count Then Return Nothing
            Return mImages.Images(it.ImageIndex)
        End Function
    End Class

    ' Key -> display text from its own DataSource (ValueMember / DisplayMember); NullText when no match.
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemPopupBase
        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""

        Public Function GetRows() As IList
            Dim src As Object = DataSource
            If TypeOf src Is IListSource Then Return CType(src, IListSource).GetList()
            Return TryCast(src, IList)
        End Function

        Public Function GetRowValue(row As Object, member As String) As Object
            If row Is Nothing OrElse member = "" Then Return row
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(member, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(row)
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            Dim rows As IList = GetRows()
            If rows IsNot Nothing Then
                For Each r As Object In rows
                    If EditValues.SameValue(GetRowValue(r, ValueMember), value) Then
                        Return EditValues.DisplayText(GetRowValue(r, DisplayMember))
                    End If
                Next
            End If
            Return NullText
        End Function
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemPopupBase
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        ''' <summary>
        ''' MinValue and MaxValue are only stored and never applied to a value, whereas DevExpress
        ''' keeps the spin editor's value within them unless both are zero.
        ''' </summary>
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property IsFloatValue As Boolean = True
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private mCaption As String = ""
        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Sub New()
            AddHandler Items.Changed, AddressOf ChildChanged
        End Sub
    End Class

    Public Class RepositoryItemCollection
        Inherits NotifyingCollection(Of RepositoryItem)
    End Class

End Namespace
