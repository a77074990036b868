Imports System.Text.RegularExpressions
Imports C1.C1Preview

''' <summary>
''' Builds purchasing, receiving, vendor and budget reports as C1 print documents and opens them in
''' preview. Each public entry point runs its SQL through ReportTable, which picks the database
''' connection from the first table named after FROM. It then builds a list of RptCol column
''' definitions and, if grouping is wanted, a function that returns a group key for a row.
''' ShowReport takes both, sorts the rows by group key and lays them out with group headers,
''' subtotals and a grand total. Group keys are a sort key and a label joined by a tab. NameCache is
''' shared by the column and group functions during one ShowReport call and is cleared at the end of
''' that call.
''' </summary>
Module modReports

    '- One report column: caption, width ("" shares what is left), kind (t text, d date,
    '- n number and c currency, both summed, p a price: currency not summed) and the value taken from a row
    Private Class RptCol
        Public Caption As String
        ''' <summary>
        ''' Passed to the C1 column width unchanged; an empty string leaves the width unset, so the
        ''' column takes the space the sized columns leave.
        ''' </summary>
        Public Width As String
        ''' <summary>
        ''' ShowReport treats "n", "c" and "p" as numbers, "d" as a date and any other value as
        ''' plain text.
        ''' </summary>
        Public Kind As String
        ''' <summary>
        ''' Called once per row for each column, and its result is formatted according to Kind.
        ''' </summary>
        Public Value As Func(Of DataRow, Object)

        Public Sub New(ByVal sCaption As String, ByVal sWidth As String, ByVal sKind As String, ByVal fValue As Func(Of DataRow, Object))
            Caption = sCaption : Width = sWidth : Kind = sKind : Value = fValue
        End Sub
    End Class

    '- Group keys are "sort key" & vbTab & "label"
    Private Function MonthGroup(ByVal dr As DataRow, ByVal Col As String) As String
        ' An empty date gets the key " ", which sorts before any digit, so the "(no date)" group
        ' comes first. The yyyy-MM part sorts chronologically as plain text, and the label after
        ' the tab is the month name and year.
        If DateText(dr, Col) = "" Then Return " " & vbTab & "(no date)"
        Dim d As Date = CDate(dr(Col))
        Return Format(d, "yyyy-MM") & vbTab & Format(d, "MMMM yyyy")
    End Function

    Private Function TextGroup(ByVal sText As String) As String
        ' The key starts with the lowercased text, so sorting ignores case. The original text is
        ' also part of the key, so values that differ only in case form separate groups that sit
        ' next to each other.
        If Trim(sText) = "" Then Return " " & vbTab & "(none)"
        Return LCase(Trim(sText)) & vbTab & Trim(sText)
    End Function

    Private Function StatusText(ByVal dr As DataRow) As String
        ' Num is read before the check. Rows with an empty Status, or a value outside 0 to 4, give
        ' "Unknown" instead of indexing POStatus.
        Dim i As Integer = CInt(Num(dr, "Status"))
        If Txt(dr, "Status") = "" Or i < 0 Or i > 4 Then Return "Unknown"
        Return modPurchasing.POStatus(i)
    End Function

    '- Names looked up once per report
    Private NameCache As New Dictionary(Of String, String)

    ''' <summary>
    ''' The cache key is the kind letter followed by the ID text, so the same ID looked up as a
    ''' vendor ("V"), employee ("E") or document ("P") is stored separately. An empty column returns
    ''' "" and is never cached.
    ''' </summary>
    Private Function CachedName(ByVal Kind As String, ByVal dr As DataRow, ByVal Col As String) As String
        If Txt(dr, Col) = "" Then Return ""
        Dim sKey As String = Kind & dr(Col).ToString
        If Not NameCache.ContainsKey(sKey) Then
            Select Case Kind
                Case "V" : NameCache(sKey) = VendorName(dr(Col))
                Case "E" : NameCache(sKey) = Employee(dr, Col)
                Case "P" : NameCache(sKey) = GetPONum(dr(Col))
            End Select
        End If
        Return NameCache(sKey)
    End Function

    Private Function VendorText(ByVal dr As DataRow) As String
        Dim sName As String = CachedName("V", dr, "VendorID")
        ' If the vendor name is blank after trimming, the row's free-text VendorReference is shown
        ' instead.
        Return If(Trim(sName) <> "", sName, Txt(dr, "VendorReference"))
    End Function

    '- Runs the report SQL on the database that holds its table
    Public Function ReportTable(ByVal strSQL As String) As DataTable
        ' Captures the first table name after FROM, with an optional dbo schema and brackets. For
        ' "SELECT * FROM [dbo].[Contacts] WHERE …", group 2 is "Contacts". Only the first FROM
        ' counts, so in a join or subquery the outer table decides.
        Dim m As Match = Regex.Match(strSQL, "\bFROM\s+(\[?dbo\]?\.)?\[?(\w+)", RegexOptions.IgnoreCase)
        Dim sTable As String = If(m.Success, m.Groups(2).Value.ToLower, "")
        Dim MainTables() As String = {"budgets", "contacts", "employees", "inventory", "quickassign", "mainsettings", "parts_move", "parts_costs", "equiplog", "users", "documents", "docgroups"}
        ' Lowercased names in MainTables go to MainConnect. Every other name, or no match at all,
        ' goes to POConnect.
        Return GetTable(If(MainTables.Contains(sTable), MainConnect(), POConnect()), strSQL, Nothing)
    End Function

    '- Lays the rows out as a table, grouped with subtotals and a grand total, and previews it
    Private Sub ShowReport(ByVal Title As String, ByVal Heading As String, ByVal Rows As IEnumerable(Of DataRow), ByVal Cols As List(Of RptCol), ByVal GroupOf As Func(Of DataRow, String), ByVal Landscape As Boolean)
        ' Title and timestamp go to NewPrintDocument, and Landscape sets the page orientation.
        Dim pDoc As C1PrintDocument = NewPrintDocument(Title & "   " & FormatDateTime(Now, DateFormat.GeneralDate), Landscape)
        Dim lRows As List(Of DataRow) = Rows.ToList()
        ' OrderBy is stable, so rows in a group keep their source order. The ordinal comparison
        ' sorts by character codes on the whole key, sort part first.
        If Not GroupOf Is Nothing Then lRows = lRows.OrderBy(Function(r) GroupOf(r), StringComparer.Ordinal).ToList()
        pDoc.Body.Children.Add(NewText(CompanyInformation(True, False), 10, True))
        pDoc.Body.Children.Add(NewText(Title, 16, True))
        ' The optional Heading goes on its own line above the record count. For grouped item
        ' reports, that count is the number of rows printed.
        Dim rInfo As RenderText = NewText(If(Heading <> "", Heading & vbNewLine, "") & lRows.Count & " record(s), printed " & FormatDateTime(Now, DateFormat.GeneralDate), 8, False)
        rInfo.Style.Padding.Bottom = "8pt"
        pDoc.Body.Children.Add(rInfo)

        Dim cHead As Color = Color.LightSteelBlue, cGroup As Color = Color.FromArgb(230, 236, 245)
        Dim t As New RenderTable
        t.Style.GridLines.Horz = New LineDef("0.5pt", Color.Silver)
        t.Style.Borders.Bottom = New LineDef("1pt", Color.Black)
        Dim nCols As Integer = Cols.Count
        For c As Integer = 0 To nCols - 1
            If Cols(c).Width <> "" Then t.Cols(c).Width = Cols(c).Width
            ' Row 0 holds the captions. Numeric kinds (n, c, p) are right-aligned in the header so
            ' they line up with their values.
            SetCell(t, 0, c, Cols(c).Caption, True, cHead, 8, If(InStr("ncp", Cols(c).Kind) > 0, AlignHorzEnum.Right, AlignHorzEnum.Left))
        Next
        ' Makes row 0 a header that repeats at the top of every page.
        t.RowGroups(0, 1).Header = TableHeaderEnum.Page
        Dim iRow As Integer = 1
        ' Both arrays are indexed by column position. Only "n" and "c" columns add to them.
        Dim Totals(nCols - 1) As Double, GroupTotals(nCols - 1) As Double
        Dim sGroup As String = Nothing, iGroupCount As Integer = 0
        ' The index of the first summed column, but at least 1, so the total caption always has a
        ' cell to span. With PurchaseCols, Total is index 7, so the caption spans columns 0 to 6
        ' and the sum appears under Total.
        Dim iFirstSum As Integer = Math.Max(1, Cols.FindIndex(Function(x) x.Kind = "n" Or x.Kind = "c"))
        ' Writes one totals row and advances iRow. The lambda captures iRow, so it shares the row
        ' counter with the loop below. Columns from iFirstSum on that are not "c" or "n" are left
        ' blank.
        Dim AddTotals = Sub(sCaption As String, Sums As Double(), cBack As Color)
                            SetCell(t, iRow, 0, sCaption, True, cBack)
                            t.Cells(iRow, 0).SpanCols = iFirstSum
                            For c As Integer = iFirstSum To nCols - 1
                                Dim sVal As String = ""
                                If Cols(c).Kind = "c" Then sVal = FormatCurrency(Sums(c), 2)
                                ' Whole sums print with no decimals and others with two: 12 prints
                                ' "12", 2.5 prints "2.50".
                                If Cols(c).Kind = "n" Then sVal = FormatNumber(Sums(c), If(Sums(c) = Int(Sums(c)), 0, 2))
                                SetCell(t, iRow, c, sVal, True, cBack, 9, AlignHorzEnum.Right)
                            Next
                            iRow += 1
                        End Sub
        ' With no summed column, neither subtotals nor a grand total are written.
        Dim bSums As Boolean = Cols.Any(Function(x) x.Kind = "n" Or x.Kind = "c")
        For Each dr As DataRow In lRows
            If Not GroupOf Is Nothing Then
                Dim sKey As String = GroupOf(dr)
                ' A key change closes the previous group first, with its subtotal and row count,
                ' before the new header. The first group has no previous one, because sGroup
                ' starts as Nothing.
                If sKey <> sGroup Then
                    If Not sGroup Is Nothing And bSums Then AddTotals("Total " & Mid(sGroup, InStr(sGroup, vbTab) + 1) & " (" & iGroupCount & ")", GroupTotals, cGroup)
                    sGroup = sKey : iGroupCount = 0
                    ' ReDim gives a fresh zeroed array, so each group's subtotal starts from 0.
                    ReDim GroupTotals(nCols - 1)
                    ' The header shows only the label after the tab and spans every column.
                    SetCell(t, iRow, 0, Mid(sKey, InStr(sKey, vbTab) + 1), True, cGroup, 10)
                    t.Cells(iRow, 0).SpanCols = nCols
                    iRow += 1
                End If
                iGroupCount += 1
            End If
            For c As Integer = 0 To nCols - 1
                Dim oVal As Object = Cols(c).Value(dr)
                Dim sVal As String = ""
                Select Case Cols(c).Kind
                    Case "c", "n", "p"
                        ' Values that are not numeric, such as DBNull or text, count as 0 both in
                        ' the cell and in the totals.
                        Dim dVal As Double = If(IsNumeric(oVal), CDbl(oVal), 0)
                        ' Both additions belong to the single-line If, so "p" values are shown but
                        ' never added to any total.
                        If Cols(c).Kind <> "p" Then Totals(c) += dVal : GroupTotals(c) += dVal
                        ' "c" and "p" print as currency, "n" as a plain number with the same
                        ' whole-or-two-decimals rule.
                        sVal = If(Cols(c).Kind <> "n", FormatCurrency(dVal, 2), FormatNumber(dVal, If(dVal = Int(dVal), 0, 2)))
                    Case "d"
                        ' Values that are not dates leave the cell blank.
                        If IsDate(oVal) Then sVal = FormatDateTime(CDate(oVal), DateFormat.ShortDate)
                    Case Else
                        sVal = If(oVal Is Nothing OrElse IsDBNull(oVal), "", CStr(oVal))
                End Select
                SetCell(t, iRow, c, sVal, False, Color.Empty, 9, If(InStr("ncp", Cols(c).Kind) > 0, AlignHorzEnum.Right, AlignHorzEnum.Left))
            Next
            iRow += 1
        Next
        ' The last group has no following key change, so its subtotal is written here.
        If Not sGroup Is Nothing And bSums Then AddTotals("Total " & Mid(sGroup, InStr(sGroup, vbTab) + 1) & " (" & iGroupCount & ")", GroupTotals, cGroup)
        ' An empty report gets one message row and no grand total.
        If lRows.Count = 0 Then
            SetCell(t, iRow, 0, "No records match the report's selection.")
            t.Cells(iRow, 0).SpanCols = nCols
            iRow += 1
        ElseIf bSums Then
            AddTotals("GRAND TOTAL (" & lRows.Count & ")", Totals, cHead)
        End If
        pDoc.Body.Children.Add(t)
        ' Cleared only after every Value and GroupOf call, so names are looked up once per report
        ' and fresh again for the next.
        NameCache.Clear()
        ShowPrintDocument(pDoc, True, False, "")
    End Sub

    '- Columns of a list of purchase documents
    Private Function PurchaseCols() As List(Of RptCol)
        ' Vendor has no width and takes the leftover space. DocType 0 is shown as Requisition and
        ' any other value as Purchase Order. Total is the only summed column.
        Return New List(Of RptCol) From {
            New RptCol("PO No.", "0.95in", "t", Function(r) Txt(r, "PONum")),
            New RptCol("Date", "0.9in", "d", Function(r) r("Date")),
            New RptCol("Type", "0.9in", "t", Function(r) If(Num(r, "DocType") = 0, "Requisition", "Purchase Order")),
            New RptCol("Vendor", "", "t", Function(r) VendorText(r)),
            New RptCol("Status", "1.05in", "t", Function(r) StatusText(r)),
            New RptCol("Requested By", "1.2in", "t", Function(r) CachedName("E", r, "RequesterID")),
            New RptCol("Classification", "1.1in", "t", Function(r) Txt(r, "Classification")),
            New RptCol("Total", "0.95in", "c", Function(r) Num(r, "CostTotal"))}
    End Function

    '- Purchasing report wizard. Group index: 0 month of the document date, 1 vendor, 2 status,
    '- 3 classification, 4 department, 5 project, 6 cost center, 7 requester; others: no groups
    Public Sub PurchasingReport(ByVal strSQL As String, ByVal GroupIndex As Integer, ByVal Title As String)
        Try
            Dim dt As DataTable = ReportTable(strSQL)
            Dim GroupOf As Func(Of DataRow, String) = Nothing
            ' Any GroupIndex other than 0 to 7 leaves GroupOf as Nothing, giving one ungrouped
            ' list.
            Select Case GroupIndex
                Case 0 : GroupOf = Function(r) MonthGroup(r, "Date")
                Case 1 : GroupOf = Function(r) TextGroup(VendorText(r))
                ' The key sorts on the raw Status text. An empty Status gives a key that starts
                ' with the tab, which sorts before the digits, and is labelled Unknown.
                Case 2 : GroupOf = Function(r) Txt(r, "Status") & vbTab & StatusText(r)
                Case 3 : GroupOf = Function(r) TextGroup(Txt(r, "Classification"))
                Case 4 : GroupOf = Function(r) TextGroup(Txt(r, "Department"))
                Case 5 : GroupOf = Function(r) TextGroup(Txt(r, "Project"))
                Case 6 : GroupOf = Function(r) TextGroup(Txt(r, "CostCenter"))
                ' Rows with no requester land in the "(none)" group, which sorts first.
                Case 7 : GroupOf = Function(r) TextGroup(CachedName("E", r, "RequesterID"))
            End Select
            ShowReport(Title, "", dt.Rows.Cast(Of DataRow), PurchaseCols(), GroupOf, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Purchasing Report", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '- Items of the selected documents, ordered against received. Group index: 0 month
    '- ordered, 1 month received, 2 classification
    Public Sub BuyReceivedReport(ByVal strSQL As String, ByVal GroupIndex As Integer, ByVal Title As String)
        Try
            Dim dtPO As DataTable = ReportTable(strSQL)
            Dim ParentPO As New Dictionary(Of DataRow, DataRow)
            Dim lItems As New List(Of DataRow)
            For Each drPO As DataRow In dtPO.Rows
                ' Runs one item query per selected document, in item number order.
                Dim dtItems As DataTable = GetTable(POConnect, "SELECT * FROM POItems WHERE PO_ID = @ID ORDER BY ItemNo", drPO("UniqueID"))
                ' A document with no items gets one blank item row so it still appears. That row
                ' shows "(no items)" and zero quantities.
                If dtItems.Rows.Count = 0 Then dtItems.Rows.Add(dtItems.NewRow())
                For Each drItem As DataRow In dtItems.Rows
                    ' Maps each item row back to its document, so the column and group functions
                    ' can read document fields.
                    ParentPO(drItem) = drPO
                    lItems.Add(drItem)
                Next
            Next
            ' PO No., Vendor and Ordered come from the parent document. The rest come from the
            ' item, and Amount is quantity ordered times unit price.
            Dim Cols As New List(Of RptCol) From {
                New RptCol("PO No.", "0.95in", "t", Function(r) Txt(ParentPO(r), "PONum")),
                New RptCol("Vendor", "1.6in", "t", Function(r) VendorText(ParentPO(r))),
                New RptCol("Ordered", "0.9in", "d", Function(r) ParentPO(r)("DateOrdered")),
                New RptCol("Description", "", "t", Function(r) If(Txt(r, "Description") <> "", Txt(r, "Description"), "(no items)")),
                New RptCol("Qty Ordered", "0.8in", "n", Function(r) Num(r, "Qty")),
                New RptCol("Qty Received", "0.8in", "n", Function(r) Num(r, "QtyReceived")),
                New RptCol("Received", "0.9in", "d", Function(r) r("DateReceived")),
                New RptCol("Amount", "0.95in", "c", Function(r) Num(r, "Qty") * Num(r, "UnitPrice"))}
            Dim GroupOf As Func(Of DataRow, String) = Nothing
            Select Case GroupIndex
                Case 0 : GroupOf = Function(r) MonthGroup(ParentPO(r), "DateOrdered")
                ' Groups by the item's own received date, so unreceived items fall in the leading
                ' "(no date)" group.
                Case 1 : GroupOf = Function(r) MonthGroup(r, "DateReceived")
                Case 2 : GroupOf = Function(r) TextGroup(Txt(ParentPO(r), "Classification"))
            End Select
            ' The heading counts documents, while the record line counts item rows, including
            ' blank rows for documents with no items.
            ShowReport(Title, dtPO.Rows.Count & " purchase document(s)", lItems, Cols, GroupOf, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Purchasing-Receiving Report", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '- Purchased items (POItems). Group index: 0 none, 1 month, 2 account
    Public Sub POItemsReport(ByVal strSQL As String, ByVal GroupIndex As Integer, ByVal Title As String)
        ' Uses the document date and the ordered quantity.
        ItemsReport(strSQL, GroupIndex, Title, "Date", "Qty")
    End Sub

    '- Received items (POItems with QtyReceived > 0). Group index: 0 none, 1 month received, 2 account
    Public Sub POReceivedReport(ByVal strSQL As String, ByVal GroupIndex As Integer, ByVal Title As String)
        ' Uses the received date and the received quantity.
        ItemsReport(strSQL, GroupIndex, Title, "DateReceived", "QtyReceived")
    End Sub

    ''' <summary>
    ''' DateCol and QtyCol set both the captions and the values, so Amount is the chosen quantity
    ''' times the unit price. PO No. is found by PO_ID through the cache. A GroupIndex other than 1
    ''' or 2 gives no groups.
    ''' </summary>
    Private Sub ItemsReport(ByVal strSQL As String, ByVal GroupIndex As Integer, ByVal Title As String, ByVal DateCol As String, ByVal QtyCol As String)
        Try
            Dim dt As DataTable = ReportTable(strSQL)
            Dim Cols As New List(Of RptCol) From {
                New RptCol(If(DateCol = "Date", "Date", "Received"), "0.9in", "d", Function(r) r(DateCol)),
                New RptCol("PO No.", "0.95in", "t", Function(r) CachedName("P", r, "PO_ID")),
                New RptCol("Part No.", "1.1in", "t", Function(r) Txt(r, "PartNo")),
                New RptCol("Description", "", "t", Function(r) Txt(r, "Description")),
                New RptCol("Account", "1.1in", "t", Function(r) Txt(r, "Account")),
                New RptCol(If(QtyCol = "Qty", "Qty", "Qty Received"), "0.8in", "n", Function(r) Num(r, QtyCol)),
                New RptCol("Unit Price", "0.85in", "p", Function(r) Num(r, "UnitPrice")),
                New RptCol("Amount", "0.95in", "c", Function(r) Num(r, QtyCol) * Num(r, "UnitPrice"))}
            Dim GroupOf As Func(Of DataRow, String) = Nothing
            If GroupIndex = 1 Then GroupOf = Function(r) MonthGroup(r, DateCol)
            If GroupIndex = 2 Then GroupOf = Function(r) TextGroup(Txt(r, "Account"))
            ShowReport(Title, "", dt.Rows.Cast(Of DataRow), Cols, GroupOf, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '- Open documents ordered on or before a cut-off, by vendor
    Public Sub AgingPOReport(ByVal strSQL As String, ByVal Title As String)
        Try
            Dim dt As DataTable = ReportTable(strSQL)
            ' Days Open is the whole days from DateOrdered to today, left blank when there is no
            ' order date. Its text kind means it is neither summed nor right-aligned.
            Dim Cols As New List(Of RptCol) From {
                New RptCol("PO No.", "0.95in", "t", Function(r) Txt(r, "PONum")),
                New RptCol("Ordered", "0.9in", "d", Function(r) r("DateOrdered")),
                New RptCol("Required", "0.9in", "d", Function(r) r("DateRequired")),
                New RptCol("Days Open", "0.75in", "t", Function(r) If(DateText(r, "DateOrdered") = "", "", CStr(DateDiff(DateInterval.Day, CDate(r("DateOrdered")), Today)))),
                New RptCol("Status", "1.05in", "t", Function(r) StatusText(r)),
                New RptCol("Requested By", "", "t", Function(r) CachedName("E", r, "RequesterID")),
                New RptCol("Total", "0.95in", "c", Function(r) Num(r, "CostTotal"))}
            ' Grouping prefers VendorReference and falls back to the vendor name, the opposite
            ' order to VendorText. The page is portrait.
            ShowReport(Title, "Documents not completed, by vendor", dt.Rows.Cast(Of DataRow), Cols, Function(r) TextGroup(If(Txt(r, "VendorReference") <> "", Txt(r, "VendorReference"), VendorText(r))), False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Back Orders Report", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '- Vendor report. Selection: a vendor's ContactID (Guid or text) lists its purchase
    '- documents; a SELECT lists its rows (Contacts or Purchase); nothing lists every vendor
    Public Sub RptVendors(ByVal Selection As Object, ByVal Title As String)
        Try
            ' DBNull and Nothing both become "", so they take the all-contacts path below.
            Dim sSel As String = If(Selection Is Nothing OrElse IsDBNull(Selection), "", Trim(Selection.ToString))
            Dim VendorGuid As Guid = Guid.Empty
            ' A Guid value is used directly. Text that does not parse as a Guid leaves Guid.Empty.
            If TypeOf Selection Is Guid Then VendorGuid = Selection Else Guid.TryParse(sSel, VendorGuid)
            Dim dt As DataTable
            If VendorGuid <> Guid.Empty Then
                ' One vendor: its purchase documents in date order, grouped by month, with the
                ' vendor's details as the heading.
                dt = GetTable(POConnect, "SELECT * FROM Purchase WHERE VendorID = @ID ORDER BY Date, PONum", VendorGuid)
                ShowReport(Title, VendorInfomation(VendorGuid, True, False), dt.Rows.Cast(Of DataRow), PurchaseCols(), Function(r) MonthGroup(r, "Date"), True)
                Exit Sub
            End If
            ' Text starting with SELECT, in any case, runs as given. Any other text that is not a
            ' Guid lists all contacts by company.
            dt = ReportTable(If(sSel.ToUpper.StartsWith("SELECT"), sSel, "SELECT * FROM Contacts ORDER BY Company"))
            ' A ContactID column in the result selects the contact layout. Otherwise the rows are
            ' treated as purchase documents and grouped by vendor.
            If dt.Columns.Contains("ContactID") Then
                ' The address prints on two lines, with a comma after the city only when there is
                ' one. All columns are text, so no totals are printed.
                Dim Cols As New List(Of RptCol) From {
                    New RptCol("Reference", "0.9in", "t", Function(r) Txt(r, "Reference")),
                    New RptCol("Company", "", "t", Function(r) Txt(r, "Company")),
                    New RptCol("Contact", "1.3in", "t", Function(r) Txt(r, "ContactName")),
                    New RptCol("Phone", "1.1in", "t", Function(r) Txt(r, "BusinessPhone")),
                    New RptCol("Fax", "1.1in", "t", Function(r) Txt(r, "FaxNumber")),
                    New RptCol("Address", "2.6in", "t", Function(r) Trim(Txt(r, "Address1") & " " & Txt(r, "Address2")) & vbNewLine & Txt(r, "City") & If(Txt(r, "City") <> "", ", ", "") & Txt(r, "State") & " " & Txt(r, "Postal"))}
                ShowReport(Title, "", dt.Rows.Cast(Of DataRow), Cols, Nothing, True)
            Else
                ShowReport(Title, "", dt.Rows.Cast(Of DataRow), PurchaseCols(), Function(r) TextGroup(VendorText(r)), True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Vendor Report", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 is January, matching MonthName(m + 1) and the bud_ and act_ column suffixes.
    ''' </summary>
    Private ReadOnly BudMonths() As String = {"JAN", "FEB", "MAR", "APR", "MAY", "JUN", "JUL", "AUG", "SEP", "OCT", "NOV", "DEC"}

    Private Function BudgetHeading(ByVal dr As DataRow) As String
        ' BudType 0 is shown as Account and any other value as Cost Center.
        Return Txt(dr, "BudCat") & "  (" & If(Num(dr, "BudType") = 0, "Account", "Cost Center") & ", " & Txt(dr, "BudYear") & ")"
    End Function

    '- One budget: budget against actual for each month
    Public Sub ReportBudgetSingle(ByVal strSQL As String, ByVal Title As String)
        Try
            Dim dt As DataTable = ReportTable(strSQL)
            Dim Months As New DataTable
            For Each sCol As String In New String() {"Budget", "Month", "Bud", "Act"}
                ' Bud and Act are typed Double so BudgetCols can do arithmetic on them.
                Months.Columns.Add(sCol, If(sCol = "Bud" Or sCol = "Act", GetType(Double), GetType(String)))
            Next
            For Each dr As DataRow In dt.Rows
                For m As Integer = 0 To 11
                    ' The key is the four-digit year, a space, then the four-digit source row
                    ' index, so budgets sort by year and then by source order. The twelve month
                    ' rows keep January to December order within each group. The label after the
                    ' tab is the budget heading.
                    Months.Rows.Add(Format(Num(dr, "BudYear"), "0000") & " " & dt.Rows.IndexOf(dr).ToString("0000") & vbTab & BudgetHeading(dr),
                                    MonthName(m + 1), Num(dr, "bud_" & BudMonths(m)), Num(dr, "act_" & BudMonths(m)))
                Next
            Next
            Dim GroupOf As Func(Of DataRow, String) = Nothing
            ' A single budget prints as twelve ungrouped month rows.
            If dt.Rows.Count > 1 Then GroupOf = Function(r) CStr(r("Budget"))
            ShowReport(Title, "", Months.Rows.Cast(Of DataRow), BudgetCols("Month"), GroupOf, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Budget Report", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '- All budgets of a year: the year's budget against actual for each category
    Public Sub ReportBudgetAll(ByVal strSQL As String, ByVal Title As String)
        Try
            Dim dt As DataTable = ReportTable(strSQL)
            Dim Cats As New DataTable
            For Each sCol As String In New String() {"Category", "Type", "Bud", "Act"}
                Cats.Columns.Add(sCol, If(sCol = "Bud" Or sCol = "Act", GetType(Double), GetType(String)))
            Next
            For Each dr As DataRow In dt.Rows
                ' Sums the twelve monthly budget and actual columns into one row per budget.
                Dim dBud As Double = 0, dAct As Double = 0
                For m As Integer = 0 To 11
                    dBud += Num(dr, "bud_" & BudMonths(m)) : dAct += Num(dr, "act_" & BudMonths(m))
                Next
                Cats.Rows.Add(Txt(dr, "BudCat"), If(Num(dr, "BudType") = 0, "Account", "Cost Center"), dBud, dAct)
            Next
            Dim Cols As List(Of RptCol) = BudgetCols("Category")
            ' Inserting Type at index 1 moves the summed columns right, so the total caption spans
            ' two columns.
            Cols.Insert(1, New RptCol("Type", "1in", "t", Function(r) r("Type")))
            ShowReport(Title, "", Cats.Rows.Cast(Of DataRow), Cols, Nothing, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Budget Report", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function BudgetCols(ByVal Col As String) As List(Of RptCol)
        ' The first column shows whichever field Col names. For Bud 1000 and Act 250, Remaining is
        ' 750 and Used is "25%". Used has the text kind, so it is never totaled, and it is blank
        ' when the budget is 0.
        Return New List(Of RptCol) From {
            New RptCol(Col, "", "t", Function(r) r(Col)),
            New RptCol("Budget", "1.1in", "c", Function(r) r("Bud")),
            New RptCol("Actual", "1.1in", "c", Function(r) r("Act")),
            New RptCol("Remaining", "1.1in", "c", Function(r) r("Bud") - r("Act")),
            New RptCol("Used", "0.8in", "t", Function(r) If(r("Bud") <> 0, FormatPercent(r("Act") / r("Bud"), 0), ""))}
    End Function

End Module
