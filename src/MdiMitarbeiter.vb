' Declares the controls, typed-dataset table adapters, binding sources, printing components and
' private state fields of a DevExpress ribbon form that implements INormModule. Lookup lists are
' modelled as binding sources declared beside table adapters. One adapter comes from the service
' dataset's namespace and the rest from the system dataset's namespace. Two grids, one of absence
' rows and one of vacation rows, each declare columns for an id, an employee id and a date range.
' All control fields are WithEvents, so any Handles-bound method follows whichever instance is
' currently assigned.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiMitarbeiter
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Typed dataset of the service schema; of the adapters declared here, only
    ''' Preisliste_luTableAdapter comes from that schema's adapter namespace.
    ''' </summary>
    Friend WithEvents Sms_pro_serviceDataSet As calrodex.sms_pro_serviceDataSet
    Friend WithEvents PreislisteluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Preisliste_luTableAdapter As calrodex.sms_pro_serviceDataSetTableAdapters.preisliste_luTableAdapter
    Friend WithEvents MitarbeiterstatusluBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Unlike most neighbours, this adapter name ends in 1, and so does
    ''' Familienstand_luTableAdapter1; any code that fills through them must use these exact names.
    ''' </summary>
    Friend WithEvents Mitarbeiterstatus_luTableAdapter1 As calrodex.sms_pro_systemDataSetTableAdapters.mitarbeiterstatus_luTableAdapter
    Friend WithEvents FamilienstandluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Familienstand_luTableAdapter1 As calrodex.sms_pro_systemDataSetTableAdapters.familienstand_luTableAdapter
    Friend WithEvents GehaltsmodellluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Gehaltsmodell_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.gehaltsmodell_luTableAdapter
    Friend WithEvents PositionluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Position_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.position_luTableAdapter
    Friend WithEvents ProvisionsmodellluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Provisionsmodell_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.provisionsmodell_luTableAdapter
    Friend WithEvents EvenoddluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Evenodd_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.evenodd_luTableAdapter
    Friend WithEvents WochentagluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Wochentag_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.wochentag_luTableAdapter
    ''' <summary>
    ''' Absence grid whose declared columns are row id, employee id, reason, absent-from,
    ''' absent-until and day count.
    ''' </summary>
    Friend WithEvents Fehlzeit_mitarbeiterGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents Fehlzeit_mitarbeiterGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmitarbeiter_id1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgrund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colabwesend_von As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colabwesend_bis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltage_abwesend As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FehlzeitgrundluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Fehlzeitgrund_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.fehlzeitgrund_luTableAdapter
    ''' <summary>
    ''' Vacation grid whose declared columns are row id, employee id, from, until, day count,
    ''' sonderurlaub and angetreten.
    ''' </summary>
    Friend WithEvents UrlaubGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents UrlaubGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmitarbeiter_id2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colurlaub_von As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colurlaub_bis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsonderurlaub As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colangetreten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CpickPanel As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ProvisionsartluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Provisionsart_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.provisionsart_luTableAdapter
    ''' <summary>
    ''' A PrintableComponentLink prints only after its Component is set; the two links below share
    ''' this PrintingSystem, so they produce documents one at a time through it.
    ''' </summary>
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLinkFehlzeit As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PrintableComponentLinkUrlaub As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents LabelYear As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' These are text editors, so any vacation figure shown in them is text and must be parsed
    ''' before arithmetic.
    ''' </summary>
    Friend WithEvents dbCompleteVacation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dbPlannedVacation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MATabMonthly As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' SpinEdit.Value is Decimal, so reading it as a year needs an explicit conversion to Integer.
    ''' </summary>
    Friend WithEvents UmsatzJahr As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PanelControl11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdDeleteFoto As System.Windows.Forms.Button

    ''' <summary>
    ''' Date is a value type, so until assigned this holds the minimum date rather than Nothing.
    ''' </summary>
    Private _today As Date

    ''' <summary>
    ''' Both flags start False, so any check of them before assignment reads as not changed and not
    ''' opening.
    ''' </summary>
    Private _changedEmployee As Boolean
    Private openingForm As Boolean

    ''' <summary>
    ''' Nothing until assigned; String.IsNullOrEmpty covers both Nothing and an empty value.
    ''' </summary>
    Private anr As String

    ''' <summary>
    ''' Starts at 0, which is not a real year; any read before assignment sees 0.
    ''' </summary>
    Private _yearOfHoliday As Integer
    Private changesYear As Boolean
    ''' <summary>
    ''' Reference field that stays Nothing until assigned, so member access before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private currentVacationYearData As CVacationYearData
#Region "---- Formular: --------------------"

    Private FotoPath As String
    ''' <summary>
    ''' Integer that starts at 0, which is also a valid first index, so an unset value cannot be
    ''' told apart from index 0.
    ''' </summary>
    Private PreviousIndex As Integer

    Private ausweisShiftPressed As Boolean

    ''' <summary>
    ''' Stays Nothing until a table is assigned; reading Rows or Columns earlier throws
    ''' NullReferenceException.
    ''' </summary>
    Private data As DataTable

    ''' <summary>
    ''' Integer that starts at 0 until assigned.
    ''' </summary>
    Private charttag As Integer

#End Region

End Class
