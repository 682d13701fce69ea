' Stand-in for the DevExpress suite (XtraScheduler.UI ribbon items and editors, the appointment form controller,
' XtraScheduler.Printing styles, XtraScheduler.Localization).
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler.Localization

Namespace DevExpress.XtraScheduler.UI

    Public Class RepositoryItemMonth
        Inherits RepositoryItemComboBox

        Public Sub New()
            For m = 1 To 12
                Items.Add(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(m))
            Next
        End Sub
    End Class

    Public Class MonthEdit
        Inherits ComboBoxEdit
    End Class

    ''' <summary>
    ''' This stub adds no items, so the duration list starts empty; the DevExpress editor offers a
    ''' list of preset durations.
    ''' </summary>
    Public Class RepositoryItemDuration
        Inherits RepositoryItemComboBox
    End Class

    ''' <summary>A duration: its value is a TimeSpan, chosen from the list or typed.</summary>
    Public Class DurationEdit
        Inherits ComboBoxEdit

        Protected Overrides Function ParseText(text As String) As Object
            Dim span As TimeSpan
            If TimeSpan.TryParse(text, span) Then Return span
            Return MyBase.ParseText(text)
        End Function
    End Class

    ''' <summary>Picks one of the storage's labels (the value is the label's index).</summary>
    Public Class AppointmentLabelEdit
        Inherits ImageComboBoxEdit

        Private _storage As SchedulerStorage

        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                _storage = value
                Properties.Items.Clear()
                If value Is Nothing Then Return
                For i = 0 To value.Appointments.Labels.Count - 1
                    Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(value.Appointments.Labels(i).DisplayName, i))
                Next
            End Set
        End Property

        Public Property Label As AppointmentLabel
            Get
                If _storage Is Nothing OrElse EditValue Is Nothing OrElse TypeOf EditValue Is DBNull Then Return Nothing
                Return _storage.Appointments.Labels.GetById(CInt(EditValue))
            End Get
            Set(value As AppointmentLabel)
                If _storage Is Nothing OrElse value Is Nothing Then Return
                EditValue = _storage.Appointments.Labels.IndexOf(value)
            End Set
        End Property
    End Class

    ''' <summary>Picks one of the storage's statuses (the value is the status's index).</summary>
    Public Class AppointmentStatusEdit
        Inherits ImageComboBoxEdit

        Private _storage As SchedulerStorage

        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                _storage = value
                Properties.Items.Clear()
                If value Is Nothing Then Return
                For i = 0 To value.Appointments.Statuses.Count - 1
                    Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(value.Appointments.Statuses(i).DisplayName, i))
                Next
            End Set
        End Property

        Public Property Status As AppointmentStatus
            Get
                If _storage Is Nothing OrElse EditValue Is Nothing OrElse TypeOf EditValue Is DBNull Then Return Nothing
                Dim i = CInt(EditValue)
                If i < 0 OrElse i >= _storage.Appointments.Statuses.Count Then Return Nothing
                Return _storage.Appointments.Statuses(i)
            End Get
            Set(value As AppointmentStatus)
                If value Is Nothing Then Return
                If _storage IsNot Nothing Then EditValue = _storage.Appointments.Statuses.IndexOf(value)
            End Set
        End Property
    End Class

    Public Class ResourcesCheckedListBoxControl
        Inherits CheckedListBoxControl
        Private _scheduler As SchedulerControl

        ''' <summary>Lists the scheduler's resources, checked when visible; checking shows or hides a resource's column.</summary>
        Public Property SchedulerControl As SchedulerControl
            Get
                Return _scheduler
            End Get
            Set(value As SchedulerControl)
                _scheduler = value
                If value IsNot Nothing Then AddHandler value.StorageDataChanged, Sub(s, e) ReloadResources()
                ReloadResources()
                If Not _hooked Then
                    _hooked = True
                    AddHandler ItemCheck, Sub(s, e) ShowChecked()
                End If
            End Set
        End Property

        Private _hooked As Boolean
        Private _reloading As Boolean

        Public ReadOnly Property CheckedItems As List(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem)
            Get
                Return Items.OfType(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem)().Where(Function(i) i.CheckState = CheckState.Checked).ToList()
            End Get
        End Property

        ''' <summary>Shows the checked resources' columns in the scheduler, hides the others.</summary>
        Private Sub ShowChecked()
            If _reloading OrElse _scheduler Is Nothing Then Return
            For Each it In Items
                Dim r = TryCast(it, ResourceCheckedListBoxItem)
                If r IsNot Nothing Then r.Resource.Visible = (r.CheckState = CheckState.Checked)
            Next
            _scheduler.Invalidate()
        End Sub

        Friend Sub ReloadResources()
            If _reloading Then Return
            _reloading = True
            Try
                ReloadItems()
            Finally
                _reloading = False
            End Try
        End Sub

        Private _shown As String

        Private Sub ReloadItems()
            Dim now = If(_scheduler Is Nothing OrElse _scheduler.Storage Is Nothing, "",
                         String.Join("|", _scheduler.Storage.Resources.FilteredItems.Select(Function(r) Convert.ToString(r.Id) & ":" & r.Caption)))
            If _scheduler IsNot Nothing AndAlso _scheduler.Storage IsNot Nothing AndAlso now = _shown AndAlso Items.Count = _scheduler.Storage.Resources.FilteredItems.Count Then
                For i = 0 To Items.Count - 1
                    Dim it = TryCast(Items(i), ResourceCheckedListBoxItem)
                    If it IsNot Nothing Then it.Rebind(_scheduler.Storage.Resources.FilteredItems(i))
                Next
                Return
            End If
            _shown = now
            ' As the suite does, the list filled anew keeps the index of its selected entry.
            Dim selected = SelectedIndex
            Items.Clear()
            If _scheduler Is Nothing OrElse _scheduler.Storage Is Nothing Then Return
            For Each r In _scheduler.Storage.Resources.FilteredItems
                Items.Add(New ResourceCheckedListBoxItem(r))
            Next
            If selected < Items.Count Then SelectedIndex = selected
        End Sub
    End Class

    ''' <summary>An entry of the resource list; its Value is the entry itself, so Value.Resource gives the resource.</summary>
    Public Class ResourceCheckedListBoxItem
        Inherits DevExpress.XtraEditors.Controls.CheckedListBoxItem

        Private _resource As Resource

        Public ReadOnly Property Resource As Resource
            Get
                Return _resource
            End Get
        End Property

        Friend Sub Rebind(r As Resource)
            _resource = r
            r.Visible = (CheckState = CheckState.Checked)
        End Sub

        Public Sub New(resource As Resource)
            MyBase.New(Nothing, resource.Visible)
            _resource = resource
            Value = Me
            Description = resource.Caption
        End Sub

        Public Overrides Function ToString() As String
            Return Resource.Caption
        End Function
    End Class

    Public Class RepositoryItemAppointmentResource
        Inherits RepositoryItemImageComboBox
    End Class

    Public Class RepositoryItemResourcesComboBox
        Inherits RepositoryItemComboBox
    End Class

    ''' <summary>Switches the scheduler it is linked to (through the ribbon view selector) to its view.</summary>
    Public Class ViewSelectorItem
        Inherits BarCheckItem
        Friend Scheduler As SchedulerControl

        Public Property SchedulerViewType As SchedulerViewType

        Public Sub New()
            AddHandler ItemClick, Sub(s, e) If Scheduler IsNot Nothing Then Scheduler.ActiveViewType = SchedulerViewType
        End Sub
    End Class

    Public MustInherit Class ViewNavigatorItem
        Inherits BarButtonItem
        Friend Scheduler As SchedulerControl

        Protected Sub New()
            AddHandler ItemClick, Sub(s, e) If Scheduler IsNot Nothing Then Navigate(Scheduler)
        End Sub

        Friend MustOverride Sub Navigate(c As SchedulerControl)

        Friend Shared Function StepOf(c As SchedulerControl) As Integer
            Select Case c.ActiveViewType
                Case SchedulerViewType.Day : Return 1
                Case SchedulerViewType.Month : Return 30
                Case Else : Return 7
            End Select
        End Function
    End Class

    Public Class ViewNavigatorBackwardItem
        Inherits ViewNavigatorItem

        Friend Overrides Sub Navigate(c As SchedulerControl)
            If c.ActiveViewType = SchedulerViewType.Month Then c.Start = c.Start.AddMonths(-1) Else c.Start = c.Start.AddDays(-StepOf(c))
        End Sub
    End Class

    Public Class ViewNavigatorForwardItem
        Inherits ViewNavigatorItem

        Friend Overrides Sub Navigate(c As SchedulerControl)
            If c.ActiveViewType = SchedulerViewType.Month Then c.Start = c.Start.AddMonths(1) Else c.Start = c.Start.AddDays(StepOf(c))
        End Sub
    End Class

    Public Class ViewNavigatorTodayItem
        Inherits ViewNavigatorItem

        Friend Overrides Sub Navigate(c As SchedulerControl)
            c.GoToToday()
        End Sub
    End Class

    Public Class ViewNavigatorZoomInItem
        Inherits ViewNavigatorItem

        Friend Overrides Sub Navigate(c As SchedulerControl)
            Dim dv = TryCast(c.ActiveView, DayView)
            If dv IsNot Nothing AndAlso dv.TimeScale.TotalMinutes > 5 Then dv.TimeScale = TimeSpan.FromMinutes(Math.Max(5, dv.TimeScale.TotalMinutes / 2))
            c.Invalidate()
        End Sub
    End Class

    Public Class ViewNavigatorZoomOutItem
        Inherits ViewNavigatorItem

        Friend Overrides Sub Navigate(c As SchedulerControl)
            Dim dv = TryCast(c.ActiveView, DayView)
            If dv IsNot Nothing AndAlso dv.TimeScale.TotalMinutes < 60 Then dv.TimeScale = TimeSpan.FromMinutes(Math.Min(60, dv.TimeScale.TotalMinutes * 2))
            c.Invalidate()
        End Sub
    End Class

    Public Class ViewNavigatorRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Public Property ShowCaptionButtonMode As DevExpress.XtraBars.Commands.Ribbon.ShowCaptionButtonMode
    End Class

    Public Class ViewSelectorRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Public Property ShowCaptionButtonMode As DevExpress.XtraBars.Commands.Ribbon.ShowCaptionButtonMode
    End Class

    ''' <summary>Links the ribbon's scheduler items (view selector, navigator) to a scheduler.</summary>
    Public Class SchedulerRibbonLink
        Inherits Component
        Implements ISupportInitialize

        Private _ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
        Private _scheduler As SchedulerControl

        Public Property TargetRibbonPageName As String = ""

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
            Get
                Return _ribbon
            End Get
            Set(value As DevExpress.XtraBars.Ribbon.RibbonControl)
                _ribbon = value
                Link()
            End Set
        End Property

        Public Property SchedulerControl As SchedulerControl
            Get
                Return _scheduler
            End Get
            Set(value As SchedulerControl)
                _scheduler = value
                Link()
            End Set
        End Property

        Private Sub Link()
            If _ribbon Is Nothing OrElse _scheduler Is Nothing Then Return
            For Each it In _ribbon.Items
                If TypeOf it Is ViewSelectorItem Then DirectCast(it, ViewSelectorItem).Scheduler = _scheduler
                If TypeOf it Is ViewNavigatorItem Then DirectCast(it, ViewNavigatorItem).Scheduler = _scheduler
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Link()
        End Sub
    End Class

    Public Class RibbonViewSelector
        Inherits SchedulerRibbonLink

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class RibbonViewNavigator
        Inherits SchedulerRibbonLink

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>The edit form's model: a copy of the appointment that ApplyChanges writes back to the source.</summary>
    Public Class AppointmentFormController
        Private ReadOnly _control As SchedulerControl
        Private ReadOnly _source As Appointment
        Private ReadOnly _copy As Appointment

        Public Sub New(control As SchedulerControl, apt As Appointment)
            _control = control
            _source = apt
            _copy = apt.Copy()
        End Sub

        Public ReadOnly Property Control As SchedulerControl
            Get
                Return _control
            End Get
        End Property

        Public ReadOnly Property SourceAppointment As Appointment
            Get
                Return _source
            End Get
        End Property

        Public ReadOnly Property EditedAppointmentCopy As Appointment
            Get
                Return _copy
            End Get
        End Property

        Public ReadOnly Property IsNewAppointment As Boolean
            Get
                Return _control.Storage Is Nothing OrElse _control.Storage.Appointments.IsNewAppointment(_source)
            End Get
        End Property

        Public Property Subject As String
            Get
                Return _copy.Subject
            End Get
            Set(value As String)
                _copy.Subject = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return _copy.Description
            End Get
            Set(value As String)
                _copy.Description = value
            End Set
        End Property

        Public Property Start As DateTime
            Get
                Return _copy.Start
            End Get
            Set(value As DateTime)
                Dim d = _copy.Duration
                _copy.Start = value
                _copy.Duration = d
            End Set
        End Property

        Public Property [End] As DateTime
            Get
                Return _copy.End
            End Get
            Set(value As DateTime)
                _copy.End = value
            End Set
        End Property

        Public Property AllDay As Boolean
            Get
                Return _copy.AllDay
            End Get
            Set(value As Boolean)
                _copy.AllDay = value
            End Set
        End Property

        Public Property ResourceId As Object
            Get
                Return _copy.ResourceId
            End Get
            Set(value As Object)
                _copy.ResourceId = value
            End Set
        End Property

        Public Property StatusId As Integer
            Get
                Return _copy.StatusId
            End Get
            Set(value As Integer)
                _copy.StatusId = value
            End Set
        End Property

        Public Property LabelId As Integer
            Get
                Return _copy.LabelId
            End Get
            Set(value As Integer)
                _copy.LabelId = value
            End Set
        End Property

        ''' <summary>
        ''' This stub always reports the conflict as resolved; the DevExpress controller checks the
        ''' edited copy against other appointments and can report false when the scheduler does not
        ''' allow conflicts.
        ''' </summary>
        Public Function IsConflictResolved() As Boolean
            Return True
        End Function

        Public Sub SetLabel(label As AppointmentLabel)
            If _control.Storage IsNot Nothing Then _copy.LabelId = Math.Max(0, _control.Storage.Appointments.Labels.IndexOf(label))
        End Sub

        Public Sub SetStatus(status As AppointmentStatus)
            If _control.Storage IsNot Nothing Then _copy.StatusId = Math.Max(0, _control.Storage.Appointments.Statuses.IndexOf(status))
        End Sub

        Public Function UpdateAppointmentStatus(current As AppointmentStatus) As AppointmentStatus
            Return current
        End Function

        Public Overridable Function IsAppointmentChanged() As Boolean
            Return _copy.Start <> _source.Start OrElse _copy.End <> _source.End OrElse _copy.Subject <> _source.Subject OrElse
                   _copy.Description <> _source.Description OrElse _copy.AllDay <> _source.AllDay OrElse _copy.LabelId <> _source.LabelId OrElse
                   _copy.StatusId <> _source.StatusId OrElse Convert.ToString(_copy.ResourceId) <> Convert.ToString(_source.ResourceId)
        End Function

        Protected Overridable Sub ApplyCustomFieldsValues()
        End Sub

        ''' <summary>Writes the edited copy to the source appointment; a new one is added to the storage (a new DataSource row).</summary>
        Public Overridable Sub ApplyChanges()
            Dim isNew = IsNewAppointment
            _source.BeginUpdate()
            Dim custom As New CustomFieldCollection()
            custom.CopyFrom(_source.CustomFields)
            _source.Assign(_copy)
            _source.CustomFields.CopyFrom(custom)
            ApplyCustomFieldsValues()
            If isNew AndAlso _control.Storage IsNot Nothing Then
                _source.CancelUpdate()
                _control.Storage.Appointments.Add(_source)
            Else
                _source.EndUpdate()
            End If
            _control.Invalidate()
        End Sub

        Public Overridable Sub DeleteAppointment()
            If Not IsNewAppointment Then _source.Delete()
            _control.Invalidate()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.Printing

    Public Enum SchedulerPrintStyleKind
        [Default]
        Daily
        Weekly
        Monthly
        TriFold
        CalendarDetails
        Memo
    End Enum

    Public Enum ResourcesKind
        All
        Visible
        OnScreen
        SelectedResources
    End Enum

    Public Class PrintResourceOptions
        Public Property GroupType As SchedulerGroupType
        Public Property ResourcesKind As ResourcesKind
        Public Property ResourcesPerPage As Integer
    End Class

    Public MustInherit Class SchedulerPrintStyle
        Public Property AppointmentFont As Font
        Public Property HeadingsFont As Font
        Public ReadOnly Property ResourceOptions As New PrintResourceOptions()
    End Class

    Public Class DailyPrintStyle
        Inherits SchedulerPrintStyle
        Public ReadOnly Property PrintTime As New TimeOfDayInterval(TimeSpan.FromHours(7), TimeSpan.FromHours(19))
    End Class

    Public Class WeeklyPrintStyle
        Inherits SchedulerPrintStyle
    End Class

    Public Class MonthlyPrintStyle
        Inherits SchedulerPrintStyle
    End Class

    Public Class TriFoldPrintStyle
        Inherits SchedulerPrintStyle
    End Class

    Public Class CalendarDetailsPrintStyle
        Inherits SchedulerPrintStyle
    End Class

    Public Class MemoPrintStyle
        Inherits SchedulerPrintStyle
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.Localization

    ''' <summary>Texts of the scheduler's captions and menus; a subclass set as Active replaces them.</summary>
    Public Class SchedulerLocalizer
        Inherits DevExpress.Utils.Localization.XtraLocalizer(Of SchedulerStringId)

        Private Shared ReadOnly _default As New SchedulerLocalizer()

        ''' <summary>The text for an id from the active localizer, else the default.</summary>
        Friend Shared Function GetString(id As SchedulerStringId) As String
            Dim l = If(Active, _default)
            Try
                Return l.GetLocalizedString(id)
            Catch ex As Exception
                Return _default.GetLocalizedString(id)
            End Try
        End Function
    End Class

End Namespace
