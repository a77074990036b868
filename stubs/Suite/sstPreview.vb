' Stand-in for the suite's SSTPreview library: shows, prints or exports a C1PrintDocument's pages.
Imports System.Drawing.Printing
Imports System.IO
Imports C1.C1Preview

Namespace SSTPreview

    Public Class sstPreview

        Public Enum pntAction
            View
            QuickPrint
            Print
        End Enum

        ''' <summary>With a file name, exports to the format its extension names; otherwise views or prints.
        ''' True when the document was shown, printed or written; False when cancelled or failed.</summary>
        Public Function ShowDocument(ByVal doc As C1PrintDocument, ByVal action As pntAction, ByVal fileName As String) As Boolean
            Try
                If Trim(fileName) <> "" Then
                    ExportDocument(doc, fileName)
                    Return True
                End If
                Select Case action
                    Case pntAction.View
                        Using f As New frmPreview(doc)
                            f.ShowDialog()
                        End Using
                        Return True
                    Case pntAction.Print
                        Return PrintPages(doc, True)
                    Case pntAction.QuickPrint
                        Return PrintPages(doc, False)
                End Select
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Print Document", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Return False
        End Function

        ''' <summary>Prints every page; with askUser the print dialog chooses printer and pages first. False when cancelled.</summary>
        Friend Shared Function PrintPages(ByVal doc As C1PrintDocument, ByVal askUser As Boolean) As Boolean
            Dim pages As List(Of PreviewPage) = doc.Pages
            Using pd As New PrintDocument
                Dim idx As Integer = 0, last As Integer = pages.Count - 1
                Dim first As PreviewPage = pages(0)
                pd.DefaultPageSettings.PaperSize = New PaperSize("Document", CInt(first.Width / 0.72), CInt(first.Height / 0.72))
                pd.DefaultPageSettings.Landscape = False
                pd.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
                If askUser Then
                    Using dlg As New PrintDialog
                        dlg.Document = pd
                        dlg.AllowSomePages = True
                        pd.PrinterSettings.FromPage = 1
                        pd.PrinterSettings.ToPage = pages.Count
                        If dlg.ShowDialog() <> DialogResult.OK Then Return False
                        If pd.PrinterSettings.PrintRange = PrintRange.SomePages Then
                            idx = Math.Max(0, pd.PrinterSettings.FromPage - 1)
                            last = Math.Min(pages.Count - 1, pd.PrinterSettings.ToPage - 1)
                        End If
                    End Using
                End If
                AddHandler pd.PrintPage, Sub(s As Object, e As PrintPageEventArgs)
                                             ' The page goes to the printer as a 300 dpi picture, placed in hundredths of an inch.
                                             Using bmp As Bitmap = PageBitmap(pages(idx), 300)
                                             e.Graphics.PageUnit = GraphicsUnit.Display
                                             e.Graphics.DrawImage(bmp, -e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY, pages(idx).Width / 0.72F, pages(idx).Height / 0.72F)
                                             End Using
                                             idx += 1
                                             e.HasMorePages = idx <= last
                                         End Sub
                pd.Print()
            End Using
            Return True
        End Function

        ''' <summary>Draws one page on a white bitmap at the given resolution.</summary>
        Friend Shared Function PageBitmap(ByVal page As PreviewPage, ByVal dpi As Single) As Bitmap
            Dim bmp As New Bitmap(CInt(page.Width * dpi / 72), CInt(page.Height * dpi / 72))
            bmp.SetResolution(dpi, dpi)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                g.ScaleTransform(dpi / 72, dpi / 72)
                page.Draw(g)
            End Using
            Return bmp
        End Function

        ''' <summary>Writes the pages as pdf, rtf, docx, htm, emf, tiff, png, jpg, gif or bmp.</summary>
        Public Shared Sub ExportDocument(ByVal doc As C1PrintDocument, ByVal fileName As String)
            Dim pages As List(Of PreviewPage) = doc.Pages
            If Path.DirectorySeparatorChar = "/"c Then fileName = fileName.Replace("\"c, "/"c)
            Dim ext As String = LCase(Path.GetExtension(fileName)).TrimStart("."c)
            Dim dir As String = Path.GetDirectoryName(Path.GetFullPath(fileName))
            If dir <> "" AndAlso Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
            Select Case ext
                Case "pdf" : PdfExport.Save(pages, fileName)
                Case "htm", "html" : File.WriteAllText(fileName, OfficeExport.Html(pages))
                Case "rtf" : File.WriteAllText(fileName, OfficeExport.Rtf(pages))
                Case "docx" : OfficeExport.Docx(pages, fileName)
                Case "emf" : OfficeExport.Emf(pages, fileName)
                Case "png", "jpg", "jpeg", "gif", "bmp", "tif", "tiff"
                    ' One picture: the pages one under another.
                    Dim bmps = pages.Select(Function(p) PageBitmap(p, 150)).ToList()
                    Using all As New Bitmap(bmps.Max(Function(b) b.Width), bmps.Sum(Function(b) b.Height))
                        all.SetResolution(150, 150)
                        Using g As Graphics = Graphics.FromImage(all)
                            g.Clear(Color.White)
                            Dim y As Integer = 0
                            For Each b In bmps
                                g.DrawImageUnscaled(b, 0, y) : y += b.Height : b.Dispose()
                            Next
                        End Using
                        Dim fmt As Imaging.ImageFormat = Choose(Array.IndexOf(New String() {"png", "jpg", "jpeg", "gif", "bmp", "tif", "tiff"}, ext) + 1,
                            Imaging.ImageFormat.Png, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Gif, Imaging.ImageFormat.Bmp, Imaging.ImageFormat.Tiff, Imaging.ImageFormat.Tiff)
                        all.Save(fileName, fmt)
                    End Using
                Case Else
                    Throw New NotSupportedException("Cannot export to the file type '" & ext & "'.")
            End Select
        End Sub

    End Class

    ''' <summary>The preview window: pages, zoom, print and export.</summary>
    Public Class frmPreview
        Inherits Form
        Private ReadOnly doc As C1PrintDocument
        Private ReadOnly pic As New PictureBox With {.SizeMode = PictureBoxSizeMode.AutoSize, .Location = New Point(10, 10)}
        Private ReadOnly lblPage As New ToolStripLabel
        Private ReadOnly cboZoom As New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private pageNo As Integer = 0

        Public Sub New(ByVal document As C1PrintDocument)
            doc = document
            Text = "Print Preview"
            Size = New Size(900, 760)
            StartPosition = FormStartPosition.CenterScreen
            Dim panel As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.DimGray}
            AddHandler panel.Resize, Sub() If cboZoom.SelectedIndex = 0 Then ShowPage(pageNo)
            panel.Controls.Add(pic)
            Dim bar As New ToolStrip
            bar.Items.Add("Print...", Nothing, Sub() Call New sstPreview().ShowDocument(doc, sstPreview.pntAction.Print, ""))
            bar.Items.Add("Export...", Nothing, AddressOf ExportClick)
            bar.Items.Add(New ToolStripSeparator)
            bar.Items.Add("< Previous", Nothing, Sub() ShowPage(pageNo - 1))
            bar.Items.Add(lblPage)
            bar.Items.Add("Next >", Nothing, Sub() ShowPage(pageNo + 1))
            bar.Items.Add(New ToolStripSeparator)
            cboZoom.Items.AddRange(New Object() {"Page width", "50%", "75%", "100%", "150%", "200%"})
            cboZoom.SelectedIndex = 0
            AddHandler cboZoom.SelectedIndexChanged, Sub() ShowPage(pageNo)
            bar.Items.Add(cboZoom)
            bar.Items.Add(New ToolStripSeparator)
            bar.Items.Add("Close", Nothing, Sub() Close())
            Controls.Add(panel)
            Controls.Add(bar)
            ShowPage(0)
        End Sub

        ''' <summary>The document shown.</summary>
        Public ReadOnly Property Document As C1PrintDocument
            Get
                Return doc
            End Get
        End Property

        Private Sub ShowPage(ByVal n As Integer)
            Dim pages As List(Of PreviewPage) = doc.Pages
            pageNo = Math.Max(0, Math.Min(pages.Count - 1, n))
            Dim zoom As Single = Val(cboZoom.Text) / 100
            If zoom <= 0 Then zoom = Math.Max(0.25F, Math.Min(2.0F, (pic.Parent.ClientSize.Width - 40) / (pages(pageNo).Width * 96 / 72)))
            If pic.Image IsNot Nothing Then pic.Image.Dispose()
            pic.Image = sstPreview.PageBitmap(pages(pageNo), 96 * zoom)
            lblPage.Text = "Page " & (pageNo + 1) & " of " & pages.Count
        End Sub

        Private Sub ExportClick(ByVal sender As Object, ByVal e As EventArgs)
            Using dlg As New SaveFileDialog
                dlg.Filter = "Adobe PDF|*.pdf|Rich Text Format|*.rtf|Open XML Word|*.docx|HTML|*.htm|Enhanced Metafile|*.emf|Tiff image|*.tiff|Png image|*.png|Jpeg image|*.jpg|Gif image|*.gif|Bmp image|*.bmp"
                If dlg.ShowDialog(Me) = DialogResult.OK Then
                    Try
                        sstPreview.ExportDocument(doc, dlg.FileName)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End Using
        End Sub
    End Class

End Namespace
