Imports System.Data.SqlClient
Imports C1.C1Preview

''' <summary>
''' The print routines for purchase documents: each public entry point passes its kind to
''' PrintPurchaseDocument, which reads the Purchase row, its items, special fields and the POSetup
''' row, builds a C1PrintDocument with BuildPurchaseDocument and hands it to ShowPrintDocument; the
''' small row readers further down turn nulls and missing columns into blanks, zeros or defaults so
''' the layout code never checks them itself.
''' </summary>
Module modPrint

    '- Document kinds of the purchase print routines (the same numbers as ExportDocument's DocType)
    Private Const DOC_REQ As Integer = 0
    Private Const DOC_PO As Integer = 1
    ''' <summary>
    ''' The kind is also the zero-based index into the Choose lists in BuildPurchaseDocument (which
    ''' take kind + 1), so the three values must stay 0, 1 and 2.
    ''' </summary>
    Private Const DOC_RFQ As Integer = 2

    '- Preview (preview=True), print with dialog (both False), print to the default printer
    '- (QuickPrint=True) or, with a file name, export to the format of its extension
    Public Sub PrintPurchaseOrder(ByVal DocID As Object, ByVal Preview As Boolean, ByVal QuickPrint As Boolean, ByVal Reserved As Boolean, ByVal FileName As String)
        PrintPurchaseDocument(DOC_PO, DocID, Preview, QuickPrint, FileName)
    End Sub

    Public Sub PrintRequisition(ByVal DocID As Object, ByVal Preview As Boolean, ByVal QuickPrint As Boolean, ByVal Reserved As Boolean, ByVal FileName As String)
        PrintPurchaseDocument(DOC_REQ, DocID, Preview, QuickPrint, FileName)
    End Sub

    Public Sub PrintQuotationRequest(ByVal DocID As Object, ByVal Preview As Boolean, ByVal QuickPrint As Boolean, ByVal Reserved As Boolean, ByVal FileName As String)
        PrintPurchaseDocument(DOC_RFQ, DocID, Preview, QuickPrint, FileName)
    End Sub

    Private Sub PrintPurchaseDocument(ByVal DocKind As Integer, ByVal DocID As Object, ByVal Preview As Boolean, ByVal QuickPrint As Boolean, ByVal FileName As String)
        Try
            ' DocID may come as a Guid or as its text form; text that is not a Guid makes the
            ' constructor throw, and the Catch below reports it.
            Dim POGuid As Guid = If(TypeOf DocID Is Guid, DocID, New Guid(CStr(DocID)))
            ' Every query goes through GetTable with the same @ID parameter, so the Guid is passed
            ' as a value and never pasted into the SQL text.
            Dim dtPO As DataTable = GetTable(POConnect, "SELECT * FROM Purchase WHERE UniqueID = @ID", POGuid)
            If dtPO.Rows.Count = 0 Then
                MessageBox.Show("The purchase document could not be found.", "Print Purchase Document", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim drPO As DataRow = dtPO.Rows(0)
            Dim dtItems As DataTable = GetTable(POConnect, "SELECT * FROM POItems WHERE PO_ID = @ID ORDER BY ItemNo", POGuid)
            Dim dtSpecial As DataTable = GetTable(POConnect, "SELECT * FROM Special WHERE ParentUID = @ID", POGuid)
            ' POSetup is read unfiltered and its first row used; when the table is empty drSetup
            ' stays Nothing and Flag, Txt, Num and ColorOf all fall back to their defaults,
            ' because Txt returns blank for a Nothing row.
            Dim dtSetup As DataTable = GetTable(POConnect, "SELECT * FROM POSetup", Nothing)
            Dim drSetup As DataRow = If(dtSetup.Rows.Count > 0, dtSetup.Rows(0), Nothing)

            ' Only a real print counts: a preview or an export (any non-blank FileName) neither
            ' asks about duplicates nor sets the printed flag. Preview False with FileName ""
            ' gives True; Preview False with FileName "po.pdf" gives False.
            Dim bPrinting As Boolean = Not Preview And Trim(FileName) = ""
            ' Requisitions keep their own printed flag and purchase orders use POPrinted;
            ' quotation requests also get POPrinted here, but the DOC_RFQ checks below keep it
            ' from being read or written.
            Dim sFlag As String = If(DocKind = DOC_REQ, "ReqPrinted", "POPrinted")
            ' The duplicate question needs all four: a print, not a quotation request,
            ' WarnPrintDuplicates set in POSetup (false when unset) and the document's own flag
            ' already true. Any answer but Yes leaves before the document is built.
            If bPrinting And DocKind <> DOC_RFQ And Flag(drSetup, "WarnPrintDuplicates", False) And Flag(drPO, sFlag, False) Then
                If MessageBox.Show("This document has already been printed. Print it again?", "Print Purchase Document", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            End If

            Dim pDoc As C1PrintDocument = BuildPurchaseDocument(DocKind, drPO, dtItems, dtSpecial, drSetup)
            ' Marked printed only when it went to the printer (not cancelled, not failed)
            If ShowPrintDocument(pDoc, Preview, QuickPrint, FileName) And bPrinting And DocKind <> DOC_RFQ Then
                Using conn As New SqlConnection(POConnect)
                    ' The column name comes from sFlag, which is only ever one of two fixed names,
                    ' while both values go in as typed parameters.
                    Dim cmd As New SqlCommand("UPDATE Purchase SET " & sFlag & " = @Printed WHERE UniqueID = @ID", conn)
                    cmd.Parameters.Add("@Printed", SqlDbType.Bit).Value = True
                    cmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = POGuid
                    conn.Open()
                    cmd.ExecuteNonQuery()
                End Using
            End If
        Catch ex As Exception
            ' Errors anywhere from the Guid conversion to the flag update are shown here and not
            ' rethrown, so callers get no sign of failure.
            MessageBox.Show(ex.Message, "Print Purchase Document", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '- Lays out a requisition, purchase order or quotation request with the options of POSetup
    Public Function BuildPurchaseDocument(ByVal DocKind As Integer, ByVal drPO As DataRow, ByVal dtItems As DataTable, ByVal dtSpecial As DataTable, ByVal drSetup As DataRow) As C1PrintDocument
        ' Choose is 1-based, so DocKind 0, 1 and 2 pick the three titles in order; the vendor
        ' caption below uses the same shift.
        Dim sTitle As String = Choose(DocKind + 1, "PURCHASE REQUISITION", "PURCHASE ORDER", "REQUEST FOR QUOTATION")
        Dim sPONum As String = Txt(drPO, "PONum")
        Dim bColor As Boolean = True
        Dim cBack As Color = Color.LightBlue
        Dim bBorderVendor As Boolean = True, bBorderItems As Boolean = True, bBorderInfo As Boolean = True
        ' PrintLandscape in POSetup turns every kind to landscape; each kind can also ask for it
        ' on its own with an orientation value of 1.
        Dim bLandscape As Boolean = Flag(drSetup, "PrintLandscape", False)
        Select Case DocKind
            Case DOC_REQ
                bColor = Flag(drSetup, "ReqUseColor", True)
                cBack = ColorOf(drSetup, "ReqBackColor", Color.LightGray)
                ' Requisitions have a single border setting that covers the vendor, item and
                ' information tables alike.
                bBorderVendor = Flag(drSetup, "ReqUseBorders", True) : bBorderItems = bBorderVendor : bBorderInfo = bBorderVendor
                bLandscape = bLandscape Or Num(drSetup, "ReqOrientation") = 1
            Case DOC_PO
                bColor = Flag(drSetup, "POUseColor", True)
                cBack = ColorOf(drSetup, "POBackColor", Color.LightBlue)
                bBorderVendor = Flag(drSetup, "POBorderVendor", True)
                bBorderItems = Flag(drSetup, "POBorderItems", True)
                bBorderInfo = Flag(drSetup, "POBorderInfoLines", True)
                bLandscape = bLandscape Or Num(drSetup, "POOrientation") = 1
            Case DOC_RFQ
                bColor = Flag(drSetup, "QuoteUseColor", True)
                cBack = ColorOf(drSetup, "QuoteColor", Color.LightGray)
                ' Quotation requests share the purchase order orientation and keep all three
                ' borders on, since no border setting is read for them.
                bLandscape = bLandscape Or Num(drSetup, "POOrientation") = 1
        End Select
        ' Color.Empty means no fill: SetCell skips an empty back colour, so turning colour off
        ' leaves every heading cell unshaded.
        If Not bColor Then cBack = Color.Empty

        Dim pDoc As C1PrintDocument = NewPrintDocument(sTitle & "  " & sPONum, bLandscape)

        '- Company block (logo, name and address) and the document title, number, dates and barcode
        Dim tHead As New RenderTable
        ' iCol is the column of the company block: 0 without a logo, 1 when the logo takes column
        ' 0; the title always sits one column to its right.
        Dim iCol As Integer = 0
        Dim imgLogo As Image = Nothing
        Try
            ' A logo that fails to load is treated as no logo instead of stopping the print.
            imgLogo = CompanyLogo()
        Catch ex As Exception
            imgLogo = Nothing
        End Try
        If Not imgLogo Is Nothing Then
            tHead.Cols(0).Width = "1.3in"
            tHead.Cells(0, 0).RenderObject = New RenderImage(imgLogo)
            tHead.Cells(0, 0).Style.Padding.Right = "6pt"
            iCol = 1
        End If
        Dim sCompany As String = CompanyInformation(False, False)
        ' The first line of the company text is set large as the name and the rest is the address.
        ' For "Name" & vbNewLine & "Street", iBreak is 5, Left takes 4 characters and Mid starts
        ' at 7, past the two-character break.
        Dim iBreak As Integer = InStr(sCompany, vbNewLine)
        Dim aCompany As New RenderArea
        aCompany.Children.Add(NewText(If(iBreak > 0, Left(sCompany, iBreak - 1), sCompany), 14, True))
        If iBreak > 0 Then aCompany.Children.Add(NewText(Mid(sCompany, iBreak + 2), 9, False))
        tHead.Cells(0, iCol).RenderObject = aCompany
        ' The title column takes 40% of the width; the company block shares the rest with the logo
        ' column when there is one.
        tHead.Cols(iCol + 1).Width = "40%"
        Dim aTitle As New RenderArea
        aTitle.Style.TextAlignHorz = AlignHorzEnum.Right
        aTitle.Children.Add(NewText(sTitle, 16, True))
        aTitle.Children.Add(NewText("No. " & sPONum, 12, True))
        aTitle.Children.Add(NewText("Date: " & DateText(drPO, "Date"), 9, False))
        ' The barcode is drawn only for a numbered document, and any error while making it is
        ' swallowed.
        If sPONum <> "" Then
            Try
                Dim imgBar As Image = POBarCode(sPONum)
                If Not imgBar Is Nothing Then
                    Dim rBar As New RenderImage(imgBar)
                    rBar.Style.Padding.Top = "4pt"
                    aTitle.Children.Add(rBar)
                End If
            Catch ex As Exception
                ' The document still prints without the barcode
            End Try
        End If
        tHead.Cells(0, iCol + 1).RenderObject = aTitle
        tHead.Style.Padding.Bottom = "10pt"
        pDoc.Body.Children.Add(tHead)

        '- Vendor and ship-to addresses
        Dim tAddr As New RenderTable
        SetCell(tAddr, 0, 0, Choose(DocKind + 1, "SUGGESTED VENDOR", "VENDOR", "QUOTATION REQUESTED FROM"), True, cBack)
        SetCell(tAddr, 0, 1, "SHIP TO", True, cBack)
        Dim sVendor As String = ""
        ' Without a vendor the cell stays blank; the ship-to falls back to DefaultShipTo when the
        ' document has none.
        If Not IsDBNull(drPO("VendorID")) Then sVendor = VendorInfomation(drPO("VendorID"), True, True)
        SetCell(tAddr, 1, 0, sVendor)
        SetCell(tAddr, 1, 1, If(Txt(drPO, "ShipTo") <> "", Txt(drPO, "ShipTo"), DefaultShipTo()))
        If bBorderVendor Then tAddr.Style.GridLines.All = New LineDef("0.75pt", Color.Black)
        tAddr.Style.Padding.Bottom = "8pt"
        pDoc.Body.Children.Add(tAddr)

        '- Information lines: dates and people, terms and shipping, classification
        Dim tInfo As New RenderTable
        Dim iRow As Integer = 0
        ' AddLine writes a caption row with a value row under it and moves iRow on by two, so
        ' lines stack in the order added; Values must be at least as long as Captions, and every
        ' call passes five of each.
        Dim AddLine = Sub(Captions As String(), Values As String())
                          For i As Integer = 0 To Captions.Length - 1
                              SetCell(tInfo, iRow, i, Captions(i), True, cBack, 8)
                              SetCell(tInfo, iRow + 1, i, Values(i))
                          Next
                          iRow += 2
                      End Sub
        ' The first line always prints on requisitions and quotation requests; on purchase orders
        ' POPrintLine1 decides, printing when unset. A quotation request shows Reply By where the
        ' others show Date Required.
        If DocKind <> DOC_PO Or Flag(drSetup, "POPrintLine1", True) Then
            AddLine(New String() {If(DocKind = DOC_RFQ, "Reply By", "Date Required"), "Date Ordered", "Date Promised", "Requested By", "Buyer"},
                    New String() {DateText(drPO, "DateRequired"), DateText(drPO, "DateOrdered"), DateText(drPO, "DatePromised"), Employee(drPO, "RequesterID"), Employee(drPO, "Buyer")})
        End If
        ' Terms and shipping never print on requisitions, always on quotation requests, and on
        ' purchase orders unless POPrintLine2 is false.
        If DocKind <> DOC_REQ And (DocKind = DOC_RFQ Or Flag(drSetup, "POPrintLine2", True)) Then
            AddLine(New String() {"Terms", "F.O.B.", "Ship Via", "Confirmation", "Payment Method"},
                    New String() {Txt(drPO, "Terms"), Txt(drPO, "FOB"), Txt(drPO, "Carrier"), Txt(drPO, "Confirnation"), Txt(drPO, "PaymentMethod")})
        End If
        If DocKind <> DOC_PO Or Flag(drSetup, "POPrintLine3", True) Then
            AddLine(New String() {"Classification", "Department", "Project", "Cost Center", "Used On"},
                    New String() {Txt(drPO, "Classification"), Txt(drPO, "Department"), Txt(drPO, "Project"), Txt(drPO, "CostCenter"), Txt(drPO, "UsedOn")})
        End If
        ' User captions come from POSetup and the values from the document, only for requisitions
        ' and only when ReqPrintUser is set.
        If DocKind = DOC_REQ And Flag(drSetup, "ReqPrintUser", False) Then
            AddLine(New String() {Txt(drSetup, "User1"), Txt(drSetup, "User2"), Txt(drSetup, "User3"), Txt(drSetup, "User4"), "Priority"},
                    New String() {Txt(drPO, "User1"), Txt(drPO, "User2"), Txt(drPO, "User3"), Txt(drPO, "User4"), Txt(drPO, "Priority")})
        End If
        ' With every line switched off, the information table is left out entirely.
        If iRow > 0 Then
            If bBorderInfo Then tInfo.Style.GridLines.All = New LineDef("0.75pt", Color.Black)
            tInfo.Style.Padding.Bottom = "8pt"
            pDoc.Body.Children.Add(tInfo)
        End If

        '- Line items with the columns POSetup asks for
        Dim bPrices As Boolean = DocKind <> DOC_RFQ
        ' Column order is fixed: Item, Qty, optional Units and Part No., Description, optional
        ' Account, then the two money columns, always last. With Units and Account on and Part No.
        ' off that is seven columns.
        Dim lCols As New List(Of String)(New String() {"Item", "Qty"})
        If Flag(drSetup, "PrintUnits", False) Then lCols.Add("Units")
        If Flag(drSetup, "PrintPartID", True) Then lCols.Add("Part No.")
        lCols.Add("Description")
        If Flag(drSetup, "PrintAcctInfo", False) Then lCols.Add("Account")
        lCols.Add("Unit Price")
        lCols.Add("Amount")
        Dim tItems As New RenderTable
        For c As Integer = 0 To lCols.Count - 1
            ' Right alignment goes to index 1 (Qty) and the last two indices (Unit Price, Amount),
            ' relying on the fixed order above; with the default six columns, indices 1, 4 and 5
            ' align right.
            SetCell(tItems, 0, c, lCols(c), True, cBack, 8, If(c = 1 Or c >= lCols.Count - 2, AlignHorzEnum.Right, AlignHorzEnum.Left))
            Select Case lCols(c)
                ' Description gets no fixed width, so it takes the space the other columns leave.
                Case "Item", "Units" : tItems.Cols(c).Width = "0.45in"
                Case "Qty" : tItems.Cols(c).Width = "0.5in"
                Case "Part No.", "Account" : tItems.Cols(c).Width = "0.9in"
                Case "Unit Price", "Amount" : tItems.Cols(c).Width = "0.9in"
            End Select
        Next
        ' The heading row repeats at the top of each page the items run onto.
        tItems.RowGroups(0, 1).Header = TableHeaderEnum.Page
        Dim dSubTotal As Double = 0
        ' Row 0 is the heading, so items start at row 1; iRow also numbers items without an
        ' ItemNo, so the third item with none prints 3.
        iRow = 1
        For Each drItem As DataRow In dtItems.Rows
            Dim dQty As Double = Num(drItem, "Qty"), dPrice As Double = Num(drItem, "UnitPrice")
            For c As Integer = 0 To lCols.Count - 1
                Dim sVal As String = ""
                Select Case lCols(c)
                    Case "Item" : sVal = If(Txt(drItem, "ItemNo") <> "", Txt(drItem, "ItemNo"), CStr(iRow))
                    ' Whole quantities print without decimals and others with two: 5 prints as 5,
                    ' 2.5 with two decimal places.
                    Case "Qty" : sVal = FormatNumber(dQty, If(dQty = Int(dQty), 0, 2))
                    Case "Units" : sVal = Txt(drItem, "UnitType")
                    Case "Part No." : sVal = Txt(drItem, "PartNo")
                    Case "Description" : sVal = Txt(drItem, "Description")
                    Case "Account" : sVal = Txt(drItem, "Account")
                    Case "Unit Price" : If bPrices Then sVal = FormatCurrency(dPrice, 2)
                    Case "Amount" : If bPrices Then sVal = FormatCurrency(dQty * dPrice, 2)
                End Select
                SetCell(tItems, iRow, c, sVal, False, Color.Empty, 9, If(c = 1 Or c >= lCols.Count - 2, AlignHorzEnum.Right, AlignHorzEnum.Left))
            Next
            ' The subtotal adds quantity times price for each line even when prices are hidden; it
            ' is printed only when bPrices is true.
            dSubTotal += dQty * dPrice
            iRow += 1
        Next
        ' An empty item list still gets one row spanning all columns, so the table is never a bare
        ' heading.
        If dtItems.Rows.Count = 0 Then
            SetCell(tItems, iRow, 0, "(no items)")
            tItems.Cells(iRow, 0).SpanCols = lCols.Count
            iRow += 1
        End If
        If bPrices Then
            ' Taxes, freight and other costs come from the document, zero when blank.
            Dim dTax As Double = Num(drPO, "CostTaxes"), dFreight As Double = Num(drPO, "CostFreight"), dOther As Double = Num(drPO, "CostOther")
            Dim AddTotal = Sub(sCaption As String, dAmount As Double, bBold As Boolean)
                               SetCell(tItems, iRow, 0, sCaption, bBold, Color.Empty, 9, AlignHorzEnum.Right)
                               ' Each total's caption spans every column but the last, so its
                               ' amount lines up under Amount.
                               tItems.Cells(iRow, 0).SpanCols = lCols.Count - 1
                               SetCell(tItems, iRow, lCols.Count - 1, FormatCurrency(dAmount, 2), bBold, Color.Empty, 9, AlignHorzEnum.Right)
                               iRow += 1
                           End Sub
            AddTotal("Subtotal", dSubTotal, False)
            ' Taxes print when there are any, or always (even as zero) when UseTaxes is set;
            ' freight and other appear only when not zero. Subtotal 100, tax 8, no freight or
            ' other gives Subtotal, Taxes and TOTAL 108.
            If dTax <> 0 Or Flag(drSetup, "UseTaxes", False) Then AddTotal("Taxes", dTax, False)
            If dFreight <> 0 Then AddTotal("Freight", dFreight, False)
            If dOther <> 0 Then AddTotal("Other", dOther, False)
            AddTotal("TOTAL", dSubTotal + dTax + dFreight + dOther, True)
            ' iRow - 1 is the TOTAL row just added, shaded with the heading colour.
            tItems.Rows(iRow - 1).Style.BackColor = cBack
        End If
        If bBorderItems Then tItems.Style.GridLines.All = New LineDef("0.75pt", Color.Black)
        tItems.Style.Padding.Bottom = "8pt"
        pDoc.Body.Children.Add(tItems)

        '- Special fields marked for printing
        If Not dtSpecial Is Nothing Then
            For Each drSpecial As DataRow In dtSpecial.Rows
                ' Only groups whose PrintList is true print; an unset value counts as false.
                If Not Flag(drSpecial, "PrintList", False) Then Continue For
                Dim tSpecial As New RenderTable
                SetCell(tSpecial, 0, 0, If(Txt(drSpecial, "GroupName") <> "", Txt(drSpecial, "GroupName"), "Additional Information"), True, cBack, 8)
                tSpecial.Cells(0, 0).SpanCols = 2
                tSpecial.Cols(0).Width = "35%"
                Dim iLine As Integer = 1
                ' Pairs 1 to 10 are read; a pair blank on both sides is skipped without leaving a
                ' gap, since iLine advances only on a printed pair, and Txt gives blank for a
                ' column the table lacks.
                For i As Integer = 1 To 10
                    If Txt(drSpecial, "Title" & i) = "" And Txt(drSpecial, "Field" & i) = "" Then Continue For
                    SetCell(tSpecial, iLine, 0, Txt(drSpecial, "Title" & i), True)
                    SetCell(tSpecial, iLine, 1, Txt(drSpecial, "Field" & i))
                    iLine += 1
                Next
                If bBorderInfo Then tSpecial.Style.GridLines.All = New LineDef("0.75pt", Color.Black)
                tSpecial.Style.Padding.Bottom = "8pt"
                pDoc.Body.Children.Add(tSpecial)
            Next
        End If

        '- Comments, notes, conditions and approvals
        If DocKind = DOC_REQ Then
            ' Requisition notes print only when the document's ReqPntNotes is set; AddSection
            ' drops the section when its text is blank.
            AddSection(pDoc, "Requisition Notes", If(Flag(drPO, "ReqPntNotes", False), Txt(drPO, "ReqNotes"), ""))
        Else
            AddSection(pDoc, "Comments", Txt(drPO, "Comments"))
        End If
        ' Notes are stored as RTF and turned into plain text first; the flag follows the kind, so
        ' quotation requests use POPntNotes.
        If Flag(drPO, If(DocKind = DOC_REQ, "ReqPntNotes", "POPntNotes"), False) Then AddSection(pDoc, "Notes", RtfToText(Txt(drPO, "Notes")))
        ' Terms and conditions print when the document asks or when POSetup's UseISO sets them for
        ' all; requisitions take ISOReqs and the other two kinds ISOPOs.
        If Flag(drPO, "PrintConditions", False) Or Flag(drSetup, "UseISO", False) Then
            AddSection(pDoc, "Terms and Conditions", Txt(drSetup, If(DocKind = DOC_REQ, "ISOReqs", "ISOPOs")))
        End If
        Select Case DocKind
            Case DOC_REQ
                AddSection(pDoc, "", Txt(drSetup, "ReqComments"))
            Case DOC_PO
                AddSection(pDoc, "", Txt(drSetup, "POComments"))
                If Flag(drSetup, "UseApproval", False) Then
                    Dim sApproved As String = ""
                    For Each sCol As String In New String() {"Approval1", "Approval2", "Approval3"}
                        ' Names are joined with commas in the order Approval1 to Approval3,
                        ' skipping blanks: with only the first and third set, the text is "first,
                        ' third".
                        If Employee(drPO, sCol) <> "" Then sApproved &= If(sApproved = "", "", ", ") & Employee(drPO, sCol)
                    Next
                    ' The names, when any, go above POSetup's ApprovalText with a blank line
                    ' between; with neither, AddSection prints nothing.
                    AddSection(pDoc, "", If(sApproved <> "", "Approved by: " & sApproved & vbNewLine & vbNewLine, "") & Txt(drSetup, "ApprovalText"))
                End If
            Case DOC_RFQ
                AddSection(pDoc, "", "Please quote your prices and delivery dates for the items above" &
                           If(DateText(drPO, "DateRequired") <> "", " by " & DateText(drPO, "DateRequired"), "") &
                           " and include our reference number " & sPONum & " on your reply.")
        End Select

        Return pDoc
    End Function

    '############################################################################################
    '- Helpers shared with modReports

    '- A new letter document with the title and page number at the foot of every page
    Public Function NewPrintDocument(ByVal FooterText As String, ByVal Landscape As Boolean) As C1PrintDocument
        Dim pDoc As New C1PrintDocument
        ' Margins and font apply to the whole document; cell and text styles set elsewhere
        ' override the 9 point Arial where they are given.
        pDoc.PageLayout.PageSettings.Landscape = Landscape
        pDoc.PageLayout.PageSettings.TopMargin = ".6in"
        pDoc.PageLayout.PageSettings.BottomMargin = ".6in"
        pDoc.PageLayout.PageSettings.LeftMargin = ".6in"
        pDoc.PageLayout.PageSettings.RightMargin = ".6in"
        pDoc.Style.FontName = "Arial"
        pDoc.Style.FontSize = 9
        Dim tFoot As New RenderTable
        SetCell(tFoot, 0, 0, FooterText, False, Color.Empty, 8)
        ' [PageNo] and [PageCount] are C1 tags filled in for each page when the document is
        ' rendered.
        SetCell(tFoot, 0, 1, "Page [PageNo] of [PageCount]", False, Color.Empty, 8, AlignHorzEnum.Right)
        tFoot.Cells(0, 0).Style.Borders.Top = New LineDef("0.5pt", Color.Gray)
        tFoot.Cells(0, 1).Style.Borders.Top = New LineDef("0.5pt", Color.Gray)
        pDoc.PageLayout.PageFooter = tFoot
        Return pDoc
    End Function

    '- Hands the document to the suite's preview: view, print, quick print or export; False when cancelled or failed
    Public Function ShowPrintDocument(ByVal pDoc As C1PrintDocument, ByVal Preview As Boolean, ByVal QuickPrint As Boolean, ByVal FileName As String) As Boolean
        pDoc.Reflow()
        Dim gPreview As New SSTPreview.sstPreview
        ' A non-blank FileName wins over both flags, then Preview, then QuickPrint; all three off
        ' opens the print dialog. The result is whatever sstPreview reports.
        If Trim(FileName) <> "" Then
            Return gPreview.ShowDocument(pDoc, SSTPreview.sstPreview.pntAction.View, FileName)
        ElseIf Preview Then
            Return gPreview.ShowDocument(pDoc, SSTPreview.sstPreview.pntAction.View, "")
        ElseIf QuickPrint Then
            Return gPreview.ShowDocument(pDoc, SSTPreview.sstPreview.pntAction.QuickPrint, "")
        Else
            Return gPreview.ShowDocument(pDoc, SSTPreview.sstPreview.pntAction.Print, "")
        End If
    End Function

    '- Fills a DataTable from the SQL; @ID takes RecGuid when one is given
    Public Function GetTable(ByVal ConnStr As String, ByVal strSQL As String, ByVal RecGuid As Object) As DataTable
        Dim dt As New DataTable
        Using conn As New SqlConnection(ConnStr)
            Dim cmd As New SqlCommand(strSQL, conn)
            ' With RecGuid Nothing no parameter is added, so the SQL must not use @ID then, as
            ' with the POSetup query.
            If Not RecGuid Is Nothing Then cmd.Parameters.Add("@ID", SqlDbType.UniqueIdentifier).Value = RecGuid
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Public Function Txt(ByVal dr As DataRow, ByVal Col As String) As String
        ' The base of every reader here: a Nothing row, a column the table lacks and a null all
        ' give "", and values are trimmed, so a field of spaces also reads as blank.
        If dr Is Nothing OrElse Not dr.Table.Columns.Contains(Col) OrElse IsDBNull(dr(Col)) Then Return ""
        Return Trim(dr(Col).ToString)
    End Function

    Public Function Num(ByVal dr As DataRow, ByVal Col As String) As Double
        ' Blank or non-numeric values read as 0, so a null Qty or UnitPrice makes its line amount
        ' 0.
        If Txt(dr, Col) = "" OrElse Not IsNumeric(dr(Col)) Then Return 0
        Return CDbl(dr(Col))
    End Function

    Public Function Flag(ByVal dr As DataRow, ByVal Col As String, ByVal DefaultValue As Boolean) As Boolean
        ' Blank gives the default, and a value CBool cannot convert also gives the default instead
        ' of throwing; a bit column reads as its own value.
        If Txt(dr, Col) = "" Then Return DefaultValue
        Try
            Return CBool(dr(Col))
        Catch ex As Exception
            Return DefaultValue
        End Try
    End Function

    Public Function DateText(ByVal dr As DataRow, ByVal Col As String) As String
        If Txt(dr, Col) = "" OrElse Not IsDate(dr(Col)) Then Return ""
        ' Short date in the current culture's format; a value that is not a date reads as blank.
        Return FormatDateTime(CDate(dr(Col)), DateFormat.ShortDate)
    End Function

    Private Function ColorOf(ByVal dr As DataRow, ByVal Col As String, ByVal DefaultColor As Color) As Color
        ' A blank colour gives the default; otherwise the stored integer is taken as an ARGB
        ' value, the form the setup's colour buttons write with ToArgb.
        If Txt(dr, Col) = "" Then Return DefaultColor
        Return Color.FromArgb(CInt(dr(Col)))
    End Function

    Public Function Employee(ByVal dr As DataRow, ByVal Col As String) As String
        If Txt(dr, Col) = "" Then Return ""
        ' An empty Guid counts as no employee, the same as a null.
        If CType(dr(Col), Guid) = Guid.Empty Then Return ""
        Return EmployeeName(dr(Col))
    End Function

    Public Function NewText(ByVal sText As String, ByVal Size As Single, ByVal Bold As Boolean) As RenderText
        Dim rText As New RenderText(sText)
        rText.Style.FontSize = Size
        rText.Style.FontBold = Bold
        Return rText
    End Function

    ''' <summary>
    ''' Back defaults to Nothing, which for a Color is Color.Empty.
    ''' </summary>
    Public Sub SetCell(ByVal tbl As RenderTable, ByVal iRow As Integer, ByVal iCol As Integer, ByVal sText As String, Optional ByVal Bold As Boolean = False, Optional ByVal Back As Color = Nothing, Optional ByVal Size As Single = 9, Optional ByVal Align As AlignHorzEnum = AlignHorzEnum.Left)
        With tbl.Cells(iRow, iCol)
            .Text = sText
            .Style.FontBold = Bold
            .Style.FontSize = Size
            .Style.TextAlignHorz = Align
            .Style.Padding.Left = "2pt"
            .Style.Padding.Right = "2pt"
            .Style.Padding.Top = "1pt"
            .Style.Padding.Bottom = "1pt"
            ' A back colour is applied only when it is neither empty nor ARGB 0, so Color.Empty
            ' from a colourless layout leaves the cell's own background.
            If Not Back.IsEmpty And Back <> Color.FromArgb(0) Then .Style.BackColor = Back
        End With
    End Sub

    '- A heading and a block of text, left out when the text is empty
    Private Sub AddSection(ByVal pDoc As C1PrintDocument, ByVal Heading As String, ByVal Body As String)
        ' A blank or whitespace body drops the whole section, heading included; a blank heading
        ' prints the body alone.
        If Trim(Body) = "" Then Exit Sub
        If Heading <> "" Then pDoc.Body.Children.Add(NewText(Heading, 9, True))
        Dim rBody As RenderText = NewText(Body, 9, False)
        rBody.Style.Padding.Bottom = "8pt"
        pDoc.Body.Children.Add(rBody)
    End Sub

    '- Plain text of an RTF note (Purchase.Notes is written by the RTF editor)
    Public Function RtfToText(ByVal sRtf As String) As String
        ' Text that does not start with the RTF header comes back as is, so plain notes pass
        ' through; RTF the RichTextBox cannot load also comes back unchanged.
        If Not sRtf.StartsWith("{\rtf") Then Return sRtf
        Try
            Using rtb As New RichTextBox
                ' The RichTextBox is made only to parse the RTF and is disposed by the Using once
                ' Text is read.
                rtb.Rtf = sRtf
                Return rtb.Text
            End Using
        Catch ex As Exception
            Return sRtf
        End Try
    End Function

End Module
