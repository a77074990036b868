''' <summary>
''' Builds and outputs a #10 envelope for a vendor using a C1 print document. The vendor address
''' comes from a lookup dialog and the return address from company details loaded with the form;
''' both stay editable in memo boxes. PrintEnvelope reads those memos and gets a page set up by
''' EnvelopeSetup. It lays the text out in a rotated grid of cells through RndrCell, then passes the
''' document to the preview component to view, quick-print or print.
''' </summary>
Public Class frmPrintEnvelope

    ''' <summary>
    ''' Unrecognised alignment strings keep the cell's default alignment. Border values other than
    ''' the five listed, including the default "None", leave the borders unchanged. Every border
    ''' drawn is a 1pt black line.
    ''' </summary>
    Private Sub RndrCell(ByVal ctble As C1.C1Preview.RenderTable, ByVal cRow As Integer, ByVal cCol As Integer, Optional ByVal cText As String = "", Optional ByVal cSize As Integer = 10, Optional ByVal cBold As Boolean = False, Optional ByVal cAlign As String = "Left", Optional ByVal cBorder As String = "None")
        With ctble.Cells(cRow, cCol)
            .Text = cText
            .Style.FontSize = cSize
            .Style.FontBold = cBold
            'Align the text within cell
            Select Case cAlign
                Case "Left" : .Style.TextAlignHorz = C1.C1Preview.AlignHorzEnum.Left
                Case "Right" : .Style.TextAlignHorz = C1.C1Preview.AlignHorzEnum.Right
                Case "Center" : .Style.TextAlignHorz = C1.C1Preview.AlignHorzEnum.Center
                Case "Justify" : .Style.TextAlignHorz = C1.C1Preview.AlignHorzEnum.Justify
            End Select
            'Line in the cell
            Select Case cBorder
                Case "Top" : .Style.Borders.Top = New C1.C1Preview.LineDef("1pt", Color.Black)
                Case "Bottom" : .Style.Borders.Bottom = New C1.C1Preview.LineDef("1pt", Color.Black)
                Case "All" : .Style.Borders.All = New C1.C1Preview.LineDef("1pt", Color.Black)
                Case "Left" : .Style.Borders.Left = New C1.C1Preview.LineDef("1pt", Color.Black)
                Case "Right" : .Style.Borders.Right = New C1.C1Preview.LineDef("1pt", Color.Black)
            End Select
        End With
    End Sub
    Private Sub btnSelectVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectVendor.Click
        Me.Cursor = Cursors.WaitCursor

        Dim rtnString As String = ""
        Dim pLookups As New sstMainLookups.clsLookups

        Select Case pLookups.ShowVendors(POData.MainConnect, False, False)
            Case Is = System.Windows.Forms.DialogResult.OK
                ' The button's Tag keeps the chosen vendor's recRef, while the memo is filled from
                ' recUID, so a cancelled dialog leaves both unchanged.
                btnSelectVendor.Tag = pLookups.recRef
                memoVendor.Text = VendorInfomation(pLookups.recUID, True, True)
        End Select

        pLookups = Nothing

        Me.Cursor = Cursors.Default
    End Sub

    Public Sub PrintEnvelope(Optional ByVal showPreview As Boolean = True, Optional ByVal qwkPrint As Boolean = False)
        Me.Cursor = Cursors.WaitCursor

        Dim iRow As Integer
        Dim iCol As Integer

        Dim tbles As C1.C1Preview.RenderTable
        Dim tArea As C1.C1Preview.RenderArea
        Dim vendorAdd As String = ""
        Dim returnAdd As String = ""
        Dim ePrintDoc As C1.C1Preview.C1PrintDocument

        tbles = New C1.C1Preview.RenderTable
        tArea = New C1.C1Preview.RenderArea
        vendorAdd = memoVendor.Text
        returnAdd = memoReturn.Text
        ' EnvelopeSetup must run first so the table is added to a document already set to envelope
        ' paper and margins.
        ePrintDoc = EnvelopeSetup()

        ' The 90-degree text angle rotates the table's text.
        tbles.Style.TextAngle = 90

        iRow = 0
        iCol = 0

        'Let the table organize itself
        For iRow = 0 To 36
            For iCol = 0 To 15
                tbles.Cells(iRow, iCol).Text = vbTab
            Next
        Next

        Try
            'Put things in order
            RndrCell(tbles, 0, 0, " " & vbCrLf & vbCrLf & vbCrLf, 10, False, "Left", "None")
            RndrCell(tbles, 0, 5, vendorAdd, 14, True, "Left", "None")
            tbles.Cells(0, 5).style.TextAlignVert = C1.C1Preview.AlignVertEnum.Bottom
            ' The vendor block covers rows 0 to 21 and columns 5 to 9, with its text aligned to
            ' the bottom of that area.
            tbles.Cells(0, 5).SpanRows = 22
            tbles.Cells(0, 5).SpanCols = 5
            RndrCell(tbles, 26, 0, returnAdd, 10, False, "Left", "None")
            tbles.Cells(26, 0).SpanCols = 5
            tbles.Cells(26, 0).SpanRows = 26

            'Add everything to the report
            tArea.Children.Add(tbles)
            ePrintDoc.Body.Children.Add(tArea)
            ePrintDoc.Reflow()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Print Purchase Document", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        'Display the report
        Dim gPreview As New SSTPreview.sstPreview
        ' showPreview is checked first, so qwkPrint only matters when showPreview is False. For
        ' example, btnPrint passes (False, False), which leads to a normal Print.
        If showPreview Then
            gPreview.ShowDocument(ePrintDoc, SSTPreview.sstPreview.pntAction.View, "")
        ElseIf qwkPrint Then
            gPreview.ShowDocument(ePrintDoc, SSTPreview.sstPreview.pntAction.QuickPrint, "")
        Else
            gPreview.ShowDocument(ePrintDoc, SSTPreview.sstPreview.pntAction.Print, "")
        End If
        gPreview = Nothing

        Me.Cursor = Cursors.Default
    End Sub



    Private Function EnvelopeSetup() As C1.C1Preview.C1PrintDocument
        Dim sStyle As C1.C1Preview.C1PrintDocument
        Dim pLayout As C1.C1Preview.PageLayout

        sStyle = New C1.C1Preview.C1PrintDocument
        sStyle.Clear()
        sStyle.PageLayout.PageSettings.Landscape = False

        pLayout = New C1.C1Preview.PageLayout
        pLayout.PageSettings = New C1.C1Preview.C1PageSettings
        ' Setting Number10Envelope on the default page layout is what makes each page
        ' envelope-sized, each margin an eighth of an inch.
        pLayout.PageSettings.PaperKind = Printing.PaperKind.Number10Envelope
        pLayout.PageSettings.TopMargin = ".125in"
        pLayout.PageSettings.BottomMargin = ".125in"
        pLayout.PageSettings.LeftMargin = ".125in"
        pLayout.PageSettings.RightMargin = ".125in"
        sStyle.PageLayouts.Default = pLayout

        EnvelopeSetup = sStyle
    End Function

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        'Preview envelope
        PrintEnvelope()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintEnvelope(False)
    End Sub

    Private Sub frmPrintEnvelope_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the default return address
        Dim myReturnAddress As String = CompanyInformation(False, False, True)
        Dim myLength As Integer
        memoReturn.Text = myReturnAddress
        myLength = Len(myReturnAddress)

        ' A line break at the end of the address is dropped.
        For index As Integer = myLength To 0 Step -1
            If myReturnAddress.EndsWith(vbCrLf) Then
                memoReturn.Text = Mid(myReturnAddress, 1, myLength - 2)
                Exit Sub
            Else
                myLength = myLength - 1
            End If
        Next

    End Sub
End Class
