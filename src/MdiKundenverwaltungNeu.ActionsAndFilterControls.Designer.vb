Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraTab

Partial Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents colassistent_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkassenbon_id As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents dbLetzterTermin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dbDiscount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PrinterThread As System.ComponentModel.BackgroundWorker

    Friend WithEvents EmailThread As System.ComponentModel.BackgroundWorker


    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarStaticItem9 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem7 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem8 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RBarSetMarked As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem11 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem10 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarCheckItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents dbPlannedAction3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbPlannedAction2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbPlannedAction1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarStaticItem12 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem13 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RBarAction1Set As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarAction2Set As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarAction3Set As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSet_Marked As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarUnsetMarked As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarImExport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RBarFreeFilterCombo As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemFreeFilter As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents FilterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FilterTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.filterTableAdapter
    Friend WithEvents dbStrasse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbNachname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbVorname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbPlz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbOrt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbMitarbeiter As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dbGeburtstag As DevExpress.XtraEditors.TextEdit
End Class
