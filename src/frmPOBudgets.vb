' Shows the budget rows of a typed dataset through the binding source bsBudgets and lets the user
' add, delete and save budget categories from ribbon buttons. On load, taBudgets fills the Budgets
' table and the year combo is built. Adding and deleting a row both save straight away through
' Update_Record, while closing asks first. Moving to another row refreshes the accounting-type box
' and calls CalculateBudget. GetCurrentPOCosts totals Purchase cost amounts by month for the
' chosen year and for the current row's category, then writes them into the actual-cost text
' boxes.
Option Explicit On
Imports System.Data.SqlClient

Partial Public Class frmPOBudgets
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The JAN boxes hold the difference, actual and budget figures for one month;
    ''' GetCurrentPOCosts writes the actual boxes for every month with the same naming pattern.
    ''' </summary>
    Friend WithEvents txtDif_JAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_JAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_JAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtExpenseType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAccountingType As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The grid columns are named after the Budgets fields that the add routine fills (BudgetID,
    ''' BudType, BudGroup, BudYear, BudCat), plus twelve act_ and twelve bud_ month columns.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colBudgetID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBudType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBudGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_JAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_FEB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_MAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_APR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_MAY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_JUN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_JUL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_AUG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_SEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_OCT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_NOV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colact_DEC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_JAN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_FEB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_MAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_APR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_MAY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_JUN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_JUL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_AUG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_SEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_OCT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_NOV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbud_DEC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBudYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBudCat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The text of this combo is the year that GetCurrentPOCosts uses to build its January 1 to
    ''' December 31 date range.
    ''' </summary>
    Friend WithEvents cboAccountingYear As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents rbSaveChanges As DevExpress.XtraBars.BarButtonItem

    '===========================================================================================================================================
    Private Sub frmPOBudgets_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The loop adds 1 before each of its 13 passes, so a start eight years back gives a list
        ' from seven years before the current year to five years after it.
        Dim SelYear As Integer

        '-----------------------------------------------------------------------------------------------------------------------------------
        taBudgets.Fill(Me.EvvaRixDataSet.Budgets)
        '-----------------------------------------------------------------------------------------------------------------------------------
        SelYear = Year(DateAdd(DateInterval.Year, -8, Now()))
        ' With the current year Y, SelYear starts at Y-8 and the entries run Y-7, Y-6, … Y+5.
        For AYr As Short = 0 To 12
            SelYear += 1
            cboAccountingYear.Properties.Items.Add(SelYear.ToString)
        Next AYr
        ' The current year is always inside the list just built, so the combo opens on it; the
        ' Integer is converted to the Text string.
        cboAccountingYear.Text = Year(Now)
        '-----------------------------------------------------------------------------------------------------------------------------------

    End Sub
    '===========================================================================================================================================
    Private Sub rbAddCategory_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbAddCategory.ItemClick

        ' The dialog is disposed whether or not OK was pressed, so the next click works with a
        ' freshly created default instance.
        Dim dRow As DataRowView
        '-----------------------------------------------------------------------------------------------------------------------------------
        frmNewBudget.ShowDialog()
        '-----------------------------------------------------------------------------------------------------------------------------------
        If frmNewBudget.DialogResult = Windows.Forms.DialogResult.OK Then
            ' AddNew appends a row and makes it current, so the following Current read returns
            ' that new row for filling.
            bsBudgets.AddNew()
            dRow = bsBudgets.Current
            ' Each new row gets its own GUID key; BudGroup is always set to 1 here.
            dRow.Item("BudgetID") = Guid.NewGuid
            dRow.Item("BudGroup") = 1
            ' The type is stored as the selected index of the dialog's combo, so index 0 shows as
            ' "Accounts" and any other index shows as "Cost Center".
            dRow.Item("BudType") = frmNewBudget.cboAccountingTypes.SelectedIndex
            dRow.Item("BudYear") = frmNewBudget.cboAccountingYears.Text
            dRow.Item("BudCat") = frmNewBudget.txtCategory.Text
            If dRow.Item("BudType") = 0 Then : txtAccountingType.Text = "Accounts"
            Else : txtAccountingType.Text = "Cost Center"
            End If
            ' Saving right away commits the new row and sends it to the database, so it exists
            ' even if the form is later closed with No.
            Call Update_Record()
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------
        frmNewBudget.Dispose()

    End Sub
    '===========================================================================================================================================
    Private Sub rbClose_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbClose.ItemClick
        ' Yes saves and then hides, No hides without saving, and Cancel leaves the form open.
        Dim Msg1 As DialogResult
        '-----------------------------------------------------------------------------------------------------------------------------------
        Msg1 = MessageBox.Show("Do you want to save any recent changes before exiting?", "Exit Budgets", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        ' Hide, not Close, keeps this form instance and its loaded dataset for the next time it is
        ' shown.
        If Msg1 = DialogResult.Yes Then : Call Update_Record()
        ElseIf Msg1 = DialogResult.Cancel Then : Exit Sub
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------
        Me.Hide()

    End Sub
    '===========================================================================================================================================
    Private Function Update_Record() As Boolean

        Dim Er As Exception
        '-----------------------------------------------------------------------------------------------------------------------------------
        Update_Record = False
        '-----------------------------------------------------------------------------------------------------------------------------------
        Try
            ' EndEdit pushes any edit still pending in the binding source into the DataTable row;
            ' without it, the adapter's Update would not see that change.
            bsBudgets.EndEdit()
            ' The adapter writes all added, changed and deleted rows of the Budgets table in one
            ' call.
            taBudgets.Update(Me.EvvaRixDataSet.Budgets)
            Me.Cursor = Cursors.Default
        Catch Er
            ' The error is shown and not rethrown, so callers go on as if the save had run.
            MessageBox.Show(Er.Message, "Update Record Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Cursor = Cursors.Default
        Finally
            ' Finally puts the default cursor back whether or not the update failed.
            Me.Cursor = Cursors.Default
        End Try
        '-----------------------------------------------------------------------------------------------------------------------------------

    End Function
    '===========================================================================================================================================
    Private Sub rbRemoveCategory_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbRemoveCategory.ItemClick

        Dim BName As String
        Dim dBudgets As DataRowView
        Dim BudText As String
        '-----------------------------------------------------------------------------------------------------------------------------------
        If bsBudgets.Count < 1 Then : Exit Sub
        End If

        ' With an empty list there is no current row, which is why the count check must come
        ' first.
        dBudgets = bsBudgets.Current
        ' Only the first 40 characters of the category name go into the prompt; a null name shows
        ' a placeholder.
        If IsDBNull(dBudgets.Item("BudCat")) = False Then : BName = Mid(dBudgets.Item("BudCat"), 1, 40)
        Else : BName = "Unknown Category"
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------
        BudText = "Do you really want to delete the selected budget?" & vbNewLine & vbNewLine & BName
        '-----------------------------------------------------------------------------------------------------------------------------------
        If MessageBox.Show(BudText, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            ' Button2 (No) is the default button, so pressing Enter cancels and leaves the row
            ' untouched.
            Me.Cursor = Cursors.Default : Exit Sub
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------

        Me.Cursor = Cursors.WaitCursor
        ' RemoveCurrent marks the row as deleted in the DataTable; the database row is removed
        ' only when Update_Record sends that delete.
        bsBudgets.RemoveCurrent()
        Me.Cursor = Cursors.Default
        Call Update_Record()
        Me.Cursor = Cursors.Default

    End Sub
    '===========================================================================================================================================
    Private Sub bsBudgets_CurrentChanged(sender As Object, e As System.EventArgs) Handles bsBudgets.CurrentChanged

        ' Any change of the current row reruns CalculateBudget, so the calculated figures follow
        ' the selected budget.
        Call CalculateBudget()

    End Sub
    '===========================================================================================================================================
    Private Sub bsBudgets_PositionChanged(sender As Object, e As System.EventArgs) Handles bsBudgets.PositionChanged
        Dim dBudgets As DataRowView

        ' The list may be empty, for example after the last row is deleted, and then Current
        ' cannot be read.
        If bsBudgets.Count < 1 Then : Exit Sub
        End If

        dBudgets = bsBudgets.Current
        ' A null type clears the box; otherwise 0 maps to "Accounts" and every other value to
        ' "Cost Center", as in the add routine.
        If IsDBNull(dBudgets.Item("BudType")) = False Then
            If dBudgets.Item("BudType") = 0 Then : txtAccountingType.Text = "Accounts"
            Else : txtAccountingType.Text = "Cost Center"
            End If
        Else : txtAccountingType.Text = ""
        End If

    End Sub
    '===========================================================================================================================================
    Private Sub GetCurrentPOCosts()

        '-----------------------------------------------------------------------------------------------------------------------------------
        Dim FromDate As String
        Dim ToDate As String
        Dim dBudgets As DataRowView
        Dim CurrentMonth As Short
        ' The array has 13 slots (0 to 12): slot 0 holds the year total and slots 1 to 12 hold the
        ' months, so a Month() result can be used as the index directly.
        Dim POCosts(12) As Double
        Dim BudGUID As Guid
        Dim bRdr As SqlDataReader
        Dim SSql As String
        '-----------------------------------------------------------------------------------------------------------------------------------

        If bsBudgets.Count < 1 Then : Exit Sub
        End If

        ' For a year text Y these become "1/1/Y" and "12/31/Y"; single quotes are doubled because
        ' the text is joined into the SQL string.
        FromDate = "1/1/" & Replace(Trim(cboAccountingYear.Text), "'", "''")
        ToDate = "12/31/" & Replace(Trim(cboAccountingYear.Text), "'", "''")
        dBudgets = bsBudgets.Current

        '=============================================================================================================================
        '-----------------------------------------------------------------------------------------------------------------------------------
        'Initialize POCosts Array
        '-----------------------------------------------------------------------------------------------------------------------------------
        For Ndx As Short = 0 To 12
            POCosts(Ndx) = 0.0
        Next Ndx
        '-----------------------------------------------------------------------------------------------------------------------------------
        'Get the Budget GUID based on the budget category name
        '-----------------------------------------------------------------------------------------------------------------------------------
        BudGUID = GetQuickGuid(dBudgets.Item("BudCat"))
        ' If no GUID is found for the category, the method ends before the query and every actual
        ' box keeps its previous text.
        If BudGUID = Guid.Empty Then : Exit Sub
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------
        'Prepare the SQL 
        '-----------------------------------------------------------------------------------------------------------------------------------
        SSql = "SELECT * FROM Purchase WHERE " &
            "CostCenter = '" & Replace(dBudgets.Item("BudCat"), "'", "''") & "' AND " &
            "Date >= '" & FromDate & "' AND " &
            "Date <= '" & ToDate & "' ORDER BY Date"
        MsgBox(SSql)
        '-----------------------------------------------------------------------------------------------------------------------------------
        'Use the DataReader to get the information requested
        '-----------------------------------------------------------------------------------------------------------------------------------
        bRdr = POData.PODataReader(SSql)
        ' With no matching rows the message is shown, and the boxes below are still written with
        ' zero totals.
        If bRdr.HasRows = True Then
            Do While bRdr.Read
                ' A row that lacks either a date or a cost total is skipped, so it counts toward
                ' neither its month nor the year total.
                If IsDBNull(bRdr.Item("Date")) = False And IsDBNull(bRdr.Item("CostTotal")) = False Then
                    ' Month returns 1 to 12. For example, a March row with CostTotal 100 adds 100
                    ' to both POCosts(3) and POCosts(0).
                    CurrentMonth = Month(CDate(bRdr.Item("Date")))
                    POCosts(0) += bRdr.Item("CostTotal")
                    POCosts(CurrentMonth) += bRdr.Item("CostTotal")
                End If
            Loop
        Else : MessageBox.Show("There were no purchase documents found in the selected budget year.", "Get Actual Costs",
                               MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        '-----------------------------------------------------------------------------------------------------------------------------------
        'Paste into the actual fields
        '-----------------------------------------------------------------------------------------------------------------------------------
        txtAct_JAN.Text = Format(POCosts(1), "##########.00")
        ' The # placeholders drop leading zeros and .00 forces two decimals, so 1234.5 shows as
        ' "1234.50" and 0 shows as ".00".
        txtAct_FEB.Text = Format(POCosts(2), "##########.00")
        txtAct_MAR.Text = Format(POCosts(3), "##########.00")
        '-----------------------------------------------------------------------------------------------------------------------------------
        txtAct_APR.Text = Format(POCosts(4), "##########.00")
        txtAct_MAY.Text = Format(POCosts(5), "##########.00")
        txtAct_JUN.Text = Format(POCosts(6), "##########.00")
        '-----------------------------------------------------------------------------------------------------------------------------------
        txtAct_JUL.Text = Format(POCosts(7), "##########.00")
        txtAct_AUG.Text = Format(POCosts(8), "##########.00")
        txtAct_SEP.Text = Format(POCosts(9), "##########.00")
        '-----------------------------------------------------------------------------------------------------------------------------------
        txtAct_OCT.Text = Format(POCosts(10), "##########.00")
        txtAct_NOV.Text = Format(POCosts(11), "##########.00")
        ' The year total box that follows shows slot 0, which is the sum of the twelve month slots
        ' written here.
        txtAct_DEC.Text = Format(POCosts(12), "##########.00")
        '-----------------------------------------------------------------------------------------------------------------------------------
        txtActTotal.Text = Format(POCosts(0), "##########.00")

    End Sub
    '=========================================================================================================================================
End Class
