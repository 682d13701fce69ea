' Holds the controls and per-instance state of a DevExpress XtraForm that also implements
' INormModule. The ribbon items, panels, grid, combo box, dock manager and reminder timer are
' declared as fields, and the private fields below keep dates, lists and lookup data between
' events. Two Shared strings are common to every instance of the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiTerminplaner
    Inherits DevExpress.XtraEditors.XtraForm
    Implements INormModule

    'Wird vom Windows Form-Designer benötigt.

    Friend WithEvents RBarCustomerHere As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarCustomerLeft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarCustomerMissed As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSubPrint As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents AllTasksVisible As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can read and change
    ''' these controls without Invoke.
    ''' </summary>
    Friend WithEvents TimerReminder As System.Windows.Forms.Timer
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SubsidiaryCombo As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents RBarAppointmentAssistent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents AppointmentPlannerOKButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents planWinCustomerCName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents planWinCustomerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerList As DevExpress.XtraGrid.GridControl
    Friend WithEvents CustomerListView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem

#Region "Vars"
    Private _localizer As MyLocalizer                                ' The localizer.
    Private myScheduleLabelList As List(Of CSchedule.CScheduleLabel) ' Liste der Terminlabels
    Private activeDay As DateTime                                    ' aktiver Tag
    Private defaultScheduleSync As String                            ' Default Terminabgleichsmodus
    Private contextMenuPayCustomer As ToolStripItem                  ' Menuitem
    ''' <summary>
    ''' Created with New at construction, so this list starts empty rather than Nothing;
    ''' alreadyProtocoled, remList, vacationDict and prevResource are likewise never Nothing at
    ''' start.
    ''' </summary>
    Private reminderList As New List(Of CReminder)                   ' Liste der Reminder
    Private worktimeBrightness As Single                             ' Farbhelligkeit für Arbeitszeit
    Private worktimeSaturation As Single                             ' Farbsättigung für Arbeitszeit
    Private holidayoftheyear As CPublicHolidaysOfAYear               ' Feiertage des aktuellen Jahres
    ''' <summary>
    ''' These four fields start as Nothing, 0, Nothing and Date.MinValue until code assigns them.
    ''' </summary>
    Private currentSubsidiary As CCompanyData
    Private currentYear As Integer
    Private currentHolidayName As String
    Private currentDay As Date                                       ' aktueller Tag

    Private CustomerListGrid As CMultiColumnDataGrid

    ''' <summary>
    ''' list and silist stay Nothing until assigned, so reading them first needs a null check.
    ''' </summary>
    Private list As List(Of CDbSessionObject)
    Private prevFrom As Date
    Private prevUntil As Date
    Private silist As List(Of CSyncInfo)
    ''' <summary>
    ''' Shared, so one value serves all open instances of this form.
    ''' </summary>
    Private Shared predCustomerID As String
    Private Shared predCustomerName As String
    Private blocked As Boolean
    Private mousex, mousey As Integer
    Private isAlreadyDeletedByPreview As Boolean
    Private alreadyProtocoled As New List(Of Integer)
    ''' <summary>
    ''' Friend rather than Private, so code elsewhere in the assembly can reach this list.
    ''' </summary>
    Friend remList As New List(Of DlgTaskReminder)
    Private prevStart As Date
    Private vacyear As Integer
    ''' <summary>
    ''' Item on a missing key throws KeyNotFoundException; TryGetValue or ContainsKey avoids that.
    ''' </summary>
    Private vacationDict As New Dictionary(Of Integer, List(Of CDbSessionObject))
    Private prevBorderColor As Color
    Private prevResource As New CSchedEmployee
#End Region

End Class
