''' <summary>The module's dialogs, reached through the main form's own handlers and answered like a user.</summary>
Public Class DialogTests
    ''' <summary>
    ''' The id is the first eight hex characters of a new Guid. xUnit creates a new instance for
    ''' each test, so each test's document numbers, vendor names and captions differ from those of
    ''' other tests and earlier runs.
    ''' </summary>
    Private ReadOnly id As String = Guid.NewGuid.ToString("N").Substring(0, 8)

    Private Shared Function NewVendor(name As String) As Guid
        Dim v = Guid.NewGuid
        ' The name is stored as both Reference and Company (@p1 is used twice), and tests read it
        ' back as VendorReference.
        Db.Exec(Db.Evva, "INSERT INTO Contacts (ContactID, Reference, Company) VALUES (@p0, @p1, @p1)", v, name)
        Return v
    End Function

    Private Shared Function NewPO(num As String, Optional vendor As Object = Nothing, Optional status As Integer = 0) As Guid
        Dim po = Guid.NewGuid
        ' A Nothing vendor is sent as NULL by Db.Exec. Status defaults to 0, DocType is always 1
        ' and Priority 2.
        Db.Exec(Db.Buy, "INSERT INTO Purchase (UniqueID, PONum, Status, DocType, Date, VendorID, Priority) VALUES (@p0, @p1, @p2, 1, @p3, @p4, 2)", po, num, status, Date.Today, vendor)
        Return po
    End Function

    ''' <summary>A stock part (InStockQty 4, cost 2.5) ordered on the PO: Qty 10 at 3.5.</summary>
    Private Shared Function NewLine(po As Guid, Optional itemNo As Integer = 1) As Guid
        Dim part = Guid.NewGuid
        Db.Exec(Db.Evva, "INSERT INTO Inventory (UniqueID, Description, PartNo, InStockQty, UnitPrice, OnOrder) VALUES (@p0, 'Bearing', 'BR-1', 4, 2.5, 1)", part)
        ' The outstanding quantity is 10 - 0 = 10, so a full receipt takes the part's stock from 4
        ' to 14.
        Db.Exec(Db.Buy, "INSERT INTO POItems (ItemID, PO_ID, PartID, ItemNo, Description, PartNo, Account, Qty, QtyReceived, Completed, UnitPrice) " &
                "VALUES (@p0, @p1, @p2, @p3, 'Bearing', 'BR-1', '5000', 10, 0, 0, 3.5)", Guid.NewGuid, po, part, itemNo)
        Return part
    End Function

    Private Shared Sub Run(ui As Ui, act As Action)
        ' The action runs first. If ui.Done is False, the assertion fails with ui.Seen joined into
        ' its message.
        act()
        Assert.True(ui.Done, "windows seen: " & String.Join(";", ui.Seen))
    End Sub

    ''' <summary>The wizard saves the new document with the next number, and the list selects it.</summary>
    <Fact>
    Public Sub NewDocumentThroughWizardIsListedWithItsNumber()
        Dim v = NewVendor("WIZ-" & id), emp = Guid.NewGuid
        Db.Exec(Db.Evva, "INSERT INTO Employees (EmployID, Name) VALUES (@p0, 'Wizard Requester')", emp)
        Dim frm = OpenMain()
        Try
            ' NextPO is read before the click, so the new PONum must end with this counter padded
            ' to six digits; 417 gives "000417".
            Dim nextPO = CInt(Db.Scalar(Db.Buy, "SELECT NextPO FROM POSetup"))
            Using ui As New Ui()
                ui.Answer(DialogResult.Yes).Expect(Of frmNewPOWizard)(
                    Sub(f)
                        ' Doc type index 1 is chosen, and it is checked below as DocType 1.
                        f.radioDocType.SelectedIndex = 1 : f.btnNext.PerformClick()
                        ' The ids are placed in the Tag properties, and the VendorID and
                        ' RequesterID checks show the wizard takes them from there.
                        f.txtVendor.Tag = v : f.txtRequester.Tag = emp : f.btnNext.PerformClick()
                        ' Priority index 0 is chosen, and it is checked below as Priority 0.
                        f.dateRequired.EditValue = Today.AddDays(7) : f.cboPriority.SelectedIndex = 0
                        f.btnFinish.PerformClick()
                    End Sub)
                Run(ui, Sub() frm.rbDBAddNew.PerformClick())
            End Using
            Dim cur As DataRowView = frm.bsPurchase.Current
            Assert.Equal(v, cur("VendorID"))
            Assert.EndsWith(nextPO.ToString("000000"), CStr(cur("PONum")))
            ' VendorReference is copied from the vendor's Reference, "WIZ-" plus the id.
            Assert.Equal("WIZ-" & id, cur("VendorReference"))
            Assert.Equal(New Object() {1, 0, emp, Today.AddDays(7)}, New Object() {cur("DocType"), cur("Priority"), cur("RequesterID"), cur("DateRequired")})
            ' The new document opens on the form's second tab.
            Assert.Equal(1, frm.TabControl.SelectedTabPageIndex)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>Receiving the selected line adds to stock, takes the new cost and logs the movement and the cost.</summary>
    <Fact>
    Public Sub ReceivingSelectedLineRaisesStockAndRecordsMoveAndCost()
        Dim v = NewVendor("RCV-" & id), po = NewPO("RCV-" & id, v, 2), part = NewLine(po)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "RCV-" & id)
            ' The document's only line is selected.
            frm.bsPOItems.Position = 0
            Using ui As New Ui()
                ui.Expect(Of frmReceiveItem)(
                    Sub(f)
                        ' Six of the ten ordered are received, with the cost update checked.
                        f.spinReceiving.EditValue = 6 : f.ckUpdateCosts.Checked = True
                        f.btnAccept.PerformClick()
                    End Sub)
                Run(ui, Sub() frm.rbReceiveSelected.PerformClick())
            End Using
            ' Stock rises from 4 + 6 = 10.
            Assert.Equal(10, CInt(Db.Scalar(Db.Evva, "SELECT InStockQty FROM Inventory WHERE UniqueID = @p0", part)))
            ' With cost updating on, the part takes the line's price of 3.5 in place of its old
            ' 2.5.
            Assert.Equal(3.5, CDbl(Db.Scalar(Db.Evva, "SELECT UnitPrice FROM Inventory WHERE UniqueID = @p0", part)))
            Assert.Equal(1, CInt(Db.Scalar(Db.Evva, "SELECT COUNT(*) FROM Parts_Move WHERE ParentID = @p0 AND DocumentID = @p1 AND Qty = 6 AND ActivityType = 'Received'", part, po)))
            Assert.Equal(1, CInt(Db.Scalar(Db.Evva, "SELECT COUNT(*) FROM Parts_Costs WHERE ParentID = @p0 AND VendorID = @p1 AND Qty = 6 AND UnitCost = 3.5", part, v)))
            ' Six of ten have been received, so the line stays open with Completed = 0.
            Assert.Equal(6, CInt(Db.Scalar(Db.Buy, "SELECT QtyReceived FROM POItems WHERE PO_ID = @p0 AND Completed = 0", po)))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>Receiving all items offers every line once, each with its outstanding quantity, then closes the order.</summary>
    <Fact>
    Public Sub ReceivingAllItemsOffersEachLineOnce()
        Dim po = NewPO("RCA-" & id, NewVendor("RCA-" & id), 2)
        ' Three lines are made, each on its own part, so each stock total can be checked
        ' separately.
        Dim parts = {NewLine(po, 1), NewLine(po, 2), NewLine(po, 3)}
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "RCA-" & id)
            Using ui As New Ui()
                For i = 1 To 3
                    ' One receive form is handled for each of the three lines, and each is
                    ' accepted with the quantity it shows.
                    ui.Expect(Of frmReceiveItem)(Sub(f) f.btnAccept.PerformClick())
                Next
                ui.Answer(DialogResult.Yes)
                Run(ui, Sub() frm.rbReceiveAllItems.PerformClick())
            End Using
            ' Each part rises from 4 + 10 = 14, which shows every line was received once at its
            ' full outstanding quantity.
            Assert.Equal({14, 14, 14}, parts.Select(Function(p) CInt(Db.Scalar(Db.Evva, "SELECT InStockQty FROM Inventory WHERE UniqueID = @p0", p))).ToArray())
            ' All three lines are fully received and completed in the database.
            Assert.Equal(3, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POItems WHERE PO_ID = @p0 AND QtyReceived = 10 AND Completed = 1", po)))
            ' Marked completed in memory only, so it leaves the open list.
            Assert.Equal(3, frm.MCBuyDataSet.Purchase.Select("PONum = 'RCA-" & id & "'")(0)("Status"))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>Batch receiving the outstanding quantity completes the line and raises the stock.</summary>
    <Fact>
    Public Sub BatchReceiveCompletesLine()
        Dim v = NewVendor("BAT-" & id), po = NewPO("BAT-" & id, v, 2), part = NewLine(po)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "BAT-" & id)
            Using ui As New Ui()
                ui.Expect(Of frmBatchReceive)(
                    Sub(f)
                        ' The batch grid starts each line at its outstanding quantity, which is 10
                        ' here.
                        Assert.Equal(10, CType(f.bsItems(0), DataRowView)("Receiving"))
                        f.btnReceive.PerformClick()
                    End Sub)
                Run(ui, Sub() frm.rbBtachReceive.PerformClick())
            End Using
            Assert.Equal(14, CInt(Db.Scalar(Db.Evva, "SELECT InStockQty FROM Inventory WHERE UniqueID = @p0", part)))
            Assert.Equal(1, CInt(Db.Scalar(Db.Evva, "SELECT COUNT(*) FROM Parts_Move WHERE ParentID = @p0 AND DocumentID = @p1 AND Qty = 10", part, po)))
            Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM POItems WHERE PO_ID = @p0 AND QtyReceived = 10 AND Completed = 1", po)))
            ' The line in memory also shows Completed, not only the database row.
            Assert.True(CBool(CType(frm.bsPOItems.Current, DataRowView)("Completed")))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>A release against a new blanket order is saved, tied to the blanket, and selected.</summary>
    <Fact>
    Public Sub BlanketReleaseIsSelected()
        Dim v = NewVendor("BLK-" & id)
        Dim frm = OpenMain()
        Try
            Using ui As New Ui()
                ui.Expect(Of frmBlanketPOs)(
                    Sub(f)
                        ' Append starts a new blanket row in the dialog, and EndEdit below commits
                        ' it before the release is made.
                        f.dataBlanket.Buttons.DoClick(f.dataBlanket.Buttons.Append)
                        f.txtPONum.Text = "BL-" & id
                        ' The vendor is set on the bound row directly, through the binding source.
                        CType(f.bsBlanket.Current, DataRowView)("VendorID") = v
                        f.dataBlanket.Buttons.DoClick(f.dataBlanket.Buttons.EndEdit)
                        f.btnRelease.PerformClick()
                    End Sub)
                Run(ui, Sub() frm.rbBlanketPOs.PerformClick())
            End Using
            ' The saved blanket is looked up by its number and vendor.
            Dim blanket = Db.Scalar(Db.Buy, "SELECT BlanketID FROM BlanketPO WHERE PONum = @p0 AND VendorID = @p1", "BL-" & id, v)
            Dim cur As DataRowView = frm.bsPurchase.Current
            Assert.Equal(blanket, cur("BlanketID"))
            ' The release carries the vendor, IsBlanket True and the vendor's Reference.
            Assert.Equal(New Object() {v, True, "BLK-" & id}, New Object() {cur("VendorID"), cur("IsBlanket"), cur("VendorReference")})
            ' After the release, the form shows its details tab.
            Assert.Same(frm.tabDetails, frm.TabControl.SelectedTabPage)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>Comments, requisition notes and the RTF document notes are saved with the PO.</summary>
    <Fact>
    Public Sub CommentsAndNotesAreSavedWithDocument()
        Dim po = NewPO("CMT-" & id)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "CMT-" & id)
            Using ui As New Ui()
                ' The two frmComments handlers line up with the two buttons: the first text ends
                ' up in Comments and the second in ReqNotes, as the assertions show.
                ui.Expect(Of frmComments)(
                    Sub(f)
                        f.txtComments.Text = "Deliver to dock 3"
                        f.btnOK.PerformClick()
                    End Sub)
                ui.Expect(Of frmComments)(
                    Sub(f)
                        f.txtComments.Text = "Needed for the shutdown"
                        f.btnOK.PerformClick()
                    End Sub)
                ui.Expect(Of SuiteDialogs.RtfForm)(
                    Sub(f)
                        ' The editor already holds a header line, so the text is appended after
                        ' it.
                        f.Editor.AppendText("Call before shipping")
                        f.PressOK()
                    End Sub)
                Run(ui, Sub()
                            frm.rbPOComments.PerformClick()
                            frm.rbReqNotes.PerformClick()
                            frm.rbDocNotes.PerformClick()
                        End Sub)
            End Using
            ' The comments, requisition notes and document notes are all checked after this Post.
            frm.rbDBPostChanges.PerformClick()
            Assert.Equal("Deliver to dock 3", Db.Scalar(Db.Buy, "SELECT Comments FROM Purchase WHERE UniqueID = @p0", po))
            Assert.Equal("Needed for the shutdown", Db.Scalar(Db.Buy, "SELECT ReqNotes FROM Purchase WHERE UniqueID = @p0", po))
            ' Notes are stored as RTF. Loading them into a RichTextBox yields the plain text: the
            ' header with the PO number, then the appended text.
            Dim notes As New RichTextBox With {.Rtf = CStr(Db.Scalar(Db.Buy, "SELECT Notes FROM Purchase WHERE UniqueID = @p0", po))}
            ' TrimEnd removes the trailing line break left in the RTF text.
            Assert.Equal("Notes for purchase document: CMT-" & id & vbLf & "Call before shipping", notes.Text.TrimEnd())
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>An attachment is added, edited, opened (missing file reported) and removed.</summary>
    <Fact>
    Public Sub AttachmentAddedEditedAndRemoved()
        ' The path points to a file that does not exist, so opening it ends in the missing-file
        ' message.
        Dim po = NewPO("ATT-" & id), link = "C:\Quotes\missing-" & id & ".pdf"
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "ATT-" & id)
            Dim nav = frm.dataAttachments.Buttons
            Using ui As New Ui()
                ui.Expect(Of frmAttachments)(
                    Sub(f)
                        f.txtAttachPath.Text = link
                        f.txtAttachDescription.Text = "Quote"
                        f.btnOK.PerformClick()
                    End Sub)
                Run(ui, Sub() nav.DoClick(nav.Append))
            End Using
            ' The attachment is in the database straight after the dialog closes, with no Post.
            Assert.Equal("Quote", Db.Scalar(Db.Buy, "SELECT Description FROM Attachments WHERE ParentID = @p0 AND Link = @p1", po, link))
            Using ui As New Ui()
                ui.Expect(Of frmAttachments)(
                    Sub(f)
                        f.txtAttachDescription.Text = "Signed quote"
                        f.btnOK.PerformClick()
                    End Sub)
                ui.Answer(DialogResult.OK)
                Run(ui, Sub()
                            ' Edit opens the dialog on the current attachment, EndEdit commits the
                            ' new description and Open runs against the missing path.
                            frm.btnEditLink.PerformClick()
                            nav.DoClick(nav.EndEdit)
                            frm.btnOpenLink.PerformClick()
                        End Sub)
                Assert.Equal("MessageBoxForm: Open File", ui.Seen.Last)
            End Using
            Assert.Equal("Signed quote", Db.Scalar(Db.Buy, "SELECT Description FROM Attachments WHERE ParentID = @p0", po))
            Using ui As New Ui()
                ui.Answer(DialogResult.Yes)
                ' Remove deletes the attachment from both the table and the binding source.
                Run(ui, Sub() nav.DoClick(nav.Remove))
            End Using
            Assert.Equal(0, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM Attachments WHERE ParentID = @p0", po)))
            Assert.Equal(0, frm.bsAttachments.Count)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>A field group applied to the PO, its values filled in, and a new group added to the lists; a PO
    ''' without fields shows none.</summary>
    <Fact>
    Public Sub SpecialFieldGroupAppliedToDocument()
        Dim grp = "Grp-" & id, po = NewPO("SPC-" & id)
        NewPO("SPC-" & id & "-none")
        ' This is a template group: no ParentUID, ModuleNo 0, titles Serial and Warranty and no
        ' values.
        Db.Exec(Db.Buy, "INSERT INTO Special (UniqueID, ModuleNo, Type, GroupName, Title1, Title2, PrintList) VALUES (@p0, 0, 0, @p1, 'Serial', 'Warranty', 0)", Guid.NewGuid, grp)
        Dim frm = OpenMain()
        Try
            SelectPO(frm, "SPC-" & id)
            Dim nav = frm.dataSpecial.Buttons
            Using ui As New Ui()
                ui.Expect(Of frmSpecialGroups)(
                    Sub(f)
                        ' The template group is selected by its name.
                        f.bsSpecial.Position = f.bsSpecial.Find("GroupName", grp)
                        f.btnSelect.PerformClick()
                    End Sub)
                ui.Expect(Of frmSpecialFields)(
                    Sub(f)
                        ' The value is typed for the first field, titled Serial.
                        f.txtField1.Text = "SN-42"
                        f.btnOK.PerformClick()
                    End Sub)
                ui.Expect(Of frmSpecialGroups)(
                    Sub(f) f.BeginInvoke(New MethodInvoker(
                        Sub()
                            ' Posted, so the input box Append opens is answered from the message loop.
                            f.dataGroups.Buttons.DoClick(f.dataGroups.Buttons.Append)
                            f.btnSelect.PerformClick()
                        End Sub)))
                ' This is the name typed for the new group.
                ui.Type("Inspection " & id)
                Run(ui, Sub()
                            nav.DoClick(nav.Append)
                            nav.DoClick(nav.EndEdit)
                            frm.rbManageCurrentFields.PerformClick()
                            frm.rbSpecialLists.PerformClick()
                        End Sub)
            End Using
            ' Applying the group copies its titles into a new row tied to the PO through
            ' ParentUID, holding the typed value.
            Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM Special WHERE ParentUID = @p0 AND GroupName = @p1 AND Title1 = 'Serial' AND Title2 = 'Warranty' AND Field1 = 'SN-42'", po, grp)))
            Assert.Equal("SN-42", CType(frm.bsSpecial.Current, DataRowView)("Field1"))
            ' The group added from the lists is a template like the one inserted above, with
            ' ParentUID NULL and ModuleNo 0.
            Assert.Equal(1, CInt(Db.Scalar(Db.Buy, "SELECT COUNT(*) FROM Special WHERE ParentUID IS NULL AND ModuleNo = 0 AND GroupName = @p0", "Inspection " & id)))
            ' The first label takes the group's first title and the box takes the value.
            Assert.Equal({"Serial", "SN-42"}, {frm.lblField1.Text, frm.txtField1.Text})
            SelectPO(frm, "SPC-" & id & "-none")
            ' A document with no Special row clears both label and box, so nothing carries over
            ' from the document shown before it.
            Assert.Equal({"", ""}, {frm.lblField1.Text, frm.txtField1.Text})
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>The next number set in the purchasing setup is the number of the next new document.</summary>
    <Fact>
    Public Sub SetupNextNumberIsUsedByNextDocument()
        ' n lies between 700000 and 799998, well away from the counters other tests set, so the
        ' expected number cannot be confused with theirs.
        Dim n = 700000 + New Random().Next(99999)
        Dim frm = OpenMain()
        Try
            Using ui As New Ui()
                ui.Expect(Of frmPOSetup)(
                    Sub(f)
                        f.spinNextPO.EditValue = n
                        ' With the prefix off, the new number is only n padded to six digits.
                        f.ckUsePOPrefix.Checked = False
                        f.btnOK.PerformClick()
                    End Sub)
                ui.Answer(DialogResult.No)
                Run(ui, Sub()
                            frm.rbPurchasingSetup.PerformClick()
                            frm.rbDBAddNew.PerformClick()
                        End Sub)
            End Using
            Assert.Equal(n.ToString("000000"), CType(frm.bsPurchase.Current, DataRowView)("PONum"))
            ' Taking the number advances the stored counter to n + 1.
            Assert.Equal(n + 1, CInt(Db.Scalar(Db.Buy, "SELECT NextPO FROM POSetup")))
            ' Cancel drops the unsaved new document, and the counter stays at n + 1.
            frm.rbDBCancelChanges.PerformClick()
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>The user-field captions renamed in the setup show on the form and are kept.</summary>
    <Fact>
    Public Sub UserFieldCaptionsRenamed()
        Dim frm = OpenMain()
        Try
            Using ui As New Ui()
                ui.Expect(Of frmPOSetup)(
                    Sub(f)
                        ' The user-fields button opens the setup on its user-fields tab.
                        Assert.Same(f.tabUserFields, f.tabSetup.SelectedTabPage)
                        f.txtUser2.Text = "Cost Code " & id
                        f.btnOK.PerformClick()
                    End Sub)
                Run(ui, Sub() frm.btnManageUserFields.PerformClick())
            End Using
            ' The new caption shows on the form's label and is stored in POSetup.
            Assert.Equal("Cost Code " & id, frm.lblUser2.Text)
            Assert.Equal("Cost Code " & id, Db.Scalar(Db.Buy, "SELECT User2 FROM POSetup"))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>The filter wizard's vendor and status choice replaces the default list.</summary>
    <Fact>
    Public Sub FilterWizardNarrowsList()
        Dim v = NewVendor("FLT-" & id)
        ' A and B belong to vendor v, with B at status 3. C has no vendor, so the vendor choice
        ' must exclude it.
        NewPO("FLT-A-" & id, v) : NewPO("FLT-B-" & id, v, 3) : NewPO("FLT-C-" & id)
        Dim frm = OpenMain()
        Try
            Using ui As New Ui()
                ui.Expect(Of frmPOWizard)(
                    Sub(f)
                        f.ckAllDates.Checked = True : f.cboPOTypes.SelectedIndex = 2 : f.cboStatus.SelectedIndex = 0
                        f.txtVendor.Tag = v
                        f.btnAccept.PerformClick()
                    End Sub)
                Run(ui, Sub() frm.nbFilterWizard.Links(0).PerformClick())
            End Using
            ' PONum is read from each data row of the grid view, which reflects the applied
            ' filter.
            Dim shown = Enumerable.Range(0, frm.GridView2.DataRowCount).Select(Function(i) CStr(frm.GridView2.GetRowCellValue(i, "PONum")))
            ' Only the vendor's two documents remain, one at each status. Sorting makes the
            ' comparison independent of grid order.
            Assert.Equal({"FLT-A-" & id, "FLT-B-" & id}, shown.OrderBy(Function(s) s).ToArray())
        Finally
            frm.Close()
        End Try
    End Sub
End Class
