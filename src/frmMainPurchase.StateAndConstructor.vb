' Holds the form's adding-state flags, a Guid key and the registry paths for saved layouts, and
' builds the designer controls on construction.
Imports System.Xml.Serialization
Imports DevExpress.XtraEditors
Imports sstMainLookups
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Docs.Common

Partial Public Class frmMainPurchase
    Dim AddingPO As Boolean = False
    Dim POGuid As Guid = Guid.Empty
    Dim AddingRecord As Boolean = False
    Dim regKey As String = "Maintenance Coordinator\Purchase\Layouts\MainLayout" 'These are needed for saved registry layouts.
    ''' <summary>
    ''' Items layout has its own registry path, so it is saved apart from the main layout.
    ''' </summary>
    Dim regKeyItems As String = "Maintenance Coordinator\Purchase\Layouts\ItemsLayout"

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
