Partial Class frmMainPurchase
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents bsPurchase As System.Windows.Forms.BindingSource
    Friend WithEvents MCBuyDataSet As ElleRia.MCBuyDataSet
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents rmPrintCurrent As DevExpress.XtraBars.BarSubItem
    Friend WithEvents rbPrintCurrent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbQuickPrintCurrent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbPrintPreviewCurrent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rmPrintDocuments As DevExpress.XtraBars.BarSubItem
    Friend WithEvents rbPrintRFQ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbPrintRequisition As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbPrintPO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rmExportOptions As DevExpress.XtraBars.BarSubItem
    Friend WithEvents rbExportCurrent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbExportRFQ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbPurchasingSetup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SmallImages As System.Windows.Forms.ImageList
    Friend WithEvents rbDBMoveFirst As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbDBMovePrevious As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbDBMoveNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbDBMoveLast As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbDBAddNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbDBDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbDBPostChanges As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbDBCancelChanges As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbClipCut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbClipCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbClipPaste As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRecordxOFx As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblCurrentRecord As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents rbUnderStock As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbBlanketPOs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbOverdueAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbReceiveAllItems As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rmAgingDocuments As DevExpress.XtraBars.BarSubItem
    Friend WithEvents rbOverDue30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbOverDue60 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbOverdue90 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rmReceiveItems As DevExpress.XtraBars.BarSubItem
    Friend WithEvents rbReceiveSelected As DevExpress.XtraBars.BarButtonItem

End Class
