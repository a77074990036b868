<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShipTo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShipTo))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LargeImages = New System.Windows.Forms.ImageList()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabLookup = New DevExpress.XtraTab.XtraTabPage()
        Me.gridShipTo = New DevExpress.XtraGrid.GridControl()
        Me.bsShipTo = New System.Windows.Forms.BindingSource()
        Me.MCBuyDataSet = New ElleRia.MCBuyDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colUniqueID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tabDetails = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator()
        Me.btnAccept = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.taShipTo = New ElleRia.MCBuyDataSetTableAdapters.ShipToTableAdapter()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabLookup.SuspendLayout()
        CType(Me.gridShipTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsShipTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDetails.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LargeImages
        '
        Me.LargeImages.ImageStream = CType(resources.GetObject("LargeImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LargeImages.TransparentColor = System.Drawing.Color.Transparent
        Me.LargeImages.Images.SetKeyName(0, "Close2_32h.png")
        Me.LargeImages.Images.SetKeyName(1, "CompleteOK2_32h.png")
        Me.LargeImages.Images.SetKeyName(2, "postal_truck_32h.png")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.ImageIndex = 2
        Me.Label1.ImageList = Me.LargeImages
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 29)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "      Ship To Selection"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(11, 44)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabLookup
        Me.XtraTabControl1.Size = New System.Drawing.Size(371, 271)
        Me.XtraTabControl1.TabIndex = 26
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabLookup, Me.tabDetails})
        '
        'tabLookup
        '
        Me.tabLookup.Controls.Add(Me.gridShipTo)
        Me.tabLookup.Name = "tabLookup"
        Me.tabLookup.Size = New System.Drawing.Size(365, 243)
        Me.tabLookup.Text = "Lookup"
        '
        'gridShipTo
        '
        Me.gridShipTo.DataSource = Me.bsShipTo
        Me.gridShipTo.Location = New System.Drawing.Point(25, 14)
        Me.gridShipTo.MainView = Me.GridView1
        Me.gridShipTo.Name = "gridShipTo"
        Me.gridShipTo.Size = New System.Drawing.Size(318, 214)
        Me.gridShipTo.TabIndex = 26
        Me.gridShipTo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'bsShipTo
        '
        Me.bsShipTo.DataMember = "ShipTo"
        Me.bsShipTo.DataSource = Me.MCBuyDataSet
        '
        'MCBuyDataSet
        '
        Me.MCBuyDataSet.DataSetName = "MCBuyDataSet"
        Me.MCBuyDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUniqueID, Me.colDescription, Me.colAddress, Me.colDType})
        Me.GridView1.GridControl = Me.gridShipTo
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colUniqueID
        '
        Me.colUniqueID.FieldName = "UniqueID"
        Me.colUniqueID.Name = "colUniqueID"
        Me.colUniqueID.OptionsColumn.AllowEdit = False
        '
        'colDescription
        '
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.AllowEdit = False
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 0
        '
        'colAddress
        '
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.OptionsColumn.AllowEdit = False
        '
        'colDType
        '
        Me.colDType.FieldName = "DType"
        Me.colDType.Name = "colDType"
        Me.colDType.OptionsColumn.AllowEdit = False
        '
        'tabDetails
        '
        Me.tabDetails.Controls.Add(Me.GroupControl2)
        Me.tabDetails.Controls.Add(Me.GroupControl1)
        Me.tabDetails.Name = "tabDetails"
        Me.tabDetails.Size = New System.Drawing.Size(365, 243)
        Me.tabDetails.Text = "Details"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.txtAddress)
        Me.GroupControl2.Location = New System.Drawing.Point(17, 109)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(329, 116)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Shipping Address"
        '
        'txtAddress
        '
        Me.txtAddress.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsShipTo, "Address", True))
        Me.txtAddress.Location = New System.Drawing.Point(16, 33)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(292, 71)
        Me.txtAddress.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtDescription)
        Me.GroupControl1.Location = New System.Drawing.Point(16, 28)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(330, 61)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Address Description"
        '
        'txtDescription
        '
        Me.txtDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsShipTo, "Description", True))
        Me.txtDescription.Location = New System.Drawing.Point(17, 25)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.MaxLength = 40
        Me.txtDescription.Size = New System.Drawing.Size(292, 20)
        Me.txtDescription.TabIndex = 0
        '
        'DataNavigator1
        '
        Me.DataNavigator1.DataSource = Me.bsShipTo
        Me.DataNavigator1.Location = New System.Drawing.Point(12, 317)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.Size = New System.Drawing.Size(207, 24)
        Me.DataNavigator1.TabIndex = 27
        Me.DataNavigator1.Text = "DataNavigator1"
        '
        'btnAccept
        '
        Me.btnAccept.ImageIndex = 1
        Me.btnAccept.ImageList = Me.LargeImages
        Me.btnAccept.Location = New System.Drawing.Point(28, 351)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(99, 32)
        ToolTipTitleItem1.Text = "Select"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Select and use the current record"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnAccept.SuperTip = SuperToolTip1
        Me.btnAccept.TabIndex = 27
        Me.btnAccept.Text = "Select"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ImageIndex = 0
        Me.btnCancel.ImageList = Me.LargeImages
        Me.btnCancel.Location = New System.Drawing.Point(259, 349)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 32)
        ToolTipTitleItem2.Text = "Cancel"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Cancels and closes this screen"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnCancel.SuperTip = SuperToolTip2
        Me.btnCancel.TabIndex = 28
        Me.btnCancel.Text = "Cancel"
        '
        'taShipTo
        '
        Me.taShipTo.ClearBeforeFill = True
        '
        'frmShipTo
        '
        Me.AcceptButton = Me.btnAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(394, 393)
        Me.ControlBox = False
        Me.Controls.Add(Me.DataNavigator1)
        Me.Controls.Add(Me.btnAccept)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmShipTo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ship To Selection"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabLookup.ResumeLayout(False)
        CType(Me.gridShipTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsShipTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDetails.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LargeImages As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabLookup As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents gridShipTo As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tabDetails As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnAccept As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents bsShipTo As System.Windows.Forms.BindingSource
    Friend WithEvents MCBuyDataSet As ElleRia.MCBuyDataSet
    Friend WithEvents taShipTo As ElleRia.MCBuyDataSetTableAdapters.ShipToTableAdapter
    Friend WithEvents colUniqueID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDType As DevExpress.XtraGrid.Columns.GridColumn
End Class
