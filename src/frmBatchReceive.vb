Imports System.Data.SqlClient

''' <summary>
''' Lists the open lines of one purchase document, each offered with the quantity still
''' outstanding, and receives every line with a quantity the way the single-item receiving does:
''' inventory stock and cost, the part movement, the vendor cost, then the line's QtyReceived,
''' DateReceived and Completed.
''' </summary>
Public Class frmBatchReceive

    ''' <summary>
    ''' Key of the document being received. LoadandConnect sets it, and ReceiveLine writes it into
    ''' each part movement.
    ''' </summary>
    Private POGuid As Guid
    ''' <summary>
    ''' The document's vendor. It stays DBNull when the Purchase row is missing or has no vendor,
    ''' and then no vendor cost is recorded.
    ''' </summary>
    Private VendorID As Object = DBNull.Value
    Private dtItems As DataTable

    Public Sub LoadandConnect(ByVal POUID As String, ByVal PONum As Object)
        POGuid = New Guid(POUID)
        lblTitle.Text = "Purchase document " & PONum & ": enter the quantities received"
        dtItems = New DataTable("POItems")
        Try
            ' Both queries pass the document key as @ID. If either fails, the message shows and
            ' the grid lists nothing.
            dtItems = GetTable(POData.POConnect(), "SELECT * FROM POItems WHERE PO_ID = @ID", POGuid)
            Dim dtPO As DataTable = GetTable(POData.POConnect(), "SELECT VendorID FROM Purchase WHERE UniqueID = @ID", POGuid)
            VendorID = If(dtPO.Rows.Count > 0, dtPO.Rows(0)("VendorID"), DBNull.Value)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Batch Receive", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Completed lines are dropped; the others start with what is still outstanding.
        dtItems.Columns.Add("Receiving", GetType(Integer))
        ' Row.Delete only marks a row here. AcceptChanges below removes the marked rows, so
        ' completed lines never reach the grid.
        For Each row As DataRow In dtItems.Rows
            If Not IsDBNull(row("Completed")) AndAlso row("Completed") = True Then
                row.Delete()
            Else
                ' Val reads a null as 0, and Math.Max keeps over-received lines at 0. With Qty 10
                ' and QtyReceived 4 the line offers 6; with Qty 5 and 8 received it offers 0.
                row("Receiving") = Math.Max(0, CInt(Val(row("Qty") & "") - Val(row("QtyReceived") & "")))
            End If
        Next
        dtItems.AcceptChanges()
        bsItems.DataSource = dtItems
    End Sub

    Private Sub btnReceive_Click(sender As Object, e As EventArgs) Handles btnReceive.Click
        If Not Rt_Receive Then
            NotAllowed()
            Exit Sub
        End If
        If dtItems Is Nothing Then Exit Sub
        ' Commits a quantity still being typed in the grid.
        Me.Validate()
        bsItems.EndEdit()

        Me.Cursor = Cursors.WaitCursor
        For Each row As DataRow In dtItems.Rows
            ' A null or zero Receiving skips the line, so only lines given a quantity are touched.
            Dim lQty As Integer = CInt(Val(row("Receiving") & ""))
            If lQty > 0 Then ReceiveLine(row, lQty)
        Next
        Me.Cursor = Cursors.Default
        ' OK is returned even when some lines failed, because each failure has already shown its
        ' own message.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub ReceiveLine(ByVal row As DataRow, ByVal lQty As Integer)
        ' As in ReceiveItem, the line keeps the running total; reaching the ordered quantity
        ' completes it.
        Dim lTotal As Integer = lQty + CInt(Val(row("QtyReceived") & ""))
        ' With Qty 10 and 4 received, receiving 6 gives lTotal 10 and completes the line, while
        ' receiving 3 gives 7 and leaves it open. A null Qty reads as 0, so any receipt completes
        ' that line.
        Dim bDone As Boolean = Val(row("Qty") & "") <= lTotal

        ' Lines without a part skip the inventory steps and only have their received totals saved
        ' below.
        If Not IsDBNull(row("PartID")) Then
            Dim PartID As Guid = row("PartID")
            Dim dCost As Double
            ' When ckUpdateCosts is checked, the line's UnitPrice is the cost; otherwise the
            ' part's cost from GetUnitCost is used.
            If ckUpdateCosts.Checked AndAlso Not IsDBNull(row("UnitPrice")) Then
                dCost = row("UnitPrice")
            Else
                dCost = GetUnitCost(PartID)
            End If
            ' If the stock update fails, the line is not saved, so its quantity can be received
            ' again.
            If Not POReceiveItem(PartID, lQty, dCost, bDone) Then Exit Sub
            Dim strAcct As String = ""
            If Not IsDBNull(row("Account")) Then strAcct = row("Account")
            If Not Record_PartMovement(PartID, "Received", POGuid, lQty, strAcct, "Unknown") Then
                MessageBox.Show("Could not record inventory movement record", "Parts Movement", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' If the cost fails to record, the user is only warned and the line is still saved.
            If Not IsDBNull(VendorID) Then
                If Not Record_PartsCosts(PartID, lQty, dCost, VendorID) Then
                    MessageBox.Show("Could not record purchase costs information", "Parts Costs", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If

        Dim Con As New SqlConnection(POData.POConnect())
        Dim Cmd As New SqlCommand("UPDATE POItems SET QtyReceived = @QtyReceived, DateReceived = @DateReceived, " & _
                                  "Completed = @Completed WHERE ItemID = @ItemID", Con)
        With Cmd.Parameters
            .Add("@QtyReceived", SqlDbType.Int).Value = lTotal
            .Add("@DateReceived", SqlDbType.DateTime).Value = Today
            .Add("@Completed", SqlDbType.Bit).Value = bDone
            .Add("@ItemID", SqlDbType.UniqueIdentifier).Value = row("ItemID")
        End With
        Try
            Con.Open()
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save PO Items", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            Con.Close()
        End Try
        ' The row changes only after the save succeeds, so a second click cannot count the same
        ' quantity twice.
        row("QtyReceived") = lTotal
        row("Completed") = bDone
        row("Receiving") = 0
        row.AcceptChanges()
    End Sub
End Class
