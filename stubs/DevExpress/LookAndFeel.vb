' Stand-in for DevExpress.LookAndFeel, DevExpress.Skins and DevExpress.UserSkins (DevExpress skins):
' the skin names are kept (set and read back); nothing is painted with them. Also the placeholder
' types of DevExpress namespaces that the module only imports.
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
        Public Sub New()
        End Sub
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

Namespace DevExpress.Skins

    ''' <summary>The registered skin names.</summary>
    Public Class SkinManager
        Public Shared ReadOnly [Default] As New SkinManager
        Public ReadOnly Property SkinNames As New List(Of String) From {"DevExpress Style", "Office 2010 Blue", "Office 2010 Black", "Office 2010 Silver", "Office 2007 Blue", "Caramel", "Money Twins", "Lilian", "iMaginary", "Black", "Blue"}
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public Class BonusSkins
        ''' <summary>Adds the bonus skin names to SkinManager.Default.</summary>
        Public Shared Sub Register()
            For Each n As String In {"Coffee", "Liquid Sky", "London Liquid Sky", "Glass Oceans", "Stardust", "Xmas 2008 Blue", "Valentine", "McSkin", "Summer 2008", "Pumpkin", "Dark Side", "Springtime", "Darkroom", "Foggy", "High Contrast", "Seven", "Sharp"}
                If Not DevExpress.Skins.SkinManager.Default.SkinNames.Contains(n) Then DevExpress.Skins.SkinManager.Default.SkinNames.Add(n)
            Next
        End Sub
    End Class

End Namespace

' Namespaces the module imports without using a type from them.
Namespace DevExpress.Docs.Common
    Public Class DocsCommonPlaceholder
    End Class
End Namespace
Namespace DevExpress.Skins.XtraForm
    Public Class FormSkinsPlaceholder
    End Class
End Namespace
Namespace DevExpress.XtraBars.Helpers
    Public Class BarHelpersPlaceholder
    End Class
End Namespace
Namespace DevExpress.XtraCharts
    Public Class ChartsPlaceholder
    End Class
End Namespace
Namespace DevExpress.XtraCharts.Designer
    Public Class ChartDesignerPlaceholder
    End Class
End Namespace
Namespace DevExpress.XtraExport
    Public Class ExportPlaceholder
    End Class
End Namespace
Namespace DevExpress.XtraExport.Implementation
    Public Class ExportImplementationPlaceholder
    End Class
End Namespace
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridPlaceholder
    End Class
End Namespace
Namespace DevExpress.XtraRichEdit
    Public Class RichEditPlaceholder
    End Class
End Namespace
Namespace DevExpress.XtraSpellChecker
    Public Class SpellCheckerPlaceholder
    End Class
End Namespace
Namespace DevExpress.XtraSpellChecker.Native
    Public Class SpellCheckerNativePlaceholder
    End Class
End Namespace
