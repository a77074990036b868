' Shows the ShipTo rows, filled from the table adapter into the dataset and bound to the grid
' through bsShipTo, and lets the user add, delete, save and pick an address. The navigator handler
' takes over Remove and Append, sending them to DeleteRecord and AddNewItem. EndEdit writes
' pending changes back through the adapter. Accept passes the current Address back in Tag with an
' OK result and hides the form.
Imports DevExpress.XtraEditors

Public Class frmShipTo

    Private Sub frmShipTo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.taShipTo.Fill(Me.MCBuyDataSet.ShipTo)
    End Sub

    Private Sub DataNavigator1_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles DataNavigator1.ButtonClick

        If (e.Button.ButtonType = NavigatorButtonType.Remove) Then
            ' Marking the click handled stops the navigator's own removal, so a row goes only
            ' after the confirmation in DeleteRecord.
            e.Handled = True
            DeleteRecord()
        ElseIf (e.Button.ButtonType = NavigatorButtonType.Append) Then

            Dim NewTitle As String = InputBox("Enter a description for your need shipping address in the space provided and click OK.", "New Shipping Address", "New Address")
            ' A cancelled InputBox returns an empty string, so cancelling or entering only spaces
            ' adds nothing.
            If Trim(NewTitle) = "" Then
                e.Handled = True
                Exit Sub
            End If
            e.Handled = True
            AddNewItem(NewTitle)
        ElseIf (e.Button.ButtonType = NavigatorButtonType.EndEdit) Then
            Try
                ' Ending the edit first pushes the grid's pending changes into the dataset, so
                ' Update sees them.
                bsShipTo.EndEdit()
                Me.taShipTo.Update(Me.MCBuyDataSet.ShipTo)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Update Record Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        ElseIf (e.Button.ButtonType = NavigatorButtonType.CancelEdit) Then

        End If

    End Sub

    Private Sub AddNewItem(ByVal NewTitle As Object)
        Try
            bsShipTo.AddNew()
            Dim row As DataRowView = bsShipTo.Current
            ' Each new row gets a fresh Guid key, DType 1 and an empty Address, and is saved at
            ' once.
            row("UniqueID") = Guid.NewGuid()
            row("Description") = NewTitle
            row("DType") = 1
            row("Address") = ""
            bsShipTo.EndEdit()
            Me.taShipTo.Update(Me.MCBuyDataSet.ShipTo)
            ' The grid is unbound while the table is refilled, then rebound to bsShipTo.
            gridShipTo.DataSource = Nothing
            Me.taShipTo.Fill(Me.MCBuyDataSet.ShipTo)
            gridShipTo.DataSource = bsShipTo
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Add Item Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DeleteRecord()
        Dim row As DataRowView = bsShipTo.Current
        Dim Description As String = row("Description")
        Dim Message As String = "Do you really want to delete the selected address?" & vbCrLf & vbCrLf & Description
        Try
            If (MessageBox.Show(Message, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes) Then
                bsShipTo.RemoveCurrent()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Delete Record Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnAccept_Click(sender As Object, e As EventArgs) Handles btnAccept.Click

        ' With no rows, or a DB null Address, the form stays open without a result.
        If bsShipTo.Count < 1 Then Exit Sub
        Dim row As DataRowView = bsShipTo.Current

        If Not IsDBNull(row("Address")) Then
            Me.Tag = row("Address")
            Me.DialogResult = DialogResult.OK
            Me.Hide()
        End If
    End Sub
End Class
