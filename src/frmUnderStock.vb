' Lists inventory items whose stock is below their minimum level and which are not flagged as on
' order, and turns a selection of them into a purchase requisition. The binding source filter
' decides what the grid shows, and the ribbon buttons either change that filter or change the grid
' selection. Creating a requisition first inserts one Purchase header through CreateRequisition.
' Only when that returns a non-empty Guid does it insert one POItems row per selected grid row
' through AddReqItemV2, numbered from 1. Each successful line insert then calls SetOnOrder with
' True for that inventory item.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports System.Data.SqlClient

Public Class frmUnderStock


    Private Sub frmUnderstock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Inventory table is filled only here, and every filter below works on these in-memory
        ' rows; no other handler in this form refills it after requisitions are created.
        Me.taInventory.Fill(Me.EvvaRixDataSet.Inventory)
        ' DataView expression with a strict comparison: InStockQty 3 against MinLevel 5 is shown,
        ' but InStockQty 5 against MinLevel 5 is not.
        bsInventory.Filter = ("InStockQty < MinLevel AND OnOrder <> True")
        SpreadSetup()
    End Sub


    Private Sub rbSelectAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbSelectAll.ItemClick
        ' With no rows left by the current filter there is nothing to select.
        If bsInventory.Count < 1 Then Exit Sub
        GridView1.SelectAll()
    End Sub

    Private Sub rbClearAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbClearAll.ItemClick
        If bsInventory.Count < 1 Then Exit Sub
        GridView1.ClearSelection()
    End Sub

    Private Sub rbCreateRequistion_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbCreateRequistion.ItemClick
        Dim _i As Integer
        Dim _reqGuid As Guid

        If bsInventory.Count < 1 Then Exit Sub
        Dim selectedList As New ArrayList

        ' The count is read before asking for confirmation, so an empty selection stops here with
        ' a warning and no header is ever created.
        Dim totRowCnt As Integer = GridView1.SelectedRowsCount
        If totRowCnt > 0 Then
            ' Both No and Cancel abort.
            If MessageBox.Show("Do you want to create a new purchase requisition?", "Create Requisition", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Else
            MessageBox.Show("You do not have any items selected to create a requsition on. Action aborted!", "Create Requisition", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        'Create the purchase requisition record here
        _reqGuid = CreateRequisition()
        ' Guid.Empty means the header could not be built or inserted, and CreateRequisition has
        ' already shown the error, so no line items are attempted.
        If _reqGuid = Guid.Empty Then Exit Sub

        'Next, build the list of selected items
        For _i = 0 To totRowCnt - 1
            ' GetSelectedRows returns row handles, and negative handles are DevExpress group rows,
            ' which have no DataRow, so they are skipped.
            If GridView1.GetSelectedRows(_i) >= 0 Then selectedList.Add(GridView1.GetDataRow(GridView1.GetSelectedRows(_i)))
        Next _i

        Dim inputItem As DataRow
        ' itemSeq counts only the rows actually passed on, so ItemNo has no gaps; a selection of
        ' handles -1, 4 and 7 gives items 1 and 2.
        Dim itemSeq As Integer = 0
        For _i = 0 To selectedList.Count - 1
            inputItem = CType(selectedList.Item(_i), DataRow)
            ' Command() returns the application's command-line arguments, and each description is
            ' echoed only when that text is exactly "DevTester".
            If Command() = "DevTester" Then
                MsgBox(inputItem.Item("Description"))
            End If
            itemSeq += 1
            ' The result is ignored, so a failed line shows its own message and the loop moves on
            ' to the next item. Each item is re-read from the database by its UniqueID rather than
            ' taken from the grid row's values.
            Call AddReqItemV2(_reqGuid, itemSeq, inputItem.Item("UniqueID").ToString)
        Next _i
    End Sub

    ''' <summary>
    ''' Narrows the grid to the vendor of the focused row while keeping the under-stock conditions.
    ''' </summary>
    Private Sub rbFilterVendor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbFilterVendor.ItemClick
        Dim selectedRow As DataRowView
        Dim vendorSelected As String
        Dim rowCount As Integer


        If bsInventory.Count > 0 Then
            selectedRow = CType(bsInventory.Current, DataRowView)

            ' A null VendorID cannot be placed in the filter, so the user gets a warning instead.
            If Not IsDBNull(selectedRow.Item("VendorID")) Then
                vendorSelected = selectedRow.Item("VendorID").ToString
                ' The vendor value goes into the expression as a quoted literal, and the two
                ' under-stock conditions are repeated so the vendor view stays limited to items
                ' needing reorder.
                bsInventory.Filter = ("VendorID = '" & vendorSelected & "' AND InStockQty < MinLevel AND OnOrder <> 'True'")
                SpreadSetup()

                ' Diagnostic only: in "DevTester" runs it shows how many rows the vendor filter
                ' left.
                If Command() = "DevTester" Then
                    rowCount = bsInventory.Count
                    MsgBox(rowCount.ToString, MsgBoxStyle.OkOnly, "Development")
                End If
            Else
                MessageBox.Show("No Vendor selected, action could not be completed.", "Filter by Vendor", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If
    End Sub

    Private Sub rbFilterAllUnder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbFilterAllUnder.ItemClick
        ' Restores the filter used on load, which drops any vendor condition.
        bsInventory.Filter = ("InStockQty < MinLevel AND OnOrder <> True")
        SpreadSetup()
    End Sub

    Private Sub SpreadSetup()

    End Sub

    Private Sub rbClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbClose.ItemClick
        ' Hiding keeps the form instance, its loaded rows and its current filter, and the Load
        ' handler does not run again when the form is shown again.
        Me.Hide()
    End Sub

#Region "Create Requisition"
    ''' <summary>
    ''' Returns the new requisition's ID, or Guid.Empty when the record cannot be built or
    ''' inserted. The vendor comes from the grid's current row, not from the selected rows.
    ''' </summary>
    Private Function CreateRequisition() As Guid
        ' The create handler calls this only after checking that Count is at least 1, so Current
        ' refers to a row.
        Dim currentItem As DataRowView = CType(bsInventory.Current, DataRowView)


        'PO Record Variables
        Dim _reqGuid As Guid = Guid.NewGuid()
        Dim _poNumber As String
        Dim _returnGuid As Guid = Guid.Empty


        'Create Temp Dataset to hold new Requisition Recrod
        Dim _tempDS As New MCBuyDataSet
        Dim _poRow As DataRow

        ' NewRow takes the typed table's schema and defaults, but the row is not part of the table
        ' until Rows.Add.
        _poRow = _tempDS.Tables("Purchase").NewRow
        _poRow.BeginEdit()

        ' Called outside the Try, so an exception from NewPOID goes to the caller rather than to
        ' the message box below.
        _poNumber = NewPOID(False)
        Try
            With _poRow
                .Item("UniqueID") = _reqGuid
                .Item("PONum") = _poNumber
                ' Stores the short-date text of today, with the time part dropped.
                .Item("Date") = FormatDateTime(Now(), DateFormat.ShortDate)
                .Item("POPrinted") = False
                .Item("ReqPrinted") = False
                .Item("IsBlanket") = False
                .Item("IsTaxable") = False
                ' When VendorID is null, VendorID and VendorReference are left unset; otherwise
                ' the value is cast to Guid for the reference lookup.
                If Not IsDBNull(currentItem.Item("VendorID")) Then
                    .Item("VendorID") = currentItem.Item("VendorID")
                    .Item("VendorReference") = VendorReference(CType(currentItem.Item("VendorID"), Guid))
                End If
                .Item("Priority") = POPriority.Normal
                .Item("Status") = POStatus.Requisition
                .Item("DocType") = POTypes.Requisition
                .Item("ShipTo") = DefaultShipTo()
            End With
            _poRow.EndEdit()
            ' Rows.Add gives the row the Added state, which is what the adapter's Update acts on.
            _tempDS.Tables("Purchase").Rows.Add(_poRow)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create Requisition", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Guid.Empty
        End Try

        'This is the block which actually adds the new Requsition record to the database
        Try


            Dim myConnect As String = POData.POConnect()
            Dim SqlDA As SqlDataAdapter
            Dim sqlSelect As String = "SELECT * FROM Purchase "
            SqlDA = New SqlDataAdapter(sqlSelect, myConnect)
            ' The command builder derives an INSERT from the SELECT * schema of Purchase. Update
            ' then runs it for each Added row (here exactly one), opening and closing its own
            ' connection from the connection string.
            Dim sqlCB As New SqlCommandBuilder(SqlDA)
            SqlDA.InsertCommand = sqlCB.GetInsertCommand
            SqlDA.Update(_tempDS, "Purchase")
            _tempDS.AcceptChanges()
            Dim ln1 As String = "Purchase Requisition " & _poNumber & " was created."
            MessageBox.Show(ln1, "Create Requisition", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The new ID is handed back only after the insert succeeded, so callers can rely on
            ' the header existing.
            _returnGuid = _reqGuid
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Create Requisition", MessageBoxButtons.OK, MessageBoxIcon.Error)
            _returnGuid = Guid.Empty
        End Try
        Return _returnGuid
    End Function

    ''' <summary>
    ''' Builds the same line item as AddReqItemV2 but copies fields from the grid's focused row
    ''' instead of reading the database, so it always adds the focused item whatever the selection.
    ''' </summary>
    Private Function AddReqItem(ByVal POGuid As Guid, ByVal SequenceNo As Integer) As Boolean
        ' Assigning to the function name sets the return value, which stays False on every failure
        ' path.
        AddReqItem = False

        Dim currentItem As DataRowView = CType(bsInventory.Current, DataRowView)


        'PO Record Variables
        Dim _poItem As Guid = Guid.NewGuid()

        'Create Temp Dataset to hold new POItems Recrod
        Dim _tempDS As New MCBuyDataSet
        Dim _poItemRow As DataRow

        _poItemRow = _tempDS.Tables("POItems").NewRow
        _poItemRow.BeginEdit()


        Try
            With _poItemRow
                .Item("ItemID") = _poItem
                .Item("PO_ID") = POGuid
                .Item("Date") = FormatDateTime(Now(), DateFormat.ShortDate)
                .Item("ItemNo") = SequenceNo
                _poItemRow.Item("PartID") = currentItem.Item("UniqueID")
                _poItemRow.Item("Completed") = False
                _poItemRow.Item("QtyReceived") = 0
                If Not IsDBNull(currentItem.Item("Description")) Then _poItemRow.Item("Description") = currentItem.Item("Description")
                If Not IsDBNull(currentItem.Item("PartNo")) Then _poItemRow.Item("PartNo") = currentItem.Item("PartNo")
                If Not IsDBNull(currentItem.Item("ReorderQty")) Then _poItemRow.Item("Qty") = currentItem.Item("ReorderQty")
                If Not IsDBNull(currentItem.Item("UnitPrice")) Then _poItemRow.Item("UnitPrice") = currentItem.Item("UnitPrice")
                If Not IsDBNull(currentItem.Item("Account")) Then _poItemRow.Item("Account") = currentItem.Item("Account")
                If Not IsDBNull(currentItem.Item("UnitType")) Then _poItemRow.Item("UnitType") = currentItem.Item("UnitType")
            End With
            _poItemRow.EndEdit()
            _tempDS.Tables("POItems").Rows.Add(_poItemRow)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Add Item", MessageBoxButtons.OK, MessageBoxIcon.Error)
            AddReqItem = False
            Exit Function
        End Try

        'This is the actual addition of the line items
        Try
            Dim myConnect As String = POData.POConnect()
            Dim SqlDA As SqlDataAdapter
            Dim sqlSelect As String = "SELECT * FROM POItems "
            SqlDA = New SqlDataAdapter(sqlSelect, myConnect)
            Dim sqlCB As New SqlCommandBuilder(SqlDA)
            SqlDA.InsertCommand = sqlCB.GetInsertCommand
            SqlDA.Update(_tempDS, "POItems")
            _tempDS.AcceptChanges()
            AddReqItem = True
            ' SetOnOrder runs only after the insert succeeded; if it throws, the catch reports it
            ' and the result becomes False even though the line was inserted.
            SetOnOrder(CType(currentItem.Item("UniqueID"), Guid), True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Add Items", MessageBoxButtons.OK, MessageBoxIcon.Error)
            AddReqItem = False
        End Try

    End Function


    ''' <summary>
    ''' Reads the inventory row matching UID and inserts one POItems row for it under POGuid with
    ''' ItemNo set to SequenceNo. Returns True only when both the insert and SetOnOrder succeed.
    ''' </summary>
    Private Function AddReqItemV2(ByVal POGuid As Guid, ByVal SequenceNo As Integer, ByVal UID As String) As Boolean
        AddReqItemV2 = False


        'This code block establishes a connection with the database and retrieves the record we wish to add
        '------------------------------------------------------------------------------------------------------
        Dim ln1 As String = "SELECT * FROM Inventory WHERE UniqueID = @UID ORDER BY Description"
        ' The lookup uses connMain, while the insert below uses POData.POConnect, so reading and
        ' writing go through separate connection strings.
        Dim connectC As New SqlConnection(connMain)
        Try
            ' A failure to open is rethrown to the caller, and the create handler has no Try
            ' around its loop.
            connectC.Open()
        Catch ex As Exception
            Throw ex
        End Try
        Dim selController As New SqlCommand(ln1, connectC)
        ' UID is sent as a parameter rather than concatenated into the SQL text.
        selController.Parameters.AddWithValue("@UID", UID)
        Dim iPO As SqlDataReader
        Try
            iPO = selController.ExecuteReader
        Catch ex As Exception
            connectC.Close()
            Throw
        End Try

        ' With no match the function returns False without any message and without calling
        ' SetOnOrder. Only the first row is read, so ORDER BY matters only if more than one row
        ' matches.
        If iPO.HasRows Then
            iPO.Read()
        Else
            iPO.Close()
            connectC.Close()
            Exit Function
        End If

        'PO Record Variables
        Dim currentItem As SqlDataReader = iPO
        ' currentItem is the same reader as iPO, left open on its row while the fields are copied.
        Dim _poItem As Guid = Guid.NewGuid()

        'Create Temp Dataset to hold new POItems Recrod
        Dim _tempDS As New MCBuyDataSet
        Dim _poItemRow As DataRow

        _poItemRow = _tempDS.Tables("POItems").NewRow
        _poItemRow.BeginEdit()


        Try
            With _poItemRow
                .Item("ItemID") = _poItem
                .Item("PO_ID") = POGuid
                .Item("Date") = FormatDateTime(Now(), DateFormat.ShortDate)
                .Item("ItemNo") = SequenceNo
                _poItemRow.Item("PartID") = currentItem.Item("UniqueID")
                _poItemRow.Item("Completed") = False
                _poItemRow.Item("QtyReceived") = 0
                If Not IsDBNull(currentItem.Item("Description")) Then _poItemRow.Item("Description") = currentItem.Item("Description")
                If Not IsDBNull(currentItem.Item("PartNo")) Then _poItemRow.Item("PartNo") = currentItem.Item("PartNo")
                ' The item's ReorderQty becomes the line quantity, and any null source column
                ' leaves the table default in place.
                If Not IsDBNull(currentItem.Item("ReorderQty")) Then _poItemRow.Item("Qty") = currentItem.Item("ReorderQty")
                If Not IsDBNull(currentItem.Item("UnitPrice")) Then _poItemRow.Item("UnitPrice") = currentItem.Item("UnitPrice")
                If Not IsDBNull(currentItem.Item("Account")) Then _poItemRow.Item("Account") = currentItem.Item("Account")
                If Not IsDBNull(currentItem.Item("UnitType")) Then _poItemRow.Item("UnitType") = currentItem.Item("UnitType")
            End With
            _poItemRow.EndEdit()
            _tempDS.Tables("POItems").Rows.Add(_poItemRow)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Add Item", MessageBoxButtons.OK, MessageBoxIcon.Error)
            AddReqItemV2 = False
            ' This early exit closes the reader and the connection itself, because the cleanup at
            ' the end is skipped.
            iPO.Close()
            connectC.Close()
            Exit Function
        End Try

        'This is the actual addition of the line items
        Try
            Dim myConnect As String = POData.POConnect()
            Dim SqlDA As SqlDataAdapter
            Dim sqlSelect As String = "SELECT * FROM POItems "
            SqlDA = New SqlDataAdapter(sqlSelect, myConnect)
            Dim sqlCB As New SqlCommandBuilder(SqlDA)
            SqlDA.InsertCommand = sqlCB.GetInsertCommand
            SqlDA.Update(_tempDS, "POItems")
            _tempDS.AcceptChanges()
            AddReqItemV2 = True
            ' UniqueID is read from the still-open reader after the insert and must be a Guid for
            ' the cast.
            SetOnOrder(CType(currentItem.Item("UniqueID"), Guid), True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Add Items", MessageBoxButtons.OK, MessageBoxIcon.Error)
            AddReqItemV2 = False
        End Try

        ' Reached after both a successful insert and a failed one, so the reader and connection
        ' are closed once in either case.
        iPO.Close()
        connectC.Close()
    End Function

#End Region


    Private Sub rbPrintGrid_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPrintGrid.ItemClick
        ' IsPrintingAvailable is False when the DevExpress printing library cannot be loaded, and
        ' the preview call would fail in that case.
        If Not GridControl1.IsPrintingAvailable Then
            MessageBox.Show("The 'Printing Library is not found'.", "Error")
            Return
        End If
        GridControl1.ShowRibbonPrintPreview()
    End Sub
End Class
