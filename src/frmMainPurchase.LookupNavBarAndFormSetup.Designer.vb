Partial Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainPurchase))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'colDateOrdered
        '
        Me.colDateOrdered.Visible = True
        Me.colDateOrdered.VisibleIndex = 3
        Me.colDateOrdered.Width = 126
        '
        'colPONum
        '
        Me.colPONum.FieldName = "PONum"
        Me.colPONum.Name = "colPONum"
        Me.colPONum.OptionsColumn.AllowEdit = False
        Me.colPONum.Visible = True
        Me.colPONum.VisibleIndex = 2
        Me.colPONum.Width = 220
        '
        'colPOPrinted
        '
        Me.colPOPrinted.FieldName = "POPrinted"
        Me.colPOPrinted.Name = "colPOPrinted"
        Me.colPOPrinted.OptionsColumn.AllowEdit = False
        '
        'colReqPrinted
        '
        Me.colReqPrinted.FieldName = "ReqPrinted"
        Me.colReqPrinted.Name = "colReqPrinted"
        Me.colReqPrinted.OptionsColumn.AllowEdit = False
        '
        'colCostTaxes
        '
        Me.colCostTaxes.FieldName = "CostTaxes"
        Me.colCostTaxes.Name = "colCostTaxes"
        Me.colCostTaxes.OptionsColumn.AllowEdit = False
        '
        'colCostFreight
        '
        Me.colCostFreight.FieldName = "CostFreight"
        Me.colCostFreight.Name = "colCostFreight"
        Me.colCostFreight.OptionsColumn.AllowEdit = False
        '
        'colCostOther
        '
        Me.colCostOther.FieldName = "CostOther"
        Me.colCostOther.Name = "colCostOther"
        Me.colCostOther.OptionsColumn.AllowEdit = False
        '
        'colCostTotal
        '
        Me.colCostTotal.FieldName = "CostTotal"
        Me.colCostTotal.Name = "colCostTotal"
        Me.colCostTotal.OptionsColumn.AllowEdit = False
        '
        'colIsBlanket
        '
        Me.colIsBlanket.FieldName = "IsBlanket"
        Me.colIsBlanket.Name = "colIsBlanket"
        Me.colIsBlanket.OptionsColumn.AllowEdit = False
        '
        'colIsTaxable
        '
        Me.colIsTaxable.FieldName = "IsTaxable"
        Me.colIsTaxable.Name = "colIsTaxable"
        Me.colIsTaxable.OptionsColumn.AllowEdit = False
        '
        'colBlanketID
        '
        Me.colBlanketID.FieldName = "BlanketID"
        Me.colBlanketID.Name = "colBlanketID"
        Me.colBlanketID.OptionsColumn.AllowEdit = False
        '
        'colRequesterID
        '
        Me.colRequesterID.Caption = "Requester"
        Me.colRequesterID.ColumnEdit = Me.EmplyLookup
        Me.colRequesterID.FieldName = "RequesterID"
        Me.colRequesterID.Name = "colRequesterID"
        Me.colRequesterID.OptionsColumn.AllowEdit = False
        '
        'EmplyLookup
        '
        Me.EmplyLookup.AutoHeight = False
        Me.EmplyLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EmplyLookup.DataSource = Me.EmployeesBindingSource
        Me.EmplyLookup.DisplayMember = "Name"
        Me.EmplyLookup.Name = "EmplyLookup"
        Me.EmplyLookup.NullText = " "
        Me.EmplyLookup.ValueMember = "EmployID"
        '
        'EmployeesBindingSource
        '
        Me.EmployeesBindingSource.DataMember = "Employees"
        Me.EmployeesBindingSource.DataSource = Me.EvvaRixDataSetBindingSource
        '
        'EvvaRixDataSetBindingSource
        '
        Me.EvvaRixDataSetBindingSource.DataSource = Me.EvvaRixDataSet
        Me.EvvaRixDataSetBindingSource.Position = 0
        '
        'EvvaRixDataSet
        '
        Me.EvvaRixDataSet.DataSetName = "EvvaRixDataSet"
        Me.EvvaRixDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colBuyer
        '
        Me.colBuyer.ColumnEdit = Me.EmplyLookup
        Me.colBuyer.FieldName = "Buyer"
        Me.colBuyer.Name = "colBuyer"
        Me.colBuyer.OptionsColumn.AllowEdit = False
        '
        'colClassification
        '
        Me.colClassification.FieldName = "Classification"
        Me.colClassification.Name = "colClassification"
        Me.colClassification.OptionsColumn.AllowEdit = False
        Me.colClassification.Visible = True
        Me.colClassification.VisibleIndex = 5
        Me.colClassification.Width = 230
        '
        'colCostCenter
        '
        Me.colCostCenter.FieldName = "CostCenter"
        Me.colCostCenter.Name = "colCostCenter"
        Me.colCostCenter.OptionsColumn.AllowEdit = False
        Me.colCostCenter.Width = 129
        '
        'colCarrier
        '
        Me.colCarrier.FieldName = "Carrier"
        Me.colCarrier.Name = "colCarrier"
        Me.colCarrier.OptionsColumn.AllowEdit = False
        '
        'colVendorReference
        '
        Me.colVendorReference.FieldName = "VendorReference"
        Me.colVendorReference.Name = "colVendorReference"
        Me.colVendorReference.OptionsColumn.AllowEdit = False
        Me.colVendorReference.Visible = True
        Me.colVendorReference.VisibleIndex = 6
        Me.colVendorReference.Width = 217
        '
        'colDocType
        '
        Me.colDocType.FieldName = "DocType"
        Me.colDocType.Name = "colDocType"
        Me.colDocType.OptionsColumn.AllowEdit = False
        '
        'colApproval1
        '
        Me.colApproval1.FieldName = "Approval1"
        Me.colApproval1.Name = "colApproval1"
        Me.colApproval1.OptionsColumn.AllowEdit = False
        '
        'colApproval2
        '
        Me.colApproval2.FieldName = "Approval2"
        Me.colApproval2.Name = "colApproval2"
        Me.colApproval2.OptionsColumn.AllowEdit = False
        '
        'colApproval3
        '
        Me.colApproval3.FieldName = "Approval3"
        Me.colApproval3.Name = "colApproval3"
        Me.colApproval3.OptionsColumn.AllowEdit = False
        '
        'colInvoiceNo
        '
        Me.colInvoiceNo.ColumnEdit = Me.RepositoryInvoiceNo
        Me.colInvoiceNo.FieldName = "InvoiceNo"
        Me.colInvoiceNo.Name = "colInvoiceNo"
        '
        'RepositoryInvoiceNo
        '
        Me.RepositoryInvoiceNo.AutoHeight = False
        Me.RepositoryInvoiceNo.MaxLength = 40
        Me.RepositoryInvoiceNo.Name = "RepositoryInvoiceNo"
        '
        'colUseEmail
        '
        Me.colUseEmail.FieldName = "UseEmail"
        Me.colUseEmail.Name = "colUseEmail"
        Me.colUseEmail.OptionsColumn.AllowEdit = False
        '
        'colSentEmail
        '
        Me.colSentEmail.FieldName = "SentEmail"
        Me.colSentEmail.Name = "colSentEmail"
        Me.colSentEmail.OptionsColumn.AllowEdit = False
        '
        'colMailTo
        '
        Me.colMailTo.FieldName = "MailTo"
        Me.colMailTo.Name = "colMailTo"
        Me.colMailTo.OptionsColumn.AllowEdit = False
        '
        'colVendorID
        '
        Me.colVendorID.Caption = "Vendor"
        Me.colVendorID.ColumnEdit = Me.ContactsLookup
        Me.colVendorID.FieldName = "VendorID"
        Me.colVendorID.Name = "colVendorID"
        Me.colVendorID.OptionsColumn.AllowEdit = False
        '
        'ContactsLookup
        '
        Me.ContactsLookup.AutoHeight = False
        Me.ContactsLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ContactsLookup.DataSource = Me.bsVendors
        Me.ContactsLookup.DisplayMember = "Company"
        Me.ContactsLookup.Name = "ContactsLookup"
        Me.ContactsLookup.NullText = " "
        Me.ContactsLookup.ValueMember = "ContactID"
        '
        'bsVendors
        '
        Me.bsVendors.DataMember = "Contacts"
        Me.bsVendors.DataSource = Me.EvvaRixDataSet
        '
        'colShipTo
        '
        Me.colShipTo.FieldName = "ShipTo"
        Me.colShipTo.Name = "colShipTo"
        Me.colShipTo.OptionsColumn.AllowEdit = False
        '
        'colNotes
        '
        Me.colNotes.FieldName = "Notes"
        Me.colNotes.Name = "colNotes"
        Me.colNotes.OptionsColumn.AllowEdit = False
        '
        'colComments
        '
        Me.colComments.FieldName = "Comments"
        Me.colComments.Name = "colComments"
        Me.colComments.OptionsColumn.AllowEdit = False
        '
        'colTerms
        '
        Me.colTerms.FieldName = "Terms"
        Me.colTerms.Name = "colTerms"
        Me.colTerms.OptionsColumn.AllowEdit = False
        '
        'colFOB
        '
        Me.colFOB.FieldName = "FOB"
        Me.colFOB.Name = "colFOB"
        Me.colFOB.OptionsColumn.AllowEdit = False
        '
        'colUser1
        '
        Me.colUser1.FieldName = "User1"
        Me.colUser1.Name = "colUser1"
        Me.colUser1.OptionsColumn.AllowEdit = False
        '
        'colUser2
        '
        Me.colUser2.FieldName = "User2"
        Me.colUser2.Name = "colUser2"
        Me.colUser2.OptionsColumn.AllowEdit = False
        '
        'colUser3
        '
        Me.colUser3.FieldName = "User3"
        Me.colUser3.Name = "colUser3"
        Me.colUser3.OptionsColumn.AllowEdit = False
        '
        'colUser4
        '
        Me.colUser4.FieldName = "User4"
        Me.colUser4.Name = "colUser4"
        Me.colUser4.OptionsColumn.AllowEdit = False
        '
        'colReqNotes
        '
        Me.colReqNotes.FieldName = "ReqNotes"
        Me.colReqNotes.Name = "colReqNotes"
        Me.colReqNotes.OptionsColumn.AllowEdit = False
        '
        'colConfirnation
        '
        Me.colConfirnation.FieldName = "Confirnation"
        Me.colConfirnation.Name = "colConfirnation"
        Me.colConfirnation.OptionsColumn.AllowEdit = False
        '
        'colProject
        '
        Me.colProject.FieldName = "Project"
        Me.colProject.Name = "colProject"
        Me.colProject.OptionsColumn.AllowEdit = False
        Me.colProject.Visible = True
        Me.colProject.VisibleIndex = 7
        Me.colProject.Width = 344
        '
        'colPriority
        '
        Me.colPriority.ColumnEdit = Me.RepositoryItemImageComboBoxPriority
        Me.colPriority.FieldName = "Priority"
        Me.colPriority.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colPriority.ImageIndex = 6
        Me.colPriority.Name = "colPriority"
        Me.colPriority.OptionsColumn.AllowEdit = False
        Me.colPriority.Visible = True
        Me.colPriority.VisibleIndex = 1
        Me.colPriority.Width = 38
        '
        'RepositoryItemImageComboBoxPriority
        '
        Me.RepositoryItemImageComboBoxPriority.AutoHeight = False
        Me.RepositoryItemImageComboBoxPriority.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RepositoryItemImageComboBoxPriority.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBoxPriority.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Urgent", 0, 7), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("High", 1, 8), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Normal", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Low", 3, 10)})
        Me.RepositoryItemImageComboBoxPriority.Name = "RepositoryItemImageComboBoxPriority"
        Me.RepositoryItemImageComboBoxPriority.SmallImages = Me.gridImages
        '
        'colDateCompleted
        '
        Me.colDateCompleted.FieldName = "DateCompleted"
        Me.colDateCompleted.Name = "colDateCompleted"
        Me.colDateCompleted.OptionsColumn.AllowEdit = False
        Me.colDateCompleted.Visible = True
        Me.colDateCompleted.VisibleIndex = 8
        Me.colDateCompleted.Width = 259
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'tabDetails
        '
        Me.tabDetails.Controls.Add(Me.LayoutControl1)
        Me.tabDetails.Name = "tabDetails"
        Me.tabDetails.Size = New System.Drawing.Size(1034, 477)
        Me.tabDetails.Text = "Details"
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DockPanel1})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanel1.ID = New System.Guid("0d4f7d73-e7a8-4cda-9d55-887ddf6d43ba")
        Me.DockPanel1.Location = New System.Drawing.Point(0, 145)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.Options.ShowCloseButton = False
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(219, 200)
        Me.DockPanel1.Size = New System.Drawing.Size(219, 505)
        Me.DockPanel1.Text = "Shortcuts"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.NavBar)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 25)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(211, 476)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'NavBar
        '
        Me.NavBar.ActiveGroup = Me.ngShortcuts
        Me.NavBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavBar.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.ngShortcuts, Me.NavBarGroup1})
        Me.NavBar.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.nbPreviewCurrent, Me.nbFilterWizard, Me.nbDefaultSort, Me.nbPreviewRFQ, Me.nbReceiveAll})
        Me.NavBar.LargeImages = Me.LargeImages
        Me.NavBar.Location = New System.Drawing.Point(0, 0)
        Me.NavBar.Name = "NavBar"
        Me.NavBar.OptionsNavPane.ExpandedWidth = 211
        Me.NavBar.Size = New System.Drawing.Size(211, 476)
        Me.NavBar.SmallImages = Me.MediumImages
        Me.NavBar.TabIndex = 1
        Me.NavBar.Text = "Quick Filters"
        '
        'ngShortcuts
        '
        Me.ngShortcuts.Caption = "Purchasing and Receiving"
        Me.ngShortcuts.Expanded = True
        Me.ngShortcuts.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbPreviewCurrent), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbPreviewRFQ), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbReceiveAll)})
        Me.ngShortcuts.LargeImageIndex = 39
        Me.ngShortcuts.Name = "ngShortcuts"
        '
        'nbPreviewCurrent
        '
        Me.nbPreviewCurrent.Caption = "Preview Current Document"
        Me.nbPreviewCurrent.Hint = "Print preview of current document"
        Me.nbPreviewCurrent.Name = "nbPreviewCurrent"
        Me.nbPreviewCurrent.SmallImageIndex = 4
        '
        'nbPreviewRFQ
        '
        Me.nbPreviewRFQ.Caption = "Preview Request for Quotation"
        Me.nbPreviewRFQ.Hint = "Print preview of request for quotation"
        Me.nbPreviewRFQ.Name = "nbPreviewRFQ"
        Me.nbPreviewRFQ.SmallImageIndex = 4
        '
        'nbReceiveAll
        '
        Me.nbReceiveAll.Caption = "Receive All Items"
        Me.nbReceiveAll.Hint = "Recieve all items for current document"
        Me.nbReceiveAll.Name = "nbReceiveAll"
        Me.nbReceiveAll.SmallImageIndex = 7
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Quick Filters"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.nbFilterWizard), New DevExpress.XtraNavBar.NavBarItemLink(Me.nbDefaultSort)})
        Me.NavBarGroup1.LargeImageIndex = 40
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'nbFilterWizard
        '
        Me.nbFilterWizard.Caption = "Filter Wizard"
        Me.nbFilterWizard.Hint = "Opens the custom filter wizard"
        Me.nbFilterWizard.Name = "nbFilterWizard"
        Me.nbFilterWizard.SmallImageIndex = 5
        '
        'nbDefaultSort
        '
        Me.nbDefaultSort.Caption = "Default Sort"
        Me.nbDefaultSort.Hint = "Filters the database by default settings"
        Me.nbDefaultSort.Name = "nbDefaultSort"
        Me.nbDefaultSort.SmallImageIndex = 6
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'taSpecial
        '
        Me.taSpecial.ClearBeforeFill = True
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.rbItemsSaveGridLayout)
        Me.PopupMenu1.ItemLinks.Add(Me.rbItemResetGrid)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl1
        '
        'EmployeesTableAdapter
        '
        Me.EmployeesTableAdapter.ClearBeforeFill = True
        '
        'taContacts
        '
        Me.taContacts.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.AttachmentsTableAdapter = Me.taAttachments
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.BlanketPOTableAdapter = Nothing
        Me.TableAdapterManager.POItemsTableAdapter = Me.taPOItems
        Me.TableAdapterManager.POQuickTableAdapter = Nothing
        Me.TableAdapterManager.POSetupTableAdapter = Nothing
        Me.TableAdapterManager.PurchaseTableAdapter = Me.taPurchase
        Me.TableAdapterManager.ShipToTableAdapter = Nothing
        Me.TableAdapterManager.SpecialTableAdapter = Me.taSpecial
        Me.TableAdapterManager.UpdateOrder = ElleRia.MCBuyDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'frmMainPurchase
        '
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[False]
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1259, 682)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.DockPanel1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainPurchase"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Text = "Purchasing and Receiving"
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ckPrintNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrintSpecial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsSpecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCarrier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUsedOn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAsset.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSpecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRequester.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPOItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsPOItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositorycomboBoxAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVendor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShipTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCosts.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCostOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcFreight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTaxes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateNeeded.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateNeeded.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateCreated.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateCreated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboClassification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCostCenter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTerms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuyer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDepartment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPONum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSpecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGeneralInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDocNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRequester, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDateNeeded, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupDocAssignments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBuyer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFOB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTerms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrintConditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lgPriority, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPriority, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVendor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblShipTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCostCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblClassification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUsedOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUser2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUser3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUser4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUser1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAsset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSpecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblField1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblField2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblField3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGridSpecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblField4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUser5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblField6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblField7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblField8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTaxes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFreight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOtherCosts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotalCosts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPOItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabStatus.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datePaid.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datePaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckEmailSent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateCompleted.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateCompleted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApproval3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApproval2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApproval1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioDocType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIsTaxable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfirmation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateOrdered.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateOrdered.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIsBlacket.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datePromised.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datePromised.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDateOrdered, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblConfirmation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDateCompleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDatePromised, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpApproval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblApproval1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblApproval2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblApproval3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDocType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Attachments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lgPayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDatePaid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPaymentMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.tabLookup.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.ckShowGrouping.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFilterRow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBarcodeFind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmplyLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EvvaRixDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EvvaRixDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactsLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsVendors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxPriority, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDetails.ResumeLayout(False)
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.NavBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
