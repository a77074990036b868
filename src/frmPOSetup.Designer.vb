<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOSetup
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.bsPOSetup = New System.Windows.Forms.BindingSource()
        Me.MCBuyDataSet = New ElleRia.MCBuyDataSet()
        Me.taPOSetup = New ElleRia.MCBuyDataSetTableAdapters.POSetupTableAdapter()
        Me.tabSetup = New DevExpress.XtraTab.XtraTabControl()
        Me.tabGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me.tabTexts = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPrinting = New DevExpress.XtraTab.XtraTabPage()
        Me.tabUserFields = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.spinNextPO = New DevExpress.XtraEditors.SpinEdit()
        Me.ckUsePOPrefix = New DevExpress.XtraEditors.CheckEdit()
        Me.ckWarnPrintDuplicates = New DevExpress.XtraEditors.CheckEdit()
        Me.ckUseTaxes = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTaxRate = New DevExpress.XtraEditors.TextEdit()
        Me.ckUseApproval = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtApprovalText = New DevExpress.XtraEditors.TextEdit()
        Me.ckUseEmail = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmailTo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.memoShipTo = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.memoPOComments = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.memoReqComments = New DevExpress.XtraEditors.MemoEdit()
        Me.ckUseISO = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.memoISOPOs = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.memoISOReqs = New DevExpress.XtraEditors.MemoEdit()
        Me.ckPrintLandscape = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.cboPOOrientation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cboReqOrientation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ckPrintAcctInfo = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPrintUnits = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPrintPartID = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPOPrintLine1 = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPOPrintLine2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPOPrintLine3 = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPOBorderVendor = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPOBorderItems = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPOBorderInfoLines = New DevExpress.XtraEditors.CheckEdit()
        Me.ckPOUseColor = New DevExpress.XtraEditors.CheckEdit()
        Me.btnPOBackColor = New DevExpress.XtraEditors.SimpleButton()
        Me.ckReqUseColor = New DevExpress.XtraEditors.CheckEdit()
        Me.btnReqBackColor = New DevExpress.XtraEditors.SimpleButton()
        Me.ckQuoteUseColor = New DevExpress.XtraEditors.CheckEdit()
        Me.btnQuoteColor = New DevExpress.XtraEditors.SimpleButton()
        Me.ckReqUseBorders = New DevExpress.XtraEditors.CheckEdit()
        Me.ckReqPrintUser = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUser1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUser2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUser3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUser4 = New DevExpress.XtraEditors.TextEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.bsPOSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSetup.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabTexts.SuspendLayout()
        Me.tabPrinting.SuspendLayout()
        Me.tabUserFields.SuspendLayout()
        CType(Me.spinNextPO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUsePOPrefix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckWarnPrintDuplicates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUseTaxes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUseApproval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtApprovalText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUseEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoShipTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoPOComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoReqComments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckUseISO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoISOPOs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoISOReqs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrintLandscape.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPOOrientation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboReqOrientation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrintAcctInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrintUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrintPartID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPOPrintLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPOPrintLine2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPOPrintLine3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPOBorderVendor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPOBorderItems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPOBorderInfoLines.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPOUseColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckReqUseColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckQuoteUseColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckReqUseBorders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckReqPrintUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUser1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUser2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUser3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUser4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bsPOSetup
        '
        Me.bsPOSetup.DataMember = "POSetup"
        Me.bsPOSetup.DataSource = Me.MCBuyDataSet
        '
        'MCBuyDataSet
        '
        Me.MCBuyDataSet.DataSetName = "MCBuyDataSet"
        Me.MCBuyDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'taPOSetup
        '
        Me.taPOSetup.ClearBeforeFill = True
        '
        'tabSetup
        '
        Me.tabSetup.Location = New System.Drawing.Point(12, 12)
        Me.tabSetup.Name = "tabSetup"
        Me.tabSetup.SelectedTabPage = Me.tabGeneral
        Me.tabSetup.Size = New System.Drawing.Size(560, 340)
        Me.tabSetup.TabIndex = 0
        Me.tabSetup.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabGeneral, Me.tabTexts, Me.tabPrinting, Me.tabUserFields})
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.LabelControl1)
        Me.tabGeneral.Controls.Add(Me.spinNextPO)
        Me.tabGeneral.Controls.Add(Me.ckUsePOPrefix)
        Me.tabGeneral.Controls.Add(Me.ckWarnPrintDuplicates)
        Me.tabGeneral.Controls.Add(Me.ckUseTaxes)
        Me.tabGeneral.Controls.Add(Me.LabelControl2)
        Me.tabGeneral.Controls.Add(Me.txtTaxRate)
        Me.tabGeneral.Controls.Add(Me.ckUseApproval)
        Me.tabGeneral.Controls.Add(Me.LabelControl3)
        Me.tabGeneral.Controls.Add(Me.txtApprovalText)
        Me.tabGeneral.Controls.Add(Me.ckUseEmail)
        Me.tabGeneral.Controls.Add(Me.LabelControl4)
        Me.tabGeneral.Controls.Add(Me.txtEmailTo)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(554, 312)
        Me.tabGeneral.Text = "General"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(150, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Next document number"
        '
        'spinNextPO
        '
        Me.spinNextPO.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "NextPO", True))
        Me.spinNextPO.Location = New System.Drawing.Point(170, 14)
        Me.spinNextPO.Name = "spinNextPO"
        Me.spinNextPO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spinNextPO.Properties.IsFloatValue = False
        Me.spinNextPO.Properties.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.spinNextPO.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinNextPO.Size = New System.Drawing.Size(100, 20)
        Me.spinNextPO.TabIndex = 1
        '
        'ckUsePOPrefix
        '
        Me.ckUsePOPrefix.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "UsePOPrefix", True))
        Me.ckUsePOPrefix.Location = New System.Drawing.Point(12, 44)
        Me.ckUsePOPrefix.Name = "ckUsePOPrefix"
        Me.ckUsePOPrefix.Properties.Caption = "Start numbers with the year and month (yyMM-000001)"
        Me.ckUsePOPrefix.Size = New System.Drawing.Size(400, 19)
        Me.ckUsePOPrefix.TabIndex = 2
        '
        'ckWarnPrintDuplicates
        '
        Me.ckWarnPrintDuplicates.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "WarnPrintDuplicates", True))
        Me.ckWarnPrintDuplicates.Location = New System.Drawing.Point(12, 69)
        Me.ckWarnPrintDuplicates.Name = "ckWarnPrintDuplicates"
        Me.ckWarnPrintDuplicates.Properties.Caption = "Warn before a document is printed again"
        Me.ckWarnPrintDuplicates.Size = New System.Drawing.Size(400, 19)
        Me.ckWarnPrintDuplicates.TabIndex = 3
        '
        'ckUseTaxes
        '
        Me.ckUseTaxes.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "UseTaxes", True))
        Me.ckUseTaxes.Location = New System.Drawing.Point(12, 104)
        Me.ckUseTaxes.Name = "ckUseTaxes"
        Me.ckUseTaxes.Properties.Caption = "Charge taxes on the items"
        Me.ckUseTaxes.Size = New System.Drawing.Size(200, 19)
        Me.ckUseTaxes.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(240, 107)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(140, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Tax rate (0.075 = 7.5%)"
        '
        'txtTaxRate
        '
        Me.txtTaxRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "TaxRate", True))
        Me.txtTaxRate.Location = New System.Drawing.Point(380, 104)
        Me.txtTaxRate.Name = "txtTaxRate"
        Me.txtTaxRate.Size = New System.Drawing.Size(80, 20)
        Me.txtTaxRate.TabIndex = 6
        '
        'ckUseApproval
        '
        Me.ckUseApproval.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "UseApproval", True))
        Me.ckUseApproval.Location = New System.Drawing.Point(12, 139)
        Me.ckUseApproval.Name = "ckUseApproval"
        Me.ckUseApproval.Properties.Caption = "Documents need approval"
        Me.ckUseApproval.Size = New System.Drawing.Size(200, 19)
        Me.ckUseApproval.TabIndex = 7
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(14, 167)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(150, 13)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Approval text"
        '
        'txtApprovalText
        '
        Me.txtApprovalText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "ApprovalText", True))
        Me.txtApprovalText.Location = New System.Drawing.Point(170, 164)
        Me.txtApprovalText.Name = "txtApprovalText"
        Me.txtApprovalText.Size = New System.Drawing.Size(370, 20)
        Me.txtApprovalText.TabIndex = 9
        '
        'ckUseEmail
        '
        Me.ckUseEmail.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "UseEmail", True))
        Me.ckUseEmail.Location = New System.Drawing.Point(12, 199)
        Me.ckUseEmail.Name = "ckUseEmail"
        Me.ckUseEmail.Properties.Caption = "Send a mail notice for new documents"
        Me.ckUseEmail.Size = New System.Drawing.Size(300, 19)
        Me.ckUseEmail.TabIndex = 10
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(14, 227)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(150, 13)
        Me.LabelControl4.TabIndex = 11
        Me.LabelControl4.Text = "Send notices to"
        '
        'txtEmailTo
        '
        Me.txtEmailTo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "EmailTo", True))
        Me.txtEmailTo.Location = New System.Drawing.Point(170, 224)
        Me.txtEmailTo.Name = "txtEmailTo"
        Me.txtEmailTo.Size = New System.Drawing.Size(370, 20)
        Me.txtEmailTo.TabIndex = 12
        '
        'tabTexts
        '
        Me.tabTexts.Controls.Add(Me.LabelControl5)
        Me.tabTexts.Controls.Add(Me.memoShipTo)
        Me.tabTexts.Controls.Add(Me.LabelControl6)
        Me.tabTexts.Controls.Add(Me.memoPOComments)
        Me.tabTexts.Controls.Add(Me.LabelControl7)
        Me.tabTexts.Controls.Add(Me.memoReqComments)
        Me.tabTexts.Controls.Add(Me.ckUseISO)
        Me.tabTexts.Controls.Add(Me.LabelControl8)
        Me.tabTexts.Controls.Add(Me.memoISOPOs)
        Me.tabTexts.Controls.Add(Me.LabelControl9)
        Me.tabTexts.Controls.Add(Me.memoISOReqs)
        Me.tabTexts.Name = "tabTexts"
        Me.tabTexts.Size = New System.Drawing.Size(554, 312)
        Me.tabTexts.Text = "Ship To and Texts"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(14, 10)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(250, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Default ship-to address"
        '
        'memoShipTo
        '
        Me.memoShipTo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "ShipTo", True))
        Me.memoShipTo.Location = New System.Drawing.Point(14, 26)
        Me.memoShipTo.Name = "memoShipTo"
        Me.memoShipTo.Size = New System.Drawing.Size(255, 70)
        Me.memoShipTo.TabIndex = 1
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(285, 10)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(250, 13)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Purchase order comments"
        '
        'memoPOComments
        '
        Me.memoPOComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "POComments", True))
        Me.memoPOComments.Location = New System.Drawing.Point(285, 26)
        Me.memoPOComments.Name = "memoPOComments"
        Me.memoPOComments.Size = New System.Drawing.Size(255, 70)
        Me.memoPOComments.TabIndex = 3
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(14, 104)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(250, 13)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "Requisition comments"
        '
        'memoReqComments
        '
        Me.memoReqComments.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "ReqComments", True))
        Me.memoReqComments.Location = New System.Drawing.Point(14, 120)
        Me.memoReqComments.Name = "memoReqComments"
        Me.memoReqComments.Size = New System.Drawing.Size(255, 70)
        Me.memoReqComments.TabIndex = 5
        '
        'ckUseISO
        '
        Me.ckUseISO.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "UseISO", True))
        Me.ckUseISO.Location = New System.Drawing.Point(283, 118)
        Me.ckUseISO.Name = "ckUseISO"
        Me.ckUseISO.Properties.Caption = "Print the terms and conditions below"
        Me.ckUseISO.Size = New System.Drawing.Size(260, 19)
        Me.ckUseISO.TabIndex = 6
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(14, 200)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(250, 13)
        Me.LabelControl8.TabIndex = 7
        Me.LabelControl8.Text = "Terms and conditions: purchase orders"
        '
        'memoISOPOs
        '
        Me.memoISOPOs.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "ISOPOs", True))
        Me.memoISOPOs.Location = New System.Drawing.Point(14, 216)
        Me.memoISOPOs.Name = "memoISOPOs"
        Me.memoISOPOs.Size = New System.Drawing.Size(255, 80)
        Me.memoISOPOs.TabIndex = 8
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(285, 200)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(250, 13)
        Me.LabelControl9.TabIndex = 9
        Me.LabelControl9.Text = "Terms and conditions: requisitions"
        '
        'memoISOReqs
        '
        Me.memoISOReqs.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "ISOReqs", True))
        Me.memoISOReqs.Location = New System.Drawing.Point(285, 216)
        Me.memoISOReqs.Name = "memoISOReqs"
        Me.memoISOReqs.Size = New System.Drawing.Size(255, 80)
        Me.memoISOReqs.TabIndex = 10
        '
        'tabPrinting
        '
        Me.tabPrinting.Controls.Add(Me.ckPrintLandscape)
        Me.tabPrinting.Controls.Add(Me.LabelControl10)
        Me.tabPrinting.Controls.Add(Me.cboPOOrientation)
        Me.tabPrinting.Controls.Add(Me.LabelControl11)
        Me.tabPrinting.Controls.Add(Me.cboReqOrientation)
        Me.tabPrinting.Controls.Add(Me.ckPrintAcctInfo)
        Me.tabPrinting.Controls.Add(Me.ckPrintUnits)
        Me.tabPrinting.Controls.Add(Me.ckPrintPartID)
        Me.tabPrinting.Controls.Add(Me.ckPOPrintLine1)
        Me.tabPrinting.Controls.Add(Me.ckPOPrintLine2)
        Me.tabPrinting.Controls.Add(Me.ckPOPrintLine3)
        Me.tabPrinting.Controls.Add(Me.ckPOBorderVendor)
        Me.tabPrinting.Controls.Add(Me.ckPOBorderItems)
        Me.tabPrinting.Controls.Add(Me.ckPOBorderInfoLines)
        Me.tabPrinting.Controls.Add(Me.ckPOUseColor)
        Me.tabPrinting.Controls.Add(Me.btnPOBackColor)
        Me.tabPrinting.Controls.Add(Me.ckReqUseColor)
        Me.tabPrinting.Controls.Add(Me.btnReqBackColor)
        Me.tabPrinting.Controls.Add(Me.ckQuoteUseColor)
        Me.tabPrinting.Controls.Add(Me.btnQuoteColor)
        Me.tabPrinting.Controls.Add(Me.ckReqUseBorders)
        Me.tabPrinting.Controls.Add(Me.ckReqPrintUser)
        Me.tabPrinting.Name = "tabPrinting"
        Me.tabPrinting.Size = New System.Drawing.Size(554, 312)
        Me.tabPrinting.Text = "Printing"
        '
        'ckPrintLandscape
        '
        Me.ckPrintLandscape.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "PrintLandscape", True))
        Me.ckPrintLandscape.Location = New System.Drawing.Point(12, 10)
        Me.ckPrintLandscape.Name = "ckPrintLandscape"
        Me.ckPrintLandscape.Properties.Caption = "Print every document in landscape"
        Me.ckPrintLandscape.Size = New System.Drawing.Size(260, 19)
        Me.ckPrintLandscape.TabIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(14, 39)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl10.TabIndex = 1
        Me.LabelControl10.Text = "Purchase orders"
        '
        'cboPOOrientation
        '
        Me.cboPOOrientation.DataBindings.Add(New System.Windows.Forms.Binding("SelectedIndex", Me.bsPOSetup, "POOrientation", True))
        Me.cboPOOrientation.Location = New System.Drawing.Point(120, 36)
        Me.cboPOOrientation.Name = "cboPOOrientation"
        Me.cboPOOrientation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPOOrientation.Properties.Items.AddRange(New Object() {"Portrait", "Landscape"})
        Me.cboPOOrientation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPOOrientation.Size = New System.Drawing.Size(130, 20)
        Me.cboPOOrientation.TabIndex = 2
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(285, 39)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl11.TabIndex = 3
        Me.LabelControl11.Text = "Requisitions"
        '
        'cboReqOrientation
        '
        Me.cboReqOrientation.DataBindings.Add(New System.Windows.Forms.Binding("SelectedIndex", Me.bsPOSetup, "ReqOrientation", True))
        Me.cboReqOrientation.Location = New System.Drawing.Point(390, 36)
        Me.cboReqOrientation.Name = "cboReqOrientation"
        Me.cboReqOrientation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboReqOrientation.Properties.Items.AddRange(New Object() {"Portrait", "Landscape"})
        Me.cboReqOrientation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboReqOrientation.Size = New System.Drawing.Size(130, 20)
        Me.cboReqOrientation.TabIndex = 4
        '
        'ckPrintAcctInfo
        '
        Me.ckPrintAcctInfo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "PrintAcctInfo", True))
        Me.ckPrintAcctInfo.Location = New System.Drawing.Point(12, 66)
        Me.ckPrintAcctInfo.Name = "ckPrintAcctInfo"
        Me.ckPrintAcctInfo.Properties.Caption = "Print the item accounts"
        Me.ckPrintAcctInfo.Size = New System.Drawing.Size(260, 19)
        Me.ckPrintAcctInfo.TabIndex = 5
        '
        'ckPrintUnits
        '
        Me.ckPrintUnits.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "PrintUnits", True))
        Me.ckPrintUnits.Location = New System.Drawing.Point(12, 89)
        Me.ckPrintUnits.Name = "ckPrintUnits"
        Me.ckPrintUnits.Properties.Caption = "Print the item units"
        Me.ckPrintUnits.Size = New System.Drawing.Size(260, 19)
        Me.ckPrintUnits.TabIndex = 6
        '
        'ckPrintPartID
        '
        Me.ckPrintPartID.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "PrintPartID", True))
        Me.ckPrintPartID.Location = New System.Drawing.Point(12, 112)
        Me.ckPrintPartID.Name = "ckPrintPartID"
        Me.ckPrintPartID.Properties.Caption = "Print the part numbers"
        Me.ckPrintPartID.Size = New System.Drawing.Size(260, 19)
        Me.ckPrintPartID.TabIndex = 7
        '
        'ckPOPrintLine1
        '
        Me.ckPOPrintLine1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "POPrintLine1", True))
        Me.ckPOPrintLine1.Location = New System.Drawing.Point(12, 135)
        Me.ckPOPrintLine1.Name = "ckPOPrintLine1"
        Me.ckPOPrintLine1.Properties.Caption = "PO: print the dates and people line"
        Me.ckPOPrintLine1.Size = New System.Drawing.Size(260, 19)
        Me.ckPOPrintLine1.TabIndex = 8
        '
        'ckPOPrintLine2
        '
        Me.ckPOPrintLine2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "POPrintLine2", True))
        Me.ckPOPrintLine2.Location = New System.Drawing.Point(12, 158)
        Me.ckPOPrintLine2.Name = "ckPOPrintLine2"
        Me.ckPOPrintLine2.Properties.Caption = "PO: print the terms and shipping line"
        Me.ckPOPrintLine2.Size = New System.Drawing.Size(260, 19)
        Me.ckPOPrintLine2.TabIndex = 9
        '
        'ckPOPrintLine3
        '
        Me.ckPOPrintLine3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "POPrintLine3", True))
        Me.ckPOPrintLine3.Location = New System.Drawing.Point(12, 181)
        Me.ckPOPrintLine3.Name = "ckPOPrintLine3"
        Me.ckPOPrintLine3.Properties.Caption = "PO: print the classification line"
        Me.ckPOPrintLine3.Size = New System.Drawing.Size(260, 19)
        Me.ckPOPrintLine3.TabIndex = 10
        '
        'ckPOBorderVendor
        '
        Me.ckPOBorderVendor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "POBorderVendor", True))
        Me.ckPOBorderVendor.Location = New System.Drawing.Point(12, 204)
        Me.ckPOBorderVendor.Name = "ckPOBorderVendor"
        Me.ckPOBorderVendor.Properties.Caption = "PO: border around the vendor"
        Me.ckPOBorderVendor.Size = New System.Drawing.Size(260, 19)
        Me.ckPOBorderVendor.TabIndex = 11
        '
        'ckPOBorderItems
        '
        Me.ckPOBorderItems.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "POBorderItems", True))
        Me.ckPOBorderItems.Location = New System.Drawing.Point(12, 227)
        Me.ckPOBorderItems.Name = "ckPOBorderItems"
        Me.ckPOBorderItems.Properties.Caption = "PO: border around the items"
        Me.ckPOBorderItems.Size = New System.Drawing.Size(260, 19)
        Me.ckPOBorderItems.TabIndex = 12
        '
        'ckPOBorderInfoLines
        '
        Me.ckPOBorderInfoLines.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "POBorderInfoLines", True))
        Me.ckPOBorderInfoLines.Location = New System.Drawing.Point(12, 250)
        Me.ckPOBorderInfoLines.Name = "ckPOBorderInfoLines"
        Me.ckPOBorderInfoLines.Properties.Caption = "PO: border around the information lines"
        Me.ckPOBorderInfoLines.Size = New System.Drawing.Size(260, 19)
        Me.ckPOBorderInfoLines.TabIndex = 13
        '
        'ckPOUseColor
        '
        Me.ckPOUseColor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "POUseColor", True))
        Me.ckPOUseColor.Location = New System.Drawing.Point(283, 66)
        Me.ckPOUseColor.Name = "ckPOUseColor"
        Me.ckPOUseColor.Properties.Caption = "PO: print in colour"
        Me.ckPOUseColor.Size = New System.Drawing.Size(160, 19)
        Me.ckPOUseColor.TabIndex = 14
        '
        'btnPOBackColor
        '
        Me.btnPOBackColor.Location = New System.Drawing.Point(450, 64)
        Me.btnPOBackColor.Name = "btnPOBackColor"
        Me.btnPOBackColor.Tag = "POBackColor"
        Me.btnPOBackColor.Size = New System.Drawing.Size(90, 22)
        Me.btnPOBackColor.TabIndex = 15
        Me.btnPOBackColor.Text = "Colour..."
        '
        'ckReqUseColor
        '
        Me.ckReqUseColor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "ReqUseColor", True))
        Me.ckReqUseColor.Location = New System.Drawing.Point(283, 94)
        Me.ckReqUseColor.Name = "ckReqUseColor"
        Me.ckReqUseColor.Properties.Caption = "Requisition: print in colour"
        Me.ckReqUseColor.Size = New System.Drawing.Size(160, 19)
        Me.ckReqUseColor.TabIndex = 16
        '
        'btnReqBackColor
        '
        Me.btnReqBackColor.Location = New System.Drawing.Point(450, 92)
        Me.btnReqBackColor.Name = "btnReqBackColor"
        Me.btnReqBackColor.Tag = "ReqBackColor"
        Me.btnReqBackColor.Size = New System.Drawing.Size(90, 22)
        Me.btnReqBackColor.TabIndex = 17
        Me.btnReqBackColor.Text = "Colour..."
        '
        'ckQuoteUseColor
        '
        Me.ckQuoteUseColor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "QuoteUseColor", True))
        Me.ckQuoteUseColor.Location = New System.Drawing.Point(283, 122)
        Me.ckQuoteUseColor.Name = "ckQuoteUseColor"
        Me.ckQuoteUseColor.Properties.Caption = "Quotation: print in colour"
        Me.ckQuoteUseColor.Size = New System.Drawing.Size(160, 19)
        Me.ckQuoteUseColor.TabIndex = 18
        '
        'btnQuoteColor
        '
        Me.btnQuoteColor.Location = New System.Drawing.Point(450, 120)
        Me.btnQuoteColor.Name = "btnQuoteColor"
        Me.btnQuoteColor.Tag = "QuoteColor"
        Me.btnQuoteColor.Size = New System.Drawing.Size(90, 22)
        Me.btnQuoteColor.TabIndex = 19
        Me.btnQuoteColor.Text = "Colour..."
        '
        'ckReqUseBorders
        '
        Me.ckReqUseBorders.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "ReqUseBorders", True))
        Me.ckReqUseBorders.Location = New System.Drawing.Point(283, 158)
        Me.ckReqUseBorders.Name = "ckReqUseBorders"
        Me.ckReqUseBorders.Properties.Caption = "Requisition: print borders"
        Me.ckReqUseBorders.Size = New System.Drawing.Size(260, 19)
        Me.ckReqUseBorders.TabIndex = 20
        '
        'ckReqPrintUser
        '
        Me.ckReqPrintUser.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsPOSetup, "ReqPrintUser", True))
        Me.ckReqPrintUser.Location = New System.Drawing.Point(283, 181)
        Me.ckReqPrintUser.Name = "ckReqPrintUser"
        Me.ckReqPrintUser.Properties.Caption = "Requisition: print the user fields"
        Me.ckReqPrintUser.Size = New System.Drawing.Size(260, 19)
        Me.ckReqPrintUser.TabIndex = 21
        '
        'tabUserFields
        '
        Me.tabUserFields.Controls.Add(Me.LabelControl12)
        Me.tabUserFields.Controls.Add(Me.LabelControl13)
        Me.tabUserFields.Controls.Add(Me.txtUser1)
        Me.tabUserFields.Controls.Add(Me.LabelControl14)
        Me.tabUserFields.Controls.Add(Me.txtUser2)
        Me.tabUserFields.Controls.Add(Me.LabelControl15)
        Me.tabUserFields.Controls.Add(Me.txtUser3)
        Me.tabUserFields.Controls.Add(Me.LabelControl16)
        Me.tabUserFields.Controls.Add(Me.txtUser4)
        Me.tabUserFields.Name = "tabUserFields"
        Me.tabUserFields.Size = New System.Drawing.Size(554, 312)
        Me.tabUserFields.Text = "User Fields"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(14, 12)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(400, 13)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Text = "Captions of the document's four user fields"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(14, 40)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl13.TabIndex = 1
        Me.LabelControl13.Text = "User field 1"
        '
        'txtUser1
        '
        Me.txtUser1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "User1", True))
        Me.txtUser1.Location = New System.Drawing.Point(120, 37)
        Me.txtUser1.Name = "txtUser1"
        Me.txtUser1.Size = New System.Drawing.Size(300, 20)
        Me.txtUser1.TabIndex = 2
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(14, 70)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl14.TabIndex = 3
        Me.LabelControl14.Text = "User field 2"
        '
        'txtUser2
        '
        Me.txtUser2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "User2", True))
        Me.txtUser2.Location = New System.Drawing.Point(120, 67)
        Me.txtUser2.Name = "txtUser2"
        Me.txtUser2.Size = New System.Drawing.Size(300, 20)
        Me.txtUser2.TabIndex = 4
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(14, 100)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl15.TabIndex = 5
        Me.LabelControl15.Text = "User field 3"
        '
        'txtUser3
        '
        Me.txtUser3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "User3", True))
        Me.txtUser3.Location = New System.Drawing.Point(120, 97)
        Me.txtUser3.Name = "txtUser3"
        Me.txtUser3.Size = New System.Drawing.Size(300, 20)
        Me.txtUser3.TabIndex = 6
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(14, 130)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl16.TabIndex = 7
        Me.LabelControl16.Text = "User field 4"
        '
        'txtUser4
        '
        Me.txtUser4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsPOSetup, "User4", True))
        Me.txtUser4.Location = New System.Drawing.Point(120, 127)
        Me.txtUser4.Name = "txtUser4"
        Me.txtUser4.Size = New System.Drawing.Size(300, 20)
        Me.txtUser4.TabIndex = 8
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(368, 362)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(99, 32)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(473, 362)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 32)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'frmPOSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(584, 406)
        Me.Controls.Add(Me.tabSetup)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPOSetup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Purchasing Setup"
        CType(Me.bsPOSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSetup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSetup.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabTexts.ResumeLayout(False)
        Me.tabPrinting.ResumeLayout(False)
        Me.tabUserFields.ResumeLayout(False)
        CType(Me.spinNextPO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUsePOPrefix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckWarnPrintDuplicates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUseTaxes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUseApproval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApprovalText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUseEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoShipTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoPOComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoReqComments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckUseISO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoISOPOs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoISOReqs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrintLandscape.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPOOrientation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboReqOrientation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrintAcctInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrintUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrintPartID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPOPrintLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPOPrintLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPOPrintLine3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPOBorderVendor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPOBorderItems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPOBorderInfoLines.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPOUseColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckReqUseColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckQuoteUseColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckReqUseBorders.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckReqPrintUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUser4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bsPOSetup As System.Windows.Forms.BindingSource
    Friend WithEvents MCBuyDataSet As ElleRia.MCBuyDataSet
    Friend WithEvents taPOSetup As ElleRia.MCBuyDataSetTableAdapters.POSetupTableAdapter
    Friend WithEvents tabSetup As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabTexts As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabPrinting As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabUserFields As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spinNextPO As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ckUsePOPrefix As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckWarnPrintDuplicates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckUseTaxes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTaxRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckUseApproval As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtApprovalText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckUseEmail As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEmailTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memoShipTo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memoPOComments As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memoReqComments As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ckUseISO As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memoISOPOs As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memoISOReqs As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ckPrintLandscape As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPOOrientation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboReqOrientation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ckPrintAcctInfo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPrintUnits As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPrintPartID As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPOPrintLine1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPOPrintLine2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPOPrintLine3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPOBorderVendor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPOBorderItems As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPOBorderInfoLines As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckPOUseColor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnPOBackColor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckReqUseColor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnReqBackColor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckQuoteUseColor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnQuoteColor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ckReqUseBorders As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckReqPrintUser As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUser1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUser2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUser3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUser4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
