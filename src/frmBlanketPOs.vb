Imports DevExpress.XtraEditors

''' <summary>
''' Keeps the blanket purchase orders (BlanketPO) and makes releases against them. Order
''' Against Blanket saves a new purchase order tied to the current blanket and returns
''' DialogResult.Yes with Tag = that order's UniqueID.
''' </summary>
Public Class frmBlanketPOs

    ''' <summary>
    ''' Loads the blanket orders into the dataset that bsBlanket shows.
    ''' </summary>
    Private Sub frmBlanketPOs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            taBlanketPO.Fill(MCBuyDataSet.BlanketPO)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Blanket Purchase Orders", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Append, Remove and EndEdit are taken over so that new rows get defaults, removal asks first,
    ''' and saving writes to the database. Other buttons act as usual.
    ''' </summary>
    Private Sub dataBlanket_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles dataBlanket.ButtonClick
        If e.Button.ButtonType = NavigatorButtonType.Append Then
            e.Handled = True
            AddNewBlanket()
        ElseIf e.Button.ButtonType = NavigatorButtonType.Remove Then
            e.Handled = True
            DeleteRecord()
        ElseIf e.Button.ButtonType = NavigatorButtonType.EndEdit Then
            e.Handled = True
            SaveBlankets()
        End If
    End Sub

    Private Sub AddNewBlanket()
        Try
            Dim NewID As Guid = Guid.NewGuid()
            Dim row As DataRowView = bsBlanket.AddNew()
            row("BlanketID") = NewID
            row("PONum") = ""
            ' Status 0 marks the order open, which is the state btnRelease requires. Amount and
            ' Balance start at 0.
            row("DateOpen") = Today
            row("Status") = 0
            row("Amount") = 0
            row("Balance") = 0
            row.EndEdit()
            ' The position is found by the new key, so the form shows the new row wherever the
            ' list places it.
            bsBlanket.Position = bsBlanket.Find("BlanketID", NewID)
            ' The new row is saved by the navigator's EndEdit button or by ordering against it.
            txtPONum.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Add Item Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DeleteRecord()
        If bsBlanket.Current Is Nothing Then Exit Sub
        Dim row As DataRowView = bsBlanket.Current
        Dim Message As String = "Do you really want to delete the selected blanket order?" & vbCrLf & vbCrLf & row("PONum").ToString
        If MessageBox.Show(Message, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            ' SaveBlankets writes the removal to the database at once.
            bsBlanket.RemoveCurrent()
            SaveBlankets()
        End If
    End Sub

    ''' <summary>
    ''' Returns False after showing the error, which lets btnRelease stop before it creates an
    ''' order.
    ''' </summary>
    Private Function SaveBlankets() As Boolean
        Try
            ' Validate commits the value still in the focused editor before the row is ended and
            ' written.
            Me.Validate()
            bsBlanket.EndEdit()
            taBlanketPO.Update(MCBuyDataSet.BlanketPO)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Update Record Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub txtSupplier_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtSupplier.ButtonClick
        If bsBlanket.Current Is Nothing Then Exit Sub
        Dim oLookup As New sstMainLookups.clsLookups()
        ' A result of 1 means a vendor was chosen. Its ID goes to VendorID and its trimmed name to
        ' Supplier; neither is written until the next save.
        If oLookup.ShowVendors(POData.MainConnect(), False, False) = 1 Then
            Dim row As DataRowView = bsBlanket.Current
            row("VendorID") = oLookup.recUID
            row("Supplier") = Trim(VendorName(oLookup.recUID))
            bsBlanket.EndEdit()
        End If
    End Sub

    Private Sub btnCloseBlanket_Click(sender As Object, e As EventArgs) Handles btnCloseBlanket.Click
        If bsBlanket.Current Is Nothing Then Exit Sub
        Dim row As DataRowView = bsBlanket.Current
        ' Status 1 is the closed state that btnRelease refuses. Closing is saved at once along
        ' with today's date.
        row("Status") = 1
        row("DateClosed") = Today
        bsBlanket.EndEdit()
        SaveBlankets()
    End Sub

    Private Sub btnRelease_Click(sender As Object, e As EventArgs) Handles btnRelease.Click
        If Not Rt_New Then
            NotAllowed()
            Exit Sub
        End If
        If bsBlanket.Current Is Nothing Then Exit Sub
        ' The blanket is saved first so the release never points to an unsaved row.
        If Not SaveBlankets() Then Exit Sub
        Dim row As DataRowView = bsBlanket.Current
        ' Val reads a null Status as 0, so a row without a status counts as open.
        If Val(row("Status") & "") <> 0 Then
            MessageBox.Show("The selected blanket order is closed. Nothing can be ordered against it.", "Blanket Purchase Orders", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim VendorRef As Object = DBNull.Value
        ' The vendor's trimmed reference goes on the new order. Without a vendor it stays DBNull.
        If Not IsDBNull(row("VendorID")) Then VendorRef = Trim(VendorReference(row("VendorID")))
        Dim NewUID As Guid = Guid.NewGuid()
        Me.Cursor = Cursors.WaitCursor
        ' The release is a purchase order dated today with normal priority, for the blanket's
        ' vendor, and it passes the blanket's BlanketID as its last argument. The other fields are
        ' passed as DBNull.
        Dim PONum As String = frmNewPOWizard.CreatePurchase(NewUID, PurchaseTypes.PurchaseOrder, Today, DBNull.Value, row("VendorID"), VendorRef, DBNull.Value, POPriority.Normal, row("BlanketID"))
        Me.Cursor = Cursors.Default
        ' An empty number means no order was made, and the form stays open on the blanket.
        If PONum <> "" Then
            ' The opener refreshes and selects the release by this key.
            Me.Tag = NewUID
            Me.DialogResult = DialogResult.Yes
            Me.Hide()
        End If
    End Sub
End Class
