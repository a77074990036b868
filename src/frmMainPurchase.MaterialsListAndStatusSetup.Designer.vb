Partial Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem600 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem600 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem601 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem601 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem602 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem602 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem603 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem603 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem604 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem604 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem605 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem605 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControlGroup13.Text = "Special"
        '
        'grpSpecial
        '
        Me.grpSpecial.CustomizationFormText = "Special User Fields"
        Me.grpSpecial.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblField1, Me.lblField2, Me.lblField3, Me.lblGridSpecial, Me.lblField4, Me.lblUser5, Me.lblField6, Me.lblField7, Me.lblField8, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.EmptySpaceItem5, Me.LayoutControlItem25})
        Me.grpSpecial.Location = New System.Drawing.Point(0, 0)
        Me.grpSpecial.Name = "grpSpecial"
        Me.grpSpecial.Size = New System.Drawing.Size(990, 165)
        Me.grpSpecial.Text = "Special User Fields"
        '
        'lblField1
        '
        Me.lblField1.Control = Me.txtField1
        Me.lblField1.CustomizationFormText = "lblUser1"
        Me.lblField1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title1", True))
        Me.lblField1.Location = New System.Drawing.Point(274, 0)
        Me.lblField1.Name = "lblField1"
        Me.lblField1.Size = New System.Drawing.Size(337, 24)
        Me.lblField1.Text = "User Field 1"
        Me.lblField1.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblField2
        '
        Me.lblField2.Control = Me.txtField2
        Me.lblField2.CustomizationFormText = "User Field 2"
        Me.lblField2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title2", True))
        Me.lblField2.Location = New System.Drawing.Point(274, 24)
        Me.lblField2.Name = "lblField2"
        Me.lblField2.Size = New System.Drawing.Size(337, 24)
        Me.lblField2.Text = "User Field 2"
        Me.lblField2.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblField3
        '
        Me.lblField3.Control = Me.txtField3
        Me.lblField3.CustomizationFormText = "User Field 3"
        Me.lblField3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title3", True))
        Me.lblField3.Location = New System.Drawing.Point(274, 48)
        Me.lblField3.Name = "lblField3"
        Me.lblField3.Size = New System.Drawing.Size(337, 24)
        Me.lblField3.Text = "User Field 3"
        Me.lblField3.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblGridSpecial
        '
        Me.lblGridSpecial.Control = Me.gridSpecial
        Me.lblGridSpecial.CustomizationFormText = "lblGridSpecial"
        Me.lblGridSpecial.Location = New System.Drawing.Point(0, 0)
        Me.lblGridSpecial.Name = "lblGridSpecial"
        Me.lblGridSpecial.Size = New System.Drawing.Size(255, 99)
        Me.lblGridSpecial.Text = "lblGridSpecial"
        Me.lblGridSpecial.TextSize = New System.Drawing.Size(0, 0)
        Me.lblGridSpecial.TextToControlDistance = 0
        Me.lblGridSpecial.TextVisible = False
        '
        'lblField4
        '
        Me.lblField4.Control = Me.txtField4
        Me.lblField4.CustomizationFormText = "User Field 4"
        Me.lblField4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title4", True))
        Me.lblField4.Location = New System.Drawing.Point(274, 72)
        Me.lblField4.Name = "lblField4"
        Me.lblField4.Size = New System.Drawing.Size(337, 24)
        Me.lblField4.Text = "User Field 4"
        Me.lblField4.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblUser5
        '
        Me.lblUser5.Control = Me.txtField5
        Me.lblUser5.CustomizationFormText = "User Field 5"
        Me.lblUser5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title5", True))
        Me.lblUser5.Location = New System.Drawing.Point(630, 0)
        Me.lblUser5.Name = "lblUser5"
        Me.lblUser5.Size = New System.Drawing.Size(336, 24)
        Me.lblUser5.Text = "User Field 5"
        Me.lblUser5.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblField6
        '
        Me.lblField6.Control = Me.txtField6
        Me.lblField6.CustomizationFormText = "User Field 6"
        Me.lblField6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title6", True))
        Me.lblField6.Location = New System.Drawing.Point(630, 24)
        Me.lblField6.Name = "lblField6"
        Me.lblField6.Size = New System.Drawing.Size(336, 24)
        Me.lblField6.Text = "User Field 6"
        Me.lblField6.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblField7
        '
        Me.lblField7.Control = Me.txtField7
        Me.lblField7.CustomizationFormText = "User Field 7"
        Me.lblField7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title7", True))
        Me.lblField7.Location = New System.Drawing.Point(630, 48)
        Me.lblField7.Name = "lblField7"
        Me.lblField7.Size = New System.Drawing.Size(336, 24)
        Me.lblField7.Text = "User Field 7"
        Me.lblField7.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblField8
        '
        Me.lblField8.Control = Me.txtField8
        Me.lblField8.CustomizationFormText = "User Field 8"
        Me.lblField8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title8", True))
        Me.lblField8.Location = New System.Drawing.Point(630, 72)
        Me.lblField8.Name = "lblField8"
        Me.lblField8.Size = New System.Drawing.Size(336, 50)
        Me.lblField8.Text = "User Field 8"
        Me.lblField8.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.dataSpecial
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(255, 23)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(255, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(19, 122)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(611, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(19, 122)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.ckPrintSpecial
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(274, 96)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(337, 26)
        Me.LayoutControlItem25.Text = "LayoutControlItem25"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Materials List"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.lblTaxes, Me.lblFreight, Me.lblOtherCosts, Me.LayoutControlItem24, Me.lblTotalCosts, Me.lblPOItems, Me.LayoutControlItem5, Me.LayoutControlItem22})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 211)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1014, 246)
        Me.LayoutControlGroup2.Text = "Materials List"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnAddPart
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(117, 34)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnViewPart
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(117, 34)
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btnAddNonStock
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(117, 34)
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.btnRemovePart
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(117, 34)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'lblTaxes
        '
        Me.lblTaxes.Control = Me.calcTaxes
        Me.lblTaxes.CustomizationFormText = "Taxes"
        Me.lblTaxes.Location = New System.Drawing.Point(814, 0)
        Me.lblTaxes.Name = "lblTaxes"
        Me.lblTaxes.Size = New System.Drawing.Size(176, 24)
        Me.lblTaxes.Text = "Taxes"
        Me.lblTaxes.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblFreight
        '
        Me.lblFreight.Control = Me.calcFreight
        Me.lblFreight.CustomizationFormText = "Freight Costs"
        Me.lblFreight.Location = New System.Drawing.Point(814, 24)
        Me.lblFreight.Name = "lblFreight"
        Me.lblFreight.Size = New System.Drawing.Size(176, 24)
        Me.lblFreight.Text = "Freight Costs"
        Me.lblFreight.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblOtherCosts
        '
        Me.lblOtherCosts.Control = Me.calcCostOther
        Me.lblOtherCosts.CustomizationFormText = "Other Costs"
        Me.lblOtherCosts.Location = New System.Drawing.Point(814, 48)
        Me.lblOtherCosts.Name = "lblOtherCosts"
        Me.lblOtherCosts.Size = New System.Drawing.Size(176, 24)
        Me.lblOtherCosts.Text = "Other Costs"
        Me.lblOtherCosts.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btnCalculateTotal
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(814, 72)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(176, 26)
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'lblTotalCosts
        '
        Me.lblTotalCosts.Control = Me.txtTotalCosts
        Me.lblTotalCosts.CustomizationFormText = "Total Costs"
        Me.lblTotalCosts.Location = New System.Drawing.Point(814, 98)
        Me.lblTotalCosts.Name = "lblTotalCosts"
        Me.lblTotalCosts.Size = New System.Drawing.Size(176, 24)
        Me.lblTotalCosts.Text = "Total Costs"
        Me.lblTotalCosts.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblPOItems
        '
        Me.lblPOItems.Control = Me.gridPOItems
        Me.lblPOItems.CustomizationFormText = "lblPOItems"
        Me.lblPOItems.Location = New System.Drawing.Point(117, 0)
        Me.lblPOItems.Name = "lblPOItems"
        Me.lblPOItems.Size = New System.Drawing.Size(697, 203)
        Me.lblPOItems.Text = "lblPOItems"
        Me.lblPOItems.TextSize = New System.Drawing.Size(0, 0)
        Me.lblPOItems.TextToControlDistance = 0
        Me.lblPOItems.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnItemAccount
        Me.LayoutControlItem5.CustomizationFormText = "Assign Item Account"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(814, 122)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(176, 81)
        Me.LayoutControlItem5.Text = "Assign Item Account"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnSaveItems
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(117, 67)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'tabStatus
        '
        Me.tabStatus.Controls.Add(Me.LayoutControl2)
        Me.tabStatus.Name = "tabStatus"
        Me.tabStatus.Size = New System.Drawing.Size(1034, 477)
        Me.tabStatus.Text = "Status - Order Information"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.txtPaymentMethod)
        Me.LayoutControl2.Controls.Add(Me.datePaid)
        Me.LayoutControl2.Controls.Add(Me.btnEditLink)
        Me.LayoutControl2.Controls.Add(Me.btnOpenLink)
        Me.LayoutControl2.Controls.Add(Me.dataAttachments)
        Me.LayoutControl2.Controls.Add(Me.GridControl1)
        Me.LayoutControl2.Controls.Add(Me.ckEmailSent)
        Me.LayoutControl2.Controls.Add(Me.dateCompleted)
        Me.LayoutControl2.Controls.Add(Me.txtInvoiceNo)
        Me.LayoutControl2.Controls.Add(Me.CheckEdit3)
        Me.LayoutControl2.Controls.Add(Me.btnApproval3)
        Me.LayoutControl2.Controls.Add(Me.txtApproval3)
        Me.LayoutControl2.Controls.Add(Me.btnApproval2)
        Me.LayoutControl2.Controls.Add(Me.txtApproval2)
        Me.LayoutControl2.Controls.Add(Me.btnApproval1)
        Me.LayoutControl2.Controls.Add(Me.txtApproval1)
        Me.LayoutControl2.Controls.Add(Me.radioDocType)
        Me.LayoutControl2.Controls.Add(Me.ckIsTaxable)
        Me.LayoutControl2.Controls.Add(Me.txtConfirmation)
        Me.LayoutControl2.Controls.Add(Me.dateOrdered)
        Me.LayoutControl2.Controls.Add(Me.ckIsBlacket)
        Me.LayoutControl2.Controls.Add(Me.datePromised)
        Me.LayoutControl2.Controls.Add(Me.cboStatus)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup7
        Me.LayoutControl2.Size = New System.Drawing.Size(1034, 477)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'txtPaymentMethod
        '
        Me.txtPaymentMethod.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPurchase, "PaymentMethod", True))
        Me.txtPaymentMethod.Location = New System.Drawing.Point(368, 371)
        Me.txtPaymentMethod.MenuManager = Me.RibbonControl1
        Me.txtPaymentMethod.Name = "txtPaymentMethod"
        Me.txtPaymentMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtPaymentMethod.Properties.MaxLength = 30
        Me.txtPaymentMethod.Size = New System.Drawing.Size(158, 20)
        Me.txtPaymentMethod.StyleController = Me.LayoutControl2
        Me.txtPaymentMethod.TabIndex = 30
        '
        'datePaid
        '
        Me.datePaid.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPurchase, "DatePaid", True))
        Me.datePaid.EditValue = Nothing
        Me.datePaid.Location = New System.Drawing.Point(136, 371)
        Me.datePaid.MenuManager = Me.RibbonControl1
        Me.datePaid.Name = "datePaid"
        Me.datePaid.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.datePaid.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.datePaid.Size = New System.Drawing.Size(116, 20)
        Me.datePaid.StyleController = Me.LayoutControl2
        Me.datePaid.TabIndex = 29
        '
        'btnEditLink
        '
        Me.btnEditLink.Location = New System.Drawing.Point(857, 431)
        Me.btnEditLink.Name = "btnEditLink"
        Me.btnEditLink.Size = New System.Drawing.Size(86, 22)
        Me.btnEditLink.StyleController = Me.LayoutControl2
        ToolTipTitleItem600.Text = "Edit Link"
        ToolTipItem600.LeftIndent = 6
        ToolTipItem600.Text = "Allows editing the select attachment link"
        SuperToolTip20.Items.Add(ToolTipTitleItem600)
        SuperToolTip20.Items.Add(ToolTipItem600)
        Me.btnEditLink.SuperTip = SuperToolTip20
        Me.btnEditLink.TabIndex = 28
        Me.btnEditLink.Text = "Edit Link"
        '
        'btnOpenLink
        '
        Me.btnOpenLink.Location = New System.Drawing.Point(947, 431)
        Me.btnOpenLink.Name = "btnOpenLink"
        Me.btnOpenLink.Size = New System.Drawing.Size(63, 22)
        Me.btnOpenLink.StyleController = Me.LayoutControl2
        ToolTipTitleItem601.Text = "Open Link"
        ToolTipItem601.LeftIndent = 6
        ToolTipItem601.Text = "Opens the selected link with it's associate application"
        SuperToolTip21.Items.Add(ToolTipTitleItem601)
        SuperToolTip21.Items.Add(ToolTipItem601)
        Me.btnOpenLink.SuperTip = SuperToolTip21
        Me.btnOpenLink.TabIndex = 27
        Me.btnOpenLink.Text = "Open Link"
        '
        'dataAttachments
        '
        Me.dataAttachments.DataSource = Me.bsAttachments
        Me.dataAttachments.Location = New System.Drawing.Point(554, 431)
        Me.dataAttachments.Name = "dataAttachments"
        Me.dataAttachments.ShowToolTips = True
        Me.dataAttachments.Size = New System.Drawing.Size(215, 19)
        Me.dataAttachments.StyleController = Me.LayoutControl2
        Me.dataAttachments.TabIndex = 26
        Me.dataAttachments.Text = "DataNavigator1"
        '
        'bsAttachments
        '
        Me.bsAttachments.DataMember = "Attachments"
        Me.bsAttachments.DataSource = Me.MCBuyDataSet
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.bsAttachments
        Me.GridControl1.Location = New System.Drawing.Point(554, 248)
        Me.GridControl1.MainView = Me.GridView3
        Me.GridControl1.MenuManager = Me.RibbonControl1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(456, 179)
        Me.GridControl1.TabIndex = 25
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAttachID, Me.colParentID, Me.colModule, Me.colLink, Me.colAttType, Me.colDescription1})
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'colAttachID
        '
        Me.colAttachID.FieldName = "AttachID"
        Me.colAttachID.Name = "colAttachID"
        '
        'colParentID
        '
        Me.colParentID.FieldName = "ParentID"
        Me.colParentID.Name = "colParentID"
        '
        'colModule
        '
        Me.colModule.FieldName = "Module"
        Me.colModule.Name = "colModule"
        '
        'colLink
        '
        Me.colLink.FieldName = "Link"
        Me.colLink.Name = "colLink"
        '
        'colAttType
        '
        Me.colAttType.FieldName = "AttType"
        Me.colAttType.Name = "colAttType"
        '
        'colDescription1
        '
        Me.colDescription1.FieldName = "Description"
        Me.colDescription1.Name = "colDescription1"
        Me.colDescription1.Visible = True
        Me.colDescription1.VisibleIndex = 0
        '
        'ckEmailSent
        '
        Me.ckEmailSent.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPurchase, "SentEmail", True))
        Me.ckEmailSent.Location = New System.Drawing.Point(24, 438)
        Me.ckEmailSent.MenuManager = Me.RibbonControl1
        Me.ckEmailSent.Name = "ckEmailSent"
        Me.ckEmailSent.Properties.Caption = "Prevent Future Emails for this document"
        Me.ckEmailSent.Size = New System.Drawing.Size(350, 15)
        Me.ckEmailSent.StyleController = Me.LayoutControl2
        ToolTipTitleItem602.Text = "Prevent Future Emails"
        ToolTipItem602.LeftIndent = 6
        ToolTipItem602.Text = "Prevents the program from sending a new document notice"
        SuperToolTip22.Items.Add(ToolTipTitleItem602)
        SuperToolTip22.Items.Add(ToolTipItem602)
        Me.ckEmailSent.SuperTip = SuperToolTip22
        Me.ckEmailSent.TabIndex = 23
        '
        'dateCompleted
        '
        Me.dateCompleted.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPurchase, "DateCompleted", True))
        Me.dateCompleted.EditValue = Nothing
        Me.dateCompleted.Location = New System.Drawing.Point(365, 304)
        Me.dateCompleted.MenuManager = Me.RibbonControl1
        Me.dateCompleted.Name = "dateCompleted"
        Me.dateCompleted.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateCompleted.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateCompleted.Size = New System.Drawing.Size(119, 20)
        Me.dateCompleted.StyleController = Me.LayoutControl2
        Me.dateCompleted.TabIndex = 19
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPurchase, "InvoiceNo", True))
        Me.txtInvoiceNo.Location = New System.Drawing.Point(136, 304)
        Me.txtInvoiceNo.MenuManager = Me.RibbonControl1
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Size = New System.Drawing.Size(113, 20)
        Me.txtInvoiceNo.StyleController = Me.LayoutControl2
        Me.txtInvoiceNo.TabIndex = 18
        '
        'CheckEdit3
        '
        Me.CheckEdit3.Location = New System.Drawing.Point(554, 186)
        Me.CheckEdit3.MenuManager = Me.RibbonControl1
        Me.CheckEdit3.Name = "CheckEdit3"
        Me.CheckEdit3.Properties.Caption = "Approved for Purchase"
        Me.CheckEdit3.Size = New System.Drawing.Size(298, 15)
        Me.CheckEdit3.StyleController = Me.LayoutControl2
        Me.CheckEdit3.TabIndex = 17
        '
        'btnApproval3
        '
        Me.btnApproval3.Location = New System.Drawing.Point(856, 162)
        Me.btnApproval3.Name = "btnApproval3"
        Me.btnApproval3.Size = New System.Drawing.Size(94, 22)
        Me.btnApproval3.StyleController = Me.LayoutControl2
        ToolTipTitleItem603.Text = "Select Approval 3"
        ToolTipItem603.LeftIndent = 6
        ToolTipItem603.Text = "Select an employee from employees database"
        SuperToolTip23.Items.Add(ToolTipTitleItem603)
        SuperToolTip23.Items.Add(ToolTipItem603)
        Me.btnApproval3.SuperTip = SuperToolTip23
        Me.btnApproval3.TabIndex = 16
        Me.btnApproval3.Text = "Select"
        '
        'txtApproval3
        '
        Me.txtApproval3.DataBindings.Add(New System.Windows.Forms.Binding("Tag", Me.bsPurchase, "Approval3", True))
        Me.txtApproval3.Location = New System.Drawing.Point(666, 162)
        Me.txtApproval3.MenuManager = Me.RibbonControl1
        Me.txtApproval3.Name = "txtApproval3"
        Me.txtApproval3.Properties.ReadOnly = True
        Me.txtApproval3.Size = New System.Drawing.Size(186, 20)
        Me.txtApproval3.StyleController = Me.LayoutControl2
        Me.txtApproval3.TabIndex = 15
        '
        'btnApproval2
        '
        Me.btnApproval2.Location = New System.Drawing.Point(856, 136)
        Me.btnApproval2.Name = "btnApproval2"
        Me.btnApproval2.Size = New System.Drawing.Size(94, 22)
        Me.btnApproval2.StyleController = Me.LayoutControl2
        ToolTipTitleItem604.Text = "Select Approval 2"
        ToolTipItem604.LeftIndent = 6
        ToolTipItem604.Text = "Select an employee from employees database"
        SuperToolTip24.Items.Add(ToolTipTitleItem604)
        SuperToolTip24.Items.Add(ToolTipItem604)
        Me.btnApproval2.SuperTip = SuperToolTip24
        Me.btnApproval2.TabIndex = 14
        Me.btnApproval2.Text = "Select"
        '
        'txtApproval2
        '
        Me.txtApproval2.DataBindings.Add(New System.Windows.Forms.Binding("Tag", Me.bsPurchase, "Approval2", True))
        Me.txtApproval2.Location = New System.Drawing.Point(666, 136)
        Me.txtApproval2.MenuManager = Me.RibbonControl1
        Me.txtApproval2.Name = "txtApproval2"
        Me.txtApproval2.Properties.ReadOnly = True
        Me.txtApproval2.Size = New System.Drawing.Size(186, 20)
        Me.txtApproval2.StyleController = Me.LayoutControl2
        Me.txtApproval2.TabIndex = 13
        '
        'btnApproval1
        '
        Me.btnApproval1.Location = New System.Drawing.Point(856, 110)
        Me.btnApproval1.Name = "btnApproval1"
        Me.btnApproval1.Size = New System.Drawing.Size(94, 22)
        Me.btnApproval1.StyleController = Me.LayoutControl2
        ToolTipTitleItem605.Text = "Select Approval 1"
        ToolTipItem605.LeftIndent = 6
        ToolTipItem605.Text = "Select an employee from employees database"
        SuperToolTip25.Items.Add(ToolTipTitleItem605)
        SuperToolTip25.Items.Add(ToolTipItem605)
        Me.btnApproval1.SuperTip = SuperToolTip25
        Me.btnApproval1.TabIndex = 12
        Me.btnApproval1.Text = "Select"
        '
        'txtApproval1
        '
        Me.txtApproval1.DataBindings.Add(New System.Windows.Forms.Binding("Tag", Me.bsPurchase, "Approval1", True))
        Me.txtApproval1.Location = New System.Drawing.Point(666, 110)
        Me.txtApproval1.MenuManager = Me.RibbonControl1
        Me.txtApproval1.Name = "txtApproval1"
        Me.txtApproval1.Properties.ReadOnly = True
        Me.txtApproval1.Size = New System.Drawing.Size(186, 20)
        Me.txtApproval1.StyleController = Me.LayoutControl2
        Me.txtApproval1.TabIndex = 11
        '
        'radioDocType
        '
        Me.radioDocType.DataBindings.Add(New System.Windows.Forms.Binding("SelectedIndex", Me.bsPurchase, "DocType", True))
        Me.radioDocType.Location = New System.Drawing.Point(136, 81)
        Me.radioDocType.MenuManager = Me.RibbonControl1
        Me.radioDocType.MinimumSize = New System.Drawing.Size(0, 40)
        Me.radioDocType.Name = "radioDocType"
        Me.radioDocType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Purchase Requisition"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Purchase Order")})
        Me.radioDocType.Size = New System.Drawing.Size(312, 128)
        Me.radioDocType.StyleController = Me.LayoutControl2
        Me.radioDocType.TabIndex = 10
        '
        'ckIsTaxable
        '
        Me.ckIsTaxable.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPurchase, "IsTaxable", True))
        Me.ckIsTaxable.Location = New System.Drawing.Point(24, 62)
        Me.ckIsTaxable.MenuManager = Me.RibbonControl1
        Me.ckIsTaxable.Name = "ckIsTaxable"
        Me.ckIsTaxable.Properties.Caption = "Taxable"
        Me.ckIsTaxable.Size = New System.Drawing.Size(424, 15)
        Me.ckIsTaxable.StyleController = Me.LayoutControl2
        Me.ckIsTaxable.TabIndex = 9
        '
        'txtConfirmation
        '
        Me.txtConfirmation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPurchase, "Confirnation", True))
        Me.txtConfirmation.Location = New System.Drawing.Point(136, 280)
        Me.txtConfirmation.MenuManager = Me.RibbonControl1
        Me.txtConfirmation.Name = "txtConfirmation"
        Me.txtConfirmation.Size = New System.Drawing.Size(113, 20)
        Me.txtConfirmation.StyleController = Me.LayoutControl2
        Me.txtConfirmation.TabIndex = 8
        '
        'dateOrdered
        '
        Me.dateOrdered.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPurchase, "DateOrdered", True))
        Me.dateOrdered.EditValue = Nothing
        Me.dateOrdered.Location = New System.Drawing.Point(136, 256)
        Me.dateOrdered.MenuManager = Me.RibbonControl1
        Me.dateOrdered.Name = "dateOrdered"
        Me.dateOrdered.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    End Sub

End Class
