<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBlanketPOs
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
        Me.MCBuyDataSet = New ElleRia.MCBuyDataSet()
        Me.bsBlanket = New System.Windows.Forms.BindingSource()
        Me.taBlanketPO = New ElleRia.MCBuyDataSetTableAdapters.BlanketPOTableAdapter()
        Me.gridBlanket = New DevExpress.XtraGrid.GridControl()
        Me.viewBlanket = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPONum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSupplier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateOpen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateClosed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemStatus = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.dataBlanket = New DevExpress.XtraEditors.DataNavigator()
        Me.grpDetails = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPONum = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSupplier = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dateOpen = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.calAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.calBalance = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.btnRelease = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCloseBlanket = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsBlanket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBlanket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewBlanket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'MCBuyDataSet
        '
        Me.MCBuyDataSet.DataSetName = "MCBuyDataSet"
        Me.MCBuyDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'bsBlanket
        '
        Me.bsBlanket.DataMember = "BlanketPO"
        Me.bsBlanket.DataSource = Me.MCBuyDataSet
        '
        'taBlanketPO
        '
        Me.taBlanketPO.ClearBeforeFill = True
        '
        'gridBlanket
        '
        Me.gridBlanket.DataSource = Me.bsBlanket
        Me.gridBlanket.Location = New System.Drawing.Point(12, 12)
        Me.gridBlanket.MainView = Me.viewBlanket
        Me.gridBlanket.Name = "gridBlanket"
        Me.gridBlanket.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemStatus})
        Me.gridBlanket.Size = New System.Drawing.Size(616, 200)
        Me.gridBlanket.TabIndex = 0
        Me.gridBlanket.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewBlanket})
        '
        'viewBlanket
        '
        Me.viewBlanket.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPONum, Me.colSupplier, Me.colDateOpen, Me.colDateClosed, Me.colAmount, Me.colBalance, Me.colStatus})
        Me.viewBlanket.GridControl = Me.gridBlanket
        Me.viewBlanket.Name = "viewBlanket"
        Me.viewBlanket.OptionsView.ShowGroupPanel = False
        '
        'colPONum
        '
        Me.colPONum.Caption = "Blanket No"
        Me.colPONum.FieldName = "PONum"
        Me.colPONum.Name = "colPONum"
        Me.colPONum.OptionsColumn.AllowEdit = False
        Me.colPONum.Visible = True
        Me.colPONum.VisibleIndex = 0
        '
        'colSupplier
        '
        Me.colSupplier.Caption = "Supplier"
        Me.colSupplier.FieldName = "Supplier"
        Me.colSupplier.Name = "colSupplier"
        Me.colSupplier.OptionsColumn.AllowEdit = False
        Me.colSupplier.Visible = True
        Me.colSupplier.VisibleIndex = 1
        Me.colSupplier.Width = 160
        '
        'colDateOpen
        '
        Me.colDateOpen.Caption = "Opened"
        Me.colDateOpen.FieldName = "DateOpen"
        Me.colDateOpen.Name = "colDateOpen"
        Me.colDateOpen.OptionsColumn.AllowEdit = False
        Me.colDateOpen.Visible = True
        Me.colDateOpen.VisibleIndex = 2
        '
        'colDateClosed
        '
        Me.colDateClosed.Caption = "Closed"
        Me.colDateClosed.FieldName = "DateClosed"
        Me.colDateClosed.Name = "colDateClosed"
        Me.colDateClosed.OptionsColumn.AllowEdit = False
        Me.colDateClosed.Visible = True
        Me.colDateClosed.VisibleIndex = 3
        '
        'colAmount
        '
        Me.colAmount.Caption = "Amount"
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.OptionsColumn.AllowEdit = False
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 4
        '
        'colBalance
        '
        Me.colBalance.Caption = "Balance"
        Me.colBalance.FieldName = "Balance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.OptionsColumn.AllowEdit = False
        Me.colBalance.Visible = True
        Me.colBalance.VisibleIndex = 5
        '
        'colStatus
        '
        Me.colStatus.Caption = "Status"
        Me.colStatus.ColumnEdit = Me.RepositoryItemStatus
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowEdit = False
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 6
        '
        'RepositoryItemStatus
        '
        Me.RepositoryItemStatus.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Open", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Closed", 1, -1)})
        Me.RepositoryItemStatus.Name = "RepositoryItemStatus"
        '
        'dataBlanket
        '
        Me.dataBlanket.DataSource = Me.bsBlanket
        Me.dataBlanket.Location = New System.Drawing.Point(12, 218)
        Me.dataBlanket.Name = "dataBlanket"
        Me.dataBlanket.Size = New System.Drawing.Size(300, 24)
        Me.dataBlanket.TabIndex = 1
        Me.dataBlanket.Text = "dataBlanket"
        Me.dataBlanket.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.End
        Me.dataBlanket.TextStringFormat = "Record {0} of {1}"
        '
        'grpDetails
        '
        Me.grpDetails.Controls.Add(Me.LabelControl1)
        Me.grpDetails.Controls.Add(Me.txtPONum)
        Me.grpDetails.Controls.Add(Me.LabelControl2)
        Me.grpDetails.Controls.Add(Me.txtSupplier)
        Me.grpDetails.Controls.Add(Me.LabelControl3)
        Me.grpDetails.Controls.Add(Me.dateOpen)
        Me.grpDetails.Controls.Add(Me.LabelControl4)
        Me.grpDetails.Controls.Add(Me.calAmount)
        Me.grpDetails.Controls.Add(Me.LabelControl5)
        Me.grpDetails.Controls.Add(Me.calBalance)
        Me.grpDetails.Controls.Add(Me.LabelControl6)
        Me.grpDetails.Controls.Add(Me.txtNotes)
        Me.grpDetails.Location = New System.Drawing.Point(12, 250)
        Me.grpDetails.Name = "grpDetails"
        Me.grpDetails.Size = New System.Drawing.Size(616, 150)
        Me.grpDetails.TabIndex = 2
        Me.grpDetails.Text = "Blanket Order"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Blanket No"
        '
        'txtPONum
        '
        Me.txtPONum.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBlanket, "PONum", True))
        Me.txtPONum.Location = New System.Drawing.Point(90, 27)
        Me.txtPONum.Name = "txtPONum"
        Me.txtPONum.Properties.MaxLength = 50
        Me.txtPONum.Size = New System.Drawing.Size(200, 20)
        Me.txtPONum.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 60)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Supplier"
        '
        'txtSupplier
        '
        Me.txtSupplier.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBlanket, "Supplier", True))
        Me.txtSupplier.Location = New System.Drawing.Point(90, 57)
        Me.txtSupplier.Name = "txtSupplier"
        Me.txtSupplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtSupplier.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtSupplier.Size = New System.Drawing.Size(200, 20)
        Me.txtSupplier.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 90)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Opened"
        '
        'dateOpen
        '
        Me.dateOpen.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsBlanket, "DateOpen", True))
        Me.dateOpen.Location = New System.Drawing.Point(90, 87)
        Me.dateOpen.Name = "dateOpen"
        Me.dateOpen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateOpen.Size = New System.Drawing.Size(120, 20)
        Me.dateOpen.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 120)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Amount"
        '
        'calAmount
        '
        Me.calAmount.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsBlanket, "Amount", True))
        Me.calAmount.Location = New System.Drawing.Point(90, 117)
        Me.calAmount.Name = "calAmount"
        Me.calAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calAmount.Size = New System.Drawing.Size(90, 20)
        Me.calAmount.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(190, 120)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "Balance"
        '
        'calBalance
        '
        Me.calBalance.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsBlanket, "Balance", True))
        Me.calBalance.Location = New System.Drawing.Point(236, 117)
        Me.calBalance.Name = "calBalance"
        Me.calBalance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calBalance.Size = New System.Drawing.Size(90, 20)
        Me.calBalance.TabIndex = 9
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(310, 30)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl6.TabIndex = 10
        Me.LabelControl6.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBlanket, "Notes", True))
        Me.txtNotes.Location = New System.Drawing.Point(356, 27)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(248, 110)
        Me.txtNotes.TabIndex = 11
        '
        'btnRelease
        '
        Me.btnRelease.Location = New System.Drawing.Point(12, 410)
        Me.btnRelease.Name = "btnRelease"
        Me.btnRelease.Size = New System.Drawing.Size(140, 30)
        Me.btnRelease.TabIndex = 3
        Me.btnRelease.Text = "Order Against Blanket"
        '
        'btnCloseBlanket
        '
        Me.btnCloseBlanket.Location = New System.Drawing.Point(160, 410)
        Me.btnCloseBlanket.Name = "btnCloseBlanket"
        Me.btnCloseBlanket.Size = New System.Drawing.Size(140, 30)
        Me.btnCloseBlanket.TabIndex = 4
        Me.btnCloseBlanket.Text = "Close Blanket Order"
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(528, 410)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 30)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "Close"
        '
        'frmBlanketPOs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(640, 452)
        Me.Controls.Add(Me.gridBlanket)
        Me.Controls.Add(Me.dataBlanket)
        Me.Controls.Add(Me.grpDetails)
        Me.Controls.Add(Me.btnRelease)
        Me.Controls.Add(Me.btnCloseBlanket)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBlanketPOs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Blanket Purchase Orders"
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsBlanket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBlanket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewBlanket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDetails.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MCBuyDataSet As ElleRia.MCBuyDataSet
    Friend WithEvents bsBlanket As System.Windows.Forms.BindingSource
    Friend WithEvents taBlanketPO As ElleRia.MCBuyDataSetTableAdapters.BlanketPOTableAdapter
    Friend WithEvents gridBlanket As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewBlanket As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPONum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSupplier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateOpen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateClosed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents dataBlanket As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents grpDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPONum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSupplier As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dateOpen As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calAmount As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calBalance As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnRelease As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCloseBlanket As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
End Class
