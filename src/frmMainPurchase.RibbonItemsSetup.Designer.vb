Partial Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainPurchase))
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip45 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip46 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip47 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem47 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip48 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem48 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip49 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip50 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip51 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem51 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip52 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem52 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem52 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip53 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip54 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem54 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip55 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem55 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem55 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip56 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem56 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem56 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip57 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem57 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem57 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip58 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem58 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem58 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip59 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem59 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem59 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip60 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem60 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem60 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip61 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem61 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem61 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip62 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem62 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem62 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip63 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem63 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem63 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip64 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem64 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem64 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip65 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem65 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem65 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip66 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem66 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem66 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip67 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem67 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem67 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip68 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem68 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem68 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.rbDBMoveFirst, Me.rbDBMovePrevious, Me.rbDBMoveNext, Me.rbDBMoveLast, Me.rbDBAddNew, Me.rbDBDelete, Me.rbDBPostChanges, Me.rbDBCancelChanges, Me.rbClipCut, Me.rbClipCopy, Me.rbClipPaste, Me.lblRecordxOFx, Me.lblCurrentRecord, Me.rbUnderStock, Me.rbBlanketPOs, Me.rbOverdueAll, Me.rbReceiveAllItems, Me.rmAgingDocuments, Me.rbOverDue30, Me.rbOverDue60, Me.rbOverdue90, Me.rmReceiveItems, Me.rbReceiveSelected, Me.rbBudgets, Me.rbPODocs, Me.rbDocNotes, Me.rbPOComments, Me.rmComments, Me.rbReqNotes, Me.rbExit, Me.rbFilterDefault, Me.rbFilterWizard, Me.rbFilterOpenPOs, Me.rbFilterOpenReqs, Me.rbFilterAll, Me.rbInvntoryDB, Me.rbSuppliersDB, Me.rbEmployeeDB, Me.rbMailComposer, Me.rbPrintCurrent, Me.rbQuickPrintCurrent, Me.rbPrintPreviewCurrent, Me.rmPrintCurrent, Me.rmPrintDocuments, Me.rbPrintRFQ, Me.rbPrintRequisition, Me.rbPrintPO, Me.rbPurchasingSetup, Me.rbFaxCoverSheet, Me.rbPrintEnvelope, Me.rbReporWizard, Me.rmBackOrderReport, Me.rbRptAgingToday, Me.rbRptAging30, Me.rbRptAging60, Me.rbRptAging90, Me.rbReceivingReport, Me.rbPurchaseItemsReport, Me.rbMainRequisition, Me.rbMailOuote, Me.rbMailPurchaseOrder, Me.rbSendApprovalEmail, Me.rmExportOptions, Me.rbExportCurrent, Me.rbExportRFQ, Me.rbAddNew, Me.rbSaveChanges, Me.rbFind, Me.rbSpecialLists, Me.rbManageCurrentFields, Me.rnManageSpecialFields, Me.rbRptBuyReceive, Me.rbVendorRpt, Me.rbAddresses, Me.rbAssetHistory, Me.rmGridOptions, Me.rbGridPrint, Me.rbGridSave, Me.rbGridReset, Me.rmHelp, Me.rbHelp, Me.rbBrowseHelp, Me.rbBtachReceive, Me.rbRefresh, Me.rbItemsSaveGridLayout, Me.rbItemResetGrid, Me.rbAbout, Me.rbReloadPO})
        Me.RibbonControl1.LargeImages = Me.LargeImages
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 91
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.rmHelp)
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpageHome, Me.rpageGo, Me.rpageFilters, Me.pageMail, Me.pageReports})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Me.RibbonControl1.Size = New System.Drawing.Size(1259, 145)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.rbDBMoveFirst)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.rbDBMovePrevious)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.rbDBMoveNext)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.rbDBMoveLast)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.rbDBAddNew, True)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.rbDBDelete)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.rbDBPostChanges, True)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.rbDBCancelChanges)
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.ItemLinks.Add(Me.rbPurchasingSetup, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.rmPrintCurrent, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.rmPrintDocuments)
        Me.ApplicationMenu1.ItemLinks.Add(Me.rmExportOptions, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.rnManageSpecialFields, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.rmGridOptions, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.rbExit, True)
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl1
        '
        'rbPurchasingSetup
        '
        Me.rbPurchasingSetup.Caption = "Purchasing Setup"
        Me.rbPurchasingSetup.Description = "Setup various options for this module"
        Me.rbPurchasingSetup.Id = 48
        Me.rbPurchasingSetup.LargeImageIndex = 22
        Me.rbPurchasingSetup.Name = "rbPurchasingSetup"
        '
        'rmPrintCurrent
        '
        Me.rmPrintCurrent.Caption = "Print Current Document"
        Me.rmPrintCurrent.Description = "Provides various options for the current document"
        Me.rmPrintCurrent.Id = 43
        Me.rmPrintCurrent.LargeImageIndex = 1
        Me.rmPrintCurrent.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.rbPrintCurrent), New DevExpress.XtraBars.LinkPersistInfo(Me.rbQuickPrintCurrent), New DevExpress.XtraBars.LinkPersistInfo(Me.rbPrintPreviewCurrent)})
        Me.rmPrintCurrent.Name = "rmPrintCurrent"
        '
        'rbPrintCurrent
        '
        Me.rbPrintCurrent.Caption = "Print Current Document (Ctrl+P)"
        Me.rbPrintCurrent.Description = "Select a printer, number of copies, etc prior to printing"
        Me.rbPrintCurrent.Id = 40
        Me.rbPrintCurrent.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P))
        Me.rbPrintCurrent.LargeImageIndex = 1
        Me.rbPrintCurrent.Name = "rbPrintCurrent"
        '
        'rbQuickPrintCurrent
        '
        Me.rbQuickPrintCurrent.Caption = "Quick Print Current Document (ctrl+Shift+P)"
        Me.rbQuickPrintCurrent.Description = "Sends a copy of the document to the default printer"
        Me.rbQuickPrintCurrent.Id = 41
        Me.rbQuickPrintCurrent.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.P))
        Me.rbQuickPrintCurrent.LargeImageIndex = 23
        Me.rbQuickPrintCurrent.Name = "rbQuickPrintCurrent"
        '
        'rbPrintPreviewCurrent
        '
        Me.rbPrintPreviewCurrent.Caption = "Print Preview Current Document (Ctrl+F2)"
        Me.rbPrintPreviewCurrent.Description = "Allows you to preview the current document prior to printing"
        Me.rbPrintPreviewCurrent.Id = 42
        Me.rbPrintPreviewCurrent.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2))
        Me.rbPrintPreviewCurrent.LargeImageIndex = 2
        Me.rbPrintPreviewCurrent.Name = "rbPrintPreviewCurrent"
        '
        'rmPrintDocuments
        '
        Me.rmPrintDocuments.Caption = "Other Print Options"
        Me.rmPrintDocuments.Description = "Allows to print various document types"
        Me.rmPrintDocuments.Id = 44
        Me.rmPrintDocuments.LargeImageIndex = 1
        Me.rmPrintDocuments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.rbPrintRFQ), New DevExpress.XtraBars.LinkPersistInfo(Me.rbPrintRequisition), New DevExpress.XtraBars.LinkPersistInfo(Me.rbPrintPO)})
        Me.rmPrintDocuments.Name = "rmPrintDocuments"
        '
        'rbPrintRFQ
        '
        Me.rbPrintRFQ.Caption = "Print Request for Quotation (Ctrl+0)"
        Me.rbPrintRFQ.Description = "Preview a RFQ document"
        Me.rbPrintRFQ.Id = 45
        Me.rbPrintRFQ.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.ShiftKey Or System.Windows.Forms.Keys.Space))
        Me.rbPrintRFQ.LargeImageIndex = 25
        Me.rbPrintRFQ.Name = "rbPrintRFQ"
        '
        'rbPrintRequisition
        '
        Me.rbPrintRequisition.Caption = "Print Purchase Requisition (Ctrl+1)"
        Me.rbPrintRequisition.Description = "Preview a Purchase Requisition"
        Me.rbPrintRequisition.Id = 46
        Me.rbPrintRequisition.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.ShiftKey Or System.Windows.Forms.Keys.Space Or System.Windows.Forms.Keys.LButton))
        Me.rbPrintRequisition.LargeImageIndex = 26
        Me.rbPrintRequisition.Name = "rbPrintRequisition"
        '
        'rbPrintPO
        '
        Me.rbPrintPO.Caption = "Print Purchase Order (Ctrl+2)"
        Me.rbPrintPO.Description = "Preview Purchase Order"
        Me.rbPrintPO.Id = 47
        Me.rbPrintPO.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.ShiftKey Or System.Windows.Forms.Keys.Space Or System.Windows.Forms.Keys.RButton))
        Me.rbPrintPO.LargeImageIndex = 24
        Me.rbPrintPO.Name = "rbPrintPO"
        '
        'rmExportOptions
        '
        Me.rmExportOptions.Caption = "Export Options"
        Me.rmExportOptions.Description = "Provides various export options"
        Me.rmExportOptions.Id = 65
        Me.rmExportOptions.LargeImageIndex = 36
        Me.rmExportOptions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.rbExportCurrent), New DevExpress.XtraBars.LinkPersistInfo(Me.rbExportRFQ)})
        Me.rmExportOptions.Name = "rmExportOptions"
        '
        'rbExportCurrent
        '
        Me.rbExportCurrent.Caption = "Export Current Document"
        Me.rbExportCurrent.Description = "Exports the current document by type"
        Me.rbExportCurrent.Id = 66
        Me.rbExportCurrent.LargeImageIndex = 36
        Me.rbExportCurrent.Name = "rbExportCurrent"
        '
        'rbExportRFQ
        '
        Me.rbExportRFQ.Caption = "Export Quotation Request"
        Me.rbExportRFQ.Description = "Exports a request for quotation"
        Me.rbExportRFQ.Id = 67
        Me.rbExportRFQ.LargeImageIndex = 36
        Me.rbExportRFQ.Name = "rbExportRFQ"
        '
        'rnManageSpecialFields
        '
        Me.rnManageSpecialFields.Caption = "Manage Special Fields"
        Me.rnManageSpecialFields.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rnManageSpecialFields.Description = "Manage User Defined Fields"
        Me.rnManageSpecialFields.Id = 73
        Me.rnManageSpecialFields.LargeImageIndex = 42
        Me.rnManageSpecialFields.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.rbManageCurrentFields), New DevExpress.XtraBars.LinkPersistInfo(Me.rbSpecialLists)})
        Me.rnManageSpecialFields.Name = "rnManageSpecialFields"
        '
        'rbManageCurrentFields
        '
        Me.rbManageCurrentFields.Caption = "Manage Selected Fields"
        Me.rbManageCurrentFields.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbManageCurrentFields.Description = "Manage the selected Special Fields"
        Me.rbManageCurrentFields.Id = 72
        Me.rbManageCurrentFields.LargeImageIndex = 44
        Me.rbManageCurrentFields.Name = "rbManageCurrentFields"
        '
        'rbSpecialLists
        '
        Me.rbSpecialLists.Caption = "Manage Special Lists"
        Me.rbSpecialLists.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbSpecialLists.Description = "Manage Special Fields List"
        Me.rbSpecialLists.Id = 71
        Me.rbSpecialLists.LargeImageIndex = 43
        Me.rbSpecialLists.Name = "rbSpecialLists"
        '
        'rmGridOptions
        '
        Me.rmGridOptions.Caption = "Main Grid Options"
        Me.rmGridOptions.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rmGridOptions.Description = "Allows you to save the current layout or print the grid"
        Me.rmGridOptions.Id = 78
        Me.rmGridOptions.LargeImageIndex = 49
        Me.rmGridOptions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.rbGridPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.rbGridSave), New DevExpress.XtraBars.LinkPersistInfo(Me.rbGridReset)})
        Me.rmGridOptions.Name = "rmGridOptions"
        '
        'rbGridPrint
        '
        Me.rbGridPrint.Caption = "Print Lookup Grid"
        Me.rbGridPrint.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbGridPrint.Description = "Provides a print preview of the current lookup grid"
        Me.rbGridPrint.Id = 79
        Me.rbGridPrint.LargeImageIndex = 50
        Me.rbGridPrint.Name = "rbGridPrint"
        '
        'rbGridSave
        '
        Me.rbGridSave.Caption = "Save Grid Layout"
        Me.rbGridSave.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbGridSave.Description = "Saves the current grid layout to be reopened on next load"
        Me.rbGridSave.Id = 80
        Me.rbGridSave.LargeImageIndex = 51
        Me.rbGridSave.Name = "rbGridSave"
        '
        'rbGridReset
        '
        Me.rbGridReset.Caption = "Reset Grid Layout"
        Me.rbGridReset.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbGridReset.Description = "Resets the lookup grid to default settings"
        Me.rbGridReset.Id = 81
        Me.rbGridReset.LargeImageIndex = 52
        Me.rbGridReset.Name = "rbGridReset"
        '
        'rbExit
        '
        Me.rbExit.Caption = "Exit Module"
        Me.rbExit.Description = "Closes the current module"
        Me.rbExit.Id = 30
        Me.rbExit.LargeImageIndex = 12
        Me.rbExit.Name = "rbExit"
        '
        'SmallImages
        '
        Me.SmallImages.ImageStream = CType(resources.GetObject("SmallImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SmallImages.TransparentColor = System.Drawing.Color.Transparent
        Me.SmallImages.Images.SetKeyName(0, "cancel16_h.png")
        Me.SmallImages.Images.SetKeyName(1, "delete16_h.png")
        Me.SmallImages.Images.SetKeyName(2, "first16_h.png")
        Me.SmallImages.Images.SetKeyName(3, "insert16_h.png")
        Me.SmallImages.Images.SetKeyName(4, "last16_h.png")
        Me.SmallImages.Images.SetKeyName(5, "next16_h.png")
        Me.SmallImages.Images.SetKeyName(6, "post16_h.png")
        Me.SmallImages.Images.SetKeyName(7, "previous16_h.png")
        Me.SmallImages.Images.SetKeyName(8, "Copy16.png")
        Me.SmallImages.Images.SetKeyName(9, "Cut16.png")
        Me.SmallImages.Images.SetKeyName(10, "note_plain.png")
        Me.SmallImages.Images.SetKeyName(11, "Laden pallet16h.png")
        Me.SmallImages.Images.SetKeyName(12, "Package 16h.png")
        Me.SmallImages.Images.SetKeyName(13, "Barcode scanning16h.png")
        Me.SmallImages.Images.SetKeyName(14, "_Help_16h.png")
        Me.SmallImages.Images.SetKeyName(15, "_Help16h.png")
        Me.SmallImages.Images.SetKeyName(16, "brilliant_transportation_forklift_truck_16h.png")
        Me.SmallImages.Images.SetKeyName(17, "Undo v2 16h.png")
        Me.SmallImages.Images.SetKeyName(18, "Save16h.png")
        Me.SmallImages.Images.SetKeyName(19, "about16_h.png")
        '
        'rbDBMoveFirst
        '
        Me.rbDBMoveFirst.Caption = "Move First"
        Me.rbDBMoveFirst.Id = 1
        Me.rbDBMoveFirst.ImageIndex = 2
        Me.rbDBMoveFirst.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F11))
        Me.rbDBMoveFirst.Name = "rbDBMoveFirst"
        ToolTipTitleItem35.Text = "Move First"
        ToolTipItem35.LeftIndent = 6
        ToolTipItem35.Text = "Moves to the first record"
        SuperToolTip35.Items.Add(ToolTipTitleItem35)
        SuperToolTip35.Items.Add(ToolTipItem35)
        Me.rbDBMoveFirst.SuperTip = SuperToolTip35
        '
        'rbDBMovePrevious
        '
        Me.rbDBMovePrevious.Caption = "Move Previous"
        Me.rbDBMovePrevious.Id = 2
        Me.rbDBMovePrevious.ImageIndex = 7
        Me.rbDBMovePrevious.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.rbDBMovePrevious.Name = "rbDBMovePrevious"
        ToolTipTitleItem36.Text = "Move Previous"
        ToolTipItem36.LeftIndent = 6
        ToolTipItem36.Text = "Moves to the previous record"
        SuperToolTip36.Items.Add(ToolTipTitleItem36)
        SuperToolTip36.Items.Add(ToolTipItem36)
        Me.rbDBMovePrevious.SuperTip = SuperToolTip36
        '
        'rbDBMoveNext
        '
        Me.rbDBMoveNext.Caption = "Move Next"
        Me.rbDBMoveNext.Id = 3
        Me.rbDBMoveNext.ImageIndex = 5
        Me.rbDBMoveNext.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.rbDBMoveNext.Name = "rbDBMoveNext"
        ToolTipTitleItem37.Text = "Move Next"
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = "Moves to the next record"
        SuperToolTip37.Items.Add(ToolTipTitleItem37)
        SuperToolTip37.Items.Add(ToolTipItem37)
        Me.rbDBMoveNext.SuperTip = SuperToolTip37
        '
        'rbDBMoveLast
        '
        Me.rbDBMoveLast.Caption = "Move Last"
        Me.rbDBMoveLast.Id = 4
        Me.rbDBMoveLast.ImageIndex = 4
        Me.rbDBMoveLast.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F12))
        Me.rbDBMoveLast.Name = "rbDBMoveLast"
        ToolTipTitleItem38.Text = "Move Last"
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "Moves to the last record"
        SuperToolTip38.Items.Add(ToolTipTitleItem38)
        SuperToolTip38.Items.Add(ToolTipItem38)
        Me.rbDBMoveLast.SuperTip = SuperToolTip38
        '
        'rbDBAddNew
        '
        Me.rbDBAddNew.Caption = "Add New"
        Me.rbDBAddNew.Id = 5
        Me.rbDBAddNew.ImageIndex = 3
        Me.rbDBAddNew.Name = "rbDBAddNew"
        ToolTipTitleItem39.Text = "Add New"
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = "Creates a new record"
        SuperToolTip39.Items.Add(ToolTipTitleItem39)
        SuperToolTip39.Items.Add(ToolTipItem39)
        Me.rbDBAddNew.SuperTip = SuperToolTip39
        '
        'rbDBDelete
        '
        Me.rbDBDelete.Caption = "Delete Record"
        Me.rbDBDelete.Id = 6
        Me.rbDBDelete.ImageIndex = 1
        Me.rbDBDelete.Name = "rbDBDelete"
        ToolTipTitleItem40.Text = "Delete Record"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Deletes the selected record"
        SuperToolTip40.Items.Add(ToolTipTitleItem40)
        SuperToolTip40.Items.Add(ToolTipItem40)
        Me.rbDBDelete.SuperTip = SuperToolTip40
        '
        'rbDBPostChanges
        '
        Me.rbDBPostChanges.Caption = "Save Changes"
        Me.rbDBPostChanges.Id = 7
        Me.rbDBPostChanges.ImageIndex = 6
        Me.rbDBPostChanges.Name = "rbDBPostChanges"
        ToolTipTitleItem41.Text = "Post Changes"
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Writes recent changes to the database"
        SuperToolTip41.Items.Add(ToolTipTitleItem41)
        SuperToolTip41.Items.Add(ToolTipItem41)
        Me.rbDBPostChanges.SuperTip = SuperToolTip41
        '
        'rbDBCancelChanges
        '
        Me.rbDBCancelChanges.Caption = "Cancel Changes"
        Me.rbDBCancelChanges.Id = 8
        Me.rbDBCancelChanges.ImageIndex = 0
        Me.rbDBCancelChanges.Name = "rbDBCancelChanges"
        ToolTipTitleItem42.Text = "Cancel Changes"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Cancels recent unsaved changes (does not include newly added records)"
        SuperToolTip42.Items.Add(ToolTipTitleItem42)
        SuperToolTip42.Items.Add(ToolTipItem42)
        Me.rbDBCancelChanges.SuperTip = SuperToolTip42
        '
        'rbClipCut
        '
        Me.rbClipCut.Caption = "Cut"
        Me.rbClipCut.Id = 9
        Me.rbClipCut.ImageIndex = 9
        Me.rbClipCut.Name = "rbClipCut"
        '
        'rbClipCopy
        '
        Me.rbClipCopy.Caption = "Copy"
        Me.rbClipCopy.Id = 10
        Me.rbClipCopy.ImageIndex = 8
        Me.rbClipCopy.Name = "rbClipCopy"
        '
        'rbClipPaste
        '
        Me.rbClipPaste.Caption = "Paste"
        Me.rbClipPaste.Id = 11
        Me.rbClipPaste.LargeImageIndex = 0
        Me.rbClipPaste.Name = "rbClipPaste"
        '
        'lblRecordxOFx
        '
        Me.lblRecordxOFx.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblRecordxOFx.Caption = "No Current Record"
        Me.lblRecordxOFx.Id = 12
        Me.lblRecordxOFx.Name = "lblRecordxOFx"
        Me.lblRecordxOFx.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblCurrentRecord
        '
        Me.lblCurrentRecord.Caption = "No Current Record"
        Me.lblCurrentRecord.Id = 13
        Me.lblCurrentRecord.Name = "lblCurrentRecord"
        Me.lblCurrentRecord.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'rbUnderStock
        '
        Me.rbUnderStock.Caption = "Understock Items"
        Me.rbUnderStock.Id = 14
        Me.rbUnderStock.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U))
        Me.rbUnderStock.LargeImageIndex = 5
        Me.rbUnderStock.Name = "rbUnderStock"
        ToolTipTitleItem43.Text = "Under-Stock Items (Ctrl+U)"
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "View under stock items, create requisitions"
        SuperToolTip43.Items.Add(ToolTipTitleItem43)
        SuperToolTip43.Items.Add(ToolTipItem43)
        Me.rbUnderStock.SuperTip = SuperToolTip43
        '
        'rbBlanketPOs
        '
        Me.rbBlanketPOs.Caption = "Blanket POs"
        Me.rbBlanketPOs.Id = 15
        Me.rbBlanketPOs.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.B))
        Me.rbBlanketPOs.LargeImageIndex = 3
        Me.rbBlanketPOs.Name = "rbBlanketPOs"
        ToolTipTitleItem44.Text = "Blanket POs (Ctrl+Shift+B)"
        ToolTipItem44.LeftIndent = 6
        ToolTipItem44.Text = "View and assign blanket purchase orders"
        SuperToolTip44.Items.Add(ToolTipTitleItem44)
        SuperToolTip44.Items.Add(ToolTipItem44)
        Me.rbBlanketPOs.SuperTip = SuperToolTip44
        '
        'rbOverdueAll
        '
        Me.rbOverdueAll.Caption = "View All Over Due"
        Me.rbOverdueAll.Id = 16
        Me.rbOverdueAll.Name = "rbOverdueAll"
        '
        'rbReceiveAllItems
        '
        Me.rbReceiveAllItems.Caption = "Receive All Items"
        Me.rbReceiveAllItems.Id = 17
        Me.rbReceiveAllItems.ImageIndex = 11
        Me.rbReceiveAllItems.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.A))
        Me.rbReceiveAllItems.LargeImageIndex = 6
        Me.rbReceiveAllItems.Name = "rbReceiveAllItems"
        '
        'rmAgingDocuments
        '
        Me.rmAgingDocuments.Caption = "Aging POs"
        Me.rmAgingDocuments.Id = 18
        Me.rmAgingDocuments.LargeImageIndex = 4
        Me.rmAgingDocuments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.rbOverDue30), New DevExpress.XtraBars.LinkPersistInfo(Me.rbOverDue60), New DevExpress.XtraBars.LinkPersistInfo(Me.rbOverdue90), New DevExpress.XtraBars.LinkPersistInfo(Me.rbOverdueAll)})
        Me.rmAgingDocuments.Name = "rmAgingDocuments"
        ToolTipTitleItem45.Text = "Aging POs"
        ToolTipItem45.LeftIndent = 6
        ToolTipItem45.Text = "View aging purchase documents"
        SuperToolTip45.Items.Add(ToolTipTitleItem45)
        SuperToolTip45.Items.Add(ToolTipItem45)
        Me.rmAgingDocuments.SuperTip = SuperToolTip45
        '
        'rbOverDue30
        '
        Me.rbOverDue30.Caption = "Over 30 Days"
        Me.rbOverDue30.Id = 19
        Me.rbOverDue30.Name = "rbOverDue30"
        '
        'rbOverDue60
        '
        Me.rbOverDue60.Caption = "Over 60 Days"
        Me.rbOverDue60.Id = 20
        Me.rbOverDue60.Name = "rbOverDue60"
        '
        'rbOverdue90
        '
        Me.rbOverdue90.Caption = "Over 90 Days"
        Me.rbOverdue90.Id = 21
        Me.rbOverdue90.Name = "rbOverdue90"
        '
        'rmReceiveItems
        '
        Me.rmReceiveItems.Caption = "Receive Items"
        Me.rmReceiveItems.Id = 22
        Me.rmReceiveItems.LargeImageIndex = 6
        Me.rmReceiveItems.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.rbReceiveAllItems), New DevExpress.XtraBars.LinkPersistInfo(Me.rbReceiveSelected), New DevExpress.XtraBars.LinkPersistInfo(Me.rbBtachReceive)})
        Me.rmReceiveItems.Name = "rmReceiveItems"
        ToolTipTitleItem46.Text = "Recieve Items"
        ToolTipItem46.LeftIndent = 6
        ToolTipItem46.Text = "Receive items against the current document and to inventory"
        SuperToolTip46.Items.Add(ToolTipTitleItem46)
        SuperToolTip46.Items.Add(ToolTipItem46)
        Me.rmReceiveItems.SuperTip = SuperToolTip46
        '
        'rbReceiveSelected
        '
        Me.rbReceiveSelected.Caption = "Receive Selected Item"
        Me.rbReceiveSelected.Id = 23
        Me.rbReceiveSelected.ImageIndex = 12
        Me.rbReceiveSelected.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.I))
        Me.rbReceiveSelected.Name = "rbReceiveSelected"
        '
        'rbBtachReceive
        '
        Me.rbBtachReceive.Caption = "Batch Receive"
        Me.rbBtachReceive.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbBtachReceive.Id = 85
        Me.rbBtachReceive.ImageIndex = 16
        Me.rbBtachReceive.Name = "rbBtachReceive"
        Me.rbBtachReceive.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'rbBudgets
        '
        Me.rbBudgets.Caption = "Purchasing Budgets"
        Me.rbBudgets.Id = 24
        Me.rbBudgets.LargeImageIndex = 8
        Me.rbBudgets.Name = "rbBudgets"
        ToolTipTitleItem47.Text = "Purchasing Budget"
        ToolTipItem47.LeftIndent = 6
        ToolTipItem47.Text = "Setup, view and edit purchasing budgets"
        SuperToolTip47.Items.Add(ToolTipTitleItem47)
        SuperToolTip47.Items.Add(ToolTipItem47)
        Me.rbBudgets.SuperTip = SuperToolTip47
        '
        'rbPODocs
        '
        Me.rbPODocs.Caption = "Purchasing Documents"
        Me.rbPODocs.Id = 25
        Me.rbPODocs.LargeImageIndex = 7
        Me.rbPODocs.Name = "rbPODocs"
        ToolTipTitleItem48.Text = "Purchasing Documents "
        ToolTipItem48.LeftIndent = 6
        ToolTipItem48.Text = "View or edit the purchasing documents database"
        SuperToolTip48.Items.Add(ToolTipTitleItem48)
        SuperToolTip48.Items.Add(ToolTipItem48)
        Me.rbPODocs.SuperTip = SuperToolTip48
        '
        'rbDocNotes
        '
        Me.rbDocNotes.Caption = "Document Notes"
        Me.rbDocNotes.Id = 26
        Me.rbDocNotes.LargeImageIndex = 9
        Me.rbDocNotes.Name = "rbDocNotes"
        ToolTipTitleItem49.Text = "Document Notes"
        ToolTipItem49.LeftIndent = 6
        ToolTipItem49.Text = "View or edit the documents notes"
        SuperToolTip49.Items.Add(ToolTipTitleItem49)
        SuperToolTip49.Items.Add(ToolTipItem49)
        Me.rbDocNotes.SuperTip = SuperToolTip49
        '
        'rbPOComments
        '
        Me.rbPOComments.Caption = "Purchase Order Comments"
        Me.rbPOComments.Id = 27
        Me.rbPOComments.ImageIndex = 10
        Me.rbPOComments.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.ShiftKey Or System.Windows.Forms.Keys.Space Or System.Windows.Forms.Keys.RButton))
        Me.rbPOComments.LargeImageIndex = 10
        Me.rbPOComments.Name = "rbPOComments"
        '
        'rmComments
        '
        Me.rmComments.Caption = "Document Comments"
        Me.rmComments.Id = 28
        Me.rmComments.LargeImageIndex = 10
        Me.rmComments.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.rbReqNotes), New DevExpress.XtraBars.LinkPersistInfo(Me.rbPOComments)})
        Me.rmComments.Name = "rmComments"
        ToolTipTitleItem50.Text = "Document Comments"
        ToolTipItem50.LeftIndent = 6
        ToolTipItem50.Text = "View or edit the document's comments fields"
        SuperToolTip50.Items.Add(ToolTipTitleItem50)
        SuperToolTip50.Items.Add(ToolTipItem50)
        Me.rmComments.SuperTip = SuperToolTip50
        '
        'rbReqNotes
        '
        Me.rbReqNotes.Caption = "Requisition Comments"
        Me.rbReqNotes.Id = 29
        Me.rbReqNotes.ImageIndex = 10
        Me.rbReqNotes.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.ShiftKey Or System.Windows.Forms.Keys.Space Or System.Windows.Forms.Keys.LButton))
        Me.rbReqNotes.Name = "rbReqNotes"
        '
        'rbFilterDefault
        '
        Me.rbFilterDefault.Caption = "Default Filter"
        Me.rbFilterDefault.Id = 31
        Me.rbFilterDefault.LargeImageIndex = 13
        Me.rbFilterDefault.Name = "rbFilterDefault"
        ToolTipTitleItem51.Text = "Default Filter"
        ToolTipItem51.LeftIndent = 6
        ToolTipItem51.Text = "Filters the database by default settings"
        SuperToolTip51.Items.Add(ToolTipTitleItem51)
        SuperToolTip51.Items.Add(ToolTipItem51)
        Me.rbFilterDefault.SuperTip = SuperToolTip51
        '
        'rbFilterWizard
        '
        Me.rbFilterWizard.Caption = "Filter Wizard"
        Me.rbFilterWizard.Id = 32
        Me.rbFilterWizard.LargeImageIndex = 14
        Me.rbFilterWizard.Name = "rbFilterWizard"
        ToolTipTitleItem52.Text = "Filter Wizard"
        ToolTipItem52.LeftIndent = 6
        ToolTipItem52.Text = "Filter the database by custom criteria"
        SuperToolTip52.Items.Add(ToolTipTitleItem52)
        SuperToolTip52.Items.Add(ToolTipItem52)
        Me.rbFilterWizard.SuperTip = SuperToolTip52
        '
        'rbFilterOpenPOs
        '
        Me.rbFilterOpenPOs.Caption = "Open Purchase Orders"
        Me.rbFilterOpenPOs.Id = 33
        Me.rbFilterOpenPOs.LargeImageIndex = 16
        Me.rbFilterOpenPOs.Name = "rbFilterOpenPOs"
        ToolTipTitleItem53.Text = "Open Purchase Orders"
        ToolTipItem53.LeftIndent = 6
        ToolTipItem53.Text = "Filter the database by opened purchase oders"
        SuperToolTip53.Items.Add(ToolTipTitleItem53)
        SuperToolTip53.Items.Add(ToolTipItem53)
        Me.rbFilterOpenPOs.SuperTip = SuperToolTip53
        '
        'rbFilterOpenReqs
        '
        Me.rbFilterOpenReqs.Caption = "Filter by Open Requisitions"
        Me.rbFilterOpenReqs.Id = 34
        Me.rbFilterOpenReqs.LargeImageIndex = 17
        Me.rbFilterOpenReqs.Name = "rbFilterOpenReqs"
        ToolTipTitleItem54.Text = "Filter by Open Requisitions"
        ToolTipItem54.LeftIndent = 6
        ToolTipItem54.Text = "Filter the database to view open requisitions"
        SuperToolTip54.Items.Add(ToolTipTitleItem54)
        SuperToolTip54.Items.Add(ToolTipItem54)
        Me.rbFilterOpenReqs.SuperTip = SuperToolTip54
        '
        'rbFilterAll
        '
        Me.rbFilterAll.Caption = "View All"
        Me.rbFilterAll.Id = 35
        Me.rbFilterAll.LargeImageIndex = 15
        Me.rbFilterAll.Name = "rbFilterAll"
        ToolTipTitleItem55.Text = "View All"
        ToolTipItem55.LeftIndent = 6
        ToolTipItem55.Text = "View all purchase documents"
        SuperToolTip55.Items.Add(ToolTipTitleItem55)
        SuperToolTip55.Items.Add(ToolTipItem55)
        Me.rbFilterAll.SuperTip = SuperToolTip55
        '
        'rbInvntoryDB
        '
        Me.rbInvntoryDB.Caption = "Inventory"
        Me.rbInvntoryDB.Id = 36
        Me.rbInvntoryDB.LargeImageIndex = 18
        Me.rbInvntoryDB.Name = "rbInvntoryDB"
        ToolTipTitleItem56.Text = "Inventory Database"
        ToolTipItem56.LeftIndent = 6
        ToolTipItem56.Text = "View the inventory database"
        SuperToolTip56.Items.Add(ToolTipTitleItem56)
        SuperToolTip56.Items.Add(ToolTipItem56)
        Me.rbInvntoryDB.SuperTip = SuperToolTip56
        '
        'rbSuppliersDB
        '
        Me.rbSuppliersDB.Caption = "Suppliers"
        Me.rbSuppliersDB.Id = 37
        Me.rbSuppliersDB.LargeImageIndex = 19
        Me.rbSuppliersDB.Name = "rbSuppliersDB"
        ToolTipTitleItem57.Text = "Supplies Database"
        ToolTipItem57.LeftIndent = 6
        ToolTipItem57.Text = "View the vendors and contacts database"
        SuperToolTip57.Items.Add(ToolTipTitleItem57)
        SuperToolTip57.Items.Add(ToolTipItem57)
        Me.rbSuppliersDB.SuperTip = SuperToolTip57
        '
        'rbEmployeeDB
        '
        Me.rbEmployeeDB.Caption = "Employees"
        Me.rbEmployeeDB.Id = 38
        Me.rbEmployeeDB.LargeImageIndex = 20
        Me.rbEmployeeDB.Name = "rbEmployeeDB"
        ToolTipTitleItem58.Text = "Employees Database"
        ToolTipItem58.LeftIndent = 6
        ToolTipItem58.Text = "View the employees database"
        SuperToolTip58.Items.Add(ToolTipTitleItem58)
        SuperToolTip58.Items.Add(ToolTipItem58)
        Me.rbEmployeeDB.SuperTip = SuperToolTip58
        '
        'rbMailComposer
        '
        Me.rbMailComposer.Caption = "Mail Composer"
        Me.rbMailComposer.Id = 39
        Me.rbMailComposer.LargeImageIndex = 21
        Me.rbMailComposer.Name = "rbMailComposer"
        ToolTipTitleItem59.Text = "Mail Composer"
        ToolTipItem59.LeftIndent = 6
        ToolTipItem59.Text = "Opens the internal mail composer"
        SuperToolTip59.Items.Add(ToolTipTitleItem59)
        SuperToolTip59.Items.Add(ToolTipItem59)
        Me.rbMailComposer.SuperTip = SuperToolTip59
        '
        'rbFaxCoverSheet
        '
        Me.rbFaxCoverSheet.Caption = "Fax Cover Sheet"
        Me.rbFaxCoverSheet.Id = 49
        Me.rbFaxCoverSheet.LargeImageIndex = 27
        Me.rbFaxCoverSheet.Name = "rbFaxCoverSheet"
        ToolTipTitleItem60.Text = "Fax Cover Sheet"
        ToolTipItem60.LeftIndent = 6
        ToolTipItem60.Text = "Create and print a fax cover sheet"
        SuperToolTip60.Items.Add(ToolTipTitleItem60)
        SuperToolTip60.Items.Add(ToolTipItem60)
        Me.rbFaxCoverSheet.SuperTip = SuperToolTip60
        '
        'rbPrintEnvelope
        '
        Me.rbPrintEnvelope.Caption = "Print Mailing Envelope"
        Me.rbPrintEnvelope.Id = 50
        Me.rbPrintEnvelope.LargeImageIndex = 28
        Me.rbPrintEnvelope.Name = "rbPrintEnvelope"
        ToolTipTitleItem61.Text = "Print Mailing Envelope"
        ToolTipItem61.LeftIndent = 6
        ToolTipItem61.Text = "Edit and print a #10 envelope"
        SuperToolTip61.Items.Add(ToolTipTitleItem61)
        SuperToolTip61.Items.Add(ToolTipItem61)
        Me.rbPrintEnvelope.SuperTip = SuperToolTip61
        '
        'rbReporWizard
        '
        Me.rbReporWizard.Caption = "Main Report Wizard"
        Me.rbReporWizard.Id = 51
        Me.rbReporWizard.LargeImageIndex = 29
        Me.rbReporWizard.Name = "rbReporWizard"
        ToolTipTitleItem62.Text = "Main Report Wizard"
        ToolTipItem62.LeftIndent = 6
        ToolTipItem62.Text = "Use a wizard to report on purchasing activities"
        SuperToolTip62.Items.Add(ToolTipTitleItem62)
        SuperToolTip62.Items.Add(ToolTipItem62)
        Me.rbReporWizard.SuperTip = SuperToolTip62
        '
        'rmBackOrderReport
        '
        Me.rmBackOrderReport.Caption = "Back Orders Reports"
        Me.rmBackOrderReport.Id = 53
        Me.rmBackOrderReport.LargeImageIndex = 4
        Me.rmBackOrderReport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.rbRptAgingToday), New DevExpress.XtraBars.LinkPersistInfo(Me.rbRptAging30), New DevExpress.XtraBars.LinkPersistInfo(Me.rbRptAging60), New DevExpress.XtraBars.LinkPersistInfo(Me.rbRptAging90)})
        Me.rmBackOrderReport.Name = "rmBackOrderReport"
        ToolTipTitleItem63.Text = "Back Order Report"
        ToolTipItem63.LeftIndent = 6
        ToolTipItem63.Text = "Reports on aging purchase items"
        SuperToolTip63.Items.Add(ToolTipTitleItem63)
        SuperToolTip63.Items.Add(ToolTipItem63)
        Me.rmBackOrderReport.SuperTip = SuperToolTip63
        '
        'rbRptAgingToday
        '
        Me.rbRptAgingToday.Caption = "Aging From Today"
        Me.rbRptAgingToday.Id = 55
        Me.rbRptAgingToday.Name = "rbRptAgingToday"
        '
        'rbRptAging30
        '
        Me.rbRptAging30.Caption = "Over 30 Days"
        Me.rbRptAging30.Id = 56
        Me.rbRptAging30.Name = "rbRptAging30"
        '
        'rbRptAging60
        '
        Me.rbRptAging60.Caption = "Over 60 Days"
        Me.rbRptAging60.Id = 57
        Me.rbRptAging60.Name = "rbRptAging60"
        '
        'rbRptAging90
        '
        Me.rbRptAging90.Caption = "Over 90 Days"
        Me.rbRptAging90.Id = 58
        Me.rbRptAging90.Name = "rbRptAging90"
        '
        'rbReceivingReport
        '
        Me.rbReceivingReport.Caption = "Receiving Report"
        Me.rbReceivingReport.Id = 59
        Me.rbReceivingReport.LargeImageIndex = 31
        Me.rbReceivingReport.Name = "rbReceivingReport"
        ToolTipTitleItem64.Text = "Receiving Report"
        ToolTipItem64.LeftIndent = 6
        ToolTipItem64.Text = "Reports on received items"
        SuperToolTip64.Items.Add(ToolTipTitleItem64)
        SuperToolTip64.Items.Add(ToolTipItem64)
        Me.rbReceivingReport.SuperTip = SuperToolTip64
        '
        'rbPurchaseItemsReport
        '
        Me.rbPurchaseItemsReport.Caption = "Purchased Items"
        Me.rbPurchaseItemsReport.Id = 60
        Me.rbPurchaseItemsReport.LargeImageIndex = 30
        Me.rbPurchaseItemsReport.Name = "rbPurchaseItemsReport"
        ToolTipTitleItem65.Text = "Purchased Items"
        ToolTipItem65.LeftIndent = 6
        ToolTipItem65.Text = "Reports on purchased items"
        SuperToolTip65.Items.Add(ToolTipTitleItem65)
        SuperToolTip65.Items.Add(ToolTipItem65)
        Me.rbPurchaseItemsReport.SuperTip = SuperToolTip65
        '
        'rbMainRequisition
        '
        Me.rbMainRequisition.Caption = "Mail Purchase Requisition"
        Me.rbMainRequisition.Id = 61
        Me.rbMainRequisition.LargeImageIndex = 34
        Me.rbMainRequisition.Name = "rbMainRequisition"
        ToolTipTitleItem66.Text = "Mail Purchase Requisition"
        ToolTipItem66.LeftIndent = 6
        ToolTipItem66.Text = "Opens the mail composer with an attached purchase requisition"
        SuperToolTip66.Items.Add(ToolTipTitleItem66)
        SuperToolTip66.Items.Add(ToolTipItem66)
        Me.rbMainRequisition.SuperTip = SuperToolTip66
        '
        'rbMailOuote
        '
        Me.rbMailOuote.Caption = "Mail Quotation Request"
        Me.rbMailOuote.Id = 62
        Me.rbMailOuote.LargeImageIndex = 33
        Me.rbMailOuote.Name = "rbMailOuote"
        ToolTipTitleItem67.Text = "Mail Quotation Requests"
        ToolTipItem67.LeftIndent = 6
        ToolTipItem67.Text = "Opens the mail composer with an attached RFQ"
        SuperToolTip67.Items.Add(ToolTipTitleItem67)
        SuperToolTip67.Items.Add(ToolTipItem67)
        Me.rbMailOuote.SuperTip = SuperToolTip67
        '
        'rbMailPurchaseOrder
        '
        Me.rbMailPurchaseOrder.Caption = "Mail Purchase Order"
        Me.rbMailPurchaseOrder.Id = 63
        Me.rbMailPurchaseOrder.LargeImageIndex = 32
        Me.rbMailPurchaseOrder.Name = "rbMailPurchaseOrder"
        ToolTipTitleItem68.Text = "Mail Purchase Order"
        ToolTipItem68.LeftIndent = 6
        ToolTipItem68.Text = "Opens the mail composer with an attached PO"
        SuperToolTip68.Items.Add(ToolTipTitleItem68)
        SuperToolTip68.Items.Add(ToolTipItem68)
        Me.rbMailPurchaseOrder.SuperTip = SuperToolTip68
        '
        'rbSendApprovalEmail
        '
        Me.rbSendApprovalEmail.Caption = "Send Approval Email"
        Me.rbSendApprovalEmail.Id = 64
        Me.rbSendApprovalEmail.LargeImageIndex = 35
        Me.rbSendApprovalEmail.Name = "rbSendApprovalEmail"
    End Sub

End Class
