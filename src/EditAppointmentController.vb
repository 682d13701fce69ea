' Edits a scheduler appointment and exposes its custom fields as typed properties: the plain ones
' read the edited copy, the Source ones read the stored appointment. Saving and deleting also
' reach "sub-appointments", meaning other appointments on the same day whose customer ID and name
' match the source appointment's. ApplyChanges updates those sub-appointments first, then lets the
' base controller commit the copy, which calls ApplyCustomFieldsValues to copy the custom fields.
' When e-mail sync is on, each touched appointment's GUID is added to a shared list, and on save
' the whole list is sent. Matching uses shared predicate fields set just before filtering, so
' every instance shares that state.
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler
Imports System.ComponentModel
Imports DevExpress.Data.Filtering

Public Class EditAppointmentController
    Inherits AppointmentFormController
    ''' <summary>
    ''' Filter criteria for RequiredApt. They are Shared because RequiredApt is a Shared predicate
    ''' passed to FindAll, so GetSubAppointmentsOfTheDay must set them before each filtering call.
    ''' </summary>
    Private Shared predCustomerID As String
    Private Shared predCustomerName As String
    ''' <summary>
    ''' Sync entries collected by ApplyChanges, ApplyChangesToRelatedAppointments and
    ''' DeleteAppointment. The list is shared by all instances and only emptied in the constructor,
    ''' so it holds entries from earlier calls on the same controller.
    ''' </summary>
    Private Shared aptlist As List(Of CSyncInfo) = New List(Of CSyncInfo)
    ''' <summary>
    ''' True when the "SubsidiarySync SendMode" profile value is numerically non-zero; it decides
    ''' whether sync entries are recorded and sent.
    ''' </summary>
    Private EmailSync As Boolean

    ''' <summary>
    ''' The string getters return "" for a missing or DBNull field, so comparisons in
    ''' IsAppointmentChanged and RequiredApt never see Nothing.
    ''' </summary>
    Public Overloads Property CustomerName() As String
        Get
            Dim obj As Object = EditedAppointmentCopy.CustomFields("Kundenname")
            Dim sVal As String = ""
            If obj IsNot Nothing Then If Not Convert.IsDBNull(obj) Then sVal = CType(obj, String)
            Return sVal
        End Get
        Set(ByVal value As String)
            EditedAppointmentCopy.CustomFields("Kundenname") = value
        End Set
    End Property

    Public Overloads Property CustomerID() As String
        Get
            Dim obj As Object = EditedAppointmentCopy.CustomFields("KundenID")
            Dim sVal As String = ""
            If obj IsNot Nothing Then If Not Convert.IsDBNull(obj) Then sVal = CType(obj, String)
            Return sVal
        End Get
        Set(ByVal value As String)
            EditedAppointmentCopy.CustomFields("KundenID") = value
        End Set
    End Property

    ''' <summary>
    ''' The value-type getters end in Return Nothing, which VB turns into the type's default:
    ''' Date.MinValue here, False for the Boolean ones and 0 for the Integer ones. An empty field
    ''' therefore reads the same as a stored default.
    ''' </summary>
    Public Overloads Property CustomerBirthday() As Date
        Get
            Dim obj As Object = EditedAppointmentCopy.CustomFields("Geburtstag")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CDate(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Date)
            EditedAppointmentCopy.CustomFields("Geburtstag") = value
        End Set
    End Property

    Public Overloads Property CustomerVIP() As Boolean
        Get
            Dim obj As Object = EditedAppointmentCopy.CustomFields("VIP")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CBool(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Boolean)
            EditedAppointmentCopy.CustomFields("VIP") = value
        End Set
    End Property

    Public Overloads Property CustomerBlocked() As Boolean
        Get
            Dim obj As Object = EditedAppointmentCopy.CustomFields("blockiert")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CBool(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Boolean)
            EditedAppointmentCopy.CustomFields("blockiert") = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the customer name and ID, the GUID getters return Nothing, not "", when the field is
    ''' empty or DBNull.
    ''' </summary>
    Public Overloads Property AppointmentGUID() As String
        Get
            Dim obj As Object = EditedAppointmentCopy.CustomFields("GUID")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CStr(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            EditedAppointmentCopy.CustomFields("GUID") = value
        End Set
    End Property

    Public Overloads Property AppointmentPlaceOf() As Integer
        Get
            Dim obj As Object = EditedAppointmentCopy.CustomFields("Agency")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CInt(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Integer)
            EditedAppointmentCopy.CustomFields("Agency") = value
        End Set
    End Property

    Public Overloads Property CustomerState() As Integer
        Get
            Dim obj As Object = EditedAppointmentCopy.CustomFields("status")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CInt(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Integer)
            EditedAppointmentCopy.CustomFields("status") = value
        End Set
    End Property

    Public Overloads Property Label() As Integer
        Get
            Dim obj As Object = EditedAppointmentCopy.CustomFields("label")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CInt(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Integer)
            EditedAppointmentCopy.CustomFields("label") = value
        End Set
    End Property

    ''' <summary>
    ''' Source* properties read and write the stored appointment, not the copy.
    ''' ApplyCustomFieldsValues uses them to copy edits back, and GetSubAppointmentsOfTheDay uses
    ''' them to get the customer identity from before the edit.
    ''' </summary>
    Private Property SourceCustomerName() As String
        Get
            Dim obj As Object = SourceAppointment.CustomFields("Kundenname")
            Dim sVal As String = ""
            If obj IsNot Nothing Then If Not Convert.IsDBNull(obj) Then sVal = CType(obj, String)
            Return sVal
        End Get
        Set(ByVal value As String)
            SourceAppointment.CustomFields("Kundenname") = value
        End Set
    End Property

    Private Property SourceCustomerID() As String
        Get
            Dim obj As Object = SourceAppointment.CustomFields("KundenID")
            Dim sVal As String = ""
            If obj IsNot Nothing Then If Not Convert.IsDBNull(obj) Then sVal = CType(obj, String)
            Return sVal
        End Get
        Set(ByVal value As String)
            SourceAppointment.CustomFields("KundenID") = value
        End Set
    End Property

    Private Property SourceCustomerBirthday() As Date
        Get
            Dim obj As Object = SourceAppointment.CustomFields("Geburtstag")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CDate(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Date)
            SourceAppointment.CustomFields("Geburtstag") = value
        End Set
    End Property

    Private Property SourceCustomerVIP() As Boolean
        Get
            Dim obj As Object = SourceAppointment.CustomFields("VIP")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CBool(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Boolean)
            SourceAppointment.CustomFields("VIP") = value
        End Set
    End Property

    Private Property SourceCustomerBlocked() As Boolean
        Get
            Dim obj As Object = SourceAppointment.CustomFields("blockiert")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CBool(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Boolean)
            SourceAppointment.CustomFields("blockiert") = value
        End Set
    End Property

    Private Property SourceCustomerState() As Integer
        Get
            Dim obj As Object = SourceAppointment.CustomFields("status")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CInt(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Integer)
            SourceAppointment.CustomFields("status") = value
        End Set
    End Property

    Public Overloads Property SourceAppointmentGUID() As String
        Get
            Dim obj As Object = SourceAppointment.CustomFields("GUID")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CStr(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As String)
            SourceAppointment.CustomFields("GUID") = value
        End Set
    End Property

    Public Overloads Property SourceAppointmentPlaceOf() As Integer
        Get
            Dim obj As Object = SourceAppointment.CustomFields("Agency")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CInt(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Integer)
            SourceAppointment.CustomFields("Agency") = value
        End Set
    End Property

    Public Overloads Property SourceAppointmentLabel() As Integer
        Get
            Dim obj As Object = SourceAppointment.CustomFields("label")
            If Not Convert.IsDBNull(obj) Then
                If obj IsNot Nothing Then Return CInt(obj)
            End If
            Return Nothing
        End Get
        Set(ByVal value As Integer)
            SourceAppointment.CustomFields("label") = value
        End Set
    End Property

    Public ReadOnly Property TheSourceAppointment As Appointment
        Get
            Return SourceAppointment
        End Get
    End Property

    ''' <summary>
    ''' The base constructor has to run first, because ResourceId and EditedAppointmentCopy are only
    ''' available after it.
    ''' </summary>
    Sub New(ByVal control As SchedulerControl, ByVal apt As Appointment)
        MyBase.New(control, apt)
        ' The Agency field on the edited copy is always overwritten with the agency of the
        ' appointment's resource. Any value already in the field is replaced as soon as the form
        ' opens.
        Dim rd As CResourceData = CResourceData.newByRID(CInt(ResourceId))
        AppointmentPlaceOf = rd.agency
        ' Val of the default "" is 0, so sync is off unless the profile gives a non-zero number.
        EmailSync = Val(CConfiguration.SysGetProfile("SubsidiarySync SendMode", "")) <> 0
        ' Each new controller empties the shared sync list, so one save sends only entries
        ' gathered by this controller.
        aptlist.Clear()
    End Sub

#Region "Overrides"
    ''' <summary>
    ''' Besides the base checks, only customer name and ID count as changes; an edit to VIP, status
    ''' or other custom fields alone is not reported.
    ''' </summary>
    Public Overrides Function IsAppointmentChanged() As Boolean
        If MyBase.IsAppointmentChanged Then Return True
        If Not SourceCustomerName = Me.CustomerName Then Return True
        If Not SourceCustomerID = Me.CustomerID Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Copies every custom field from the edited copy to the source appointment. The base
    ''' controller calls this while committing, after ApplyChangesToRelatedAppointments has already
    ''' run.
    ''' </summary>
    Protected Overrides Sub ApplyCustomFieldsValues()
        SourceCustomerName = Me.CustomerName
        SourceCustomerID = Me.CustomerID
        SourceCustomerBirthday = Me.CustomerBirthday
        SourceCustomerVIP = Me.CustomerVIP
        SourceCustomerBlocked = Me.CustomerBlocked
        SourceCustomerState = Me.CustomerState
        SourceAppointmentGUID = Me.AppointmentGUID
        SourceAppointmentPlaceOf = Me.AppointmentPlaceOf
        SourceAppointmentLabel = Me.Label
    End Sub

    ''' <summary>
    ''' isNewItem is read before the base commit, which may change whether the appointment counts as
    ''' new.
    ''' </summary>
    Public Overrides Sub ApplyChanges()
        Try
            Dim isNewItem As Boolean = Me.IsNewAppointment
            ' This must run before MyBase.ApplyChanges. It finds sub-appointments through the
            ' source's old customer ID and name, and shifts them by the source's old start time;
            ' after the commit both would already equal the edited values.
            ApplyChangesToRelatedAppointments()
            MyBase.ApplyChanges()
            If EmailSync Then
                ' Added for a new appointment, Updated otherwise. Entries for sub-appointments are
                ' already in the list, so this one comes last.
                Dim obj As New CSyncInfo(Me.AppointmentGUID, CType(IIf(isNewItem, CSyncMethod.Added, CSyncMethod.Updated), CSyncMethod))
                aptlist.Add(obj)
                ' Sends the whole shared list, not just the entry added above. Any exception from
                ' the save or the send is shown in a message box and is not rethrown.
                calrodex.MdiTerminplaner.this.SendChangedAppointmentsAsEmail(aptlist)
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Speichern: " + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Brings each differing sub-appointment in line with the edited copy: same subject, the same
    ''' day as the edit, start moved by the edit's time-of-day shift, and the customer and status
    ''' fields copied over.
    ''' </summary>
    Private Sub ApplyChangesToRelatedAppointments()
        Dim aptsOfTheDay As AppointmentBaseCollection = GetSubAppointmentsOfTheDay(SourceAppointment.Start)
        ' Uses only the time-of-day difference. Example: source at 10:00 edited to 11:30 gives +90
        ' minutes, and an edit to 09:00 gives -60.
        Dim timeSpan As TimeSpan = EditedAppointmentCopy.Start.TimeOfDay - SourceAppointment.Start.TimeOfDay
        If Not aptsOfTheDay Is Nothing Then
            For Each apt As Appointment In aptsOfTheDay
                ' The day's matches can include the source appointment itself; the base commit
                ' updates that one, so it is skipped here.
                If Not apt.Equals(SourceAppointment) Then
                    ' Only appointments that differ in subject, date, time shift or a compared
                    ' field are rewritten and queued for sync.
                    If CheckChangesOfSubAppointment(apt) Then
                        apt.BeginUpdate()
                        apt.Subject = EditedAppointmentCopy.Subject
                        ' First moves the sub-appointment to the edited day, then adds the minute
                        ' shift. Example: sub at 14:00 on day D, edit from 10:00 D to 11:30 D+1:
                        ' dayDiff is 1, giving 14:00 D+1, then +90 minutes gives 15:30 D+1.
                        Dim dayDiff As TimeSpan = EditedAppointmentCopy.Start.Date - apt.Start.Date
                        apt.Start = apt.Start.AddDays(dayDiff.Days)
                        apt.Start = apt.Start.AddMinutes(timeSpan.TotalMinutes)
                        apt.CustomFields("VIP") = EditedAppointmentCopy.CustomFields("VIP")
                        apt.CustomFields("blockiert") = EditedAppointmentCopy.CustomFields("blockiert")
                        apt.CustomFields("status") = EditedAppointmentCopy.CustomFields("status")
                        apt.CustomFields("Agency") = EditedAppointmentCopy.CustomFields("Agency")
                        apt.CustomFields("KundenID") = EditedAppointmentCopy.CustomFields("KundenID")
                        apt.CustomFields("Kundenname") = EditedAppointmentCopy.CustomFields("Kundenname")
                        ' The birthday is copied only when the edited copy has a value, so an
                        ' existing birthday on the sub-appointment is not cleared by Nothing.
                        If EditedAppointmentCopy.CustomFields("Geburtstag") IsNot Nothing Then apt.CustomFields("Geburtstag") = EditedAppointmentCopy.CustomFields("Geburtstag")
                        apt.EndUpdate()
                        ' Sub-appointments are always queued as Updated, never as Added.
                        If EmailSync Then aptlist.Add(New CSyncInfo(CStr(apt.CustomFields("GUID")), CSyncMethod.Updated))
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns True if any one check differs; every check runs, and none stops early.
    ''' </summary>
    Private Function CheckChangesOfSubAppointment(ByVal o As Appointment) As Boolean
        Dim changed As Boolean = False
        If Not o.Subject = Me.EditedAppointmentCopy.Subject Then changed = True
        Dim timeSpan As TimeSpan = EditedAppointmentCopy.Start.TimeOfDay - SourceAppointment.Start.TimeOfDay
        Dim dayDiff As TimeSpan = EditedAppointmentCopy.Start.Date - o.Start.Date
        ' o.Start equals o.Start.AddDays(n) only when n is 0, so this is true whenever the edit
        ' falls on another day. The next line is true whenever the time-of-day shift is non-zero.
        If Not o.Start = o.Start.AddDays(dayDiff.Days) Then changed = True
        If Not o.Start = o.Start.AddMinutes(timeSpan.TotalMinutes) Then changed = True
        ' Fields that are DBNull on the sub-appointment are not compared, so an empty field never
        ' by itself causes an update. The scalar fields use late-bound <>, while ID, name and
        ' birthday use Object.Equals, which also compares the value types.
        If Not Convert.IsDBNull(o.CustomFields("VIP")) Then
            If o.CustomFields("VIP") <> Me.EditedAppointmentCopy.CustomFields("VIP") Then changed = True
        End If
        If Not Convert.IsDBNull(o.CustomFields("blockiert")) Then
            If o.CustomFields("blockiert") <> Me.EditedAppointmentCopy.CustomFields("blockiert") Then changed = True
        End If
        If Not Convert.IsDBNull(o.CustomFields("status")) Then
            If o.CustomFields("status") <> Me.EditedAppointmentCopy.CustomFields("status") Then changed = True
        End If
        If Not Convert.IsDBNull(o.CustomFields("Agency")) Then
            If o.CustomFields("Agency") <> Me.EditedAppointmentCopy.CustomFields("Agency") Then changed = True
        End If
        If Not Convert.IsDBNull(o.CustomFields("label")) Then
            If o.CustomFields("label") <> Me.EditedAppointmentCopy.CustomFields("label") Then changed = True
        End If
        If Not Convert.IsDBNull(o.CustomFields("KundenID")) Then
            If Not Object.Equals(o.CustomFields("KundenID"), Me.EditedAppointmentCopy.CustomFields("KundenID")) Then changed = True
        End If
        If Not Convert.IsDBNull(o.CustomFields("Kundenname")) Then
            If Not Object.Equals(o.CustomFields("Kundenname"), Me.EditedAppointmentCopy.CustomFields("Kundenname")) Then changed = True
        End If
        If Not Convert.IsDBNull(o.CustomFields("Geburtstag")) Then
            If Not Object.Equals(o.CustomFields("Geburtstag"), Me.EditedAppointmentCopy.CustomFields("Geburtstag")) Then changed = True
        End If
        Return changed
    End Function

    ''' <summary>
    ''' Deletes the source appointment and, if the user agrees, the other appointments in its group
    ''' of sub-appointments. If protocol logging is on, a deletion reason is asked for first.
    ''' </summary>
    Public Overrides Sub DeleteAppointment()
        Dim aptsOfTheDay As AppointmentBaseCollection = GetSubAppointmentsOfTheDay(SourceAppointment.Start)
        Dim deleteerror As MsgBoxResult = MsgBoxResult.Yes
        ' Stays "???" only when protocol logging is off, and then it is never written.
        Dim reason = "???"
        If CProtocol.enabled Then
            Using dlg As New DlgEingabeReasonDeleteAppointment("Protokoll", "Bitte geben Sie den Löschgrund an", 100, True, True)
                If dlg.ShowDialog = DialogResult.OK Then
                    reason = dlg.Value
                Else
                    MsgBox("Abbruch durch Benutzer. Die ausgewählten Termine wurden nicht gelöscht.")
                    Exit Sub
                End If
            End Using
        End If
        ' The count includes the source appointment when it matches its own customer, so "3 parts"
        ' means the source plus two others. With one or zero matches no prompt appears and
        ' deleteerror stays Yes.
        If aptsOfTheDay.Count > 1 Then
            deleteerror = MsgBox("Dieser Termin besteht aus " + aptsOfTheDay.Count.ToString + " Teilterminen. Sollen ALLE Teiltermine gelöscht werden?", vbYesNoCancel, "Achtung")
            If deleteerror = MsgBoxResult.Yes Then
                ' Yes deletes the others, then the source below; No deletes only the source;
                ' Cancel deletes nothing. Deleted GUIDs only go into the shared list here and are
                ' not sent by this method.
                For Each o As Appointment In aptsOfTheDay
                    If Not o.Equals(SourceAppointment) Then
                        If EmailSync Then aptlist.Add(New CSyncInfo(CStr(o.CustomFields("GUID")), CSyncMethod.Deleted))
                        o.Delete()
                    End If
                Next
            End If
        End If
        ' The protocol entry is written before the base delete, while SourceAppointment still
        ' holds its data.
        If Not deleteerror = MsgBoxResult.Cancel Then
            If CProtocol.enabled Then CProtocol.write(SourceAppointment, CProtocol.Action.deleted, reason, Date.MinValue)
            MyBase.DeleteAppointment()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Limits the query to the calendar day of the given date and ignores its time part; the
    ''' storage returns what it finds for that window.
    ''' </summary>
    Friend Function GetAppointmentsOfTheDay(ByVal day As Date) As AppointmentBaseCollection
        ' The window runs from 00:00:01 to 23:59:59 on that day.
        Dim startFilter As Date = New Date(day.Year, day.Month, day.Day, 0, 0, 1)
        Dim endFilter As Date = New Date(day.Year, day.Month, day.Day, 23, 59, 59)
        Return Control.Storage.GetAppointments(startFilter, endFilter)
    End Function

    ''' <summary>
    ''' Narrows the day's appointments to those whose customer ID and name match the source
    ''' appointment's stored values, not the edited ones.
    ''' </summary>
    Friend Function GetSubAppointmentsOfTheDay(ByVal day As Date) As AppointmentBaseCollection
        Dim aptsOfTheDay As AppointmentBaseCollection = GetAppointmentsOfTheDay(day)
        ' These shared fields must be set before FindAll calls RequiredApt; the last caller's
        ' values apply.
        predCustomerID = SourceCustomerID
        predCustomerName = SourceCustomerName
        Return aptsOfTheDay.FindAll(AddressOf RequiredApt)
    End Function

    ''' <summary>
    ''' Predicate for FindAll: an appointment matches only when both its customer ID and its name
    ''' equal the shared criteria.
    ''' </summary>
    Private Shared Function RequiredApt(ByVal apt As Appointment) As Boolean
        ' With no customer ID and no name there is no group, so appointments without a customer
        ' are never treated as sub-appointments of one another.
        If predCustomerID = "" And predCustomerName = "" Then Return False
        ' Convert.ToString turns DBNull into "", so an empty ID matches an empty predCustomerID.
        If Convert.ToString(apt.CustomFields("KundenID")) = predCustomerID Then
            If apt.CustomFields("Kundenname") = predCustomerName Then
                Return True
            End If
        End If
        Return False
    End Function

End Class
