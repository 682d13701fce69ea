' Stand-in for the DevExpress suite (XtraScheduler control: a plain day/work-week view, one column per visible
' resource, time rows, appointment boxes; selection, double-click editing, drag to move, popup menu, events).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Localization

Namespace DevExpress.XtraScheduler

    Public Enum SchedulerMenuItemId
        DefaultMenu
        AppointmentMenu
        NewAppointment
        NewAllDayEvent
        NewRecurringAppointment
        OpenAppointment
        DeleteAppointment
        GotoToday
        LabelSubMenu
        StatusSubMenu
        Custom
    End Enum

    Public Enum NavigationButtonVisibility
        Auto
        Always
        Never
    End Enum

    Public Enum ToolTipVisibility
        Standard
        Always
        Never
    End Enum

    ''' <summary>An item of the scheduler's popup menu.</summary>
    Public Class SchedulerMenuItem
        Inherits DevExpress.Utils.Menu.DXMenuItem

        Public Property Id As SchedulerMenuItemId = SchedulerMenuItemId.Custom

        Public Sub New(caption As String, click As EventHandler, image As Image)
            MyBase.New(caption, click, image)
        End Sub

        Friend Sub New(id As SchedulerMenuItemId, caption As String, click As EventHandler)
            MyBase.New(caption, click)
            Me.Id = id
        End Sub
    End Class

    ''' <summary>The scheduler's popup menu (appointment menu or default menu).</summary>
    Public Class SchedulerPopupMenu
        Inherits DevExpress.Utils.Menu.DXSubMenuItem

        Public Property Id As SchedulerMenuItemId

        Public Sub New(id As SchedulerMenuItemId)
            MyBase.New("")
            Me.Id = id
        End Sub
    End Class

    Public Class PreparePopupMenuEventArgs
        Inherits EventArgs
        Public Property Menu As SchedulerPopupMenu

        Public Sub New(menu As SchedulerPopupMenu)
            Me.Menu = menu
        End Sub
    End Class

    Public Class AppointmentEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment

        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub
    End Class

    Public Class AppointmentOperationEventArgs
        Inherits AppointmentEventArgs
        Public Property Allow As Boolean = True

        Public Sub New(apt As Appointment)
            MyBase.New(apt)
        End Sub
    End Class

    Public Class ShowFormEventArgs
        Inherits EventArgs
        Public Property Handled As Boolean
        Public Property DialogResult As DialogResult = DialogResult.None
        Public Property Parent As Control
    End Class

    Public Class AppointmentFormEventArgs
        Inherits ShowFormEventArgs
        Public ReadOnly Property Appointment As Appointment
        Public Property [ReadOnly] As Boolean

        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub
    End Class

    Public Class AppointmentDragEventArgs
        Inherits EventArgs
        Public ReadOnly Property SourceAppointment As Appointment
        Public ReadOnly Property EditedAppointment As Appointment
        Public Property Allow As Boolean = True
        Public Property Handled As Boolean
        Public ReadOnly Property HitInterval As TimeInterval
        Public ReadOnly Property HitResource As Resource

        Public Sub New(source As Appointment, edited As Appointment, hitInterval As TimeInterval, hitResource As Resource)
            SourceAppointment = source
            EditedAppointment = edited
            Me.HitInterval = hitInterval
            Me.HitResource = hitResource
        End Sub
    End Class

    Public Class CustomDrawObjectEventArgs
        Inherits EventArgs
        Public ReadOnly Property ObjectInfo As Object
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Graphics As Graphics
        Public Property Handled As Boolean

        Public Sub New(info As Object, bounds As Rectangle, g As Graphics)
            ObjectInfo = info
            Me.Bounds = bounds
            Graphics = g
        End Sub
    End Class

    Public Class QueryWorkTimeEventArgs
        Inherits EventArgs
        Public ReadOnly Property Interval As TimeInterval
        Public ReadOnly Property Resource As Resource
        Public Property WorkTime As TimeOfDayInterval

        Public Sub New(interval As TimeInterval, resource As Resource, workTime As TimeOfDayInterval)
            Me.Interval = interval
            Me.Resource = resource
            Me.WorkTime = workTime
        End Sub
    End Class

    Public Interface ISchedulerInplaceEditor
        Inherits IDisposable
        Event CommitChanges As EventHandler
        Event RollbackChanges As EventHandler
    End Interface

    Public Interface ISchedulerInplaceEditorEx
        Inherits ISchedulerInplaceEditor
        Sub Activate()
        Sub Deactivate()
        Sub ApplyChanges()
    End Interface

    Public Class SchedulerInplaceEditorEventArgs
        Inherits EventArgs
        Public Property Control As SchedulerControl
        Public Property ViewInfo As AppointmentViewInfo
        Public Property Bounds As Rectangle
    End Class

    Public Class InplaceEditorEventArgs
        Inherits AppointmentEventArgs
        Public Property InplaceEditorEx As ISchedulerInplaceEditorEx
        Public ReadOnly Property SchedulerInplaceEditorEventArgs As SchedulerInplaceEditorEventArgs

        Public Sub New(apt As Appointment, args As SchedulerInplaceEditorEventArgs)
            MyBase.New(apt)
            SchedulerInplaceEditorEventArgs = args
        End Sub
    End Class

    Public Class SchedulerDragData
        Public ReadOnly Property Appointments As AppointmentBaseCollection
        ''' <summary>
        ''' The primary index is ignored in this stub, while the DevExpress drag data also keeps a
        ''' primary appointment.
        ''' </summary>
        Public Sub New(apts As AppointmentBaseCollection, primaryIndex As Integer)
            Appointments = apts
        End Sub
    End Class

    Public Class TimeZoneSettings
        Public Property DaylightBias As TimeSpan
        Public Property DaylightDate As DateTime
        Public Property DaylightZoneName As String = ""
        Public Property DisplayName As String = ""
        Public Property StandardDate As DateTime
        Public Property StandardZoneName As String = ""
        Public Property UtcOffset As TimeSpan
    End Class

    Public Class TimeRuler
        Public Property ShowMinutes As Boolean
        Public Property UseClientTimeZone As Boolean = True
        Public Property Caption As String = ""
        Public ReadOnly Property TimeZone As New TimeZoneSettings()
    End Class

    Public Class WorkDaysCollection
        Inherits List(Of WeekDays)
        Private _lock As Integer

        Public Sub BeginUpdate()
            _lock += 1
        End Sub

        Public Sub EndUpdate()
            _lock = Math.Max(0, _lock - 1)
        End Sub

        Public Function IsWorkDay(d As DateTime) As Boolean
            Dim bit = CType(1 << CInt(d.DayOfWeek), WeekDays)
            For Each w In Me
                If (w And bit) <> 0 Then Return True
            Next
            Return False
        End Function
    End Class

    ''' <summary>The settings of a view (day, work week, week, month).</summary>
    Public Class SchedulerViewBase
        Friend ReadOnly Owner As SchedulerControl

        Public Property DisplayName As String = ""
        Public Property MenuCaption As String = ""
        Public Property ShortDisplayName As String = ""
        Public Property ResourcesPerPage As Integer
        Public Property Enabled As Boolean = True
        Public ReadOnly Property Type As SchedulerViewType

        Friend Sub New(owner As SchedulerControl, type As SchedulerViewType)
            Me.Owner = owner
            Me.Type = type
        End Sub
    End Class

    Public Class DayView
        Inherits SchedulerViewBase

        Public Property AllDayAreaScrollBarVisible As Boolean
        Public Property ShowAllAppointmentsAtTimeCells As Boolean
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
        Public Property TimeScale As TimeSpan = TimeSpan.FromMinutes(30)
        Public ReadOnly Property VisibleTime As New TimeOfDayInterval(TimeSpan.Zero, TimeSpan.FromDays(1))
        Public ReadOnly Property WorkTime As New TimeOfDayInterval(TimeSpan.FromHours(8), TimeSpan.FromHours(17))

        Friend Sub New(owner As SchedulerControl, type As SchedulerViewType)
            MyBase.New(owner, type)
        End Sub
    End Class

    Public Class WorkWeekView
        Inherits DayView

        Friend Sub New(owner As SchedulerControl)
            MyBase.New(owner, SchedulerViewType.WorkWeek)
        End Sub
    End Class

    Public Class WeekView
        Inherits SchedulerViewBase

        Friend Sub New(owner As SchedulerControl)
            MyBase.New(owner, SchedulerViewType.Week)
        End Sub
    End Class

    Public Class MonthView
        Inherits SchedulerViewBase

        Friend Sub New(owner As SchedulerControl)
            MyBase.New(owner, SchedulerViewType.Month)
        End Sub
    End Class

    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As DayView
        Public ReadOnly Property WorkWeekView As WorkWeekView
        Public ReadOnly Property WeekView As WeekView
        Public ReadOnly Property MonthView As MonthView

        Friend Sub New(owner As SchedulerControl)
            DayView = New DayView(owner, SchedulerViewType.Day)
            WorkWeekView = New WorkWeekView(owner)
            WeekView = New WeekView(owner)
            MonthView = New MonthView(owner)
        End Sub
    End Class

    Public Class SchedulerOptionsCustomization
        Public Property AllowAppointmentCreate As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDelete As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentEdit As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDrag As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowInplaceEditor As UsedAppointmentType = UsedAppointmentType.All
    End Class

    Public Class NavigationButtonOptions
        Public Property NextCaption As String = ""
        Public Property PrevCaption As String = ""
        Public Property Visibility As NavigationButtonVisibility
    End Class

    Public Class SchedulerOptionsView
        Public ReadOnly Property NavigationButtons As New NavigationButtonOptions()
        Public Property ToolTipVisibility As ToolTipVisibility
    End Class

    Public Class SchedulerOptionsPrint
        Public Property PrintStyle As Printing.SchedulerPrintStyleKind
    End Class

    Public Class NavigatorButton
        Public Property Visible As Boolean = True
    End Class

    Public Class NavigatorButtons
        Public ReadOnly Property First As New NavigatorButton()
        Public ReadOnly Property Last As New NavigatorButton()
        Public ReadOnly Property [Next] As New NavigatorButton()
        Public ReadOnly Property NextPage As New NavigatorButton()
        Public ReadOnly Property Prev As New NavigatorButton()
        Public ReadOnly Property PrevPage As New NavigatorButton()
    End Class

    Public Class ResourceNavigator
        Public ReadOnly Property Buttons As New NavigatorButtons()
        Public Property Visibility As Integer
    End Class

    Public Class SchedulerPrintStyleCollection
        Inherits List(Of Printing.SchedulerPrintStyle)
    End Class

    Public Delegate Sub AppointmentFormEventHandler(sender As Object, e As AppointmentFormEventArgs)
    Public Delegate Sub AppointmentDragEventHandler(sender As Object, e As AppointmentDragEventArgs)
    Public Delegate Sub AppointmentOperationEventHandler(sender As Object, e As AppointmentOperationEventArgs)
    Public Delegate Sub CustomDrawObjectEventHandler(sender As Object, e As CustomDrawObjectEventArgs)
    Public Delegate Sub PreparePopupMenuEventHandler(sender As Object, e As PreparePopupMenuEventArgs)
    Public Delegate Sub InplaceEditorEventHandler(sender As Object, e As InplaceEditorEventArgs)
    Public Delegate Sub AppointmentEventHandler(sender As Object, e As AppointmentEventArgs)

    ''' <summary>The appointment book control.</summary>
    Partial Public Class SchedulerControl
        Inherits Control
        Implements ISupportInitialize

        Private _storage As SchedulerStorage
        Private _start As DateTime = DateTime.Today
        Private _groupType As SchedulerGroupType = SchedulerGroupType.Resource
        Private _activeViewType As SchedulerViewType = SchedulerViewType.Day
        Private _lock As Integer
        Private _selectedResource As Resource = ResourceEmpty.Resource

        Public ReadOnly Property Views As SchedulerViewRepository
        Public ReadOnly Property OptionsCustomization As New SchedulerOptionsCustomization()
        Public ReadOnly Property OptionsView As New SchedulerOptionsView()
        Public ReadOnly Property OptionsPrint As New SchedulerOptionsPrint()
        Public ReadOnly Property PrintStyles As New SchedulerPrintStyleCollection()
        Public ReadOnly Property ResourceNavigator As New ResourceNavigator()
        Public ReadOnly Property WorkDays As New WorkDaysCollection() From {WeekDays.WorkDays}
        Public ReadOnly Property LimitInterval As New TimeInterval(New DateTime(1, 1, 1), DateTime.MaxValue - New DateTime(1, 1, 2))
        Public ReadOnly Property SelectedAppointments As New AppointmentBaseCollection()
        Public ReadOnly Property SelectedInterval As New TimeInterval(DateTime.Today.AddHours(9), TimeSpan.FromMinutes(30))
        Public Property MenuManager As Object
        Public Property ToolTipController As ToolTipController
        Public Property FirstDayOfWeek As DayOfWeek = DayOfWeek.Monday

        Public Event EditAppointmentFormShowing As AppointmentFormEventHandler
        Public Event AppointmentDrop As AppointmentDragEventHandler
        Public Event AppointmentDrag As AppointmentDragEventHandler
        Public Event AllowAppointmentCreate As AppointmentOperationEventHandler
        Public Event AllowAppointmentDelete As AppointmentOperationEventHandler
        Public Event AllowAppointmentEdit As AppointmentOperationEventHandler
        Public Event AllowAppointmentDrag As AppointmentOperationEventHandler
        Public Event AllowInplaceEditor As AppointmentOperationEventHandler
        Public Event CustomDrawAppointment As CustomDrawObjectEventHandler
        Public Event CustomDrawAppointmentBackground As CustomDrawObjectEventHandler
        Public Event CustomDrawDayHeader As CustomDrawObjectEventHandler
        Public Event CustomDrawTimeCell As CustomDrawObjectEventHandler
        Public Event PreparePopupMenu As PreparePopupMenuEventHandler
        Public Event InplaceEditorShowing As InplaceEditorEventHandler
        Public Event InitNewAppointment As AppointmentEventHandler
        Public Event SelectionChanged As EventHandler
        Public Event VisibleIntervalChanged As EventHandler
        Friend Event StorageDataChanged As EventHandler

        Public Sub New()
            Views = New SchedulerViewRepository(Me)
            DoubleBuffered = True
            AllowDrop = True
            SetStyle(ControlStyles.Selectable Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
            BackColor = Color.White
            InitPainter()
        End Sub

        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                If _storage IsNot Nothing Then _storage.Controls.Remove(Me)
                _storage = value
                If _storage IsNot Nothing AndAlso Not _storage.Controls.Contains(Me) Then _storage.Controls.Add(Me)
                OnStorageChanged()
            End Set
        End Property

        Public Property Start As DateTime
            Get
                Return _start
            End Get
            Set(value As DateTime)
                If value.Date = _start Then Return
                _start = value.Date
                SelectedInterval.Start = _start + SelectedInterval.Start.TimeOfDay
                If _initLock = 0 Then RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
                Invalidate()
            End Set
        End Property

        Public Property GroupType As SchedulerGroupType
            Get
                Return _groupType
            End Get
            Set(value As SchedulerGroupType)
                _groupType = value
                Invalidate()
            End Set
        End Property

        Public Property ActiveViewType As SchedulerViewType
            Get
                Return _activeViewType
            End Get
            Set(value As SchedulerViewType)
                If value = _activeViewType Then Return
                _activeViewType = value
                If _initLock = 0 Then RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property ActiveView As SchedulerViewBase
            Get
                Select Case _activeViewType
                    Case SchedulerViewType.WorkWeek : Return Views.WorkWeekView
                    Case SchedulerViewType.Week : Return Views.WeekView
                    Case SchedulerViewType.Month : Return Views.MonthView
                    Case Else : Return Views.DayView
                End Select
            End Get
        End Property

        Public ReadOnly Property SelectedResource As Resource
            Get
                Return _selectedResource
            End Get
        End Property

        ''' <summary>The days the active view shows.</summary>
        Friend Function VisibleDays() As List(Of DateTime)
            Dim res As New List(Of DateTime)
            Select Case _activeViewType
                Case SchedulerViewType.Day
                    res.Add(_start)
                Case Else
                    Dim first = _start.AddDays(-((7 + CInt(_start.DayOfWeek) - CInt(FirstDayOfWeek)) Mod 7))
                    Dim n = If(_activeViewType = SchedulerViewType.Month, 35, 7)
                    For i = 0 To n - 1
                        Dim d = first.AddDays(i)
                        If _activeViewType = SchedulerViewType.WorkWeek AndAlso Not WorkDays.IsWorkDay(d) Then Continue For
                        res.Add(d)
                    Next
            End Select
            Return res
        End Function

        Public Sub GoToDate(d As DateTime)
            Start = d
        End Sub

        Public Sub GoToToday()
            Start = DateTime.Today
        End Sub

        Public Sub BeginUpdate()
            _lock += 1
        End Sub

        Public Sub EndUpdate()
            _lock = Math.Max(0, _lock - 1)
            If _lock = 0 Then Invalidate()
        End Sub

        Private _initLock As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initLock += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initLock = Math.Max(0, _initLock - 1)
            Invalidate()
        End Sub

        Friend Sub OnStorageChanged()
            SelectedAppointments.RemoveAll(Function(a) _storage Is Nothing OrElse Not _storage.Appointments.Items.Contains(a))
            If Not _selectedResource Is ResourceEmpty.Resource AndAlso _storage IsNot Nothing Then
                Dim same = _storage.Resources.Items.GetResourceById(_selectedResource.Id)
                _selectedResource = If(same, ResourceEmpty.Resource)
            End If
            RaiseEvent StorageDataChanged(Me, EventArgs.Empty)
            If _lock = 0 Then Invalidate()
        End Sub

        Public Overrides Sub Refresh()
            MyBase.Refresh()
        End Sub

        ' ---- operations ----

        Friend Function CanDo(ev As AppointmentOperationEventHandler, used As UsedAppointmentType, apt As Appointment) As Boolean
            ' The Allow event is raised for every option value except None, and recurring and
            ' non-recurring appointments are not told apart. In DevExpress the event is raised
            ' only when the option is Custom, and All allows the operation without asking any
            ' handler.
            If used = UsedAppointmentType.None Then Return False
            Dim e As New AppointmentOperationEventArgs(apt)
            If ev IsNot Nothing Then ev.Invoke(Me, e)
            Return e.Allow
        End Function

        ''' <summary>Opens the edit form for a new appointment in the selected interval and resource.</summary>
        Public Sub CreateNewAppointment()
            CreateNewAppointment(False)
        End Sub

        Friend Sub CreateNewAppointment(allDay As Boolean)
            If _storage Is Nothing Then Return
            Dim apt = _storage.CreateAppointment(AppointmentType.Normal)
            apt.Start = SelectedInterval.Start
            apt.Duration = If(SelectedInterval.Duration > TimeSpan.Zero, SelectedInterval.Duration, Views.DayView.TimeScale)
            apt.AllDay = allDay
            If _selectedResource IsNot Nothing AndAlso _selectedResource IsNot ResourceEmpty.Resource Then apt.ResourceId = _selectedResource.Id
            For Each m In _storage.Appointments.CustomFieldMappings
                apt.CustomFields.SetSilent(m.Name, DBNull.Value)
            Next
            If Not CanDo(AllowAppointmentCreateEvent, OptionsCustomization.AllowAppointmentCreate, apt) Then Return
            RaiseEvent InitNewAppointment(Me, New AppointmentEventArgs(apt))
            ShowEditAppointmentForm(apt)
        End Sub

        ''' <summary>Raises EditAppointmentFormShowing; the program opens its own form there and saves through its controller.</summary>
        Friend Sub ShowEditAppointmentForm(apt As Appointment)
            Dim e As New AppointmentFormEventArgs(apt)
            RaiseEvent EditAppointmentFormShowing(Me, e)
            If Not e.Handled Then
                ' When no handler sets Handled, this stub shows its own AppointmentSimpleForm
                ' instead of the full DevExpress appointment edit form.
                Using f As New AppointmentSimpleForm(Me, apt)
                    f.ShowDialog(FindForm())
                End Using
            End If
            Invalidate()
        End Sub

        Public Sub DeleteSelectedAppointments()
            If _storage Is Nothing Then Return
            For Each a In SelectedAppointments.ToList()
                If CanDo(AllowAppointmentDeleteEvent, OptionsCustomization.AllowAppointmentDelete, a) Then a.Delete()
            Next
            SelectedAppointments.Clear()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            Invalidate()
        End Sub

        Friend Sub SelectAppointment(a As Appointment, add As Boolean)
            If Not add Then SelectedAppointments.Clear()
            If a IsNot Nothing AndAlso Not SelectedAppointments.Contains(a) Then SelectedAppointments.Add(a)
            ' A click on an appointment also selects its time and its resource.
            If a IsNot Nothing AndAlso _storage IsNot Nothing Then
                SelectedInterval.Start = a.Start
                SelectedInterval.Duration = a.Duration
                _selectedResource = If(_storage.Resources.Items.GetResourceById(a.ResourceId), ResourceEmpty.Resource)
            End If
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            Invalidate()
        End Sub

        Friend Sub SelectCell(start As DateTime, duration As TimeSpan, res As Resource)
            SelectedInterval.Start = start
            SelectedInterval.Duration = duration
            _selectedResource = If(res, ResourceEmpty.Resource)
            SelectedAppointments.Clear()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            Invalidate()
        End Sub

        ''' <summary>Moves an appointment (drag and drop): AppointmentDrop may change the edited copy or refuse (Allow);
        ''' then the source takes the copy's values and the storage writes its row.</summary>
        Friend Sub DropAppointment(apt As Appointment, newStart As DateTime, res As Resource)
            If Not CanDo(AllowAppointmentDragEvent, OptionsCustomization.AllowAppointmentDrag, apt) Then Return
            Dim edited = apt.Copy()
            edited.Start = newStart
            If res IsNot Nothing AndAlso res IsNot ResourceEmpty.Resource Then edited.ResourceId = res.Id
            Dim e As New AppointmentDragEventArgs(apt, edited, New TimeInterval(newStart, apt.Duration), res)
            ' AppointmentDrag is raised only once, just before the drop, and it shares one
            ' argument object with AppointmentDrop. DevExpress raises AppointmentDrag again and
            ' again while the mouse moves.
            RaiseEvent AppointmentDrag(Me, e)
            RaiseEvent AppointmentDrop(Me, e)
            If e.Allow Then
                apt.BeginUpdate()
                apt.Assign(edited)
                apt.EndUpdate()
            End If
            Invalidate()
        End Sub

        ''' <summary>Appointments dragged in from outside (SchedulerDragData) are added at the cell they are dropped on.</summary>
        Protected Overrides Sub OnDragOver(e As DragEventArgs)
            MyBase.OnDragOver(e)
            If e.Data IsNot Nothing AndAlso e.Data.GetDataPresent(GetType(SchedulerDragData)) Then e.Effect = DragDropEffects.Copy
        End Sub

        Protected Overrides Sub OnDragEnter(e As DragEventArgs)
            MyBase.OnDragEnter(e)
            If e.Data IsNot Nothing AndAlso e.Data.GetDataPresent(GetType(SchedulerDragData)) Then e.Effect = DragDropEffects.Copy
        End Sub

        Protected Overrides Sub OnDragDrop(e As DragEventArgs)
            MyBase.OnDragDrop(e)
            Dim data = TryCast(e.Data.GetData(GetType(SchedulerDragData)), SchedulerDragData)
            If data Is Nothing OrElse Storage Is Nothing Then Return
            Dim st As DateTime, res As Resource = Nothing
            If Not HitCellAt(PointToClient(New Point(e.X, e.Y)), st, res) Then Return
            For Each a In data.Appointments
                Dim edited = a.Copy()
                edited.Start = st
                If res IsNot Nothing AndAlso res IsNot ResourceEmpty.Resource Then edited.ResourceId = res.Id
                Dim args As New AppointmentDragEventArgs(a, edited, New TimeInterval(st, a.Duration), res)
                RaiseEvent AppointmentDrop(Me, args)
                If args.Allow Then Storage.Appointments.Add(edited)
            Next
            Invalidate()
        End Sub

        Friend Function BuildPopupMenu(onAppointment As Boolean) As SchedulerPopupMenu
            Dim loc As Func(Of SchedulerStringId, String) = AddressOf SchedulerLocalizer.GetString
            If onAppointment Then
                Dim m As New SchedulerPopupMenu(SchedulerMenuItemId.AppointmentMenu)
                m.Items.Add(New SchedulerMenuItem(SchedulerMenuItemId.OpenAppointment, loc(SchedulerStringId.MenuCmd_OpenAppointment), Sub(s, e) If SelectedAppointments.Count > 0 Then ShowEditAppointmentForm(SelectedAppointments(0))))
                ' In this stub the label and status items have no click handler and no sub-items.
                ' In DevExpress they open submenus that list the labels and the statuses.
                m.Items.Add(New SchedulerMenuItem(SchedulerMenuItemId.LabelSubMenu, loc(SchedulerStringId.MenuCmd_LabelAs), Nothing))
                m.Items.Add(New SchedulerMenuItem(SchedulerMenuItemId.StatusSubMenu, loc(SchedulerStringId.MenuCmd_ShowTimeAs), Nothing))
                m.Items.Add(New SchedulerMenuItem(SchedulerMenuItemId.DeleteAppointment, loc(SchedulerStringId.MenuCmd_DeleteAppointment), Sub(s, e) DeleteSelectedAppointments()))
                m.Items.Add(New SchedulerMenuItem(SchedulerMenuItemId.Custom, loc(SchedulerStringId.MenuCaption_TimeBubbleOff), Nothing))
                Return m
            End If
            ' The default menu here holds only three commands. The DevExpress default menu offers
            ' more, such as a new recurring appointment and switching the view.
            Dim d As New SchedulerPopupMenu(SchedulerMenuItemId.DefaultMenu)
            d.Items.Add(New SchedulerMenuItem(SchedulerMenuItemId.NewAppointment, loc(SchedulerStringId.MenuCmd_NewAppointment), Sub(s, e) CreateNewAppointment()))
            d.Items.Add(New SchedulerMenuItem(SchedulerMenuItemId.NewAllDayEvent, loc(SchedulerStringId.MenuCmd_NewAllDayEvent), Sub(s, e) CreateNewAppointment(True)))
            d.Items.Add(New SchedulerMenuItem(SchedulerMenuItemId.GotoToday, loc(SchedulerStringId.MenuCmd_GotoToday), Sub(s, e) GoToToday()))
            Return d
        End Function

        Friend Sub ShowPopupMenu(pt As Point, onAppointment As Boolean)
            Dim m = BuildPopupMenu(onAppointment)
            RaiseEvent PreparePopupMenu(Me, New PreparePopupMenuEventArgs(m))
            Dim cms = m.ToContextMenu()
            cms.Show(Me, pt)
        End Sub

        Friend Function RaiseCustomDraw(kind As Integer, info As Object, bounds As Rectangle, g As Graphics) As Boolean
            Dim e As New CustomDrawObjectEventArgs(info, bounds, g)
            Try
                Select Case kind
                    Case 0 : RaiseEvent CustomDrawAppointment(Me, e)
                    Case 1 : RaiseEvent CustomDrawAppointmentBackground(Me, e)
                    Case 2 : RaiseEvent CustomDrawDayHeader(Me, e)
                    Case 3 : RaiseEvent CustomDrawTimeCell(Me, e)
                End Select
            Catch ex As Exception
                Return False
            End Try
            Return e.Handled
        End Function

        Friend Function ShowInplaceEditor(apt As Appointment, info As AppointmentViewInfo) As Boolean
            If Not CanDo(AllowInplaceEditorEvent, OptionsCustomization.AllowInplaceEditor, apt) Then Return False
            Dim args As New SchedulerInplaceEditorEventArgs With {.Control = Me, .ViewInfo = info, .Bounds = info.Bounds}
            Dim e As New InplaceEditorEventArgs(apt, args)
            RaiseEvent InplaceEditorShowing(Me, e)
            If e.InplaceEditorEx Is Nothing Then Return False
            Dim ed = e.InplaceEditorEx
            Dim finish As EventHandler = Nothing
            Dim commit As EventHandler = Sub(s, a)
                                             ed.ApplyChanges()
                                             finish(s, a)
                                         End Sub
            Dim rollback As EventHandler = Sub(s, a) finish(s, a)
            finish = Sub(s, a)
                         RemoveHandler ed.CommitChanges, commit
                         RemoveHandler ed.RollbackChanges, rollback
                         ed.Deactivate()
                         ed.Dispose()
                         Invalidate()
                     End Sub
            AddHandler ed.CommitChanges, commit
            AddHandler ed.RollbackChanges, rollback
            ed.Activate()
            Return True
        End Function

        ''' <summary>
        ''' The day and the resource are ignored, and this always returns the WorkTime of the active
        ''' day view or else of the day view. This stub declares no QueryWorkTime event, while
        ''' DevExpress raises one so that handlers can set the work time for each day and resource.
        ''' </summary>
        Friend Function QueryWork(d As DateTime, res As Resource) As TimeOfDayInterval
            Dim dv = TryCast(ActiveView, DayView)
            Return If(dv, Views.DayView).WorkTime
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.Drawing

    ''' <summary>What the view draws for one appointment (given to custom-draw and in-place editor handlers).</summary>
    Public Class AppointmentViewInfo
        Public Property Appointment As Appointment
        Public Property Bounds As Rectangle
        Public Property DisplayText As String = ""
        Public Property Resource As Resource
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property Interval As TimeInterval
        Public Property Selected As Boolean
    End Class

    Public Class SchedulerViewCellBase
        Public Property Interval As TimeInterval
        Public Property Resource As Resource
        Public Property Bounds As Rectangle
        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class

    Public Class SelectableIntervalViewInfo
        Inherits SchedulerViewCellBase
    End Class

    Public Class SchedulerHeader
        Inherits SchedulerViewCellBase
        Public Property Caption As String = ""
    End Class

End Namespace
