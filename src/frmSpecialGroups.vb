Imports DevExpress.XtraEditors

''' <summary>
''' The special-field groups of a module: a group name and up to eight field titles. A group is a
''' Special row that belongs to no document (ParentUID is null), with ModuleNo = the module. The
''' groups are added (Append asks for the name), edited in the grid, removed and saved with the
''' navigator; Select returns OK with the picked group as bsSpecial.Current.
''' </summary>
Public Class frmSpecialGroups
    Private mModuleNo As Integer = CInt(ModuleNo)

    ''' <summary>Shows the groups of the module given (the module's ModuleNo when never called).</summary>
    Public Sub LoadandConnect(ByVal ModNo As Object)
        If Not ModNo Is Nothing AndAlso Not IsDBNull(ModNo) Then mModuleNo = CInt(ModNo)
        If Me.IsHandleCreated Then RefreshGroups()
    End Sub

    Private Sub frmSpecialGroups_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        RefreshGroups()
    End Sub

    Private Sub RefreshGroups()
        Try
            gridGroups.DataSource = Nothing
            taSpecial.Fill(MCBuyDataSet.Special)
            bsSpecial.Filter = "ParentUID IS NULL AND ModuleNo = " & mModuleNo
            bsSpecial.Sort = "GroupName"
            gridGroups.DataSource = bsSpecial
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Special Field Groups", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dataGroups_ButtonClick(ByVal sender As Object, ByVal e As NavigatorButtonClickEventArgs) Handles dataGroups.ButtonClick
        If e.Button.ButtonType = NavigatorButtonType.Append Then
            e.Handled = True
            Dim NewName As String = InputBox("Enter a name for the new group of special fields and click OK.", "New Field Group", "New Group")
            ' Cancel or a blank name adds no group.
            If Trim(NewName) <> "" Then AddGroup(NewName)
        ElseIf e.Button.ButtonType = NavigatorButtonType.Remove Then
            e.Handled = True
            RemoveGroup()
        ElseIf e.Button.ButtonType = NavigatorButtonType.EndEdit Then
            e.Handled = True
            SaveGroups()
        End If
    End Sub

    ''' <summary>Adds and saves a group with the name and blank titles, and makes it current.</summary>
    Private Sub AddGroup(ByVal GroupName As String)
        Try
            Dim NewID As Guid = Guid.NewGuid
            bsSpecial.AddNew()
            Dim row As DataRowView = bsSpecial.Current
            row("UniqueID") = NewID
            row("ParentUID") = DBNull.Value
            row("ModuleNo") = mModuleNo
            row("Type") = 0
            row("GroupName") = Trim(GroupName)
            row("PrintList") = False
            bsSpecial.EndEdit()
            SaveGroups()
            ' The sort by name may have moved the new row.
            For i As Integer = 0 To bsSpecial.Count - 1
                If bsSpecial(i)("UniqueID").Equals(NewID) Then bsSpecial.Position = i : Exit For
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Add Group Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RemoveGroup()
        If bsSpecial.Current Is Nothing Then Exit Sub
        Dim row As DataRowView = bsSpecial.Current
        Dim Message As String = "Do you really want to delete the selected group of special fields?" & vbCrLf & vbCrLf & row("GroupName").ToString
        If MessageBox.Show(Message, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            ' Fields already given to documents keep their own copy of the titles.
            bsSpecial.RemoveCurrent()
            SaveGroups()
        End If
    End Sub

    Private Function SaveGroups() As Boolean
        Try
            Me.Validate()
            bsSpecial.EndEdit()
            taSpecial.Update(MCBuyDataSet.Special)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save Groups Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelect.Click
        If bsSpecial.Current Is Nothing Then
            MessageBox.Show("Add a group of special fields first.", "Special Field Groups", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.Validate()
        bsSpecial.EndEdit()
        If MCBuyDataSet.Special.GetChanges() IsNot Nothing Then
            If Not SaveGroups() Then Exit Sub
        End If
        ' Hiding keeps bsSpecial.Current readable by the opener after ShowDialog returns.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub frmSpecialGroups_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = DialogResult.OK Then Exit Sub
        Me.Validate()
        bsSpecial.EndEdit()
        If MCBuyDataSet.Special.GetChanges() Is Nothing Then Exit Sub
        Select Case MessageBox.Show("Save the changes made to the field groups?", "Special Field Groups", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes : If Not SaveGroups() Then e.Cancel = True
            Case DialogResult.Cancel : e.Cancel = True
        End Select
    End Sub
End Class
