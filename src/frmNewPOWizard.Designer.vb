<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewPOWizard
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
        Me.lblStep = New DevExpress.XtraEditors.LabelControl()
        Me.pnlType = New DevExpress.XtraEditors.PanelControl()
        Me.radioDocType = New DevExpress.XtraEditors.RadioGroup()
        Me.pnlVendor = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVendor = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRequester = New DevExpress.XtraEditors.ButtonEdit()
        Me.pnlDates = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dateCreated = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.dateRequired = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cboPriority = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnBack = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFinish = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.pnlType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlType.SuspendLayout()
        CType(Me.pnlVendor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVendor.SuspendLayout()
        CType(Me.pnlDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDates.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblStep
        '
        Me.lblStep.Location = New System.Drawing.Point(12, 12)
        Me.lblStep.Name = "lblStep"
        Me.lblStep.Size = New System.Drawing.Size(360, 13)
        Me.lblStep.TabIndex = 0
        Me.lblStep.Text = "Step 1 of 3: Document Type"
        '
        'pnlType
        '
        Me.pnlType.Controls.Add(Me.radioDocType)
        Me.pnlType.Location = New System.Drawing.Point(12, 36)
        Me.pnlType.Name = "pnlType"
        Me.pnlType.Size = New System.Drawing.Size(360, 140)
        Me.pnlType.TabIndex = 1
        '
        'radioDocType
        '
        Me.radioDocType.Location = New System.Drawing.Point(12, 12)
        Me.radioDocType.Name = "radioDocType"
        Me.radioDocType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Purchase Requisition"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Purchase Order")})
        Me.radioDocType.Size = New System.Drawing.Size(336, 116)
        Me.radioDocType.TabIndex = 0
        '
        'pnlVendor
        '
        Me.pnlVendor.Controls.Add(Me.LabelControl1)
        Me.pnlVendor.Controls.Add(Me.txtVendor)
        Me.pnlVendor.Controls.Add(Me.LabelControl2)
        Me.pnlVendor.Controls.Add(Me.txtRequester)
        Me.pnlVendor.Location = New System.Drawing.Point(12, 36)
        Me.pnlVendor.Name = "pnlVendor"
        Me.pnlVendor.Size = New System.Drawing.Size(360, 140)
        Me.pnlVendor.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(200, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Vendor"
        '
        'txtVendor
        '
        Me.txtVendor.Location = New System.Drawing.Point(12, 32)
        Me.txtVendor.Name = "txtVendor"
        Me.txtVendor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtVendor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtVendor.Size = New System.Drawing.Size(336, 20)
        Me.txtVendor.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 70)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(200, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Requested By"
        '
        'txtRequester
        '
        Me.txtRequester.Location = New System.Drawing.Point(12, 88)
        Me.txtRequester.Name = "txtRequester"
        Me.txtRequester.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtRequester.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtRequester.Size = New System.Drawing.Size(336, 20)
        Me.txtRequester.TabIndex = 3
        '
        'pnlDates
        '
        Me.pnlDates.Controls.Add(Me.LabelControl3)
        Me.pnlDates.Controls.Add(Me.dateCreated)
        Me.pnlDates.Controls.Add(Me.LabelControl4)
        Me.pnlDates.Controls.Add(Me.dateRequired)
        Me.pnlDates.Controls.Add(Me.LabelControl5)
        Me.pnlDates.Controls.Add(Me.cboPriority)
        Me.pnlDates.Location = New System.Drawing.Point(12, 36)
        Me.pnlDates.Name = "pnlDates"
        Me.pnlDates.Size = New System.Drawing.Size(360, 140)
        Me.pnlDates.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 16)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Document Date"
        '
        'dateCreated
        '
        Me.dateCreated.Location = New System.Drawing.Point(150, 12)
        Me.dateCreated.Name = "dateCreated"
        Me.dateCreated.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateCreated.Size = New System.Drawing.Size(150, 20)
        Me.dateCreated.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 56)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Date Required"
        '
        'dateRequired
        '
        Me.dateRequired.Location = New System.Drawing.Point(150, 52)
        Me.dateRequired.Name = "dateRequired"
        Me.dateRequired.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateRequired.Size = New System.Drawing.Size(150, 20)
        Me.dateRequired.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 96)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "Priority"
        '
        'cboPriority
        '
        Me.cboPriority.Location = New System.Drawing.Point(150, 92)
        Me.cboPriority.Name = "cboPriority"
        Me.cboPriority.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPriority.Properties.Items.AddRange(New Object() {"Urgent", "High", "Normal", "Low"})
        Me.cboPriority.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboPriority.Size = New System.Drawing.Size(150, 20)
        Me.cboPriority.TabIndex = 5
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(12, 188)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(80, 28)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "< Back"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(98, 188)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(80, 28)
        Me.btnNext.TabIndex = 5
        Me.btnNext.Text = "Next >"
        '
        'btnFinish
        '
        Me.btnFinish.Location = New System.Drawing.Point(200, 188)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(80, 28)
        Me.btnFinish.TabIndex = 6
        Me.btnFinish.Text = "Finish"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(292, 188)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'frmNewPOWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(384, 228)
        Me.Controls.Add(Me.lblStep)
        Me.Controls.Add(Me.pnlType)
        Me.Controls.Add(Me.pnlVendor)
        Me.Controls.Add(Me.pnlDates)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewPOWizard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Purchase Document"
        CType(Me.pnlType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlType.ResumeLayout(False)
        CType(Me.pnlVendor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVendor.ResumeLayout(False)
        CType(Me.pnlDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblStep As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlType As DevExpress.XtraEditors.PanelControl
    Friend WithEvents radioDocType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents pnlVendor As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVendor As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRequester As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents pnlDates As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dateCreated As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dateRequired As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPriority As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFinish As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
