' Stand-in for the DevExpress suite (XtraScheduler storage: appointments and resources mapped onto their DataSource rows).
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraScheduler

    Public Enum SchedulerGroupType
        None
        [Date]
        Resource
    End Enum

    Public Enum SchedulerViewType
        Day
        Week
        Month
        Timeline
        WorkWeek
    End Enum

    Public Enum AppointmentType
        Normal
        Pattern
        Occurrence
        ChangedOccurrence
        DeletedOccurrence
    End Enum

    Public Enum AppointmentStatusType
        Free
        Tentative
        Busy
        OutOfOffice
        WorkingElsewhere
        Custom
    End Enum

    Public Enum ColorSavingType
        OleColor
        ArgbColor
        Color
    End Enum

    Public Enum FieldValueType
        [Object]
        [Integer]
        [String]
        [DateTime]
        [Boolean]
        [Decimal]
        [Double]
    End Enum

    Public Enum UsedAppointmentType
        None
        Recurring
        NonRecurring
        All
        Custom
    End Enum

    <Flags>
    Public Enum WeekDays
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
        WeekendDays = 65
        WorkDays = 62
        EveryDay = 127
    End Enum

    Public Class TimeInterval
        Public Property Start As DateTime
        Public Property Duration As TimeSpan

        Public Sub New()
        End Sub

        Public Sub New(start As DateTime, duration As TimeSpan)
            Me.Start = start
            Me.Duration = duration
        End Sub

        Public Sub New(start As DateTime, [end] As DateTime)
            Me.Start = start
            Me.Duration = [end] - start
        End Sub

        Public Property [End] As DateTime
            Get
                Return Start + Duration
            End Get
            Set(value As DateTime)
                Duration = value - Start
            End Set
        End Property

        Public Function Contains(d As DateTime) As Boolean
            Return d >= Start AndAlso d < [End]
        End Function
    End Class

    Public Class TimeOfDayInterval
        Public Shared ReadOnly Property Empty As New TimeOfDayInterval(TimeSpan.Zero, TimeSpan.Zero)

        Public Property Start As TimeSpan
        Public Property [End] As TimeSpan

        Public Sub New()
        End Sub

        Public Sub New(start As TimeSpan, [end] As TimeSpan)
            Me.Start = start
            Me.End = [end]
        End Sub

        Public ReadOnly Property Duration As TimeSpan
            Get
                Return [End] - Start
            End Get
        End Property
    End Class

    ''' <summary>The custom fields of an appointment or resource, by name (values of the mapped columns).</summary>
    Public Class CustomFieldCollection
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend Changed As Action(Of String)
        ''' <summary>The value types of the storage's custom field mappings; an assigned value is held as its mapping's type.</summary>
        Friend Types As Func(Of String, FieldValueType)

        Default Public Property Item(name As String) As Object
            Get
                Dim v As Object = Nothing
                If _values.TryGetValue(name, v) Then Return v
                Return Nothing
            End Get
            Set(value As Object)
                _values(name) = AsMappedType(name, value)
                Changed?.Invoke(name)
            End Set
        End Property

        ''' <summary>An empty text for a number, date or yes/no field is no value (DBNull); other texts are converted.</summary>
        Private Function AsMappedType(name As String, value As Object) As Object
            If Types Is Nothing OrElse Not TypeOf value Is String Then Return value
            Dim tp As Type
            Select Case Types(name)
                Case FieldValueType.Integer : tp = GetType(Integer)
                Case FieldValueType.Boolean : tp = GetType(Boolean)
                Case FieldValueType.DateTime : tp = GetType(DateTime)
                Case Else : Return value
            End Select
            If CStr(value).Trim() = "" Then Return DBNull.Value
            Try
                Return Convert.ChangeType(value, tp)
            Catch ex As FormatException
                Return value
            End Try
        End Function

        Friend Sub SetSilent(name As String, value As Object)
            _values(name) = value
        End Sub

        Friend Sub CopyFrom(other As CustomFieldCollection)
            _values.Clear()
            For Each kv In other._values
                _values(kv.Key) = kv.Value
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _values.Count
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Only Start and End are kept. The suite's class also holds the pattern itself (type,
    ''' periodicity, week days, occurrence count), and none of that exists in this stub.
    ''' </summary>
    Public Class RecurrenceInfo
        Public Property Start As DateTime
        Public Property [End] As DateTime

        ''' <summary>A plain description of an appointment's recurrence (the stand-in stores no patterns).</summary>
        Public Shared Function GetDescription(apt As Appointment, firstDayOfWeek As DayOfWeek) As String
            Return apt.Start.ToString("t") & " - " & apt.End.ToString("t")
        End Function
    End Class

    ''' <summary>An appointment; when it belongs to a storage, each change is written to its DataSource row.</summary>
    Public Class Appointment
        Private _start As DateTime
        Private _duration As TimeSpan
        Private _subject As String = ""
        Private _description As String = ""
        Private _allDay As Boolean
        Private _labelId As Integer
        Private _statusId As Integer
        Private _resourceId As Object = Nothing
        Friend _lock As Integer
        Friend Storage As AppointmentStorage
        Friend Row As Object

        Public ReadOnly Property CustomFields As New CustomFieldCollection()
        Public Property Type As AppointmentType
        Public Property Location As String = ""
        Public ReadOnly Property RecurrenceInfo As New RecurrenceInfo()

        Public Sub New()
            Me.New(AppointmentType.Normal)
        End Sub

        Public Sub New(type As AppointmentType)
            Me.Type = type
            _start = DateTime.Today
            _duration = TimeSpan.FromMinutes(30)
            CustomFields.Changed = Sub(n) Changed()
        End Sub

        Public Sub New(start As DateTime, duration As TimeSpan)
            Me.New(AppointmentType.Normal)
            _start = start
            _duration = duration
        End Sub

        Public Sub New(start As DateTime, duration As TimeSpan, subject As String)
            Me.New(start, duration)
            _subject = If(subject, "")
        End Sub

        ''' <summary>The key of the appointment's row (the first primary key column), or Nothing while unsaved.</summary>
        Public ReadOnly Property Id As Object
            Get
                ' The key comes from the first primary-key column of the row's table. The suite's
                ' storage instead reads it through the AppointmentId mapping, which this stub's
                ' mapping info does not have.
                Dim drv = TryCast(Row, DataRowView)
                If drv IsNot Nothing AndAlso drv.Row.Table.PrimaryKey.Length > 0 Then Return drv.Row(drv.Row.Table.PrimaryKey(0))
                Return Nothing
            End Get
        End Property

        Public Property Start As DateTime
            Get
                Return _start
            End Get
            Set(value As DateTime)
                _start = value
                Changed()
            End Set
        End Property

        Public Property [End] As DateTime
            Get
                Return _start + _duration
            End Get
            Set(value As DateTime)
                _duration = value - _start
                Changed()
            End Set
        End Property

        Public Property Duration As TimeSpan
            Get
                Return _duration
            End Get
            Set(value As TimeSpan)
                _duration = value
                Changed()
            End Set
        End Property

        Public Property Subject As String
            Get
                Return _subject
            End Get
            Set(value As String)
                _subject = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Description As String
            Get
                Return _description
            End Get
            Set(value As String)
                _description = If(value, "")
                Changed()
            End Set
        End Property

        Public Property AllDay As Boolean
            Get
                Return _allDay
            End Get
            Set(value As Boolean)
                _allDay = value
                Changed()
            End Set
        End Property

        Public Property LabelId As Integer
            Get
                Return _labelId
            End Get
            Set(value As Integer)
                _labelId = value
                Changed()
            End Set
        End Property

        Public Property StatusId As Integer
            Get
                Return _statusId
            End Get
            Set(value As Integer)
                _statusId = value
                Changed()
            End Set
        End Property

        Public Property ResourceId As Object
            Get
                Return _resourceId
            End Get
            Set(value As Object)
                _resourceId = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property IsRecurring As Boolean
            Get
                Return Type <> AppointmentType.Normal
            End Get
        End Property

        Public Sub BeginUpdate()
            _lock += 1
        End Sub

        Public Sub EndUpdate()
            _lock = Math.Max(0, _lock - 1)
            If _lock = 0 Then Changed()
        End Sub

        Friend Sub CancelUpdate()
            _lock = Math.Max(0, _lock - 1)
        End Sub

        Public Sub Delete()
            If Storage IsNot Nothing Then Storage.Remove(Me)
        End Sub

        Public Function Copy() As Appointment
            Dim a As New Appointment(Type)
            a.Assign(Me)
            Return a
        End Function

        ''' <summary>Takes over every value of another appointment (one change notification).</summary>
        Friend Sub Assign(src As Appointment)
            _start = src._start
            _duration = src._duration
            _subject = src._subject
            _description = src._description
            _allDay = src._allDay
            _labelId = src._labelId
            _statusId = src._statusId
            _resourceId = src._resourceId
            Location = src.Location
            CustomFields.Types = src.CustomFields.Types
            CustomFields.CopyFrom(src.CustomFields)
            Changed()
        End Sub

        Private Sub Changed()
            If _lock > 0 OrElse Storage Is Nothing OrElse Row Is Nothing Then Return
            Storage.OnAppointmentChanged(Me)
        End Sub

        Friend Sub SetValues(start As DateTime, duration As TimeSpan, subject As String, description As String, allDay As Boolean, label As Integer, status As Integer, resourceId As Object)
            _start = start
            _duration = duration
            _subject = If(subject, "")
            _description = If(description, "")
            _allDay = allDay
            _labelId = label
            _statusId = status
            _resourceId = resourceId
        End Sub
    End Class

    ''' <summary>A list of appointments.</summary>
    Public Class AppointmentBaseCollection
        Inherits List(Of Appointment)

        Public Sub New()
        End Sub

        Public Sub New(items As IEnumerable(Of Appointment))
            MyBase.New(items)
        End Sub

        ''' <summary>The appointments of a start-sorted collection that overlap the interval.</summary>
        Public Shared Function GetAppointmentsFromSortedCollection(coll As AppointmentBaseCollection, interval As TimeInterval) As AppointmentBaseCollection
            Return New AppointmentBaseCollection(coll.Where(Function(a) a.Start < interval.End AndAlso (a.End > interval.Start OrElse a.Start >= interval.Start)))
        End Function

        Public Overloads Function FindAll(match As Predicate(Of Appointment)) As AppointmentBaseCollection
            Return New AppointmentBaseCollection(MyBase.FindAll(match))
        End Function
    End Class

    Public Class AppointmentCollection
        Inherits AppointmentBaseCollection
    End Class

    Public Class AppointmentStartDateComparer
        Implements IComparer(Of Appointment)

        Public Function Compare(x As Appointment, y As Appointment) As Integer Implements IComparer(Of Appointment).Compare
            Return x.Start.CompareTo(y.Start)
        End Function
    End Class

    Public Class Resource
        Friend Row As Object
        Public Property Id As Object
        Public Property Caption As String = ""
        Public Property Color As Color = Color.Empty
        Public Property Visible As Boolean = True
        Public Property Image As Image
        Public ReadOnly Property CustomFields As New CustomFieldCollection()

        Public Shared ReadOnly Property Empty As Resource
            Get
                Return ResourceEmpty.Resource
            End Get
        End Property

        Public Sub New()
        End Sub

        Public Sub New(id As Object, caption As String)
            Me.Id = id
            Me.Caption = If(caption, "")
        End Sub
    End Class

    Public Class ResourceBaseCollection
        Inherits List(Of Resource)

        Public Function GetResourceById(id As Object) As Resource
            For Each r In Me
                If Object.Equals(r.Id, id) OrElse (r.Id IsNot Nothing AndAlso id IsNot Nothing AndAlso Convert.ToString(r.Id) = Convert.ToString(id)) Then Return r
            Next
            Return ResourceEmpty.Resource
        End Function
    End Class

    Public Class ResourceCollection
        Inherits ResourceBaseCollection
    End Class

    Public NotInheritable Class ResourceEmpty
        Public Shared ReadOnly Property Resource As New Resource(Nothing, "")
        Public Shared ReadOnly Property Id As Object = Nothing
    End Class

    Public Class AppointmentLabel
        Public Property Color As Color
        Public Property DisplayName As String = ""
        Public Property MenuCaption As String = ""

        Public Sub New()
        End Sub

        Public Sub New(displayName As String)
            Me.DisplayName = displayName
            MenuCaption = displayName
        End Sub

        Public Sub New(color As Color, displayName As String)
            Me.New(color, displayName, displayName)
        End Sub

        Public Sub New(color As Color, displayName As String, menuCaption As String)
            Me.Color = color
            Me.DisplayName = displayName
            Me.MenuCaption = menuCaption
        End Sub
    End Class

    Public Class AppointmentLabelCollection
        Inherits DXCollection(Of AppointmentLabel)

        Public Overloads Function Add(color As Color, displayName As String) As Integer
            Add(New AppointmentLabel(color, displayName))
            Return Count - 1
        End Function

        Public Overloads Function Add(color As Color, displayName As String, menuCaption As String) As Integer
            Add(New AppointmentLabel(color, displayName, menuCaption))
            Return Count - 1
        End Function

        Friend Function GetById(id As Integer) As AppointmentLabel
            If id >= 0 AndAlso id < Count Then Return Me(id)
            Return Nothing
        End Function
    End Class

    Public Class AppointmentStatus
        Public Property Type As AppointmentStatusType
        Public Property Color As Color
        Public Property DisplayName As String = ""
        Public Property MenuCaption As String = ""

        Public Sub New()
        End Sub

        Public Sub New(type As AppointmentStatusType, displayName As String, menuCaption As String)
            Me.Type = type
            Me.DisplayName = displayName
            Me.MenuCaption = menuCaption
        End Sub

        Public Sub New(type As AppointmentStatusType, color As Color, displayName As String, menuCaption As String)
            Me.New(type, displayName, menuCaption)
            Me.Color = color
        End Sub
    End Class

    Public Class AppointmentStatusCollection
        Inherits DXCollection(Of AppointmentStatus)
    End Class

    ''' <summary>
    ''' There are no mappings for recurrence info, reminder info or appointment id, unlike the
    ''' suite's mapping info. So recurrence patterns and reminders are never read from or written to
    ''' a row here.
    ''' </summary>
    Public Class AppointmentMappingInfo
        Public Property AllDay As String = ""
        Public Property Description As String = ""
        Public Property [End] As String = ""
        Public Property Label As String = ""
        Public Property Location As String = ""
        Public Property ResourceId As String = ""
        Public Property Start As String = ""
        Public Property Status As String = ""
        Public Property Subject As String = ""
        Public Property Type As String = ""
    End Class

    Public Class ResourceMappingInfo
        Public Property Caption As String = ""
        Public Property Color As String = ""
        Public Property Id As String = ""
        Public Property Image As String = ""
    End Class

    Public Class CustomFieldMapping
        Public Property Name As String = ""
        Public Property Member As String = ""
        Public Property ValueType As FieldValueType

        Public Sub New(name As String, member As String)
            Me.New(name, member, FieldValueType.Object)
        End Sub

        Public Sub New(name As String, member As String, valueType As FieldValueType)
            Me.Name = name
            Me.Member = member
            Me.ValueType = valueType
        End Sub
    End Class

    Public Class AppointmentCustomFieldMapping
        Inherits CustomFieldMapping

        Public Sub New(name As String, member As String)
            MyBase.New(name, member)
        End Sub

        Public Sub New(name As String, member As String, valueType As FieldValueType)
            MyBase.New(name, member, valueType)
        End Sub
    End Class

    Public Class ResourceCustomFieldMapping
        Inherits CustomFieldMapping

        Public Sub New(name As String, member As String)
            MyBase.New(name, member)
        End Sub

        Public Sub New(name As String, member As String, valueType As FieldValueType)
            MyBase.New(name, member, valueType)
        End Sub
    End Class

    Public Class AppointmentCustomFieldMappingCollection
        Inherits DXCollection(Of AppointmentCustomFieldMapping)
    End Class

    Public Class ResourceCustomFieldMappingCollection
        Inherits DXCollection(Of ResourceCustomFieldMapping)
    End Class

    Public Class PersistentObjectsEventArgs
        Inherits EventArgs
        Public ReadOnly Property Objects As IList

        Public Sub New(objects As IList)
            Me.Objects = objects
        End Sub
    End Class

    Public Class PersistentObjectCancelEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property [Object] As Object

        Public Sub New(obj As Object)
            Me.Object = obj
        End Sub
    End Class

    Public Class CancelListChangedEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property ListChangedType As ListChangedType

        Public Sub New(t As ListChangedType)
            ListChangedType = t
        End Sub
    End Class

    Public Delegate Sub PersistentObjectsEventHandler(sender As Object, e As PersistentObjectsEventArgs)
    Public Delegate Sub PersistentObjectCancelEventHandler(sender As Object, e As PersistentObjectCancelEventArgs)

    ''' <summary>Base of the appointment and resource storages: the DataSource and the list behind it.</summary>
    Public MustInherit Class PersistentObjectStorage
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _list As IBindingList
        Friend ReadOnly Owner As SchedulerStorage
        Friend Loading As Boolean

        Friend Sub New(owner As SchedulerStorage)
            Me.Owner = owner
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Reload()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Reload()
            End Set
        End Property

        Friend Function GetList() As IList
            If _dataSource Is Nothing Then Return Nothing
            Try
                Return TryCast(ListBindingHelper.GetList(_dataSource, _dataMember), IList)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Friend Sub Reload()
            Dim l = TryCast(GetList(), IBindingList)
            If l IsNot _list Then
                If _list IsNot Nothing Then RemoveHandler _list.ListChanged, AddressOf OnListChanged
                _list = l
                If _list IsNot Nothing Then AddHandler _list.ListChanged, AddressOf OnListChanged
            End If
            If Owner Is Nothing OrElse Owner.Initializing Then Return
            Dirty = False
            Loading = True
            Try
                Load()
            Finally
                Loading = False
            End Try
            Owner.OnDataChanged()
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If Loading OrElse (Owner IsNot Nothing AndAlso Owner.Writing) Then Return
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso Not Dirty AndAlso RereadItem(e.NewIndex) Then
                If Owner IsNot Nothing Then Owner.OnDataChanged()
                Return
            End If
            ' Many changes come in a row (a table being filled): read the list again when next asked.
            Dirty = True
            If Owner IsNot Nothing Then
                For Each c In Owner.Controls
                    c.Invalidate()
                Next
            End If
        End Sub

        Friend MustOverride Sub Load()

        Friend Dirty As Boolean

        ''' <summary>Reads the list again when it changed since the last read.</summary>
        Friend Sub EnsureLoaded()
            If Not Dirty OrElse Loading OrElse Owner Is Nothing OrElse Owner.Initializing Then Return
            Dirty = False
            Loading = True
            Try
                Load()
            Finally
                Loading = False
            End Try
            Owner.OnDataChanged()
        End Sub

        ''' <summary>Rereads the object of one changed row; False when a full reload is needed.</summary>
        Friend Overridable Function RereadItem(index As Integer) As Boolean
            Return False
        End Function

        ''' <summary>The identity of a row (the DataRow behind a DataRowView), to keep objects across reloads.</summary>
        Friend Shared Function RowKey(row As Object) As Object
            Dim drv = TryCast(row, DataRowView)
            Return If(drv Is Nothing, row, drv.Row)
        End Function

        Friend Shared Function GetField(row As Object, member As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return Nothing
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                If Not drv.Row.Table.Columns.Contains(member) Then Return Nothing
                Dim v = drv.Row(member)
                Return If(TypeOf v Is DBNull, Nothing, v)
            End If
            Dim pd = TypeDescriptor.GetProperties(row).Find(member, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(row))
        End Function

        Friend Shared Sub SetField(row As Object, member As String, value As Object)
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                Dim t = drv.Row.Table
                If Not t.Columns.Contains(member) Then Return
                Dim col = t.Columns(member)
                If col.ReadOnly OrElse col.Expression <> "" Then Return
                Dim v = If(value, DBNull.Value)
                If Not TypeOf v Is DBNull AndAlso Not col.DataType.IsInstanceOfType(v) Then
                    Try
                        If col.DataType Is GetType(Integer) AndAlso TypeOf v Is Color Then
                            v = DirectCast(v, Color).ToArgb()
                        ElseIf TypeOf v Is String AndAlso CStr(v) = "" AndAlso col.DataType IsNot GetType(String) Then
                            v = DBNull.Value
                        Else
                            v = Convert.ChangeType(v, col.DataType)
                        End If
                    Catch ex As Exception
                        Return
                    End Try
                End If
                If Not Object.Equals(drv.Row(member), v) Then drv.Row(member) = v
                Return
            End If
            Dim pd = TypeDescriptor.GetProperties(row).Find(member, True)
            If pd IsNot Nothing AndAlso Not pd.IsReadOnly Then pd.SetValue(row, value)
        End Sub

        Friend Shared Function ToInt(v As Object) As Integer
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return 0
            Try
                Return Convert.ToInt32(v)
            Catch ex As Exception
                Return 0
            End Try
        End Function
    End Class

    ''' <summary>The appointments: one per row of the DataSource, fields as Mappings and CustomFieldMappings say.</summary>
    Public Class AppointmentStorage
        Inherits PersistentObjectStorage

        Public ReadOnly Property Mappings As New AppointmentMappingInfo()
        Public ReadOnly Property CustomFieldMappings As New AppointmentCustomFieldMappingCollection()
        ''' <summary>
        ''' Labels and Statuses start empty and hold only what code adds. The suite's storage starts
        ''' with a default set of labels and statuses, so any LabelId or StatusId read from a row
        ''' finds no entry here unless it was added first.
        ''' </summary>
        Public ReadOnly Property Labels As New AppointmentLabelCollection()
        Public ReadOnly Property Statuses As New AppointmentStatusCollection()
        Private ReadOnly _items As New AppointmentCollection()

        Public ReadOnly Property Items As AppointmentCollection
            Get
                EnsureLoaded()
                Return _items
            End Get
        End Property

        Friend Sub New(owner As SchedulerStorage)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Appointment
            Get
                Return Items(index)
            End Get
        End Property

        Public Function IsNewAppointment(apt As Appointment) As Boolean
            Return apt IsNot Nothing AndAlso Not Items.Contains(apt)
        End Function

        Friend Overrides Sub Load()
            Dim old As New Dictionary(Of Object, Appointment)
            For Each a In Items
                If a.Row IsNot Nothing Then old(RowKey(a.Row)) = a
            Next
            Items.Clear()
            Dim l = GetList()
            If l Is Nothing Then Return
            For Each row In l
                Dim a As Appointment = Nothing
                If Not old.TryGetValue(RowKey(row), a) Then a = New Appointment() : a.CustomFields.Types = AddressOf CustomFieldType
                ReadRow(a, row)
                a.Row = row
                a.Storage = Me
                Items.Add(a)
            Next
        End Sub

        Friend Overrides Function RereadItem(index As Integer) As Boolean
            Dim l = GetList()
            If l Is Nothing OrElse index < 0 OrElse index >= l.Count Then Return False
            Dim key = RowKey(l(index))
            For Each a In Items
                If a.Row IsNot Nothing AndAlso RowKey(a.Row) Is key Then
                    ReadRow(a, l(index))
                    a.Row = l(index)
                    Return True
                End If
            Next
            Return False
        End Function

        Private Sub ReadRow(a As Appointment, row As Object)
            ' An appointment between BeginUpdate and EndUpdate keeps its pending values; EndUpdate writes them.
            If a._lock > 0 Then Return
            Dim st = GetField(row, Mappings.Start)
            Dim en = GetField(row, Mappings.End)
            Dim s = If(st Is Nothing, DateTime.Today, Convert.ToDateTime(st))
            Dim e = If(en Is Nothing, s.AddMinutes(30), Convert.ToDateTime(en))
            Dim allDay = GetField(row, Mappings.AllDay)
            a.SetValues(s, e - s, Convert.ToString(GetField(row, Mappings.Subject)), Convert.ToString(GetField(row, Mappings.Description)),
                        allDay IsNot Nothing AndAlso Convert.ToBoolean(allDay), ToInt(GetField(row, Mappings.Label)), ToInt(GetField(row, Mappings.Status)),
                        GetField(row, Mappings.ResourceId))
            Dim tp = GetField(row, Mappings.Type)
            If tp IsNot Nothing Then a.Type = CType(ToInt(tp), AppointmentType)
            For Each m In CustomFieldMappings
                a.CustomFields.SetSilent(m.Name, If(GetField(row, m.Member), DBNull.Value))
            Next
        End Sub

        Friend Function CustomFieldType(name As String) As FieldValueType
            Dim m = CustomFieldMappings.FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            Return If(m Is Nothing, FieldValueType.Object, m.ValueType)
        End Function

        Friend Sub WriteRow(a As Appointment, row As Object)
            Owner.Writing = True
            Try
                Dim drv = TryCast(row, DataRowView)
                If drv IsNot Nothing AndAlso drv.Row.RowState <> DataRowState.Detached Then drv.BeginEdit()
                SetField(row, Mappings.Start, a.Start)
                SetField(row, Mappings.End, a.End)
                SetField(row, Mappings.Subject, a.Subject)
                SetField(row, Mappings.Description, a.Description)
                SetField(row, Mappings.AllDay, a.AllDay)
                SetField(row, Mappings.Label, a.LabelId)
                SetField(row, Mappings.Status, a.StatusId)
                SetField(row, Mappings.ResourceId, a.ResourceId)
                SetField(row, Mappings.Type, CInt(a.Type))
                For Each m In CustomFieldMappings
                    If m.Member = Mappings.Status Then Continue For
                    Dim v = a.CustomFields(m.Name)
                    ' A custom field on the label column (the activity type id the code sets) wins over LabelId.
                    If m.Member = Mappings.Label AndAlso (v Is Nothing OrElse TypeOf v Is DBNull) Then Continue For
                    If v IsNot Nothing Then SetField(row, m.Member, v)
                Next
                If drv IsNot Nothing Then drv.EndEdit()
            Finally
                Owner.Writing = False
            End Try
        End Sub

        ''' <summary>Adds an appointment: a new DataSource row, written from it.</summary>
        Public Function Add(apt As Appointment) As Integer
            If apt Is Nothing OrElse Items.Contains(apt) Then Return Items.IndexOf(apt)
            If Not Owner.RaiseInserting(apt) Then Return -1
            Dim l = TryCast(GetList(), IBindingList)
            If l IsNot Nothing AndAlso l.AllowNew Then
                Owner.Writing = True
                Dim row As Object
                Try
                    row = l.AddNew()
                Finally
                    Owner.Writing = False
                End Try
                WriteRow(apt, row)
                Dim bs = TryCast(DataSource, BindingSource)
                If bs IsNot Nothing Then
                    Owner.Writing = True
                    Try
                        bs.EndEdit()
                    Finally
                        Owner.Writing = False
                    End Try
                End If
                apt.Row = row
            End If
            apt.Storage = Me
            Items.Add(apt)
            Owner.RaiseInserted(apt)
            Return Items.Count - 1
        End Function

        Public Sub AddRange(apts As Appointment())
            For Each a In apts
                Add(a)
            Next
        End Sub

        Public Sub Remove(apt As Appointment)
            If apt Is Nothing OrElse Not Items.Contains(apt) Then Return
            If Not Owner.RaiseDeleting(apt) Then Return
            Items.Remove(apt)
            If apt.Row IsNot Nothing Then
                Owner.Writing = True
                Try
                    Dim drv = TryCast(apt.Row, DataRowView)
                    If drv IsNot Nothing Then
                        drv.Row.Delete()
                    Else
                        Dim l = GetList()
                        If l IsNot Nothing Then l.Remove(apt.Row)
                    End If
                Finally
                    Owner.Writing = False
                End Try
            End If
            apt.Storage = Nothing
            Owner.RaiseDeleted(apt)
        End Sub

        Friend Sub OnAppointmentChanged(a As Appointment)
            If Not Owner.RaiseChanging(a) Then
                ReadRow(a, a.Row)
                Return
            End If
            WriteRow(a, a.Row)
            Owner.RaiseChanged(a)
        End Sub

    End Class

    ''' <summary>The resources: one per row of the DataSource that passes Filter.</summary>
    Public Class ResourceStorage
        Inherits PersistentObjectStorage

        Private _filter As String = ""

        Public ReadOnly Property Mappings As New ResourceMappingInfo()
        Public ReadOnly Property CustomFieldMappings As New ResourceCustomFieldMappingCollection()
        Private ReadOnly _items As New ResourceCollection()

        Public ReadOnly Property Items As ResourceCollection
            Get
                EnsureLoaded()
                Return _items
            End Get
        End Property
        Public Property ColorSaving As ColorSavingType

        Friend Sub New(owner As SchedulerStorage)
            MyBase.New(owner)
        End Sub

        Public Property Filter As String
            Get
                Return _filter
            End Get
            Set(value As String)
                _filter = If(value, "")
                Reload()
            End Set
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Resource
            Get
                Return Items(index)
            End Get
        End Property

        Public Function GetResourceById(id As Object) As Resource
            Return Items.GetResourceById(id)
        End Function

        Friend Overrides Sub Load()
            Items.Clear()
            Dim l = GetList()
            If l Is Nothing Then Return
            Dim rows As New List(Of Object)
            For Each row In l
                rows.Add(row)
            Next
            For Each row In rows
                Dim r As New Resource(GetField(row, Mappings.Id), Convert.ToString(GetField(row, Mappings.Caption)))
                r.Row = row
                Dim c = GetField(row, Mappings.Color)
                If c IsNot Nothing Then
                    Try
                        r.Color = If(TypeOf c Is Color, DirectCast(c, Color), If(ColorSaving = ColorSavingType.OleColor, ColorTranslator.FromOle(ToInt(c)), Color.FromArgb(ToInt(c))))
                    Catch ex As Exception
                    End Try
                End If
                For Each m In CustomFieldMappings
                    r.CustomFields.SetSilent(m.Name, If(GetField(row, m.Member), DBNull.Value))
                Next
                Items.Add(r)
            Next
            ' As in the suite, the storage keeps every resource; Filter only decides which are shown.
            Dim keep = If(String.IsNullOrWhiteSpace(_filter), Nothing, FilterResources())
            _filtered = If(keep Is Nothing, _items.ToList(), _items.Where(Function(r) keep.Contains(r)).ToList())
        End Sub

        Private _filtered As New List(Of Resource)

        ''' <summary>The resources that pass Filter, in storage order: the ones views and the resource list show.</summary>
        Friend ReadOnly Property FilteredItems As List(Of Resource)
            Get
                EnsureLoaded()
                Return _filtered
            End Get
        End Property

        ''' <summary>Applies Filter ([custom field] = 'x' And ...) to the resources through a table of their fields.</summary>
        Private Function FilterResources() As HashSet(Of Resource)
            Dim t As New DataTable()
            Dim names = CustomFieldMappings.Select(Function(m) m.Name).ToList()
            Dim types = CustomFieldMappings.ToDictionary(Function(m) m.Name, Function(m) m.ValueType, StringComparer.OrdinalIgnoreCase)
            For Each n In names.Distinct(StringComparer.OrdinalIgnoreCase)
                Dim tp As Type = GetType(String)
                Select Case types(n)
                    Case FieldValueType.DateTime : tp = GetType(DateTime)
                    Case FieldValueType.Boolean : tp = GetType(Boolean)
                    Case FieldValueType.Integer : tp = GetType(Integer)
                    Case FieldValueType.Object
                        Dim nn = n
                        Dim sample = Items.Select(Function(r) r.CustomFields(nn)).FirstOrDefault(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull)
                        If sample IsNot Nothing AndAlso (TypeOf sample Is Integer OrElse TypeOf sample Is Short OrElse TypeOf sample Is Long OrElse TypeOf sample Is Byte) Then tp = GetType(Integer)
                End Select
                t.Columns.Add(n, tp)
            Next
            If Not t.Columns.Contains("Id") Then t.Columns.Add("Id", GetType(String))
            If Not t.Columns.Contains("Caption") Then t.Columns.Add("Caption", GetType(String))
            Dim idx = t.Columns.Add("__i", GetType(Integer))
            For i = 0 To Items.Count - 1
                Dim dr = t.NewRow()
                For Each c As DataColumn In t.Columns
                    If c Is idx Then Continue For
                    Dim v As Object
                    If c.ColumnName = "Id" AndAlso Not names.Contains("Id") Then
                        v = Items(i).Id
                    ElseIf c.ColumnName = "Caption" AndAlso Not names.Contains("Caption") Then
                        v = Items(i).Caption
                    Else
                        v = Items(i).CustomFields(c.ColumnName)
                    End If
                    Try
                        dr(c) = If(v Is Nothing, DBNull.Value, If(TypeOf v Is DBNull, v, Convert.ChangeType(v, c.DataType)))
                    Catch ex As Exception
                        dr(c) = DBNull.Value
                    End Try
                Next
                dr(idx) = i
                t.Rows.Add(dr)
            Next
            Dim res As New HashSet(Of Resource)
            Try
                For Each dr In t.Select(DevExpress.XtraGrid.GridCriteria.ToDataExpression(_filter))
                    res.Add(Items(CInt(dr(idx))))
                Next
            Catch ex As Exception
                Return Nothing
            End Try
            Return res
        End Function
    End Class

    ''' <summary>Holds the appointments and resources of a scheduler.</summary>
    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize

        Friend Initializing As Boolean
        Friend Writing As Boolean
        Private _lock As Integer
        Friend ReadOnly Controls As New List(Of SchedulerControl)

        Public ReadOnly Property Appointments As AppointmentStorage
        Public ReadOnly Property Resources As ResourceStorage

        Public Event AppointmentInserting As PersistentObjectCancelEventHandler
        Public Event AppointmentChanging As PersistentObjectCancelEventHandler
        Public Event AppointmentDeleting As PersistentObjectCancelEventHandler
        Public Event AppointmentsInserted As PersistentObjectsEventHandler
        Public Event AppointmentsChanged As PersistentObjectsEventHandler
        Public Event AppointmentsDeleted As PersistentObjectsEventHandler
        Public Event AppointmentCollectionLoaded As EventHandler
        ''' <summary>
        ''' This event is declared but never raised in this stub. The suite raises it when the bound
        ''' list changes and the storage is about to reload, and lets a handler cancel the reload.
        ''' </summary>
        Public Event AppointmentCollectionAutoReloading As EventHandler(Of CancelListChangedEventArgs)

        Public Sub New()
            Appointments = New AppointmentStorage(Me)
            Resources = New ResourceStorage(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            Resources.Reload()
            Appointments.Reload()
        End Sub

        Public Sub BeginUpdate()
            _lock += 1
        End Sub

        Public Sub EndUpdate()
            _lock = Math.Max(0, _lock - 1)
            If _lock = 0 Then OnDataChanged()
        End Sub

        Public Sub RefreshData()
            Resources.Reload()
            Appointments.Reload()
        End Sub

        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Dim a As New Appointment(type)
            a.CustomFields.Types = AddressOf Appointments.CustomFieldType
            Return a
        End Function

        Public Function CreateAppointment(type As AppointmentType, start As DateTime, duration As TimeSpan) As Appointment
            Dim a = CreateAppointment(type)
            a.Start = start
            a.Duration = duration
            Return a
        End Function

        ''' <summary>The appointments that overlap the interval.</summary>
        Public Function GetAppointments(start As DateTime, [end] As DateTime) As AppointmentBaseCollection
            ' Stored appointments are returned as they are. The suite expands a recurring pattern
            ' into its occurrences within the interval, and this stub does not. A zero-length
            ' appointment is kept when its start lies in the interval, so one at exactly start is
            ' included and one at exactly end is not.
            Dim res As New AppointmentBaseCollection()
            For Each a In Appointments.Items
                If a.Start < [end] AndAlso a.End > start OrElse (a.Duration = TimeSpan.Zero AndAlso a.Start >= start AndAlso a.Start < [end]) Then res.Add(a)
            Next
            Return res
        End Function

        Public Function GetAppointments(interval As TimeInterval) As AppointmentBaseCollection
            Return GetAppointments(interval.Start, interval.End)
        End Function

        Friend Sub OnDataChanged()
            If _lock > 0 OrElse Initializing Then Return
            RaiseEvent AppointmentCollectionLoaded(Me, EventArgs.Empty)
            For Each c In Controls.ToList()
                c.OnStorageChanged()
            Next
        End Sub

        Friend Function RaiseInserting(a As Appointment) As Boolean
            Dim e As New PersistentObjectCancelEventArgs(a)
            RaiseEvent AppointmentInserting(Me, e)
            Return Not e.Cancel
        End Function

        Friend Function RaiseChanging(a As Appointment) As Boolean
            Dim e As New PersistentObjectCancelEventArgs(a)
            RaiseEvent AppointmentChanging(Me, e)
            Return Not e.Cancel
        End Function

        Friend Function RaiseDeleting(a As Appointment) As Boolean
            Dim e As New PersistentObjectCancelEventArgs(a)
            RaiseEvent AppointmentDeleting(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub RaiseInserted(a As Appointment)
            RaiseEvent AppointmentsInserted(Me, New PersistentObjectsEventArgs(New AppointmentBaseCollection({a})))
            OnDataChanged()
        End Sub

        Friend Sub RaiseChanged(a As Appointment)
            RaiseEvent AppointmentsChanged(Me, New PersistentObjectsEventArgs(New AppointmentBaseCollection({a})))
            OnDataChanged()
        End Sub

        Friend Sub RaiseDeleted(a As Appointment)
            RaiseEvent AppointmentsDeleted(Me, New PersistentObjectsEventArgs(New AppointmentBaseCollection({a})))
            OnDataChanged()
        End Sub
    End Class

End Namespace
