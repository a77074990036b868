' Handles the purchase-order form's commands for adding non-stock line items, picking vendors,
' approvers and quick-list values, filtering overdue orders, and receiving items into stock. Two
' binding sources carry the state: bsPurchase holds the order headers, and bsPOItems holds the
' line items filtered by PO_ID to the current order. Most handlers read or write the Current row
' of one of them. Receiving goes from a ribbon click through ShowCurrentReceivingItem, which fills
' the receive dialog, to ReceiveItem, which updates the line, posts stock movement and cost
' records, then saves and refills the items table. Most editing handlers first check Rt_Edit and
' call NotAllowed when it is False.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraLayout
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraExport.Implementation
Imports DevExpress.XtraExport
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraNavBar.ViewInfo
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraSpellChecker.Native
Imports DevExpress.XtraTab

Partial Public Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    ''' <summary>
    ''' Needs both edit and new rights and a current order, then asks for a description; a blank or
    ''' whitespace-only answer adds nothing.
    ''' </summary>
    Private Sub btnAddNonStock_Click(sender As Object, e As EventArgs) Handles btnAddNonStock.Click
        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If
        If Not Rt_New Then
            NotAllowed()
            Exit Sub
        End If
        If bsPurchase.Count < 1 Then
            Exit Sub
        End If
        Dim strDesc As String = InputBox("Enter the Item description in the space provided and then click OK.", "Add Non-Stock Item", "Non-Stock Item")
        If Trim(strDesc) <> "" Then
            ' bsPOItems is filtered to the current order, so the new line is numbered after the
            ' order's visible lines: with 3 lines shown, it becomes item 4.
            Dim intNextItemNo As Integer = bsPOItems.Count + 1
            Dim strError As String
            Try
                Dim rvData As DataRowView
                ' AddNew makes the new row Current, so the assignments below go into it.
                bsPOItems.AddNew()
                Dim NewItemID As Guid = Guid.NewGuid
                rvData = bsPOItems.Current
                rvData("ItemID") = NewItemID
                ' POGuid ties the line to the open order; RefreshPOItems filters items on this
                ' PO_ID column.
                rvData("PO_ID") = POGuid
                rvData("Date") = FormatDateTime(Now, DateFormat.ShortDate)
                rvData("Completed") = False
                rvData("QtyReceived") = 0
                rvData("ItemNo") = intNextItemNo
                rvData("Description") = strDesc
                rvData("Qty") = 1
                ' With a sort applied, the new row need not be last, so if the last row is not the
                ' one just made, Find relocates it by its ItemID.
                bsPOItems.MoveLast()
                rvData = bsPOItems.Current
                If CType(rvData("ItemID"), Guid) <> NewItemID Then
                    bsPOItems.Position = bsPOItems.Find("ItemID", NewItemID)
                End If
            Catch ex As Exception
                ' On any failure, shows the error with the module and routine names; AddingPO is
                ' cleared here and again after the Try.
                AddingPO = False
                strError = "Add New Item Error" & vbCrLf & vbCrLf & ex.Message
                strError = "Adding New Item Error:" & vbCrLf
                strError = strError & ex.Message & vbCrLf & vbCrLf
                strError = strError & "Module: ucPurchase" & vbCrLf
                strError = strError & "Routine: AddNewItem"
                MessageBox.Show(strError, "Execution Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Cursor = Cursors.Default
            AddingPO = False
        End If
    End Sub

    ''' <summary>
    ''' Holds a wait cursor while the vendor lookup is open; a result of 1 means a vendor was
    ''' chosen.
    ''' </summary>
    Private Sub btnSelectVendor_Click(sender As Object, e As EventArgs) Handles btnSelectVendor.Click
        Dim rvData As DataRowView
        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        If bsPurchase.Count > 0 Then
            Dim vendor As New sstMainLookups.clsLookups()
            Dim result As Integer = vendor.ShowVendors(POData.MainConnect(), False, False)
            If result = 1 Then  'The function sets the result to OK and returns the data
                ' The vendor's reference and UID go both into the control Tags and into the
                ' current order row, and SavePO then writes the row at once.
                btnSelectVendor.Tag = vendor.recRef
                txtVendor.Tag = vendor.recUID
                rvData = bsPurchase.Current
                rvData("VendorReference") = vendor.recRef
                rvData("VendorID") = vendor.recUID
                txtVendor.Text = VendorInfomation(vendor.recUID, True, False)
                SavePO()
            End If
            vendor = Nothing
        Else
            MessageBox.Show("There is no current record to assign a vendor to.", "Select Vendor", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Puts the chosen employee's UID in Tag and the name in Text; no edit-rights check is made and
    ''' the order row is not written here.
    ''' </summary>
    Private Sub btnApproval1_Click(sender As Object, e As EventArgs) Handles btnApproval1.Click
        Dim emp As New sstMainLookups.clsLookups()
        Dim result As Integer = emp.ShowEmployees(POData.MainConnect(), False, False, "")
        If result = 1 Then
            txtApproval1.Tag = emp.recUID
            txtApproval1.Text = emp.recName
        End If
        emp = Nothing
    End Sub

    ''' <summary>
    ''' Same as the first approval button, for the second approver.
    ''' </summary>
    Private Sub btnApproval2_Click(sender As Object, e As EventArgs) Handles btnApproval2.Click
        Dim emp As New sstMainLookups.clsLookups()
        Dim result As Integer = emp.ShowEmployees(POData.MainConnect(), False, False, "")
        If result = 1 Then
            txtApproval2.Tag = emp.recUID
            txtApproval2.Text = emp.recName
        End If
        emp = Nothing
    End Sub

    ''' <summary>
    ''' Same as the first approval button, for the third approver.
    ''' </summary>
    Private Sub btnApproval3_Click(sender As Object, e As EventArgs) Handles btnApproval3.Click
        Dim emp As New sstMainLookups.clsLookups()
        Dim result As Integer = emp.ShowEmployees(POData.MainConnect(), False, False, "")
        If result = 1 Then
            txtApproval3.Tag = emp.recUID
            txtApproval3.Text = emp.recName
        End If
        emp = Nothing
    End Sub

    ''' <summary>
    ''' Opens frmPOQuick for one quick list; the same code goes to LoadandConnect and FillPOQuick,
    ''' and on OK the dialog's Tag gives the combo text before the list is refilled. The next
    ''' handlers repeat this with their own codes.
    ''' </summary>
    Private Sub btnProject_Click(sender As Object, e As EventArgs) Handles btnProject.Click
        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If
        frmPOQuick.LoadandConnect(5018, False)
        If frmPOQuick.ShowDialog() = Windows.Forms.DialogResult.OK Then
            cboProject.Text = frmPOQuick.Tag
            FillPOQuick(cboProject, 5018, True)
        End If
        ' Disposing the default frmPOQuick instance means the next use gets a new instance with no
        ' state left over.
        frmPOQuick.Dispose()
    End Sub

    Private Sub btnClassification_Click(sender As Object, e As EventArgs) Handles btnClassification.Click
        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If
        frmPOQuick.LoadandConnect(5000, False)
        If frmPOQuick.ShowDialog() = Windows.Forms.DialogResult.OK Then
            cboClassification.Text = frmPOQuick.Tag
            FillPOQuick(cboClassification, 5000, True)
        End If
        frmPOQuick.Dispose()
    End Sub

    Private Sub btnCostCenter_Click(sender As Object, e As EventArgs) Handles btnCostCenter.Click
        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If
        frmPOQuick.LoadandConnect(5002, False)
        If frmPOQuick.ShowDialog() = Windows.Forms.DialogResult.OK Then
            cboCostCenter.Text = frmPOQuick.Tag
            FillPOQuick(cboCostCenter, 5002, True)
        End If
        frmPOQuick.Dispose()
    End Sub

    Private Sub btnTerms_Click(sender As Object, e As EventArgs) Handles btnTerms.Click
        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If
        frmPOQuick.LoadandConnect(5006, False)
        If frmPOQuick.ShowDialog() = Windows.Forms.DialogResult.OK Then
            cboTerms.Text = frmPOQuick.Tag
            FillPOQuick(cboTerms, 5006, True)
        End If
        frmPOQuick.Dispose()
    End Sub

    Private Sub btnFOB_Click(sender As Object, e As EventArgs) Handles btnFOB.Click
        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If
        frmPOQuick.LoadandConnect(5008, False)
        If frmPOQuick.ShowDialog() = Windows.Forms.DialogResult.OK Then
            cboFOB.Text = frmPOQuick.Tag
            FillPOQuick(cboFOB, 5008, True)
        End If
        frmPOQuick.Dispose()
    End Sub

    ''' <summary>
    ''' Unlike the other quick-list handlers, this one does nothing when no order is loaded.
    ''' </summary>
    Private Sub btnCarrier_Click(sender As Object, e As EventArgs) Handles btnCarrier.Click
        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If
        If bsPurchase.Count > 0 Then
            Dim rvData As DataRowView
            frmPOQuick.LoadandConnect(5004, False)
            If frmPOQuick.ShowDialog() = Windows.Forms.DialogResult.OK Then
                rvData = bsPOItems.Current
                cboCarrier.Text = frmPOQuick.Tag
                FillPOQuick(cboCarrier, 5004, True)
            End If
            frmPOQuick.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Shows the under-stock dialog modally, then offers to save pending edits and reload, so
    ''' documents created there appear in the grid.
    ''' </summary>
    Private Sub rbUnderStock_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbUnderStock.ItemClick
        Dim frmStock As frmUnderStock
        Cursor = Cursors.WaitCursor
        frmStock = frmUnderStock
        frmStock.ShowDialog()
        frmStock.Dispose()
        frmStock = Nothing
        Cursor = Cursors.Default
        If MessageBox.Show("Do you want to refresh the purchasing database to show any added documents?", "Refresh Data", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Cursor = Cursors.WaitCursor
            SaveChanges()
            RefreshData()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' A blank filter is ignored and the current filter stays in place. Otherwise the filter and
    ''' sort are set on bsPurchase, and a bad expression is reported rather than thrown.
    ''' </summary>
    Private Sub FilterRecords(strFilter As String, Optional SortBy As String = "Date, PONum")
        If Trim(strFilter) <> "" Then
            Cursor = Cursors.WaitCursor
            Try
                bsPurchase.Filter = strFilter
                bsPurchase.Sort = SortBy
                ' Returns to the first row only when there is more than one.
                If bsPurchase.Count > 1 Then bsPurchase.MoveFirst()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Filter Records Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Cursor = Cursors.Default
            End Try
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Format then CDate drop the time of day, so the cutoff is midnight 30 days ago; orders dated
    ''' on or before it with Status '2' are kept.
    ''' </summary>
    Private Sub rbOverDue30_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbOverDue30.ItemClick
        Dim strFilter As String
        Dim strEnd As Date = CDate(Format(DateAdd(DateInterval.Day, -30, Now), "MM/dd/yyyy"))
        strFilter = "Date <= '" & strEnd & "' AND Status = '2'"
        FilterRecords(strFilter)
    End Sub

    ''' <summary>
    ''' Same as the 30-day filter, with a 60-day cutoff.
    ''' </summary>
    Private Sub rbOverDue60_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbOverDue60.ItemClick
        Dim strFilter As String
        Dim strEnd As Date = CDate(Format(DateAdd(DateInterval.Day, -60, Now), "MM/dd/yyyy"))
        strFilter = "Date <= '" & strEnd & "' AND Status = '2'"
        FilterRecords(strFilter)
    End Sub

    ''' <summary>
    ''' Same as the 30-day filter, with a 90-day cutoff.
    ''' </summary>
    Private Sub rbOverdue90_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbOverdue90.ItemClick
        Dim strFilter As String
        Dim strEnd As Date = CDate(Format(DateAdd(DateInterval.Day, -90, Now), "MM/dd/yyyy"))
        strFilter = "Date <= '" & strEnd & "' AND Status = '2'"
        FilterRecords(strFilter)
    End Sub

    ''' <summary>
    ''' The cutoff is today, so every Status '2' order dated today or earlier is listed.
    ''' </summary>
    Private Sub rbOverdueAll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbOverdueAll.ItemClick
        Dim strFilter As String
        Dim strEnd As Date = CDate(Format(Now, "MM/dd/yyyy"))
        strFilter = "Date <= '" & strEnd & "' AND Status = '2'"
        FilterRecords(strFilter)
    End Sub

    Private Sub rbReceiveItems_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbReceiveAllItems.ItemClick
        ReceiveAllItems()
    End Sub

    ''' <summary>
    ''' Steps through every line of the order with the receive dialog, then checks whether all lines
    ''' are complete. lCount is taken once, at the start.
    ''' </summary>
    Public Sub ReceiveAllItems()
        Dim lCounter As Integer = 0, lCount As Integer = bsPOItems.Count
        Dim bIsCompleted As Boolean

        If lCount > 0 Then
            bsPOItems.MoveFirst()
            For lCounter = 1 To lCount
                If lCounter < lCount Then
                    ' Image index 2 is set on the accept button for every line except the last.
                    frmReceiveItem.btnAccept.ImageIndex = 2
                End If
                ShowCurrentReceivingItem()
                If frmReceiveItem.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ReceiveItem()
                End If
                ' The dialog is disposed after each line, so each item gets a fresh receive form.
                frmReceiveItem.Dispose()
                If lCounter < bsPOItems.Count Then bsPOItems.Position = lCounter ' by index: receiving refills the items, which resets the position
            Next
            ' Second pass: a null or False Completed on any line stops the scan and leaves
            ' bIsCompleted False.
            bsPOItems.MoveFirst()
            Dim rvData As DataRowView
            bIsCompleted = True
            For lCounter = 1 To lCount
                rvData = bsPOItems.Current
                If Not IsDBNull(rvData("Completed")) Then
                    If rvData("Completed") = False Then
                        bIsCompleted = False
                        Exit For
                    End If
                Else
                    bIsCompleted = False
                    Exit For
                End If
                ' The guard keeps MoveNext from running past the last row.
                If lCounter < bsPOItems.Count Then bsPOItems.MoveNext()
            Next

            ' Only when every line is complete, and only if the user agrees, the header Status
            ' becomes 3; the header is not saved here.
            If bIsCompleted Then
                If MessageBox.Show("All items for the current document have been received. Would like to mark the document as completed?", "Received All", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim rvMainData As DataRowView
                    rvMainData = bsPurchase.Current
                    rvMainData("Status") = 3
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Receives the quantity entered in frmReceiveItem for the current line: it updates the
    ''' received total and completion, chooses a cost, and for stock parts posts receipt, movement
    ''' and cost records.
    ''' </summary>
    Private Sub ReceiveItem()
        Dim rvData As DataRowView
        Dim lReceiveQty As Boolean
        Dim rvMainData As DataRowView

        Dim lQty As Integer = frmReceiveItem.spinReceiving.EditValue, dCost As Double, dPartDBCost As Double, lPrevQty As Integer, lTotal As Integer
        ' A quantity below 1 is rejected before any row is touched.
        If lQty < 1 Then
            MessageBox.Show("There was no value supplied for the Quantity being received. Action ignored.", "Receive Item", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        dCost = CType(frmReceiveItem.calNewCosts.Value, Double)
        dPartDBCost = Val(frmReceiveItem.txtPartsDBCost.Text)
        lPrevQty = Val(frmReceiveItem.txtPreviouslyReceived.Text)
        ' Received total is new plus earlier receipts: ordered 10, earlier 4, now 6 gives 10, so
        ' the line completes; receiving 3 instead gives 7 and leaves it open.
        lTotal = lQty + lPrevQty

        lReceiveQty = False
        rvData = bsPOItems.Current
        rvMainData = bsPurchase.Current
        rvData("DateReceived") = FormatDateTime(Now, DateFormat.ShortDate)
        rvData("QtyReceived") = lTotal
        ' A completed stock part is also taken off order through SetOnOrder.
        If rvData("Qty") <= lTotal Then
            rvData("Completed") = True
            rvData("DateReceived") = FormatDateTime(Now, DateFormat.ShortDate)
            If Not IsDBNull(rvData("PartID")) Then
                SetOnOrder(rvData("PartID"), False)
            End If
        Else
            rvData("Completed") = False
        End If
        ' With Update Costs and Average Costs checked and both costs above zero, the two are
        ' averaged: 12 and 8 give 10. With Update Costs unchecked, the parts database cost is used
        ' unchanged.
        If frmReceiveItem.ckUpdateCosts.Checked Then
            If frmReceiveItem.ckAverageCosts.Checked Then
                If dPartDBCost > 0 And dCost > 0 Then
                    dCost = (dCost + dPartDBCost) / 2.0
                End If
            End If
        Else
            dCost = dPartDBCost
        End If
        ' lReceiveQty uses the same test as the completion check above and is passed to
        ' POReceiveItem.
        If lTotal >= rvData("Qty") Then
            lReceiveQty = True
        End If
        ' Only lines with a PartID post stock records. The chain stops at the first call that
        ' returns False, and only a recorded movement leads to the save and refill.
        If Not IsDBNull(rvData("PartID")) Then
            If POReceiveItem(rvData("PartID"), lQty, dCost, lReceiveQty) Then
                Dim strAcct As String = ""
                If Not IsDBNull(rvData("Account")) Then strAcct = rvData("Account")
                If Record_PartMovement(rvData("PartID"), "Received", POGuid, lQty, strAcct, "Unknown") Then
                    If Not IsDBNull(rvMainData("VendorID")) Then
                        If Not Record_PartsCosts(rvData("PartID"), lQty, dCost, rvMainData("VendorID")) Then
                            MessageBox.Show("Could not record purchase costs information", "Parts Costs", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                    ' The items are saved before the refill, because RefreshPOItems reloads the
                    ' table from the database and would drop unsaved edits.
                    SavePOItems()
                    RefreshPOItems()
                Else
                    MessageBox.Show("Could not record inventory movement record", "Parts Movement", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Receives only the current line, with no completion check on the order afterwards.
    ''' </summary>
    Private Sub rbReceiveSelected_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbReceiveSelected.ItemClick
        If bsPOItems.Count > 0 Then
            ShowCurrentReceivingItem()
            If frmReceiveItem.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ReceiveItem()
            End If
            frmReceiveItem.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Loads the current line into the receive dialog. ReceiveItem later reads these fields back as
    ''' its inputs.
    ''' </summary>
    Private Sub ShowCurrentReceivingItem()
        Dim rvData As DataRowView
        Dim strDescription As String = ""
        rvData = bsPOItems.Current
        With frmReceiveItem
            ' The description is shown as "PartNo - Description" when a part number exists.
            If Not IsDBNull(rvData("PartNo")) Then
                strDescription = rvData("PartNo") & " - "
            End If
            strDescription = strDescription + rvData("Description")
            .txtItemDescription.Text = strDescription
            If Not IsDBNull(rvData("Qty")) Then
                .txtOrdered.Text = rvData("Qty").ToString
            End If
            If Not IsDBNull(rvData("QtyReceived")) Then
                .txtPreviouslyReceived.Text = rvData("QtyReceived").ToString
            Else
                ' A null received quantity is shown as 0, so ReceiveItem's Val gets 0 as the
                ' earlier total.
                .txtPreviouslyReceived.Text = "0"
            End If
            ' Stock parts show their database unit cost and seed the new cost from the line's unit
            ' price; for non-stock lines the cost update option is disabled.
            If Not IsDBNull(rvData("PartID")) Then
                .txtPartsDBCost.Text = GetUnitCost(rvData("PartID")).ToString
                If Not IsDBNull(rvData("UnitPrice")) Then
                    .txtPOCosts.Text = rvData("UnitPrice").ToString
                    .calNewCosts.Value = rvData("UnitPrice")
                End If
            Else
                .ckUpdateCosts.Enabled = False
            End If
        End With

    End Sub

    ''' <summary>
    ''' Reloads the whole POItems table, then filters it to the current order's UniqueID; with no
    ''' orders, the existing filter is kept.
    ''' </summary>
    Private Sub RefreshPOItems()
        taPOItems.Fill(MCBuyDataSet.POItems)
        If bsPurchase.Count > 0 Then
            Dim rvMainData As DataRowView
            rvMainData = bsPurchase.Current
            Dim strUID As String = rvMainData("UniqueID").ToString
            bsPOItems.Filter = "PO_ID = '" & strUID & "'"
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the update runs without an exception; without edit rights it returns
    ''' False at once.
    ''' </summary>
    Private Function SavePOItems() As Boolean
        SavePOItems = False
        If Not Rt_Edit Then Exit Function
        Try
            Cursor = Cursors.WaitCursor
            ' ContinueUpdateOnError lets the adapter skip rows that fail and mark their row errors
            ' instead of throwing, so the rest are still written.
            taPOItems.Adapter.ContinueUpdateOnError = True
            ' EndEdit commits the pending edit on the current row so Update sees it.
            bsPOItems.EndEdit()
            taPOItems.Update(MCBuyDataSet.POItems)
            SavePOItems = True
            Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save PO Items", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Cursor = Cursors.Default
    End Function

    ''' <summary>
    ''' A Yes result means the blanket-PO dialog's Tag holds an order UniqueID. The data is reloaded
    ''' first so Find can locate that order, and the details tab is then shown.
    ''' </summary>
    Private Sub rbBlanketPOs_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbBlanketPOs.ItemClick
        Cursor = Cursors.WaitCursor
        If frmBlanketPOs.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            RefreshData()
            bsPurchase.Position = bsPurchase.Find("UniqueID", frmBlanketPOs.Tag)
            TabControl.SelectedTabPage = tabDetails
        End If
        frmBlanketPOs.Dispose()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Asks UniquePO whether the current PONum is in use by another order and reports the answer;
    ''' nothing is changed.
    ''' </summary>
    Private Sub btnCheckReference_Click(sender As Object, e As EventArgs) Handles btnCheckReference.Click
        Dim rvData As DataRowView
        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If
        If bsPurchase.Count > 0 Then
            rvData = bsPurchase.Current
            If UniquePO(rvData("PONum"), rvData("UniqueID"), True) Then
                MessageBox.Show("Your PO Number is unique. No Matches found.", "Check ID", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Your PO Number is NOT unique. One or more matches found.", "Check ID", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub


End Class
