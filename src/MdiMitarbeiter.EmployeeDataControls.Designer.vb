Partial Class MdiMitarbeiter
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents MATabHoliday As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MATabAbsense As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents MAFoto As System.Windows.Forms.PictureBox
    Friend WithEvents dbEinstellungsdatum As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dbAusscheidungsdatum As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dbGeburtsdatum As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dbVorname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbFamilienstand As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dbMobil As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbTelefon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbOrt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbPlz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbStrasse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbKuerzel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbNachname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbKinder As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BemerkungenMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dbPassportSerial As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dbFiliale As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PositionLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents KrankenkasseTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbMitarbeiterState As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SozialversicherungsnummerTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Kdnr_krankenkasseTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SollarbeitszeitID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GehaltsmodellLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SteuerklasseSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dbGehalt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BankverbindungTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KontoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BlzTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbArbeitszeit As DevExpress.XtraGrid.GridControl
    Friend WithEvents dbArbeitszeitView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ArbeitstagTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.arbeitstagTableAdapter
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmitarbeiterId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colevenodd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colwochentag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpause_von As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpause_bis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colstunden As DevExpress.XtraGrid.Columns.GridColumn

End Class
