' Stand-in for the suite library daltatoMainLookups: the asset (Equipment table) picker of the main
' database. ShowAssets returns 1 when an asset is picked and sets recUID (EquipID) and
' recDescription (its name, else its description).
Imports SuiteDialogs

Namespace daltatoMainLookups

    Public Class clsLookups

        Public recUID As Guid
        Public recDescription As String = ""

        Public Function ShowAssets(ByVal conn As String, ByVal bReadOnly As Boolean, ByVal bBrowse As Boolean, ByVal equipID As String) As Integer
            Dim r As DataRow = Pick(New LookupForm("Assets", conn, "Equipment", "EquipID", {"EquipName", "Description"}, "EquipName", bReadOnly, equipID))
            If r Is Nothing Then Return 0
            recUID = r("EquipID")
            recDescription = Txt(r("EquipName"))
            If recDescription = "" Then recDescription = Txt(r("Description"))
            Return 1
        End Function

    End Class

End Namespace
