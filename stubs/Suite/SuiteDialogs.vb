' Stand-in for the dialogs shared by the suite's lookup and document libraries (sstMainLookups,
' daltatoMainLookups, sstDocs): modal System.Windows.Forms windows over System.Data.SqlClient.
' A caller without a person (a test) reaches a shown dialog's grid and buttons: SelectKey(id), then
' PressOK() or PressCancel().
Imports System.Data.SqlClient

Namespace SuiteDialogs

    Public Class SuiteDialog
        Inherits Form

        Public btnOK As New Button With {.Text = "OK"}
        Public btnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        Public pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}

        Public Sub New()
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            MinimizeBox = False
            pnlButtons.Controls.Add(btnCancel)
            pnlButtons.Controls.Add(btnOK)
            Controls.Add(pnlButtons)
            AcceptButton = btnOK
            CancelButton = btnCancel
            AddHandler btnOK.Click, Sub() PressOK()
        End Sub

        Protected Overridable Function CanAccept() As Boolean
            Return True
        End Function

        ''' <summary>What the OK button does: closes with OK when the dialog can accept (a lookup needs a current row).</summary>
        Public Sub PressOK()
            If CanAccept() Then DialogResult = DialogResult.OK
        End Sub

        Public Sub PressCancel()
            DialogResult = DialogResult.Cancel
        End Sub

        Public Sub AddButton(ByVal caption As String, ByVal onClick As Action)
            Dim b As New Button With {.Text = caption, .AutoSize = True}
            AddHandler b.Click, Sub() onClick()
            pnlButtons.Controls.Add(b)
        End Sub

        Friend Sub ShowError(ByVal ex As Exception)
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub
    End Class

    ''' <summary>One record's fields as text boxes, named by column (Fields("Company").Text).</summary>
    Public Class RecordForm
        Inherits SuiteDialog

        Public Fields As New Dictionary(Of String, TextBox)

        Public Sub New(ByVal title As String, ByVal names() As String, ByVal values() As String)
            Text = title
            Dim tbl As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = names.Length + 1, .AutoScroll = True}
            tbl.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 120))
            tbl.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            For i As Integer = 0 To names.Length - 1
                tbl.RowStyles.Add(New RowStyle(SizeType.Absolute, 28))
                tbl.Controls.Add(New Label With {.Text = names(i), .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, i)
                Dim t As New TextBox With {.Text = values(i), .Dock = DockStyle.Fill}
                tbl.Controls.Add(t, 1, i)
                Fields(names(i)) = t
            Next
            Controls.Add(tbl)
            tbl.BringToFront()
            ClientSize = New Size(460, Math.Min(640, names.Length * 29 + 60))
        End Sub
    End Class

    ''' <summary>
    ''' A table of the database in a grid: SELECT key, columns FROM table WHERE fixed columns = values.
    ''' OK picks the current row (SelectedRow). Unless read-only, Add/Edit write the columns back, and
    ''' Add also writes the fixed values.
    ''' </summary>
    Public Class LookupForm
        Inherits SuiteDialog

        Public Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .MultiSelect = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Public btnAdd As New Button With {.Text = "Add"}
        Public btnEdit As New Button With {.Text = "Edit"}
        Public Table As DataTable
        Public Fixed As New Dictionary(Of String, Object)

        Protected mConn As String
        Protected mTable As String
        Protected mKey As String
        Protected mCols() As String
        Protected mOrder As String
        Private mStart As String

        Public Sub New(ByVal title As String, ByVal conn As String, ByVal tableName As String, ByVal keyCol As String,
                       ByVal cols() As String, ByVal orderBy As String, ByVal bReadOnly As Boolean, ByVal startKey As String)
            Text = title
            mConn = conn : mTable = tableName : mKey = keyCol : mCols = cols : mOrder = orderBy : mStart = startKey
            Size = New Size(760, 460)
            pnlButtons.Controls.Add(btnEdit)
            pnlButtons.Controls.Add(btnAdd)
            btnAdd.Visible = Not bReadOnly
            btnEdit.Visible = Not bReadOnly
            AddHandler btnAdd.Click, Sub() EditRecord(True)
            AddHandler btnEdit.Click, Sub() EditRecord(False)
            AddHandler Grid.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then RowActivated()
            AddHandler Grid.DataBindingComplete, Sub()
                                                     If Grid.Columns.Contains(mKey) Then Grid.Columns(mKey).Visible = False
                                                     Grid.AutoResizeColumns()
                                                 End Sub
            Controls.Add(Grid)
            Grid.BringToFront()
        End Sub

        ''' <summary>(Re)reads the rows; throws when the database cannot be read.</summary>
        Public Sub LoadData()
            Dim sql As String = "SELECT " & mKey & ", " & String.Join(", ", mCols) & " FROM " & mTable
            Dim where As New List(Of String)
            Using cmd As New SqlCommand()
                For Each kv As KeyValuePair(Of String, Object) In Fixed
                    where.Add(kv.Key & " = @f" & where.Count)
                    cmd.Parameters.AddWithValue("@f" & (where.Count - 1), kv.Value)
                Next
                If where.Count > 0 Then sql &= " WHERE " & String.Join(" AND ", where)
                If mOrder <> "" Then sql &= " ORDER BY " & mOrder
                cmd.CommandText = sql
                cmd.Connection = New SqlConnection(mConn)
                Dim dt As New DataTable(mTable)
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
                Table = dt
            End Using
            Grid.DataSource = Table
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            If mStart <> "" Then SelectKey(mStart)
            MyBase.OnShown(e)
        End Sub

        Public ReadOnly Property SelectedRow As DataRow
            Get
                If Grid.CurrentRow Is Nothing Then Return Nothing
                Dim drv As DataRowView = TryCast(Grid.CurrentRow.DataBoundItem, DataRowView)
                If drv Is Nothing Then Return Nothing
                Return drv.Row
            End Get
        End Property

        Public Sub PickRow(ByVal n As Integer)
            For Each c As DataGridViewColumn In Grid.Columns
                If c.Visible Then Grid.CurrentCell = Grid.Rows(n).Cells(c.Index) : Exit For
            Next
        End Sub

        Public Sub SelectKey(ByVal key As String)
            For i As Integer = 0 To Grid.Rows.Count - 1
                Dim drv As DataRowView = Grid.Rows(i).DataBoundItem
                If String.Equals(drv(mKey).ToString, key.Trim, StringComparison.OrdinalIgnoreCase) Then PickRow(i) : Exit For
            Next
        End Sub

        Protected Overrides Function CanAccept() As Boolean
            Return SelectedRow IsNot Nothing
        End Function

        Protected Overridable Function CanAdd() As Boolean
            Return True
        End Function

        Protected Overridable Sub PrepareRecordForm(ByVal f As RecordForm)
        End Sub

        Protected Overridable Sub RowActivated()
            PressOK()
        End Sub

        Private Sub EditRecord(ByVal isNew As Boolean)
            Dim row As DataRow = If(isNew, Nothing, SelectedRow)
            If isNew AndAlso Not CanAdd() Then Exit Sub
            If Not isNew AndAlso row Is Nothing Then Exit Sub
            Dim vals(mCols.Length - 1) As String
            For i As Integer = 0 To mCols.Length - 1
                vals(i) = If(row Is Nothing, "", Txt(row(mCols(i))))
            Next
            Using f As New RecordForm(If(isNew, "Add - ", "Edit - ") & Text, mCols, vals)
                PrepareRecordForm(f)
                If f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                Dim id As Guid = If(isNew, Guid.NewGuid, CType(If(row Is Nothing, Guid.Empty, row(mKey)), Guid))
                Try
                    Using cn As New SqlConnection(mConn), cmd As New SqlCommand("", cn)
                        Dim names As New List(Of String), marks As New List(Of String), sets As New List(Of String)
                        For i As Integer = 0 To mCols.Length - 1
                            names.Add(mCols(i)) : marks.Add("@p" & i) : sets.Add(mCols(i) & " = @p" & i)
                            cmd.Parameters.AddWithValue("@p" & i, ToValue(Table.Columns(mCols(i)).DataType, f.Fields(mCols(i)).Text))
                        Next
                        If isNew Then
                            For Each kv As KeyValuePair(Of String, Object) In Fixed
                                names.Add(kv.Key) : marks.Add("@x" & marks.Count)
                                cmd.Parameters.AddWithValue(marks(marks.Count - 1), kv.Value)
                            Next
                            cmd.CommandText = "INSERT INTO " & mTable & " (" & mKey & ", " & String.Join(", ", names) &
                                ") VALUES (@k, " & String.Join(", ", marks) & ")"
                        Else
                            cmd.CommandText = "UPDATE " & mTable & " SET " & String.Join(", ", sets) & " WHERE " & mKey & " = @k"
                        End If
                        cmd.Parameters.AddWithValue("@k", id)
                        cn.Open()
                        cmd.ExecuteNonQuery()
                    End Using
                    LoadData()
                    SelectKey(id.ToString)
                Catch ex As Exception
                    ShowError(ex)
                End Try
            End Using
        End Sub

        Private Shared Function ToValue(ByVal t As Type, ByVal s As String) As Object
            If Trim(s) = "" Then Return DBNull.Value
            If t Is GetType(String) Then Return s
            If t Is GetType(Boolean) OrElse t Is GetType(Date) Then Return Convert.ChangeType(s, t, Globalization.CultureInfo.InvariantCulture)
            Return Convert.ChangeType(Val(s), t)
        End Function
    End Class

    Friend Module LookupHelper
        ''' <summary>Shows the lookup and returns the picked row, or Nothing.</summary>
        Friend Function Pick(ByVal f As LookupForm) As DataRow
            Using f
                Try
                    f.LoadData()
                Catch ex As Exception
                    f.ShowError(ex)
                    Return Nothing
                End Try
                If f.ShowDialog() <> DialogResult.OK Then Return Nothing
                Return f.SelectedRow
            End Using
        End Function

        Friend Function Txt(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Module

End Namespace
