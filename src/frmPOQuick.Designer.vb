<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOQuick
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPOQuick))
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LargeImages = New System.Windows.Forms.ImageList()
        Me.colQItem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAssignID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridQuickAssign = New DevExpress.XtraGrid.GridControl()
        Me.bsPOQuick = New System.Windows.Forms.BindingSource()
        Me.MCBuyDataSet = New ElleRia.MCBuyDataSet()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblEmployee = New System.Windows.Forms.Label()
        Me.lblType = New System.Windows.Forms.Label()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dataQuick = New DevExpress.XtraEditors.DataNavigator()
        Me.colItem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.taPOQuick = New ElleRia.MCBuyDataSetTableAdapters.POQuickTableAdapter()
        Me.smallImages = New System.Windows.Forms.ImageList()
        Me.grpRecords = New DevExpress.XtraEditors.GroupControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddNew = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridQuickAssign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsPOQuick, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grpRecords, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRecords.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.ImageIndex = 0
        Me.btnOK.ImageList = Me.LargeImages
        Me.btnOK.Location = New System.Drawing.Point(298, 391)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(78, 31)
        Me.btnOK.TabIndex = 27
        Me.btnOK.Text = "Select"
        '
        'LargeImages
        '
        Me.LargeImages.ImageStream = CType(resources.GetObject("LargeImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LargeImages.TransparentColor = System.Drawing.Color.Transparent
        Me.LargeImages.Images.SetKeyName(0, "CompleteOK2_32.png")
        Me.LargeImages.Images.SetKeyName(1, "Cancel1_32.png")
        Me.LargeImages.Images.SetKeyName(2, "flash.png")
        Me.LargeImages.Images.SetKeyName(3, "categories32.png")
        Me.LargeImages.Images.SetKeyName(4, "soft_general_tool_32.png")
        Me.LargeImages.Images.SetKeyName(5, "impressions_accounting_cabinet_32.png")
        Me.LargeImages.Images.SetKeyName(6, "realvista_accounting_check_32.png")
        Me.LargeImages.Images.SetKeyName(7, "realvista_transportation_jet_plane_32.png")
        Me.LargeImages.Images.SetKeyName(8, "realvista_transportation_postal_truck_32.png")
        Me.LargeImages.Images.SetKeyName(9, "realvista_accounting_collection_account_32.png")
        Me.LargeImages.Images.SetKeyName(10, "Investment 32h.png")
        Me.LargeImages.Images.SetKeyName(11, "beta_accounting_truck_32h.png")
        '
        'colQItem
        '
        Me.colQItem.FieldName = "QItem"
        Me.colQItem.Name = "colQItem"
        Me.colQItem.Visible = True
        Me.colQItem.VisibleIndex = 0
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAssignID, Me.colItemType, Me.colQItem})
        Me.GridView1.GridControl = Me.gridQuickAssign
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colAssignID
        '
        Me.colAssignID.FieldName = "AssignID"
        Me.colAssignID.Name = "colAssignID"
        '
        'colItemType
        '
        Me.colItemType.FieldName = "ItemType"
        Me.colItemType.Name = "colItemType"
        '
        'gridQuickAssign
        '
        Me.gridQuickAssign.DataSource = Me.bsPOQuick
        Me.gridQuickAssign.Location = New System.Drawing.Point(12, 43)
        Me.gridQuickAssign.MainView = Me.GridView1
        Me.gridQuickAssign.Name = "gridQuickAssign"
        Me.gridQuickAssign.Size = New System.Drawing.Size(258, 342)
        Me.gridQuickAssign.TabIndex = 25
        Me.gridQuickAssign.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'bsPOQuick
        '
        Me.bsPOQuick.DataMember = "POQuick"
        Me.bsPOQuick.DataSource = Me.MCBuyDataSet
        '
        'MCBuyDataSet
        '
        Me.MCBuyDataSet.DataSetName = "MCBuyDataSet"
        Me.MCBuyDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblEmployee)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 437)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(512, 22)
        Me.PanelControl2.TabIndex = 29
        '
        'lblEmployee
        '
        Me.lblEmployee.AutoSize = True
        Me.lblEmployee.Location = New System.Drawing.Point(11, 6)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(97, 13)
        Me.lblEmployee.TabIndex = 0
        Me.lblEmployee.Text = "No Current Record"
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblType.ImageIndex = 2
        Me.lblType.ImageList = Me.LargeImages
        Me.lblType.Location = New System.Drawing.Point(15, 6)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(176, 29)
        Me.lblType.TabIndex = 24
        Me.lblType.Text = "       Job Titles"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ImageIndex = 1
        Me.btnCancel.ImageList = Me.LargeImages
        Me.btnCancel.Location = New System.Drawing.Point(411, 391)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(78, 31)
        Me.btnCancel.TabIndex = 28
        Me.btnCancel.Text = "Cancel"
        '
        'dataQuick
        '
        Me.dataQuick.Buttons.Append.Visible = False
        Me.dataQuick.Buttons.CancelEdit.Visible = False
        Me.dataQuick.Buttons.EndEdit.Visible = False
        Me.dataQuick.Buttons.Remove.Visible = False
        Me.dataQuick.DataSource = Me.bsPOQuick
        Me.dataQuick.Location = New System.Drawing.Point(14, 391)
        Me.dataQuick.Name = "dataQuick"
        Me.dataQuick.Size = New System.Drawing.Size(256, 24)
        Me.dataQuick.TabIndex = 26
        Me.dataQuick.Text = "DataNavigator1"
        Me.dataQuick.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.End
        Me.dataQuick.TextStringFormat = "{0} of {1}"
        '
        'colItem
        '
        Me.colItem.FieldName = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.Visible = True
        Me.colItem.VisibleIndex = 0
        '
        'taPOQuick
        '
        Me.taPOQuick.ClearBeforeFill = True
        '
        'smallImages
        '
        Me.smallImages.ImageStream = CType(resources.GetObject("smallImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.smallImages.TransparentColor = System.Drawing.Color.Transparent
        Me.smallImages.Images.SetKeyName(0, "add16h.png")
        Me.smallImages.Images.SetKeyName(1, "Cancel2_16h.png")
        Me.smallImages.Images.SetKeyName(2, "disk_blue16h.png")
        Me.smallImages.Images.SetKeyName(3, "disk_green16h.png")
        '
        'grpRecords
        '
        Me.grpRecords.Controls.Add(Me.btnSave)
        Me.grpRecords.Controls.Add(Me.btnRemove)
        Me.grpRecords.Controls.Add(Me.btnAddNew)
        Me.grpRecords.Location = New System.Drawing.Point(282, 43)
        Me.grpRecords.Name = "grpRecords"
        Me.grpRecords.Size = New System.Drawing.Size(218, 132)
        Me.grpRecords.TabIndex = 30
        Me.grpRecords.Text = "Records"
        '
        'btnSave
        '
        Me.btnSave.ImageIndex = 2
        Me.btnSave.ImageList = Me.smallImages
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(55, 83)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(113, 30)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save Changes"
        '
        'btnRemove
        '
        Me.btnRemove.ImageIndex = 1
        Me.btnRemove.ImageList = Me.smallImages
        Me.btnRemove.Location = New System.Drawing.Point(114, 35)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(92, 29)
        Me.btnRemove.TabIndex = 1
        Me.btnRemove.Text = "Remove"
        '
        'btnAddNew
        '
        Me.btnAddNew.ImageIndex = 0
        Me.btnAddNew.ImageList = Me.smallImages
        Me.btnAddNew.Location = New System.Drawing.Point(16, 34)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(92, 30)
        Me.btnAddNew.TabIndex = 0
        Me.btnAddNew.Text = "Add New"
        '
        'frmPOQuick
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(512, 459)
        Me.Controls.Add(Me.grpRecords)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dataQuick)
        Me.Controls.Add(Me.gridQuickAssign)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPOQuick"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Quick Assign"
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridQuickAssign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsPOQuick, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.grpRecords, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRecords.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LargeImages As System.Windows.Forms.ImageList
    Friend WithEvents colQItem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAssignID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridQuickAssign As DevExpress.XtraGrid.GridControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblEmployee As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dataQuick As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents colItem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bsPOQuick As System.Windows.Forms.BindingSource
    Friend WithEvents MCBuyDataSet As ElleRia.MCBuyDataSet
    Friend WithEvents taPOQuick As ElleRia.MCBuyDataSetTableAdapters.POQuickTableAdapter
    Friend WithEvents smallImages As System.Windows.Forms.ImageList
    Friend WithEvents grpRecords As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddNew As DevExpress.XtraEditors.SimpleButton
End Class
