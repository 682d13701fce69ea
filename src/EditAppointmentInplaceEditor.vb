' Edits one scheduler appointment in a small form. FillForm copies the appointment's custom
' fields, description and label into the editors, builds a customer dropdown from that day's
' appointments and fills a checked list of services. Enter raises CommitChanges and Escape raises
' RollbackChanges for whoever subscribed. ApplyChanges writes the editor values back into the
' appointment. FillForm must run before the form is shown or saved, because OnShown, ApplyChanges
' and the day lookups all read the control and appointment it stores.
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Partial Class EditAppointmentInplaceEditor
        Inherits XtraForm

        ''' <summary>
        ''' The appointment being edited; set by FillForm and written back by ApplyChanges.
        ''' </summary>
        Private appointment As Appointment

        Private control As SchedulerControl

        ''' <summary>
        ''' Customer id taken from the "KundenID" field, or 0 when that field is DBNull;
        ''' ApplyChanges replaces it with the number in edtCustomerID.
        ''' </summary>
        Private customerID As Integer

        ''' <summary>
        ''' Distinct customers found on the appointment's day; stays Nothing when FillCustomerList
        ''' finds no appointments.
        ''' </summary>
        Private customerList As List(Of customer)

        Private customerName As String

        ''' <summary>
        ''' Birthday and VIP flag are read in FillForm and written back unchanged by ApplyChanges,
        ''' since no editor here changes them.
        ''' </summary>
        Private customerBirthday As Date

        Private customerVIP As Boolean

        ''' <summary>
        ''' Label definitions supplied by the caller; findLabelId needs them set before ApplyChanges
        ''' runs.
        ''' </summary>
        Private _labels As List(Of CSchedule.CScheduleLabel)
        ''' <summary>
        ''' Customer name text at fill time, restored whenever the name editor is left empty.
        ''' </summary>
        Private previousValue As String
        Public WriteOnly Property Labels As List(Of CSchedule.CScheduleLabel)
            Set(value As List(Of CSchedule.CScheduleLabel))
                _labels = value
            End Set
        End Property

        ''' <summary>
        ''' Maps a zero-based combo index to the id of the label whose one-based position equals
        ''' index + 1, so index 2 matches position 3; with no match the function returns the Integer
        ''' default 0.
        ''' </summary>
        Private Function findLabelId(index As Integer) As Integer
            For Each lbl As CSchedule.CScheduleLabel In _labels
                If lbl.position = index + 1 Then
                    Return lbl.id
                End If
            Next
        End Function

        Private Function indexOfCustomer() As Integer
            Dim I As Integer
            For I = 0 To Me.edtCustomerName.Properties.Items.Count - 1
                With Me.edtCustomerName.Properties.Items.Item(I)
                    If .Value = customerID AndAlso .Description = customerName Then
                        'Found
                        Exit For
                    End If
                End With
            Next
            Return I
        End Function

        ''' <summary>
        ''' One entry of the day's customer list, filled from an appointment's custom fields.
        ''' </summary>
        Private Class customer
            Public name As String
            Public id As Integer
            Public birthday As Date
            Public vip As Boolean
        End Class

        Public Sub New()
            InitializeComponent()
            ' The handlers attach here because the editors exist only after InitializeComponent.
            SubscribeKeyDownEvents()
        End Sub

        Public Event CommitChanges As EventHandler

        Public Event RollbackChanges As EventHandler

        Public ReadOnly Property MyEdtPlannedDL() As CheckedComboBoxEdit
            Get
                Return Me.edtPlannedDL
            End Get
        End Property

        ''' <summary>
        ''' The description box handles keys directly, while the three dropdown editors pass through
        ''' the popup check first.
        ''' </summary>
        Private Sub SubscribeKeyDownEvents()
            AddHandler appointmentLabelEdit.KeyDown, AddressOf AppointmentLabelEdit_KeyDown
            AddHandler edtDescription.KeyDown, AddressOf Editor_KeyDown
            AddHandler edtPlannedDL.KeyDown, AddressOf AppointmentLabelEdit_KeyDown
            AddHandler edtCustomerName.KeyDown, AddressOf AppointmentLabelEdit_KeyDown
        End Sub

        Private Sub AppointmentLabelEdit_KeyDown(sender As Object, e As KeyEventArgs)
            ' While any of the three popups is open, Enter and Escape are left to the popup, so
            ' choosing an item does not also commit or cancel the form.
            If Not appointmentLabelEdit.IsPopupOpen AndAlso Not edtCustomerName.IsPopupOpen AndAlso Not edtPlannedDL.IsPopupOpen Then
                Editor_KeyDown(sender, e)
            End If
        End Sub

        Private Sub Editor_KeyDown(sender As Object, e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    OnCommitChanges()
                Case Keys.Escape
                    e.Handled = True
                    OnRollbackChanges()
            End Select
        End Sub

        ''' <summary>
        ''' The commit goes ahead only if someone subscribed. An empty name restores previousValue,
        ''' warns, refocuses and does not raise the event.
        ''' </summary>
        Private Sub OnCommitChanges()
            If CommitChangesEvent IsNot Nothing Then
                If edtCustomerName.Text = "" Then
                    edtCustomerName.EditValue = previousValue
                    MsgBox("Dieses Feld darf nicht leer sein. Bitte korrigieren Sie.", MsgBoxStyle.OkOnly, "Achtung")
                    edtCustomerName.Focus()
                Else
                    RaiseEvent CommitChanges(Me, EventArgs.Empty)
                End If
            End If
        End Sub

        Private Sub OnRollbackChanges()
            If RollbackChangesEvent IsNot Nothing Then
                RaiseEvent RollbackChanges(Me, EventArgs.Empty)
            End If
        End Sub

        ''' <summary>
        ''' For a new appointment, the caret is placed at the end of the name with nothing selected.
        ''' </summary>
        Protected Overrides Sub OnShown(e As EventArgs)
            Dim storage As SchedulerStorage = control.Storage
            If storage.Appointments.IsNewAppointment(appointment) Then
                edtCustomerName.SelectionLength = 0
                edtCustomerName.SelectionStart = edtCustomerName.Text.Length
            End If
            MyBase.OnShown(e)
        End Sub

        ' This method ensures that the EditAppointmentForm is filled for editing.
        Public Sub FillForm(control As SchedulerControl, appointment As Appointment)
            Dim storage As SchedulerStorage = control.Storage

            Me.appointment = appointment
            Me.control = control
            Me.appointmentLabelEdit.Storage = storage
            Me.appointmentLabelEdit.Label = storage.Appointments.Labels(appointment.LabelId)
            ' Runs after appointment and control are assigned, because GetAppointmentsOfTheDay
            ' reads both.
            FillCustomerList()
            Dim obj As Object = appointment.CustomFields.Item("KundenID")
            customerID = CInt(IIf(Convert.IsDBNull(obj), 0, obj))
            obj = appointment.CustomFields.Item("Kundenname")
            customerName = CStr(IIf(Convert.IsDBNull(obj), "", obj))
            obj = appointment.CustomFields.Item("Geburtstag")
            ' A DBNull birthday becomes Nothing, which for Date is the default value.
            customerBirthday = CDate(IIf(Convert.IsDBNull(obj), Nothing, obj))
            obj = appointment.CustomFields.Item("VIP")
            customerVIP = CBool(IIf(Convert.IsDBNull(obj), False, obj))
            obj = appointment.CustomFields.Item("label")
            ' A missing or DBNull label is treated as label 1.
            If obj Is Nothing OrElse Convert.IsDBNull(obj) Then obj = 1
            Dim lbl As New CAppointmentLabel(CInt(obj))
            ' Label positions start at 1 and combo indexes start at 0, so position 1 selects index
            ' 0.
            appointmentLabelEdit.SelectedIndex = lbl.position - 1
            edtCustomerID.Text = customerID.ToString()
            Me.edtCustomerName.Text = customerName
            previousValue = Me.edtCustomerName.Text

            Me.edtDescription.Text = appointment.Description
            ' 37260-start
            Dim services As List(Of CLookup)

            ' Each service description becomes an unchecked item, added again on every FillForm
            ' call.
            services = CSchedule.Create().GetServices()
            Dim plannedServices As String
            If services IsNot Nothing Then
                For i = 0 To services.Count - 1
                    plannedServices = services(i).description
                    Dim lookupEdit As DevExpress.XtraEditors.Controls.CheckedListBoxItem = _
        New DevExpress.XtraEditors.Controls.CheckedListBoxItem(plannedServices, False)
                    Me.edtPlannedDL.Properties.Items.Add(lookupEdit)

                Next
            End If
            ' The popup height is the service count times the larger of the font height and 20,
            ' capped at 400. For example, 5 services at font height 14 give 100, and 30 services
            ' give 600, which is capped to 400.
            Dim popupSize As System.Drawing.Size = _
                New System.Drawing.Size(0, Math.Min(400, If(services Is Nothing, 0, services.Count) * Math.Max(Me.edtPlannedDL.Font.Height, 20)))
            Me.edtPlannedDL.Properties.PopupFormMinSize = popupSize

            ' Planned services are read back from the text between the first "(" and the first ")"
            ' of the subject. For example, "Meier (A, B)" gives "A, B". If ")" comes first,
            ' nothing is set.
            If appointment.Subject.Contains("(") Then
                Dim index As Integer = appointment.Subject.IndexOf("(")
                Dim index2 As Integer = appointment.Subject.IndexOf(")")
                If index2 > index Then
                    Me.edtPlannedDL.Text = appointment.Subject.Substring(index + 1, index2 - index - 1)
                End If
            End If
            ' 37260-end
        End Sub

        ''' <summary>
        ''' Adds each customer of the day once, keyed on both id and name. The dropdown holds only
        ''' names, so two ids sharing one name appear as two identical entries.
        ''' </summary>
        Private Sub FillCustomerList()
            Dim obj As Object
            Dim apts As AppointmentBaseCollection = GetAppointmentsOfTheDay(appointment.Start)
            Dim count As Integer = apts.Count
            If count > 0 Then
                customerList = New List(Of customer)
                Dim customer As customer
                Dim found As Boolean
                For Each myApt As Appointment In apts
                    customer = New customer
                    found = False
                    obj = myApt.CustomFields.Item("KundenID")
                    customer.id = CInt(IIf(Convert.IsDBNull(obj), 0, obj))
                    obj = myApt.CustomFields.Item("Kundenname")
                    customer.name = CStr(IIf(Convert.IsDBNull(obj), "", obj))
                    obj = myApt.CustomFields.Item("Geburtstag")
                    customer.birthday = CDate(IIf(Convert.IsDBNull(obj), Nothing, obj))
                    obj = myApt.CustomFields.Item("VIP")
                    customer.vip = CBool(IIf(Convert.IsDBNull(obj), False, obj))
                    For Each c In customerList
                        If c.id = customer.id AndAlso c.name = customer.name Then
                            found = True
                            Exit For
                        End If
                    Next
                    If Not found Then
                        customerList.Add(customer)
                        edtCustomerName.Properties.Items.Add(customer.name)
                    End If
                Next
            End If
        End Sub

        ' This method should call before appoint needs to be saved into the database.
        Public Sub ApplyChanges()
            If Me.edtCustomerName.Text = "" Then
                Me.edtCustomerName.EditValue = previousValue
                MsgBox("Das Betreff Feld darf nicht leer sein. Der alte Wert wurde wieder hergestellt.")
                Me.edtCustomerName.Focus()
            End If
            ' The subject becomes the name, plus " (services)" when any service is checked, which
            ' is the shape FillForm parses. After an empty-name warning, the restored name is
            ' saved.
            appointment.Subject = Me.edtCustomerName.Text
            ' 37260-start
            If Me.edtPlannedDL.Text <> "" Then
                appointment.Subject += " (" & Me.edtPlannedDL.Text & ")"
            End If
            ' 37260-end
            appointment.Description = edtDescription.Text
            ' LabelId is the index of the selected label within the storage's label collection.
            appointment.LabelId = control.Storage.Appointments.Labels.IndexOf(appointmentLabelEdit.Label)
            ' The text here is either a known customer's id or "999999", as set by
            ' edtCustomerName_EditValueChanged.
            customerID = CInt(edtCustomerID.Text)
            appointment.CustomFields.Item("KundenID") = customerID
            appointment.CustomFields.Item("Kundenname") = edtCustomerName.Text
            appointment.CustomFields.Item("Geburtstag") = customerBirthday
            appointment.CustomFields.Item("VIP") = customerVIP
            ' The "label" field stores a label id, unlike LabelId, which stores a storage index.
            appointment.CustomFields.Item("label") = findLabelId(appointmentLabelEdit.SelectedIndex)
        End Sub

        ''' <summary>
        ''' The window runs from 00:00:01 to 23:59:59 on the date of day, ignoring its time of day.
        ''' </summary>
        Friend Function GetAppointmentsOfTheDay(day As Date) As AppointmentBaseCollection
            Dim dayStart As Date = New Date(day.Year, day.Month, day.Day, 0, 0, 1)
            Dim dayEnd As Date = New Date(day.Year, day.Month, day.Day, 23, 59, 59)
            Return control.Storage.GetAppointments(dayStart, dayEnd)
        End Function

        ''' <summary>
        ''' Filters the day's appointments down to those matching the current id and the name text.
        ''' </summary>
        Friend Function GetSubAppointmentsOfTheDay(day As Date) As AppointmentBaseCollection
            Dim tmpApts As AppointmentBaseCollection = GetAppointmentsOfTheDay(day)
            ' The predicate is Shared and cannot see this instance, so the values it compares are
            ' staged in shared fields just before FindAll.
            predCustomerID = customerID
            predCustomerName = edtCustomerName.Text
            Return tmpApts.FindAll(AddressOf RequiredApt)
        End Function
        ''' <summary>
        ''' These fields are shared by every instance and keep the values of the last
        ''' GetSubAppointmentsOfTheDay call.
        ''' </summary>
        Private Shared predCustomerID As String
        Private Shared predCustomerName As String
        Private Shared Function RequiredApt(ByVal apt As Appointment) As Boolean
            ' Compares both custom fields with the staged values through VB's loose Object
            ' comparison.
            If apt.CustomFields.Item("KundenID") = predCustomerID AndAlso apt.CustomFields.Item("Kundenname") = predCustomerName Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' Takes the id of the first known customer whose name equals the typed text. Any name not
        ''' found, including when no list exists, gets "999999".
        ''' </summary>
        Private Sub edtCustomerName_EditValueChanged(sender As Object, e As EventArgs) Handles edtCustomerName.EditValueChanged
            Dim found As Boolean = False
            If customerList IsNot Nothing Then
                For Each c In customerList
                    If c.name = edtCustomerName.Text Then
                        edtCustomerID.Text = c.id
                        found = True
                        Exit For
                    End If
                Next
            End If
            If Not found Then
                edtCustomerID.Text = "999999"
            End If
        End Sub
    End Class
