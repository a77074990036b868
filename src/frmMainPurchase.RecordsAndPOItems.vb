' Manages the purchase documents on this ribbon form. It loads the purchase, item, attachment and
' special tables, steps through the records, and adds, deletes, posts or cancels them, along with
' adding and removing line items. The ribbon buttons pass a string code to dataActions, which
' shows confirmation dialogs, opens the wizard, calls AddNewRecord or writes through the table
' adapters. Whenever the current purchase row changes, CurrentChanged calls ShowPurchaseRecord.
' That stores the row's UniqueID in POGuid and narrows the child binding sources through
' FilterAssoicated, so POGuid is the shared key that AddPOItem later writes into PO_ID.
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Partial Public Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Data Navigation "
    ''' <summary>
    ''' Reloads every table, reapplies the purchase filter and sort, then refreshes the record
    ''' counter and buttons. A load error whose text contains "InvoiceNo" is dropped without a
    ''' message; any other error is shown together with the connection string.
    ''' </summary>
    Public Sub RefreshData()
        Try
            Me.Cursor = Cursors.WaitCursor

            SendNewNotices(POGuid) ' before the Fill, so the list loads the SentEmail it writes
            Me.taPurchase.Fill(Me.MCBuyDataSet.Purchase)
            Me.taPOItems.Fill(Me.MCBuyDataSet.POItems)
            Me.taAttachments.Fill(Me.MCBuyDataSet.Attachments)
            Me.taSpecial.Fill(Me.MCBuyDataSet.Special)

            ' Keeps only rows whose Status compares below '3', plus rows with no status at all, so
            ' a status of 2 stays listed and a status of 3 is hidden.
            Me.bsPurchase.Filter = "Status < '3' OR Status Is Null"

            Me.bsPurchase.Sort = "PONum, Date"
            ' ResetBindings(True) makes the bound controls reread the reloaded data, and
            ' ResumeBinding turns binding back on in case it was suspended.
            Me.bsPurchase.ResetBindings(True)
            Me.bsPurchase.ResumeBinding()

            ' Contacts and employees go into a separate dataset and are filled after the purchase
            ' data.
            Me.taContacts.Fill(EvvaRixDataSet.Contacts)
            Me.EmployeesTableAdapter.Fill(EvvaRixDataSet.Employees)

            ' Runs last so the counter and button states reflect the freshly loaded and filtered
            ' list.
            UpdateDataControl()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Dim theMessage As String = ex.Message & vbCrLf & vbCrLf & My.Settings.MCBuyConnectionString
            ' InStr returns 0 when the text is absent, so the box appears only for messages
            ' without "InvoiceNo".
            If InStr(theMessage, "InvoiceNo") < 1 Then
                MessageBox.Show(theMessage, "Refresh Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
        ' Restores the cursor again because the Catch path does not reset it itself.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each move button calls SaveChanges before moving, so pending edits on the current row are
    ''' handled while it is still current. The move then raises CurrentChanged, which redraws the
    ''' record.
    ''' </summary>
    Private Sub rbDBMoveFirst_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbDBMoveFirst.ItemClick
        SaveChanges()
        bsPurchase.MoveFirst()
    End Sub

    Private Sub rbDBMovePrevious_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbDBMovePrevious.ItemClick
        SaveChanges()
        bsPurchase.MovePrevious()
    End Sub

    Private Sub rbDBMoveNext_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbDBMoveNext.ItemClick
        SaveChanges()
        bsPurchase.MoveNext()
    End Sub

    Private Sub rbDBMoveLast_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbDBMoveLast.ItemClick
        SaveChanges()
        bsPurchase.MoveLast()
    End Sub

    ''' <summary>
    ''' Dispatcher for the add, delete, post and cancel buttons, chosen by the codes "AddNew",
    ''' "Remove", "EndEdit" and "CancelEdit". Any other code shows an error, and when the list is
    ''' empty only "AddNew" continues.
    ''' </summary>
    Private Sub dataActions(ByVal dAction As String)
        If bsPurchase.Count < 1 And dAction <> "AddNew" Then Exit Sub

        Dim drv As DataRowView = bsPurchase.Current
        Dim theGUID As Guid = Guid.Empty
        Dim theMessage1 As String = "Delete Record"
        Dim theMessage2 As String = ""

        ' The key and prompt are read only when a current row exists. When adding to an empty
        ' list, theGUID stays Guid.Empty and the prompt is never shown.
        If bsPurchase.Count > 0 Then
            theGUID = drv.Item("UniqueID")
            Try
                ' Mid keeps at most the first 100 characters of PONum. If PONum is null the
                ' conversion throws and the default caption "Delete Record" remains.
                theMessage1 = Mid(drv.Item("PONum"), 1, 100)
            Catch ex As Exception
            End Try
            theMessage2 = "Do you really want to delete the selected record?" & vbCrLf & vbCrLf & theMessage1
        End If

        Select Case dAction
            Case "Remove"
                ' Button2 (No) is the default, so pressing Enter does not delete.
                If MessageBox.Show(theMessage2, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Me.Cursor = Cursors.WaitCursor

                ' The database delete by key runs before the local row is removed.
                POData.DeleteRecord(theGUID)
                ' The row is captured before RemoveCurrent, because the current item changes once
                ' it is removed.
                Dim delRow As DataRow = CType(bsPurchase.Current, DataRowView).Row
                bsPurchase.RemoveCurrent()
                If delRow.RowState = DataRowState.Deleted Then delRow.AcceptChanges() ' already gone from the database

                Me.Cursor = Cursors.Default

            Case "AddNew"
                ' Yes opens the wizard, No adds a blank record directly, and Cancel leaves
                ' everything unchanged.
                Dim Response As Integer = MessageBox.Show("Do you want to add a new purchase record using the wizard?", "New Purchase Doc", _
                                                          MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If Response = DialogResult.Cancel Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                If Response = DialogResult.Yes Then
                    frmNewPOWizard.LoadandConnect(True, Guid.Empty)
                    If frmNewPOWizard.ShowDialog = DialogResult.OK Then
                        RefreshData()
                        ' After RefreshData reloads the tables, the wizard's Tag is looked up in
                        ' UniqueID so the list lands on the newly created document, and the second
                        ' tab is shown.
                        bsPurchase.Position = bsPurchase.Find("UniqueID", frmNewPOWizard.Tag)
                        TabControl.SelectedTabPageIndex = 1
                    End If
                    ' The wizard is disposed whatever the dialog result was.
                    frmNewPOWizard.Dispose()
                Else
                    AddNewRecord()
                End If

            Case "EndEdit"
                ' Posting needs the Rt_Edit right; without it the call returns with no message.
                If Not Rt_Edit Then Exit Sub
                Try
                    Me.Cursor = Cursors.WaitCursor

                    ' The purchase table is written before the item table, so the purchase row
                    ' reaches the database before item rows that carry its UniqueID in PO_ID.
                    Me.bsPurchase.EndEdit()
                    Me.taPurchase.Update(Me.MCBuyDataSet.Purchase)
                    Me.bsPOItems.EndEdit()
                    Me.taPOItems.Update(Me.MCBuyDataSet.POItems)
                    Me.Cursor = Cursors.Default
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Update Record Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Cursor = Cursors.Default
                End Try

            Case "CancelEdit"
                ' Discards only the pending edit on the current row of each source; changes
                ' already written by an update stay in place.
                Me.bsPurchase.CancelEdit()
                Me.bsPOItems.CancelEdit()

            Case Else
                MessageBox.Show("Invalid Data Action: " & dAction, "Data Action", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

        End Select

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds a blank requisition row to the dataset, fills in its defaults and a PO number, and
    ''' moves the screen onto it. Nothing is written to the database here. It requires the Rt_New
    ''' right.
    ''' </summary>
    Private Sub AddNewRecord()
        If Not Rt_New Then
            NotAllowed()
            Exit Sub
        End If

        ' The number is generated before the row is added so the loop below can swap it for
        ' another if it is not unique.
        Dim theID As String = NewPOID(False)

        Try
            Me.bsPurchase.AddNew()
            ' The new key goes into POGuid so item rows added later receive it as PO_ID. Filtering
            ' the children on it empties their lists, since nothing references the key yet.
            POGuid = Guid.NewGuid
            Dim RecUID As Guid = POGuid
            FilterAssoicated(RecUID)

            Dim DRV As DataRowView = Me.bsPurchase.Current
            DRV.Item("UniqueID") = POGuid
            ' Date is stored as the short-date text produced by FormatDateTime.
            DRV.Item("Date") = FormatDateTime(Now, DateFormat.ShortDate)
            DRV.Item("DocType") = PurchaseTypes.Requisition
            DRV.Item("Status") = POStatus.Requisition

            ' Checks uniqueness at most four times. When a check fails a new number is drawn and N
            ' grows, so after a fourth failure N becomes 5 and that fifth number is kept without
            ' being checked.
            Dim N As Integer = 1
            Do Until N > 4
                If UniquePO(theID, RecUID, True) Then Exit Do
                theID = NewPOID(False)
                N += 1
            Loop

            DRV.Item("PONum") = theID
            DRV.Item("UseEmail") = True
            DRV.Item("SentEmail") = False
            DRV.Item("POPrinted") = False
            DRV.Item("ReqPrinted") = False
            DRV.Item("IsBlanket") = False
            DRV.Item("IsTaxable") = False
            DRV.Item("Priority") = POPriority.Normal

            Me.bsPurchase.MoveLast()
            dateCreated.EditValue = FormatDateTime(Now, DateFormat.ShortDate)
            TabControl.SelectedTabPageIndex = 1
            txtPONum.Focus()
            txtPONum.Text = theID
            radioDocType.SelectedIndex = 0
            cboStatus.SelectedIndex = 0

            lblCurrentRecord.Caption = theID
            ' EndEdit commits the new row into the sorted list ("PONum, Date"), where it may not
            ' end up last, so the code below finds it again by UniqueID.
            Me.bsPurchase.EndEdit()
            bsPurchase.MoveLast()

            DRV = bsPurchase.Current
            If DRV.Item("UniqueID") <> RecUID Then bsPurchase.Position = bsPurchase.Find("UniqueID", RecUID)

            ' Filters again on the new key, because the moves above can raise CurrentChanged on
            ' other rows, which refilters the children for those rows.
            FilterAssoicated(RecUID)

        Catch ex As Exception
            ' AddingPO is cleared on both the error path and the normal path.
            AddingPO = False
            Dim MSG As String = "Add New Record Error" + vbCrLf + vbCrLf + ex.Message
            MSG = "Adding New Item Error:" & vbCrLf
            MSG = MSG & ex.Message & vbCrLf & vbCrLf
            MSG = MSG & "Module: ucInventory" & vbCrLf
            MSG = MSG & "Routine: AddNewRecord"
            MessageBox.Show(MSG, "Execution Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
        AddingPO = False
    End Sub

    ''' <summary>
    ''' tInt is the 1-based position. With 5 rows at position 0 the label reads "Record 1 of 5",
    ''' First and Previous are disabled, and Next and Last stay on. At position 4, tInt is 5, which
    ''' is at least the count, so Next and Last are disabled.
    ''' </summary>
    Private Sub UpdateDataControl()
        Dim tInt As Integer = bsPurchase.Position + 1

        lblRecordxOFx.Caption = "Record " & tInt.ToString & " of " & bsPurchase.Count.ToString

        If bsPurchase.Count > 0 Then
            If tInt < 2 Then
                rbDBMoveFirst.Enabled = False
                rbDBMovePrevious.Enabled = False
            Else
                rbDBMoveFirst.Enabled = True
                rbDBMovePrevious.Enabled = True
            End If

            If tInt >= bsPurchase.Count Then
                rbDBMoveLast.Enabled = False
                rbDBMoveNext.Enabled = False
            Else
                rbDBMoveLast.Enabled = True
                rbDBMoveNext.Enabled = True
            End If

            rbDBCancelChanges.Enabled = True
            rbDBDelete.Enabled = True
            rbDBPostChanges.Enabled = True
        Else
            rbDBMoveFirst.Enabled = False
            rbDBMovePrevious.Enabled = False
            rbDBMoveLast.Enabled = False
            rbDBMoveNext.Enabled = False
            rbDBDelete.Enabled = False
            rbDBCancelChanges.Enabled = False
            rbDBDelete.Enabled = False
            rbDBPostChanges.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Every change of the current purchase row refreshes the info display, then redraws the record
    ''' and its child lists.
    ''' </summary>
    Private Sub bsPurchase_CurrentChanged(sender As Object, e As System.EventArgs) Handles bsPurchase.CurrentChanged
        RefreshInfo()
        ShowPurchaseRecord()
    End Sub

    ''' <summary>
    ''' Limits items, attachments and special rows to those whose parent-key column equals the given
    ''' key, which is written into the filter as a quoted string literal.
    ''' </summary>
    Private Sub FilterAssoicated(ByVal RecUID As Guid)
        bsPOItems.Filter = "PO_ID = '" & RecUID.ToString & "'"
        bsAttachments.Filter = "ParentID = '" & RecUID.ToString & "'"
        bsSpecial.Filter = "ParentUID = '" & RecUID.ToString & "'"
        bsPOItems.ResumeBinding()
        bsAttachments.ResumeBinding()
        bsSpecial.ResumeBinding()
    End Sub

    ''' <summary>
    ''' Updates the counter and buttons, sorts the items, then shows the current record's number and
    ''' names. A row without a PONum is labelled "New Record" and leaves POGuid and the child
    ''' filters as they were.
    ''' </summary>
    Private Sub ShowPurchaseRecord()
        UpdateDataControl()
        Me.bsPurchase.ResumeBinding()
        Me.bsPOItems.Sort = "ItemNo, Description"

        If bsPurchase.Count > 0 Then
            Dim curDRV As DataRowView = bsPurchase.Current
            If Not IsDBNull(curDRV.Item("PONum")) Then
                Me.lblCurrentRecord.Caption = curDRV.Item("PONum")
                Me.POGuid = curDRV.Item("UniqueID")

                FilterAssoicated(POGuid)

                ' A null Priority is set to Normal while the record is displayed, which itself
                ' edits the row.
                If IsDBNull(curDRV.Item("Priority")) Then curDRV.Item("Priority") = POPriority.Normal
            Else
                Me.lblCurrentRecord.Caption = "New Record"
            End If
        Else
            Me.lblCurrentRecord.Caption = "No Current Record"
        End If

        ' The name boxes are cleared first so a record with no reference does not keep showing the
        ' previous record's names.
        txtVendor.Text = ""
        txtBuyer.Text = ""
        txtApproval1.Text = ""
        txtApproval2.Text = ""
        txtApproval3.Text = ""
        txtRequester.Text = ""

        If bsPurchase.Count > 0 Then
            Dim curDRV As DataRowView = bsPurchase.Current
            If Not IsDBNull(curDRV.Item("VendorID")) Then
                txtVendor.Text = VendorInfomation(curDRV.Item("VendorID"), True, False)
            Else
                txtVendor.Text = ""
            End If
            If Not IsDBNull(curDRV.Item("Buyer")) Then txtBuyer.Text = EmployeeName(curDRV.Item("Buyer"))
            If Not IsDBNull(curDRV.Item("Approval1")) Then txtApproval1.Text = EmployeeName(curDRV.Item("Approval1"))
            If Not IsDBNull(curDRV.Item("Approval2")) Then txtApproval2.Text = EmployeeName(curDRV.Item("Approval2"))
            If Not IsDBNull(curDRV.Item("Approval3")) Then txtApproval3.Text = EmployeeName(curDRV.Item("Approval3"))
            If Not IsDBNull(curDRV.Item("RequesterID")) Then txtRequester.Text = EmployeeName(curDRV.Item("RequesterID"))
        Else
        End If

    End Sub

#End Region

#Region " Data Actions "

    Private Sub rbDBAddNew_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbDBAddNew.ItemClick
        dataActions("AddNew")
    End Sub

    Private Sub rbDBDelete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbDBDelete.ItemClick
        dataActions("Remove")
    End Sub

    Private Sub rbDBPostChanges_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbDBPostChanges.ItemClick
        dataActions("EndEdit")
    End Sub

    Private Sub rbDBCancelChanges_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbDBCancelChanges.ItemClick
        dataActions("CancelEdit")
    End Sub

#End Region

#Region " PO Items "

    ''' <summary>
    ''' Adds a line item chosen from the part lookup. It continues only when ShowAddPart returns 1,
    ''' and requires the Rt_Edit right and a current purchase.
    ''' </summary>
    Private Sub AddPOItem()
        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If

        If bsPurchase.Count < 1 Then Exit Sub
        Dim LookupPart As New sstMainLookups.clsLookups
        Dim adjItem As Integer
        Dim Guid As Guid

        If LookupPart.ShowAddPart(POData.MainConnect, False, False) = 1 Then

            ' When the part is flagged as already on order, the user must confirm. No is the
            ' default answer.
            If CheckOnOrder(LookupPart.recUID) Then
                Dim msg As String = "Inventory item: '" & Trim(LookupPart.recDescription) & "' is shown to be already on order. Would you like to add the "
                msg = msg & "item to this purchase document anyways?"
                If MessageBox.Show(msg, "Add Item", MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            End If

            ' bsPOItems is filtered to this purchase, so the next ItemNo is its visible count plus
            ' one; three existing items give ItemNo 4.
            adjItem = bsPOItems.Count + 1

            Try
                bsPOItems.AddNew()

                Guid = Guid.NewGuid
                Dim drv As DataRowView = Me.bsPOItems.Current

                drv.Item("ItemID") = Guid
                ' PO_ID from POGuid ties the item to the purchase shown on screen.
                drv.Item("PO_ID") = Me.POGuid
                drv.Item("PartID") = LookupPart.recUID
                drv.Item("Date") = FormatDateTime(Now, DateFormat.ShortDate)
                drv.Item("Completed") = False
                drv.Item("QtyReceived") = 0
                drv.Item("ItemNo") = adjItem

                ' Lookup values are copied only when they are non-blank or numeric, otherwise the
                ' column stays null. Val parses the leading numeric text of the cost and quantity.
                If Trim(LookupPart.recDescription) <> "" Then drv.Item("Description") = LookupPart.recDescription
                If Trim(LookupPart.recPartNo) <> "" Then drv.Item("PartNo") = LookupPart.recPartNo
                If IsNumeric(LookupPart.recPartCost) Then drv.Item("UnitPrice") = Val(LookupPart.recPartCost)
                If IsNumeric(LookupPart.recPartQty) Then drv.Item("Qty") = Val(LookupPart.recPartQty)
                If Trim(LookupPart.recAcct) <> "" Then drv.Item("Account") = LookupPart.recAcct
                If Trim(LookupPart.recPartUnitType) <> "" Then drv.Item("UnitType") = LookupPart.recPartUnitType

                bsPOItems.MoveLast()

                drv = Me.bsPOItems.Current

                Try
                    ' Items are sorted by ItemNo and Description, so the last row may not be the
                    ' new one. It is found by ItemID instead, and the list falls back to the last
                    ' row if that lookup throws.
                    If drv.Item("ItemID") <> Guid Then bsPOItems.Position = bsPOItems.Find("ItemID", Guid)
                Catch ex As Exception
                    bsPOItems.MoveLast()
                End Try

                ' The part is flagged as on order as soon as it is added. The item row itself
                ' reaches the database only when POItems are next updated.
                SetOnOrder(LookupPart.recUID, True)

            Catch ex As Exception
                AddingPO = False
                Dim MSG As String = "Add New Item Error" + vbCrLf + vbCrLf + ex.Message
                MSG = "Adding New Item Error:" & vbCrLf
                MSG = MSG & ex.Message & vbCrLf & vbCrLf
                MSG = MSG & "Module: ucPurchase" & vbCrLf
                MSG = MSG & "Routine: AddNewItem"
                MessageBox.Show(MSG, "Execution Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Me.Cursor = Cursors.Default
            AddingPO = False
        End If

        LookupPart = Nothing

    End Sub

    Private Sub btnAddPart_Click(sender As System.Object, e As System.EventArgs) Handles btnAddPart.Click
        AddPOItem()
    End Sub

    Private Sub btnViewPart_Click(sender As Object, e As System.EventArgs) Handles btnViewPart.Click

        If bsPOItems.Count > 0 Then
            Dim drv As DataRowView = bsPOItems.Current
            If IsDBNull(drv.Item("PartID")) Then
                MessageBox.Show("This is a non-stocked item. Cannot display details", "View Part", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim viewPart As New sstMainLookups.clsLookups
            viewPart.ShowParts(POData.MainConnect, True, True, drv.Item("PartID").ToString)
            viewPart = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Requires both the edit and delete rights. The normal path also falls through into
    ''' Err_Handler, where an empty Err.Description means no error occurred and the routine exits
    ''' quietly.
    ''' </summary>
    Private Sub btnRemovePart_Click(sender As System.Object, e As System.EventArgs) Handles btnRemovePart.Click
        On Error GoTo Err_Handler

        If Not Rt_Edit Then
            NotAllowed()
            Exit Sub
        End If

        If Not Rt_Delete Then
            NotAllowed()
            Exit Sub
        End If

        Dim theMessage As String
        Dim theGUID As Guid
        Dim thePartGUID As Guid

        If bsPOItems.Count > 0 Then
            Dim drv As DataRowView = bsPOItems.Current
            theGUID = drv.Item("ItemID")
            thePartGUID = Guid.Empty
            If Not IsDBNull(drv.Item("PartID")) Then thePartGUID = drv.Item("PartID")
            ' A null Description raises an error here, which is routed to Err_Handler before any
            ' row is removed.
            theMessage = drv.Item("Description")
            '++ Ask if your really want to delete this record before deleting
            Dim DelMessage As String = "Do you really want to remove the selected inventory item?" & vbCrLf & vbCrLf & theMessage
            If MessageBox.Show(DelMessage, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The row is only marked deleted in the dataset; the database sees the delete on
                ' the next taPOItems.Update.
                bsPOItems.RemoveCurrent()
                ' Non-stocked items have a null PartID, which leaves thePartGUID empty, so no
                ' on-order flag is cleared for them.
                If thePartGUID <> Guid.Empty Then SetOnOrder(thePartGUID, False)
            End If
        End If

Err_Handler:
        If Err.Description = "" Then Exit Sub
        MessageBox.Show(Err.Description, "Remove Item Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub

    End Sub


    ''' <summary>
    ''' Deletes a POItems row whose ItemID equals the given key, using direct SQL. It returns True
    ''' once the delete has run and the adapter update has been attempted, and False when a right is
    ''' missing or the delete command throws.
    ''' </summary>
    Private Function DelPart(ByVal PartGuid As Guid) As Boolean

        Dim Result As Boolean = False

        If Not Rt_Edit Then
            NotAllowed()
            Exit Function
        End If

        If Not Rt_Delete Then
            NotAllowed()
            Exit Function
        End If

        Dim daDataAdapter As SqlClient.SqlDataAdapter
        Dim scConn As SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        Dim drDataRow As DataRow

        Dim strConnString As String
        Dim strDeleteSQL As String
        Dim strSelectSQL As String
        Dim dtDataTable As DataTable

        Me.Cursor = Cursors.WaitCursor

        strConnString = POData.POConnect()

        ' Both statements take the key as a parameter rather than as text spliced into the SQL.
        strSelectSQL = "SELECT ItemID FROM POItems WHERE ItemID = @ItemID_sel"
        strDeleteSQL = "DELETE POItems WHERE ItemID = @UniqueID_del"

        daDataAdapter = New SqlClient.SqlDataAdapter(strSelectSQL, strConnString)
        daDataAdapter.SelectCommand.Parameters.AddWithValue("ItemID_sel", PartGuid)

        dtDataTable = New DataTable("POItems")
        ' Fill loads the matching row first. If nothing matches, Rows(0) below throws before any
        ' delete runs, and that error reaches the caller.
        daDataAdapter.Fill(dtDataTable)

        scConn = New SqlClient.SqlConnection(strConnString)
        scConn.Open()

        cmd = New SqlClient.SqlCommand(strDeleteSQL, scConn)
        cmd.Parameters.AddWithValue("UniqueID_del", PartGuid)

        drDataRow = dtDataTable.Rows(0)

        Try
            cmd.ExecuteNonQuery()
            drDataRow.AcceptChanges()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Delete Inventory Item Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            scConn.Close()
            Me.Cursor = Cursors.Default
            Exit Function
        End Try

        Try
            daDataAdapter.Update(dtDataTable)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Delete Inventory Item Error 2", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            scConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        Result = True

        Return Result

    End Function

#End Region

End Class
