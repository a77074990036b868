<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintEnvelope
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintEnvelope))
        Me.btnPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.LargeImages = New System.Windows.Forms.ImageList()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.memoReturn = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnSelectVendor = New DevExpress.XtraEditors.SimpleButton()
        Me.memoVendor = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.memoReturn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.memoVendor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPreview
        '
        Me.btnPreview.ImageIndex = 3
        Me.btnPreview.ImageList = Me.LargeImages
        Me.btnPreview.Location = New System.Drawing.Point(165, 259)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(99, 44)
        Me.btnPreview.TabIndex = 47
        Me.btnPreview.Text = "Preview"
        '
        'LargeImages
        '
        Me.LargeImages.ImageStream = CType(resources.GetObject("LargeImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LargeImages.TransparentColor = System.Drawing.Color.Transparent
        Me.LargeImages.Images.SetKeyName(0, "Close2_32h.png")
        Me.LargeImages.Images.SetKeyName(1, "Print32h.png")
        Me.LargeImages.Images.SetKeyName(2, "Letter_32h.png")
        Me.LargeImages.Images.SetKeyName(3, "PrintPreview32.png")
        '
        'btnPrint
        '
        Me.btnPrint.ImageIndex = 1
        Me.btnPrint.ImageList = Me.LargeImages
        Me.btnPrint.Location = New System.Drawing.Point(32, 259)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(99, 44)
        Me.btnPrint.TabIndex = 45
        Me.btnPrint.Text = "Print"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ImageIndex = 0
        Me.btnCancel.ImageList = Me.LargeImages
        Me.btnCancel.Location = New System.Drawing.Point(505, 259)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 44)
        Me.btnCancel.TabIndex = 46
        Me.btnCancel.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.ImageIndex = 2
        Me.Label1.ImageList = Me.LargeImages
        Me.Label1.Location = New System.Drawing.Point(27, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(286, 29)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "      Print #10 Envelope"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.memoReturn)
        Me.GroupControl1.Location = New System.Drawing.Point(32, 56)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(277, 177)
        Me.GroupControl1.TabIndex = 49
        Me.GroupControl1.Text = "Return Address Information"
        '
        'memoReturn
        '
        Me.memoReturn.Location = New System.Drawing.Point(31, 39)
        Me.memoReturn.Name = "memoReturn"
        Me.memoReturn.Size = New System.Drawing.Size(215, 96)
        Me.memoReturn.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.btnSelectVendor)
        Me.GroupControl2.Controls.Add(Me.memoVendor)
        Me.GroupControl2.Location = New System.Drawing.Point(327, 56)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(277, 177)
        Me.GroupControl2.TabIndex = 50
        Me.GroupControl2.Text = "Mail To Information"
        '
        'btnSelectVendor
        '
        Me.btnSelectVendor.Location = New System.Drawing.Point(178, 141)
        Me.btnSelectVendor.Name = "btnSelectVendor"
        Me.btnSelectVendor.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectVendor.TabIndex = 1
        Me.btnSelectVendor.Text = "Select Vendor"
        '
        'memoVendor
        '
        Me.memoVendor.Location = New System.Drawing.Point(31, 39)
        Me.memoVendor.Name = "memoVendor"
        Me.memoVendor.Size = New System.Drawing.Size(222, 96)
        Me.memoVendor.TabIndex = 0
        '
        'frmPrintEnvelope
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(642, 320)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintEnvelope"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Envelope"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.memoReturn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.memoVendor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LargeImages As System.Windows.Forms.ImageList
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents memoReturn As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSelectVendor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents memoVendor As DevExpress.XtraEditors.MemoEdit
End Class
