Partial Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabSpecial, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1034, 477)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'tabSpecial
        '
        Me.tabSpecial.CustomizationFormText = "TabbedControlGroup1"
        Me.tabSpecial.Location = New System.Drawing.Point(0, 0)
        Me.tabSpecial.Name = "tabSpecial"
        Me.tabSpecial.SelectedTabPage = Me.tabGeneralInfo
        Me.tabSpecial.SelectedTabPageIndex = 0
        Me.tabSpecial.Size = New System.Drawing.Size(1014, 211)
        Me.tabSpecial.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabGeneralInfo, Me.tabSupplier, Me.LayoutControlGroup14, Me.LayoutControlGroup13})
        Me.tabSpecial.Text = "Special"
        '
        'tabGeneralInfo
        '
        Me.tabGeneralInfo.CustomizationFormText = "General Assignments"
        Me.tabGeneralInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.groupGeneral, Me.groupDocAssignments, Me.lgPriority})
        Me.tabGeneralInfo.Location = New System.Drawing.Point(0, 0)
        Me.tabGeneralInfo.Name = "tabGeneralInfo"
        Me.tabGeneralInfo.Size = New System.Drawing.Size(990, 165)
        Me.tabGeneralInfo.Text = "Document Assignments"
        '
        'groupGeneral
        '
        Me.groupGeneral.CustomizationFormText = "LayoutControlGroup3"
        Me.groupGeneral.ExpandButtonVisible = True
        Me.groupGeneral.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblDate, Me.lblDocNumber, Me.LayoutControlItem1, Me.lblRequester, Me.lblDateNeeded})
        Me.groupGeneral.Location = New System.Drawing.Point(0, 0)
        Me.groupGeneral.Name = "groupGeneral"
        Me.groupGeneral.Size = New System.Drawing.Size(990, 69)
        Me.groupGeneral.Text = "General Information"
        '
        'lblDate
        '
        Me.lblDate.Control = Me.dateCreated
        Me.lblDate.CustomizationFormText = "Date"
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(187, 26)
        Me.lblDate.Text = "Date"
        Me.lblDate.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblDocNumber
        '
        Me.lblDocNumber.Control = Me.txtPONum
        Me.lblDocNumber.CustomizationFormText = "Doc Number"
        Me.lblDocNumber.Location = New System.Drawing.Point(187, 0)
        Me.lblDocNumber.Name = "lblDocNumber"
        Me.lblDocNumber.Size = New System.Drawing.Size(216, 26)
        Me.lblDocNumber.Text = "Doc Number"
        Me.lblDocNumber.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnCheckReference
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(403, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(53, 26)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'lblRequester
        '
        Me.lblRequester.Control = Me.txtRequester
        Me.lblRequester.CustomizationFormText = "Requester"
        Me.lblRequester.Location = New System.Drawing.Point(456, 0)
        Me.lblRequester.Name = "lblRequester"
        Me.lblRequester.Size = New System.Drawing.Size(291, 26)
        Me.lblRequester.Text = "Requester"
        Me.lblRequester.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblDateNeeded
        '
        Me.lblDateNeeded.Control = Me.dateNeeded
        Me.lblDateNeeded.CustomizationFormText = "Date Needed"
        Me.lblDateNeeded.Location = New System.Drawing.Point(747, 0)
        Me.lblDateNeeded.Name = "lblDateNeeded"
        Me.lblDateNeeded.Size = New System.Drawing.Size(219, 26)
        Me.lblDateNeeded.Text = "Date Needed"
        Me.lblDateNeeded.TextSize = New System.Drawing.Size(64, 13)
        '
        'groupDocAssignments
        '
        Me.groupDocAssignments.CustomizationFormText = "LayoutControlGroup4"
        Me.groupDocAssignments.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblBuyer, Me.lblFOB, Me.LayoutControlItem10, Me.lblTerms, Me.LayoutControlItem54, Me.LayoutControlItem11, Me.LayoutControlItem28, Me.LayoutControlItem30, Me.ckPrintConditions})
        Me.groupDocAssignments.Location = New System.Drawing.Point(0, 69)
        Me.groupDocAssignments.Name = "groupDocAssignments"
        Me.groupDocAssignments.Size = New System.Drawing.Size(827, 96)
        Me.groupDocAssignments.Text = "Document Assignments"
        '
        'lblBuyer
        '
        Me.lblBuyer.Control = Me.txtBuyer
        Me.lblBuyer.CustomizationFormText = "Project"
        Me.lblBuyer.Location = New System.Drawing.Point(281, 0)
        Me.lblBuyer.Name = "lblBuyer"
        Me.lblBuyer.Size = New System.Drawing.Size(214, 26)
        Me.lblBuyer.Text = "Buyer"
        Me.lblBuyer.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblFOB
        '
        Me.lblFOB.Control = Me.cboFOB
        Me.lblFOB.CustomizationFormText = "Cost Center"
        Me.lblFOB.Location = New System.Drawing.Point(495, 0)
        Me.lblFOB.Name = "lblFOB"
        Me.lblFOB.Size = New System.Drawing.Size(228, 26)
        Me.lblFOB.Text = "F.O.B."
        Me.lblFOB.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnFOB
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(723, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(80, 53)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'lblTerms
        '
        Me.lblTerms.Control = Me.cboTerms
        Me.lblTerms.CustomizationFormText = "Terms"
        Me.lblTerms.Location = New System.Drawing.Point(0, 0)
        Me.lblTerms.MinSize = New System.Drawing.Size(50, 25)
        Me.lblTerms.Name = "lblTerms"
        Me.lblTerms.Size = New System.Drawing.Size(198, 29)
        Me.lblTerms.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblTerms.Text = "Terms"
        Me.lblTerms.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.btnTerms
        Me.LayoutControlItem54.CustomizationFormText = "LayoutControlItem54"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(198, 0)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem54.Text = "LayoutControlItem54"
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextToControlDistance = 0
        Me.LayoutControlItem54.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnCarrier
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(198, 26)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(83, 27)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.cboCarrier
        Me.LayoutControlItem28.CustomizationFormText = "Carrier:"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem28.Text = "Carrier:"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.ckPrintNotes
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(281, 26)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(214, 27)
        Me.LayoutControlItem30.Text = "LayoutControlItem30"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextToControlDistance = 0
        Me.LayoutControlItem30.TextVisible = False
        '
        'ckPrintConditions
        '
        Me.ckPrintConditions.Control = Me.CheckEdit1
        Me.ckPrintConditions.CustomizationFormText = "ckPrintConditions"
        Me.ckPrintConditions.Location = New System.Drawing.Point(495, 26)
        Me.ckPrintConditions.Name = "ckPrintConditions"
        Me.ckPrintConditions.Size = New System.Drawing.Size(228, 27)
        Me.ckPrintConditions.Text = "ckPrintConditions"
        Me.ckPrintConditions.TextSize = New System.Drawing.Size(0, 0)
        Me.ckPrintConditions.TextToControlDistance = 0
        Me.ckPrintConditions.TextVisible = False
        '
        'lgPriority
        '
        Me.lgPriority.CustomizationFormText = "Priority"
        Me.lgPriority.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblPriority})
        Me.lgPriority.Location = New System.Drawing.Point(827, 69)
        Me.lgPriority.Name = "lgPriority"
        Me.lgPriority.Size = New System.Drawing.Size(163, 96)
        Me.lgPriority.Text = "Priority"
        '
        'lblPriority
        '
        Me.lblPriority.Control = Me.cboPriority
        Me.lblPriority.CustomizationFormText = "Priority"
        Me.lblPriority.Location = New System.Drawing.Point(0, 0)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(139, 53)
        Me.lblPriority.Text = "Priority"
        Me.lblPriority.TextSize = New System.Drawing.Size(0, 0)
        Me.lblPriority.TextToControlDistance = 0
        Me.lblPriority.TextVisible = False
        '
        'tabSupplier
        '
        Me.tabSupplier.CustomizationFormText = "Supplier - Ship To - User"
        Me.tabSupplier.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.EmptySpaceItem16, Me.EmptySpaceItem17, Me.EmptySpaceItem18})
        Me.tabSupplier.Location = New System.Drawing.Point(0, 0)
        Me.tabSupplier.Name = "tabSupplier"
        Me.tabSupplier.Size = New System.Drawing.Size(990, 165)
        Me.tabSupplier.Text = "Supplier - Shipping"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Vendor"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblVendor, Me.LayoutControlItem50, Me.EmptySpaceItem10})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(70, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(365, 165)
        Me.LayoutControlGroup4.Text = "Vendor"
        '
        'lblVendor
        '
        Me.lblVendor.Control = Me.txtVendor
        Me.lblVendor.CustomizationFormText = "lblVendor"
        Me.lblVendor.Location = New System.Drawing.Point(0, 0)
        Me.lblVendor.Name = "lblVendor"
        Me.lblVendor.Size = New System.Drawing.Size(341, 96)
        Me.lblVendor.Text = "lblVendor"
        Me.lblVendor.TextSize = New System.Drawing.Size(0, 0)
        Me.lblVendor.TextToControlDistance = 0
        Me.lblVendor.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.btnSelectVendor
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(232, 96)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(109, 26)
        Me.LayoutControlItem50.Text = "LayoutControlItem50"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextToControlDistance = 0
        Me.LayoutControlItem50.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(232, 26)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Ship To"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblShipTo, Me.LayoutControlItem51, Me.LayoutControlItem52, Me.LayoutControlItem21})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(512, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(409, 165)
        Me.LayoutControlGroup5.Text = "Ship To"
        '
        'lblShipTo
        '
        Me.lblShipTo.Control = Me.txtShipTo
        Me.lblShipTo.CustomizationFormText = "lblShipTo"
        Me.lblShipTo.Location = New System.Drawing.Point(0, 0)
        Me.lblShipTo.Name = "lblShipTo"
        Me.lblShipTo.Size = New System.Drawing.Size(385, 96)
        Me.lblShipTo.Text = "lblShipTo"
        Me.lblShipTo.TextSize = New System.Drawing.Size(0, 0)
        Me.lblShipTo.TextToControlDistance = 0
        Me.lblShipTo.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.btnInsertRequester
        Me.LayoutControlItem51.CustomizationFormText = "LayoutControlItem51"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(162, 96)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(149, 26)
        Me.LayoutControlItem51.Text = "LayoutControlItem51"
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextToControlDistance = 0
        Me.LayoutControlItem51.TextVisible = False
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.btnDefaultShipTo
        Me.LayoutControlItem52.CustomizationFormText = "LayoutControlItem52"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(162, 26)
        Me.LayoutControlItem52.Text = "LayoutControlItem52"
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextToControlDistance = 0
        Me.LayoutControlItem52.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.btnSelShipTo
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(311, 96)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(74, 26)
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(435, 0)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(77, 165)
        Me.EmptySpaceItem16.Text = "EmptySpaceItem16"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(70, 165)
        Me.EmptySpaceItem17.Text = "EmptySpaceItem17"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(921, 0)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(69, 165)
        Me.EmptySpaceItem18.Text = "EmptySpaceItem18"
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup14
        '
        Me.LayoutControlGroup14.CustomizationFormText = "Tracking Assignments"
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblProject, Me.lblCostCenter, Me.LayoutControlItem4, Me.LayoutControlItem15, Me.lblClassification, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem14, Me.lblDepartment, Me.LayoutControlItem23, Me.lblUsedOn, Me.LayoutControlItem26, Me.LayoutControlGroup6, Me.EmptySpaceItem15, Me.lblAsset})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(990, 165)
        Me.LayoutControlGroup14.Text = "General Assignments"
        '
        'lblProject
        '
        Me.lblProject.Control = Me.cboProject
        Me.lblProject.CustomizationFormText = "LayoutControlItem22"
        Me.lblProject.Location = New System.Drawing.Point(95, 0)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(265, 26)
        Me.lblProject.Text = "Project"
        Me.lblProject.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblCostCenter
        '
        Me.lblCostCenter.Control = Me.cboCostCenter
        Me.lblCostCenter.CustomizationFormText = "Department"
        Me.lblCostCenter.Location = New System.Drawing.Point(95, 26)
        Me.lblCostCenter.Name = "lblCostCenter"
        Me.lblCostCenter.Size = New System.Drawing.Size(266, 26)
        Me.lblCostCenter.Text = "Cost Center"
        Me.lblCostCenter.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnCostCenter
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(361, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btnProject
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(360, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(82, 26)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'lblClassification
        '
        Me.lblClassification.Control = Me.cboClassification
        Me.lblClassification.CustomizationFormText = "Classification"
        Me.lblClassification.Location = New System.Drawing.Point(95, 52)
        Me.lblClassification.Name = "lblClassification"
        Me.lblClassification.Size = New System.Drawing.Size(265, 26)
        Me.lblClassification.Text = "Classification"
        Me.lblClassification.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnClassification
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(360, 52)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(82, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(95, 165)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(901, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(89, 165)
        Me.EmptySpaceItem14.Text = "EmptySpaceItem14"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblDepartment
        '
        Me.lblDepartment.Control = Me.cboDepartment
        Me.lblDepartment.CustomizationFormText = "Department"
        Me.lblDepartment.Location = New System.Drawing.Point(95, 78)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(265, 24)
        Me.lblDepartment.Text = "Department"
        Me.lblDepartment.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btnDepartment
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(360, 78)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(82, 26)
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'lblUsedOn
        '
        Me.lblUsedOn.Control = Me.cboUsedOn
        Me.lblUsedOn.CustomizationFormText = "Used On"
        Me.lblUsedOn.Location = New System.Drawing.Point(95, 102)
        Me.lblUsedOn.Name = "lblUsedOn"
        Me.lblUsedOn.Size = New System.Drawing.Size(265, 28)
        Me.lblUsedOn.Text = "Used On"
        Me.lblUsedOn.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.SbtnUsedOn
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(360, 104)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(82, 26)
        Me.LayoutControlItem26.Text = "LayoutControlItem26"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "User Fields"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblUser2, Me.lblUser3, Me.lblUser4, Me.LayoutControlItem9, Me.EmptySpaceItem13, Me.lblUser1})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(565, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(336, 165)
        Me.LayoutControlGroup6.Text = "User Fields (Printable)"
        '
        'lblUser2
        '
        Me.lblUser2.Control = Me.txtUser2
        Me.lblUser2.CustomizationFormText = "User Field 2"
        Me.lblUser2.Location = New System.Drawing.Point(0, 24)
        Me.lblUser2.Name = "lblUser2"
        Me.lblUser2.Size = New System.Drawing.Size(312, 24)
        Me.lblUser2.Text = "User Field 2"
        Me.lblUser2.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblUser3
        '
        Me.lblUser3.Control = Me.txtUser3
        Me.lblUser3.CustomizationFormText = "User Field 3"
        Me.lblUser3.Location = New System.Drawing.Point(0, 48)
        Me.lblUser3.Name = "lblUser3"
        Me.lblUser3.Size = New System.Drawing.Size(312, 24)
        Me.lblUser3.Text = "User Field 3"
        Me.lblUser3.TextSize = New System.Drawing.Size(64, 13)
        '
        'lblUser4
        '
        Me.lblUser4.Control = Me.txtUser4
        Me.lblUser4.CustomizationFormText = "User Field 4"
        Me.lblUser4.Location = New System.Drawing.Point(0, 72)
        Me.lblUser4.Name = "lblUser4"
        Me.lblUser4.Size = New System.Drawing.Size(312, 24)
        Me.lblUser4.Text = "User Field 4"
        Me.lblUser4.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnManageUserFields
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(54, 26)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(54, 96)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(258, 26)
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblUser1
        '
        Me.lblUser1.Control = Me.txtUser1
        Me.lblUser1.CustomizationFormText = "User Field 1"
        Me.lblUser1.Location = New System.Drawing.Point(0, 0)
        Me.lblUser1.Name = "lblUser1"
        Me.lblUser1.Size = New System.Drawing.Size(312, 24)
        Me.lblUser1.Text = "User Field 1"
        Me.lblUser1.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(442, 0)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(123, 165)
        Me.EmptySpaceItem15.Text = "EmptySpaceItem15"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblAsset
        '
        Me.lblAsset.Control = Me.txtAsset
        Me.lblAsset.CustomizationFormText = "Asset"
        Me.lblAsset.Location = New System.Drawing.Point(95, 130)
        Me.lblAsset.Name = "lblAsset"
        Me.lblAsset.Size = New System.Drawing.Size(347, 35)
        Me.lblAsset.Text = "Asset"
        Me.lblAsset.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlGroup13
        '
        Me.LayoutControlGroup13.CustomizationFormText = "Special"
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpSpecial})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(990, 165)
    End Sub

End Class
