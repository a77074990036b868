Partial Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainPurchase))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        ToolTipTitleItem1.Text = "Send Approval Emails"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Sends out an approval email for the current document"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.rbSendApprovalEmail.SuperTip = SuperToolTip1
        Me.rbAddNew.Caption = "Add New"
        Me.rbAddNew.Id = 68
        Me.rbAddNew.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys))
        Me.rbAddNew.LargeImageIndex = 37
        Me.rbAddNew.Name = "rbAddNew"
        ToolTipTitleItem2.Text = "Add New (Ctrl+N)"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Creates a new record"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.rbAddNew.SuperTip = SuperToolTip2
        Me.rbSaveChanges.Caption = "Save Changes"
        Me.rbSaveChanges.Id = 69
        Me.rbSaveChanges.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.rbSaveChanges.LargeImageIndex = 38
        Me.rbSaveChanges.Name = "rbSaveChanges"
        ToolTipTitleItem3.Text = "Save Changes (Ctrl+S)"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Saves changes back to the database"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.rbSaveChanges.SuperTip = SuperToolTip3
        Me.rbFind.Caption = "Search"
        Me.rbFind.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbFind.Id = 70
        Me.rbFind.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.rbFind.LargeImageIndex = 41
        Me.rbFind.Name = "rbFind"
        Me.rbRptBuyReceive.Caption = "Purchasing and Receiving"
        Me.rbRptBuyReceive.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbRptBuyReceive.Id = 74
        Me.rbRptBuyReceive.LargeImageIndex = 45
        Me.rbRptBuyReceive.Name = "rbRptBuyReceive"
        Me.rbVendorRpt.Caption = "Vendor Report"
        Me.rbVendorRpt.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbVendorRpt.Id = 75
        Me.rbVendorRpt.LargeImageIndex = 46
        Me.rbVendorRpt.Name = "rbVendorRpt"
        Me.rbAddresses.Caption = "Shipping Addresses"
        Me.rbAddresses.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbAddresses.Id = 76
        Me.rbAddresses.LargeImageIndex = 47
        Me.rbAddresses.Name = "rbAddresses"
        ToolTipTitleItem4.Text = "Shipping Addresses"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Manage shipping addresses database "
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.rbAddresses.SuperTip = SuperToolTip4
        Me.rbAssetHistory.Caption = "Save to Asset Log"
        Me.rbAssetHistory.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbAssetHistory.Id = 77
        Me.rbAssetHistory.LargeImageIndex = 48
        Me.rbAssetHistory.Name = "rbAssetHistory"
        Me.rmHelp.Caption = "Help"
        Me.rmHelp.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rmHelp.Id = 82
        Me.rmHelp.ImageIndex = 14
        Me.rmHelp.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.rbHelp), New DevExpress.XtraBars.LinkPersistInfo(Me.rbBrowseHelp), New DevExpress.XtraBars.LinkPersistInfo(Me.rbAbout)})
        Me.rmHelp.Name = "rmHelp"
        Me.rbHelp.Caption = "Module Help"
        Me.rbHelp.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbHelp.Id = 83
        Me.rbHelp.ImageIndex = 14
        Me.rbHelp.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.rbHelp.Name = "rbHelp"
        Me.rbBrowseHelp.Caption = "Browse Help Files"
        Me.rbBrowseHelp.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbBrowseHelp.Id = 84
        Me.rbBrowseHelp.ImageIndex = 15
        Me.rbBrowseHelp.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys))
        Me.rbBrowseHelp.Name = "rbBrowseHelp"
        Me.rbAbout.Caption = "About"
        Me.rbAbout.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbAbout.Id = 89
        Me.rbAbout.ImageIndex = 19
        Me.rbAbout.Name = "rbAbout"
        Me.rbRefresh.Caption = "Refresh"
        Me.rbRefresh.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbRefresh.Id = 86
        Me.rbRefresh.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.rbRefresh.LargeImageIndex = 53
        Me.rbRefresh.Name = "rbRefresh"
        Me.rbItemsSaveGridLayout.Caption = "Save Grid Layout"
        Me.rbItemsSaveGridLayout.Id = 87
        Me.rbItemsSaveGridLayout.ImageIndex = 18
        Me.rbItemsSaveGridLayout.Name = "rbItemsSaveGridLayout"
        Me.rbItemResetGrid.Caption = "Reset Grid Layout"
        Me.rbItemResetGrid.Id = 88
        Me.rbItemResetGrid.ImageIndex = 17
        Me.rbItemResetGrid.Name = "rbItemResetGrid"
        Me.rbReloadPO.Caption = "Refresh Document"
        Me.rbReloadPO.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbReloadPO.Description = "Refresh assoiciated records"
        Me.rbReloadPO.Id = 90
        Me.rbReloadPO.LargeImageIndex = 54
        Me.rbReloadPO.Name = "rbReloadPO"
        ToolTipTitleItem5.Text = "Reload Document"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Refresh assoiciated records/Items, etc."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.rbReloadPO.SuperTip = SuperToolTip5
        '
        'LargeImages
        '
        Me.LargeImages.ImageStream = CType(resources.GetObject("LargeImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LargeImages.TransparentColor = System.Drawing.Color.Transparent
        Me.LargeImages.Images.SetKeyName(0, "Paste32h.png")
        Me.LargeImages.Images.SetKeyName(1, "Print32h.png")
        Me.LargeImages.Images.SetKeyName(2, "PrintPreview_32h.png")
        Me.LargeImages.Images.SetKeyName(3, "POBlues_Blanket32h.png")
        Me.LargeImages.Images.SetKeyName(4, "POBluesOverdue32h.png")
        Me.LargeImages.Images.SetKeyName(5, "shelf_empty_32h.png")
        Me.LargeImages.Images.SetKeyName(6, "beta_accounting_truck_32h.png")
        Me.LargeImages.Images.SetKeyName(7, "Documents32h.png")
        Me.LargeImages.Images.SetKeyName(8, "Budget32h.png")
        Me.LargeImages.Images.SetKeyName(9, "Notes32h.png")
        Me.LargeImages.Images.SetKeyName(10, "note_edit32h.png")
        Me.LargeImages.Images.SetKeyName(11, "vectorama_general_notepad_32h.png")
        Me.LargeImages.Images.SetKeyName(12, "Close2_32h.png")
        Me.LargeImages.Images.SetKeyName(13, "Filter 32h.png")
        Me.LargeImages.Images.SetKeyName(14, "Filter Sorting Wizard 32h.png")
        Me.LargeImages.Images.SetKeyName(15, "FilterAllForms32h.png")
        Me.LargeImages.Images.SetKeyName(16, "POBlues_Filter32h.png")
        Me.LargeImages.Images.SetKeyName(17, "Req_Grn_REQ32h.png")
        Me.LargeImages.Images.SetKeyName(18, "Bearing_Bottle_32h.png")
        Me.LargeImages.Images.SetKeyName(19, "businessmen32h.png")
        Me.LargeImages.Images.SetKeyName(20, "Employees2_32h.png")
        Me.LargeImages.Images.SetKeyName(21, "mail_write_32h.png")
        Me.LargeImages.Images.SetKeyName(22, "Properties32h.png")
        Me.LargeImages.Images.SetKeyName(23, "QuickPrint32h.png")
        Me.LargeImages.Images.SetKeyName(24, "POBlues_Preview32h.png")
        Me.LargeImages.Images.SetKeyName(25, "RFQ_red_preview32h.png")
        Me.LargeImages.Images.SetKeyName(26, "Req_Grn_Preview32h.png")
        Me.LargeImages.Images.SetKeyName(27, "fax32h.png")
        Me.LargeImages.Images.SetKeyName(28, "mail32h.ico")
        Me.LargeImages.Images.SetKeyName(29, "Report Wizard 32h.png")
        Me.LargeImages.Images.SetKeyName(30, "Full basket 32h.png")
        Me.LargeImages.Images.SetKeyName(31, "ReceivingReport32h.png")
        Me.LargeImages.Images.SetKeyName(32, "POBlues_Mail32h.png")
        Me.LargeImages.Images.SetKeyName(33, "RFQ_red_mail32h.png")
        Me.LargeImages.Images.SetKeyName(34, "Req_Grn_Mail32h.png")
        Me.LargeImages.Images.SetKeyName(35, "ApprovalMail32h.png")
        Me.LargeImages.Images.SetKeyName(36, "export1_32h.png")
        Me.LargeImages.Images.SetKeyName(37, "POBlues_Add_32h.png")
        Me.LargeImages.Images.SetKeyName(38, "POBlues_Save32h.png")
        Me.LargeImages.Images.SetKeyName(39, "Purchase order32h.png")
        Me.LargeImages.Images.SetKeyName(40, "Filter_Blue_32h.png")
        Me.LargeImages.Images.SetKeyName(41, "Find_32h.png")
        Me.LargeImages.Images.SetKeyName(42, "Special_Fields_Props_32h.png")
        Me.LargeImages.Images.SetKeyName(43, "Special_List_32h.png")
        Me.LargeImages.Images.SetKeyName(44, "Special_Selectedh.png")
        Me.LargeImages.Images.SetKeyName(45, "Buy-Receive32h.png")
        Me.LargeImages.Images.SetKeyName(46, "sigma_accounting_customers_32h.png")
        Me.LargeImages.Images.SetKeyName(47, "realvista_transportation_postal_truck_32h.png")
        Me.LargeImages.Images.SetKeyName(48, "History Log32h.png")
        Me.LargeImages.Images.SetKeyName(49, "table_options32h.png")
        Me.LargeImages.Images.SetKeyName(50, "table_print32h.png")
        Me.LargeImages.Images.SetKeyName(51, "table_save32h.png")
        Me.LargeImages.Images.SetKeyName(52, "table-undo32h.png")
        Me.LargeImages.Images.SetKeyName(53, "refresh Data 32h.png")
        Me.LargeImages.Images.SetKeyName(54, "Reload32h.png")
        '
        'rpageHome
        '
        Me.rpageHome.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rgRecords, Me.rgQuickOpts, Me.rgCurrentDoc, Me.rgSearch, Me.rgClose})
        Me.rpageHome.Name = "rpageHome"
        Me.rpageHome.Text = "Home"
        '
        'rgRecords
        '
        Me.rgRecords.ItemLinks.Add(Me.rbAddNew)
        Me.rgRecords.ItemLinks.Add(Me.rbSaveChanges)
        Me.rgRecords.ItemLinks.Add(Me.rbRefresh)
        Me.rgRecords.Name = "rgRecords"
        Me.rgRecords.ShowCaptionButton = False
        Me.rgRecords.Text = "Records"
        '
        'rgQuickOpts
        '
        Me.rgQuickOpts.ItemLinks.Add(Me.rbUnderStock)
        Me.rgQuickOpts.ItemLinks.Add(Me.rmAgingDocuments)
        Me.rgQuickOpts.ItemLinks.Add(Me.rbBlanketPOs)
        Me.rgQuickOpts.Name = "rgQuickOpts"
        Me.rgQuickOpts.ShowCaptionButton = False
        Me.rgQuickOpts.Text = "Quick Options"
        '
        'rgCurrentDoc
        '
        Me.rgCurrentDoc.ItemLinks.Add(Me.rmReceiveItems)
        Me.rgCurrentDoc.ItemLinks.Add(Me.rbDocNotes)
        Me.rgCurrentDoc.ItemLinks.Add(Me.rmComments)
        Me.rgCurrentDoc.Name = "rgCurrentDoc"
        Me.rgCurrentDoc.ShowCaptionButton = False
        Me.rgCurrentDoc.Text = "Current Document"
        '
        'rgSearch
        '
        Me.rgSearch.ItemLinks.Add(Me.rbFind)
        Me.rgSearch.Name = "rgSearch"
        Me.rgSearch.ShowCaptionButton = False
        Me.rgSearch.Text = "Find"
        '
        'rgClose
        '
        Me.rgClose.ItemLinks.Add(Me.rbExit)
        Me.rgClose.Name = "rgClose"
        Me.rgClose.ShowCaptionButton = False
        Me.rgClose.Text = "Close"
        '
        'rpageGo
        '
        Me.rpageGo.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rgGoOptions, Me.rgPrintOptions, Me.rgSupportDBs, Me.rgHistory, Me.rgData})
        Me.rpageGo.Name = "rpageGo"
        Me.rpageGo.Text = "Go"
        '
        'rgGoOptions
        '
        Me.rgGoOptions.ItemLinks.Add(Me.rbBudgets)
        Me.rgGoOptions.ItemLinks.Add(Me.rbPODocs)
        Me.rgGoOptions.Name = "rgGoOptions"
        Me.rgGoOptions.ShowCaptionButton = False
        Me.rgGoOptions.Text = "Purchase Options"
        '
        'rgPrintOptions
        '
        Me.rgPrintOptions.ItemLinks.Add(Me.rbFaxCoverSheet)
        Me.rgPrintOptions.ItemLinks.Add(Me.rbPrintEnvelope)
        Me.rgPrintOptions.Name = "rgPrintOptions"
        Me.rgPrintOptions.ShowCaptionButton = False
        Me.rgPrintOptions.Text = "Print Options"
        '
        'rgSupportDBs
        '
        Me.rgSupportDBs.ItemLinks.Add(Me.rbInvntoryDB)
        Me.rgSupportDBs.ItemLinks.Add(Me.rbSuppliersDB)
        Me.rgSupportDBs.ItemLinks.Add(Me.rbEmployeeDB)
        Me.rgSupportDBs.ItemLinks.Add(Me.rbAddresses)
        Me.rgSupportDBs.Name = "rgSupportDBs"
        Me.rgSupportDBs.ShowCaptionButton = False
        Me.rgSupportDBs.Text = "Support Databases"
        '
        'rgHistory
        '
        Me.rgHistory.ItemLinks.Add(Me.rbAssetHistory)
        Me.rgHistory.Name = "rgHistory"
        Me.rgHistory.ShowCaptionButton = False
        Me.rgHistory.Text = "History"
        '
        'rgData
        '
        Me.rgData.ItemLinks.Add(Me.rbReloadPO)
        Me.rgData.Name = "rgData"
        Me.rgData.ShowCaptionButton = False
        Me.rgData.Text = "Data"
        '
        'rpageFilters
        '
        Me.rpageFilters.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rgFilters})
        Me.rpageFilters.Name = "rpageFilters"
        Me.rpageFilters.Text = "Filters"
        '
        'rgFilters
        '
        Me.rgFilters.ItemLinks.Add(Me.rbFilterDefault)
        Me.rgFilters.ItemLinks.Add(Me.rbFilterWizard)
        Me.rgFilters.ItemLinks.Add(Me.rbFilterOpenPOs)
        Me.rgFilters.ItemLinks.Add(Me.rbFilterOpenReqs)
        Me.rgFilters.ItemLinks.Add(Me.rbFilterAll)
        Me.rgFilters.Name = "rgFilters"
        Me.rgFilters.ShowCaptionButton = False
        Me.rgFilters.Text = "Filters"
        '
        'pageMail
        '
        Me.pageMail.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rgMailWriter, Me.rgMailDocuments, Me.rgApprovalEmail})
        Me.pageMail.Name = "pageMail"
        Me.pageMail.Text = "Mail"
        '
        'rgMailWriter
        '
        Me.rgMailWriter.ItemLinks.Add(Me.rbMailComposer)
        Me.rgMailWriter.Name = "rgMailWriter"
        Me.rgMailWriter.ShowCaptionButton = False
        Me.rgMailWriter.Text = "Writer"
        '
        'rgMailDocuments
        '
        Me.rgMailDocuments.ItemLinks.Add(Me.rbMailOuote)
        Me.rgMailDocuments.ItemLinks.Add(Me.rbMainRequisition)
        Me.rgMailDocuments.ItemLinks.Add(Me.rbMailPurchaseOrder)
        Me.rgMailDocuments.Name = "rgMailDocuments"
        Me.rgMailDocuments.ShowCaptionButton = False
        Me.rgMailDocuments.Text = "Mail Purchase Documents"
        '
        'rgApprovalEmail
        '
        Me.rgApprovalEmail.ItemLinks.Add(Me.rbSendApprovalEmail)
        Me.rgApprovalEmail.Name = "rgApprovalEmail"
        Me.rgApprovalEmail.ShowCaptionButton = False
        Me.rgApprovalEmail.Text = "Approval"
        '
        'pageReports
        '
        Me.pageReports.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rgReportWizard, Me.rgReportOptions})
        Me.pageReports.Name = "pageReports"
        Me.pageReports.Text = "Reports"
        '
        'rgReportWizard
        '
        Me.rgReportWizard.ItemLinks.Add(Me.rbReporWizard)
        Me.rgReportWizard.Name = "rgReportWizard"
        Me.rgReportWizard.ShowCaptionButton = False
        Me.rgReportWizard.Text = "Wizard"
        '
        'rgReportOptions
        '
        Me.rgReportOptions.ItemLinks.Add(Me.rmBackOrderReport)
        Me.rgReportOptions.ItemLinks.Add(Me.rbReceivingReport)
        Me.rgReportOptions.ItemLinks.Add(Me.rbPurchaseItemsReport)
        Me.rgReportOptions.ItemLinks.Add(Me.rbRptBuyReceive)
        Me.rgReportOptions.ItemLinks.Add(Me.rbVendorRpt)
        Me.rgReportOptions.Name = "rgReportOptions"
        Me.rgReportOptions.ShowCaptionButton = False
        Me.rgReportOptions.Text = "Report Options"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblRecordxOFx)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblCurrentRecord)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 650)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1259, 32)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ckPrintNotes)
        Me.LayoutControl1.Controls.Add(Me.CheckEdit1)
        Me.LayoutControl1.Controls.Add(Me.ckPrintSpecial)
        Me.LayoutControl1.Controls.Add(Me.cboCarrier)
        Me.LayoutControl1.Controls.Add(Me.SbtnUsedOn)
        Me.LayoutControl1.Controls.Add(Me.cboUsedOn)
        Me.LayoutControl1.Controls.Add(Me.btnDepartment)
        Me.LayoutControl1.Controls.Add(Me.txtAsset)
        Me.LayoutControl1.Controls.Add(Me.btnSaveItems)
        Me.LayoutControl1.Controls.Add(Me.txtUser1)
        Me.LayoutControl1.Controls.Add(Me.btnManageUserFields)
        Me.LayoutControl1.Controls.Add(Me.dataSpecial)
        Me.LayoutControl1.Controls.Add(Me.txtField8)
        Me.LayoutControl1.Controls.Add(Me.txtField7)
        Me.LayoutControl1.Controls.Add(Me.txtField6)
        Me.LayoutControl1.Controls.Add(Me.txtField5)
        Me.LayoutControl1.Controls.Add(Me.txtField4)
        Me.LayoutControl1.Controls.Add(Me.txtField3)
        Me.LayoutControl1.Controls.Add(Me.txtField2)
        Me.LayoutControl1.Controls.Add(Me.txtField1)
        Me.LayoutControl1.Controls.Add(Me.gridSpecial)
        Me.LayoutControl1.Controls.Add(Me.txtRequester)
        Me.LayoutControl1.Controls.Add(Me.cboProject)
        Me.LayoutControl1.Controls.Add(Me.btnSelShipTo)
        Me.LayoutControl1.Controls.Add(Me.btnItemAccount)
        Me.LayoutControl1.Controls.Add(Me.gridPOItems)
        Me.LayoutControl1.Controls.Add(Me.btnTerms)
        Me.LayoutControl1.Controls.Add(Me.btnDefaultShipTo)
        Me.LayoutControl1.Controls.Add(Me.btnInsertRequester)
        Me.LayoutControl1.Controls.Add(Me.btnSelectVendor)
        Me.LayoutControl1.Controls.Add(Me.txtVendor)
        Me.LayoutControl1.Controls.Add(Me.txtShipTo)
        Me.LayoutControl1.Controls.Add(Me.txtTotalCosts)
        Me.LayoutControl1.Controls.Add(Me.btnCalculateTotal)
        Me.LayoutControl1.Controls.Add(Me.calcCostOther)
        Me.LayoutControl1.Controls.Add(Me.calcFreight)
        Me.LayoutControl1.Controls.Add(Me.calcTaxes)
        Me.LayoutControl1.Controls.Add(Me.btnRemovePart)
        Me.LayoutControl1.Controls.Add(Me.btnAddNonStock)
        Me.LayoutControl1.Controls.Add(Me.btnViewPart)
        Me.LayoutControl1.Controls.Add(Me.btnAddPart)
        Me.LayoutControl1.Controls.Add(Me.btnProject)
        Me.LayoutControl1.Controls.Add(Me.btnFOB)
        Me.LayoutControl1.Controls.Add(Me.btnCarrier)
        Me.LayoutControl1.Controls.Add(Me.btnCostCenter)
        Me.LayoutControl1.Controls.Add(Me.btnClassification)
        Me.LayoutControl1.Controls.Add(Me.btnCheckReference)
        Me.LayoutControl1.Controls.Add(Me.dateNeeded)
        Me.LayoutControl1.Controls.Add(Me.dateCreated)
        Me.LayoutControl1.Controls.Add(Me.cboClassification)
        Me.LayoutControl1.Controls.Add(Me.cboCostCenter)
        Me.LayoutControl1.Controls.Add(Me.cboTerms)
        Me.LayoutControl1.Controls.Add(Me.cboFOB)
        Me.LayoutControl1.Controls.Add(Me.txtBuyer)
        Me.LayoutControl1.Controls.Add(Me.txtUser2)
        Me.LayoutControl1.Controls.Add(Me.txtUser3)
        Me.LayoutControl1.Controls.Add(Me.txtUser4)
        Me.LayoutControl1.Controls.Add(Me.cboPriority)
        Me.LayoutControl1.Controls.Add(Me.cboDepartment)
        Me.LayoutControl1.Controls.Add(Me.txtPONum)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1034, 477)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ckPrintNotes
        '
        Me.ckPrintNotes.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPurchase, "POPntNotes", True))
        Me.ckPrintNotes.Location = New System.Drawing.Point(317, 172)
        Me.ckPrintNotes.MenuManager = Me.RibbonControl1
        Me.ckPrintNotes.Name = "ckPrintNotes"
        Me.ckPrintNotes.Properties.Caption = "Print Document Notes"
        Me.ckPrintNotes.Size = New System.Drawing.Size(210, 15)
        Me.ckPrintNotes.StyleController = Me.LayoutControl1
        Me.ckPrintNotes.TabIndex = 82
        '
        'CheckEdit1
        '
        Me.CheckEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPurchase, "PrintConditions", True))
        Me.CheckEdit1.Location = New System.Drawing.Point(531, 172)
        Me.CheckEdit1.MenuManager = Me.RibbonControl1
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Print Terms and Conditions"
        Me.CheckEdit1.Size = New System.Drawing.Size(224, 15)
        Me.CheckEdit1.StyleController = Me.LayoutControl1
        Me.CheckEdit1.TabIndex = 81
        '
        'ckPrintSpecial
        '
        Me.ckPrintSpecial.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsSpecial, "PrintList", True))
        Me.ckPrintSpecial.Location = New System.Drawing.Point(310, 173)
        Me.ckPrintSpecial.MenuManager = Me.RibbonControl1
        Me.ckPrintSpecial.Name = "ckPrintSpecial"
        Me.ckPrintSpecial.Properties.Caption = "Print List on Document"
        Me.ckPrintSpecial.Size = New System.Drawing.Size(333, 15)
        Me.ckPrintSpecial.StyleController = Me.LayoutControl1
        Me.ckPrintSpecial.TabIndex = 80
        '
        'bsSpecial
        '
        Me.bsSpecial.DataMember = "Special"
        Me.bsSpecial.DataSource = Me.MCBuyDataSet
        '
        'cboCarrier
        '
        Me.cboCarrier.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPurchase, "Carrier", True))
        Me.cboCarrier.Location = New System.Drawing.Point(103, 175)
        Me.cboCarrier.Name = "cboCarrier"
        Me.cboCarrier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCarrier.Size = New System.Drawing.Size(127, 20)
        Me.cboCarrier.StyleController = Me.LayoutControl1
        Me.cboCarrier.TabIndex = 79
        '
        'SbtnUsedOn
        '
        Me.SbtnUsedOn.Location = New System.Drawing.Point(384, 150)
        Me.SbtnUsedOn.Name = "SbtnUsedOn"
        Me.SbtnUsedOn.Size = New System.Drawing.Size(78, 22)
        Me.SbtnUsedOn.StyleController = Me.LayoutControl1
        Me.SbtnUsedOn.TabIndex = 78
        Me.SbtnUsedOn.Text = "Manage"
        '
        'cboUsedOn
        '
        Me.cboUsedOn.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPurchase, "UsedOn", True))
        Me.cboUsedOn.Location = New System.Drawing.Point(186, 148)
        Me.cboUsedOn.MenuManager = Me.RibbonControl1
        Me.cboUsedOn.Name = "cboUsedOn"
        Me.cboUsedOn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUsedOn.Properties.MaxLength = 30
        Me.cboUsedOn.Size = New System.Drawing.Size(194, 20)
        Me.cboUsedOn.StyleController = Me.LayoutControl1
        Me.cboUsedOn.TabIndex = 77
        '
        'btnDepartment
        '
        Me.btnDepartment.Location = New System.Drawing.Point(384, 124)
        Me.btnDepartment.Name = "btnDepartment"
        Me.btnDepartment.Size = New System.Drawing.Size(78, 22)
        Me.btnDepartment.StyleController = Me.LayoutControl1
        Me.btnDepartment.TabIndex = 76
        Me.btnDepartment.Text = "Manage"
        '
        'txtAsset
        '
        Me.txtAsset.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPurchase, "AssetName", True))
        Me.txtAsset.DataBindings.Add(New System.Windows.Forms.Binding("Tag", Me.bsPurchase, "AssetID", True))
        Me.txtAsset.Location = New System.Drawing.Point(186, 176)
        Me.txtAsset.MenuManager = Me.RibbonControl1
        Me.txtAsset.Name = "txtAsset"
        Me.txtAsset.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtAsset.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtAsset.Size = New System.Drawing.Size(276, 20)
        Me.txtAsset.StyleController = Me.LayoutControl1
        Me.txtAsset.TabIndex = 74
        '
        'btnSaveItems
        '
        Me.btnSaveItems.ImageIndex = 8
        Me.btnSaveItems.ImageList = Me.MediumImages
        Me.btnSaveItems.Location = New System.Drawing.Point(24, 390)
        Me.btnSaveItems.Name = "btnSaveItems"
        Me.btnSaveItems.Size = New System.Drawing.Size(113, 30)
        Me.btnSaveItems.StyleController = Me.LayoutControl1
        ToolTipTitleItem6.Text = "Save Items"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Saves recently added or edited items"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnSaveItems.SuperTip = SuperToolTip6
        Me.btnSaveItems.TabIndex = 32
        Me.btnSaveItems.Text = "Save Items"
        '
        'MediumImages
        '
        Me.MediumImages.ImageStream = CType(resources.GetObject("MediumImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MediumImages.TransparentColor = System.Drawing.Color.Transparent
        Me.MediumImages.Images.SetKeyName(0, "Add_NonStock24.png")
        Me.MediumImages.Images.SetKeyName(1, "PartAdd24.png")
        Me.MediumImages.Images.SetKeyName(2, "PartRemove24.png")
        Me.MediumImages.Images.SetKeyName(3, "PartView24.png")
        Me.MediumImages.Images.SetKeyName(4, "Preview_24x24h.png")
        Me.MediumImages.Images.SetKeyName(5, "FilterWizard24h.png")
        Me.MediumImages.Images.SetKeyName(6, "Filter24h.png")
        Me.MediumImages.Images.SetKeyName(7, "Forklift truck24h.png")
        Me.MediumImages.Images.SetKeyName(8, "Save 24h.png")
        '
        'txtUser1
        '
        Me.txtUser1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPurchase, "User1", True))
        Me.txtUser1.Location = New System.Drawing.Point(668, 77)
        Me.txtUser1.MenuManager = Me.RibbonControl1
        Me.txtUser1.Name = "txtUser1"
        Me.txtUser1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtUser1.Size = New System.Drawing.Size(241, 20)
        Me.txtUser1.StyleController = Me.LayoutControl1
        Me.txtUser1.TabIndex = 73
        '
        'btnManageUserFields
        '
        Me.btnManageUserFields.Location = New System.Drawing.Point(601, 173)
        Me.btnManageUserFields.Name = "btnManageUserFields"
        Me.btnManageUserFields.Size = New System.Drawing.Size(50, 22)
        Me.btnManageUserFields.StyleController = Me.LayoutControl1
        Me.btnManageUserFields.TabIndex = 72
        Me.btnManageUserFields.Text = "Manage"
        '
        'dataSpecial
        '
        Me.dataSpecial.DataSource = Me.bsSpecial
        Me.dataSpecial.Location = New System.Drawing.Point(36, 176)
        Me.dataSpecial.Name = "dataSpecial"
        Me.dataSpecial.Size = New System.Drawing.Size(251, 19)
        Me.dataSpecial.StyleController = Me.LayoutControl1
        Me.dataSpecial.TabIndex = 71
        Me.dataSpecial.Text = "dataSpecial"
        '
        'txtField8
        '
        Me.txtField8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field8", True))
        Me.txtField8.Location = New System.Drawing.Point(733, 149)
        Me.txtField8.MenuManager = Me.RibbonControl1
        Me.txtField8.Name = "txtField8"
        Me.txtField8.Size = New System.Drawing.Size(265, 20)
        Me.txtField8.StyleController = Me.LayoutControl1
        Me.txtField8.TabIndex = 70
        '
        'txtField7
        '
        Me.txtField7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field7", True))
        Me.txtField7.Location = New System.Drawing.Point(733, 125)
        Me.txtField7.MenuManager = Me.RibbonControl1
        Me.txtField7.Name = "txtField7"
        Me.txtField7.Size = New System.Drawing.Size(265, 20)
        Me.txtField7.StyleController = Me.LayoutControl1
        Me.txtField7.TabIndex = 69
        '
        'txtField6
        '
        Me.txtField6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field6", True))
        Me.txtField6.Location = New System.Drawing.Point(733, 101)
        Me.txtField6.MenuManager = Me.RibbonControl1
        Me.txtField6.Name = "txtField6"
        Me.txtField6.Size = New System.Drawing.Size(265, 20)
        Me.txtField6.StyleController = Me.LayoutControl1
        Me.txtField6.TabIndex = 68
        '
        'txtField5
        '
        Me.txtField5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field5", True))
        Me.txtField5.Location = New System.Drawing.Point(733, 77)
        Me.txtField5.MenuManager = Me.RibbonControl1
        Me.txtField5.Name = "txtField5"
        Me.txtField5.Size = New System.Drawing.Size(265, 20)
        Me.txtField5.StyleController = Me.LayoutControl1
        Me.txtField5.TabIndex = 67
        '
        'txtField4
        '
        Me.txtField4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field4", True))
        Me.txtField4.Location = New System.Drawing.Point(377, 149)
        Me.txtField4.MenuManager = Me.RibbonControl1
        Me.txtField4.Name = "txtField4"
        Me.txtField4.Size = New System.Drawing.Size(266, 20)
        Me.txtField4.StyleController = Me.LayoutControl1
        Me.txtField4.TabIndex = 66
        '
        'txtField3
        '
        Me.txtField3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field3", True))
        Me.txtField3.Location = New System.Drawing.Point(377, 125)
        Me.txtField3.MenuManager = Me.RibbonControl1
        Me.txtField3.Name = "txtField3"
        Me.txtField3.Size = New System.Drawing.Size(266, 20)
        Me.txtField3.StyleController = Me.LayoutControl1
        Me.txtField3.TabIndex = 65
        '
        'txtField2
        '
        Me.txtField2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field2", True))
        Me.txtField2.Location = New System.Drawing.Point(377, 101)
        Me.txtField2.MenuManager = Me.RibbonControl1
        Me.txtField2.Name = "txtField2"
        Me.txtField2.Size = New System.Drawing.Size(266, 20)
        Me.txtField2.StyleController = Me.LayoutControl1
        Me.txtField2.TabIndex = 64
        '
        'txtField1
        '
        Me.txtField1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field1", True))
        Me.txtField1.Location = New System.Drawing.Point(377, 77)
        Me.txtField1.MenuManager = Me.RibbonControl1
        Me.txtField1.Name = "txtField1"
        Me.txtField1.Size = New System.Drawing.Size(266, 20)
        Me.txtField1.StyleController = Me.LayoutControl1
        Me.txtField1.TabIndex = 63
        '
        'gridSpecial
        '
        Me.gridSpecial.DataSource = Me.bsSpecial
        Me.gridSpecial.Location = New System.Drawing.Point(36, 77)
        Me.gridSpecial.MainView = Me.GridView4
        Me.gridSpecial.MenuManager = Me.RibbonControl1
        Me.gridSpecial.Name = "gridSpecial"
        Me.gridSpecial.Size = New System.Drawing.Size(251, 95)
        Me.gridSpecial.TabIndex = 62
        Me.gridSpecial.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUniqueID1, Me.colParentUID, Me.colModuleNo, Me.colType, Me.colGroupName, Me.colTitle1, Me.colTitle2, Me.colTitle3, Me.colTitle4, Me.colTitle6, Me.colTitle7, Me.colTitle8, Me.colTitle9, Me.colTitle10, Me.colField1, Me.colField2, Me.colField3, Me.colField4, Me.colField5, Me.colField6, Me.colField7, Me.colField8, Me.colField9, Me.colField10})
        Me.GridView4.GridControl = Me.gridSpecial
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsCustomization.AllowGroup = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'colUniqueID1
        '
        Me.colUniqueID1.FieldName = "UniqueID"
        Me.colUniqueID1.Name = "colUniqueID1"
        Me.colUniqueID1.OptionsColumn.AllowEdit = False
        '
        'colParentUID
        '
        Me.colParentUID.FieldName = "ParentUID"
        Me.colParentUID.Name = "colParentUID"
        Me.colParentUID.OptionsColumn.AllowEdit = False
        '
        'colModuleNo
        '
        Me.colModuleNo.FieldName = "ModuleNo"
        Me.colModuleNo.Name = "colModuleNo"
        Me.colModuleNo.OptionsColumn.AllowEdit = False
        '
        'colType
        '
        Me.colType.FieldName = "Type"
        Me.colType.Name = "colType"
        Me.colType.OptionsColumn.AllowEdit = False
        '
        'colGroupName
        '
        Me.colGroupName.FieldName = "GroupName"
        Me.colGroupName.Name = "colGroupName"
        Me.colGroupName.OptionsColumn.AllowEdit = False
        Me.colGroupName.Visible = True
        Me.colGroupName.VisibleIndex = 0
        '
        'colTitle1
        '
        Me.colTitle1.FieldName = "Title1"
        Me.colTitle1.Name = "colTitle1"
        Me.colTitle1.OptionsColumn.AllowEdit = False
        '
        'colTitle2
        '
        Me.colTitle2.FieldName = "Title2"
        Me.colTitle2.Name = "colTitle2"
        Me.colTitle2.OptionsColumn.AllowEdit = False
        '
        'colTitle3
        '
        Me.colTitle3.FieldName = "Title3"
        Me.colTitle3.Name = "colTitle3"
        Me.colTitle3.OptionsColumn.AllowEdit = False
        '
        'colTitle4
        '
        Me.colTitle4.FieldName = "Title4"
        Me.colTitle4.Name = "colTitle4"
        Me.colTitle4.OptionsColumn.AllowEdit = False
        '
        'colTitle6
        '
        Me.colTitle6.FieldName = "Title6"
        Me.colTitle6.Name = "colTitle6"
        Me.colTitle6.OptionsColumn.AllowEdit = False
        '
        'colTitle7
        '
        Me.colTitle7.FieldName = "Title7"
        Me.colTitle7.Name = "colTitle7"
        Me.colTitle7.OptionsColumn.AllowEdit = False
        '
        'colTitle8
        '
        Me.colTitle8.FieldName = "Title8"
        Me.colTitle8.Name = "colTitle8"
        Me.colTitle8.OptionsColumn.AllowEdit = False
        '
        'colTitle9
        '
        Me.colTitle9.FieldName = "Title9"
        Me.colTitle9.Name = "colTitle9"
        Me.colTitle9.OptionsColumn.AllowEdit = False
        '
        'colTitle10
        '
        Me.colTitle10.FieldName = "Title10"
        Me.colTitle10.Name = "colTitle10"
        Me.colTitle10.OptionsColumn.AllowEdit = False
        '
        'colField1
        '
        Me.colField1.FieldName = "Field1"
        Me.colField1.Name = "colField1"
        Me.colField1.OptionsColumn.AllowEdit = False
        '
        'colField2
        '
        Me.colField2.FieldName = "Field2"
        Me.colField2.Name = "colField2"
        Me.colField2.OptionsColumn.AllowEdit = False
        '
        'colField3
        '
        Me.colField3.FieldName = "Field3"
        Me.colField3.Name = "colField3"
        Me.colField3.OptionsColumn.AllowEdit = False
        '
        'colField4
        '
        Me.colField4.FieldName = "Field4"
        Me.colField4.Name = "colField4"
        Me.colField4.OptionsColumn.AllowEdit = False
        '
        'colField5
        '
        Me.colField5.FieldName = "Field5"
        Me.colField5.Name = "colField5"
        Me.colField5.OptionsColumn.AllowEdit = False
        '
        'colField6
        '
        Me.colField6.FieldName = "Field6"
        Me.colField6.Name = "colField6"
        Me.colField6.OptionsColumn.AllowEdit = False
        '
        'colField7
        '
        Me.colField7.FieldName = "Field7"
        Me.colField7.Name = "colField7"
        Me.colField7.OptionsColumn.AllowEdit = False
        '
        'colField8
        '
        Me.colField8.FieldName = "Field8"
        Me.colField8.Name = "colField8"
        Me.colField8.OptionsColumn.AllowEdit = False
        '
        'colField9
        '
        Me.colField9.FieldName = "Field9"
        Me.colField9.Name = "colField9"
        Me.colField9.OptionsColumn.AllowEdit = False
        '
        'colField10
        '
        Me.colField10.FieldName = "Field10"
        Me.colField10.Name = "colField10"
        Me.colField10.OptionsColumn.AllowEdit = False
        '
        'txtRequester
        '
        Me.txtRequester.DataBindings.Add(New System.Windows.Forms.Binding("Tag", Me.bsPurchase, "RequesterID", True))
        Me.txtRequester.Location = New System.Drawing.Point(559, 77)
        Me.txtRequester.MenuManager = Me.RibbonControl1
        Me.txtRequester.Name = "txtRequester"
        Me.txtRequester.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtRequester.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtRequester.Size = New System.Drawing.Size(220, 20)
        Me.txtRequester.StyleController = Me.LayoutControl1
        Me.txtRequester.TabIndex = 61
        '
        'cboProject
        '
        Me.cboProject.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPurchase, "Project", True))
    End Sub

End Class
