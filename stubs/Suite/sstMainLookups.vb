' Stand-in for the suite library sstMainLookups: the pickers and browsers of the main database's
' Contacts (suppliers), Employees, Inventory and QuickAssign tables (dialogs in SuiteDialogs.vb).
' Each Show... returns 1 (DialogResult.OK) when a row is picked, 0 otherwise, and leaves the
' picked row's values in the rec.../qwkText fields.
Imports SuiteDialogs

Namespace sstMainLookups

    Public Class clsLookups

        Public Enum Quick_Type
            Account
            Parts_Account
            GLAccount
        End Enum

        Public recUID As Guid
        Public recName As String = ""
        Public recRef As String = ""
        Public recDescription As String = ""
        Public recPartNo As String = ""
        Public recPartCost As String = ""
        Public recPartQty As String = ""
        Public recAcct As String = ""
        Public recPartUnitType As String = ""
        Public qwkText As String = ""

        Private Shared ReadOnly VendorCols() As String = {"Reference", "Company", "ContactName", "BusinessPhone", "FaxNumber",
            "Address1", "Address2", "City", "State", "Postal"}
        Private Shared ReadOnly PartCols() As String = {"Reference", "Description", "PartNo", "Manufacturer", "InStockQty",
            "ReorderQty", "UnitPrice", "UnitType", "Account", "ItemUnit", "MinLevel", "MaxLevel", "Location", "Classification", "Vendor"}

        ' The accounts list (QuickAssign.ItemType) each quick type picks from.
        Private Const Accounts_List As Short = 3030

        Public Function ShowVendors(ByVal conn As String, ByVal bReadOnly As Boolean, ByVal bBrowse As Boolean) As Integer
            Dim r As DataRow = Pick(New LookupForm("Suppliers", conn, "Contacts", "ContactID", VendorCols, "Reference, Company", bReadOnly, ""))
            If r Is Nothing Then Return 0
            recUID = r("ContactID")
            recRef = Txt(r("Reference"))
            recName = Txt(r("Company"))
            Return 1
        End Function

        Public Function ShowEmployees(ByVal conn As String, ByVal bReadOnly As Boolean, ByVal bBrowse As Boolean, ByVal employID As String) As Integer
            Dim r As DataRow = Pick(New LookupForm("Employees", conn, "Employees", "EmployID", {"Name"}, "Name", bReadOnly, employID))
            If r Is Nothing Then Return 0
            recUID = r("EmployID")
            recName = Txt(r("Name"))
            Return 1
        End Function

        Public Function ShowParts(ByVal conn As String, ByVal bReadOnly As Boolean, ByVal bBrowse As Boolean, ByVal partID As String) As Integer
            Return PartPick("Inventory", conn, bReadOnly, partID)
        End Function

        Public Function ShowAddPart(ByVal conn As String, ByVal bReadOnly As Boolean, ByVal bBrowse As Boolean) As Integer
            Return PartPick("Add Part", conn, bReadOnly, "")
        End Function

        Private Function PartPick(ByVal title As String, ByVal conn As String, ByVal bReadOnly As Boolean, ByVal partID As String) As Integer
            Dim r As DataRow = Pick(New LookupForm(title, conn, "Inventory", "UniqueID", PartCols, "Description", bReadOnly, partID))
            If r Is Nothing Then Return 0
            recUID = r("UniqueID")
            recRef = Txt(r("Reference"))
            recDescription = Txt(r("Description"))
            recName = recDescription
            recPartNo = Txt(r("PartNo"))
            recPartCost = Txt(r("UnitPrice"))
            recPartQty = Txt(r("ReorderQty"))
            recAcct = Txt(r("Account"))
            recPartUnitType = Txt(r("UnitType"))
            Return 1
        End Function

        Public Function ShowQuick(ByVal conn As String, ByVal qType As Quick_Type, ByVal title As String,
                                  ByVal bReadOnly As Boolean, ByVal bBrowse As Boolean) As Integer
            Dim f As New LookupForm(title, conn, "QuickAssign", "AssignID", {"QItem"}, "QItem", True, "")
            f.Fixed("ItemType") = Accounts_List
            Dim r As DataRow = Pick(f)
            If r Is Nothing Then Return 0
            recUID = r("AssignID")
            qwkText = Txt(r("QItem"))
            Return 1
        End Function

    End Class

End Namespace
