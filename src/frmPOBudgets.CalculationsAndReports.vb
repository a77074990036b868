' Shows, for the current budget row, its monthly actual costs and the gaps between budget and
' actual, and builds the two budget reports. Get Actuals uses the row's BudType to pick a cost
' source, and then CalculateBudget runs. GetPOItemsCosts sums purchase items for the chosen year
' into the Act text boxes. CalculateBudget then rebuilds the Dif boxes and all three totals from
' the Bud and Act text alone. The year combo filters bsBudgets, so it decides which row is Current
' for every other handler.
Imports System.Data.SqlClient

Partial Public Class frmPOBudgets
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Each month has three boxes: Bud is the budget, Act the actual amount and Dif is Bud minus
    ''' Act. The three Total boxes hold the year sums. CalculateBudget treats all of them as its
    ''' only input and output.
    ''' </summary>
    Friend WithEvents txtDifTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBudTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_DEC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_DEC As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Current supplies BudCat, BudType, BudgetID and BudYear to the handlers, and its Filter holds
    ''' only the selected year's rows.
    ''' </summary>
    Friend WithEvents bsBudgets As System.Windows.Forms.BindingSource
    Friend WithEvents txtBud_DEC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_NOV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_NOV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_NOV As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_OCT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_OCT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_OCT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_SEP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_SEP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_SEP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_AUG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_AUG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_AUG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_JUL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_JUL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_JUL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtActTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_JUN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_JUN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_JUN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_MAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_MAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_MAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_APR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_APR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_APR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_MAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_MAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_MAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDif_FEB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAct_FEB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBud_FEB As DevExpress.XtraEditors.TextEdit

#Region "Calculations Routines"
    ''' <summary>
    ''' Reads POItems for the current row's BudCat within the calendar year typed in
    ''' cboAccountingYear and totals UnitPrice times Qty by month. For example, an item dated 3/15
    ''' with UnitPrice 2.5 and Qty 4 adds 10 to slot 3 (MAR) and 10 to slot 0, the year total.
    ''' </summary>
    Private Sub GetPOItemsCosts()

        ' With no current row there is no account to query, so the boxes keep their old values.
        If Not bsBudgets.Count > 0 Then Exit Sub

        Dim bYear As String = "1/1/" & Trim(cboAccountingYear.Text)
        Dim eYear As String = "12/31/" & Trim(cboAccountingYear.Text)
        Dim dv As DataRowView = bsBudgets.Current

        Dim tMonth As Short
        ' Slots run from 0 to 12: slot 0 is the running year total and slots 1 to 12 line up with
        ' the values DateAndTime.Month returns.
        Dim PODisplayMonths(12) As Double
        For i As Short = 0 To 12
            PODisplayMonths(i) = 0.0
        Next
        'there is a budget for this line so get the purchase items to calculate the actual amounts
        Dim SQL As String = "SELECT * FROM POItems WHERE Account = @Account AND Date >= @BYear AND Date <= @EYear ORDER BY Date"
        MsgBox(SQL)
        Dim cnPOList As New SqlConnection(POData.POConnect)
        ' If the connection fails, the method exits before any box is written, so the earlier
        ' actual values stay on screen.
        Try
            cnPOList.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Get Actual Costs", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim POActual As Double = 0
        Dim cmdItems As New SqlCommand(SQL, cnPOList)
        cmdItems.Parameters.AddWithValue("@Account", dv.Item("BudCat").ToString)
        cmdItems.Parameters.AddWithValue("@BYear", bYear)
        cmdItems.Parameters.AddWithValue("@EYear", eYear)
        Dim drPO As SqlDataReader = cmdItems.ExecuteReader
        If drPO.HasRows Then
            Do While drPO.Read
                ' This is reset for each row, so a row that fails the checks below adds 0 and not
                ' the previous row's amount.
                POActual = 0
                ' Rows missing a date, price or quantity are left out of both the month and the
                ' year total.
                If Not IsDBNull(drPO("Date")) And Not IsDBNull(drPO("UnitPrice")) And Not IsDBNull(drPO("Qty")) Then
                    tMonth = DateAndTime.Month(drPO("Date"))
                    If drPO("UnitPrice") <> 0 And drPO("Qty") <> 0 Then POActual = drPO("UnitPrice") * drPO("Qty")
                    PODisplayMonths(0) += POActual
                    PODisplayMonths(tMonth) += POActual
                End If
            Loop
        Else
            ' With no rows, every Act box still gets written, and a zero formats as ".00" because
            ' the # placeholders drop the leading zero.
            MessageBox.Show("There were no purchase items found in the selected budget year.", "Get Actual Costs", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        drPO.Close()
        cnPOList.Close()

        'Now put the results into the screen
        txtAct_JAN.Text = Format(PODisplayMonths(1), "##########.00")
        txtAct_FEB.Text = Format(PODisplayMonths(2), "##########.00")
        txtAct_MAR.Text = Format(PODisplayMonths(3), "##########.00")
        txtAct_APR.Text = Format(PODisplayMonths(4), "##########.00")
        txtAct_MAY.Text = Format(PODisplayMonths(5), "##########.00")
        txtAct_JUN.Text = Format(PODisplayMonths(6), "##########.00")
        txtAct_JUL.Text = Format(PODisplayMonths(7), "##########.00")
        txtAct_AUG.Text = Format(PODisplayMonths(8), "##########.00")
        txtAct_SEP.Text = Format(PODisplayMonths(9), "##########.00")
        txtAct_OCT.Text = Format(PODisplayMonths(10), "##########.00")
        txtAct_NOV.Text = Format(PODisplayMonths(11), "##########.00")
        txtAct_DEC.Text = Format(PODisplayMonths(12), "##########.00")
        ' CalculateBudget replaces this value with the sum of the twelve month boxes right after a
        ' fetch. The two agree, since each item was added to both slot 0 and its month slot.
        txtActTotal.Text = Format(PODisplayMonths(0), "##########.00")

    End Sub

    ''' <summary>
    ''' BudType 0 reads purchase items and any other non-null value calls GetCurrentPOCosts. A null
    ''' BudType fetches nothing, but the totals are still recalculated from whatever the boxes hold.
    ''' </summary>
    Private Sub rbGetActuals_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbGetActuals.ItemClick
        If Not bsBudgets.Count > 0 Then Exit Sub

        Dim dv As DataRowView = bsBudgets.Current
        If Not IsDBNull(dv.Item("BudType")) Then
            If dv.Item("BudType") = 0 Then
                'this is a PO item budget
                GetPOItemsCosts()
            Else
                GetCurrentPOCosts()
            End If
        End If
        CalculateBudget()
    End Sub

    ''' <summary>
    ''' Works only from the text in the boxes, so typed and fetched values are treated alike. Val
    ''' reads an empty box as 0 and stops at the first character that is not numeric: "1,200.00"
    ''' gives 1. Fetched values have no separators, so they parse back in full.
    ''' </summary>
    Private Sub CalculateBudget()
        Dim dblBudget As Double = Val(txtBud_JAN.Text) + Val(txtBud_FEB.Text) + Val(txtBud_MAR.Text) + Val(txtBud_APR.Text)
        dblBudget = dblBudget + Val(txtBud_MAY.Text) + Val(txtBud_JUN.Text) + Val(txtBud_JUL.Text) + Val(txtBud_AUG.Text)
        dblBudget = dblBudget + Val(txtBud_SEP.Text) + Val(txtBud_OCT.Text) + Val(txtBud_NOV.Text) + Val(txtBud_DEC.Text)

        Dim dblActual As Double = Val(txtAct_JAN.Text) + Val(txtAct_FEB.Text) + Val(txtAct_MAR.Text) + Val(txtAct_APR.Text)
        dblActual = dblActual + Val(txtAct_MAY.Text) + Val(txtAct_JUN.Text) + Val(txtAct_JUL.Text) + Val(txtAct_AUG.Text)
        dblActual = dblActual + Val(txtAct_SEP.Text) + Val(txtAct_OCT.Text) + Val(txtAct_NOV.Text) + Val(txtAct_DEC.Text)

        ' A positive result means actual is under budget. For example, Bud "500" and Act "612.50"
        ' give "-112.50".
        txtDif_JAN.Text = Format((Val(txtBud_JAN.Text) - Val(txtAct_JAN.Text)), "##########.00")
        txtDif_FEB.Text = Format((Val(txtBud_FEB.Text) - Val(txtAct_FEB.Text)), "##########.00")
        txtDif_MAR.Text = Format((Val(txtBud_MAR.Text) - Val(txtAct_MAR.Text)), "##########.00")
        txtDif_APR.Text = Format((Val(txtBud_APR.Text) - Val(txtAct_APR.Text)), "##########.00")
        txtDif_MAY.Text = Format((Val(txtBud_MAY.Text) - Val(txtAct_MAY.Text)), "##########.00")
        txtDif_JUN.Text = Format((Val(txtBud_JUN.Text) - Val(txtAct_JUN.Text)), "##########.00")
        txtDif_JUL.Text = Format((Val(txtBud_JUL.Text) - Val(txtAct_JUL.Text)), "##########.00")
        txtDif_AUG.Text = Format((Val(txtBud_AUG.Text) - Val(txtAct_AUG.Text)), "##########.00")
        txtDif_SEP.Text = Format((Val(txtBud_SEP.Text) - Val(txtAct_SEP.Text)), "##########.00")
        txtDif_OCT.Text = Format((Val(txtBud_OCT.Text) - Val(txtAct_OCT.Text)), "##########.00")
        txtDif_NOV.Text = Format((Val(txtBud_NOV.Text) - Val(txtAct_NOV.Text)), "##########.00")
        txtDif_DEC.Text = Format((Val(txtBud_DEC.Text) - Val(txtAct_DEC.Text)), "##########.00")
        'Totals
        txtBudTotal.Text = Format(dblBudget, "##########.00")
        ' The actual total is always the sum of the month boxes, so editing a month by hand
        ' changes the total on the next recalculation.
        txtActTotal.Text = Format(dblActual, "##########.00")
        ' The difference is taken from the already formatted totals, so it matches the two figures
        ' shown on screen.
        txtDifTotal.Text = Format((Val(txtBudTotal.Text) - Val(txtActTotal.Text)), "##########.00")

    End Sub

    ''' <summary>
    ''' Yes fetches actuals first, which recalculates on its own. No recalculates from the current
    ''' box text. Cancel leaves everything as it is, and No is the default button.
    ''' </summary>
    Private Sub rbRecalulateTotals_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbRecalulateTotals.ItemClick

        Dim rc = MessageBox.Show("Do you want to retreive new actual amounts at the same time?", "Recalculate Budget", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If rc = DialogResult.Yes Then
            rbGetActuals_ItemClick(sender, e)
        ElseIf rc = DialogResult.No Then
            CalculateBudget()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub cboAccountingYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountingYear.SelectedIndexChanged
        ' The year is compared with BudYear as a quoted string literal in the filter expression.
        bsBudgets.Filter = "BudYear = '" & cboAccountingYear.Text & "'"
    End Sub

#End Region

    Private Sub rbSaveChanges_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbSaveChanges.ItemClick
        Update_Record()
    End Sub


    ''' <summary>
    ''' Reports one budget, chosen by BudgetID. Any single quotes in the ID are doubled so it stays
    ''' inside the SQL literal. The wait cursor is shown while ReportBudgetSingle runs.
    ''' </summary>
    Private Sub rbReportCurrent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbReportCurrent.ItemClick
        If Not bsBudgets.Count > 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim SQL As String
        Dim ReportTitle As String
        Dim dv As DataRowView = bsBudgets.Current
        Dim BudgetID As String = dv.Item("BudgetID").ToString

        SQL = "SELECT * FROM Budgets WHERE BudgetID = '" & BudgetID.Replace("'", "''") & "' ORDER BY BudCat"
        ReportTitle = "Budget: " + dv.Item("BudCat") + " - " + dv.Item("BudYear").ToString

        ReportBudgetSingle(SQL, ReportTitle)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reports every BudGroup '1' budget for the year in the combo. The current row is used only
    ''' for the title's year, which matches the combo once the filter has applied.
    ''' </summary>
    Private Sub rbReportAll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbReportAll.ItemClick
        If Not bsBudgets.Count > 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim SQL As String
        Dim ReportTitle As String
        Dim dv As DataRowView = bsBudgets.Current


        SQL = "SELECT * FROM Budgets WHERE BudYear = '" & cboAccountingYear.Text.Replace("'", "''") & "' AND BudGroup = '1' ORDER BY BudCat"
        ReportTitle = "Budget: Purchasing Accounts - " + dv.Item("BudYear").ToString

        ReportBudgetAll(SQL, ReportTitle)
        Me.Cursor = Cursors.Default
    End Sub
End Class
