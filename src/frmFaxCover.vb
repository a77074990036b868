''' <summary>
''' Fax cover sheet to a vendor (the current document's vendor, or one picked) from the company,
''' with the fax number, attention, subject, page count and message; previewed or printed like the
''' envelope (C1PrintDocument shown by sstPreview).
''' </summary>
Public Class frmFaxCover

    ''' <summary>
    ''' The sender block comes from the company details. The other fields are filled only when a
    ''' main form with a current document is open.
    ''' </summary>
    Private Sub frmFaxCover_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        memoFrom.Text = CompanyInformation(False, False, False)
        ' The vendor of the document that is current on the main form, if there is one.
        Dim fMain As frmMainPurchase = Application.OpenForms.OfType(Of frmMainPurchase)().FirstOrDefault()
        ' With no main form or no current document, the subject, addressee and fax fields keep
        ' what is typed.
        If fMain Is Nothing OrElse fMain.bsPurchase.Current Is Nothing Then Exit Sub
        Dim rowView As DataRowView = fMain.bsPurchase.Current
        If Not IsDBNull(rowView("PONum")) Then txtSubject.Text = "Purchase Document " & rowView("PONum")
        If Not IsDBNull(rowView("VendorID")) Then ShowVendor(rowView("VendorID"))
    End Sub

    Private Sub btnSelectVendor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelectVendor.Click
        Me.Cursor = Cursors.WaitCursor
        Dim pLookups As New sstMainLookups.clsLookups
        ' Only a chosen vendor (result 1) replaces the addressee fields; cancelling the lookup
        ' keeps them.
        If pLookups.ShowVendors(POData.MainConnect, False, False) = 1 Then ShowVendor(pLookups.recUID)
        pLookups = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>Fills the addressee, fax number and attention from the vendor's Contacts row.</summary>
    Private Sub ShowVendor(ByVal VendorID As Guid)
        memoTo.Text = VendorInfomation(VendorID, True, True)
        ' The button's Tag keeps the ID of the vendor shown, whether it was picked or taken from
        ' the document.
        btnSelectVendor.Tag = VendorID
        Try
            Dim dt As DataTable = GetTable(MainConnect, "SELECT FaxNumber, ContactName FROM Contacts WHERE ContactID = @ID", VendorID)
            If dt.Rows.Count > 0 Then
                ' Appending "" turns a null column into an empty string. When no Contacts row
                ' matches, the fax number and attention keep their text.
                txtFaxNumber.Text = dt.Rows(0)("FaxNumber") & ""
                txtAttention.Text = dt.Rows(0)("ContactName") & ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fax Cover Vendor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets one cell's text, font size and weight, aligned left. cBorder "Bottom" draws a 1pt black
    ''' rule under the cell, "All" draws a box, and any other value leaves the cell without a
    ''' border.
    ''' </summary>
    Private Sub RndrCell(ByVal ctble As C1.C1Preview.RenderTable, ByVal cRow As Integer, ByVal cCol As Integer, ByVal cText As String, Optional ByVal cSize As Integer = 11, Optional ByVal cBold As Boolean = False, Optional ByVal cBorder As String = "None")
        With ctble.Cells(cRow, cCol)
            .Text = cText
            .Style.FontSize = cSize
            .Style.FontBold = cBold
            .Style.TextAlignHorz = C1.C1Preview.AlignHorzEnum.Left
            Select Case cBorder
                Case "Bottom" : .Style.Borders.Bottom = New C1.C1Preview.LineDef("1pt", Color.Black)
                Case "All" : .Style.Borders.All = New C1.C1Preview.LineDef("1pt", Color.Black)
            End Select
        End With
    End Sub

    ''' <summary>The cover sheet as a letter page (ShowPrintDocument lays it out).</summary>
    Private Function FaxDocument() As C1.C1Preview.C1PrintDocument
        Dim fDoc As New C1.C1Preview.C1PrintDocument
        fDoc.Clear()
        Dim pLayout As New C1.C1Preview.PageLayout
        pLayout.PageSettings = New C1.C1Preview.C1PageSettings
        pLayout.PageSettings.PaperKind = Printing.PaperKind.Letter
        pLayout.PageSettings.TopMargin = ".75in"
        pLayout.PageSettings.BottomMargin = ".75in"
        pLayout.PageSettings.LeftMargin = ".75in"
        pLayout.PageSettings.RightMargin = ".75in"
        ' Letter paper with 0.75in margins on every side is the default layout for all pages.
        fDoc.PageLayouts.Default = pLayout

        Dim tbles As New C1.C1Preview.RenderTable
        ' The label column is 1.3in wide and the value column takes the rest. Rows 0 to 2 span
        ' both columns.
        tbles.Cols(0).Width = "1.3in"
        RndrCell(tbles, 0, 0, CompanyInformation(True, False), 16, True)
        tbles.Cells(0, 0).SpanCols = 2
        RndrCell(tbles, 1, 0, CompanyInformation(False, True), 10)
        tbles.Cells(1, 0).SpanCols = 2
        ' The leading line break puts space above the large FAX title, and its bottom rule
        ' separates the heading from the details.
        RndrCell(tbles, 2, 0, vbCrLf & "FAX", 36, True, "Bottom")
        tbles.Cells(2, 0).SpanCols = 2
        Dim sLines(,) As String = {{"Date:", FormatDateTime(Today, DateFormat.LongDate)}, {"To:", memoTo.Text}, _
                                   {"Fax:", txtFaxNumber.Text}, {"Attention:", txtAttention.Text}, _
                                   {"From:", memoFrom.Text}, {"Sender:", txtSender.Text}, _
                                   {"Pages:", spinPages.Value & " (including this cover page)"}, {"Subject:", txtSubject.Text}}
        ' The eight label and value pairs fill rows 3 to 10, since GetUpperBound(0) is 7. That
        ' leaves iRow at 11 after the loop.
        Dim iRow As Integer = 3
        For i As Integer = 0 To sLines.GetUpperBound(0)
            ' Each pair starts with a line break, which gives a blank line between entries.
            RndrCell(tbles, iRow, 0, vbCrLf & sLines(i, 0), 11, True)
            RndrCell(tbles, iRow, 1, vbCrLf & sLines(i, 1), 11)
            iRow += 1
        Next
        ' Row 11 holds only a space, so that its bottom border draws a rule across the page. The
        ' message follows in row 12 and the closing note in row 13.
        RndrCell(tbles, iRow, 0, " ", 11, False, "Bottom")
        tbles.Cells(iRow, 0).SpanCols = 2
        RndrCell(tbles, iRow + 1, 0, vbCrLf & memoMessage.Text, 11)
        tbles.Cells(iRow + 1, 0).SpanCols = 2
        RndrCell(tbles, iRow + 2, 0, vbCrLf & vbCrLf & "If you do not receive all pages, please call us as soon as possible.", 9)
        tbles.Cells(iRow + 2, 0).SpanCols = 2

        ' The table is placed in a render area, and that area is added to the document body.
        Dim tArea As New C1.C1Preview.RenderArea
        tArea.Children.Add(tbles)
        fDoc.Body.Children.Add(tArea)
        Return fDoc
    End Function

    Private Sub PrintFaxCover(ByVal showPreview As Boolean)
        Me.Cursor = Cursors.WaitCursor
        Try
            ' True previews the sheet and False prints it. Any error shows a message, and the
            ' cursor is reset either way.
            ShowPrintDocument(FaxDocument(), showPreview, False, "")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fax Cover Sheet", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreview.Click
        PrintFaxCover(True)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        PrintFaxCover(False)
    End Sub
End Class
