<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBatchReceive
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
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.gridItems = New DevExpress.XtraGrid.GridControl()
        Me.bsItems = New System.Windows.Forms.BindingSource()
        Me.viewItems = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPartNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQtyReceived = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnitPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReceiving = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ckUpdateCosts = New DevExpress.XtraEditors.CheckEdit()
        Me.btnReceive = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gridItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(12, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(560, 13)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Enter the quantities received"
        '
        'gridItems
        '
        Me.gridItems.DataSource = Me.bsItems
        Me.gridItems.Location = New System.Drawing.Point(12, 34)
        Me.gridItems.MainView = Me.viewItems
        Me.gridItems.Name = "gridItems"
        Me.gridItems.Size = New System.Drawing.Size(600, 260)
        Me.gridItems.TabIndex = 1
        Me.gridItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewItems})
        '
        'viewItems
        '
        Me.viewItems.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPartNo, Me.colDescription, Me.colQty, Me.colQtyReceived, Me.colUnitPrice, Me.colReceiving})
        Me.viewItems.GridControl = Me.gridItems
        Me.viewItems.Name = "viewItems"
        Me.viewItems.OptionsView.ShowGroupPanel = False
        '
        'colPartNo
        '
        Me.colPartNo.Caption = "Part No"
        Me.colPartNo.FieldName = "PartNo"
        Me.colPartNo.Name = "colPartNo"
        Me.colPartNo.OptionsColumn.AllowEdit = False
        Me.colPartNo.Visible = True
        Me.colPartNo.VisibleIndex = 0
        Me.colPartNo.Width = 90
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.AllowEdit = False
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 1
        Me.colDescription.Width = 200
        '
        'colQty
        '
        Me.colQty.Caption = "Ordered"
        Me.colQty.FieldName = "Qty"
        Me.colQty.Name = "colQty"
        Me.colQty.OptionsColumn.AllowEdit = False
        Me.colQty.Visible = True
        Me.colQty.VisibleIndex = 2
        Me.colQty.Width = 70
        '
        'colQtyReceived
        '
        Me.colQtyReceived.Caption = "Received"
        Me.colQtyReceived.FieldName = "QtyReceived"
        Me.colQtyReceived.Name = "colQtyReceived"
        Me.colQtyReceived.OptionsColumn.AllowEdit = False
        Me.colQtyReceived.Visible = True
        Me.colQtyReceived.VisibleIndex = 3
        Me.colQtyReceived.Width = 70
        '
        'colUnitPrice
        '
        Me.colUnitPrice.Caption = "Unit Price"
        Me.colUnitPrice.FieldName = "UnitPrice"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.OptionsColumn.AllowEdit = False
        Me.colUnitPrice.Visible = True
        Me.colUnitPrice.VisibleIndex = 4
        Me.colUnitPrice.Width = 70
        '
        'colReceiving
        '
        Me.colReceiving.Caption = "Receiving Now"
        Me.colReceiving.FieldName = "Receiving"
        Me.colReceiving.Name = "colReceiving"
        Me.colReceiving.Visible = True
        Me.colReceiving.VisibleIndex = 5
        Me.colReceiving.Width = 90
        '
        'ckUpdateCosts
        '
        Me.ckUpdateCosts.EditValue = True
        Me.ckUpdateCosts.Location = New System.Drawing.Point(12, 304)
        Me.ckUpdateCosts.Name = "ckUpdateCosts"
        Me.ckUpdateCosts.Properties.Caption = "Update inventory costs with the PO unit prices"
        Me.ckUpdateCosts.Size = New System.Drawing.Size(300, 19)
        Me.ckUpdateCosts.TabIndex = 2
        '
        'btnReceive
        '
        Me.btnReceive.Location = New System.Drawing.Point(392, 300)
        Me.btnReceive.Name = "btnReceive"
        Me.btnReceive.Size = New System.Drawing.Size(105, 28)
        Me.btnReceive.TabIndex = 3
        Me.btnReceive.Text = "Receive All"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(507, 300)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(105, 28)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'frmBatchReceive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(624, 340)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.gridItems)
        Me.Controls.Add(Me.ckUpdateCosts)
        Me.Controls.Add(Me.btnReceive)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBatchReceive"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Batch Receive"
        CType(Me.gridItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gridItems As DevExpress.XtraGrid.GridControl
    Friend WithEvents bsItems As System.Windows.Forms.BindingSource
    Friend WithEvents viewItems As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPartNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQtyReceived As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnitPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReceiving As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckUpdateCosts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnReceive As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
