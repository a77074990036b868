''' <summary>
''' Receiving dialog for one PO line. The opener fills the texts, calNewCosts and ckUpdateCosts
''' before ShowDialog and, on OK, reads spinReceiving, calNewCosts, ckUpdateCosts and
''' ckAverageCosts to do the receiving itself.
''' </summary>
Public Class frmReceiveItem

    Private Sub frmReceiveItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Unless a quantity was already given, the quantity still outstanding is offered.
        If Val(spinReceiving.EditValue & "") < 1 Then
            Dim lLeft As Integer = CInt(Val(txtOrdered.Text) - Val(txtPreviouslyReceived.Text))
            If lLeft > 0 Then spinReceiving.EditValue = lLeft
        End If
        ckAverageCosts.Enabled = ckUpdateCosts.Enabled And ckUpdateCosts.Checked
        calNewCosts.Enabled = ckUpdateCosts.Enabled
    End Sub

    Private Sub ckUpdateCosts_CheckedChanged(sender As Object, e As EventArgs) Handles ckUpdateCosts.CheckedChanged
        ckAverageCosts.Enabled = ckUpdateCosts.Checked
    End Sub

    Private Sub btnAccept_Click(sender As Object, e As EventArgs) Handles btnAccept.Click
        ' Hiding keeps the values readable by the opener after ShowDialog returns.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub
End Class
