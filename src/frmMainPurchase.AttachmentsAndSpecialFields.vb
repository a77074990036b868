' Event handlers and helpers on the purchase form cover exporting a document to a file, emailing
' an approval notice, editing the current document's attachment rows, special field groups, user
' field lookups and several ribbon and nav-bar commands. Adding an attachment takes two events:
' the binding source's AddingNew sets AddingRecord, and the next PositionChanged calls
' AddAttachment. AddAttachment fills the new current row from the frmAttachments dialog and saves
' it through taAttachments. Most editing actions first check rt_Edit and call NotAllowed when it
' is False. Special field rows are linked to the current purchase row through ParentUID, which
' matches the purchase's UniqueID.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports System.ComponentModel
Imports sstMainLookups
Imports SSTMail
Partial Public Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' DocType picks the print routine that writes the file: 0 requisition, 1 purchase order, 2
    ''' quotation request. Any other value writes nothing but still tries to open the chosen path.
    ''' The proposed file name is "Purchase Document" unless the current purchase row has a PONum.
    ''' For example, a PONum of 1234 makes the dialog propose 1234.
    ''' </summary>
    Private Sub ExportDocument(ByVal DocType As Short)
        Dim sFilter As String
        Dim sFileName As String = "Purchase Document"

        ' The pieces are description|pattern pairs, and the trailing bar on each piece joins it to
        ' the next. The chosen filter index is never read; only the chosen path goes to the print
        ' routine.
        sFilter = "Adobe PDF|*.pdf|Rich Text Format|*.rtf|"
        sFilter &= "Open XML Word|*.docx|HTML|*.htm|Enhanced Metafile|*.emf|Tiff image|*.tiff|Png image|*.png|"
        sFilter &= "Jpeg image|*.jpg|Gif image|*.gif|Bmp image|*.bmp"

        Try
            ' Reading the current row sits inside Try so a failure, such as no current row, shows
            ' the message and returns before the save dialog opens.
            Dim x As DataRowView = bsPurchase.Current
            If IsDBNull(x.Item("PONum")) = False Then sFileName = x.Item("PONum")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        With SaveDialog
            .FileName = sFileName
            .Filter = sFilter
            .Title = "Export Purchase Document"
        End With

        If SaveDialog.ShowDialog = DialogResult.OK Then
            Dim sPathName As String = SaveDialog.FileName

            ' The wait cursor covers the print call, and the reset below runs whether or not the
            ' dialog was accepted.
            Me.Cursor = Cursors.WaitCursor
            Select Case DocType
                Case 0
                    ' The last argument is the output path; the three False flags are passed the
                    ' same way for every document type.
                    PrintRequisition(POGuid, False, False, False, sPathName)
                Case 1
                    PrintPurchaseOrder(POGuid, False, False, False, sPathName)
                Case 2
                    PrintQuotationRequest(POGuid, False, False, False, sPathName)
            End Select

            'display complete document for procession
            Try
                ' The Process object only holds the file name; LaunchApp receives the path string,
                ' and this Process is never started.
                Dim oSendMail As System.Diagnostics.Process
                oSendMail = New System.Diagnostics.Process()
                oSendMail.StartInfo.FileName = SaveDialog.FileName
                LaunchApp(oSendMail.StartInfo.FileName)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Export File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The export always runs as a quotation request (type 2), and only when bsPurchase has at
    ''' least one row.
    ''' </summary>
    Private Sub rbExportRFQ_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbExportRFQ.ItemClick
        'export purchase document
        If bsPurchase.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor

            Dim x As DataRowView = bsPurchase.Current

            ExportDocument(2)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' The settings come from the registry through GetSetting, under the application name
    ''' "Maintenance Coordinator" and the section "Purchasing". Mail goes out only when a purchase
    ''' row exists and the "Approval Email" value is not blank.
    ''' </summary>
    Private Sub rbSendApprovalEmail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbSendApprovalEmail.ItemClick
        Dim sSendTo As String = GetSetting("Maintenance Coordinator", "Purchasing", "New PO Email", "False")
        Dim sDefText As String = "There is a purchase document ready for your approval."
        Dim sMsg As String = sDefText
        Dim sApproval As String = GetSetting("Maintenance Coordinator", "Purchasing", "Approval Email", "")

        'send an email to designated approval email address stored in the registry, if any
        If bsPurchase.Count > 0 And Trim(sApproval) <> "" Then
            Dim x As DataRowView = bsPurchase.Current
            ' The default sentence is both the subject and the first line of the body. With a
            ' PONum of 100, the body becomes that sentence, a line break, then "Document No: 100".
            If IsDBNull(x.Item("PONum")) = False Then sMsg += ControlChars.NewLine + "Document No: " + x.Item("PONum")

            Dim oMail As New clsMail
            If Trim(sApproval) <> "" Then
                ' The confirmation alert appears only when sendMail returns 1; any other result is
                ' silent.
                If oMail.sendMail(POData.MainConnect, sApproval, sDefText, sMsg, "", "") = 1 Then
                    Dim sDone As String = "Approval Notice sent to:" & ControlChars.NewLine & sApproval
                    ShowAlertWindow("Approval Email Sent", sDone, "Approval Email Sent")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The dialog opens with the current attachment's Link and Description filled in. On OK, both
    ''' values and ParentID = POGuid are written back to the row. This method does not call
    ''' taAttachments.Update; the attachments navigator's EndEdit button sends the change to the
    ''' database.
    ''' </summary>
    Private Sub btnEditLink_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEditLink.Click
        If rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        If bsAttachments.Count < 1 Then Exit Sub

        Dim x As DataRowView = bsAttachments.Current
        Dim sFileName As String = x.Item("Link")

        With frmAttachments
            .txtAttachPath.Text = x.Item("Link")
            If IsDBNull(x.Item("Description")) = False Then .txtAttachDescription.Text = x.Item("Description")
        End With

        If frmAttachments.ShowDialog = DialogResult.OK Then
            x.Item("Link") = frmAttachments.txtAttachPath.Text
            x.Item("Description") = frmAttachments.txtAttachDescription.Text
            x.Item("ParentID") = POGuid
        End If

        ' Disposing the default instance means the next use of frmAttachments creates a fresh form
        ' with empty fields.
        frmAttachments.Dispose()
    End Sub

    ''' <summary>
    ''' There is no rt_Edit check here, so users without edit rights can still open an attachment.
    ''' </summary>
    Private Sub btnOpenLink_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpenLink.Click
        If bsAttachments.Count < 1 Then Exit Sub

        Dim x As DataRowView = bsAttachments.Current
        Dim sFileName As String = x.Item("Link")

        LaunchApp(sFileName)

    End Sub

    ''' <summary>
    ''' Both navigator paths require a purchase row. Remove is taken over by RemoveAttachment
    ''' through e.Handled, so the confirmation and the database delete happen there. Other buttons
    ''' keep their default behavior, so Append raises AddingNew and starts the AddAttachment path.
    ''' </summary>
    Private Sub dataAttachments_ButtonClick(ByVal sender As Object, ByVal e As NavigatorButtonClickEventArgs) Handles dataAttachments.ButtonClick
        If bsPurchase.Count < 1 Then Exit Sub

        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            e.Handled = True
            RemoveAttachment()

        ElseIf e.Button.ButtonType = NavigatorButtonType.EndEdit Then
            If rt_Edit = False Then Exit Sub

            Try
                bsAttachments.EndEdit()
                ' Update sends every pending change in the Attachments table, not only the current
                ' row.
                taAttachments.Update(MCBuyDataSet.Attachments)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Save Attachment Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' AddAttachment runs only from PositionChanged after AddingNew has set the flag, so
    ''' bsAttachments.Current is the freshly added row. On OK it gets a new AttachID, the dialog's
    ''' Link and Description, and ParentID = POGuid, then it is committed and saved at once. On
    ''' Cancel nothing is written into the row.
    ''' </summary>
    Private Sub AddAttachment()
        If rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        If AddingRecord = False Then Exit Sub
        AddingRecord = False ' before the dialog: committing the new row moves the position again (Mono)

        If frmAttachments.ShowDialog = DialogResult.OK Then
            Try
                Dim m_Comp As DataRowView
                m_Comp = bsAttachments.Current
                m_Comp.Item("AttachID") = System.Guid.NewGuid
                m_Comp.Item("Link") = frmAttachments.txtAttachPath.Text
                m_Comp.Item("Description") = frmAttachments.txtAttachDescription.Text
                m_Comp.Item("ParentID") = POGuid

                bsAttachments.EndEdit()
                taAttachments.Update(MCBuyDataSet.Attachments)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Add Attachment Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If
        frmAttachments.Dispose()
        AddingRecord = False
    End Sub

    ''' <summary>
    ''' AttachID is read before RemoveCurrent because the row is deleted afterwards. The database
    ''' delete then uses that captured guid. If the user answers No, neither the binding source nor
    ''' the database changes.
    ''' </summary>
    Private Sub RemoveAttachment()
        If rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        If bsAttachments.Count < 1 Then Exit Sub

        Dim x As DataRowView = bsAttachments.Current
        Dim sGuid As Guid = x.Item("AttachID")
        ' Mid keeps at most the first 100 characters. A 250-character path shows only its first
        ' 100; a shorter link shows whole.
        Dim sShortLink As String = Mid(x.Item("Link"), 1, 100)
        Dim sMsg As String = "Do you really want to delete the selected attachment?" & ControlChars.NewLine & ControlChars.NewLine & sShortLink

        Try
            If MessageBox.Show(sMsg, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                bsAttachments.RemoveCurrent()
                POData.DeleteAttachment(sGuid)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Remove Attachment Record Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Only the flag is set here. The new row is filled once it becomes Current, in the
    ''' PositionChanged handler below.
    ''' </summary>
    Private Sub bsAttachments_AddingNew1(ByVal sender As Object, ByVal e As AddingNewEventArgs) Handles bsAttachments.AddingNew
        AddingRecord = True
    End Sub

    Private Sub bsAttachments_PositionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles bsAttachments.PositionChanged
        If AddingRecord = True Then
            AddAttachment()
        End If
    End Sub

    Private Sub rbClipPaste_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbClipPaste.ItemClick

    End Sub
    Private Sub rbClipCut_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbClipCut.ItemClick
        ClipEdit(Me.ActiveControl, 1)      '1 - cut
    End Sub

    Private Sub rbClipCopy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbClipCopy.ItemClick
        ClipEdit(Me.ActiveControl, 2)      '2 - copy
    End Sub
    Private Sub rbAddNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbAddNew.ItemClick
        dataActions("AddNew")
    End Sub
    ''' <summary>
    ''' Unlike the other commands, a user without edit rights is turned away silently, with no
    ''' NotAllowed message.
    ''' </summary>
    Private Sub rbSaveChanges_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbSaveChanges.ItemClick
        If rt_Edit = False Then
            Exit Sub
        Else
            SaveChanges()
        End If

    End Sub
    Private Sub btnSelShipTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelShipTo.Click
        If rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        ' The ship-to dialog returns the chosen address text in its Tag.
        If frmShipTo.ShowDialog = DialogResult.OK Then
            txtShipTo.Text = frmShipTo.Tag
        End If
        frmShipTo.Dispose()
    End Sub

    ''' <summary>
    ''' Find toggles GridView2's find panel. When showing it, the handler first switches to
    ''' tabLookup so the grid is visible.
    ''' </summary>
    Private Sub rbFind_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbFind.ItemClick
        With GridView2
            If .IsFindPanelVisible = True Then
                .HideFindPanel()
            Else
                TabControl.SelectedTabPage = tabLookup
                .ShowFindPanel()
            End If
        End With
    End Sub

    Private Sub ckFilterRow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFilterRow.CheckedChanged
        GridView2.OptionsView.ShowAutoFilterRow = ckFilterRow.Checked
    End Sub

    Private Sub ckShowGrouping_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckShowGrouping.CheckedChanged
        GridView2.OptionsView.ShowGroupPanel = ckShowGrouping.Checked
    End Sub

    ''' <summary>
    ''' The requester lookup uses connMain, while the buyer lookup uses POData.MainConnect. After a
    ''' selection, EmployeeName(recUID) is compared with the returned name. A mismatch only raises a
    ''' warning, and the selection is still assigned.
    ''' </summary>
    Private Sub txtRequester_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtRequester.ButtonClick
        If rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If


        If bsPurchase.Count < 1 Then Exit Sub

        Dim oEmployees As New clsLookups
        If oEmployees.ShowEmployees(connMain, False, False, "") = 1 Then
            Dim sCompare As String = EmployeeName(oEmployees.recUID)
            If sCompare <> oEmployees.recName Then
                Dim sErr As String = "There was a problem assigning the employee record." & ControlChars.NewLine
                sErr &= oEmployees.recName & " was selected, but "
                sErr &= sCompare & " was asssigned."
                MessageBox.Show(sErr, "Assign Employee", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            ' Tag keeps the employee UID and Text shows the name.
            txtRequester.Tag = oEmployees.recUID
            txtRequester.Text = oEmployees.recName

            'attach requester to purchasing document
            Try
                Dim m_Comp As DataRowView
                m_Comp = bsPurchase.Current
                ' RequesterID is written to the current purchase row in memory; saving the
                ' purchase happens elsewhere, such as in SavePO.
                m_Comp.Item("RequesterID") = oEmployees.recUID
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Add Requester", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

        End If
        oEmployees = Nothing
    End Sub

    ''' <summary>
    ''' The buyer selection only updates the editor's Tag and Text. Unlike the requester, no
    ''' purchase row is written and no bsPurchase.Count check is made.
    ''' </summary>
    Private Sub txtBuyer_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtBuyer.ButtonClick
        If rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        Dim oEmployees As New clsLookups
        If oEmployees.ShowEmployees(POData.MainConnect, False, False, "") = 1 Then
            txtBuyer.Tag = oEmployees.recUID
            txtBuyer.Text = oEmployees.recName
        End If
        oEmployees = Nothing
    End Sub

    Private Sub rbManageCurrentFields_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbManageCurrentFields.ItemClick
        'manage the special fields assigned to the item
        If bsSpecial.Count > 0 Then
            Dim x As DataRowView = bsSpecial.Current
            ' frmSpecialFields is loaded with the UniqueID of the current special row, not of the
            ' purchase row. The list is reloaded only if the dialog returns OK.
            frmSpecialFields.LoadandConnect(x.Item("UniqueID").ToString)
            If frmSpecialFields.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                RefreshSpecial()
            End If
        Else
            MessageBox.Show("There are no special fields assigned to the current document.", "Manage Special", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub rbSpecialLists_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles rbSpecialLists.ItemClick
        ' The groups editor is opened for ModuleNo, and its dialog result is ignored.
        frmSpecialGroups.LoadandConnect(ModuleNo)
        frmSpecialGroups.ShowDialog()
        frmSpecialGroups.Dispose()
    End Sub

    ''' <summary>
    ''' The whole Special table is refilled, then the view is filtered to the current purchase. The
    ''' filter compares ParentUID with the text form of the purchase's UniqueID in single quotes.
    ''' </summary>
    Private Sub RefreshSpecial()
        If bsPurchase.Count > 0 Then
            taSpecial.Fill(MCBuyDataSet.Special)
            Dim x As DataRowView = bsPurchase.Current
            bsSpecial.Filter = "ParentUID = '" & x.Item("UniqueID").ToString & "'"
        End If

    End Sub

    ''' <summary>
    ''' Answering No to Remove cancels the navigator's delete; Yes lets it remove the row locally
    ''' until EndEdit saves. Append is replaced by NewSpecialFields(True), which fills the new row
    ''' from a chosen group. EndEdit saves through SaveSpecials.
    ''' </summary>
    Private Sub dataSpecial_ButtonClick(ByVal sender As Object, ByVal e As NavigatorButtonClickEventArgs) Handles dataSpecial.ButtonClick
        If bsPurchase.Count < 1 Then Exit Sub

        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            If MessageBox.Show("Do you want to remove the selected Special record?", "Delete Record", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                e.Handled = True
            End If
        ElseIf e.Button.ButtonType = NavigatorButtonType.Append Then
            e.Handled = True
            NewSpecialFields(True)
        ElseIf e.Button.ButtonType = NavigatorButtonType.EndEdit Then
            SaveSpecials()
        End If

    End Sub

    ''' <summary>
    ''' bsSpecial.Count counts the filtered view, so Update runs only when the current document
    ''' shows at least one special row. Without edit rights the call returns silently.
    ''' </summary>
    Private Sub SaveSpecials()
        If rt_Edit = False Then Exit Sub

        If bsSpecial.Count > 0 Then
            Try
                bsSpecial.EndEdit()
                taSpecial.Update(MCBuyDataSet.Special)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Save Specials Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

#Region " New Special Fields "
    ''' <summary>
    ''' NewSpecialFields copies the group name and the eight titles of the group chosen in
    ''' frmSpecialGroups. With AddRec True, it adds a row with a new UniqueID and sets ParentUID to
    ''' the current purchase's UniqueID. With False, it overwrites the titles of the current special
    ''' row and keeps its IDs. A current purchase row is required.
    ''' </summary>
    Private Sub NewSpecialFields(Optional ByVal AddRec As Boolean = True)
        'select the user lists based on the task type
        Dim x As DataRowView = bsPurchase.Current
        Dim nTaskGuid As Guid = x.Item("UniqueID")

        If frmSpecialGroups.ShowDialog = DialogResult.OK Then
            'user selected a group of fields
            Dim y As DataRowView = frmSpecialGroups.bsSpecial.Current
            ' Only a null GroupName aborts; null titles are copied as they are.
            If IsDBNull(y.Item("GroupName")) = True Then
                MessageBox.Show("Blank group title. Action aborted", "Special Fields", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim nSpecialGuid As Guid = Guid.NewGuid

            Try
                If AddRec = True Then bsSpecial.AddNew()
                Dim z As DataRowView = bsSpecial.Current
                If AddRec = True Then
                    z.Item("UniqueID") = nSpecialGuid
                    z.Item("ParentUID") = nTaskGuid
                End If
                z.Item("GroupName") = y.Item("GroupName")
                z.Item("Title1") = y.Item("Title1")
                z.Item("Title2") = y.Item("Title2")
                z.Item("Title3") = y.Item("Title3")
                z.Item("Title4") = y.Item("Title4")
                z.Item("Title5") = y.Item("Title5")
                z.Item("Title6") = y.Item("Title6")
                z.Item("Title7") = y.Item("Title7")
                z.Item("Title8") = y.Item("Title8")
                ' EndEdit commits the row to the DataTable only; the database is updated later
                ' through SaveSpecials.
                z.EndEdit()
            Catch ex As Exception
                Dim sError As String = "Add New Record Error" & vbCrLf & vbCrLf & ex.Message

                sError = "Adding New Special Record Error:" & vbCrLf
                sError &= ex.Message & vbCrLf & vbCrLf
                sError &= "Module: frmClients" & vbCrLf
                sError &= "Routine: New Special Fields"

                MessageBox.Show(sError, "Execution Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' The filter is reapplied with the purchase's UniqueID, so the view shows this
            ' document's special rows, including one just added.
            bsSpecial.Filter = "ParentUID = '" & nTaskGuid.ToString & "'"
            bsSpecial.ResumeBinding()
            Me.Cursor = Cursors.Default
        End If

        frmSpecialGroups.Dispose()
    End Sub
#End Region

    ''' <summary>
    ''' The setup form opens in user-field editing mode. On OK, its User1 to User4 captions are
    ''' copied into the four labels on this form.
    ''' </summary>
    Private Sub btnManageUserFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManageUserFields.Click
        frmPOSetup.EditUserFields()
        If frmPOSetup.ShowDialog = DialogResult.OK Then
            Dim x As DataRowView = frmPOSetup.bsPOSetup.Current
            lblUser1.Text = x.Item("User1")
            lblUser2.Text = x.Item("User2")
            lblUser3.Text = x.Item("User3")
            lblUser4.Text = x.Item("User4")
        End If
        frmPOSetup.Dispose()
    End Sub

    Private Sub nbPreviewCurrent_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbPreviewCurrent.LinkClicked
        ' False previews the current document; the RFQ link below passes True.
        PreviewDocument(False)
    End Sub

    Private Sub nbDefaultSort_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbDefaultSort.LinkClicked
        RefreshData()
    End Sub

    Private Sub nbFilterWizard_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbFilterWizard.LinkClicked
        FilterWizard()
    End Sub

    Private Sub nbPreviewRFQ_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbPreviewRFQ.LinkClicked
        PreviewDocument(True)


    End Sub

    Private Sub nbReceiveAll_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbReceiveAll.LinkClicked
        ReceiveAllItems()


    End Sub

    ''' <summary>
    ''' InputBox returns an empty string on Cancel, so Cancel and blank input both leave the caption
    ''' unchanged. Other input is cut to 25 characters; for example, a 30-character title keeps its
    ''' first 25.
    ''' </summary>
    Private Sub EditSpecial(ByVal UserLabel As LayoutControlItem)
        Dim sOld As String = UserLabel.Text
        Dim sNew As String

        sNew = InputBox("Edit the special user field title in the space provided and then click OK.", "Edit Special Field", sOld)
        If Trim(sNew) <> "" Then
            sNew = Mid(sNew, 1, 25)

            UserLabel.Text = sNew
            UserLabel.Update()
        End If
    End Sub

    Private Sub lblField1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblField1.DoubleClick

    End Sub


    Private Sub txtRequester_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRequester.EditValueChanged

    End Sub

    ''' <summary>
    ''' Each user field opens frmPOQuick with its own list number (5010, 5012, 5014, 5016) and takes
    ''' the chosen text from the form's Tag on OK.
    ''' </summary>
    Private Sub txtUser1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtUser1.ButtonClick
        If rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        frmPOQuick.LoadandConnect(5010, False)
        If frmPOQuick.ShowDialog = DialogResult.OK Then
            txtUser1.Text = frmPOQuick.Tag
        End If
        frmPOQuick.Dispose()
    End Sub

    Private Sub txtUser2_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtUser2.ButtonClick
        If rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        frmPOQuick.LoadandConnect(5012, False)
        If frmPOQuick.ShowDialog = DialogResult.OK Then
            txtUser2.Text = frmPOQuick.Tag
        End If
        frmPOQuick.Dispose()
    End Sub

    Private Sub txtUser3_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtUser3.ButtonClick
        If rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        frmPOQuick.LoadandConnect(5014, False)
        If frmPOQuick.ShowDialog = DialogResult.OK Then
            txtUser3.Text = frmPOQuick.Tag
        End If
        frmPOQuick.Dispose()
    End Sub

    ''' <summary>
    ''' This field reacts to any click on the editor, not to its button as the other three do.
    ''' </summary>
    Private Sub txtUser4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUser4.Click
        If rt_Edit = False Then
            NotAllowed()
            Exit Sub
        End If

        frmPOQuick.LoadandConnect(5016, False)
        If frmPOQuick.ShowDialog = DialogResult.OK Then
            txtUser4.Text = frmPOQuick.Tag
        End If
        frmPOQuick.Dispose()
    End Sub

    Public Sub ShowAlertWindow(ByVal caption As String, ByVal text As String, Optional ByVal hotText As String = "")
        ' The alert is owned by this form, and hotText is its clickable line.
        AlertControl1.Show(Me, caption, text, hotText)
        Beep()
        AlertControl1.Dispose()
    End Sub

    ''' <summary>
    ''' With ContinueUpdateOnError True, a failing row is marked with an error while the other rows
    ''' are still sent, so the catch mostly sees errors outside row updates. ResetBindings(False)
    ''' refreshes the bound controls' values without rereading the schema.
    ''' </summary>
    Private Sub SavePO()
        If rt_Edit = False Then Exit Sub

        Try
            taPurchase.Adapter.ContinueUpdateOnError = True
            bsPurchase.EndEdit()
            taPurchase.Update(MCBuyDataSet.Purchase)
            bsPurchase.ResetBindings(False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save PO", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
