''' <summary>
''' Chooses the vendors of the vendor report: all vendors, or one picked from the supplier list.
''' On OK, Tag holds the selection for RptVendors: "" for all vendors (the vendor list), or the
''' chosen vendor's ContactID as a string (that vendor's purchase documents). txtVendor shows the
''' choice and its Tag holds the ContactID (Nothing for all).
''' </summary>
Public Class frmVendorsRpt
    Private Const AllVendors As String = "All Vendors"

    Private Sub btnSelectVendor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelectVendor.Click
        Me.Cursor = Cursors.WaitCursor
        Dim pLookups As New sstMainLookups.clsLookups
        If pLookups.ShowVendors(POData.MainConnect, False, False) = 1 Then
            txtVendor.Tag = pLookups.recUID
            txtVendor.Text = Trim(VendorName(pLookups.recUID))
            If txtVendor.Text = "" Then txtVendor.Text = pLookups.recRef
        End If
        pLookups = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnAllVendors_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAllVendors.Click
        txtVendor.Tag = Nothing
        txtVendor.Text = AllVendors
    End Sub

    Private Sub btnAccept_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAccept.Click
        If txtVendor.Tag Is Nothing OrElse IsDBNull(txtVendor.Tag) Then
            Me.Tag = ""
        Else
            Me.Tag = txtVendor.Tag.ToString
        End If
        ' Hiding keeps Tag and txtVendor readable by the opener after ShowDialog returns.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub
End Class
