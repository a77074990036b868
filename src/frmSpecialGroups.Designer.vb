<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpecialGroups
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
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.gridGroups = New DevExpress.XtraGrid.GridControl()
        Me.bsSpecial = New System.Windows.Forms.BindingSource()
        Me.MCBuyDataSet = New ElleRia.MCBuyDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colGroupName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTitle8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dataGroups = New DevExpress.XtraEditors.DataNavigator()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.taSpecial = New ElleRia.MCBuyDataSetTableAdapters.SpecialTableAdapter()
        CType(Me.gridGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsSpecial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(12, 9)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(300, 29)
        Me.lblHeading.TabIndex = 0
        Me.lblHeading.Text = "Special Field Groups"
        '
        'gridGroups
        '
        Me.gridGroups.DataSource = Me.bsSpecial
        Me.gridGroups.Location = New System.Drawing.Point(12, 48)
        Me.gridGroups.MainView = Me.GridView1
        Me.gridGroups.Name = "gridGroups"
        Me.gridGroups.Size = New System.Drawing.Size(860, 300)
        Me.gridGroups.TabIndex = 1
        Me.gridGroups.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'bsSpecial
        '
        Me.bsSpecial.DataMember = "Special"
        Me.bsSpecial.DataSource = Me.MCBuyDataSet
        '
        'MCBuyDataSet
        '
        Me.MCBuyDataSet.DataSetName = "MCBuyDataSet"
        Me.MCBuyDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGroupName, Me.colTitle1, Me.colTitle2, Me.colTitle3, Me.colTitle4, Me.colTitle5, Me.colTitle6, Me.colTitle7, Me.colTitle8})
        Me.GridView1.GridControl = Me.gridGroups
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colGroupName
        '
        Me.colGroupName.Caption = "Group Name"
        Me.colGroupName.FieldName = "GroupName"
        Me.colGroupName.Name = "colGroupName"
        Me.colGroupName.Visible = True
        Me.colGroupName.VisibleIndex = 0
        Me.colGroupName.Width = 130
        '
        'colTitle1
        '
        Me.colTitle1.Caption = "Title 1"
        Me.colTitle1.FieldName = "Title1"
        Me.colTitle1.Name = "colTitle1"
        Me.colTitle1.Visible = True
        Me.colTitle1.VisibleIndex = 1
        Me.colTitle1.Width = 90
        '
        'colTitle2
        '
        Me.colTitle2.Caption = "Title 2"
        Me.colTitle2.FieldName = "Title2"
        Me.colTitle2.Name = "colTitle2"
        Me.colTitle2.Visible = True
        Me.colTitle2.VisibleIndex = 2
        Me.colTitle2.Width = 90
        '
        'colTitle3
        '
        Me.colTitle3.Caption = "Title 3"
        Me.colTitle3.FieldName = "Title3"
        Me.colTitle3.Name = "colTitle3"
        Me.colTitle3.Visible = True
        Me.colTitle3.VisibleIndex = 3
        Me.colTitle3.Width = 90
        '
        'colTitle4
        '
        Me.colTitle4.Caption = "Title 4"
        Me.colTitle4.FieldName = "Title4"
        Me.colTitle4.Name = "colTitle4"
        Me.colTitle4.Visible = True
        Me.colTitle4.VisibleIndex = 4
        Me.colTitle4.Width = 90
        '
        'colTitle5
        '
        Me.colTitle5.Caption = "Title 5"
        Me.colTitle5.FieldName = "Title5"
        Me.colTitle5.Name = "colTitle5"
        Me.colTitle5.Visible = True
        Me.colTitle5.VisibleIndex = 5
        Me.colTitle5.Width = 90
        '
        'colTitle6
        '
        Me.colTitle6.Caption = "Title 6"
        Me.colTitle6.FieldName = "Title6"
        Me.colTitle6.Name = "colTitle6"
        Me.colTitle6.Visible = True
        Me.colTitle6.VisibleIndex = 6
        Me.colTitle6.Width = 90
        '
        'colTitle7
        '
        Me.colTitle7.Caption = "Title 7"
        Me.colTitle7.FieldName = "Title7"
        Me.colTitle7.Name = "colTitle7"
        Me.colTitle7.Visible = True
        Me.colTitle7.VisibleIndex = 7
        Me.colTitle7.Width = 90
        '
        'colTitle8
        '
        Me.colTitle8.Caption = "Title 8"
        Me.colTitle8.FieldName = "Title8"
        Me.colTitle8.Name = "colTitle8"
        Me.colTitle8.Visible = True
        Me.colTitle8.VisibleIndex = 8
        Me.colTitle8.Width = 90
        '
        'dataGroups
        '
        Me.dataGroups.DataSource = Me.bsSpecial
        Me.dataGroups.Location = New System.Drawing.Point(12, 354)
        Me.dataGroups.Name = "dataGroups"
        Me.dataGroups.Size = New System.Drawing.Size(300, 24)
        Me.dataGroups.TabIndex = 2
        Me.dataGroups.Text = "dataGroups"
        Me.dataGroups.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.End
        Me.dataGroups.TextStringFormat = "Group {0} of {1}"
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(668, 388)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(99, 32)
        Me.btnSelect.TabIndex = 3
        Me.btnSelect.Text = "Select"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(773, 388)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 32)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Close"
        '
        'taSpecial
        '
        Me.taSpecial.ClearBeforeFill = True
        '
        'frmSpecialGroups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(884, 432)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.gridGroups)
        Me.Controls.Add(Me.dataGroups)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpecialGroups"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Special Field Groups"
        CType(Me.gridGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsSpecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents gridGroups As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colGroupName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTitle8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dataGroups As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bsSpecial As System.Windows.Forms.BindingSource
    Friend WithEvents MCBuyDataSet As ElleRia.MCBuyDataSet
    Friend WithEvents taSpecial As ElleRia.MCBuyDataSetTableAdapters.SpecialTableAdapter
End Class
