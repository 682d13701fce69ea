' Declares the fields of a designer-generated partial class for a DevExpress ribbon form that
' implements INormModule. The fields cover ribbon bar items, editors, panels and a data set with
' its binding source and table adapter. Private state covers drag handling, scanning, customer and
' bonus data, and several multi-column grids. No methods appear here, and every field starts at
' its type's default, so reference fields are Nothing and Boolean flags are False until other code
' assigns them.
Imports DevExpress.XtraBars
Imports salonpilot.CFiliale
Imports salonpilot.CAngebotPosition
Imports salonpilot.CDBConstants
Imports salonpilot.CCustomerChoice

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    ''' <summary>
    ''' Each Private field here, like every class-level Dim field below, is visible only inside this
    ''' class.
    ''' </summary>
    Private markedButton As DevExpress.XtraEditors.SimpleButton
    Private drag As Boolean
    ''' <summary>
    ''' Until assigned this is Rectangle.Empty, and an empty rectangle contains no point, so a
    ''' Contains test on it is always False.
    ''' </summary>
    Private dragBoxFromMouseDown As Rectangle
    Private screenOffset As Point
    Private MyNoDropCursor As Cursor
    Private MyNormalCursor As Cursor
    ''' <summary>
    ''' Both indexes start at 0, which is also a valid first index, so 0 alone cannot signal that no
    ''' item was chosen.
    ''' </summary>
    Private indexOfItemUnderMouseToDrag As Integer
    Private indexOfItemUnderMouseToDrop As Integer
    Private oldpos As Point
    Private dragButton As DevExpress.XtraEditors.SimpleButton
    Private draggedQuickAccess As CQuickAccess
    ''' <summary>
    ''' These are Double while oldpos holds integer Point coordinates, so they can keep fractional
    ''' positions.
    ''' </summary>
    Dim oldX As Double
    Dim oldY As Double
    Dim Invoice As CInvoice
    Dim dlgKS As DlgKundensuche
    Dim ArtikelPool As CArticleChoice
    Dim DLPool As CServiceChoice
    Dim SourcePool As CChoiceManager
    Dim Scanner As CScan
    ''' <summary>
    ''' It stays Nothing until initialization code creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Assigning a new object to a WithEvents field moves any Handles-bound handlers from the old
    ''' object to the new one.
    ''' </summary>
    Friend WithEvents RBarManualBooking As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarCoupon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarCashInput As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImagesLockUnlock As System.Windows.Forms.ImageList
    Friend WithEvents SplitterRightSide As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents cmdLoginToStorno As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdLoginText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents dbVorname As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbKundennummer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbStrasse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Bild As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cmdChangeCashEc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RBarFunctions As DevExpress.XtraBars.BarSubItem
    Friend WithEvents LabelOpenedCredit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KassenPositionPanel As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPageFavourites As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ContextMenuFavoriten As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemEditQuickButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemDeleteQuickButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemChangeOrderQuickButtons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemNewQuickButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeModePanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QuickPanelControl As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents FavoriteIsAutoVisibleCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RBarNullBon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CmdReloadParklist As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RBarTip As DevExpress.XtraBars.BarButtonItem
    Dim quickpanel As CQuickButtonPanel
    Dim scannerDefault As Integer
    Dim scanbuffer As String
    ''' <summary>
    ''' Unlike its neighbours this field is Friend and not WithEvents, so other code in the assembly
    ''' can reach it, but no Handles clause can bind to its events.
    ''' </summary>
    Friend MyCreditList As CReceiptPositionController
    Dim _currentCustomer As CCustomerData
    Dim bonusSystem As CBonusSystemChecker

    Dim CashBalanceVisibility As Boolean
    Dim loading As Boolean
    Dim FavoriteIsAutoVisible As Boolean
    Dim currentDay As Date
    ''' <summary>
    ''' An enum field starts at the underlying value 0, whether or not ESteps names a member with
    ''' that value.
    ''' </summary>
    Dim _stepnumber As ESteps
    Dim balloon As CMsgBallon
    Dim ctrl As Boolean
    Dim previousMousePos As Point
    Dim lastFocusColor As Color
    Dim ps As CPremiumSystem
    ''' <summary>
    ''' Both lists are Nothing until created, so adding to either one before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim palist As List(Of CDbSessionObject)
    Dim plist As List(Of CDbSessionObject)
    Dim premiumGrid As CMultiColumnDataGrid
    Dim parkListGrid As CMultiColumnDataGrid
    Dim oldHeightParkedBons As Integer
    Dim productListGrid As CMultiColumnDataGrid
    ''' <summary>
    ''' fillinglistPG and fillinglist start as False like every Boolean field in this class.
    ''' </summary>
    Dim fillinglistPG As Boolean
    Dim serviceListGrid As CMultiColumnDataGrid
    Dim fillinglist As Boolean
End Class
