Partial Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    Friend WithEvents KassenbonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_creditDataSet As calrodex.sms_pro_creditDataSet
    Friend WithEvents OffenerbonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StueckpreisDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    Friend WithEvents WarengruppeluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents aktDatum As System.Windows.Forms.Label
    Friend WithEvents Warengruppe_luTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter
    Friend WithEvents GebMerker As System.Windows.Forms.Label
    Friend WithEvents dbKassenbestand As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents RibbonControlCashAccount As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPageCashAccount As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibPgGrpAddressee As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarFindCustomer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarChanceCustomer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarStaffDiscountSales As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarCabinUse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarPresentPrivate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibPgGrpOptions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarNewInvoice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarPark As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarReturnArticle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarCash As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibPgGrpFinish As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RibPgGrpStylist As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents DbMitarbeiterID As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RBarClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibPgGrpMisc As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarClosingCash As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Sms_pro_serviceDataSet As calrodex.sms_pro_serviceDataSet
    Friend WithEvents DienstleistungtypBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Dienstleistung_typTableAdapter As calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter
    Friend WithEvents DbMitarbeiterIDRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ServiceContainer As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ProductContainer As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents RBarFreeBooking As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarDailyIncomeList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarDiscount As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ScanTimer As System.Windows.Forms.Timer
    Friend WithEvents InvoiceListNew As DevExpress.XtraGrid.GridControl
    Friend WithEvents InvoiceListNewView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InvoiceID_ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkassen_id As DevExpress.XtraGrid.Columns.GridColumn
End Class
