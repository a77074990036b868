<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOItemsRpt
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPOItemsRpt))
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.LargeImages = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAccept = New DevExpress.XtraEditors.SimpleButton()
        Me.grpDateRange = New DevExpress.XtraEditors.GroupControl()
        Me.ckIncludeAllDates = New DevExpress.XtraEditors.CheckEdit()
        Me.dateEnd = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dateStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnUseAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSelectAccount = New DevExpress.XtraEditors.SimpleButton()
        Me.txtAccount = New DevExpress.XtraEditors.TextEdit()
        Me.groupGroupBy = New DevExpress.XtraEditors.GroupControl()
        Me.cboGroupBy = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.grpDateRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDateRange.SuspendLayout()
        CType(Me.ckIncludeAllDates.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupGroupBy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupGroupBy.SuspendLayout()
        CType(Me.cboGroupBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHeading.ImageIndex = 0
        Me.lblHeading.ImageList = Me.LargeImages
        Me.lblHeading.Location = New System.Drawing.Point(14, 6)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(352, 29)
        Me.lblHeading.TabIndex = 12
        Me.lblHeading.Text = "       Purchased Items Report"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LargeImages
        '
        Me.LargeImages.ImageStream = CType(resources.GetObject("LargeImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LargeImages.TransparentColor = System.Drawing.Color.Transparent
        Me.LargeImages.Images.SetKeyName(0, "ItemsReport32h.png")
        Me.LargeImages.Images.SetKeyName(1, "CompleteOK2_32h.png")
        Me.LargeImages.Images.SetKeyName(2, "Close2_32h.png")
        Me.LargeImages.Images.SetKeyName(3, "ReceivingReport32h.png")
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ImageIndex = 2
        Me.btnCancel.ImageList = Me.LargeImages
        Me.btnCancel.Location = New System.Drawing.Point(321, 304)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 35)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        '
        'btnAccept
        '
        Me.btnAccept.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAccept.ImageIndex = 1
        Me.btnAccept.ImageList = Me.LargeImages
        Me.btnAccept.Location = New System.Drawing.Point(35, 305)
        Me.btnAccept.Name = "btnAccept"
        Me.btnAccept.Size = New System.Drawing.Size(86, 34)
        Me.btnAccept.TabIndex = 13
        Me.btnAccept.Text = "Accept"
        '
        'grpDateRange
        '
        Me.grpDateRange.Controls.Add(Me.ckIncludeAllDates)
        Me.grpDateRange.Controls.Add(Me.dateEnd)
        Me.grpDateRange.Controls.Add(Me.LabelControl2)
        Me.grpDateRange.Controls.Add(Me.dateStart)
        Me.grpDateRange.Controls.Add(Me.LabelControl1)
        Me.grpDateRange.Location = New System.Drawing.Point(19, 38)
        Me.grpDateRange.Name = "grpDateRange"
        Me.grpDateRange.Size = New System.Drawing.Size(397, 100)
        Me.grpDateRange.TabIndex = 15
        Me.grpDateRange.Text = "Date Ranges"
        '
        'ckIncludeAllDates
        '
        Me.ckIncludeAllDates.Location = New System.Drawing.Point(139, 63)
        Me.ckIncludeAllDates.Name = "ckIncludeAllDates"
        Me.ckIncludeAllDates.Properties.Caption = "Include All Dates"
        Me.ckIncludeAllDates.Size = New System.Drawing.Size(140, 15)
        Me.ckIncludeAllDates.TabIndex = 4
        '
        'dateEnd
        '
        Me.dateEnd.EditValue = Nothing
        Me.dateEnd.Location = New System.Drawing.Point(282, 36)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateEnd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateEnd.Size = New System.Drawing.Size(100, 20)
        Me.dateEnd.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(205, 39)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "End Date:"
        '
        'dateStart
        '
        Me.dateStart.EditValue = Nothing
        Me.dateStart.Location = New System.Drawing.Point(93, 36)
        Me.dateStart.Name = "dateStart"
        Me.dateStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateStart.Size = New System.Drawing.Size(100, 20)
        Me.dateStart.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 39)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Start Date:"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnUseAll)
        Me.GroupControl1.Controls.Add(Me.btnSelectAccount)
        Me.GroupControl1.Controls.Add(Me.txtAccount)
        Me.GroupControl1.Location = New System.Drawing.Point(19, 144)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(397, 81)
        Me.GroupControl1.TabIndex = 16
        Me.GroupControl1.Text = "Account"
        '
        'btnUseAll
        '
        Me.btnUseAll.Location = New System.Drawing.Point(313, 34)
        Me.btnUseAll.Name = "btnUseAll"
        Me.btnUseAll.Size = New System.Drawing.Size(69, 23)
        Me.btnUseAll.TabIndex = 2
        Me.btnUseAll.Text = "Use All"
        '
        'btnSelectAccount
        '
        Me.btnSelectAccount.Location = New System.Drawing.Point(226, 34)
        Me.btnSelectAccount.Name = "btnSelectAccount"
        Me.btnSelectAccount.Size = New System.Drawing.Size(69, 23)
        Me.btnSelectAccount.TabIndex = 1
        Me.btnSelectAccount.Text = "Select"
        '
        'txtAccount
        '
        Me.txtAccount.EditValue = "Use All"
        Me.txtAccount.Location = New System.Drawing.Point(44, 37)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Properties.ReadOnly = True
        Me.txtAccount.Size = New System.Drawing.Size(160, 20)
        Me.txtAccount.TabIndex = 0
        '
        'groupGroupBy
        '
        Me.groupGroupBy.Controls.Add(Me.cboGroupBy)
        Me.groupGroupBy.Location = New System.Drawing.Point(20, 231)
        Me.groupGroupBy.Name = "groupGroupBy"
        Me.groupGroupBy.Size = New System.Drawing.Size(396, 67)
        Me.groupGroupBy.TabIndex = 17
        Me.groupGroupBy.Text = "Group By"
        '
        'cboGroupBy
        '
        Me.cboGroupBy.EditValue = "No Grouping"
        Me.cboGroupBy.Location = New System.Drawing.Point(118, 33)
        Me.cboGroupBy.Name = "cboGroupBy"
        Me.cboGroupBy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGroupBy.Properties.Items.AddRange(New Object() {"No Grouping", "Months", "Accounts"})
        Me.cboGroupBy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboGroupBy.Size = New System.Drawing.Size(160, 20)
        Me.cboGroupBy.TabIndex = 0
        '
        'frmPOItemsRpt
        '
        Me.AcceptButton = Me.btnAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(436, 353)
        Me.Controls.Add(Me.groupGroupBy)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.grpDateRange)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAccept)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPOItemsRpt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Items Report"
        CType(Me.grpDateRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDateRange.ResumeLayout(False)
        Me.grpDateRange.PerformLayout()
        CType(Me.ckIncludeAllDates.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEnd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupGroupBy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupGroupBy.ResumeLayout(False)
        CType(Me.cboGroupBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents LargeImages As System.Windows.Forms.ImageList
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAccept As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpDateRange As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ckIncludeAllDates As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dateEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dateStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnUseAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSelectAccount As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtAccount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents groupGroupBy As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cboGroupBy As DevExpress.XtraEditors.ComboBoxEdit
End Class
