Imports DevExpress.XtraEditors

''' <summary>
''' The purchasing setup: the one POSetup row (SetupID = Guid.Empty, the value modPurchasing reads
''' it with) through bsPOSetup, created with the defaults when missing. EditUserFields opens it on
''' the user-field captions. OK saves; the opener may then read bsPOSetup.Current.
''' </summary>
Public Class frmPOSetup

    ''' <summary>Opens the setup on the captions of the four user fields.</summary>
    Public Sub EditUserFields()
        tabSetup.SelectedTabPage = tabUserFields
        Me.Text = "Purchasing Setup - User Fields"
    End Sub

    Private Sub frmPOSetup_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            bsPOSetup.Filter = "SetupID = '" & Guid.Empty.ToString & "'"
            taPOSetup.Fill(MCBuyDataSet.POSetup)
            If bsPOSetup.Count = 0 Then
                ' The same default row the module makes at startup when there is none.
                CreateBuySettings()
                taPOSetup.Fill(MCBuyDataSet.POSetup)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Purchasing Setup", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ShowColors()
    End Sub

    Private Sub ShowColors()
        If bsPOSetup.Current Is Nothing Then Exit Sub
        Dim row As DataRowView = bsPOSetup.Current
        For Each btn As SimpleButton In New SimpleButton() {btnPOBackColor, btnReqBackColor, btnQuoteColor}
            If Not IsDBNull(row(btn.Tag)) Then btn.BackColor = Color.FromArgb(row(btn.Tag))
        Next
    End Sub

    Private Sub PickColor(ByVal sender As Object, ByVal e As EventArgs) Handles btnPOBackColor.Click, btnReqBackColor.Click, btnQuoteColor.Click
        If bsPOSetup.Current Is Nothing Then Exit Sub
        Dim btn As SimpleButton = sender
        Dim row As DataRowView = bsPOSetup.Current
        Dim dlgColor As New ColorDialog
        ' The column of each colour button is in its Tag.
        If Not IsDBNull(row(btn.Tag)) Then dlgColor.Color = Color.FromArgb(row(btn.Tag))
        If dlgColor.ShowDialog(Me) = DialogResult.OK Then
            row(btn.Tag) = dlgColor.Color.ToArgb
            ShowColors()
        End If
        dlgColor.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If bsPOSetup.Current Is Nothing Then Exit Sub
        Try
            Me.Validate()
            bsPOSetup.EndEdit()
            Dim row As DataRowView = bsPOSetup.Current
            ' The captions are read without a null check elsewhere, so a blank one gets its default.
            For i As Integer = 1 To 4
                If IsDBNull(row("User" & i)) OrElse Trim(row("User" & i)) = "" Then row("User" & i) = "User Field " & i
            Next
            bsPOSetup.EndEdit()
            taPOSetup.Update(MCBuyDataSet.POSetup)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save Purchasing Setup", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' Hiding keeps bsPOSetup readable by the opener after ShowDialog returns.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub
End Class
