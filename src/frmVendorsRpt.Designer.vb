<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVendorsRpt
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
        Me.grpVendor = New DevExpress.XtraEditors.GroupControl()
        Me.txtVendor = New DevExpress.XtraEditors.TextEdit()
        Me.btnSelectVendor = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAllVendors = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAccept = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grpVendor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVendor.SuspendLayout()
        CType(Me.txtVendor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(12, 9)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(200, 29)
        Me.lblHeading.TabIndex = 0
        Me.lblHeading.Text = "Vendor Report"
        '
        'grpVendor
        '
        Me.grpVendor.Controls.Add(Me.txtVendor)
        Me.grpVendor.Controls.Add(Me.btnSelectVendor)
        Me.grpVendor.Controls.Add(Me.btnAllVendors)
        Me.grpVendor.Location = New System.Drawing.Point(12, 48)
        Me.grpVendor.Name = "grpVendor"
        Me.grpVendor.Size = New System.Drawing.Size(360, 92)
        Me.grpVendor.TabIndex = 1
        Me.grpVendor.Text = "Vendors to Report"
        '
        'txtVendor
        '
        Me.txtVendor.EditValue = "All Vendors"
        Me.txtVendor.Location = New System.Drawing.Point(14, 28)
        Me.txtVendor.Name = "txtVendor"
        Me.txtVendor.Properties.ReadOnly = True
        Me.txtVendor.Size = New System.Drawing.Size(330, 20)
        Me.txtVendor.TabIndex = 0
        '
        'btnSelectVendor
        '
        Me.btnSelectVendor.Location = New System.Drawing.Point(14, 56)
        Me.btnSelectVendor.Name = "btnSelectVendor"
        Me.btnSelectVendor.Size = New System.Drawing.Size(120, 26)
        Me.btnSelectVendor.TabIndex = 1
        Me.btnSelectVendor.Text = "Select Vendor..."
        '
        'btnAllVendors
        '
        Me.btnAllVendors.Location = New System.Drawing.Point(140, 56)
        Me.btnAllVendors.Name = "btnAllVendors"
        Me.btnAllVendors.Size = New System.Drawing.Size(120, 26)
        Me.btnAllVendors.TabIndex = 2
        Me.btnAllVendors.Text = "All Vendors"
        '
        'btnAccept
        '
        Me.btnAccept.Location = New System.Drawing.Point(168, 152)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(99, 32)
        Me.btnAccept.TabIndex = 2
        Me.btnAccept.Text = "Accept"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(273, 152)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 32)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'frmVendorsRpt
        '
        Me.AcceptButton = Me.btnAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(384, 196)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.grpVendor)
        Me.Controls.Add(Me.btnAccept)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVendorsRpt"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vendor Report"
        CType(Me.grpVendor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVendor.ResumeLayout(False)
        CType(Me.txtVendor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents grpVendor As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtVendor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSelectVendor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAllVendors As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAccept As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
