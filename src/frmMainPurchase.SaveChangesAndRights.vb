' Handles saving, reporting, lookups, layout and rights for the purchase form. SaveChanges writes
' the PO header through SavePO, then pushes pending item, attachment and special-field rows
' through their table adapters, while the other handlers open dialogs, filter the list, and save
' or reset grid layouts. The bsPurchase binding source is the shared state: handlers take its
' Current row as a DataRowView, usually after checking that the list is not empty. The Rt_ flags
' gate editing actions, and ApplyUserRights maps the same flags onto ribbon, tab and button
' availability for non-admin users. Dialog forms are used through their default instances: each
' handler configures the form, shows it modally, reads its result and disposes it.
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports daltatoMainLookups
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Partial Public Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Save Changes "

    ''' <summary>
    ''' Saves the current PO header and then its three child tables in a fixed order. It is called
    ''' from the exit prompt when the user answers Yes.
    ''' </summary>
    Private Sub SaveChanges()
        ' Without edit rights nothing is written, not even the header.
        If Rt_Edit = False Then Exit Sub
        On Error GoTo L0

        ' With ContinueUpdateOnError set, an adapter that hits a failing row marks that row with
        ' an error and goes on with the remaining rows, instead of throwing at the first failure.
        taPOItems.Adapter.ContinueUpdateOnError = True
        taSpecial.Adapter.ContinueUpdateOnError = True
        taAttachments.Adapter.ContinueUpdateOnError = True

        Me.Cursor = Cursors.WaitCursor

        ' The header is saved before the child tables are written.
        SavePO()

        ' EndEdit commits the edit still open in the bound grid into the data table, so the row
        ' being typed in is included in the Update that follows.
        bsPOItems.EndEdit()
        taPOItems.Update(MCBuyDataSet.POItems)

        bsAttachments.EndEdit()
        taAttachments.Update(MCBuyDataSet.Attachments)

        bsSpecial.EndEdit()
        taSpecial.Update(MCBuyDataSet.Special)

        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        Me.Cursor = Cursors.Default
        ' InStr returns 0 when the text is absent, so "< 1" means not found. Errors that mention
        ' DeleteCommand or Update are passed over with Resume Next, which continues at the
        ' statement after the one that failed. For example, a failure in taPOItems.Update carries
        ' on with the attachments. Any other error is shown and ends the save.
        If InStr(Err.Description, "DeleteCommand") < 1 And InStr(Err.Description, "Update") < 1 Then
            MessageBox.Show(Err.Description, "Save Changes", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Resume Next
        End If

    End Sub

#End Region

#Region " Ribbon "

    ''' <summary>
    ''' Asks whether to save before closing. Yes saves and closes, No closes without saving, Cancel
    ''' keeps the form open.
    ''' </summary>
    Private Sub rbExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbExit.ItemClick
        On Error Resume Next
        Dim strMsg As String = "Do you want to save any possible changes before closing the module?"
        Dim result As Short
        ' The answer is stored as a Short and compared with MsgBoxResult values. This works
        ' because DialogResult and MsgBoxResult share the same numbers (Cancel = 2, Yes = 6).
        result = MessageBox.Show(strMsg, "Exit Module", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If result = MsgBoxResult.Cancel Then Exit Sub

        If result = MsgBoxResult.Yes Then SaveChanges()

        ' Under Resume Next, the form is disposed even if something in SaveChanges raises past its
        ' own handler.
        Me.Dispose()

    End Sub

#End Region

#Region " Fill Accounts "

    ''' <summary>
    ''' Fills the accounts combo used by the grid editor with the QItem values of one QuickAssign
    ''' item type, sorted by QItem.
    ''' </summary>
    Private Sub FillAccounts()

        Dim cnnLook As SqlConnection
        Dim strConnect As String
        Dim cmdLook As SqlCommand
        Dim dtrFillLook As SqlDataReader
        Dim strLook As String

        Dim strSQL As String = "SELECT * FROM QuickAssign WHERE ItemType = '"
        Dim MType As Int16 = 3030
        ' The numeric type is placed as quoted text inside the WHERE clause.
        strLook = strSQL & MType.ToString & "' ORDER BY QItem"

        'Look up Connection
        strConnect = POData.MainConnect()
        cnnLook = New SqlConnection(strConnect)
        Try
            ' A failure to open the connection is rethrown to the caller, before any change is
            ' made to the combo's items.
            cnnLook.Open()
        Catch mySQLEx As System.Exception
            Throw mySQLEx
        End Try

        cmdLook = New SqlCommand(strLook, cnnLook)
        dtrFillLook = cmdLook.ExecuteReader()

        RepositorycomboBoxAccounts.Items.Clear()
        ' A blank entry is added first, so the list offers an empty choice even when the query
        ' returns no rows.
        RepositorycomboBoxAccounts.Items.Add("")

        If dtrFillLook.HasRows Then
            Do While dtrFillLook.Read
                ' Rows whose QItem is NULL are skipped rather than added as blank entries.
                If Not IsDBNull(dtrFillLook("QItem")) Then
                    RepositorycomboBoxAccounts.Items.Add(dtrFillLook("QItem"))
                End If
            Loop
        End If

        dtrFillLook.Close()
        cnnLook.Close()

    End Sub

#End Region

#Region " Save Selected Items "

    ''' <summary>
    ''' Saves only the purchase item rows. The PO header, attachments and special fields are left as
    ''' they are.
    ''' </summary>
    Private Sub btnSaveItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveItems.Click
        If Rt_Edit = False Then Exit Sub
        Try
            Me.Cursor = Cursors.WaitCursor
            bsPOItems.EndEdit()
            taPOItems.Update(MCBuyDataSet.POItems)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save Changes", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' The cursor is reset here as well, because the reset inside Try is skipped when Update
        ' throws.
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region " Barcode Handheld "

    Private Sub btnBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarcode.Click


        txtBarcodeFind.Text = ""
        ' Clears the field and gives it focus, so the next scan or typing lands in it.
        txtBarcodeFind.Select()


    End Sub

    Private Sub txtBarcodeFind_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtBarcodeFind.ButtonClick
        txtBarcodeFind.Text = ""
    End Sub

    ''' <summary>
    ''' Each change in the text filters the purchase list to PO numbers that contain the text
    ''' anywhere.
    ''' </summary>
    Private Sub txtBarcodeFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcodeFind.TextChanged
        Dim strFind As String = txtBarcodeFind.Text

        If Trim(strFind) <> "" Then
            ' Single quotes are doubled so they stay inside the filter literal. For example,
            ' typing 12'3 gives [PONum] Like '%12''3%'.
            bsPurchase.Filter = "[PONum] Like '%" & strFind.Replace("'", "''") & "%'"

        Else
            ' Empty or whitespace-only text restores the default view by clicking the
            ' default-filter ribbon button.
            rbFilterDefault.PerformClick()
        End If
    End Sub

#End Region

#Region " Reports Page "

    ''' <summary>
    ''' Sets up the PO wizard for the purchasing-receiving report, then builds the report from the
    ''' wizard's SQL. The chosen sort index is passed as the grouping.
    ''' </summary>
    Private Sub rbRptBuyReceive_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbRptBuyReceive.ItemClick

        ' The order of these three entries defines the index passed to BuyReceivedReport: 0 is
        ' date ordered, 1 is date received, 2 is classification.
        With frmPOWizard.cboSortBy.Properties.Items
            .Clear()
            .Add("Date Ordered")
            .Add("Date Received")
            .Add("Classification")
        End With


        With frmPOWizard
            .Text = "Purchase-Receive Wizard"
            .groupSort.Text = "Group By"
            .cboSortBy.SelectedIndex = 0
            .cboDateType.Enabled = False
            ' The third PO type entry (index 2) is preselected, and the date-type choice is
            ' locked.
            .cboPOTypes.SelectedIndex = 2
            .lblReportName.Text = "     Purchasing-Receiving"
        End With

        'Show the Wizard
        If frmPOWizard.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim strTitle As String

            ' InputBox returns an empty string when the user cancels, so Cancel and a blank title
            ' both skip the report.
            strTitle = InputBox("Enter a title for your report and click OK.", "Purchasing-Receiving Report", "Purchasing-Receiving Report")

            If Trim(strTitle) <> "" Then
                Me.Cursor = Cursors.WaitCursor
                BuyReceivedReport(frmPOWizard.RRepSql, frmPOWizard.cboSortBy.SelectedIndex, strTitle)
            End If

        End If

        Me.Cursor = Cursors.Default
        ' Both the cursor reset and Dispose run whether or not a report was produced.
        frmPOWizard.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the vendor selection dialog, then builds the vendor report under a title the user may
    ''' edit.
    ''' </summary>
    Private Sub rbVendorRpt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbVendorRpt.ItemClick
        If frmVendorsRpt.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strDefault As String = "Vendor Report: " & frmVendorsRpt.txtVendor.Text
            Dim strTitle As String
            ' The default title carries the vendor text chosen in the dialog.
            strTitle = InputBox("Enter a title for your report and click OK.", "Purchasing-Receiving Report", strDefault)

            If Trim(strTitle) = "" Then
                Exit Sub
            Else
                Me.Cursor = Cursors.WaitCursor
                ' The dialog passes its selection to RptVendors through its Tag.
                RptVendors(frmVendorsRpt.Tag, strTitle)
            End If
        End If
        frmVendorsRpt.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region " Addresses "

    ''' <summary>
    ''' Opens the ship-to address list from the ribbon. No result is read back, so the accept button
    ''' is hidden.
    ''' </summary>
    Private Sub rbAddresses_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbAddresses.ItemClick

        frmShipTo.btnAccept.Visible = False

        frmShipTo.ShowDialog()
        frmShipTo.Dispose()
    End Sub

#End Region

#Region " Asset History "

    Private Sub txtAsset_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAsset.ButtonClick

        With New daltatoMainLookups.clsLookups


            ' A return value of 1 means an asset was picked. Its description is shown, and its UID
            ' is kept in the Tag for later use.
            If .ShowAssets(POData.MainConnect(), True, True, "") = 1 Then
                txtAsset.Text = .recDescription
                txtAsset.Tag = .recUID
            End If

        End With

    End Sub

    ''' <summary>
    ''' Saves a history entry for the current PO against its assigned asset. The entry is titled
    ''' with the PO number when there is one.
    ''' </summary>
    Private Sub rbAssetHistory_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbAssetHistory.ItemClick
        Dim CurrentRecord As DataRowView
        Dim strTitle As String

        If bsPurchase.Count <= 0 Then Exit Sub
        CurrentRecord = CType(bsPurchase.Current, DataRowView)

        'First check for an active Document Number
        strTitle = "Purchase History"
        If Not IsDBNull(CurrentRecord("PONum")) Then
            strTitle = "Purchase History for PO No." + CurrentRecord("PONum")
        End If

        ' The record's UniqueID and AssetID are cast to Guid. With no asset assigned, the user is
        ' told and nothing is saved.
        If Not IsDBNull(CurrentRecord("AssetID")) Then
            If SaveAssetHistory(CType(CurrentRecord("UniqueID"), Guid), CType(CurrentRecord("AssetID"), Guid), strTitle) = True Then
                MessageBox.Show("Summary saved to history.", "Save History", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("There is no asset assigned to this document. Action Aborted!", "Save History", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

#End Region

#Region " Grid Lookups "

    ''' <summary>
    ''' Shows a print preview of the lookup grid, but only when the grid reports that printing is
    ''' available.
    ''' </summary>
    Private Sub rbGridPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbGridPrint.ItemClick
        If Not gridLookup.IsPrintingAvailable Then
            MessageBox.Show("The 'Printing Library is not found'.", "Error")
            Return
        End If

        gridLookup.ShowRibbonPrintPreview()

    End Sub

    Private Sub rbGridReset_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbGridReset.ItemClick
        Dim strPrompt As String = "Do you want to reset the Lookup grid to default settings?" & ControlChars.NewLine &
        ControlChars.NewLine & "WARNING: Any customization will be lost."

        If MessageBox.Show(strPrompt, "Reset Grid", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' Only a RESET marker is stored in the application settings here. The grid currently
            ' on screen keeps its layout, as the following message explains.
            SaveSetting("Maintenance Coordinator", "Purchase", "MainGrid", "RESET")
            MessageBox.Show("The default layout will be restored the next time the module is started. " & _
                            "Be sure to save it after it loads.", "Restore Lookup Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub rbGridSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbGridSave.ItemClick
        ' Writes the current lookup grid layout to the registry key held in regKey.
        gridLookup.MainView.SaveLayoutToRegistry(Me.regKey)
        MessageBox.Show("The Lookup Grid was saved and will be reapplied on next startup.", "Save Layout", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region " Help "

    Private Sub rbHelp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbHelp.ItemClick
        ' Opens the module's PDF manual from the HelpFiles folder under the application path.
        LaunchApp(AppPath() & "\HelpFiles\Purchasing and Receiving.pdf")
    End Sub

    Private Sub rbBrowseHelp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbBrowseHelp.ItemClick
        With OpenFileDialog
            .CheckPathExists = True
            .InitialDirectory = AppPath() & "\HelpFiles\"
            .FileName = "*.pdf"
            .Filter = "All Files (*.*)|*.*|PDF (*.pdf)|*.pdf"
            ' FilterIndex is 1-based, so 2 selects the PDF filter rather than All Files.
            .FilterIndex = 2
        End With

        If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            LaunchApp(OpenFileDialog.FileName)
        End If
    End Sub

#End Region

#Region " User's Rights "

    ''' <summary>
    ''' Maps each right flag onto the controls it governs. Admins skip the whole block, so every
    ''' control keeps its design-time state for them.
    ''' </summary>
    Private Sub ApplyUserRights()
        If Rt_Admin = False Then
            ' AllowUpdate follows the edit right, and the post-changes button follows AllowUpdate.
            AllowUpdate = Rt_Edit

            rbDBDelete.Enabled = Rt_Delete
            rbDBAddNew.Enabled = Rt_New
            rbAddNew.Enabled = Rt_New

            rbDBPostChanges.Enabled = AllowUpdate


            rmPrintDocuments.Enabled = Rt_Print
            rmPrintCurrent.Enabled = Rt_Print

            ' Some rights hide whole pages or groups with Visible, while others only disable
            ' single commands with Enabled.
            pageMail.Visible = Rt_Mail

            rpageGo.Visible = Rt_Edit
            pageReports.Visible = Rt_Reports

            nbPreviewCurrent.Enabled = Rt_Print
            nbPreviewRFQ.Visible = Rt_Print
            nbReceiveAll.Visible = Rt_Receive

            tabStatus.PageVisible = Rt_Status

            grpApproval.Enabled = Rt_Approve

            rbPurchasingSetup.Enabled = Rt_Setup
            rnManageSpecialFields.Enabled = Rt_User

            rbBudgets.Enabled = Rt_Budget

            rbReceiveAllItems.Enabled = Rt_Receive
            rbReceiveSelected.Enabled = Rt_Receive

            rmComments.Enabled = Rt_Edit
            rbGridSave.Enabled = Rt_Grid
            rbGridReset.Enabled = Rt_Grid

            rgRecords.Visible = Rt_Edit

            ' Inside this branch Rt_Admin is False, so these two commands are always disabled for
            ' non-admin users.
            rbUnderStock.Enabled = Rt_Admin
            rbBlanketPOs.Enabled = Rt_Admin

            btnAddPart.Enabled = Rt_Edit
            btnAddNonStock.Enabled = Rt_Edit
            btnCalculateTotal.Enabled = Rt_Edit
            btnEditLink.Enabled = Rt_Edit

            btnRemovePart.Enabled = Rt_Edit
            btnSaveItems.Enabled = Rt_Edit
            rbDocNotes.Enabled = Rt_Edit

            ' The attachments navigator is switched off for every non-admin user, whatever edit or
            ' delete rights they hold.
            SetDataNavigator(dataAttachments, False)

        End If
    End Sub

#End Region

#Region " Financial "

    ''' <summary>
    ''' Opens the quick-pick list for type 5020. The picked value comes back in the form's Tag and
    ''' goes into the payment method field.
    ''' </summary>
    Private Sub txtPaymentMethod_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtPaymentMethod.ButtonClick
        If Rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        frmPOQuick.LoadandConnect(5020, False)
        If frmPOQuick.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPaymentMethod.Text = CStr(frmPOQuick.Tag)
        End If
        frmPOQuick.Dispose()
    End Sub

    Private Sub txtPaymentMethod_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPaymentMethod.EditValueChanged

    End Sub

    Private Sub rbBtachReceive_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbBtachReceive.ItemClick
        ' Needs a current PO with at least one item. Either list being empty stops here with a
        ' message.
        If bsPurchase.Count <= 0 Or bsPOItems.Count <= 0 Then
            MessageBox.Show("The current document does not include any items being purchased.", "Batch Receive", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim cvMaster As DataRowView = CType(bsPurchase.Current, DataRowView)

        ' The dialog receives the PO's UniqueID as text together with its number.
        frmBatchReceive.LoadandConnect(cvMaster("UniqueID").ToString, cvMaster("PONum"))
        frmBatchReceive.ShowDialog()
        frmBatchReceive.Dispose()
        ' Items are reloaded after the dialog closes, so the grid shows what the batch receive
        ' changed.
        RefreshPOItems()

    End Sub

    Private Sub SbtnUsedOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SbtnUsedOn.Click
        If Rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        frmPOQuick.LoadandConnect(5024, False)
        If frmPOQuick.ShowDialog = Windows.Forms.DialogResult.OK Then
            cboUsedOn.Text = CStr(frmPOQuick.Tag)
            ' After a pick, the combo's list is refilled for the same type, and the picked text is
            ' set just before.
            FillPOQuick(cboUsedOn, 5024, True)
        End If
        frmPOQuick.Dispose()
    End Sub

    Private Sub btnDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartment.Click
        If Rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        frmPOQuick.LoadandConnect(5022, False)
        If frmPOQuick.ShowDialog = Windows.Forms.DialogResult.OK Then
            cboDepartment.Text = CStr(frmPOQuick.Tag)
            ' This works like the used-on picker, but for departments under type 5022.
            FillPOQuick(cboDepartment, 5022, True)
        End If
        frmPOQuick.Dispose()
    End Sub

    Private Sub calcTaxes_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles calcTaxes.ButtonClick
        If e.Button.Kind = ButtonPredefines.Up Then Exit Sub
    End Sub

#End Region

    Private Sub rbRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbRefresh.ItemClick
        RefreshData()
    End Sub

    Private Sub gridPOItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridPOItems.Click

    End Sub

    Private Sub gridPOItems_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridPOItems.MouseClick
        ' A right click on the items grid opens the popup menu at the cursor's screen position.
        If e.Button = Windows.Forms.MouseButtons.Right Then PopupMenu1.ShowPopup(Control.MousePosition)
    End Sub

    Private Sub rbItemResetGrid_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbItemResetGrid.ItemClick
        Dim strPrompt As String = "Do you want to reset the Purchase Items grid to default settings?" & ControlChars.NewLine &
                ControlChars.NewLine & "WARNING: Any customization will be lost."

        If MessageBox.Show(strPrompt, "Reset Grid", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' Stores a RESET marker for the items grid, under the same settings section as the
            ' lookup grid but in its own entry.
            SaveSetting("Maintenance Coordinator", "Purchase", "ItemsGrid", "RESET")
            MessageBox.Show("The default layout will be restored the next time the module is started. " &
                            "Be sure to save it after it loads.", "Restore Items Grid", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub

    Private Sub rbItemsSaveGridLayout_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbItemsSaveGridLayout.ItemClick
        ' Saves the items grid layout to the separate key held in regKeyItems.
        gridPOItems.MainView.SaveLayoutToRegistry(Me.regKeyItems)
        MessageBox.Show("The Items Grid was saved and will be reapplied on next startup.", "Save Layout", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub TabControl_TabIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl.TabIndexChanged
        RefreshInfo()
    End Sub


    ''' <summary>
    ''' Resumes binding on bsPurchase in case it was suspended, then repaints the tabs and both
    ''' layout controls. Resume Next lets each step run even if an earlier one fails.
    ''' </summary>
    Private Sub RefreshInfo()
        On Error Resume Next
        bsPurchase.ResumeBinding()
        tabDetails.Refresh()
        tabStatus.Refresh()

        LayoutControl2.Refresh()
        LayoutControl1.Refresh()
    End Sub

    Private Sub tabSpecial_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabSpecial.SelectedPageChanged
        bsPurchase.ResumeBinding()
        ' Binding is resumed before the record is redrawn, so the newly selected page shows
        ' current values.
        ShowPurchaseRecord()
    End Sub

    Private Sub cboCostCenter_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cboCostCenter.ButtonClick
        If bsPurchase.Count <= 0 Then Exit Sub
        Dim CurrentRecord As DataRowView = CType(bsPurchase.Current, DataRowView)

    End Sub

    ''' <summary>
    ''' When the carrier dropdown closes, its text is set back to the Carrier value stored on the
    ''' current record, if that value is not NULL.
    ''' </summary>
    Private Sub cboCarrier_CloseUp(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles cboCarrier.CloseUp
        Dim cvMaster As DataRowView
        If bsPurchase.Count <= 0 Then Exit Sub
        cvMaster = CType(bsPurchase.Current, DataRowView)

        If Not IsDBNull(cvMaster("Carrier")) Then
            cboCarrier.Text = cvMaster("Carrier").ToString
        End If
    End Sub


    ''' <summary>
    ''' Builds an information box with the module name, the executable path, both connection strings
    ''' from the settings, and the file's last write time, shown as the build time.
    ''' </summary>
    Private Sub ShowAbout()
        On Error Resume Next

        Dim strTitle As String = "Purchasings and Receiving"
        Dim strFile As String = AppPath() & "\" & "ElleRia.exe"
        Dim FileDate As Date = System.IO.File.GetLastWriteTime(strFile)
        Dim strMsg As String = "About Maintenance Coordinator NET" & ControlChars.NewLine &
                           ControlChars.NewLine & "Current Module: " & strTitle & ControlChars.NewLine & ControlChars.NewLine
        strMsg = strMsg & "Executable path: " & strFile & ControlChars.NewLine & ControlChars.NewLine
        strMsg = strMsg & "Purchasing Connection: " & ControlChars.NewLine & My.Settings.MCBuyConnectionString & ControlChars.NewLine & ControlChars.NewLine
        strMsg = strMsg & "Main Connection: " & ControlChars.NewLine & My.Settings.EvvaRixConnectionString & ControlChars.NewLine & ControlChars.NewLine
        strMsg = strMsg & "Last Build: " & FormatDateTime(FileDate, DateFormat.GeneralDate)

        MessageBox.Show(strMsg, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub rbAbout_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbAbout.ItemClick
        ShowAbout()
    End Sub

    ''' <summary>
    ''' The Close-kind button lets an admin rename the document number. Any other button checks
    ''' whether the current number is unique.
    ''' </summary>
    Private Sub txtPONum_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtPONum.ButtonClick
        Dim strPrompt As String
        Dim strInput As String
        Dim cvMaster As DataRowView
        If bsPurchase.Count < 1 Then Exit Sub

        If e.Button.Kind = ButtonPredefines.Close Then
            If Rt_Admin = False Then
                MessageBox.Show("You must have 'Admin Rights' to use this option. Access denied.", "Edit Document Number", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            strPrompt = "Please edit the document number in the space below and then click OK."
            strInput = InputBox(strPrompt, "Edit Document Number", Trim(txtPONum.Text))

            If Trim(strInput) <> "" Then
                ' Length is measured before trimming and capped at 20 characters. For example, a
                ' 25-character entry keeps its first 20 characters, and any spaces left at its
                ' ends are trimmed when it is stored.
                If Len(strInput) > 20 Then
                    strInput = Mid(strInput, 1, 20)
                    MessageBox.Show("The document number field can only have a max. length of 20 characters. It's been shorten to fit this limitation.", "Edit Document Number", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

                cvMaster = CType(bsPurchase.Current, DataRowView)
                txtPONum.Text = Trim(strInput)
                ' The text box and the underlying row both get the new number, and SavePO then
                ' writes the header.
                cvMaster("PONum") = Trim(strInput)
                SavePO()
            End If
        Else
            cvMaster = CType(bsPurchase.Current, DataRowView)
            ' The check gets both the number and the record's UniqueID.
            If UniquePO(txtPONum.Text, CType(cvMaster("UniqueID"), Guid), True) = True Then
                MessageBox.Show("The current PO number appears to be unique!", "Check PO Number", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("The current PO number IS NOT unique!", "Check PO Number", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If


    End Sub

#Region " Reset "

    ''' <summary>
    ''' Redraws the bound controls and then shows the current purchase record again, with a wait
    ''' cursor while this runs.
    ''' </summary>
    Private Sub rbReloadPO_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbReloadPO.ItemClick
        Me.Cursor = Cursors.WaitCursor
        RefreshInfo()
        ShowPurchaseRecord()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
