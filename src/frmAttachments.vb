Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Edits one attachment: the link (a file path or an address, chosen with the browse button of
''' txtAttachPath) and its description. The opener fills and reads txtAttachPath and
''' txtAttachDescription; OK needs a link.
''' </summary>
Public Class frmAttachments

    Private Sub txtAttachPath_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles txtAttachPath.ButtonClick
        Dim dlgOpen As New OpenFileDialog
        Try
            dlgOpen.Title = "Select the file to attach"
            dlgOpen.Filter = "All Files (*.*)|*.*"
            dlgOpen.CheckFileExists = True
            ' Start in the folder of the current link when it is a file that still exists.
            If Trim(txtAttachPath.Text) <> "" AndAlso IO.File.Exists(txtAttachPath.Text) Then
                dlgOpen.InitialDirectory = IO.Path.GetDirectoryName(txtAttachPath.Text)
                dlgOpen.FileName = IO.Path.GetFileName(txtAttachPath.Text)
            End If
            If dlgOpen.ShowDialog(Me) = DialogResult.OK Then
                txtAttachPath.Text = dlgOpen.FileName
                If Trim(txtAttachDescription.Text) = "" Then txtAttachDescription.Text = IO.Path.GetFileNameWithoutExtension(dlgOpen.FileName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Select Attachment", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dlgOpen.Dispose()
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If Trim(txtAttachPath.Text) = "" Then
            MessageBox.Show("Enter or browse for the file or address to attach.", "Attachment", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtAttachPath.Focus()
            Exit Sub
        End If
        txtAttachPath.Text = Trim(txtAttachPath.Text)
        ' Hiding keeps the texts readable by the opener after ShowDialog returns.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub
End Class
