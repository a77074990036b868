''' <summary>
''' Edits one Special row (a document's group of special fields): the group name, the eight titles,
''' their values and whether the list prints with the document. OK saves the row.
''' </summary>
Public Class frmSpecialFields

    ''' <summary>Loads the Special row whose UniqueID is given.</summary>
    Public Sub LoadandConnect(ByVal SpecialUID As String)
        Dim RecGuid As Guid
        If Not Guid.TryParse(Trim(SpecialUID), RecGuid) Then RecGuid = Guid.Empty
        Try
            taSpecial.Fill(MCBuyDataSet.Special)
            bsSpecial.Filter = "UniqueID = '" & RecGuid.ToString & "'"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Special Fields", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmSpecialFields_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' A group added to the document but not saved yet is not in the database.
        If bsSpecial.Count = 0 Then
            MessageBox.Show("The special fields were not found. Save the document's special fields first.", "Special Fields", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If bsSpecial.Count = 0 Then Exit Sub
        Try
            Me.Validate()
            bsSpecial.EndEdit()
            taSpecial.Update(MCBuyDataSet.Special)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save Special Fields Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub
End Class
