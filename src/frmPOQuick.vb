' Lets the user pick, add, delete and save quick-entry lookup items for purchase orders, all
' stored in one POQuick table and told apart by an ItemType code. LoadandConnect fills the table,
' filters the binding source to one code and sets the heading, so it runs before the user works in
' the form. New names pass from an input prompt to AddNewItem through New_Title and the
' AddingRecord flag, across the binding source's AddingNew and CurrentChanged events. DelItem
' deletes straight in the database and DeleteRecord then accepts the local row. OK hands the
' chosen row back through Tag properties and hides the form.
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Data.SqlClient


Public Class frmPOQuick

    'These Codes should match the distinct classlist in the Data source
    Const PO_Class As Short = 5000
    Const PO_CostCenter As Short = 5002
    Const PO_Carrier As Short = 5004
    Const PO_Terms As Short = 5006
    Const PO_FOB As Short = 5008
    ''' <summary>
    ''' The four User codes have no Case in LoadandConnect, so they get the generic Case Else
    ''' heading and default title.
    ''' </summary>
    Const PO_User1 As Short = 5010
    Const PO_User2 As Short = 5012
    Const PO_User3 As Short = 5014
    Const PO_User4 As Short = 5016
    Const PO_Project As Short = 5018
    Const PO_Payment As Short = 5020
    Const PO_Depart As Short = 5022
    Const PO_UsedOn As Short = 5024
    ''' <summary>
    ''' The ItemType code this dialog was opened for; it filters the list and is written into each
    ''' new row.
    ''' </summary>
    Private QkType As Short
    Dim AddingRecord As Boolean = False
    Dim Qwk_Title As String
    Dim New_Title As String
    ''' <summary>
    ''' Used both as the input prompt's title and as its prefilled text.
    ''' </summary>
    Dim DefaultTitle As String
    ''' <summary>
    ''' Set by edits and additions and cleared by a save or cancel; closing and OK ask for
    ''' confirmation while it is True.
    ''' </summary>
    Dim HasChanges As Boolean = False

    Private Sub frmPOQuick_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If HasChanges Then
            ' Button2 (No) is the default, so pressing Enter keeps the form open.
            If MessageBox.Show("You have unsaved changes. Do you still want to exit?", "Unsaved Information", _
                         MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                         MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then e.Cancel = True

        End If
    End Sub

    Private Sub frmPOQuick_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        taPOQuick.Fill(MCBuyDataSet.POQuick)
    End Sub

    Public Sub LoadandConnect(ByVal QuickType As Short, Optional ByVal dialogReadOnly As Boolean = False)

        QkType = QuickType
        taPOQuick.Fill(MCBuyDataSet.POQuick)
        ' For example, QuickType 5006 gives the filter "ItemType = 5006", so only payment-terms
        ' rows are shown.
        bsPOQuick.Filter = "ItemType = " & QuickType
        bsPOQuick.Sort = "QItem"

        'now set the form labels
        Select Case QkType
            Case PO_Class
                lblType.Text = "      Classifications"
                lblType.ImageIndex = 3
                DefaultTitle = "New Clasifcation"
            Case PO_Carrier
                lblType.Text = "      Carriers"
                lblType.ImageIndex = 8
                DefaultTitle = "New Carrier"
            Case PO_CostCenter
                lblType.Text = "      Cost Centers"
                lblType.ImageIndex = 9
                DefaultTitle = "New Cost Center"
            Case PO_FOB
                lblType.Text = "      Freight On Board"
                DefaultTitle = "New FOB"
                lblType.ImageIndex = 7
            Case PO_Terms
                lblType.Text = "      Payment Terms"
                DefaultTitle = "New Terms"
                lblType.ImageIndex = 6

            Case PO_Project
                lblType.Text = "      Projects"
                DefaultTitle = "New Project"
                lblType.ImageIndex = 4
            Case PO_Payment
                lblType.Text = "      Payment Methods"
                DefaultTitle = "New Item"
                lblType.ImageIndex = 10
            Case PO_Depart
                lblType.Text = "      Departments"
                DefaultTitle = "New Department"
                lblType.ImageIndex = 2
            Case PO_UsedOn
                lblType.Text = "      Used On"
                DefaultTitle = "New Use"
                lblType.ImageIndex = 11
            Case Else
                lblType.Text = "      Quick Entry Items"
                DefaultTitle = "New Item"
                lblType.ImageIndex = 2
        End Select
        ' Only the navigator's edit buttons are hidden; the separate add, remove and save buttons
        ' are left as they are.
        If dialogReadOnly Then
            With dataQuick.Buttons
                .Remove.Visible = False
                .Append.Visible = False
                .EndEdit.Visible = False
                .CancelEdit.Visible = False
            End With
        End If

    End Sub

    Private Sub dataQuick_ButtonClick1(sender As System.Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles dataQuick.ButtonClick
        ' Remove is marked handled so the navigator does not delete the row on its own;
        ' DeleteRecord asks first and deletes it in the database.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            e.Handled = True
            DeleteRecord()
        Else
            If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Append Then
                Dim NewName As String
                ' Cancelling the prompt or entering only spaces marks the click as handled, so no
                ' empty row is appended.
                NewName = InputBox("Enter your new quick item in the space provided and click OK.", DefaultTitle, DefaultTitle)
                If Trim(NewName) = "" Then
                    e.Handled = True
                    Exit Sub
                End If
                ' Names are cut to 30 characters; a 45-character entry keeps its first 30. The
                ' event is left unhandled, so the navigator appends a row, which raises AddingNew
                ' and then CurrentChanged, and AddNewItem fills that row from New_Title.
                New_Title = Mid(NewName, 1, 30)

                HasChanges = True
            Else
                If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.EndEdit Then
                    Try
                        bsPOQuick.EndEdit()
                        taPOQuick.Update(MCBuyDataSet.POQuick)
                        HasChanges = False
                    Catch exp As Exception
                        MessageBox.Show(exp.Message, "Update Record Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.CancelEdit Then

                        ' Only the flag is cleared; the click is left unhandled, so the navigator
                        ' still performs its own cancel.
                        HasChanges = False

                    Else
                        ' Navigation buttons fall through to the navigator's default behaviour.
                        Exit Sub
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub AddNewItem()   'Call once the new name is entered to add to the data table

        Dim drV As DataRowView
        Dim newAssignID As Guid
        ' Cleared first, so the CurrentChanged events raised by EndEdit and Fill below do not
        ' re-enter this method.
        AddingRecord = False
        Try
            ' The current row is the one AddNew just created.
            drV = CType(bsPOQuick.Current, DataRowView)

            newAssignID = Guid.NewGuid()
            drV("AssignID") = newAssignID
            drV("QItem") = New_Title
            drV("ItemType") = QkType

            bsPOQuick.EndEdit()
            ' The new row is written to the database at once, without waiting for a save.
            taPOQuick.Update(MCBuyDataSet.POQuick)
            'Changing the data sources like this prevents blanking out the datagrid display after an AddNew operation
            gridQuickAssign.DataSource = Nothing
            taPOQuick.Fill(MCBuyDataSet.POQuick)
            gridQuickAssign.DataSource = bsPOQuick
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Add Item Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub bsPOQuick_AddingNew(sender As System.Object, e As System.ComponentModel.AddingNewEventArgs) Handles bsPOQuick.AddingNew
        AddingRecord = True
    End Sub

    Private Sub bsPOQuick_CurrentChanged(sender As System.Object, e As System.EventArgs) Handles bsPOQuick.CurrentChanged
        If AddingRecord Then
            AddNewItem()
        End If
    End Sub

    Private Sub DeleteRecord()    'Deletes the current record in the table
        Dim Msg As String

        ' Nothing happens when the list is empty.
        Dim KillRecord As DataRowView = bsPOQuick.Current
        If KillRecord Is Nothing Then Exit Sub
        'Get some values from the record been deleted first
        Dim Name As String = KillRecord("QItem")
        Dim quickType As Short = KillRecord("ItemType")

        Msg = "Do you really want to delete the selected item?" & _
                    ControlChars.CrLf & ControlChars.CrLf & Name

        Try
            If MessageBox.Show(Msg, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                bsPOQuick.RemoveCurrent()
                ' DelItem deletes by AssignID directly in the database, while RemoveCurrent has
                ' only marked the local row.
                Dim OK As Boolean = DelItem(KillRecord("AssignID").ToString, KillRecord("ItemType"))
                If OK Then KillRecord.Row.AcceptChanges() ' DelItem has deleted it in the database, so Update must not delete it again
            End If

        Catch exp As Exception
            MessageBox.Show(exp.Message, "Delete Record Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Function DelItem(ByVal ItemID As String, ByVal quickType As Short) As Boolean
        Dim delRow As DataRow
        Dim DelOK As Boolean = False
        Me.Cursor = Cursors.WaitCursor
        Dim ConStr As String = POData.POConnect
        ' The select loads the matching row into a separate DataTable. If it finds no row, Rows(0)
        ' throws before the delete runs, and DeleteRecord's handler shows the message.
        Dim SQL As String = "SELECT AssignID FROM POQuick WHERE AssignID = @ItemID_sel"
        Dim SQLDelete As String = "DELETE POQuick WHERE AssignID = @ItemID_del"
        Dim DA As New SqlDataAdapter(SQL, ConStr)
        Dim SqlDs As New DataTable("POQuick")
        Dim Con As New SqlConnection(ConStr)
        Dim DelCommand As New SqlCommand(SQLDelete, Con)

        DA.SelectCommand.Parameters.AddWithValue("@ItemID_sel", ItemID)
        DA.Fill(SqlDs)
        Con.Open()
        ' The delete runs through the command on the open connection, not through the adapter.
        DelCommand.Parameters.AddWithValue("ItemID_del", ItemID)
        delRow = SqlDs.Rows(0)
        ' On failure the method leaves early and returns False, so DeleteRecord keeps the local
        ' row pending.
        Try
            DelCommand.ExecuteNonQuery()
            delRow.AcceptChanges()
        Catch exp As Exception
            MessageBox.Show(exp.Message, "Delete Item Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Con.Close()
            Me.Cursor = Cursors.Default
            Exit Function
        End Try
        Try
            ' The loaded row was accepted, so Update finds no pending changes to send.
            DA.Update(SqlDs)
            DelOK = True
        Catch exp As Exception
            MessageBox.Show(exp.Message, "Delete Item Error 2", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Con.Close()
            Me.Cursor = Cursors.Default
        End Try
        Return DelOK

    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If HasChanges Then
            If MessageBox.Show("You have unsaved changes. Do you still want to exit?", "Unsaved Information", _
                         MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                         MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        ' With no rows the dialog stays open and DialogResult is not set.
        If bsPOQuick.Count < 1 Then
            Exit Sub
        Else
            Dim rowView As DataRowView = bsPOQuick.Current
            ' The caller reads the selected AssignID from btnOK.Tag and its QItem text from the
            ' form's Tag after ShowDialog returns.
            btnOK.Tag = rowView("AssignID")
            Me.Tag = rowView("QItem")
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            ' The form is hidden rather than closed, so the caller can still read the Tag values.
            Me.Hide()

        End If
    End Sub

    Private Sub bsPOQuick_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsPOQuick.PositionChanged

        ' When there is no current row, or QItem cannot be assigned, the error is skipped and the
        ' label keeps its previous text.
        On Error Resume Next
        Dim TC As DataRowView = bsPOQuick.Current
        lblEmployee.Text = TC("QItem")

    End Sub


    Private Sub gridAssignments_EditorKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles gridQuickAssign.EditorKeyPress
        ' Any keystroke in a grid cell editor counts as an unsaved change, even one that leaves
        ' the value the same.
        HasChanges = True
    End Sub

    Private Sub btnAddNew_Click(sender As System.Object, e As System.EventArgs) Handles btnAddNew.Click
        Dim NewName As String
        NewName = InputBox("Enter your new quick item in the space provided and click OK.", DefaultTitle, DefaultTitle)
        If Trim(NewName) = "" Then
            Exit Sub
        End If
        New_Title = Mid(NewName, 1, 30)
        ' Set before AddNew so the AddingNew and CurrentChanged handlers run AddNewItem, which
        ' clears the flag once the item is saved.
        AddingRecord = True
        Try
            bsPOQuick.AddNew()
            If Not AddingRecord Then Exit Try ' CurrentChanged ran AddNewItem, which saved the item; the row now current may be another
            Dim drV As DataRowView = CType(bsPOQuick.Current, DataRowView)
            Dim newAssignID As Guid = Guid.NewGuid()
            drV("AssignID") = newAssignID
            drV("QItem") = New_Title
            ' This path fills the row here only when AddNewItem did not already run during AddNew.
            drV("ItemType") = QkType

            bsPOQuick.EndEdit()
            ' As in AddNewItem, the new item is saved immediately and the list is then reloaded.
            taPOQuick.Update(MCBuyDataSet.POQuick)
            'Changing the data sources like this prevents blanking out the datagrid display after an AddNew operation
            gridQuickAssign.DataSource = Nothing
            taPOQuick.Fill(MCBuyDataSet.POQuick)
            gridQuickAssign.DataSource = bsPOQuick
        Catch ex As Exception
            AddingRecord = False
            MessageBox.Show(ex.Message, "Add Item Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        AddingRecord = False
        ' Set even after the item has been saved, so closing the form afterwards still asks for
        ' confirmation.
        HasChanges = True
    End Sub

    Private Sub btnRemove_Click(sender As System.Object, e As System.EventArgs) Handles btnRemove.Click
        DeleteRecord()
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Try
            bsPOQuick.EndEdit()
            taPOQuick.Update(MCBuyDataSet.POQuick)
            HasChanges = False

        Catch exp As Exception
            ' DeleteRecord accepts the rows that DelItem deleted, so Update does not delete them again.
            ' Errors naming DeleteCommand are not shown. On any error HasChanges stays True.
            If InStr(exp.Message, "DeleteCommand") < 1 Then
                MessageBox.Show(exp.Message, "Update Record Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub
End Class
