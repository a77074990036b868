<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOWizard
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
        Me.lblReportName = New System.Windows.Forms.Label()
        Me.grpDates = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cboDateType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ckAllDates = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dateStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dateEnd = New DevExpress.XtraEditors.DateEdit()
        Me.grpDocuments = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cboPOTypes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cboStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVendor = New DevExpress.XtraEditors.ButtonEdit()
        Me.groupSort = New DevExpress.XtraEditors.GroupControl()
        Me.cboSortBy = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnAccept = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grpDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDates.SuspendLayout()
        CType(Me.cboDateType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAllDates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDocuments.SuspendLayout()
        CType(Me.cboPOTypes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVendor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupSort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupSort.SuspendLayout()
        CType(Me.cboSortBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblReportName
        '
        Me.lblReportName.AutoSize = True
        Me.lblReportName.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportName.Location = New System.Drawing.Point(12, 9)
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Size = New System.Drawing.Size(300, 29)
        Me.lblReportName.TabIndex = 0
        Me.lblReportName.Text = "Purchasing Wizard"
        '
        'grpDates
        '
        Me.grpDates.Controls.Add(Me.LabelControl1)
        Me.grpDates.Controls.Add(Me.cboDateType)
        Me.grpDates.Controls.Add(Me.ckAllDates)
        Me.grpDates.Controls.Add(Me.LabelControl2)
        Me.grpDates.Controls.Add(Me.dateStart)
        Me.grpDates.Controls.Add(Me.LabelControl3)
        Me.grpDates.Controls.Add(Me.dateEnd)
        Me.grpDates.Location = New System.Drawing.Point(12, 48)
        Me.grpDates.Name = "grpDates"
        Me.grpDates.Size = New System.Drawing.Size(400, 112)
        Me.grpDates.TabIndex = 1
        Me.grpDates.Text = "Date Range"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 31)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Date"
        '
        'cboDateType
        '
        Me.cboDateType.EditValue = "Document Date"
        Me.cboDateType.Location = New System.Drawing.Point(80, 28)
        Me.cboDateType.Name = "cboDateType"
        Me.cboDateType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDateType.Properties.Items.AddRange(New Object() {"Document Date", "Date Required", "Date Promised", "Date Ordered", "Date Completed", "Date Paid"})
        Me.cboDateType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboDateType.Size = New System.Drawing.Size(160, 20)
        Me.cboDateType.TabIndex = 1
        '
        'ckAllDates
        '
        Me.ckAllDates.Location = New System.Drawing.Point(252, 29)
        Me.ckAllDates.Name = "ckAllDates"
        Me.ckAllDates.Properties.Caption = "Include All Dates"
        Me.ckAllDates.Size = New System.Drawing.Size(140, 19)
        Me.ckAllDates.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 71)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "From"
        '
        'dateStart
        '
        Me.dateStart.Location = New System.Drawing.Point(80, 68)
        Me.dateStart.Name = "dateStart"
        Me.dateStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateStart.Size = New System.Drawing.Size(120, 20)
        Me.dateStart.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(220, 71)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "To"
        '
        'dateEnd
        '
        Me.dateEnd.Location = New System.Drawing.Point(256, 68)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateEnd.Size = New System.Drawing.Size(120, 20)
        Me.dateEnd.TabIndex = 6
        '
        'grpDocuments
        '
        Me.grpDocuments.Controls.Add(Me.LabelControl4)
        Me.grpDocuments.Controls.Add(Me.cboPOTypes)
        Me.grpDocuments.Controls.Add(Me.LabelControl5)
        Me.grpDocuments.Controls.Add(Me.cboStatus)
        Me.grpDocuments.Controls.Add(Me.LabelControl6)
        Me.grpDocuments.Controls.Add(Me.txtVendor)
        Me.grpDocuments.Location = New System.Drawing.Point(12, 170)
        Me.grpDocuments.Name = "grpDocuments"
        Me.grpDocuments.Size = New System.Drawing.Size(400, 112)
        Me.grpDocuments.TabIndex = 2
        Me.grpDocuments.Text = "Documents"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(14, 31)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Type"
        '
        'cboPOTypes
        '
        Me.cboPOTypes.EditValue = "All Documents"
        Me.cboPOTypes.Location = New System.Drawing.Point(80, 28)
        Me.cboPOTypes.Name = "cboPOTypes"
        Me.cboPOTypes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPOTypes.Properties.Items.AddRange(New Object() {"Requisitions", "Purchase Orders", "All Documents"})
        Me.cboPOTypes.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPOTypes.Size = New System.Drawing.Size(296, 20)
        Me.cboPOTypes.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(14, 57)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "Status"
        '
        'cboStatus
        '
        Me.cboStatus.EditValue = "All Statuses"
        Me.cboStatus.Location = New System.Drawing.Point(80, 54)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStatus.Properties.Items.AddRange(New Object() {"All Statuses", "Open (not Completed or Canceled)", "On Hold", "Waiting Approval", "On Order", "Completed", "Canceled"})
        Me.cboStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboStatus.Size = New System.Drawing.Size(296, 20)
        Me.cboStatus.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(14, 83)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "Vendor"
        '
        'txtVendor
        '
        Me.txtVendor.EditValue = "All Vendors"
        Me.txtVendor.Location = New System.Drawing.Point(80, 80)
        Me.txtVendor.Name = "txtVendor"
        Me.txtVendor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txtVendor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtVendor.Size = New System.Drawing.Size(296, 20)
        Me.txtVendor.TabIndex = 5
        '
        'groupSort
        '
        Me.groupSort.Controls.Add(Me.cboSortBy)
        Me.groupSort.Location = New System.Drawing.Point(12, 292)
        Me.groupSort.Name = "groupSort"
        Me.groupSort.Size = New System.Drawing.Size(400, 60)
        Me.groupSort.TabIndex = 3
        Me.groupSort.Text = "Sort By"
        '
        'cboSortBy
        '
        Me.cboSortBy.EditValue = "Date"
        Me.cboSortBy.Location = New System.Drawing.Point(80, 28)
        Me.cboSortBy.Name = "cboSortBy"
        Me.cboSortBy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSortBy.Properties.Items.AddRange(New Object() {"Date", "Vendor", "Status", "Classification", "Department", "Project", "Cost Center", "Requester"})
        Me.cboSortBy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSortBy.Size = New System.Drawing.Size(296, 20)
        Me.cboSortBy.TabIndex = 0
        '
        'btnAccept
        '
        Me.btnAccept.Location = New System.Drawing.Point(208, 364)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(99, 32)
        Me.btnAccept.TabIndex = 4
        Me.btnAccept.Text = "Accept"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(313, 364)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 32)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'frmPOWizard
        '
        Me.AcceptButton = Me.btnAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(424, 408)
        Me.Controls.Add(Me.lblReportName)
        Me.Controls.Add(Me.grpDates)
        Me.Controls.Add(Me.grpDocuments)
        Me.Controls.Add(Me.groupSort)
        Me.Controls.Add(Me.btnAccept)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPOWizard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Purchasing Wizard"
        CType(Me.grpDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDates.ResumeLayout(False)
        CType(Me.cboDateType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAllDates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDocuments.ResumeLayout(False)
        CType(Me.cboPOTypes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVendor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupSort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupSort.ResumeLayout(False)
        CType(Me.cboSortBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblReportName As System.Windows.Forms.Label
    Friend WithEvents grpDates As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboDateType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ckAllDates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dateStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dateEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grpDocuments As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPOTypes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboStatus As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVendor As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents groupSort As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cboSortBy As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnAccept As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
