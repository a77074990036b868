' Stand-in for DevExpress.Utils (DevExpress WinForms): appearance objects, text options, key shortcuts,
' super tool tips and the small enums the module's designers set. Built on System.Drawing / System.Windows.Forms.
Imports System.Windows.Forms

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Center = 2
        Far = 3
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
    End Enum

    Public Class AppearanceOptions
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Private mH As HorzAlignment = HorzAlignment.Default
        Friend Event Changed As EventHandler

        Public Property HAlignment As HorzAlignment
            Get
                Return mH
            End Get
            Set(value As HorzAlignment)
                mH = value : RaiseEvent Changed(Me, System.EventArgs.Empty)
            End Set
        End Property

        ' Maps the alignment onto System.Windows.Forms for controls that show text.
        Public Function ToHorizontalAlignment() As HorizontalAlignment
            Select Case HAlignment
                Case HorzAlignment.Far : Return HorizontalAlignment.Right
                Case HorzAlignment.Center : Return HorizontalAlignment.Center
                Case Else : Return HorizontalAlignment.Left
            End Select
        End Function
    End Class

    Public Class AppearanceObject
        Private mFore As Color = Color.Empty
        Private mBack As Color = Color.Empty
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        ''' <summary>Raised when a color or the text alignment is set.</summary>
        Public Event Changed As EventHandler

        Public Sub New()
            AddHandler TextOptions.Changed, Sub(s, e) RaiseEvent Changed(Me, System.EventArgs.Empty)
        End Sub

        Public Property ForeColor As Color
            Get
                Return mFore
            End Get
            Set(value As Color)
                mFore = value : Options.UseForeColor = True : RaiseEvent Changed(Me, System.EventArgs.Empty)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mBack
            End Get
            Set(value As Color)
                ' Unlike ForeColor, no Use flag is turned on here, since these options have no
                ' UseBackColor; DevExpress sets Options.UseBackColor when BackColor is assigned.
                mBack = value : RaiseEvent Changed(Me, System.EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public MustInherit Class BaseToolTipItem
        Public Property Text As String = ""
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property LeftIndent As Integer
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseToolTipItem)
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection
        ' The tip as plain text (title line, then the other items), for a System.Windows.Forms.ToolTip.
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text).Where(Function(t) Not String.IsNullOrEmpty(t)))
        End Function
    End Class

    ''' <summary>A designer collection (AddRange) whose owner is told of each item added.</summary>
    Public MustInherit Class OwnedCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Sub AddRange(items As T())
            For Each i As T In items
                Add(i)
            Next
        End Sub
        Protected MustOverride Sub Added(item As T)
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Added(item)
        End Sub
    End Class
End Namespace
