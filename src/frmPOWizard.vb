Imports System.Globalization
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Filter and report wizard for the purchase documents. From the date range on the chosen date
''' column, the document type, the status, the vendor and the sort (or report grouping) it gives
''' RFilter and RSort (BindingSource filter and sort on Purchase) and RRepSql (a SELECT on Purchase
''' for the report routines). The opener may change cboSortBy's items and the texts before
''' ShowDialog; the report routines read cboSortBy.SelectedIndex as their grouping.
''' </summary>
Public Class frmPOWizard
    Public Property RFilter As String = ""
    Public Property RSort As String = "Date, PONum"
    Public Property RRepSql As String = ""

    ' Purchase date columns, in the order of cboDateType's items.
    Private ReadOnly DateColumns() As String = {"Date", "DateRequired", "DatePromised", "DateOrdered", "DateCompleted", "DatePaid"}

    Private Sub frmPOWizard_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If dateStart.EditValue Is Nothing OrElse IsDBNull(dateStart.EditValue) Then dateStart.EditValue = New Date(Today.Year, 1, 1)
        If dateEnd.EditValue Is Nothing OrElse IsDBNull(dateEnd.EditValue) Then dateEnd.EditValue = Today
        If cboSortBy.SelectedIndex < 0 And cboSortBy.Properties.Items.Count > 0 Then cboSortBy.SelectedIndex = 0
        ckAllDates_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub ckAllDates_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckAllDates.CheckedChanged
        dateStart.Enabled = Not ckAllDates.Checked
        dateEnd.Enabled = Not ckAllDates.Checked
    End Sub

    Private Sub txtVendor_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles txtVendor.ButtonClick
        If e.Button.Kind = ButtonPredefines.Delete Then
            txtVendor.Tag = Nothing
            txtVendor.Text = "All Vendors"
            Exit Sub
        End If
        Dim pLookups As New sstMainLookups.clsLookups
        If pLookups.ShowVendors(POData.MainConnect, False, False) = 1 Then
            txtVendor.Tag = pLookups.recUID
            txtVendor.Text = Trim(VendorName(pLookups.recUID))
            If txtVendor.Text = "" Then txtVendor.Text = pLookups.recRef
        End If
        pLookups = Nothing
    End Sub

    Private Sub btnAccept_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAccept.Click
        Dim lFilter As New List(Of String)
        Dim lWhere As New List(Of String)
        If Not ckAllDates.Checked Then
            If Not IsDate(dateStart.EditValue) OrElse Not IsDate(dateEnd.EditValue) Then
                MessageBox.Show("Enter both dates of the range, or check Include All Dates.", lblReportName.Text.Trim, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim dStart As Date = CDate(dateStart.EditValue).Date
            Dim dEnd As Date = CDate(dateEnd.EditValue).Date
            If dEnd < dStart Then
                Dim dSwap As Date = dStart : dStart = dEnd : dEnd = dSwap
            End If
            ' The whole end day is included. Filters take #MM/dd/yyyy# dates, the SQL US text dates.
            Dim sCol As String = DateColumns(Math.Max(0, Math.Min(cboDateType.SelectedIndex, DateColumns.Length - 1)))
            lFilter.Add(String.Format("{0} >= #{1}# AND {0} < #{2}#", sCol, dStart.ToString("MM'/'dd'/'yyyy", CultureInfo.InvariantCulture), dEnd.AddDays(1).ToString("MM'/'dd'/'yyyy", CultureInfo.InvariantCulture)))
            lWhere.Add(String.Format("{0} >= '{1}' AND {0} < '{2}'", sCol, dStart.ToString("M'/'d'/'yyyy", CultureInfo.InvariantCulture), dEnd.AddDays(1).ToString("M'/'d'/'yyyy", CultureInfo.InvariantCulture)))
        End If
        ' Document type: 0 requisitions, 1 purchase orders, 2 all.
        If cboPOTypes.SelectedIndex = 0 Or cboPOTypes.SelectedIndex = 1 Then
            lFilter.Add("DocType = " & cboPOTypes.SelectedIndex)
            lWhere.Add("DocType = " & cboPOTypes.SelectedIndex)
        End If
        ' Status: 0 all, 1 open (not completed or canceled), 2-6 one status (0-4).
        If cboStatus.SelectedIndex = 1 Then
            lFilter.Add("(Status < 3 OR Status IS NULL)")
            lWhere.Add("(Status < 3 OR Status IS NULL)")
        ElseIf cboStatus.SelectedIndex > 1 Then
            lFilter.Add("Status = " & (cboStatus.SelectedIndex - 2))
            lWhere.Add("Status = " & (cboStatus.SelectedIndex - 2))
        End If
        If TypeOf txtVendor.Tag Is Guid Then
            lFilter.Add("VendorID = '" & txtVendor.Tag.ToString & "'")
            lWhere.Add("VendorID = '" & txtVendor.Tag.ToString & "'")
        End If

        ' A filter is never blank: the opener keeps its old filter when given a blank one.
        RFilter = If(lFilter.Count = 0, "UniqueID IS NOT NULL", String.Join(" AND ", lFilter))
        RSort = SortColumns(cboSortBy.Text)
        RRepSql = "SELECT * FROM Purchase" & If(lWhere.Count = 0, "", " WHERE " & String.Join(" AND ", lWhere)) & " ORDER BY " & RSort

        ' Hiding keeps the results readable by the opener after ShowDialog returns.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    ''' <summary>Purchase columns for the sort (or grouping) chosen by its text.</summary>
    Private Function SortColumns(ByVal SortText As String) As String
        Select Case Trim(SortText)
            Case "Vendor" : Return "VendorReference, Date, PONum"
            Case "Status" : Return "Status, Date, PONum"
            Case "Classification" : Return "Classification, Date, PONum"
            Case "Department" : Return "Department, Date, PONum"
            Case "Project" : Return "Project, Date, PONum"
            Case "Cost Center" : Return "CostCenter, Date, PONum"
            Case "Requester" : Return "RequesterID, Date, PONum"
            Case "Date Ordered" : Return "DateOrdered, PONum"
            Case "PO Number" : Return "PONum"
            Case Else : Return "Date, PONum"
        End Select
    End Function
End Class
