<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceiveItem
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
        Me.grpItem = New DevExpress.XtraEditors.GroupControl()
        Me.txtItemDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOrdered = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPreviouslyReceived = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.spinReceiving = New DevExpress.XtraEditors.SpinEdit()
        Me.grpCosts = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPartsDBCost = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPOCosts = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.calNewCosts = New DevExpress.XtraEditors.CalcEdit()
        Me.ckUpdateCosts = New DevExpress.XtraEditors.CheckEdit()
        Me.ckAverageCosts = New DevExpress.XtraEditors.CheckEdit()
        Me.btnAccept = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpItem.SuspendLayout()
        CType(Me.grpCosts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCosts.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpItem
        '
        Me.grpItem.Controls.Add(Me.txtItemDescription)
        Me.grpItem.Controls.Add(Me.LabelControl1)
        Me.grpItem.Controls.Add(Me.txtOrdered)
        Me.grpItem.Controls.Add(Me.LabelControl2)
        Me.grpItem.Controls.Add(Me.txtPreviouslyReceived)
        Me.grpItem.Controls.Add(Me.LabelControl3)
        Me.grpItem.Controls.Add(Me.spinReceiving)
        Me.grpItem.Location = New System.Drawing.Point(12, 12)
        Me.grpItem.Name = "grpItem"
        Me.grpItem.Size = New System.Drawing.Size(380, 110)
        Me.grpItem.TabIndex = 0
        Me.grpItem.Text = "Item Being Received"
        '
        'txtItemDescription
        '
        Me.txtItemDescription.Location = New System.Drawing.Point(12, 28)
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.txtItemDescription.Properties.ReadOnly = True
        Me.txtItemDescription.Size = New System.Drawing.Size(356, 20)
        Me.txtItemDescription.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 58)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Ordered"
        '
        'txtOrdered
        '
        Me.txtOrdered.Location = New System.Drawing.Point(12, 76)
        Me.txtOrdered.Name = "txtOrdered"
        Me.txtOrdered.Properties.ReadOnly = True
        Me.txtOrdered.Size = New System.Drawing.Size(80, 20)
        Me.txtOrdered.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(110, 58)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Previously Received"
        '
        'txtPreviouslyReceived
        '
        Me.txtPreviouslyReceived.Location = New System.Drawing.Point(110, 76)
        Me.txtPreviouslyReceived.Name = "txtPreviouslyReceived"
        Me.txtPreviouslyReceived.Properties.ReadOnly = True
        Me.txtPreviouslyReceived.Size = New System.Drawing.Size(80, 20)
        Me.txtPreviouslyReceived.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(240, 58)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Receiving Now"
        '
        'spinReceiving
        '
        Me.spinReceiving.EditValue = 0
        Me.spinReceiving.Location = New System.Drawing.Point(240, 76)
        Me.spinReceiving.Name = "spinReceiving"
        Me.spinReceiving.Properties.IsFloatValue = False
        Me.spinReceiving.Properties.MinValue = 0
        Me.spinReceiving.Size = New System.Drawing.Size(100, 20)
        Me.spinReceiving.TabIndex = 6
        '
        'grpCosts
        '
        Me.grpCosts.Controls.Add(Me.LabelControl4)
        Me.grpCosts.Controls.Add(Me.txtPartsDBCost)
        Me.grpCosts.Controls.Add(Me.LabelControl5)
        Me.grpCosts.Controls.Add(Me.txtPOCosts)
        Me.grpCosts.Controls.Add(Me.LabelControl6)
        Me.grpCosts.Controls.Add(Me.calNewCosts)
        Me.grpCosts.Controls.Add(Me.ckUpdateCosts)
        Me.grpCosts.Controls.Add(Me.ckAverageCosts)
        Me.grpCosts.Location = New System.Drawing.Point(12, 130)
        Me.grpCosts.Name = "grpCosts"
        Me.grpCosts.Size = New System.Drawing.Size(380, 110)
        Me.grpCosts.TabIndex = 1
        Me.grpCosts.Text = "Unit Costs"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 28)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Inventory Cost"
        '
        'txtPartsDBCost
        '
        Me.txtPartsDBCost.Location = New System.Drawing.Point(12, 46)
        Me.txtPartsDBCost.Name = "txtPartsDBCost"
        Me.txtPartsDBCost.Properties.ReadOnly = True
        Me.txtPartsDBCost.Size = New System.Drawing.Size(100, 20)
        Me.txtPartsDBCost.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(130, 28)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "PO Cost"
        '
        'txtPOCosts
        '
        Me.txtPOCosts.Location = New System.Drawing.Point(130, 46)
        Me.txtPOCosts.Name = "txtPOCosts"
        Me.txtPOCosts.Properties.ReadOnly = True
        Me.txtPOCosts.Size = New System.Drawing.Size(100, 20)
        Me.txtPOCosts.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(248, 28)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "New Cost"
        '
        'calNewCosts
        '
        Me.calNewCosts.Location = New System.Drawing.Point(248, 46)
        Me.calNewCosts.Name = "calNewCosts"
        Me.calNewCosts.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calNewCosts.Size = New System.Drawing.Size(120, 20)
        Me.calNewCosts.TabIndex = 5
        '
        'ckUpdateCosts
        '
        Me.ckUpdateCosts.EditValue = True
        Me.ckUpdateCosts.Location = New System.Drawing.Point(12, 78)
        Me.ckUpdateCosts.Name = "ckUpdateCosts"
        Me.ckUpdateCosts.Properties.Caption = "Update inventory cost"
        Me.ckUpdateCosts.Size = New System.Drawing.Size(160, 19)
        Me.ckUpdateCosts.TabIndex = 6
        '
        'ckAverageCosts
        '
        Me.ckAverageCosts.Location = New System.Drawing.Point(190, 78)
        Me.ckAverageCosts.Name = "ckAverageCosts"
        Me.ckAverageCosts.Properties.Caption = "Average with inventory cost"
        Me.ckAverageCosts.Size = New System.Drawing.Size(180, 19)
        Me.ckAverageCosts.TabIndex = 7
        '
        'btnAccept
        '
        Me.btnAccept.ImageIndex = 1
        Me.btnAccept.Location = New System.Drawing.Point(12, 252)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(110, 32)
        Me.btnAccept.TabIndex = 2
        Me.btnAccept.Text = "Receive"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(282, 252)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 32)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Skip"
        '
        'frmReceiveItem
        '
        Me.AcceptButton = Me.btnAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(404, 296)
        Me.Controls.Add(Me.grpItem)
        Me.Controls.Add(Me.grpCosts)
        Me.Controls.Add(Me.btnAccept)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReceiveItem"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive Item"
        CType(Me.grpItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpItem.ResumeLayout(False)
        CType(Me.grpCosts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCosts.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpItem As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtItemDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOrdered As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPreviouslyReceived As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents spinReceiving As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents grpCosts As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPartsDBCost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPOCosts As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calNewCosts As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents ckUpdateCosts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ckAverageCosts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnAccept As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
