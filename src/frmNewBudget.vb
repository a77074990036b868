' Lets the user choose an accounting type, a budget year and a category for a new budget, and
' returns the choice to its caller as an OK dialog result. The Browse button's lookup depends on
' the type chosen: accounts use a quick lookup and cost centers use the PO quick form.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports sstMainLookups
Public Class frmNewBudget

    Private Const Parts_Account As Short = 3030

    Private Const PO_CostCenter As Short = 5002
    Private Sub frmNewBudget_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MinYear As Integer
        cboAccountingTypes.Properties.Items.Add("Accounts")
        cboAccountingTypes.Properties.Items.Add("Cost Centers")

        ' For current year Y, MinYear starts at Y-5 and the loop adds 11 years, Y-4 through Y+6.
        MinYear = Year(DateAdd(Microsoft.VisualBasic.DateInterval.Year, -5, Now))
        For i As Short = 0 To 10
            MinYear = MinYear + 1
            cboAccountingYears.Properties.Items.Add(MinYear.ToString)
        Next
        cboAccountingTypes.SelectedIndex = 0
        ' Index 4 is Y-4+4, the current year.
        cboAccountingYears.SelectedIndex = 4
    End Sub

    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        ' Hiding rather than closing keeps the form and its values alive after ShowDialog returns.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnSelectCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectCategory.Click
        Dim x As New clsLookups
        ' Matches the exact item text added in Load.
        If cboAccountingTypes.Text = "Accounts" Then
            If x.ShowQuick(MainConnect, clsLookups.Quick_Type.Parts_Account, "Quick Selection", False, False) = 1 Then
                txtCategory.Text = x.qwkText
            End If
        Else
            Dim resCode As Short = PO_CostCenter
            With frmPOQuick
                .LoadandConnect(resCode, True)
                .ShowDialog()
            End With
            If frmPOQuick.DialogResult = Windows.Forms.DialogResult.OK Then
                txtCategory.Text = frmPOQuick.Tag
            End If
            ' The selection is read from Tag before this Dispose.
            frmPOQuick.Dispose()

        End If
        x = Nothing
    End Sub
End Class
