' Handles the purchasing form's ribbon and button actions: totalling the current document, editing
' ship-to text and notes, filtering the record list, printing or previewing, running reports, and
' mailing documents as PDF attachments. Most handlers act on the row at bsPurchase.Current, and
' editing actions first check the Rt_Edit flag. The total is built from the POItems rows for
' POGuid plus the tax, freight and other charges on the current row. Print handlers call
' SaveChanges before rendering so the printed document reflects pending edits, and they pick the
' requisition or purchase-order layout from DocType (0 is a requisition). The wizard and comment
' dialogs are shared default form instances that are disposed after each use.
Imports ElleRia.clsActionData
Imports ElleRia.clsHistory
Imports ElleRia.clsTax
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Drawing
Imports DevExpress.XtraBars

Partial Public Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Calculations"
    ''' <summary>
    ''' Builds the document total in two stages: item lines first, then the header charges. For
    ''' example, item rows 3 x 2.50 and 2 x 10.00 give 27.50; with CostTaxes 2.20 and CostFreight
    ''' 5.00 and a null CostOther, CostTotal becomes 34.70.
    ''' </summary>
    Private Sub btnCalculateTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculateTotal.Click
        ' Users without edit rights get the NotAllowed notice and nothing on the record changes.
        If Rt_Edit = False Then NotAllowed() : Exit Sub
        ' With no current purchase row there is nowhere to write CostTotal, so the handler stops
        ' before querying.
        If bsPurchase.Count <= 0 Then Exit Sub
        Dim rowView As DataRowView
        Dim TotalCosts As Double = 0
        Dim ItemTotal As Double = 0
        Dim ItemCost As Double = 0
        Dim Reader As SqlDataReader
        Dim sSql As String = "SELECT  * FROM POItems WHERE PO_ID = '" & POGuid.ToString & "'"
        Dim Qty As Integer
        Dim TaxValue, NewTaxes As Double
        ' Reads every item line belonging to the document identified by POGuid.
        Reader = POData.PODataReader(sSql)
        If Reader.HasRows Then
            While Reader.Read
                ' Reset for each row, so a line with a null Qty or UnitPrice adds 0 instead of the
                ' previous line's amount.
                ItemTotal = 0
                If IsDBNull(Reader("Qty")) = False Then
                    ' CInt rounds a fractional quantity to a whole number before it is multiplied.
                    Qty = CInt(Reader("Qty"))
                    If IsDBNull(Reader("UnitPrice")) = False Then
                        ItemCost = Reader("UnitPrice")
                        If Qty <> 0 And ItemCost <> 0 Then
                            ItemTotal = Qty * ItemCost
                        End If
                    End If
                End If
                TotalCosts += ItemTotal
            End While
            Reader.Close()
        End If
        rowView = bsPurchase.Current
        ' Tax is computed from the item subtotal alone, before taxes, freight and other charges
        ' are added to it.
        TaxValue = CalcTax(TotalCosts)
        ' The replacement prompt appears only when UseTaxes returns True; otherwise the stored
        ' CostTaxes is used unchanged.
        If UseTaxes() = True Then
            Dim strMessage As String = vbNullString
            Dim response As DialogResult = DialogResult.Yes
            strMessage = "Do you want to replace the existings tax value with the new calculated tax value?" & vbNewLine & vbNewLine
            strMessage = strMessage & "New Value: " & FormatNumber(TaxValue, 2)
            response = MessageBox.Show(strMessage, "New Taxes", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' Only Yes replaces the tax. No and Cancel both keep the existing CostTaxes, and the
            ' total is still computed.
            If response = DialogResult.Yes Then
                ' The row receives the two-decimal text, while the tax editor receives the
                ' unrounded value.
                rowView("CostTaxes") = FormatNumber(TaxValue, 2)
                calcTaxes.EditValue = TaxValue
            End If
        End If

        ' Each charge is added only when it is not null, so missing charges count as zero.
        If IsDBNull(rowView("CostTaxes")) = False Then TotalCosts += rowView("CostTaxes")
        If IsDBNull(rowView("CostFreight")) = False Then TotalCosts += rowView("CostFreight")
        If IsDBNull(rowView("CostOther")) = False Then TotalCosts += rowView("CostOther")
        rowView("CostTotal") = TotalCosts
        txtTotalCosts.Text = FormatNumber(TotalCosts, 2)
        Dim docMsg As String = "Would you like to save changes at this time?"
        ' Answering No leaves the new CostTotal and any tax change pending in the binding source
        ' without saving them.
        If MessageBox.Show(docMsg, "Calculate Total", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            SaveChanges()
        End If
    End Sub
    ''' <summary>
    ''' Overwrites whatever ship-to text is present with the DefaultShipTo result.
    ''' </summary>
    Private Sub btnDefaultShipTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultShipTo.Click
        If Rt_Edit = False Then NotAllowed() : Exit Sub
        If bsPurchase.Count <= 0 Then Exit Sub
        txtShipTo.Text = DefaultShipTo()
    End Sub
    ''' <summary>
    ''' Inserts an "Attn: requester" line directly after the first line of the ship-to text.
    ''' </summary>
    Private Sub btnInsertRequester_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertRequester.Click
        If Rt_Edit = False Then
            NotAllowed()
            Exit Sub
        Else
            If bsPurchase.Count <= 0 Then Exit Sub
            Dim rowView As DataRowView = bsPurchase.Current
            Dim ShipTo As String = vbNullString
            Dim Requester As String = vbNullString
            Dim Addy As String = vbNullString
            Dim sAddy As String = vbNullString
            Dim iAddy As Short = 0
            ' Without a RequesterID on the document, the ship-to text is left untouched.
            If IsDBNull(rowView("RequesterID")) = False Then
                Requester = EmployeeName(rowView("RequesterID"))
                ShipTo = ""
                Addy = ""
                sAddy = vbNullString
                iAddy = 0
                ' A blank ship-to stays empty, so InStr finds no line break and nothing is
                ' inserted.
                If Trim(txtShipTo.Text) <> "" Then ShipTo = txtShipTo.Text
                ' Finds the first CR-LF. For "Acme" CR-LF "12 Main St", iAddy is 5, so the result
                ' is "Acme", "Attn: name", "12 Main St". Single-line text without a break is left
                ' as is.
                iAddy = InStr(1, ShipTo, Chr(13) & Chr(10), CompareMethod.Binary)
                If iAddy > 0 Then
                    ' Taking Len(ShipTo) characters from iAddy+2 simply returns everything after
                    ' the first line break.
                    sAddy = Mid(ShipTo, iAddy + 2, Len(ShipTo))
                    ' The rebuilt text still contains line breaks, so clicking again inserts
                    ' another Attn line after the first line.
                    Addy = Mid(ShipTo, 1, iAddy - 1) & Chr(13) & Chr(10) & "Attn: " & Requester & Chr(13) & Chr(10) & sAddy
                    txtShipTo.Text = Addy
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the budgets dialog modally and disposes it so the next use starts from a fresh form.
    ''' </summary>
    Private Sub rbBudgets_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbBudgets.ItemClick
        frmPOBudgets.ShowDialog()
        frmPOBudgets.Dispose()
    End Sub
    ''' <summary>
    ''' Picks an account for the current item line from the quick lookup.
    ''' </summary>
    Private Sub btnItemAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAccount.Click
        If Rt_Edit = False Then NotAllowed() : Exit Sub
        If bsPOItems.Count <= 0 Then Exit Sub
        Dim lookClass As New sstMainLookups.clsLookups
        Dim rowView As System.Data.DataRowView
        ' Only a return value of 1 writes the chosen qwkText into the item's Account and then
        ' refreshes the account list through FillAccounts.
        If lookClass.ShowQuick(POData.MainConnect, sstMainLookups.clsLookups.Quick_Type.Account, "Quick Selection", False, False) = 1 Then
            rowView = bsPOItems.Current
            rowView.Item("Account") = lookClass.qwkText
            FillAccounts()
        End If
        lookClass = Nothing
    End Sub
#End Region
#Region "Document Actions"
    ''' <summary>
    ''' Opens the documents browser for the purchase-order module; unlike the editing actions, it
    ''' makes no Rt_Edit check.
    ''' </summary>
    Private Sub rbPODocs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPODocs.ItemClick
        Dim PODocs As New sstDocs.sstDocs
        PODocs.ShowDocs(POData.MainConnect, sstDocs.sstDocs.mods.PurchaseOrder, "", False, "", "")
        PODocs = Nothing
    End Sub
    ''' <summary>
    ''' Edits the document notes as rich text.
    ''' </summary>
    Private Sub rbDocNotes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbDocNotes.ItemClick
        If Rt_Edit = False Then NotAllowed() : Exit Sub
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim rowView As DataRowView = bsPurchase.Current
        Dim BaseNotes As String
        Dim rteComments As New sstDocs.sstDocs
        ' Empty notes are seeded with a heading that names the PONum, so a new note starts with
        ' that line.
        If IsDBNull(rowView("Notes")) = False Then
            BaseNotes = rowView("Notes")
        Else
            BaseNotes = "Notes for purchase document: " & rowView("PONum") & vbCrLf
        End If
        ' Only dOK writes the editor's RichText back; any other result discards the edits.
        If rteComments.ShowRTFEditor(BaseNotes, True, "Document Notes", "") = sstDocs.sstDocs.DialogReturn.dOK Then
            rowView("Notes") = rteComments.RichText
        End If
        rteComments = Nothing
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Edits plain-text comments through the shared frmComments dialog.
    ''' </summary>
    Private Sub rbPOComments_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPOComments.ItemClick
        If Rt_Edit = False Then NotAllowed() : Exit Sub
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim rowView As DataRowView = bsPurchase.Current
        ' A null field does not clear the text box here. Disposing the default instance at the end
        ' means the next access creates a fresh form, so text from another record does not carry
        ' over.
        If IsDBNull(rowView("Comments")) = False Then frmComments.txtComments.Text = rowView("Comments")
        If frmComments.ShowDialog = Windows.Forms.DialogResult.OK Then
            rowView("Comments") = frmComments.txtComments.Text
        End If
        Me.Cursor = Cursors.Default
        frmComments.Dispose()
    End Sub
    ''' <summary>
    ''' Same dialog flow as the comments action, applied to the ReqNotes field.
    ''' </summary>
    Private Sub rbReqNotes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbReqNotes.ItemClick
        If Rt_Edit = False Then NotAllowed() : Exit Sub
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim rowView As DataRowView = bsPurchase.Current
        If IsDBNull(rowView("ReqNotes")) = False Then frmComments.txtComments.Text = rowView("ReqNotes")
        If frmComments.ShowDialog = Windows.Forms.DialogResult.OK Then
            rowView("ReqNotes") = frmComments.txtComments.Text
        End If
        Me.Cursor = Cursors.Default
        frmComments.Dispose()
    End Sub
    ''' <summary>
    ''' The default filter is a full RefreshData rather than a FilterRecords call.
    ''' </summary>
    Private Sub rbFilterDefault_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbFilterDefault.ItemClick
        RefreshData()
    End Sub
    ''' <summary>
    ''' Passing Not Rt_Edit opens the parts database read-only for users without edit rights; the
    ''' supplier and employee lookups below do the same.
    ''' </summary>
    Private Sub rbInvntoryDB_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbInvntoryDB.ItemClick
        Dim lookClass As New sstMainLookups.clsLookups
        lookClass.ShowParts(POData.MainConnect, Not Rt_Edit, True, "")
        lookClass = Nothing
    End Sub
    Private Sub rbSuppliersDB_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbSuppliersDB.ItemClick
        Dim lookClass As New sstMainLookups.clsLookups
        lookClass.ShowVendors(POData.MainConnect, Not Rt_Edit, True)
        lookClass = Nothing
    End Sub
    Private Sub rbEmployeeDB_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbEmployeeDB.ItemClick
        Dim lookClass As New sstMainLookups.clsLookups
        lookClass.ShowEmployees(POData.MainConnect, Not Rt_Edit, True, "")
        lookClass = Nothing
    End Sub
#End Region
#Region "Records Filters"
    ''' <summary>
    ''' Shows DocType '1' documents whose Status is below '2', sorted by date and number; the next
    ''' handler does the same for DocType '0'.
    ''' </summary>
    Private Sub rbFilterOpenPOs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbFilterOpenPOs.ItemClick
        Dim sFilter As String = "DocType = '1' AND Status < '2'"
        FilterRecords(sFilter, "Date, PONum")
    End Sub
    Private Sub rbFilterOpenReqs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbFilterOpenReqs.ItemClick
        Dim sFilter As String = "DocType = '0' AND Status < '2'"
        FilterRecords(sFilter, "Date, PONum")
    End Sub
    Private Sub rbFilterAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbFilterAll.ItemClick
        ' Lists every document with a DocType below '3'.
        Dim sFilter As String = "DocType < '3'"
        FilterRecords(sFilter, "Date, PONum")
    End Sub
    Private Sub rbFilterWizard_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbFilterWizard.ItemClick
        FilterWizard()
    End Sub
    ''' <summary>
    ''' Applies the filter wizard's RFilter and RSort only on OK. The dispose resets the shared
    ''' frmPOWizard instance so that settings from the report wizard do not persist into it.
    ''' </summary>
    Sub FilterWizard()
        frmPOWizard.lblReportName.Text = "     Purchasing Filter Wizard"
        If frmPOWizard.ShowDialog = Windows.Forms.DialogResult.OK Then
            FilterRecords(frmPOWizard.RFilter, frmPOWizard.RSort)
        End If
        frmPOWizard.Dispose()
    End Sub
    ''' <summary>
    ''' Opens an empty mail composer with no recipient, subject, body or attachment.
    ''' </summary>
    Private Sub rbMailComposer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbMailComposer.ItemClick
        Dim mailClass As New SSTMail.clsMail
        mailClass.ShowComposer(POData.MainConnect, "", "", "", "")
        mailClass = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Setup dialog, disposed after closing like the other modal forms.
    ''' </summary>
    Private Sub rbPurchasingSetup_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPurchasingSetup.ItemClick
        frmPOSetup.ShowDialog()
        frmPOSetup.Dispose()
    End Sub
    ''' <summary>
    ''' Always prints the purchase-order layout, whatever the DocType. The print handlers pass
    ''' True,False for preview, False,False for print, False,True for quick print, and a file name
    ''' when mailing.
    ''' </summary>
    Private Sub rbPrintPO_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPrintPO.ItemClick
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        SaveChanges()
        Dim rowView As DataRowView = bsPurchase.Current
        PrintPurchaseOrder(rowView("UniqueID"), True, False, False, "")
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' IsQuote selects the quotation-request layout; otherwise DocType 0 gives a requisition and
    ''' any other value gives a purchase order, matching the preview handler below.
    ''' </summary>
    Sub PreviewDocument(ByVal IsQuote As Boolean)
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        SaveChanges()
        Dim rowView As DataRowView = bsPurchase.Current
        If IsQuote = False Then
            If rowView("DocType") = 0 Then
                PrintRequisition(rowView("UniqueID"), True, False, False, "")
            Else
                PrintPurchaseOrder(rowView("UniqueID"), True, False, False, "")
            End If
        Else
            PrintQuotationRequest(rowView("UniqueID"), True, False, False, "")
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub rbPrintPreviewCurrent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPrintPreviewCurrent.ItemClick
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        SaveChanges()
        Dim rowView As DataRowView = bsPurchase.Current
        If rowView("DocType") = 0 Then
            PrintRequisition(rowView("UniqueID"), True, False, False, "")
        Else
            PrintPurchaseOrder(rowView("UniqueID"), True, False, False, "")
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same DocType dispatch as preview, but with the first flag False.
    ''' </summary>
    Private Sub rbPrintCurrent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPrintCurrent.ItemClick
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        SaveChanges()
        Dim rowView As DataRowView = bsPurchase.Current
        If rowView("DocType") = 0 Then
            PrintRequisition(rowView("UniqueID"), False, False, False, "")
        Else
            PrintPurchaseOrder(rowView("UniqueID"), False, False, False, "")
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub rbQuickPrintCurrent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbQuickPrintCurrent.ItemClick
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        SaveChanges()
        Dim rowView As DataRowView = bsPurchase.Current
        If rowView("DocType") = 0 Then
            PrintRequisition(rowView("UniqueID"), False, True, False, "")
        Else
            PrintPurchaseOrder(rowView("UniqueID"), False, True, False, "")
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub rbPrintRequisition_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPrintRequisition.ItemClick
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        SaveChanges()
        Dim rowView As DataRowView = bsPurchase.Current
        PrintRequisition(rowView("UniqueID"), True, False, False, "")
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Saves and then renders the quotation request for the current row.
    ''' </summary>
    Private Sub rbPrintRFQ_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPrintRFQ.ItemClick
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        SaveChanges()
        Dim rowView As DataRowView = bsPurchase.Current
        PrintQuotationRequest(rowView("UniqueID"), True, False, False, "")
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub rbFaxCoverSheet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbFaxCoverSheet.ItemClick
        frmFaxCover.ShowDialog()
        frmFaxCover.Dispose()
    End Sub
    Private Sub rbPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPrintEnvelope.ItemClick
        frmPrintEnvelope.ShowDialog()
        frmPrintEnvelope.Dispose()
    End Sub
    ''' <summary>
    ''' Reconfigures the shared wizard for reporting: the sort group becomes "Group By", the date
    ''' type is disabled, and document type index 2 is preselected.
    ''' </summary>
    Private Sub rbReporWizard_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbReporWizard.ItemClick
        With frmPOWizard
            .groupSort.Text = "Group By"
            .cboDateType.Enabled = False
            .cboPOTypes.SelectedIndex = 2
            .lblReportName.Text = "     Purchasing Report Wizard"
        End With
        If frmPOWizard.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim sTitle As String = InputBox("Enter a title for your report and click OK.", "Purchasing Report", "Purchasing Report")
            ' InputBox returns an empty string on Cancel, so both a blank title and Cancel skip
            ' the report.
            If Trim(sTitle) <> "" Then
                Me.Cursor = Cursors.WaitCursor
                PurchasingReport(frmPOWizard.RRepSql, frmPOWizard.cboSortBy.SelectedIndex, sTitle)
            End If
        End If
        Me.Cursor = Cursors.Default
        frmPOWizard.Dispose()
    End Sub
    ''' <summary>
    ''' RptType 1 to 4 sets the cutoff to today, or 30, 60 or 90 days back; the ribbon handlers
    ''' below pass only these values. The query lists documents with Status below 3 ordered on or
    ''' before the cutoff, sorted by VendorReference.
    ''' </summary>
    Private Sub AgingReports(ByVal RptType As Short)
        Dim strSQL As String = ""
        Dim Dc As Date
        Select Case RptType
            Case 1
                ' Formatting to a date-only string and assigning it back to a Date drops the time
                ' of day, so the cutoff falls at midnight.
                Dc = Format(Now, "MM/dd/yyyy")
            Case 2
                Dc = DateAdd(DateInterval.Day, -30, Now)
                Dc = Format(Dc, "MM/dd/yyyy")
            Case 3
                Dc = DateAdd(DateInterval.Day, -60, Now)
                Dc = Format(Dc, "MM/dd/yyyy")
            Case 4
                Dc = DateAdd(DateInterval.Day, -90, Now)
                Dc = Format(Dc, "MM/dd/yyyy")
        End Select
        strSQL = "SELECT * FROM Purchase WHERE Status < 3 AND DateOrdered <= '" & Dc & "' ORDER BY VendorReference"
        Me.Cursor = Cursors.WaitCursor
        AgingPOReport(strSQL, "Back Orders Report")
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub rbRptAgingToday_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbRptAgingToday.ItemClick
        AgingReports(1)
    End Sub
    Private Sub rbRptAging30_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbRptAging30.ItemClick
        AgingReports(2)
    End Sub
    Private Sub rbRptAging60_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbRptAging60.ItemClick
        AgingReports(3)
    End Sub
    Private Sub rbRptAging90_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbRptAging90.ItemClick
        AgingReports(4)
    End Sub
    ''' <summary>
    ''' LoadandConnect(1) prepares the items form for purchased items, and LoadandConnect(0) in the
    ''' receiving report for received items. The criteria travel in the form's Tag, and the group-by
    ''' index is passed along with them.
    ''' </summary>
    Private Sub rbPurchaseItemsReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbPurchaseItemsReport.ItemClick
        frmPOItemsRpt.LoadandConnect(1)
        If frmPOItemsRpt.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            POItemsReport(frmPOItemsRpt.Tag, frmPOItemsRpt.cboGroupBy.SelectedIndex, "Purchased Items Report")
        End If
        frmPOItemsRpt.Dispose()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub rbReceivingReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbReceivingReport.ItemClick
        frmPOItemsRpt.LoadandConnect(0)
        If frmPOItemsRpt.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Me.Cursor = Cursors.WaitCursor
            POReceivedReport(frmPOItemsRpt.Tag, frmPOItemsRpt.cboGroupBy.SelectedIndex, "Received Items Report")
        End If
        frmPOItemsRpt.Dispose()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Renders the document straight to PODoc.pdf in the temp folder and attaches it to a new mail.
    ''' It uses POGuid rather than the current row and does not call SaveChanges first.
    ''' </summary>
    Private Sub rbMailPurchaseOrder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbMailPurchaseOrder.ItemClick
        Me.Cursor = Cursors.WaitCursor
        Dim FileName As String = TempPath() & "\PODoc.pdf"
        PrintPurchaseOrder(POGuid, False, False, False, FileName)
        Dim mailClass As New SSTMail.clsMail
        mailClass.ShowComposer(POData.MainConnect, "", "New Purchase Order", "New Purchase Order attached", FileName)
        mailClass = Nothing
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub rbMainRequisition_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbMainRequisition.ItemClick
        Me.Cursor = Cursors.WaitCursor
        Dim FileName As String = TempPath() & "\PODoc.pdf"
        ' The three mail handlers share one file name, so each run overwrites the PDF left by the
        ' previous one.
        PrintRequisition(POGuid, False, False, False, FileName)
        Dim mailClass As New SSTMail.clsMail
        mailClass.ShowComposer(POData.MainConnect, "", "New Purchase Requestion", "New Purchase Requisition ready for your review", FileName)
        mailClass = Nothing
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub rbMailOuote_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbMailOuote.ItemClick
        Me.Cursor = Cursors.WaitCursor
        Dim FileName As String = TempPath() & "\PODoc.pdf"
        ' Same flow as the purchase-order mail, using the quotation-request layout.
        PrintQuotationRequest(POGuid, False, False, False, FileName)
        Dim mailClass As New SSTMail.clsMail
        mailClass.ShowComposer(POData.MainConnect, "", "Request for Quatation", "New Quotation request ready for your review", FileName)
        mailClass = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Exports the current row as a requisition when DocType is 0, otherwise as a purchase order;
    ''' unlike printing, it does not save pending edits first.
    ''' </summary>
    Private Sub rbExportCurrent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbExportCurrent.ItemClick
        If bsPurchase.Count <= 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim rowView As DataRowView = bsPurchase.Current
        If rowView("DocType") = 0 Then
            ExportDocument(PurchaseTypes.Requisition)
        Else
            ExportDocument(PurchaseTypes.PurchaseOrder)
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
