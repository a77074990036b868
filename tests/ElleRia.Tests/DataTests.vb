Imports ElleRia.MCBuyDataSetTableAdapters
Imports ElleRia.EvvaRixDataSetTableAdapters

''' <summary>
''' The typed adapters and the record routines of modPurchasing, and the record jobs of the main form
''' (navigation, add, save, cancel, delete, refresh; line items and totals).
''' </summary>
Public Class DataTests

    '- A purchase document (open, PO type) with lines given as qty, unit price pairs
    Private Function NewPO(poNum As String, ParamArray lines() As Double) As Guid
        ' Each call creates a new key, so the returned Guid is the handle later queries use.
        ' Status 0, DocType 1, Priority 2 and CostFreight 5 are fixed for every document made
        ' here, and the freight of 5 is part of the total checked in
        ' CalculateTotalAddsTaxFreightAndSaves.
        Dim id = Guid.NewGuid()
        Db.Exec(Db.Buy, "INSERT INTO Purchase (UniqueID, PONum, Status, DocType, Date, Priority, CostFreight) VALUES (@p0, @p1, 0, 1, @p2, 2, 5)", id, poNum, Date.Today)
        ' The ParamArray is read in pairs, with lines(i) as the quantity and lines(i + 1) as the
        ' unit price. NewPO("X", 2, 12.5, 1, 40) therefore makes two lines: 2 at 12.5 and 1 at 40.
        ' An even count is required, because the last pair reads lines(i + 1).
        For i = 0 To lines.Length - 1 Step 2
            Db.Exec(Db.Buy, "INSERT INTO POItems (ItemID, PO_ID, ItemNo, Description, Qty, UnitPrice) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                    Guid.NewGuid(), id, i \ 2 + 1, poNum & " line " & (i \ 2 + 1), lines(i), lines(i + 1))
        Next
        Return id
    End Function

    '- A value of the column's type; n = 1 for the insert, 2 for the update
    Private Function Sample(c As DataColumn, n As Integer) As Object
        ' Select Case compares the column's DataType with each listed Type, so only an exact type
        ' match picks a branch.
        Select Case c.DataType
            Case GetType(Guid) : Return Guid.NewGuid()
            ' The sample is cut to the column's MaxLength, or to 100 characters when MaxLength is
            ' not positive. For column PONum with n = 1 the sample is "v1 PONum ü", and with
            ' MaxLength 5 it becomes "v1 PO". The "ü" checks that non-ASCII text makes the round
            ' trip.
            Case GetType(String) : Return Left("v" & n & " " & c.ColumnName & " ü", If(c.MaxLength > 0, c.MaxLength, 100))
            ' The value is True on insert and False on update, so every Boolean column changes
            ' between the two writes.
            Case GetType(Boolean) : Return n = 1
            ' 12.25 and 24.5 are exact in binary floating point, so the read-back check can
            ' compare them with Object.Equals and no tolerance.
            Case GetType(Double) : Return n * 12.25
            Case GetType(Short) : Return CShort(n * 7)
            Case GetType(Integer) : Return n * 1000
            ' The samples fall on the 6th and the 7th at 13:45:30. With whole seconds and no
            ' fraction, the value survives a round trip through a SQL date-time column and still
            ' compares equal.
            Case GetType(Date) : Return New Date(2024, 3, 5 + n, 13, 45, 30)
            ' The array holds 0 and 255, the lowest and highest byte values. Only the first byte
            ' differs between insert and update.
            Case GetType(Byte()) : Return New Byte() {CByte(n), 0, 255}
        End Select
        ' A column of any other type gets DBNull, so such columns must accept nulls for the insert
        ' to succeed.
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Sends one row through each typed adapter in turn: insert, read back, update, read back,
    ''' delete, then confirm the row is gone. The adapter and its table sit in the same row of an
    ''' Object array, so Fill and Update are bound at run time.
    ''' </summary>
    <Fact>
    Public Sub EveryAdapterFillsInsertsUpdatesAndDeletesItsTable()
        Dim buy As New MCBuyDataSet, main As New EvvaRixDataSet
        Dim pairs As Object(,) = {
            {New PurchaseTableAdapter, buy.Purchase}, {New POItemsTableAdapter, buy.POItems}, {New AttachmentsTableAdapter, buy.Attachments},
            {New SpecialTableAdapter, buy.Special}, {New POQuickTableAdapter, buy.POQuick}, {New ShipToTableAdapter, buy.ShipTo},
            {New POSetupTableAdapter, buy.POSetup}, {New BlanketPOTableAdapter, buy.BlanketPO},
            {New BudgetsTableAdapter, main.Budgets}, {New ContactsTableAdapter, main.Contacts}, {New DocGroupsTableAdapter, main.DocGroups},
            {New DocumentsTableAdapter, main.Documents}, {New EmployeesTableAdapter, main.Employees}, {New InventoryTableAdapter, main.Inventory},
            {New Parts_CompareTableAdapter, main.Parts_Compare}, {New Parts_CostsTableAdapter, main.Parts_Costs},
            {New Parts_MoveTableAdapter, main.Parts_Move}, {New UsersTableAdapter, main.Users}}
        ' Failures are collected per table and the loop goes on, so one run reports every adapter
        ' that breaks rather than only the first.
        Dim failed As New List(Of String)
        For i = 0 To pairs.GetUpperBound(0)
            Dim ta = pairs(i, 0), tbl As DataTable = pairs(i, 1)
            ' The first primary-key column gets the new Guid, which lets Rows.Find(id) locate the
            ' row after each refill. This relies on each table having a single Guid key column.
            Dim key = tbl.PrimaryKey(0)
            Dim id As Guid = Guid.NewGuid(), expect As New Dictionary(Of DataColumn, Object)
            Try
                ' The Fill comes before NewRow, so the loaded rows are unchanged and the later
                ' Update has only the one added row to send.
                ta.Fill(tbl)
                Dim row = tbl.NewRow()
                For Each c As DataColumn In tbl.Columns
                    ' expect holds what each column must read back. The key column keeps id
                    ' through every pass.
                    expect(c) = If(c Is key, id, Sample(c, 1))
                    row(c) = expect(c)
                Next
                tbl.Rows.Add(row)
                ' Update returns the number of rows written, so a result of 1 shows that only the
                ' new row was sent.
                Assert.Equal(1, ta.Update(tbl))
                ' Pass 2 checks the inserted values and stages the update. Pass 3 checks the
                ' updated values and stages the delete.
                For n = 2 To 3
                    ' The table is cleared and refilled so the values checked come from the
                    ' database, not from the row still held in memory.
                    tbl.Clear()
                    ta.Fill(tbl)
                    row = tbl.Rows.Find(id)
                    Assert.NotNull(row)
                    For Each c As DataColumn In tbl.Columns
                        ' Object.Equals compares Byte arrays by reference, so byte columns fall
                        ' back to SequenceEqual on their contents. The failure message names the
                        ' column and the value that was read.
                        Assert.True(Object.Equals(expect(c), row(c)) OrElse (TypeOf row(c) Is Byte() AndAlso CType(row(c), Byte()).SequenceEqual(CType(expect(c), Byte()))),
                                    c.ColumnName & " read back " & row(c).ToString())
                        ' Only on pass 2 does each non-key column take its second sample. That
                        ' changes the row, so the Update below writes an UPDATE while the key
                        ' stays the same for the next Find.
                        If n = 2 AndAlso c IsNot key Then expect(c) = Sample(c, 2) : row(c) = expect(c)
                    Next
                    ' On pass 3 the row is marked deleted, and the Update that follows sends the
                    ' DELETE, which again must report one row.
                    If n = 3 Then row.Delete()
                    Assert.Equal(1, ta.Update(tbl))
                Next
                tbl.Clear()
                ta.Fill(tbl)
                ' After a last refill the key must be absent, which proves the delete reached the
                ' table.
                Assert.Null(tbl.Rows.Find(id))
            Catch ex As Exception
                failed.Add(tbl.TableName & ": " & ex.Message)
            End Try
        Next
        Assert.Empty(failed)
    End Sub

    <Fact>
    Public Sub NewPOIDNumbersFromSetupAndUniquePOFindsDuplicates()
        ' The setup row is created only when POSetup is empty, so the UPDATE that follows has a
        ' row to change.
        If CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POSetup")) = 0 Then CreateBuySettings()
        Db.Exec(Db.Buy, "UPDATE POSetup SET NextPO = 417, UsePOPrefix = 1")
        ' With NextPO 417 and the prefix on, the number is the current yyMM, a dash and the
        ' counter padded to six digits. After the call the stored counter reads 418.
        Assert.Equal(Format(Now, "yyMM") & "-000417", NewPOID())
        Assert.Equal(418, CInt(Db.Scalar(Db.Buy, "SELECT NextPO FROM POSetup")))
        Db.Exec(Db.Buy, "UPDATE POSetup SET UsePOPrefix = 0")
        ' With the prefix off, the number is only the padded counter, "000418". After
        ' NewPOID(True) the test expects NextPO to read 417.
        Assert.Equal("000418", NewPOID(True))
        Assert.Equal(417, CInt(Db.Scalar(Db.Buy, "SELECT NextPO FROM POSetup")))
        Db.Exec(Db.Buy, "UPDATE POSetup SET UsePOPrefix = 1")

        Dim id = NewPO("DATA-UNIQUE")
        ' The document's own id is passed, so its own row does not count against its number.
        Assert.True(UniquePO("DATA-UNIQUE", id, False))
        ' A lower-case copy of an existing number under another id is reported as taken, so the
        ' check treats case as equal.
        Assert.False(UniquePO("data-unique", Guid.NewGuid(), False))
        ' A number that no row holds is reported as free.
        Assert.True(UniquePO("DATA-UNIQUE-2", Guid.NewGuid(), False))
        Assert.False(UniquePO("DATA-UNIQUE-2", Guid.Empty, False))
    End Sub

    <Fact>
    Public Sub VendorAndEmployeeNamesComeFromTheirRows()
        Dim vendor = Guid.NewGuid(), person = Guid.NewGuid()
        ' The insert fills every contact column that VendorInfomation puts into the full block.
        Db.Exec(Db.Evva, "INSERT INTO Contacts (ContactID, Reference, Company, ContactName, BusinessPhone, FaxNumber, Address1, City, State, Postal) " &
                "VALUES (@p0, 'V-77', 'Data Supply Co', 'Ann Lee', '555-1', '555-2', '1 Mill Rd', 'Troy', 'NY', '12180')", vendor)
        Db.Exec(Db.Evva, "INSERT INTO Employees (EmployID, Name) VALUES (@p0, 'Dana Data')", person)
        ' With the arguments True, False, the result is six lines joined by vbNewLine: reference,
        ' company, contact name, "Phone: ..., Fax: ...", street, and "City, State Postal".
        Assert.Equal(String.Join(vbNewLine, "V-77", "Data Supply Co", "Ann Lee", "Phone: 555-1, Fax: 555-2", "1 Mill Rd", "Troy, NY 12180"),
                     VendorInfomation(vendor, True, False))
        ' With the third argument True, the block starts at the company, so the reference line is
        ' left out.
        Assert.StartsWith("Data Supply Co" & vbNewLine, VendorInfomation(vendor, True, True))
        ' An id with no contact row gives an empty string rather than an error, and EmployeeName
        ' below behaves the same way.
        Assert.Equal("", VendorInfomation(Guid.NewGuid()))
        Assert.Equal("Dana Data", EmployeeName(person))
        Assert.Equal("", EmployeeName(Guid.NewGuid()))
    End Sub

    <Fact>
    Public Sub ReceivingUpdatesStockAndRecordsMovementAndCost()
        Dim part = Guid.NewGuid(), vendor = Guid.NewGuid(), doc = Guid.NewGuid()
        ' The part starts with 4 in stock at a unit price of 7.5, with the on-order flag set.
        Db.Exec(Db.Evva, "INSERT INTO Inventory (UniqueID, Description, InStockQty, UnitPrice, OnOrder) VALUES (@p0, 'Data bearing', 4, 7.5, 1)", part)
        Db.Exec(Db.Evva, "INSERT INTO Contacts (ContactID, Company) VALUES (@p0, 'Bearing House')", vendor)
        Assert.Equal(7.5, GetUnitCost(part))
        ' A part that does not exist has a unit cost of 0.
        Assert.Equal(0.0, GetUnitCost(Guid.NewGuid()))

        ' Receiving 6 at 8.25 with True takes stock from 4 + 6 = 10, makes 8.25 the part's cost
        ' and clears OnOrder, as the next three checks show.
        Assert.True(POReceiveItem(part, 6, 8.25, True))
        Assert.Equal(10, CInt(Db.Scalar(Db.Evva, "SELECT InStockQty FROM Inventory WHERE UniqueID = @p0", part)))
        Assert.Equal(8.25, GetUnitCost(part))
        Assert.False(CBool(Db.Scalar(Db.Evva, "SELECT OnOrder FROM Inventory WHERE UniqueID = @p0", part)))

        ' Movement rows and cost rows are written by separate calls, and each call adds exactly
        ' one row holding the values passed.
        Assert.True(Record_PartMovement(part, "Received", doc, 6, "6100", "tester"))
        Assert.Equal(1, CInt(Db.Scalar(Db.Evva, "SELECT COUNT(*) FROM Parts_Move WHERE ParentID = @p0 AND DocumentID = @p1 AND ActivityType = 'Received' AND Qty = 6 AND Account = '6100' AND UserName = 'tester'", part, doc)))
        Assert.True(Record_PartsCosts(part, 6, 8.25, vendor))
        ' VendorName is filled from the contact's Company, found through VendorID.
        Assert.Equal(1, CInt(Db.Scalar(Db.Evva, "SELECT COUNT(*) FROM Parts_Costs WHERE ParentID = @p0 AND VendorID = @p1 AND VendorName = 'Bearing House' AND Qty = 6 AND UnitCost = 8.25", part, vendor)))
    End Sub

    <Fact>
    Public Sub AssetHistoryHoldsTheDocumentAndItsLines()
        ' The lines come to 2 × 12.5 + 1 × 40 = 65, which matches the CostTotal set below.
        Dim po = NewPO("DATA-ASSET", 2, 12.5, 1, 40), asset = Guid.NewGuid()
        Db.Exec(Db.Buy, "UPDATE Purchase SET CostTotal = 65, DateOrdered = @p1 WHERE UniqueID = @p0", po, New Date(2024, 6, 3))
        Assert.True(SaveAssetHistory(po, asset, "Pump rebuild"))
        Assert.False(SaveAssetHistory(po, Guid.Empty, "none"))
        Assert.Equal(1, CInt(Db.Scalar(Db.Evva, "SELECT COUNT(*) FROM EquipLog WHERE EquipID = @p0 AND ParentID = @p1 AND Entry = 'Pump rebuild' AND LogType = 'Purchasing'", asset, po)))
        ' Details is one text block holding the PO number, the total as currency and one "Qty:
        ' n.nn,  description,  Unit Price: ..." entry per line. FormatCurrency follows the
        ' machine's culture, so the expected strings are built with it rather than written out.
        Dim details = CStr(Db.Scalar(Db.Evva, "SELECT Details FROM EquipLog WHERE EquipID = @p0", asset))
        Assert.Contains("for PO No. DATA-ASSET", details)
        Assert.Contains("Total Amount: " & FormatCurrency(65, 2), details)
        Assert.Contains("Qty: 2.00,  DATA-ASSET line 1,  Unit Price: " & FormatCurrency(12.5, 2), details)
        Assert.Contains("DATA-ASSET line 2", details)
    End Sub

    <Fact>
    Public Sub ReadersReturnTheTypesTheCodeCasts()
        Dim po = NewPO("DATA-TYPES")
        ' The date is a leap day with a time part, so both the date and the time must survive.
        Db.Exec(Db.Buy, "UPDATE Purchase SET IsTaxable = 1, CostTotal = 12.75, DateOrdered = @p1 WHERE UniqueID = @p0", po, New Date(2024, 2, 29, 8, 30, 0))
        ' Each column read through PODataReader must come back as the .NET type the program casts
        ' it to: Guid, Boolean, Double, Date with its time, and Integer for Status.
        Using rdr = POData.PODataReader("SELECT UniqueID, IsTaxable, CostTotal, DateOrdered, Status FROM Purchase WHERE PONum = 'DATA-TYPES'")
            Assert.True(rdr.Read())
            Assert.Equal(po, rdr("UniqueID"))
            Assert.Equal(True, rdr("IsTaxable"))
            Assert.Equal(12.75, rdr("CostTotal"))
            Assert.Equal(New Date(2024, 2, 29, 8, 30, 0), rdr("DateOrdered"))
            Assert.IsType(Of Integer)(rdr("Status"))
        End Using
        ' CompanyLogo is expected to return a 96 × 32 image.
        Assert.Equal(New Size(96, 32), CompanyLogo().Size)
    End Sub

    '- RefreshData: the list and the current document's lines, attachments, fields and names
    <Fact>
    Public Sub RefreshLoadsDocumentsWithLinesAttachmentsFieldsAndNames()
        ' The form opens before the test rows exist, so only the Refresh button can bring them
        ' into its lists.
        Dim frm = OpenMain()
        Try
            Dim po = NewPO("DATA-J7", 1, 9), vendor = Guid.NewGuid(), person = Guid.NewGuid()
            Db.Exec(Db.Evva, "INSERT INTO Contacts (ContactID, Company) VALUES (@p0, 'J7 Vendor')", vendor)
            Db.Exec(Db.Evva, "INSERT INTO Employees (EmployID, Name) VALUES (@p0, 'J7 Requester')", person)
            Db.Exec(Db.Buy, "UPDATE Purchase SET VendorID = @p1, RequesterID = @p2 WHERE UniqueID = @p0", po, vendor, person)
            Db.Exec(Db.Buy, "INSERT INTO Attachments (AttachID, ParentID, Link, Description) VALUES (@p0, @p1, 'quote.pdf', 'Quote')", Guid.NewGuid(), po)
            Db.Exec(Db.Buy, "INSERT INTO Special (UniqueID, ParentUID, GroupName, Title1, Field1) VALUES (@p0, @p1, 'G', 'Color', 'Red')", Guid.NewGuid(), po)
            ' Find returns -1, which shows the document is not yet in the list before the refresh.
            Assert.Equal(-1, frm.bsPurchase.Find("PONum", "DATA-J7"))

            frm.rbRefresh.PerformClick()
            SelectPO(frm, "DATA-J7")
            ' The current-record caption shows the selected document's PONum.
            Assert.Equal("DATA-J7", frm.lblCurrentRecord.Caption)
            Assert.Equal(1, frm.bsPOItems.Count)
            Assert.Equal(1, frm.bsAttachments.Count)
            ' The Special row's Field1 value "Red" appears in the first user-field box.
            Assert.Equal("Red", frm.txtField1.Text)
            Assert.Equal("J7 Vendor", frm.txtVendor.Text.Trim())
            Assert.Equal("J7 Requester", frm.txtRequester.Text)
            ' The vendor and employee rows were added after the form opened, so finding them in
            ' the lookup tables shows that Refresh reloads those tables too.
            Assert.Equal(1, frm.EvvaRixDataSet.Contacts.Select("ContactID = '" & vendor.ToString() & "'").Length)
            Assert.Equal(1, frm.EvvaRixDataSet.Employees.Select("EmployID = '" & person.ToString() & "'").Length)
        Finally
            ' Closing in Finally keeps a failed assertion from leaving the form open for the next
            ' test.
            frm.Close()
        End Try
    End Sub

    '- Moving to the next/previous document saves the one left
    <Fact>
    Public Sub NavigationSavesAndMoves()
        ' The test relies on DATA-J2-B being the row right after DATA-J2-A in the list order.
        NewPO("DATA-J2-A") : NewPO("DATA-J2-B")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "DATA-J2-A")
            frm.txtInvoiceNo.Text = "INV-J2"
            ' Moving to the next record saves the edit made to A. The database read below proves
            ' this without any Post.
            frm.rbDBMoveNext.PerformClick()
            Assert.Equal("DATA-J2-B", frm.bsPurchase.Current("PONum"))
            Assert.Equal("INV-J2", Db.Scalar(Db.Buy, "SELECT InvoiceNo FROM Purchase WHERE PONum = 'DATA-J2-A'"))
            ' Position counts from 0 and the caption from 1, so position 4 in 10 rows reads
            ' "Record 5 of 10".
            Assert.Equal("Record " & (frm.bsPurchase.Position + 1) & " of " & frm.bsPurchase.Count, frm.lblRecordxOFx.Caption)
            frm.rbDBMovePrevious.PerformClick()
            Assert.Equal("DATA-J2-A", frm.lblCurrentRecord.Caption)
            frm.rbDBMoveLast.PerformClick()
            Assert.Equal(frm.bsPurchase.Count - 1, frm.bsPurchase.Position)
            frm.rbDBMoveFirst.PerformClick()
            Assert.Equal(0, frm.bsPurchase.Position)
        Finally
            frm.Close()
        End Try
    End Sub

    '- No to the wizard (AddNewRecord), then Post: the new document gets the next number and is saved
    <Fact>
    Public Sub NewRecordGetsNextNumberAndSaves()
        Dim frm = OpenMain()
        Try
            ' NextPO 9301 with the prefix on gives yyMM-009301 and leaves the counter at 9302.
            Db.Exec(Db.Buy, "UPDATE POSetup SET NextPO = 9301, UsePOPrefix = 1")
            Dim expected = Format(Now, "yyMM") & "-009301"
            Using ui As New Ui()
                ui.Answer(DialogResult.No)
                frm.rbDBAddNew.PerformClick()
                Assert.True(ui.Done, String.Join(";", ui.Seen))
            End Using
            Assert.Equal(expected, frm.bsPurchase.Current("PONum"))
            ' After the add, the form shows its second tab (index 1).
            Assert.Equal(1, frm.TabControl.SelectedTabPageIndex)
            frm.txtInvoiceNo.Text = "INV-J3"
            frm.rbDBPostChanges.PerformClick()
            ' The saved defaults differ from the NewPO helper: DocType is 0 here, while NewPO
            ' writes 1.
            Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM Purchase WHERE PONum = @p0 AND InvoiceNo = 'INV-J3' AND Status = 0 AND DocType = 0 AND Priority = 2", expected)))
            Assert.Equal(9302, CInt(Db.Scalar(Db.Buy, "SELECT NextPO FROM POSetup")))
        Finally
            frm.Close()
        End Try
    End Sub

    '- Post saves the header and the lines
    <Fact>
    Public Sub PostSavesHeaderAndLines()
        NewPO("DATA-J4", 1, 10)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "DATA-J4")
            frm.txtInvoiceNo.Text = "INV-J4"
            ' Setting Qty through the binding source edits the current line row. The Post must
            ' write that line together with the header.
            frm.bsPOItems.Current("Qty") = 3
            frm.rbDBPostChanges.PerformClick()
            Assert.Equal("INV-J4", Db.Scalar(Db.Buy, "SELECT InvoiceNo FROM Purchase WHERE PONum = 'DATA-J4'"))
            ' Qty reads back as Double, so the value 3 is compared as 3.0.
            Assert.Equal(3.0, Db.Scalar(Db.Buy, "SELECT Qty FROM POItems WHERE Description = 'DATA-J4 line 1'"))
        Finally
            frm.Close()
        End Try
    End Sub

    '- Cancel drops the edit, so a later post writes nothing
    <Fact>
    Public Sub CancelDropsTheEdit()
        Dim po = NewPO("DATA-J5")
        ' The value is in the database before the form opens, so it is the value the form loads.
        Db.Exec(Db.Buy, "UPDATE Purchase SET InvoiceNo = 'ORIGINAL' WHERE UniqueID = @p0", po)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "DATA-J5")
            frm.txtInvoiceNo.Text = "CHANGED"
            frm.rbDBCancelChanges.PerformClick()
            ' Cancel puts back the loaded value in the bound row, undoing the typed text.
            Assert.Equal("ORIGINAL", frm.bsPurchase.Current("InvoiceNo"))
            ' After Cancel, the Post must find nothing changed to write.
            frm.rbDBPostChanges.PerformClick()
            Assert.Equal("ORIGINAL", Db.Scalar(Db.Buy, "SELECT InvoiceNo FROM Purchase WHERE UniqueID = @p0", po))
        Finally
            frm.Close()
        End Try
    End Sub

    '- No keeps the document; Yes deletes it and its lines, and the next post saves without an error
    <Fact>
    Public Sub DeleteRemovesDocumentAndLines()
        ' DATA-J6 has two lines, so the line delete is checked across more than one row.
        ' DATA-J6-KEEP is the document edited after the delete.
        Dim po = NewPO("DATA-J6", 1, 5, 2, 6), kept = NewPO("DATA-J6-KEEP")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "DATA-J6")
            Using ui As New Ui()
                ui.Answer(DialogResult.No).Answer(DialogResult.Yes)
                frm.rbDBDelete.PerformClick()
                ' After the first click the document is still in the table.
                Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM Purchase WHERE UniqueID = @p0", po)))
                frm.rbDBDelete.PerformClick()
                Assert.True(ui.Done, String.Join(";", ui.Seen))
            End Using
            Assert.Equal(0, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM Purchase WHERE UniqueID = @p0", po)))
            Assert.Equal(0, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POItems WHERE PO_ID = @p0", po)))
            ' The deleted document is gone from the bound list as well as from the database.
            Assert.Equal(-1, frm.bsPurchase.Find("PONum", "DATA-J6"))
            SelectPO(frm, "DATA-J6-KEEP")
            frm.txtInvoiceNo.Text = "INV-J6"
            Using ui As New Ui()
                ui.Answer(DialogResult.OK)
                frm.rbDBPostChanges.PerformClick()
                Assert.False(ui.Done, String.Join(";", ui.Seen))
            End Using
            ' The kept document's edit reaches the database after the delete.
            Assert.Equal("INV-J6", Db.Scalar(Db.Buy, "SELECT InvoiceNo FROM Purchase WHERE UniqueID = @p0", kept))
        Finally
            frm.Close()
        End Try
    End Sub

    '- A non-stock line is added with the typed description and saved
    <Fact>
    Public Sub NonStockLineIsAddedAndSaved()
        ' The document has one line, so the added line becomes ItemNo 2.
        Dim po = NewPO("DATA-J18", 1, 4)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "DATA-J18")
            Using ui As New Ui()
                ui.Type("Shop rags")
                frm.btnAddNonStock.PerformClick()
                Assert.True(ui.Done, String.Join(";", ui.Seen))
            End Using
            ' The new line is in the binding source before anything is saved.
            Assert.Equal(2, frm.bsPOItems.Count)
            frm.btnSaveItems.PerformClick()
            ' A non-stock line has a NULL PartID, the next ItemNo (2 after the one existing line),
            ' Qty 1 and nothing received.
            Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POItems WHERE PO_ID = @p0 AND Description = 'Shop rags' AND PartID IS NULL AND ItemNo = 2 AND Qty = 1 AND QtyReceived = 0", po)))
        Finally
            frm.Close()
        End Try
    End Sub

    '- Removing a stock line takes it out at the next save and clears the part's on-order flag
    <Fact>
    Public Sub RemoveLineDeletesItAndClearsOnOrder()
        ' The document has two lines. The second is tied to a stock part whose OnOrder flag is
        ' set.
        Dim po = NewPO("DATA-J20", 1, 4, 1, 8), part = Guid.NewGuid()
        Db.Exec(Db.Evva, "INSERT INTO Inventory (UniqueID, Description, OnOrder) VALUES (@p0, 'J20 part', 1)", part)
        Db.Exec(Db.Buy, "UPDATE POItems SET PartID = @p1 WHERE PO_ID = @p0 AND ItemNo = 2", po, part)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "DATA-J20")
            ' The line to remove is selected by its PartID.
            frm.bsPOItems.Position = frm.bsPOItems.Find("PartID", part)
            Using ui As New Ui()
                ui.Answer(DialogResult.Yes)
                frm.btnRemovePart.PerformClick()
                Assert.True(ui.Done, String.Join(";", ui.Seen))
            End Using
            ' The line leaves the binding source as soon as it is removed.
            Assert.Equal(1, frm.bsPOItems.Count)
            ' OnOrder is cleared in the database straight away, before the lines are saved.
            Assert.False(CBool(Db.Scalar(Db.Evva, "SELECT OnOrder FROM Inventory WHERE UniqueID = @p0", part)))
            frm.btnSaveItems.PerformClick()
            ' The removed line is deleted from POItems only by Save Items, and the other line
            ' stays.
            Assert.Equal(0, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POItems WHERE PO_ID = @p0 AND PartID = @p1", po, part)))
            Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POItems WHERE PO_ID = @p0", po)))
        Finally
            frm.Close()
        End Try
    End Sub

    '- An edited line is saved by Save Items
    <Fact>
    Public Sub SaveItemsWritesEditedLines()
        Dim po = NewPO("DATA-J22", 1, 4)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "DATA-J22")
            ' The price is edited on the line row through the binding source, with no header
            ' change involved.
            frm.bsPOItems.Current("UnitPrice") = 4.75
            frm.btnSaveItems.PerformClick()
            Assert.Equal(4.75, Db.Scalar(Db.Buy, "SELECT UnitPrice FROM POItems WHERE PO_ID = @p0", po))
        Finally
            frm.Close()
        End Try
    End Sub

    '- Total = saved lines + tax on them + freight + other, saved on Yes
    <Fact>
    Public Sub CalculateTotalAddsTaxFreightAndSaves()
        ' The lines come to 2 × 25 + 1 × 50 = 100.
        Dim po = NewPO("DATA-J23", 2, 25, 1, 50)
        Dim frm = OpenMain()
        Try
            ' The tax settings are changed after the form opened, and the expected 10 shows that
            ' the calculation uses this rate.
            Db.Exec(Db.Buy, "UPDATE POSetup SET UseTaxes = 1, TaxRate = 0.1")
            SelectPO(frm, "DATA-J23")
            Using ui As New Ui()
                ui.Answer(DialogResult.Yes).Answer(DialogResult.Yes)
                frm.btnCalculateTotal.PerformClick()
                Assert.True(ui.Done, String.Join(";", ui.Seen))
            End Using
            ' Tax is 10% of the 100 in lines, which is 10.
            Assert.Equal(10.0, Db.Scalar(Db.Buy, "SELECT CostTaxes FROM Purchase WHERE UniqueID = @p0", po))
            ' The total is 100 in lines + 10 tax + 5 freight from NewPO = 115, with other costs at
            ' zero.
            Assert.Equal(115.0, Db.Scalar(Db.Buy, "SELECT CostTotal FROM Purchase WHERE UniqueID = @p0", po))
        Finally
            ' Taxes are switched off again so later totals carry no tax.
            Db.Exec(Db.Buy, "UPDATE POSetup SET UseTaxes = 0, TaxRate = 0")
            frm.Close()
        End Try
    End Sub
End Class
