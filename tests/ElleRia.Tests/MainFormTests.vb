Imports System.Reflection
Imports SuiteDialogs

''' <summary>The main form's wiring, the user's rights, the suite lookups and the support forms.</summary>
Public Class MainFormTests
    ''' <summary>
    ''' Holds the exception thrown by an action that InDialog ran inside a dialog's message loop.
    ''' Check rethrows it and clears it, so a failure is reported by the Check that follows the
    ''' dialog and is not carried into a later one.
    ''' </summary>
    Private Shared failure As Exception

    Private Shared Function NewPO(poNum As String, Optional docType As Integer = 1, Optional status As Integer = 0, Optional dated As Date = Nothing) As Guid
        Dim id = Guid.NewGuid()
        Db.Exec(Db.Buy, "INSERT INTO Purchase (UniqueID, PONum, Status, DocType, Date) VALUES (@p0, @p1, @p2, @p3, @p4)",
                id, poNum, status, docType, If(dated = Nothing, Date.Today, dated))
        Return id
    End Function

    Private Shared Function NewRow(table As String, keyCol As String, cols As String, ParamArray values() As Object) As Guid
        Dim id = Guid.NewGuid()
        ' The range starts at 1 so that @p0 stays free for the key. Three values give "@p1, @p2,
        ' @p3".
        Dim marks = String.Join(", ", Enumerable.Range(1, values.Length).Select(Function(i) "@p" & i))
        ' The key is put in front of the values so that it binds to @p0. CObj makes the
        ' one-element array an Object() so that Concat with values type-checks.
        Db.Exec(Db.Evva, "INSERT INTO " & table & " (" & keyCol & ", " & cols & ") VALUES (@p0, " & marks & ")", {CObj(id)}.Concat(values).ToArray())
        Return id
    End Function

    ''' <summary>
    ''' Lists the PONum of each row the binding source currently exposes, in its order. The result
    ''' therefore reflects the active filter and sort, and the order assertions below rely on that.
    ''' </summary>
    Private Shared Function Shown(frm As frmMainPurchase) As List(Of String)
        Return frm.bsPurchase.Cast(Of DataRowView)().Select(Function(r) r("PONum").ToString()).ToList()
    End Function

    ''' <summary>Runs act once the dialog's own modal loop runs (so act may open further dialogs), then ends the dialog.</summary>
    Private Shared Sub InDialog(f As Form, act As Action)
        ' BeginInvoke posts the action to the form's message queue. It runs only once ShowDialog's
        ' modal loop pumps messages, by which time the dialog is open and can own further dialogs.
        f.BeginInvoke(New MethodInvoker(Sub()
                                            Try
                                                act()
                                            Catch ex As Exception
                                                ' Kept for Check instead of being thrown inside the
                                                ' modal loop.
                                                failure = ex
                                            End Try
                                            ' Closes the dialog only if act left it open with no
                                            ' result. A dialog that act already accepted or closed
                                            ' keeps its own result, and one left open gets Cancel
                                            ' so that ShowDialog returns.
                                            If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.DialogResult = DialogResult.Cancel
                                        End Sub))
    End Sub

    ''' <summary>
    ''' Surfaces the first dialog failure, if any, and then requires that every reply and
    ''' expectation queued on ui was used. The dialog titles ui saw are joined into the failure
    ''' message.
    ''' </summary>
    Private Shared Sub Check(ui As Ui)
        ' The field is cleared before rethrowing so that the exception cannot be raised again by
        ' the next Check.
        Dim ex = failure
        failure = Nothing
        ' Capture followed by Throw rethrows with the exception's original stack trace and not
        ' this frame's.
        If ex IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex).Throw()
        Assert.True(ui.Done, String.Join(";", ui.Seen))
    End Sub

    ''' <summary>
    ''' Queues a reply for the next LookupForm that selects the row keyed by id's string form and
    ''' presses OK. It must be called before the click that opens the lookup.
    ''' </summary>
    Private Shared Sub Pick(ui As Ui, id As Guid)
        ui.Expect(Of LookupForm)(Sub(f)
                                     f.SelectKey(id.ToString())
                                     f.PressOK()
                                 End Sub)
    End Sub

    <Fact>
    Public Sub FiltersPageAndOverdueItemsFilterTheList()
        ' The rows cover the cases the filters must tell apart. They are a doc type 1 document
        ' with status 0, a doc type 0 document with status 1, a status 3 document, and two status
        ' 2 documents dated 40 and 100 days back.
        NewPO("F9-PO", 1, 0)
        NewPO("F9-REQ", 0, 1)
        NewPO("F9-CLOSED", 1, 3)
        NewPO("F9-LATE40", 1, 2, Date.Today.AddDays(-40))
        NewPO("F9-LATE100", 1, 2, Date.Today.AddDays(-100))
        Dim frm = OpenMain()
        Try
            ' From the last document, a filter that leaves fewer moves to the first it lists.
            frm.TabControl.SelectedTabPage = frm.tabDetails
            frm.rbDBMoveLast.PerformClick()
            ' No replies are queued, so the empty Seen list shows that changing the filter opens
            ' no dialog or message box.
            Using ui As New Ui()
                frm.rbFilterOpenPOs.PerformClick()
                Assert.Empty(ui.Seen)
            End Using
            Dim s = Shown(frm)
            ' The current record must be the first listed one. Its PONum appears as the caption
            ' and its position as "Record 1 of N", so a filter leaving 4 documents shows "Record 1
            ' of 4".
            Assert.Equal({s(0), "Record 1 of " & s.Count}, {frm.lblCurrentRecord.Caption, frm.lblRecordxOFx.Caption})
            ' The open-PO filter lists doc type 1 with status 0. It drops both the doc type 0
            ' document and the status 2 one.
            Assert.Contains("F9-PO", s) : Assert.DoesNotContain("F9-REQ", s) : Assert.DoesNotContain("F9-LATE40", s)
            frm.rbFilterOpenReqs.PerformClick()
            s = Shown(frm)
            Assert.Contains("F9-REQ", s) : Assert.DoesNotContain("F9-PO", s)
            frm.rbFilterAll.PerformClick()
            s = Shown(frm)
            Assert.Contains("F9-CLOSED", s) : Assert.Contains("F9-REQ", s)
            ' Only past-dated documents remain, and F9-PO, dated today, is excluded.
            frm.rbOverDue30.PerformClick()
            s = Shown(frm)
            Assert.DoesNotContain("F9-PO", s)
            ' Overdue items are ordered oldest first. F9-LATE100, dated 100 days back, must
            ' precede F9-LATE40, dated 40 days back. The full list is the message when the check
            ' fails.
            Assert.True(s.IndexOf("F9-LATE100") >= 0 AndAlso s.IndexOf("F9-LATE100") < s.IndexOf("F9-LATE40"), String.Join(",", s))
            frm.rbOverdue90.PerformClick()
            s = Shown(frm)
            ' With the 90-day cut, 100 days qualifies and 40 does not.
            Assert.Contains("F9-LATE100", s) : Assert.DoesNotContain("F9-LATE40", s)
            frm.rbFilterDefault.PerformClick()
            s = Shown(frm)
            ' The default list keeps open and overdue documents and hides the status 3 document.
            Assert.Contains("F9-PO", s) : Assert.Contains("F9-LATE40", s) : Assert.DoesNotContain("F9-CLOSED", s)
        Finally
            ' Runs whether or not an assertion failed, so each test leaves no main form open.
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BarcodeTextFiltersAndBlankRestoresDefaultList()
        Dim emp = NewRow("Employees", "EmployID", "Name", "Requester BC8")
        ' Only BC8-1001 gets a requester, so the requester box shows which document is current.
        ' NewPO runs first, as an argument, and its key feeds @p1.
        Db.Exec(Db.Buy, "UPDATE Purchase SET RequesterID = @p0 WHERE UniqueID = @p1", emp, NewPO("BC8-1001"))
        NewPO("BC8-2002")
        Dim frm = OpenMain()
        Try
            ' The size of the default list is taken before any Find text, so that it can be
            ' compared after the text is cleared.
            Dim all = frm.bsPurchase.Count
            frm.TabControl.SelectedTabPage = frm.tabDetails
            frm.rbDBMoveLast.PerformClick()
            frm.TabControl.SelectedTabPage = frm.tabLookup
            ' Assigning Text filters at once. "BC8-1" occurs in BC8-1001 but not in BC8-2002,
            ' leaving one document.
            frm.txtBarcodeFind.Text = "BC8-1"
            Assert.Equal({"BC8-1001"}, Shown(frm))
            Assert.Equal({"Requester BC8", "Record 1 of 1"}, {frm.txtRequester.Text, frm.lblRecordxOFx.Caption})
            ' A Find that matches no document leaves no current record.
            frm.txtBarcodeFind.Text = "BC8-19"
            ' In order, the checks are that the caption says no record, the counter reads 0 of 0,
            ' the requester box is blank, and Next is disabled.
            Assert.Equal({"No Current Record", "Record 0 of 0", "", "False"}, {frm.lblCurrentRecord.Caption, frm.lblRecordxOFx.Caption, frm.txtRequester.Text, frm.rbDBMoveNext.Enabled.ToString})
            frm.txtBarcodeFind.Text = ""
            ' Blank text brings back exactly as many documents as the default list held before.
            Assert.Equal(all, frm.bsPurchase.Count)
            Assert.Contains("BC8-2002", Shown(frm))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UnderstockListCreatesRequisitionForSelectedParts()
        Dim vendor = NewRow("Contacts", "ContactID", "Reference, Company", "V-J47", "Vendor J47")
        ' low has 1 in stock against a minimum of 5 and has a vendor. low2 has 0 against 2. full
        ' has 9 against 5, which is above its minimum.
        Dim low = NewRow("Inventory", "UniqueID", "Description, InStockQty, MinLevel, ReorderQty, OnOrder, UnitPrice, VendorID", "Part J47 low", 1, 5, 10, False, 3.0, vendor)
        Dim low2 = NewRow("Inventory", "UniqueID", "Description, InStockQty, MinLevel, ReorderQty, OnOrder", "Part J47 low2", 0, 2, 4, False)
        Dim full = NewRow("Inventory", "UniqueID", "Description, InStockQty, MinLevel, ReorderQty, OnOrder", "Part J47 full", 9, 5, 10, False)
        ' Starts at 0, so a final -1 proves that Find ran and did not find the well-stocked part
        ' in the understock list.
        Dim fullIdx = 0
        Dim frm = OpenMain()
        Try
            Using ui As New Ui()
                ui.Expect(Of frmUnderStock)(Sub(f) InDialog(f, Sub()
                                                                    fullIdx = f.bsInventory.Find("UniqueID", full)
                                                                    ' The grid control hosts a DataGridView, and its
                                                                    ' rows are clicked directly.
                                                                    Dim g = Ui.Descendants(f.GridControl1).OfType(Of DataGridView)().First()
                                                                    ' Cleared first so that only the two rows clicked
                                                                    ' below are chosen.
                                                                    f.GridView1.ClearSelection()
                                                                    For Each part In {"Part J47 low2", "Part J47 low"}  ' the box of each row, by a click
                                                                        ' The row is located by any cell equal to the part's
                                                                        ' description, and column 0 is clicked at that row
                                                                        ' index.
                                                                        Clicked(g, 0, g.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) Equals(c.Value, part))).Index)
                                                                    Next
                                                                    f.rbCreateRequistion.PerformClick()
                                                                End Sub))
                ' Queues replies Yes, OK and then No for the message boxes that follow, used in
                ' the order they appear.
                ui.Answer(DialogResult.Yes).Answer(DialogResult.OK).Answer(DialogResult.No)
                frm.rbUnderStock.PerformClick()
                Check(ui)
            End Using
            Assert.Equal(-1, fullIdx)
            ' The quantity ordered for low is its ReorderQty of 10, which is how its requisition
            ' line is found.
            Dim po = Db.Scalar(Db.Buy, "SELECT PO_ID FROM POItems WHERE PartID = @p0 AND Qty = 10", low)
            ' The requisition is a doc type 0 Purchase row whose vendor is taken from low's
            ' VendorID.
            Assert.Equal(vendor, CType(Db.Scalar(Db.Buy, "SELECT VendorID FROM Purchase WHERE UniqueID = @p0 AND DocType = 0", po), Guid))
            ' low2, which has no vendor, goes on the same document with its ReorderQty of 4.
            Assert.Equal(4.0, Db.Scalar(Db.Buy, "SELECT Qty FROM POItems WHERE PO_ID = @p0 AND PartID = @p1", po, low2))
            ' Creating the requisition marks the part as on order.
            Assert.True(CBool(Db.Scalar(Db.Evva, "SELECT OnOrder FROM Inventory WHERE UniqueID = @p0", low)))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ShipToPickedFromListOrDefaultIsSaved()
        ' An address-book entry of DType 1 whose Description differs from its Address. This shows
        ' which of the two columns is copied into the PO.
        Db.Exec(Db.Buy, "INSERT INTO ShipTo (UniqueID, Description, Address, DType) VALUES (@p0, 'Dock J13', 'Dock 13, Road 1', 1)", Guid.NewGuid())
        ' The default ship-to text lives in POSetup, separately from the address book.
        Db.Exec(Db.Buy, "UPDATE POSetup SET ShipTo = 'Main Plant J13'")
        Dim id = NewPO("SHIP-J13")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "SHIP-J13")
            Using ui As New Ui()
                ui.Expect(Of frmShipTo)(Sub(f) InDialog(f, Sub()
                                                                ' The row is chosen by Description before Accept.
                                                                f.bsShipTo.Position = f.bsShipTo.Find("Description", "Dock J13")
                                                                f.btnAccept.PerformClick()
                                                            End Sub))
                frm.btnSelShipTo.PerformClick()
                Check(ui)
            End Using
            frm.rbDBPostChanges.PerformClick()
            ' Once posted, the PO holds the chosen entry's Address column, not its Description.
            Assert.Equal("Dock 13, Road 1", Db.Scalar(Db.Buy, "SELECT ShipTo FROM Purchase WHERE UniqueID = @p0", id))
            frm.btnDefaultShipTo.PerformClick()
            frm.rbDBPostChanges.PerformClick()
            ' The default button replaces that with POSetup's ShipTo.
            Assert.Equal("Main Plant J13", Db.Scalar(Db.Buy, "SELECT ShipTo FROM Purchase WHERE UniqueID = @p0", id))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub QuickListManageButtonAddsItemAndSetsCombo()
        Dim id = NewPO("QUICK-J14")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "QUICK-J14")
            Using ui As New Ui()
                ui.Expect(Of frmPOQuick)(Sub(f) InDialog(f, Sub()
                                                                 ' Add New prompts for the name, and the text queued
                                                                 ' by ui.Type below answers that prompt.
                                                                 f.btnAddNew.PerformClick()
                                                                 ' The new item is made current by its text before
                                                                 ' Save and OK.
                                                                 f.bsPOQuick.Position = f.bsPOQuick.Find("QItem", "Project J14")
                                                                 f.btnSave.PerformClick()
                                                                 f.btnOK.PerformClick()
                                                             End Sub))
                ui.Type("Project J14")
                frm.btnProject.PerformClick()
                Check(ui)
            End Using
            ' Exactly one row means that Add New and Save together do not store the item twice.
            Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POQuick WHERE QItem = 'Project J14' AND ItemType = 5018")))
            ' Closing the list with OK puts the current item into the main form's combo.
            Assert.Equal("Project J14", frm.cboProject.Text)
            frm.rbDBPostChanges.PerformClick()
            Assert.Equal("Project J14", Db.Scalar(Db.Buy, "SELECT Project FROM Purchase WHERE UniqueID = @p0", id))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub VendorRequesterAndPartPickedThroughLookupsAreSaved()
        Dim vendor = NewRow("Contacts", "ContactID", "Reference, Company", "V-J11", "Vendor J11")
        Dim emp = NewRow("Employees", "EmployID", "Name", "Requester J12")
        Dim part = NewRow("Inventory", "UniqueID", "Description, PartNo, ReorderQty, UnitPrice, OnOrder", "Part J17", "PN-17", 3, 2.5, False)
        Dim id = NewPO("LOOK-J11")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "LOOK-J11")
            Using ui As New Ui()
                ' Each Pick is queued just before the click that opens its lookup, so each lookup
                ' meets its own key.
                Pick(ui, vendor)
                frm.btnSelectVendor.PerformClick()
                Pick(ui, emp)
                ' The requester lookup is the first button of the requester edit box.
                frm.txtRequester.PerformClick(frm.txtRequester.Properties.Buttons(0))
                Pick(ui, part)
                frm.btnAddPart.PerformClick()
                Check(ui)
            End Using
            ' Checked before posting, so choosing a vendor writes VendorID and VendorReference to
            ' the PO row at once.
            Assert.Equal("V-J11", Db.Scalar(Db.Buy, "SELECT VendorReference FROM Purchase WHERE UniqueID = @p0 AND VendorID = @p1", id, vendor))
            frm.rbDBPostChanges.PerformClick()
            Assert.Equal(emp, CType(Db.Scalar(Db.Buy, "SELECT RequesterID FROM Purchase WHERE UniqueID = @p0", id), Guid))
            ' The part line copies the part number and takes the part's ReorderQty of 3 as its
            ' quantity.
            Assert.Equal("PN-17", Db.Scalar(Db.Buy, "SELECT PartNo FROM POItems WHERE PO_ID = @p0 AND PartID = @p1 AND Qty = 3", id, part))
            ' Adding the part to a PO sets its on-order flag.
            Assert.True(CBool(Db.Scalar(Db.Evva, "SELECT OnOrder FROM Inventory WHERE UniqueID = @p0", part)))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BuyerAndApproverPickedAreSavedWithThePO()
        Dim buyer = NewRow("Employees", "EmployID", "Name", "Buyer J12")
        Dim approver = NewRow("Employees", "EmployID", "Name", "Approver J12")
        Dim id = NewPO("BUY-J12")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "BUY-J12")
            Using ui As New Ui()
                Pick(ui, buyer)
                frm.txtBuyer.PerformClick(frm.txtBuyer.Properties.Buttons(0))
                Pick(ui, approver)
                frm.btnApproval1.PerformClick()
                Check(ui)
            End Using
            ' The buyer box shows the employee's Name, while the PO stores the EmployID Guid.
            Assert.Equal("Buyer J12", frm.txtBuyer.Text)
            frm.rbDBPostChanges.PerformClick()
            Assert.Equal(buyer, CType(Db.Scalar(Db.Buy, "SELECT Buyer FROM Purchase WHERE UniqueID = @p0", id), Guid))
            Assert.Equal(approver, CType(Db.Scalar(Db.Buy, "SELECT Approval1 FROM Purchase WHERE UniqueID = @p0", id), Guid))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AssetLinkedIsSavedAndLoggedToAssetHistory()
        Dim asset = NewRow("Equipment", "EquipID", "EquipName", "Pump J16")
        Dim id = NewPO("ASSET-J16")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "ASSET-J16")
            Using ui As New Ui()
                Pick(ui, asset)
                frm.txtAsset.PerformClick(frm.txtAsset.Properties.Buttons(0))
                Check(ui)
            End Using
            frm.rbDBPostChanges.PerformClick()
            ' Both the asset's key and its EquipName are stored on the PO.
            Assert.Equal(asset, CType(Db.Scalar(Db.Buy, "SELECT AssetID FROM Purchase WHERE UniqueID = @p0 AND AssetName = 'Pump J16'", id), Guid))
            Using ui As New Ui()
                ' The OK answers the message box that the history action shows, and its title must
                ' mention Save History.
                ui.Answer(DialogResult.OK)
                frm.rbAssetHistory.PerformClick()
                Check(ui)
                Assert.Contains("Save History", ui.Seen(0))
            End Using
            ' Exactly one EquipLog entry ties the asset to this PO through ParentID.
            Assert.Equal(1, CInt(Db.Scalar(Db.Evva, "SELECT COUNT(*) FROM EquipLog WHERE EquipID = @p0 AND ParentID = @p1", asset, id)))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UserWhoseRightsRefuseEditCannotSelectVendor()
        ' A user whose SLevels hold a rights string for each module. The mod_Purchase part is what
        ' GetModuleRights reads below.
        Dim user = NewRow("Users", "UserID", "UserName, SLevels", "NoEdit", "mod_Other=11111111111111111111;mod_Purchase=01101111111111111111")
        Dim id = NewPO("RIGHTS-1")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "RIGHTS-1")
            ' Replaces the global rights with this user's Purchase-module rights, keyed by the
            ' user's Guid as a string.
            UserModRights = New sstModules.clsModules().GetModuleRights(user.ToString(), sstModules.clsModules.ModuleNo.mod_Purchase, "")
            ' AssignModuleRights is a non-public Shared method of modPurchasing. It is invoked
            ' through reflection so that the Rt_ flags are recomputed from UserModRights.
            GetType(frmMainPurchase).Assembly.GetType("ElleRia.modPurchasing").GetMethod("AssignModuleRights", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
            ' The string must yield no admin, edit or new right while still allowing reports and
            ' mail.
            Assert.False(Rt_Admin Or Rt_Edit Or Rt_New)
            Assert.True(Rt_Reports And Rt_Mail)
            Using ui As New Ui()
                ' Any form that opens is cancelled. The denial message box is expected to be the
                ' first one seen.
                ui.Expect(Of Form)(Sub(f) f.DialogResult = DialogResult.Cancel)
                frm.btnSelectVendor.PerformClick()
                Check(ui)
                Assert.Contains("Action Denied", ui.Seen(0))
            End Using
            ' The refused selection leaves VendorID NULL.
            Assert.True(IsDBNull(Db.Scalar(Db.Buy, "SELECT VendorID FROM Purchase WHERE UniqueID = @p0", id)))
        Finally
            frm.Close()
            ' The rights are global, so MainStartup runs even on failure. The assertion after the
            ' Try checks that admin and edit rights are back for later tests.
            MainStartup()
        End Try
        Assert.True(Rt_Admin And Rt_Edit)
    End Sub

    <Fact>
    Public Sub DocumentLibraryAddsLinkToGroup()
        Dim grp = NewRow("DocGroups", "GroupID", "Description, DocType", "Group J39", 0)
        Dim frm = OpenMain()
        Try
            Using ui As New Ui()
                ui.Expect(Of DocsForm)(Sub(f) InDialog(f, Sub()
                                                               ' The group is chosen by its key before Add, so the
                                                               ' new document is filed under it.
                                                               f.lstGroups.SelectedValue = grp
                                                               f.btnAdd.PerformClick()
                                                           End Sub))
                ui.Expect(Of RecordForm)(Sub(r)
                                             r.Fields("Description").Text = "Doc J39"
                                             r.Fields("DocLink").Text = "/tmp/doc-j39.pdf"
                                             r.PressOK()
                                         End Sub)
                frm.rbPODocs.PerformClick()
                Check(ui)
            End Using
            ' The link is stored as typed, under the chosen group with DocType 0.
            Assert.Equal("/tmp/doc-j39.pdf", Db.Scalar(Db.Evva, "SELECT DocLink FROM Documents WHERE Description = 'Doc J39' AND GroupID = @p0 AND DocType = 0", grp))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SupportDatabasesOpenEditableAndShippingAddressesAddRows()
        Dim editable As New List(Of String)
        Dim frm = OpenMain()
        Try
            Using ui As New Ui()
                ' One reply is queued before each click, so each lookup is checked and cancelled
                ' in turn. A lookup counts as editable when its Add button is visible.
                For Each item In {frm.rbSuppliersDB, frm.rbInvntoryDB}
                    ui.Expect(Of LookupForm)(Sub(f)
                                                 If f.btnAdd.Visible Then editable.Add(f.Text)
                                                 f.PressCancel()
                                             End Sub)
                    item.PerformClick()
                Next
                ' In the employee lookup, Add opens a record form that fills in the name and saves
                ' it.
                ui.Expect(Of LookupForm)(Sub(f) InDialog(f, Sub() f.btnAdd.PerformClick()))
                ui.Expect(Of RecordForm)(Sub(r)
                                             r.Fields("Name").Text = "Employee J51"
                                             r.PressOK()
                                         End Sub)
                frm.rbEmployeeDB.PerformClick()
                ' Append on the navigator adds an address row. Its description comes from the text
                ' queued by ui.Type.
                ui.Expect(Of frmShipTo)(Sub(f) InDialog(f, Sub() f.DataNavigator1.Buttons.DoClick(f.DataNavigator1.Buttons.Append)))
                ui.Type("Address J51")
                frm.rbAddresses.PerformClick()
                Check(ui)
            End Using
            ' The titles are recorded in click order, suppliers first.
            Assert.Equal({"Suppliers", "Inventory"}, editable)
            Assert.Equal(1, CInt(Db.Scalar(Db.Evva, "SELECT COUNT(*) FROM Employees WHERE Name = 'Employee J51'")))
            ' Addresses added from this form are stored with DType 1.
            Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM ShipTo WHERE Description = 'Address J51' AND DType = 1")))
            ' Removing the last address is posted by End Edit.
            Db.Exec(Db.Buy, "DELETE FROM ShipTo WHERE Description <> 'Address J51'")
            Using ui As New Ui()
                ui.Expect(Of frmShipTo)(Sub(f) InDialog(f, Sub()
                                                                ' Remove followed by EndEdit on the only row left.
                                                                ' The Yes below answers the message box this raises.
                                                                f.DataNavigator1.Buttons.DoClick(f.DataNavigator1.Buttons.Remove)
                                                                f.DataNavigator1.Buttons.DoClick(f.DataNavigator1.Buttons.EndEdit)
                                                            End Sub))
                ui.Answer(DialogResult.Yes)
                frm.rbAddresses.PerformClick()
                Check(ui)
            End Using
            ' The last address is gone, so none remain.
            Assert.Equal(0, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM ShipTo")))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BudgetsSavedShowOnReopenRemoveAndCloseLeaveMainUsable()
        ' pos starts at -2 so that 0 proves the value was read inside the dialog. The strings
        ' start blank for the same reason.
        Dim pos = -2, janShown = "", jan = "", typeShown = "", emptyYearJan = ""
        Dim frm = OpenMain()
        Try
            Using ui As New Ui()
                ui.Expect(Of frmPOBudgets)(Sub(f) InDialog(f, Sub()
                                                                   For Each cat In {"BUD-A14", "BUD-B14"}
                                                                       ' Each Add Category opens a new-budget form,
                                                                       ' answered by the handlers queued below in the same
                                                                       ' order. January 75 is then typed into the row just
                                                                       ' added.
                                                                       f.rbAddCategory.PerformClick()
                                                                       f.txtBud_JAN.Text = "75"
                                                                   Next
                                                                   f.rbClose.PerformClick()
                                                               End Sub))
                For Each cat In {"BUD-A14", "BUD-B14"}
                    ' Since VB gives each For Each iteration its own cat, each queued handler
                    ' names its own category.
                    ui.Expect(Of frmNewBudget)(Sub(f)
                                                   f.txtCategory.Text = cat
                                                   f.cboAccountingTypes.SelectedIndex = If(cat = "BUD-B14", 1, 0)  ' Cost Center, Accounts
                                                   f.btnAccept.PerformClick()
                                               End Sub)
                Next
                ' Answers Yes to the message box raised when the budgets form closes after the
                ' additions.
                ui.Answer(DialogResult.Yes)
                frm.rbBudgets.PerformClick()
                ui.Expect(Of frmPOBudgets)(Sub(f) InDialog(f, Sub()
                                                                   ' Read on reopening, so the first budget row must be
                                                                   ' current.
                                                                   pos = f.bsBudgets.Position
                                                                   jan = f.bsBudgets.Current("bud_JAN").ToString
                                                                   janShown = f.txtBud_JAN.Text
                                                                   f.bsBudgets.Position = f.bsBudgets.Find("BudCat", "BUD-B14")
                                                                   ' Removing the last row makes the row before it
                                                                   ' current. typeShown must therefore show BUD-A14's
                                                                   ' type, which was set to index 0 when it was
                                                                   ' created.
                                                                   f.rbRemoveCategory.PerformClick()  ' the last row, so BUD-A14 becomes current
                                                                   typeShown = f.txtAccountingType.Text
                                                                   ' Index 0 is a year with no budgets, so the January
                                                                   ' box must clear.
                                                                   f.cboAccountingYear.SelectedIndex = 0  ' seven years back: no budgets
                                                                   emptyYearJan = f.txtBud_JAN.Text
                                                                   f.rbClose.PerformClick()
                                                               End Sub))
                ' Two message boxes follow this session, answered Yes and then No in order.
                ui.Answer(DialogResult.Yes).Answer(DialogResult.No)
                frm.rbBudgets.PerformClick()
                Check(ui)
            End Using
            Assert.Equal(0, pos)
            ' Val compares the numbers, so "75" and "75.00" count as equal.
            Assert.Equal(Val(jan), Val(janShown))
            Assert.Equal({"Accounts", ""}, {typeShown, emptyYearJan})
            ' The main form must be enabled again after the dialogs close.
            Assert.True(frm.Enabled)
            ' Only BUD-A14 still holds January 75, because BUD-B14 was removed.
            Assert.Equal(1, CInt(Db.Scalar(Db.Evva, "SELECT COUNT(*) FROM Budgets WHERE BudCat IN ('BUD-A14', 'BUD-B14') AND bud_JAN = 75")))
            Assert.Equal(0, CInt(Db.Scalar(Db.Evva, "SELECT COUNT(*) FROM Budgets WHERE BudCat = 'BUD-B14'")))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BudgetActualsComeFromCostCenterPOsAndRecalculateFetchesAccountItems()
        Dim yr = Date.Today.Year
        ' Registers the cost center name as a quick item, so the Purchase row below can be counted
        ' against it.
        Db.Exec(Db.Buy, "INSERT INTO POQuick (AssignID, QItem, ItemType) VALUES (@p0, 'CC-100 Plant', 5002)", Guid.NewGuid())
        ' A March PO for that cost center with a total of 250.
        Db.Exec(Db.Buy, "INSERT INTO Purchase (UniqueID, PONum, CostCenter, Date, CostTotal) VALUES (@p0, 'CC-J49', 'CC-100 Plant', @p1, 250)", Guid.NewGuid(), New Date(yr, 3, 9))
        ' A cost-center budget, BudType 1, of 400 for March.
        NewRow("Budgets", "BudgetID", "BudCat, BudType, BudGroup, BudYear, bud_MAR", "CC-100 Plant", 1, 1, yr, 400.0)
        ' An account budget, BudType 0, of 100 for February.
        NewRow("Budgets", "BudgetID", "BudCat, BudType, BudGroup, BudYear, bud_FEB", "ACC-R49", 0, 1, yr, 100.0)
        ' PO_ID is a new Guid with no Purchase row. The account's February actual of 2 × 10 = 20
        ' can therefore come only from this item line, matched by Account and Date.
        Db.Exec(Db.Buy, "INSERT INTO POItems (ItemID, PO_ID, Date, ItemNo, Account, Qty, UnitPrice) VALUES (@p0, @p1, @p2, 1, 'ACC-R49', 2, 10)",
                Guid.NewGuid(), Guid.NewGuid(), New Date(yr, 2, 3))
        Dim ccMar = "", ccDifMar = "", difFebShown = "", accFeb = "", accDifFeb = ""
        Dim frm = OpenMain()
        Try
            Using ui As New Ui()
                ui.Expect(Of frmPOBudgets)(Sub(f) InDialog(f, Sub()
                                                                   f.bsBudgets.Position = f.bsBudgets.Find("BudCat", "CC-100 Plant")
                                                                   ' Fetches actuals for the cost-center row. March
                                                                   ' becomes 250 and the difference 400 − 250 = 150.
                                                                   f.rbGetActuals.PerformClick()
                                                                   ccMar = f.txtAct_MAR.Text : ccDifMar = f.txtDif_MAR.Text
                                                                   f.bsBudgets.Position = f.bsBudgets.Find("BudCat", "ACC-R49")
                                                                   ' Before recalculation the account row has no
                                                                   ' actual, so its difference is the whole budget of
                                                                   ' 100.
                                                                   difFebShown = f.txtDif_FEB.Text
                                                                   ' Recalculation picks up the item line. February
                                                                   ' becomes 20 and the difference 100 − 20 = 80.
                                                                   f.rbRecalulateTotals.PerformClick()
                                                                   accFeb = f.txtAct_FEB.Text : accDifFeb = f.txtDif_FEB.Text
                                                               End Sub))
                ' Replies OK, Yes and OK are queued for the message boxes these actions raise, in
                ' the order they appear.
                ui.Answer(DialogResult.OK).Answer(DialogResult.Yes).Answer(DialogResult.OK)
                frm.rbBudgets.PerformClick()
                Check(ui)
            End Using
            ' Amounts are shown with two decimals.
            Assert.Equal({"250.00", "150.00"}, {ccMar, ccDifMar})
            Assert.Equal("100.00", difFebShown)
            Assert.Equal({"20.00", "80.00"}, {accFeb, accDifFeb})
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Control.WndProc is protected. Reflection lets messages go straight to a control's window
    ''' procedure without passing through the thread's queue.
    ''' </summary>
    Private Shared ReadOnly wndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>Types text into a control as the keyboard does: one WM_CHAR per character, CR for Enter.</summary>
    Private Shared Sub Typed(c As Control, text As String)
        For Each ch In text
            ' &H102 carries the UTF-16 code from AscW in wParam, so vbCr is delivered as Enter's
            ' character 13.
            wndProc.Invoke(c, {Message.Create(c.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>Clicks the middle of a grid cell as the mouse does (WM_LBUTTONDOWN, WM_LBUTTONUP), then lets posted work run.</summary>
    Private Shared Sub Clicked(g As DataGridView, col As Integer, row As Integer)
        ' This is the cell's on-screen rectangle inside the grid's client area, so the row must be
        ' scrolled into view.
        Dim r = g.GetCellDisplayRectangle(col, row, False)
        ' The low word holds x and the high word holds y. For Left 0, Top 20, Width 50 and Height
        ' 22 that gives x 25 and y 31, so (31 << 16) Or 25 = 2031641.
        Dim at = New IntPtr((r.Top + r.Height \ 2) << 16 Or (r.Left + r.Width \ 2))
        ' wParam 1 is MK_LBUTTON, the left button held during the press.
        wndProc.Invoke(g, {Message.Create(g.Handle, &H201, New IntPtr(1), at)})
        wndProc.Invoke(g, {Message.Create(g.Handle, &H202, IntPtr.Zero, at)})
        ' Lets work the click posted, such as a BeginInvoke, run before the caller goes on.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub InsertRequesterPutsAttnLineIntoTypedAddress()
        Dim emp = NewRow("Employees", "EmployID", "Name", "Requester J13")
        Dim id = NewPO("ATTN-J13")
        ' The requester is set in the database before the form opens, so the main form loads it
        ' with the PO.
        Db.Exec(Db.Buy, "UPDATE Purchase SET RequesterID = @p0 WHERE UniqueID = @p1", emp, id)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "ATTN-J13")
            ' The inner TextBox of the ship-to editor receives the characters. Typing CR in it
            ' splits the text into two lines.
            Typed(Ui.Descendants(frm.txtShipTo).OfType(Of TextBox)().First(), "Main Plant" & vbCr & "12 Road")
            frm.btnInsertRequester.PerformClick()
            frm.rbDBPostChanges.PerformClick()
            ' The Attn line is inserted after the first typed line, and the stored text uses CrLf
            ' between lines.
            Assert.Equal("Main Plant" & vbCrLf & "Attn: Requester J13" & vbCrLf & "12 Road", Db.Scalar(Db.Buy, "SELECT ShipTo FROM Purchase WHERE UniqueID = @p0", id))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PONumberFirstButtonEditsNumberSecondChecksIt()
        Dim id = NewPO("PONUM-J10")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "PONUM-J10")
            Using ui As New Ui()
                ' Queued before the first button, so the edit prompt it opens receives the new
                ' number.
                ui.Type("PONUM-J10-NEW")
                frm.txtPONum.PerformClick(frm.txtPONum.Properties.Buttons(0))
                ' Queued before the second button, which only shows a check message.
                ui.Answer(DialogResult.OK)
                frm.txtPONum.PerformClick(frm.txtPONum.Properties.Buttons(1))
                Check(ui)
                ' Seen records the titles in the order the windows appeared.
                Assert.EndsWith(": Edit Document Number", ui.Seen(0))
                Assert.Equal("MessageBoxForm: Check PO Number", ui.Seen(1))
            End Using
            ' Checked without posting, so the edited number reaches the database directly.
            Assert.Equal("PONUM-J10-NEW", Db.Scalar(Db.Buy, "SELECT PONum FROM Purchase WHERE UniqueID = @p0", id))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FilterRowTypedValueNarrowsLookupList()
        NewPO("FR8-0246")
        NewPO("FR8-1357")
        NewPO("FR8-2468")
        Dim frm = OpenMain()
        Try
            ' The grid's row count with no filter text, which is compared after the filter is
            ' cleared.
            Dim all = frm.GridView2.RowCount
            Dim g = Ui.Descendants(frm.gridLookup).OfType(Of DataGridView)().First()
            ' Finds the column whose Tag is the PONum column object, compared by reference.
            Dim col = g.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Tag Is frm.colPONum).Index
            Dim typeIn = Sub(value As String)
                             Clicked(g, col, 0)  ' the filter row's cell
                             g.BeginEdit(True)
                             ' Typed appends characters, so the cell is emptied first.
                             g.EditingControl.Text = ""
                             Typed(g.EditingControl, value)
                             Dim enter = Message.Create(g.EditingControl.Handle, &H100, New IntPtr(13), IntPtr.Zero)
                             g.EditingControl.PreProcessControlMessage(enter)  ' Enter, as the message loop hands it on
                             Application.DoEvents()
                         End Sub
            typeIn("R8-13")
            ' Row 0 is the filter row, hence Skip(1). "R8-13" lies inside "FR8-1357" but does not
            ' start it, so matching is not by prefix.
            Assert.Equal({"FR8-1357"}, g.Rows.Cast(Of DataGridViewRow)().Skip(1).Select(Function(r) r.Cells(col).Value).ToArray())
            ' The filter hides the current document; the listed row becomes current, and stays so.
            Assert.Equal("FR8-1357", frm.lblCurrentRecord.Caption)
            ' Enter with a filter that keeps the current document listed leaves it current.
            typeIn("FR8-")
            Assert.Equal("FR8-1357", frm.lblCurrentRecord.Caption)
            ' Empty filter text lists every row again, and the current document stays current.
            typeIn("")
            Assert.Equal(all, frm.GridView2.RowCount)
            Assert.Equal("FR8-1357", frm.lblCurrentRecord.Caption)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>A part made in Go > Inventory, with no on-order flag typed, is listed as understock and added to a PO.</summary>
    <Fact>
    Public Sub PartMadeInInventoryIsUnderstockAndAddedToPO()
        ' found starts at -1 so that a non-negative index proves the new part was listed.
        Dim id = NewPO("PART-J17"), found = -1
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "PART-J17")
            Using ui As New Ui()
                ui.Expect(Of LookupForm)(Sub(f) InDialog(f, Sub() f.btnAdd.PerformClick()))
                ui.Expect(Of RecordForm)(Sub(r)
                                             ' No on-order value is typed. InStockQty 1 is below
                                             ' MinLevel 4, so the part counts as understock.
                                             r.Fields("Description").Text = "Part J17 made" : r.Fields("InStockQty").Text = "1"
                                             r.Fields("MinLevel").Text = "4" : r.Fields("ReorderQty").Text = "6"
                                             r.PressOK()
                                         End Sub)
                frm.rbInvntoryDB.PerformClick()
                ' The key is read back after the record form saved the part.
                Dim part = CType(Db.Scalar(Db.Evva, "SELECT UniqueID FROM Inventory WHERE Description = 'Part J17 made'"), Guid)
                ui.Expect(Of frmUnderStock)(Sub(f) InDialog(f, Sub() found = f.bsInventory.Find("UniqueID", part)))
                ' No answers the message box that appears after the understock list is closed
                ' without action.
                ui.Answer(DialogResult.No)
                frm.rbUnderStock.PerformClick()
                Pick(ui, part)
                frm.btnAddPart.PerformClick()
                Check(ui)
                Assert.True(found >= 0)
                frm.rbDBPostChanges.PerformClick()
                ' The part line takes the ReorderQty of 6 as its quantity.
                Assert.Equal(6.0, Db.Scalar(Db.Buy, "SELECT Qty FROM POItems WHERE PO_ID = @p0 AND PartID = @p1", id, part))
                Assert.True(CBool(Db.Scalar(Db.Evva, "SELECT OnOrder FROM Inventory WHERE UniqueID = @p0", part)))
            End Using
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>Two Add New in a quick list add both names and change no other item.</summary>
    <Fact>
    Public Sub QuickListAddNewTwiceAddsBothAndChangesNoOther()
        Dim kept = Guid.NewGuid()
        ' An existing item that the two additions must leave unchanged.
        Db.Exec(Db.Buy, "INSERT INTO POQuick (AssignID, QItem, ItemType) VALUES (@p0, 'Project Omega', 5018)", kept)
        NewPO("QUICK2-J14")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "QUICK2-J14")
            Using ui As New Ui()
                ui.Expect(Of frmPOQuick)(Sub(f) InDialog(f, Sub()
                                                                 f.btnAddNew.PerformClick()
                                                                 f.btnAddNew.PerformClick()
                                                             End Sub))
                ' Each Type answers one Add New prompt, in order. The Yes answers the message box
                ' that follows the dialog.
                ui.Type("Project Alpha").Type("Project Beta").Answer(DialogResult.Yes)
                frm.btnProject.PerformClick()
                Check(ui)
            End Using
            For Each name In {"Project Alpha", "Project Beta"}
                ' Each new name must be stored exactly once.
                Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POQuick WHERE QItem = @p0 AND ItemType = 5018", name)))
            Next
            Assert.Equal("Project Omega", Db.Scalar(Db.Buy, "SELECT QItem FROM POQuick WHERE AssignID = @p0", kept))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>Removing a quick item and then saving an edit of another stores the edit.</summary>
    <Fact>
    Public Sub QuickListRemoveThenSaveStoresOtherEdit()
        Dim removed = Guid.NewGuid(), edited = Guid.NewGuid()
        Db.Exec(Db.Buy, "INSERT INTO POQuick (AssignID, QItem, ItemType) VALUES (@p0, 'Project Gone', 5018)", removed)
        Db.Exec(Db.Buy, "INSERT INTO POQuick (AssignID, QItem, ItemType) VALUES (@p0, 'Project Kept', 5018)", edited)
        NewPO("QUICK3-J14")
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "QUICK3-J14")
            Using ui As New Ui()
                ui.Expect(Of frmPOQuick)(Sub(f) InDialog(f, Sub()
                                                                 f.bsPOQuick.Position = f.bsPOQuick.Find("QItem", "Project Gone")
                                                                 f.btnRemove.PerformClick()
                                                                 f.bsPOQuick.Position = f.bsPOQuick.Find("QItem", "Project Kept")
                                                                 ' Edits the bound row directly, not through a
                                                                 ' control, and then saves.
                                                                 CType(f.bsPOQuick.Current, DataRowView)("QItem") = "Project Renamed"
                                                                 f.btnSave.PerformClick()
                                                             End Sub))
                ' Yes answers the message box that follows the dialog.
                ui.Answer(DialogResult.Yes)
                frm.btnProject.PerformClick()
                Check(ui)
            End Using
            ' The removed item no longer exists.
            Assert.Equal(0, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POQuick WHERE AssignID = @p0", removed)))
            ' The item edited after the removal keeps its new text.
            Assert.Equal("Project Renamed", Db.Scalar(Db.Buy, "SELECT QItem FROM POQuick WHERE AssignID = @p0", edited))
        Finally
            frm.Close()
        End Try
    End Sub
End Class
