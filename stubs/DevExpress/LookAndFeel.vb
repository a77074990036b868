' Stand-in for DevExpress.LookAndFeel, DevExpress.Skins and DevExpress.UserSkins (DevExpress skins):
' the skin names are kept (set and read back); nothing is painted with them.
Imports System.ComponentModel

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Shared ReadOnly [Default] As New UserLookAndFeel
        Public Property SkinName As String = "DevExpress Style"
        Public Overrides Function ToString() As String
            Return SkinName
        End Function
    End Class

    ''' <summary>Its LookAndFeel is the application-wide UserLookAndFeel.Default.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class DefaultLookAndFeel
        Inherits Component
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public Class BonusSkins
        ''' <summary>Nothing to add: skins are not painted.</summary>
        Public Shared Sub Register()
        End Sub
    End Class

End Namespace

