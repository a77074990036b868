' Stand-in for the suite library sstDocs: the module's document library (DocGroups/Documents tables
' of the main database: groups, document links, opening a link with its program) and the rich-text
' editor. Dialogs: DocsForm and RtfForm below (driven like the others in SuiteDialogs.vb).
Imports System.Data.SqlClient

Namespace sstDocs

    Public Class sstDocs

        Public Enum mods As Short
            PurchaseOrder = 0
        End Enum

        Public Enum DialogReturn
            dOK = 1
            dCancel = 2
        End Enum

        Public RichText As String = ""

        ''' <summary>The document library of the module (DocGroups/Documents with DocType = module).</summary>
        Public Function ShowDocs(ByVal conn As String, ByVal modType As mods, ByVal s1 As String, ByVal b As Boolean,
                                 ByVal s2 As String, ByVal s3 As String) As Integer
            Using f As New SuiteDialogs.DocsForm(conn, CShort(modType))
                Try
                    f.LoadGroups()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Documents", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return 0
                End Try
                Return f.ShowDialog()
            End Using
        End Function

        ''' <summary>Edits text (RTF or plain); on dOK RichText holds the result as RTF.</summary>
        Public Function ShowRTFEditor(ByVal text As String, ByVal b As Boolean, ByVal title As String, ByVal s As String) As DialogReturn
            Using f As New SuiteDialogs.RtfForm(title)
                If text.TrimStart.StartsWith("{\rtf") Then f.Editor.Rtf = text Else f.Editor.Text = text
                If f.ShowDialog() <> DialogResult.OK Then Return DialogReturn.dCancel
                RichText = f.Editor.Rtf
                Return DialogReturn.dOK
            End Using
        End Function

    End Class

End Namespace

Namespace SuiteDialogs

    ''' <summary>Groups on the left (lstGroups), the chosen group's documents in Grid. Buttons: New Group,
    ''' Add (document link), Edit, Open (launches the link), Close (btnOK).</summary>
    Public Class DocsForm
        Inherits LookupForm

        Public lstGroups As New ListBox With {.Dock = DockStyle.Left, .Width = 200, .IntegralHeight = False}
        Private mDocType As Short

        Public Sub New(ByVal conn As String, ByVal docType As Short)
            MyBase.New("Documents", conn, "Documents", "DocumentID", {"Description", "DocLink"}, "Description", False, "")
            mDocType = docType
            btnOK.Text = "Close"
            btnCancel.Visible = False
            AddButton("Open", AddressOf OpenDocument)
            AddButton("New Group", AddressOf NewGroup)
            Controls.Add(lstGroups)
            Grid.BringToFront()
            AddHandler lstGroups.SelectedIndexChanged, Sub() ShowGroup()
        End Sub

        Public Sub LoadGroups()
            Dim dt As New DataTable
            Using da As New SqlDataAdapter("SELECT GroupID, Description FROM DocGroups WHERE DocType = @t ORDER BY Description", mConn)
                da.SelectCommand.Parameters.AddWithValue("@t", mDocType)
                da.Fill(dt)
            End Using
            lstGroups.DisplayMember = "Description"
            lstGroups.ValueMember = "GroupID"
            lstGroups.DataSource = dt
            ShowGroup()
        End Sub

        Private Sub ShowGroup()
            Dim drv As DataRowView = TryCast(lstGroups.SelectedItem, DataRowView)
            Fixed("GroupID") = If(drv Is Nothing, Guid.Empty, drv("GroupID"))
            Fixed("DocType") = mDocType
            Try
                LoadData()
            Catch ex As Exception
                ShowError(ex)
            End Try
        End Sub

        Private Sub NewGroup()
            Using f As New RecordForm("New Group", {"Description"}, {""})
                If f.ShowDialog(Me) <> DialogResult.OK OrElse Trim(f.Fields("Description").Text) = "" Then Exit Sub
                Dim id As Guid = Guid.NewGuid
                Try
                    Using cn As New SqlConnection(mConn),
                          cmd As New SqlCommand("INSERT INTO DocGroups (GroupID, Description, DocType) VALUES (@g, @d, @t)", cn)
                        cmd.Parameters.AddWithValue("@g", id)
                        cmd.Parameters.AddWithValue("@d", Trim(f.Fields("Description").Text))
                        cmd.Parameters.AddWithValue("@t", mDocType)
                        cn.Open()
                        cmd.ExecuteNonQuery()
                    End Using
                    LoadGroups()
                    lstGroups.SelectedValue = id
                Catch ex As Exception
                    ShowError(ex)
                End Try
            End Using
        End Sub

        Protected Overrides Function CanAdd() As Boolean
            If lstGroups.SelectedItem IsNot Nothing Then Return True
            MessageBox.Show("Create or choose a document group first.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Function

        Protected Overrides Function CanAccept() As Boolean
            Return True
        End Function

        Protected Overrides Sub RowActivated()
            OpenDocument()
        End Sub

        Protected Overrides Sub PrepareRecordForm(ByVal f As RecordForm)
            f.AddButton("Browse...", Sub()
                                         Using dlg As New OpenFileDialog
                                             If dlg.ShowDialog(f) <> DialogResult.OK Then Exit Sub
                                             f.Fields("DocLink").Text = dlg.FileName
                                             If Trim(f.Fields("Description").Text) = "" Then f.Fields("Description").Text = IO.Path.GetFileName(dlg.FileName)
                                         End Using
                                     End Sub)
        End Sub

        ''' <summary>Opens the current document's link with its program.</summary>
        Public Sub OpenDocument()
            If SelectedRow Is Nothing Then Exit Sub
            Dim link As String = LookupHelper.Txt(SelectedRow("DocLink"))
            If link = "" Then Exit Sub
            Try
                ' As the module's LaunchApp opens files: Mono does not hand a document path to the desktop.
                If IO.Path.DirectorySeparatorChar = "/"c Then
                    If Not link.Contains("://") Then link = link.Replace("\"c, "/"c)
                    Process.Start(New ProcessStartInfo("xdg-open", """" & link.Replace("""", "\""") & """") With {.UseShellExecute = False})
                Else
                    Process.Start(New ProcessStartInfo(link) With {.UseShellExecute = True})
                End If
            Catch ex As Exception
                ShowError(ex)
            End Try
        End Sub
    End Class

    ''' <summary>Rich-text editor: Editor is the RichTextBox; Bold/Italic/Underline toggle the selection's style.</summary>
    Public Class RtfForm
        Inherits SuiteDialog

        Public Editor As New RichTextBox With {.Dock = DockStyle.Fill, .AcceptsTab = True}

        Public Sub New(ByVal title As String)
            Text = title
            Size = New Size(640, 460)
            Dim bar As New ToolStrip
            For Each st As FontStyle In {FontStyle.Bold, FontStyle.Italic, FontStyle.Underline}
                Dim style As FontStyle = st
                bar.Items.Add(style.ToString, Nothing, Sub() ToggleStyle(style))
            Next
            Controls.Add(Editor)
            Controls.Add(bar)
            Editor.BringToFront()
            AcceptButton = Nothing
        End Sub

        Public Sub ToggleStyle(ByVal style As FontStyle)
            Dim f As Font = If(Editor.SelectionFont, Editor.Font)
            Editor.SelectionFont = New Font(f, f.Style Xor style)
        End Sub
    End Class

End Namespace
