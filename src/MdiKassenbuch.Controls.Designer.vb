Partial Class MdiKassenbuch
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPageJournal As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibGrpTimespan As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents JournalGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents JournalGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RButWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButInterval As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dbCashAccount As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RButClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibGrpCommon As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RButPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibGrpExport As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RButExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButExcelEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibGrpProperties As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarIncomeDetail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBar1Income As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarExpenseDetail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents labelKasseStart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents labelTimespan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents labelKasseEnde As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RButTextExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButTextEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButCumulated As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents labelHeadline As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RButDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButQuarter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RButYear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemDateEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RDateYear As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RDateMonth As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMonth1 As DevExpress.XtraScheduler.UI.RepositoryItemMonth
    Friend WithEvents RDateQuarter As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RDateDay As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepItemDay As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RDateUntil As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RDateFrom As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem

End Class
