' Holds the state of the main ribbon window of a designer-generated partial class that derives
' from the DevExpress RibbonForm. Its fields cover the ribbon bar items and a timer, one reference
' per child window type, two background workers, lists of statistics windows, and values held for
' asynchronous updates of a control and a picture editor. Further fields hold images, a terminal
' object, and grid and data table pairs.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ApplicationFrame
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are declared WithEvents, any method with a Handles clause on one of them is
    ''' connected to its events each time the field is assigned.
    ''' </summary>
    Friend WithEvents RBarTeamViewerStart As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarBank As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarAttendence As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarCustomerView As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarIncomeLists As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RBarDailyIncomeList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarDailyExpenses As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarAdditionalActions As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RBarSendWeeklyReports As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSendMonthlyReports As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can change controls
    ''' directly.
    ''' </summary>
    Friend WithEvents ParallelTimer As System.Windows.Forms.Timer
    Friend WithEvents RBarTSEAvailable As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RBarTseInfo As DevExpress.XtraBars.BarButtonItem

    Private isBusy As Boolean

    'frames
    Private kundenVerwN As MdiKundenverwaltungNeu
    ''' <summary>
    ''' Each window type has a single field, so the form can keep at most one instance of each type
    ''' at a time.
    ''' </summary>
    Private termPlan As MdiTerminplaner
    Private mitarbeiterVerw As MdiMitarbeiter
    Private artikelVerw As MdiArtikelverwaltung
    Private serviceVerw As MdiDienstleistungen
    Private systemVerw As MdiSystemeinstellungen
    Private kasse As MdiKasse
    Private kassenbuch As MdiKassenbuch
    Private ausgaben As MdiAusgaben
    Private emailTemplate As MdiEmailTemplate
    Private wordTemplate As MdiWordTemplate
    Private rtfTemplate As DlgRTFTemplate
    Private monthClose As MdiMonthYearEndClose
    Private bonusSystem As MdiBonusSystem
    Private bank As MdiBank

    'other
    Private _bw As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a pool thread and raises ProgressChanged and
    ''' RunWorkerCompleted on the context that started it.
    ''' </summary>
    Private _bwEMailReceive As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Unlike the single fields above, these lists can hold several statistics windows at once.
    ''' </summary>
    Private statisticList As List(Of MdiStatisticsMain)
    Private statisticPluginList As List(Of MdiStatisticsMainPlugin)

    Private _sysGRp_ As String
    Private _credp_ As String
    Private _credCD_ As String
    Private _custCD_ As String
    Private _termCD_ As String
    Private _alt_ As String

    Private lastRibbon As String
    Private dbManager As CDatabaseManager

    Private _TerminalAPI As CCashCardGeneric

    ''' <summary>
    ''' A Shared field has one value for the whole class, so Shared methods can reach it without a
    ''' form reference.
    ''' </summary>
    Private Shared _this As ApplicationFrame

#Region "async input"

    'textinput async
    Private _ControlToUpdate As System.Windows.Forms.Control
    ''' <summary>
    ''' Each target is stored beside its new value, and there is one field of each kind, so only one
    ''' pending text update and one pending image update fit; a new assignment replaces the old one.
    ''' </summary>
    Private _ImageToUpdate As DevExpress.XtraEditors.PictureEdit
    Private _NewText As String
    Private _NewImage As Image
#End Region

    Private ArtImg() As System.Drawing.Image
    Private SEBackgroundLogo As Bitmap
    Private SalonBackgroundLogo As Bitmap
    Private SalonBackgroundLogoscalingFactor As Double

    Private Shared _tseOnlineFlag As Boolean

#Region " Dashboard Alarm classes"

#End Region

    Private _form As ApplicationFrame

    Private Shared ASyncObject As CThreadSimpleSendOutbox
    Private Shared AsyncEmailReaderObject As CThreadSimpleEmailReceiver

    ''' <summary>
    ''' Each grid is declared next to the DataTable that follows it.
    ''' </summary>
    Private emplGrid As CServiceGrid
    Private emplDataTable As DataTable
    Private egDate As CEmployeeGrid

    Private takehGrid As CServiceGrid
    Private takeHomeAnualData As DataTable

    Private servGrid As CServiceGrid
    Private serviceAnualData As DataTable

    Private ahc As DevExpress.XtraBars.Docking.AutoHideContainer
End Class
