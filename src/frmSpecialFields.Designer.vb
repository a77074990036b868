<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpecialFields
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
        Me.bsSpecial = New System.Windows.Forms.BindingSource()
        Me.MCBuyDataSet = New ElleRia.MCBuyDataSet()
        Me.taSpecial = New ElleRia.MCBuyDataSetTableAdapters.SpecialTableAdapter()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGroupName = New DevExpress.XtraEditors.TextEdit()
        Me.grpFields = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTitle1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtField1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTitle2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtField2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTitle3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtField3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTitle4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtField4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTitle5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtField5 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTitle6 = New DevExpress.XtraEditors.TextEdit()
        Me.txtField6 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTitle7 = New DevExpress.XtraEditors.TextEdit()
        Me.txtField7 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTitle8 = New DevExpress.XtraEditors.TextEdit()
        Me.txtField8 = New DevExpress.XtraEditors.TextEdit()
        Me.ckPrintList = New DevExpress.XtraEditors.CheckEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.bsSpecial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFields, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFields.SuspendLayout()
        CType(Me.txtGroupName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitle3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitle4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitle5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitle6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitle7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitle8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrintList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'taSpecial
        '
        Me.taSpecial.ClearBeforeFill = True
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Group Name"
        '
        'txtGroupName
        '
        Me.txtGroupName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "GroupName", True))
        Me.txtGroupName.Location = New System.Drawing.Point(100, 13)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Size = New System.Drawing.Size(372, 20)
        Me.txtGroupName.TabIndex = 1
        '
        'grpFields
        '
        Me.grpFields.Controls.Add(Me.LabelControl2)
        Me.grpFields.Controls.Add(Me.LabelControl3)
        Me.grpFields.Controls.Add(Me.txtTitle1)
        Me.grpFields.Controls.Add(Me.txtField1)
        Me.grpFields.Controls.Add(Me.txtTitle2)
        Me.grpFields.Controls.Add(Me.txtField2)
        Me.grpFields.Controls.Add(Me.txtTitle3)
        Me.grpFields.Controls.Add(Me.txtField3)
        Me.grpFields.Controls.Add(Me.txtTitle4)
        Me.grpFields.Controls.Add(Me.txtField4)
        Me.grpFields.Controls.Add(Me.txtTitle5)
        Me.grpFields.Controls.Add(Me.txtField5)
        Me.grpFields.Controls.Add(Me.txtTitle6)
        Me.grpFields.Controls.Add(Me.txtField6)
        Me.grpFields.Controls.Add(Me.txtTitle7)
        Me.grpFields.Controls.Add(Me.txtField7)
        Me.grpFields.Controls.Add(Me.txtTitle8)
        Me.grpFields.Controls.Add(Me.txtField8)
        Me.grpFields.Location = New System.Drawing.Point(12, 44)
        Me.grpFields.Name = "grpFields"
        Me.grpFields.Size = New System.Drawing.Size(460, 276)
        Me.grpFields.TabIndex = 2
        Me.grpFields.Text = "Special Fields"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 28)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(150, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Title"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(184, 28)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(150, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Value"
        '
        'txtTitle1
        '
        Me.txtTitle1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title1", True))
        Me.txtTitle1.Location = New System.Drawing.Point(14, 46)
        Me.txtTitle1.Name = "txtTitle1"
        Me.txtTitle1.Size = New System.Drawing.Size(160, 20)
        Me.txtTitle1.TabIndex = 2
        '
        'txtField1
        '
        Me.txtField1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field1", True))
        Me.txtField1.Location = New System.Drawing.Point(184, 46)
        Me.txtField1.Name = "txtField1"
        Me.txtField1.Size = New System.Drawing.Size(260, 20)
        Me.txtField1.TabIndex = 3
        '
        'txtTitle2
        '
        Me.txtTitle2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title2", True))
        Me.txtTitle2.Location = New System.Drawing.Point(14, 74)
        Me.txtTitle2.Name = "txtTitle2"
        Me.txtTitle2.Size = New System.Drawing.Size(160, 20)
        Me.txtTitle2.TabIndex = 4
        '
        'txtField2
        '
        Me.txtField2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field2", True))
        Me.txtField2.Location = New System.Drawing.Point(184, 74)
        Me.txtField2.Name = "txtField2"
        Me.txtField2.Size = New System.Drawing.Size(260, 20)
        Me.txtField2.TabIndex = 5
        '
        'txtTitle3
        '
        Me.txtTitle3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title3", True))
        Me.txtTitle3.Location = New System.Drawing.Point(14, 102)
        Me.txtTitle3.Name = "txtTitle3"
        Me.txtTitle3.Size = New System.Drawing.Size(160, 20)
        Me.txtTitle3.TabIndex = 6
        '
        'txtField3
        '
        Me.txtField3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field3", True))
        Me.txtField3.Location = New System.Drawing.Point(184, 102)
        Me.txtField3.Name = "txtField3"
        Me.txtField3.Size = New System.Drawing.Size(260, 20)
        Me.txtField3.TabIndex = 7
        '
        'txtTitle4
        '
        Me.txtTitle4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title4", True))
        Me.txtTitle4.Location = New System.Drawing.Point(14, 130)
        Me.txtTitle4.Name = "txtTitle4"
        Me.txtTitle4.Size = New System.Drawing.Size(160, 20)
        Me.txtTitle4.TabIndex = 8
        '
        'txtField4
        '
        Me.txtField4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field4", True))
        Me.txtField4.Location = New System.Drawing.Point(184, 130)
        Me.txtField4.Name = "txtField4"
        Me.txtField4.Size = New System.Drawing.Size(260, 20)
        Me.txtField4.TabIndex = 9
        '
        'txtTitle5
        '
        Me.txtTitle5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title5", True))
        Me.txtTitle5.Location = New System.Drawing.Point(14, 158)
        Me.txtTitle5.Name = "txtTitle5"
        Me.txtTitle5.Size = New System.Drawing.Size(160, 20)
        Me.txtTitle5.TabIndex = 10
        '
        'txtField5
        '
        Me.txtField5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field5", True))
        Me.txtField5.Location = New System.Drawing.Point(184, 158)
        Me.txtField5.Name = "txtField5"
        Me.txtField5.Size = New System.Drawing.Size(260, 20)
        Me.txtField5.TabIndex = 11
        '
        'txtTitle6
        '
        Me.txtTitle6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title6", True))
        Me.txtTitle6.Location = New System.Drawing.Point(14, 186)
        Me.txtTitle6.Name = "txtTitle6"
        Me.txtTitle6.Size = New System.Drawing.Size(160, 20)
        Me.txtTitle6.TabIndex = 12
        '
        'txtField6
        '
        Me.txtField6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field6", True))
        Me.txtField6.Location = New System.Drawing.Point(184, 186)
        Me.txtField6.Name = "txtField6"
        Me.txtField6.Size = New System.Drawing.Size(260, 20)
        Me.txtField6.TabIndex = 13
        '
        'txtTitle7
        '
        Me.txtTitle7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title7", True))
        Me.txtTitle7.Location = New System.Drawing.Point(14, 214)
        Me.txtTitle7.Name = "txtTitle7"
        Me.txtTitle7.Size = New System.Drawing.Size(160, 20)
        Me.txtTitle7.TabIndex = 14
        '
        'txtField7
        '
        Me.txtField7.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field7", True))
        Me.txtField7.Location = New System.Drawing.Point(184, 214)
        Me.txtField7.Name = "txtField7"
        Me.txtField7.Size = New System.Drawing.Size(260, 20)
        Me.txtField7.TabIndex = 15
        '
        'txtTitle8
        '
        Me.txtTitle8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Title8", True))
        Me.txtTitle8.Location = New System.Drawing.Point(14, 242)
        Me.txtTitle8.Name = "txtTitle8"
        Me.txtTitle8.Size = New System.Drawing.Size(160, 20)
        Me.txtTitle8.TabIndex = 16
        '
        'txtField8
        '
        Me.txtField8.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsSpecial, "Field8", True))
        Me.txtField8.Location = New System.Drawing.Point(184, 242)
        Me.txtField8.Name = "txtField8"
        Me.txtField8.Size = New System.Drawing.Size(260, 20)
        Me.txtField8.TabIndex = 17
        '
        'ckPrintList
        '
        Me.ckPrintList.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.bsSpecial, "PrintList", True))
        Me.ckPrintList.Location = New System.Drawing.Point(12, 330)
        Me.ckPrintList.Name = "ckPrintList"
        Me.ckPrintList.Properties.Caption = "Print these fields on the document"
        Me.ckPrintList.Size = New System.Drawing.Size(250, 19)
        Me.ckPrintList.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(268, 360)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(99, 32)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(373, 360)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 32)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'frmSpecialFields
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(484, 404)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtGroupName)
        Me.Controls.Add(Me.grpFields)
        Me.Controls.Add(Me.ckPrintList)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpecialFields"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Manage Special Fields"
        CType(Me.bsSpecial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MCBuyDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFields.ResumeLayout(False)
        CType(Me.txtGroupName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitle3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitle4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitle5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitle6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitle7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitle8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrintList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bsSpecial As System.Windows.Forms.BindingSource
    Friend WithEvents MCBuyDataSet As ElleRia.MCBuyDataSet
    Friend WithEvents taSpecial As ElleRia.MCBuyDataSetTableAdapters.SpecialTableAdapter
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpFields As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGroupName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitle1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtField1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitle2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtField2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitle3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtField3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitle4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtField4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitle5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtField5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitle6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtField6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitle7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtField7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitle8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtField8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ckPrintList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
