' Declares the state of a DevExpress ribbon form: WithEvents fields for its WinForms and
' DevExpress controls, two typed DataSets with their table adapters and binding sources, and
' private fields for the current article, filter modes, change flags and scan mode. Because the
' fields are WithEvents, methods can attach to their events with Handles clauses, and assigning a
' new object to such a field moves those handlers to it. The class is Partial, so every part of it
' shares these fields, and the class as a whole must supply the members INormModule requires.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiArtikelverwaltung
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    'Wird vom Windows Form-Designer benötigt.

    Friend WithEvents ArtnameHeader As System.Windows.Forms.Label
    ''' <summary>
    ''' The field has the same name as its type. Visual Basic ignores case, so inside this class
    ''' a bare sms_pro_artikelDataSet means this field. The type has to be written with its
    ''' calrodex namespace.
    ''' </summary>
    Friend WithEvents sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    ''' <summary>
    ''' Each typed adapter's Fill and Update accept only the generated table type of
    ''' sms_pro_artikelDataSet, so these adapters work on the tables of the sms_pro_artikelDataSet
    ''' field and not on the employee DataSet.
    ''' </summary>
    Friend WithEvents Warengruppe_luTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter
    Friend WithEvents ArtikelTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.artikelTableAdapter
    Friend WithEvents labelWarengruppe As System.Windows.Forms.Label
    Friend WithEvents HerstellerTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter
    ''' <summary>
    ''' Each BindingSource keeps its own current position. Moving HerstellerBindingSource does not
    ''' move Hersteller_LU_BindingSource, even when both point at the same table.
    ''' </summary>
    Friend WithEvents WarengruppeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents HerstellerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Hersteller_LU_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Warengruppe_LU_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LieferantBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LieferantTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.lieferantTableAdapter
    Friend WithEvents Lieferant_LU_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ArtikeltypBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ArtikeltypTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.artikeltypTableAdapter
    ''' <summary>
    ''' WarengruppeluBindingSource and Warengruppe_LU_BindingSource are two separate fields and
    ''' instances. Renaming or removing one does not affect bindings made through the other.
    ''' </summary>
    Friend WithEvents WarengruppeluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ContextMenuArtikel As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This member is a ToolStripSeparator despite its name, so casting it to ToolStripMenuItem
    ''' fails at run time. ToolStripMenuItem2 below is the same case.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoeschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuWarengruppe As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NeueWarengruppeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoescheWarengruppeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UmbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Code As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NeuAlsVarianteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents changeDS As System.Windows.Forms.Label
    Friend WithEvents BestellungBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BestellungTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.bestellungTableAdapter
    ''' <summary>
    ''' This field also has its type's name, differing only in case. A bare
    ''' Sms_pro_employeeDataSet inside the class means the field, so the type is written as
    ''' calrodex.sms_pro_employeeDataSet.
    ''' </summary>
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' This adapter belongs to sms_pro_employeeDataSet. A DataRelation cannot link its table to the
    ''' article tables, because both tables of a relation must belong to the same DataSet.
    ''' </summary>
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents BestellungbestellungpositionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Bestellung_positionTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.bestellung_positionTableAdapter
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The ribbon is hosted by this RibbonForm. RBarClose, RBarSave, RBarNewArticle,
    ''' RBarRemoveArticle and RBarNewDistributor appear to the user only once they are linked into
    ''' one of the RibbonPageGroups declared after them.
    ''' </summary>
    Friend WithEvents RibbonControlArticle As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RBarClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarNewArticle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarRemoveArticle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageArticle As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibPgGrpCommon As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibPgGrpArtFunctions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibPgGrpDistibutor As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarNewDistributor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ArtikelnummerBarcodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplitContainerControl6 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents CArticleDataBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CStockArticleProtocolBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Each CheckButton keeps a Checked state. The Master-prefixed buttons and the Stock-prefixed
    ''' buttons form two separate sets, and each set has its own name TextEdit.
    ''' </summary>
    Friend WithEvents ButtonStockFilterArticlesAmountOrOrdered As DevExpress.XtraEditors.CheckButton
    Friend WithEvents ListControlOrderArticleGroups As DevExpress.XtraEditors.ImageListBoxControl
    ''' <summary>
    ''' This is a standard DataGridViewTextBoxColumn, so it can be added only to a WinForms
    ''' DataGridView, not to OrderArtSelectView, whose columns are DevExpress GridColumns.
    ''' </summary>
    Friend WithEvents lagermenge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderArtSelect As DevExpress.XtraGrid.GridControl
    Friend WithEvents OrderArtSelectView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colentity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonMasterFilterArticlesAmountOrOrdered As DevExpress.XtraEditors.CheckButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonMasterFilterStockArticles As DevExpress.XtraEditors.CheckButton
    Friend WithEvents ButtonMasterAllArticles As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelArticleAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextMasterFilterName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonMasterFilterName As DevExpress.XtraEditors.CheckButton
    Friend WithEvents TextStockFilterName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonStockFilterName As DevExpress.XtraEditors.CheckButton
    ''' <summary>
    ''' Repository items are editor templates that grid columns reference through ColumnEdit. One
    ''' instance can serve several columns, so changing its properties changes every column that
    ''' uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Artikeltyp_LU_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RepositoryItemLookUpEdit18 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

#Region " Fields "

    ''' <summary>
    ''' Each field starts at its type's default value: False for the Booleans, 0 for the Integers
    ''' and enums, and Nothing for the object and String fields.
    ''' </summary>
    Private comesToFront As Boolean
    Private currentArticle As CArticleData
    ''' <summary>
    ''' The article filter and the stock filter are stored separately, so changing one mode leaves
    ''' the other as it was.
    ''' </summary>
    Private filterModeArticle As FilterMode
    Private filterModeStock As FilterMode
    Private edittext As String
    ''' <summary>
    ''' These flags are separate. Clearing _changedArticle after a save does not clear
    ''' _changedDistributor or changedStockEntry.
    ''' </summary>
    Private editingNewArticle As Boolean
    Private _changedArticle As Boolean
    Private _changedDistributor As Boolean
    Private changedStockEntry As Boolean
    Private scanmode As EScanmode
    Private inmode As EIncomingMode
    ''' <summary>
    ''' none is 0 and inventory is 1. A new form therefore starts with scanmode set to none.
    ''' </summary>
    Private Enum EScanmode
        none
        inventory
    End Enum
    ''' <summary>
    ''' With none as its only member, the field's default value and every named value of this enum
    ''' are the same.
    ''' </summary>
    Private Enum EIncomingMode
        none
    End Enum
    Private previousValue As Object
    Private orderPos As COrderPositions
    Private savedOrder As Boolean
    Private currentStepno As Integer
    Private currentStepnoIncomingGoods As Integer
    Private dbId As Integer
    Private openingForm As Boolean
    Private hasArticleManagementOn As Boolean
    Private artGrid As CMultiColumnDataGrid
    Private orderArtGrid As CMultiColumnDataGrid
    ''' <summary>
    ''' If artList holds a deferred LINQ query, each enumeration runs the query again instead of
    ''' reusing earlier results.
    ''' </summary>
    Private artList As IEnumerable(Of CDbSessionObject)
    ''' <summary>
    ''' These auto-properties each create a hidden backing field named with a leading underscore,
    ''' for example _ArticleListInternal. Declaring another member with that name in any part of the
    ''' class does not compile.
    ''' </summary>
    Private Property ArticleTransferListInternal As List(Of CDbSessionObject)
    Private Property ArticleListInternal As List(Of CDbSessionObject)
    Private Property StockArticleList As IEnumerable(Of CArticleData)
    ''' <summary>
    ''' Because these are Integers starting at 0, a stored 0 looks the same as no value having been
    ''' saved yet.
    ''' </summary>
    Private prevCellValue2 As Integer
    ''' <summary>
    ''' The delivery date is held as a String. Nothing parses or range-checks it at this point, and
    ''' it stays Nothing until it is assigned.
    ''' </summary>
    Private deliverydate As String
    ''' <summary>
    ''' The type is nested inside CInventory. The field stays Nothing until an inventory is opened
    ''' into it, so code that reads it must check for Nothing first.
    ''' </summary>
    Private OpenedInventory As CInventory.CInventoryData
    Private InventoryStep As Integer
    Private prevCellValue As Integer
    ''' <summary>
    ''' This list stays Nothing until it is assigned. Calling Add or Count on it before then throws
    ''' a NullReferenceException.
    ''' </summary>
    Private _distributorDataList As List(Of CDistributorData)
    Private foto As String
#End Region

End Class
