<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFaxCover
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
        Me.grpTo = New DevExpress.XtraEditors.GroupControl()
        Me.memoTo = New DevExpress.XtraEditors.MemoEdit()
        Me.btnSelectVendor = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFaxNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAttention = New DevExpress.XtraEditors.TextEdit()
        Me.grpFrom = New DevExpress.XtraEditors.GroupControl()
        Me.memoFrom = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSender = New DevExpress.XtraEditors.TextEdit()
        Me.grpMessage = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.spinPages = New DevExpress.XtraEditors.SpinEdit()
        Me.memoMessage = New DevExpress.XtraEditors.MemoEdit()
        Me.btnPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grpTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTo.SuspendLayout()
        CType(Me.grpFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFrom.SuspendLayout()
        CType(Me.grpMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMessage.SuspendLayout()
        CType(Me.memoTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaxNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttention.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spinPages.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memoMessage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(12, 9)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(220, 29)
        Me.lblHeading.TabIndex = 0
        Me.lblHeading.Text = "Fax Cover Sheet"
        '
        'grpTo
        '
        Me.grpTo.Controls.Add(Me.memoTo)
        Me.grpTo.Controls.Add(Me.btnSelectVendor)
        Me.grpTo.Controls.Add(Me.LabelControl1)
        Me.grpTo.Controls.Add(Me.txtFaxNumber)
        Me.grpTo.Controls.Add(Me.LabelControl2)
        Me.grpTo.Controls.Add(Me.txtAttention)
        Me.grpTo.Location = New System.Drawing.Point(12, 48)
        Me.grpTo.Name = "grpTo"
        Me.grpTo.Size = New System.Drawing.Size(460, 150)
        Me.grpTo.TabIndex = 1
        Me.grpTo.Text = "To"
        '
        'memoTo
        '
        Me.memoTo.Location = New System.Drawing.Point(14, 28)
        Me.memoTo.Name = "memoTo"
        Me.memoTo.Size = New System.Drawing.Size(320, 80)
        Me.memoTo.TabIndex = 0
        '
        'btnSelectVendor
        '
        Me.btnSelectVendor.Location = New System.Drawing.Point(342, 28)
        Me.btnSelectVendor.Name = "btnSelectVendor"
        Me.btnSelectVendor.Size = New System.Drawing.Size(104, 26)
        Me.btnSelectVendor.TabIndex = 1
        Me.btnSelectVendor.Text = "Select Vendor..."
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 121)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Fax number"
        '
        'txtFaxNumber
        '
        Me.txtFaxNumber.Location = New System.Drawing.Point(90, 118)
        Me.txtFaxNumber.Name = "txtFaxNumber"
        Me.txtFaxNumber.Size = New System.Drawing.Size(130, 20)
        Me.txtFaxNumber.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(232, 121)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Attention"
        '
        'txtAttention
        '
        Me.txtAttention.Location = New System.Drawing.Point(296, 118)
        Me.txtAttention.Name = "txtAttention"
        Me.txtAttention.Size = New System.Drawing.Size(150, 20)
        Me.txtAttention.TabIndex = 5
        '
        'grpFrom
        '
        Me.grpFrom.Controls.Add(Me.memoFrom)
        Me.grpFrom.Controls.Add(Me.LabelControl3)
        Me.grpFrom.Controls.Add(Me.txtSender)
        Me.grpFrom.Location = New System.Drawing.Point(12, 206)
        Me.grpFrom.Name = "grpFrom"
        Me.grpFrom.Size = New System.Drawing.Size(460, 130)
        Me.grpFrom.TabIndex = 2
        Me.grpFrom.Text = "From"
        '
        'memoFrom
        '
        Me.memoFrom.Location = New System.Drawing.Point(14, 28)
        Me.memoFrom.Name = "memoFrom"
        Me.memoFrom.Size = New System.Drawing.Size(432, 60)
        Me.memoFrom.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(14, 101)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Sender"
        '
        'txtSender
        '
        Me.txtSender.Location = New System.Drawing.Point(90, 98)
        Me.txtSender.Name = "txtSender"
        Me.txtSender.Size = New System.Drawing.Size(356, 20)
        Me.txtSender.TabIndex = 2
        '
        'grpMessage
        '
        Me.grpMessage.Controls.Add(Me.LabelControl4)
        Me.grpMessage.Controls.Add(Me.txtSubject)
        Me.grpMessage.Controls.Add(Me.LabelControl5)
        Me.grpMessage.Controls.Add(Me.spinPages)
        Me.grpMessage.Controls.Add(Me.memoMessage)
        Me.grpMessage.Location = New System.Drawing.Point(12, 344)
        Me.grpMessage.Name = "grpMessage"
        Me.grpMessage.Size = New System.Drawing.Size(460, 190)
        Me.grpMessage.TabIndex = 3
        Me.grpMessage.Text = "Message"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(14, 31)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Subject"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(90, 28)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(220, 20)
        Me.txtSubject.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(322, 31)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "Pages"
        '
        'spinPages
        '
        Me.spinPages.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinPages.Location = New System.Drawing.Point(362, 28)
        Me.spinPages.Name = "spinPages"
        Me.spinPages.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.spinPages.Properties.IsFloatValue = False
        Me.spinPages.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.spinPages.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spinPages.Size = New System.Drawing.Size(84, 20)
        Me.spinPages.TabIndex = 3
        '
        'memoMessage
        '
        Me.memoMessage.Location = New System.Drawing.Point(14, 58)
        Me.memoMessage.Name = "memoMessage"
        Me.memoMessage.Size = New System.Drawing.Size(432, 118)
        Me.memoMessage.TabIndex = 4
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(163, 544)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(99, 32)
        Me.btnPreview.TabIndex = 4
        Me.btnPreview.Text = "Preview"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(268, 544)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(99, 32)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "Print"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(373, 544)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 32)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Close"
        '
        'frmFaxCover
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(484, 588)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.grpTo)
        Me.Controls.Add(Me.grpFrom)
        Me.Controls.Add(Me.grpMessage)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFaxCover"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fax Cover Sheet"
        CType(Me.grpTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTo.ResumeLayout(False)
        CType(Me.grpFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFrom.ResumeLayout(False)
        CType(Me.grpMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMessage.ResumeLayout(False)
        CType(Me.memoTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaxNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttention.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinPages.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memoMessage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents grpTo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents memoTo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnSelectVendor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFaxNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAttention As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpFrom As DevExpress.XtraEditors.GroupControl
    Friend WithEvents memoFrom As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSender As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpMessage As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spinPages As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents memoMessage As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
