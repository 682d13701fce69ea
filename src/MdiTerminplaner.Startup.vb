' Startup code for the scheduler's MDI child form. The shared Open function checks module access
' and creates the form maximized under the parent frame. The constructor records the instance
' behind `this`, reads colour and sync settings and builds the customer list grid. The Load
' handler then localizes the UI, fills the resource and appointment tables, and sets up work days,
' labels, the customer context menu and view options. Any exception during Load is caught and
' shown in a single message box.
Imports System
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports System.Threading
Imports DevExpress.XtraScheduler
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars

Imports CalendarImageDeclarations
Imports Chilkat
Imports DevExpress.XtraScheduler.Localization
Imports DevExpress.Utils.Localization
Imports DevExpress.XtraEditors.Controls
Imports calrodex.CSchedule
Imports salonpilot.SchedulerMdiTools

Partial Public Class MdiTerminplaner
    Inherits DevExpress.XtraEditors.XtraForm
    Implements INormModule


    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon

    End Sub
    ''' <summary>
    ''' Always returns True, so this part of the form never blocks closing.
    ''' </summary>
    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose
        Return True
    End Function

 
    ''' <summary>
    ''' An access value above zero or exactly -111 opens the form. Any other value returns Nothing,
    ''' so the caller must check for it; for example, access 0 gives Nothing.
    ''' </summary>
    Public Shared Function Open(parent As ApplicationFrame) As INormModule
        Dim form As MdiTerminplaner = Nothing
        Dim access As Integer = CUser.Create().CheckModulAccess("schedule")
        If access > 0 Or access = -111 Then
            form = New MdiTerminplaner()
            form.MdiParent = parent
            form.WindowState = FormWindowState.Maximized
        End If
        Return form
    End Function

    ''' <summary>
    ''' Default indexer. It looks the id up in the label dictionary, and an unknown id falls back to
    ''' the first entry of the label list, so that list needs at least one item.
    ''' </summary>
    Friend Default ReadOnly Property LabelItem(id As Integer) As CScheduleLabel
        Get
            Dim label As CScheduleLabel = Nothing
            If myScheduleLabelDict.TryGetValue(id, label) Then
                Return label
            Else
                Return myScheduleLabelList(0)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Gives the instance set in the constructor; it stays Nothing until a form has been built.
    ''' </summary>
    Public Shared ReadOnly Property this As MdiTerminplaner
        Get
            Return _this
        End Get
    End Property

    Dim myResources As New List(Of CRes)
    ''' <summary>
    ''' Keyed by label id and read by the default indexer.
    ''' </summary>
    Dim myScheduleLabelDict As New Dictionary(Of Integer, CScheduleLabel)

    ''' <summary>
    ''' Standardkonstruktor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        currentDay = GlobalCache.Today()

        ' Set before the rest of initialization, so `this` already points to this form if a later
        ' step throws.
        _this = Me

        defaultScheduleSync = CConfiguration.SysGetProfile("SubsidiarySync SendToEmailAddress", "")

        ' Schedule labels color
        Dim tmp As Object = CConfiguration.SysGetProfile(Of Integer)("SchedulerWorkTimeLightness", 0, "")
        ' The profile holds a percentage; VB's `/` yields a Double, so 80 becomes 0.8.
        If Not tmp Is Nothing Then worktimeBrightness = tmp / 100

        tmp = CConfiguration.SysGetProfile(Of Integer)("SchedulerWorkTimeSaturation", 0, "")
        ' Same percentage-to-fraction step as the lightness value, e.g. 50 gives 0.5.
        If Not tmp Is Nothing Then worktimeSaturation = tmp / 100

        ' Nun die zu planenden Kunden nach rechts in Container 2 schaufeln
        initCustomerList()
    End Sub

    ''' <summary>
    ''' Looks up a numeric text code in the scheduler resource file.
    ''' </summary>
    Private Function GetLocalizedString(code As Integer) As String
        Dim Resname As String = "scheduler.txt"
        Return LocalizationManager.GetLocalizedString(Resname, code)
    End Function

    ''' <summary>
    ''' Order matters: the localizer is activated before the components are translated, and
    ''' resources are read before the appointment table is filled.
    ''' </summary>
    Private Sub MdiTerminplaner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rowsFilled As Integer
        Me._localizer = New MyLocalizer()
        SchedulerLocalizer.Active = Me._localizer
        LocalizationManager.translateComponents(Me, "scheduler.txt")

        ' Called directly with Nothing for sender and event args, so the handler must cope with
        ' both.
        Tag_ItemClick(Nothing, Nothing)

        ' currentDay was set from the global cache in the constructor.
        activeDay = currentDay

        Try
            ' Löschen aller Ressourcen
            rowsFilled = Me.ResourceTableAdapter.Fill(Me.Sms_pro_terminDataSet.resource)

            ' Subsidiary combo
            FillSubsidiaryCombo()

            ' read Resources
            ReadResources()

            ' Die Termine aller Ressourcen einlesen lassen

            rowsFilled = Me.TerminTableAdapter.Fill(Me.Sms_pro_terminDataSet.termin)
            ' Handles each row the appointment adapter writes back during Update.
            AddHandler Me.TerminTableAdapter.Adapter.RowUpdated, AddressOf Me.TerminTableAdapter_RowUpdated

            Dim autoAppointment As Boolean = CConfiguration.SysGetProfile(Of Boolean)("AutoAppointment", False, "")
            RBarAutoCreateAppointment.Checked = autoAppointment

            Dim bMaximizeCalendar As Boolean = CConfiguration.SysGetProfile(Of Boolean)("KalenderMaximize", False, "")
            RBarMaxCal.Down = bMaximizeCalendar

            ' BeginUpdate and EndUpdate batch the clear and add into one change; Monday to
            ' Saturday are work days, Sunday is not.
            dbTerminplaner.WorkDays.BeginUpdate()
            dbTerminplaner.WorkDays.Clear()
            dbTerminplaner.WorkDays.Add(WeekDays.Monday Or WeekDays.Tuesday Or WeekDays.Wednesday Or WeekDays.Thursday Or WeekDays.Friday Or WeekDays.Saturday)
            dbTerminplaner.WorkDays.EndUpdate()

            dbTerminplaner.GoToToday()
            Dim employeeList = CEmployee.Create().GetAllEmployeesByActivityKind(CEmployee.EmployeeState.Active)

            loadLabels()
            RBarGroupBy.EditValue = 1
            Dim itm As ToolStripItem
            ' Each menu text comes from the custom localizer by numeric id, and each image from
            ' ScheduleMenuImages by key.
            itm = ContextMenuCustomerlist.Items.Add(Me._localizer.GetLocalizedString(CType(303, SchedulerStringId)), ScheduleMenuImages.Images("customerHere"))
            AddHandler itm.Click, AddressOf RBarCustomerHereCustomerList_Click

            itm = ContextMenuCustomerlist.Items.Add(Me._localizer.GetLocalizedString(CType(304, SchedulerStringId)), ScheduleMenuImages.Images("customerLeft"))
            AddHandler itm.Click, AddressOf RBarCustomerLeftCustomerList_Click

            itm = ContextMenuCustomerlist.Items.Add(Me._localizer.GetLocalizedString(CType(305, SchedulerStringId)), ScheduleMenuImages.Images("customerMissed"))
            AddHandler itm.Click, AddressOf RBarCustomerMissedCustomerList_Click

            itm = ContextMenuCustomerlist.Items.Add(Me._localizer.GetLocalizedString(CType(306, SchedulerStringId)), Nothing)
            AddHandler itm.Click, AddressOf RBarCustomerResetCustomerList_Click

            ' The separator splits the status actions from the card, edit and pay actions.
            ContextMenuCustomerlist.Items.Add(New System.Windows.Forms.ToolStripSeparator())

            itm = ContextMenuCustomerlist.Items.Add(Me._localizer.GetLocalizedString(CType(297, SchedulerStringId)), ScheduleMenuImages.Images("openCard"))
            AddHandler itm.Click, AddressOf openCustomerCardCustomerList_Click

            itm = ContextMenuCustomerlist.Items.Add(Me._localizer.GetLocalizedString(CType(298, SchedulerStringId)), ScheduleMenuImages.Images("editCustomer"))
            AddHandler itm.Click, AddressOf openCustomerMdiCustomerList_Click

            ' Kept in a field rather than a local so this menu item can be reached after Load.
            contextMenuPayCustomer = ContextMenuCustomerlist.Items.Add(Me._localizer.GetLocalizedString(CType(301, SchedulerStringId)), ScheduleMenuImages.Images("payCustomer"))
            AddHandler contextMenuPayCustomer.Click, AddressOf payCustomerMdiCustomerList_Click

            ' Defaults to four resources per page when the profile has no value.
            Dim iResPP = CConfiguration.SysGetProfile(Of Integer)("Resources per page", 4, "")
            Me.dbTerminplaner.Views.DayView.ResourcesPerPage = iResPP

            FillTaskGrid()
            FillCustomerList(activeDay, DateTime.MinValue, False)

            ' Enable automatically syncronization with Subsidiaries
            Dim syncType = CConfiguration.SysGetProfile(Of Integer)("SubsidiarySync Type", 0, "")
            Dim syncTime = CConfiguration.SysGetProfile(Of Integer)("SubsidiarySync Time", 1, "")
            ' A stored interval of 0 is replaced by 5.
            If syncTime = 0 Then syncTime = 5 'noch falsch eingestellt auf 0
        Catch ex As Exception
            ' The form stays open even when setup stopped partway through.
            MsgBox("Fehler bei der Initialisierung des Kalenders. Grund: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' If no company list comes back, the combo is left untouched. Otherwise "&lt;Alle&gt;" takes
    ''' value 0 and image 0, and the companies take image indices 1, 2, 3… in list order. The
    ''' "Subsidiary WhoAmI" profile picks the selection, and its default of 0 selects
    ''' "&lt;Alle&gt;".
    ''' </summary>
    Private Sub FillSubsidiaryCombo()
        Dim companies As List(Of CDbSessionObject) = CCompanyData.retrieveList("")
        If companies Is Nothing Then
            Return
        End If

        Dim imageIndex As Integer = 1
        SubsidiaryCombo.Properties.Items.Clear()
        SubsidiaryCombo.Properties.Items.Add(New ImageComboBoxItem("<Alle>", 0, 0))
        For Each company As CCompanyData In companies
            SubsidiaryCombo.Properties.Items.Add(New ImageComboBoxItem(company.name, company.id, imageIndex))
            imageIndex += 1
        Next
        Dim myKey As Integer = CConfiguration.SysGetProfile(Of Integer)("Subsidiary WhoAmI", 0, "")
        SubsidiaryCombo.EditValue = myKey
    End Sub

    ''' <summary>
    ''' The mapping, caption and format lists are parallel, so index i in each describes the same
    ''' column. The customer id and name columns share caption 365, and start_datum uses the short
    ''' time format "{0:t}". The two id columns are hidden once the grid is built.
    ''' </summary>
    Private Sub initCustomerList()
        Dim mappingName As List(Of String) = New List(Of String)
        mappingName.Add("id")
        mappingName.Add("kunden_id")
        mappingName.Add("kundenname")
        mappingName.Add("start_datum")

        Dim caption As List(Of String) = New List(Of String)
        caption.Add("ID")
        caption.Add(GetLocalizedString(365))
        caption.Add(GetLocalizedString(365))
        caption.Add(GetLocalizedString(235))

        Dim format As List(Of String) = New List(Of String)
        format.Add("{0}")
        format.Add("{0}")
        format.Add("{0}")
        format.Add("{0:t}")
        CustomerListGrid = New CMultiColumnDataGrid(CustomerList, mappingName, caption, format, False, Nothing)

        CustomerListGrid.VisibilityColumn("id", False)
        CustomerListGrid.VisibilityColumn("kunden_id", False)
    End Sub

End Class
