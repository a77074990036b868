<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnderStock
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUnderStock))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.rbPrintGrid = New DevExpress.XtraBars.BarButtonItem
        Me.rbClose = New DevExpress.XtraBars.BarButtonItem
        Me.rbSelectAll = New DevExpress.XtraBars.BarButtonItem
        Me.rbClearAll = New DevExpress.XtraBars.BarButtonItem
        Me.rbFilterVendor = New DevExpress.XtraBars.BarButtonItem
        Me.rbFilterAllUnder = New DevExpress.XtraBars.BarButtonItem
        Me.rbCreateRequistion = New DevExpress.XtraBars.BarButtonItem
        Me.largeImages = New System.Windows.Forms.ImageList(Me.components)
        Me.pageUnderStock = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.rgSelection = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rgFilters = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rgCreate = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.rgExit = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.bsInventory = New System.Windows.Forms.BindingSource(Me.components)
        Me.EvvaRixDataSet = New EvvaRixDataSet
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colUniqueID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colReference = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colManufacturer = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPartNo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPicture = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLocation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStorageLocation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colClassification = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEquipmentName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEquipmentID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUses = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSpecs = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNotes = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colInStockQty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colItemUnit = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMaxLevel = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMinLevel = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colReorderQty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOnOrder = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDiscontinue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSellPrice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUnitType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAccount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVendor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVendorID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBarcode = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBarcodeText = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLastActivity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLastPurchase = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colActivityType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUser1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUser2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUser3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUser4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUser5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUser6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUser7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUser8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTemp = New DevExpress.XtraGrid.Columns.GridColumn
        Me.taInventory = New ElleRia.EvvaRixDataSetTableAdapters.InventoryTableAdapter
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsInventory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EvvaRixDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.ApplicationButtonText = "File"
        Me.RibbonControl.ApplicationCaption = "Under-Stock Inventory"
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.rbSelectAll, Me.rbClearAll, Me.rbFilterVendor, Me.rbFilterAllUnder, Me.rbCreateRequistion, Me.rbClose, Me.rbPrintGrid})
        Me.RibbonControl.LargeImages = Me.largeImages
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 9
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.pageUnderStock})
        Me.RibbonControl.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Me.RibbonControl.Size = New System.Drawing.Size(1141, 145)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.ItemLinks.Add(Me.rbPrintGrid)
        Me.ApplicationMenu1.ItemLinks.Add(Me.rbClose, True)
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        '
        'rbPrintGrid
        '
        Me.rbPrintGrid.Caption = "Print Grid"
        Me.rbPrintGrid.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.rbPrintGrid.Description = "Provides a Print Preview of the Under Stock Items grid "
        Me.rbPrintGrid.Id = 7
        Me.rbPrintGrid.LargeImageIndex = 7
        Me.rbPrintGrid.Name = "rbPrintGrid"
        '
        'rbClose
        '
        Me.rbClose.Caption = "Close"
        Me.rbClose.Description = "Closes this window"
        Me.rbClose.Id = 6
        Me.rbClose.LargeImageIndex = 5
        Me.rbClose.Name = "rbClose"
        '
        'rbSelectAll
        '
        Me.rbSelectAll.Caption = "Select All"
        Me.rbSelectAll.Id = 1
        Me.rbSelectAll.LargeImageIndex = 2
        Me.rbSelectAll.Name = "rbSelectAll"
        '
        'rbClearAll
        '
        Me.rbClearAll.Caption = "Clear All"
        Me.rbClearAll.Id = 2
        Me.rbClearAll.LargeImageIndex = 0
        Me.rbClearAll.Name = "rbClearAll"
        '
        'rbFilterVendor
        '
        Me.rbFilterVendor.Caption = "Current Vendor"
        Me.rbFilterVendor.Id = 3
        Me.rbFilterVendor.LargeImageIndex = 3
        Me.rbFilterVendor.Name = "rbFilterVendor"
        '
        'rbFilterAllUnder
        '
        Me.rbFilterAllUnder.Caption = "All Understock"
        Me.rbFilterAllUnder.Id = 4
        Me.rbFilterAllUnder.LargeImageIndex = 4
        Me.rbFilterAllUnder.Name = "rbFilterAllUnder"
        '
        'rbCreateRequistion
        '
        Me.rbCreateRequistion.Caption = "Create Requisition"
        Me.rbCreateRequistion.Id = 5
        Me.rbCreateRequistion.LargeImageIndex = 6
        Me.rbCreateRequistion.Name = "rbCreateRequistion"
        '
        'largeImages
        '
        Me.largeImages.ImageStream = CType(resources.GetObject("largeImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.largeImages.TransparentColor = System.Drawing.Color.Transparent
        Me.largeImages.Images.SetKeyName(0, "ChecksClearAll32h.png")
        Me.largeImages.Images.SetKeyName(1, "AddRequisition_32.png")
        Me.largeImages.Images.SetKeyName(2, "SelectAll32h.png")
        Me.largeImages.Images.SetKeyName(3, "SortVendors_32h.png")
        Me.largeImages.Images.SetKeyName(4, "sort_understock_32h.png")
        Me.largeImages.Images.SetKeyName(5, "Close2_32h.png")
        Me.largeImages.Images.SetKeyName(6, "Req_Add_Grn32h.png")
        Me.largeImages.Images.SetKeyName(7, "GridPrint32h.png")
        Me.largeImages.Images.SetKeyName(8, "GridPrint32h.png")
        '
        'pageUnderStock
        '
        Me.pageUnderStock.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rgSelection, Me.rgFilters, Me.rgCreate, Me.rgExit})
        Me.pageUnderStock.Name = "pageUnderStock"
        Me.pageUnderStock.Text = "Understock"
        '
        'rgSelection
        '
        Me.rgSelection.ItemLinks.Add(Me.rbSelectAll)
        Me.rgSelection.ItemLinks.Add(Me.rbClearAll)
        Me.rgSelection.Name = "rgSelection"
        Me.rgSelection.ShowCaptionButton = False
        Me.rgSelection.Text = "Selection"
        '
        'rgFilters
        '
        Me.rgFilters.ItemLinks.Add(Me.rbFilterVendor)
        Me.rgFilters.ItemLinks.Add(Me.rbFilterAllUnder)
        Me.rgFilters.Name = "rgFilters"
        Me.rgFilters.ShowCaptionButton = False
        Me.rgFilters.Text = "Filters"
        '
        'rgCreate
        '
        Me.rgCreate.ItemLinks.Add(Me.rbCreateRequistion)
        Me.rgCreate.Name = "rgCreate"
        Me.rgCreate.ShowCaptionButton = False
        Me.rgCreate.Text = "Create"
        '
        'rgExit
        '
        Me.rgExit.ItemLinks.Add(Me.rbClose)
        Me.rgExit.Name = "rgExit"
        Me.rgExit.ShowCaptionButton = False
        Me.rgExit.Text = "Exit"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 599)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(1141, 32)
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.GridControl1)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 145)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(1141, 454)
        Me.ClientPanel.TabIndex = 2
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.bsInventory
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1141, 454)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'bsInventory
        '
        Me.bsInventory.DataMember = "Inventory"
        Me.bsInventory.DataSource = Me.EvvaRixDataSet
        '
        'EvvaRixDataSet
        '
        Me.EvvaRixDataSet.DataSetName = "EvvaRixDataSet"
        Me.EvvaRixDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUniqueID, Me.colReference, Me.colDescription, Me.colManufacturer, Me.colPartNo, Me.colPicture, Me.colLocation, Me.colStorageLocation, Me.colClassification, Me.colEquipmentName, Me.colEquipmentID, Me.colUses, Me.colSpecs, Me.colNotes, Me.colInStockQty, Me.colItemUnit, Me.colMaxLevel, Me.colMinLevel, Me.colReorderQty, Me.colOnOrder, Me.colDiscontinue, Me.colSellPrice, Me.colUnitPrice, Me.colUnitType, Me.colAccount, Me.colVendor, Me.colVendorID, Me.colBarcode, Me.colBarcodeText, Me.colLastActivity, Me.colLastPurchase, Me.colActivityType, Me.colUser1, Me.colUser2, Me.colUser3, Me.colUser4, Me.colUser5, Me.colUser6, Me.colUser7, Me.colUser8, Me.colTemp})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        '
        'colUniqueID
        '
        Me.colUniqueID.FieldName = "UniqueID"
        Me.colUniqueID.Name = "colUniqueID"
        Me.colUniqueID.OptionsColumn.AllowEdit = False
        Me.colUniqueID.OptionsColumn.ReadOnly = True
        '
        'colReference
        '
        Me.colReference.FieldName = "Reference"
        Me.colReference.Name = "colReference"
        Me.colReference.OptionsColumn.AllowEdit = False
        Me.colReference.OptionsColumn.ReadOnly = True
        Me.colReference.Visible = True
        Me.colReference.VisibleIndex = 1
        Me.colReference.Width = 89
        '
        'colDescription
        '
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.AllowEdit = False
        Me.colDescription.OptionsColumn.ReadOnly = True
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 2
        Me.colDescription.Width = 153
        '
        'colManufacturer
        '
        Me.colManufacturer.FieldName = "Manufacturer"
        Me.colManufacturer.Name = "colManufacturer"
        Me.colManufacturer.OptionsColumn.AllowEdit = False
        Me.colManufacturer.OptionsColumn.ReadOnly = True
        Me.colManufacturer.Visible = True
        Me.colManufacturer.VisibleIndex = 3
        Me.colManufacturer.Width = 85
        '
        'colPartNo
        '
        Me.colPartNo.FieldName = "PartNo"
        Me.colPartNo.Name = "colPartNo"
        Me.colPartNo.OptionsColumn.AllowEdit = False
        Me.colPartNo.OptionsColumn.ReadOnly = True
        Me.colPartNo.Visible = True
        Me.colPartNo.VisibleIndex = 4
        Me.colPartNo.Width = 79
        '
        'colPicture
        '
        Me.colPicture.FieldName = "Picture"
        Me.colPicture.Name = "colPicture"
        Me.colPicture.OptionsColumn.AllowEdit = False
        Me.colPicture.OptionsColumn.ReadOnly = True
        '
        'colLocation
        '
        Me.colLocation.FieldName = "Location"
        Me.colLocation.Name = "colLocation"
        Me.colLocation.OptionsColumn.AllowEdit = False
        Me.colLocation.OptionsColumn.ReadOnly = True
        '
        'colStorageLocation
        '
        Me.colStorageLocation.FieldName = "StorageLocation"
        Me.colStorageLocation.Name = "colStorageLocation"
        Me.colStorageLocation.OptionsColumn.AllowEdit = False
        Me.colStorageLocation.OptionsColumn.ReadOnly = True
        '
        'colClassification
        '
        Me.colClassification.FieldName = "Classification"
        Me.colClassification.Name = "colClassification"
        Me.colClassification.OptionsColumn.AllowEdit = False
        Me.colClassification.OptionsColumn.ReadOnly = True
        Me.colClassification.Visible = True
        Me.colClassification.VisibleIndex = 6
        Me.colClassification.Width = 96
        '
        'colEquipmentName
        '
        Me.colEquipmentName.FieldName = "EquipmentName"
        Me.colEquipmentName.Name = "colEquipmentName"
        Me.colEquipmentName.OptionsColumn.AllowEdit = False
        Me.colEquipmentName.OptionsColumn.ReadOnly = True
        '
        'colEquipmentID
        '
        Me.colEquipmentID.FieldName = "EquipmentID"
        Me.colEquipmentID.Name = "colEquipmentID"
        Me.colEquipmentID.OptionsColumn.AllowEdit = False
        Me.colEquipmentID.OptionsColumn.ReadOnly = True
        '
        'colUses
        '
        Me.colUses.FieldName = "Uses"
        Me.colUses.Name = "colUses"
        Me.colUses.OptionsColumn.AllowEdit = False
        Me.colUses.OptionsColumn.ReadOnly = True
        '
        'colSpecs
        '
        Me.colSpecs.FieldName = "Specs"
        Me.colSpecs.Name = "colSpecs"
        Me.colSpecs.OptionsColumn.AllowEdit = False
        Me.colSpecs.OptionsColumn.ReadOnly = True
        '
        'colNotes
        '
        Me.colNotes.FieldName = "Notes"
        Me.colNotes.Name = "colNotes"
        Me.colNotes.OptionsColumn.AllowEdit = False
        Me.colNotes.OptionsColumn.ReadOnly = True
        '
        'colInStockQty
        '
        Me.colInStockQty.FieldName = "InStockQty"
        Me.colInStockQty.Name = "colInStockQty"
        Me.colInStockQty.OptionsColumn.AllowEdit = False
        Me.colInStockQty.OptionsColumn.ReadOnly = True
        Me.colInStockQty.Visible = True
        Me.colInStockQty.VisibleIndex = 7
        Me.colInStockQty.Width = 80
        '
        'colItemUnit
        '
        Me.colItemUnit.FieldName = "ItemUnit"
        Me.colItemUnit.Name = "colItemUnit"
        Me.colItemUnit.OptionsColumn.AllowEdit = False
        Me.colItemUnit.OptionsColumn.ReadOnly = True
        '
        'colMaxLevel
        '
        Me.colMaxLevel.FieldName = "MaxLevel"
        Me.colMaxLevel.Name = "colMaxLevel"
        Me.colMaxLevel.OptionsColumn.AllowEdit = False
        Me.colMaxLevel.OptionsColumn.ReadOnly = True
        Me.colMaxLevel.Visible = True
        Me.colMaxLevel.VisibleIndex = 8
        Me.colMaxLevel.Width = 88
        '
        'colMinLevel
        '
        Me.colMinLevel.FieldName = "MinLevel"
        Me.colMinLevel.Name = "colMinLevel"
        Me.colMinLevel.OptionsColumn.AllowEdit = False
        Me.colMinLevel.OptionsColumn.ReadOnly = True
        Me.colMinLevel.Visible = True
        Me.colMinLevel.VisibleIndex = 9
        Me.colMinLevel.Width = 82
        '
        'colReorderQty
        '
        Me.colReorderQty.FieldName = "ReorderQty"
        Me.colReorderQty.Name = "colReorderQty"
        Me.colReorderQty.OptionsColumn.AllowEdit = False
        Me.colReorderQty.OptionsColumn.ReadOnly = True
        Me.colReorderQty.Visible = True
        Me.colReorderQty.VisibleIndex = 10
        Me.colReorderQty.Width = 80
        '
        'colOnOrder
        '
        Me.colOnOrder.FieldName = "OnOrder"
        Me.colOnOrder.Name = "colOnOrder"
        Me.colOnOrder.OptionsColumn.AllowEdit = False
        Me.colOnOrder.OptionsColumn.ReadOnly = True
        '
        'colDiscontinue
        '
        Me.colDiscontinue.FieldName = "Discontinue"
        Me.colDiscontinue.Name = "colDiscontinue"
        Me.colDiscontinue.OptionsColumn.AllowEdit = False
        Me.colDiscontinue.OptionsColumn.ReadOnly = True
        '
        'colSellPrice
        '
        Me.colSellPrice.FieldName = "SellPrice"
        Me.colSellPrice.Name = "colSellPrice"
        Me.colSellPrice.OptionsColumn.AllowEdit = False
        Me.colSellPrice.OptionsColumn.ReadOnly = True
        '
        'colUnitPrice
        '
        Me.colUnitPrice.FieldName = "UnitPrice"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.OptionsColumn.AllowEdit = False
        Me.colUnitPrice.OptionsColumn.ReadOnly = True
        '
        'colUnitType
        '
        Me.colUnitType.FieldName = "UnitType"
        Me.colUnitType.Name = "colUnitType"
        Me.colUnitType.OptionsColumn.AllowEdit = False
        Me.colUnitType.OptionsColumn.ReadOnly = True
        '
        'colAccount
        '
        Me.colAccount.FieldName = "Account"
        Me.colAccount.Name = "colAccount"
        Me.colAccount.OptionsColumn.AllowEdit = False
        Me.colAccount.OptionsColumn.ReadOnly = True
        '
        'colVendor
        '
        Me.colVendor.FieldName = "Vendor"
        Me.colVendor.Name = "colVendor"
        Me.colVendor.OptionsColumn.AllowEdit = False
        Me.colVendor.OptionsColumn.ReadOnly = True
        Me.colVendor.Visible = True
        Me.colVendor.VisibleIndex = 5
        '
        'colVendorID
        '
        Me.colVendorID.FieldName = "VendorID"
        Me.colVendorID.Name = "colVendorID"
        Me.colVendorID.OptionsColumn.AllowEdit = False
        Me.colVendorID.OptionsColumn.ReadOnly = True
        '
        'colBarcode
        '
        Me.colBarcode.FieldName = "Barcode"
        Me.colBarcode.Name = "colBarcode"
        Me.colBarcode.OptionsColumn.AllowEdit = False
        Me.colBarcode.OptionsColumn.ReadOnly = True
        '
        'colBarcodeText
        '
        Me.colBarcodeText.FieldName = "BarcodeText"
        Me.colBarcodeText.Name = "colBarcodeText"
        Me.colBarcodeText.OptionsColumn.AllowEdit = False
        Me.colBarcodeText.OptionsColumn.ReadOnly = True
        '
        'colLastActivity
        '
        Me.colLastActivity.FieldName = "LastActivity"
        Me.colLastActivity.Name = "colLastActivity"
        Me.colLastActivity.OptionsColumn.AllowEdit = False
        Me.colLastActivity.OptionsColumn.ReadOnly = True
        '
        'colLastPurchase
        '
        Me.colLastPurchase.FieldName = "LastPurchase"
        Me.colLastPurchase.Name = "colLastPurchase"
        Me.colLastPurchase.OptionsColumn.AllowEdit = False
        Me.colLastPurchase.OptionsColumn.ReadOnly = True
        '
        'colActivityType
        '
        Me.colActivityType.FieldName = "ActivityType"
        Me.colActivityType.Name = "colActivityType"
        Me.colActivityType.OptionsColumn.AllowEdit = False
        Me.colActivityType.OptionsColumn.ReadOnly = True
        '
        'colUser1
        '
        Me.colUser1.FieldName = "User1"
        Me.colUser1.Name = "colUser1"
        Me.colUser1.OptionsColumn.AllowEdit = False
        Me.colUser1.OptionsColumn.ReadOnly = True
        '
        'colUser2
        '
        Me.colUser2.FieldName = "User2"
        Me.colUser2.Name = "colUser2"
        Me.colUser2.OptionsColumn.AllowEdit = False
        Me.colUser2.OptionsColumn.ReadOnly = True
        '
        'colUser3
        '
        Me.colUser3.FieldName = "User3"
        Me.colUser3.Name = "colUser3"
        Me.colUser3.OptionsColumn.AllowEdit = False
        Me.colUser3.OptionsColumn.ReadOnly = True
        '
        'colUser4
        '
        Me.colUser4.FieldName = "User4"
        Me.colUser4.Name = "colUser4"
        Me.colUser4.OptionsColumn.AllowEdit = False
        Me.colUser4.OptionsColumn.ReadOnly = True
        '
        'colUser5
        '
        Me.colUser5.FieldName = "User5"
        Me.colUser5.Name = "colUser5"
        Me.colUser5.OptionsColumn.AllowEdit = False
        Me.colUser5.OptionsColumn.ReadOnly = True
        '
        'colUser6
        '
        Me.colUser6.FieldName = "User6"
        Me.colUser6.Name = "colUser6"
        Me.colUser6.OptionsColumn.AllowEdit = False
        Me.colUser6.OptionsColumn.ReadOnly = True
        '
        'colUser7
        '
        Me.colUser7.FieldName = "User7"
        Me.colUser7.Name = "colUser7"
        Me.colUser7.OptionsColumn.AllowEdit = False
        Me.colUser7.OptionsColumn.ReadOnly = True
        '
        'colUser8
        '
        Me.colUser8.FieldName = "User8"
        Me.colUser8.Name = "colUser8"
        Me.colUser8.OptionsColumn.AllowEdit = False
        Me.colUser8.OptionsColumn.ReadOnly = True
        '
        'colTemp
        '
        Me.colTemp.FieldName = "Temp"
        Me.colTemp.Name = "colTemp"
        Me.colTemp.OptionsColumn.AllowEdit = False
        Me.colTemp.OptionsColumn.ReadOnly = True
        '
        'taInventory
        '
        Me.taInventory.ClearBeforeFill = True
        '
        'frmUnderStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1141, 631)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUnderStock"
        Me.Ribbon = Me.RibbonControl
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Understock Inventory"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsInventory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EvvaRixDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents pageUnderStock As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rgSelection As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents bsInventory As System.Windows.Forms.BindingSource
    Friend WithEvents EvvaRixDataSet As EvvaRixDataSet
    Friend WithEvents taInventory As ElleRia.EvvaRixDataSetTableAdapters.InventoryTableAdapter
    Friend WithEvents rbSelectAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents largeImages As System.Windows.Forms.ImageList
    Friend WithEvents rbClearAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rgFilters As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbFilterVendor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbFilterAllUnder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbCreateRequistion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rgCreate As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rgExit As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colUniqueID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReference As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colManufacturer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPartNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPicture As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStorageLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClassification As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEquipmentName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEquipmentID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUses As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSpecs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInStockQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMaxLevel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMinLevel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReorderQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOnOrder As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiscontinue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSellPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVendor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVendorID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBarcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBarcodeText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastActivity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastPurchase As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colActivityType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUser1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUser2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUser3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUser4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUser5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUser6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUser7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUser8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTemp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rbPrintGrid As DevExpress.XtraBars.BarButtonItem
End Class
