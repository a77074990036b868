' Declares, as one part of a partial DevExpress ribbon form, the fields that the form's other code
' uses to reach its ribbon commands, layout items, in-place editors, data components and a block
' of Int16 constants. Each control field is Friend WithEvents, so handlers in any part of the
' class can attach through Handles clauses. Those handlers are rewired automatically whenever a
' field is assigned. Data comes through two typed datasets: EvvaRixDataSet, with its own adapters
' and binding sources, and a TableAdapterManager from the MCBuyDataSet adapter namespace.
Imports DevExpress
Partial Public Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer

    Friend WithEvents rbBudgets As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Each BarButtonItem raises its own ItemClick, so every ribbon command here needs its own
    ''' handler, or a shared handler that lists it in its Handles clause.
    ''' </summary>
    Friend WithEvents rbPODocs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbDocNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbPOComments As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem opens a drop-down of the bar items linked to it, and picking an entry raises
    ''' that entry's ItemClick rather than the sub item's.
    ''' </summary>
    Friend WithEvents rmComments As DevExpress.XtraBars.BarSubItem
    Friend WithEvents rbReqNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbFilterDefault As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbFilterWizard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbFilterOpenPOs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbFilterOpenReqs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbFilterAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbInvntoryDB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbSuppliersDB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbEmployeeDB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbMailComposer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbFaxCoverSheet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbPrintEnvelope As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbReporWizard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rmBackOrderReport As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Four separate aging buttons rather than one parameterised command, so any shared handler has
    ''' to tell them apart by the item clicked.
    ''' </summary>
    Friend WithEvents rbRptAgingToday As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbRptAging30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbRptAging60 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbRptAging90 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbReceivingReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbPurchaseItemsReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbMainRequisition As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbMailOuote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbMailPurchaseOrder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbSendApprovalEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbAddNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbSaveChanges As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Ribbon items pick images by index in this list, so inserting or reordering images shifts
    ''' which picture each item shows.
    ''' </summary>
    Friend WithEvents LargeImages As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A RibbonPage holds RibbonPageGroups, and the groups hold the links to the bar items; an item
    ''' only appears once it is linked into a group.
    ''' </summary>
    Friend WithEvents rpageHome As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rgRecords As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rgQuickOpts As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rgCurrentDoc As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpageGo As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rgGoOptions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rgPrintOptions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rgSupportDBs As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpageFilters As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rgFilters As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pageMail As DevExpress.XtraBars.Ribbon.RibbonPage
    ''' <summary>
    ''' Fields named lbl here are LayoutControlItems, not labels: the caption shown beside the
    ''' wrapped control comes from the item's Text, not from the field name.
    ''' </summary>
    Friend WithEvents lblVendor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblShipTo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Declaration order does not set screen position; the layout tree decides where lblUser1
    ''' through lblUser4 appear.
    ''' </summary>
    Friend WithEvents lblUser2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblUser3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblUser4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblUser1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents rmHelp As DevExpress.XtraBars.BarSubItem
    Friend WithEvents rbHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbBrowseHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A repository item holds editor settings that grid columns or bar edit items use to build
    ''' in-place editors, so changing it affects every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents rbBtachReceive As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents rbRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbItemsSaveGridLayout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbItemResetGrid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents colInvoice As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A lookup editor shows display text only for values it finds in its data source, so its
    ''' source table has to be filled before names appear in the grid.
    ''' </summary>
    Friend WithEvents EmplyLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Employees and contacts come from a second typed dataset, EvvaRixDataSet.
    ''' EmployeesTableAdapter and taContacts belong to its adapter namespace. They cannot fill
    ''' MCBuyDataSet tables, and TableAdapterManager does not coordinate them.
    ''' </summary>
    Friend WithEvents EvvaRixDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EvvaRixDataSet As ElleRia.EvvaRixDataSet
    ''' <summary>
    ''' A BindingSource over a DataTable raises list-change notifications when the table gains rows,
    ''' so bound editors refresh once the adapter fills the table.
    ''' </summary>
    Friend WithEvents EmployeesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesTableAdapter As ElleRia.EvvaRixDataSetTableAdapters.EmployeesTableAdapter
    Friend WithEvents bsVendors As System.Windows.Forms.BindingSource
    Friend WithEvents taContacts As ElleRia.EvvaRixDataSetTableAdapters.ContactsTableAdapter
    Friend WithEvents ContactsLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryInvoiceNo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Unlike the lookup editors, a ComboBoxEdit stores the chosen or typed text itself, so values
    ''' outside its Items list are still accepted.
    ''' </summary>
    Friend WithEvents cboCarrier As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This manager belongs to the MCBuyDataSet adapter namespace. It can only drive adapters
    ''' generated for that dataset, never the EvvaRixDataSet adapters declared with it.
    ''' </summary>
    Friend WithEvents TableAdapterManager As ElleRia.MCBuyDataSetTableAdapters.TableAdapterManager
    ''' <summary>
    ''' A ButtonEdit raises ButtonClick with the pressed button, so a handler serving more than one
    ''' embedded button must check which one it got.
    ''' </summary>
    Friend WithEvents txtBarcodeFind As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents rbAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtPONum As DevExpress.XtraEditors.ButtonEdit
    ''' <summary>
    ''' The CheckEdit controls expose Checked, which code reading print choices has to sample when
    ''' it runs, because no value is cached here.
    ''' </summary>
    Friend WithEvents ckPrintSpecial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ckPrintNotes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Despite its prefix, ckPrintConditions is a LayoutControlItem and has no Checked property;
    ''' the check box it wraps must be reached through its own field.
    ''' </summary>
    Friend WithEvents ckPrintConditions As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents rbReloadPO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rgData As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' Constants declared without an access modifier in a class are Private, yet code in every part
    ''' of this partial class can still read them.
    ''' </summary>
    Const Parts_Account As Int16 = 3030
    ''' <summary>
    ''' The PO_ values rise by two, from 5000 to 5024, giving thirteen constants; all of them fit
    ''' well inside the Int16 limit of 32767.
    ''' </summary>
    Const PO_Class As Int16 = 5000
    Const PO_CostCenter As Int16 = 5002
    Const PO_Carrier As Int16 = 5004
    Const PO_Terms As Int16 = 5006
    Const PO_FOB As Int16 = 5008
    Const PO_User1 As Int16 = 5010
    Const PO_User2 As Int16 = 5012
    Const PO_User3 As Int16 = 5014
    Const PO_User4 As Int16 = 5016
    Const PO_Project As Int16 = 5018
    Const PO_Payment As Int16 = 5020
    Const PO_Depart As Int16 = 5022
    Const PO_UsedOn As Int16 = 5024

End Class
