' Maps rows of the termin table to appointment objects and back, and carries them through a
' text-based sync exchange. Instance methods load, insert, update or delete one row through the
' session property, while the shared list and delete methods run on the class-wide _session.
' SetValue and GetValue translate between field names and the typed properties. Those names can be
' English or the German column names. GetSyncData builds a name=value message from those names,
' and Synchronize applies such a message, then upserts or deletes by UID. Each database step runs
' PrepareSelect, any AddParam calls, ExecuteSelect and FinishSelect, and calls AbortSelect and
' sets the error fields when an exception occurs.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

<ExportInfo("start_datum", "", "")>
Public Class CAppointmentData
    Inherits CDbSessionObject

    ''' <summary>
    ''' Sync action that Synchronize switches on. SetValue fills it from an "ACTION" entry, read
    ''' with Val when it is a string. clear resets it to NoAction, so a message without ACTION makes
    ''' Synchronize do nothing.
    ''' </summary>
    Public action As CSyncMethod
    ''' <summary>
    ''' Shared by all instances: while set, every instance's session property returns it instead of
    ''' _session.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Class-wide fallback session. The shared list and delete methods use it directly, even while
    ''' _connectedSession is set.
    ''' </summary>
    Friend Shared _session As New CDbSession("termin")
    ''' <summary>
    ''' Only stores the reference; from now on instance methods of every CAppointmentData run on
    ''' sess.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    ''' <summary>
    ''' Instance methods fall back to _session again.
    ''' </summary>
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    ''' <summary>
    ''' insert, update, retrieveByGUID, setIDByGUID and deleteByUID all go through this property, so
    ''' ConnectToSession redirects them until DisconnectFromSession.
    ''' </summary>
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return "termin"
        End Get
    End Property
    Property customer_id As Integer

    Property resource_id As Integer
    Property typ As Integer
    Property startDate As Date
    Property endDate As Date
    Property wholeDay As Boolean
    Property subject As String
    Property description As String
    Property status As Integer
    Property label As Integer
    Property customerName As String
    Property customerBirthday As Date
    Property vip As Boolean
    Property blocked As Boolean
    Property seviceStatus As Integer
    Property UID As String
    Property agency As Integer

    ''' <summary>
    ''' clear sets zeros, empty strings, Date.MinValue and False, so a new object carries no error
    ''' and action NoAction.
    ''' </summary>
    Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' Sets id after clear so that the base-class retrieve works on that id.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub
    ''' <summary>
    ''' If no row has this UID, the object keeps its cleared values plus the given UID.
    ''' </summary>
    Public Sub New(guid As String)
        clear()
        UID = guid
        retrieveByGUID()
    End Sub

    ''' <summary>
    ''' String values are parsed and other values are assigned with implicit conversion. Integers
    ''' use Val, so "12abc" gives 12 and "" gives 0. Booleans use GetBool, and dates are the Int64
    ''' ToBinary numbers that GetSyncData writes. Empty or unknown names change nothing. The
    ''' branches that call value.GetType need a value that is not Nothing.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
        If fieldName <> "" Then
            Select Case fieldName
                Case "kunden_id", "customer_id"
                    If value.GetType().Name = "String" Then
                        customer_id = Val(value)
                    Else
                        customer_id = value
                    End If
                Case "resource_id"
                    If value.GetType().Name = "String" Then
                        resource_id = Val(value)
                    Else
                        resource_id = value
                    End If
                Case "resourceUID"
                    ' The resource arrives as its UID and is turned into the numeric resource id.
                    ' The UID itself is not kept.
                    Dim r As CResourceData = CResourceData.newByUID(value)
                    resource_id = r.resource_id
                Case "typ"
                    If value.GetType().Name = "String" Then
                        typ = Val(value)
                    Else
                        typ = value
                    End If
                Case "startDate", "start_datum"
                    If value.GetType().Name = "String" Then
                        ' Reverses GetSyncData: the decimal text of startDate.ToBinary goes
                        ' through Val and Date.FromBinary back into a Date.
                        startDate = Date.FromBinary(Val(value))
                    Else
                        startDate = value
                    End If
                Case "endDate", "ende_datum"
                    If value.GetType().Name = "String" Then
                        endDate = Date.FromBinary(Val(value))
                    Else
                        endDate = value
                    End If
                Case "wholeDay", "ganzer_tag"
                    If value.GetType().Name = "String" Then
                        wholeDay = GetBool(value)
                    Else
                        wholeDay = value
                    End If
                Case "subject", "betreff"
                    subject = value
                Case "description", "beschreibung"
                    description = value
                Case "status"
                    If value.GetType().Name = "String" Then
                        status = Val(value)
                    Else
                        status = value
                    End If
                Case "label"
                    If value.GetType().Name = "String" Then
                        label = Val(value)
                    Else
                        label = value
                    End If
                Case "customerName", "kundenname"
                    customerName = value
                ' "birthday" is both the column name and the alternative field name.
                Case "customerBirthday", "birthday"
                    If value.GetType().Name = "String" Then
                        customerBirthday = Date.FromBinary(Val(value))
                    Else
                        customerBirthday = value
                    End If
                Case "vip"
                    If value.GetType().Name = "String" Then
                        vip = GetBool(value)
                    Else
                        vip = value
                    End If
                Case "blocked"
                    If value.GetType().Name = "String" Then
                        blocked = GetBool(value)
                    Else
                        blocked = value
                    End If
                Case "seviceStatus", "dl_status"
                    If value.GetType().Name = "String" Then
                        seviceStatus = Val(value)
                    Else
                        seviceStatus = value
                    End If
                Case "UID"
                    UID = value
                Case "agency"
                    ' A string is taken as a company UID, the form GetSyncData sends, and is
                    ' resolved to the company id through retrieveByUID. A number is used as the id
                    ' directly.
                    If value.GetType().Name = "String" Then
                        Dim cs As New CCompanyData
                        cs.UID = value
                        cs.retrieveByUID()
                        agency = cs.id
                    Else
                        agency = CInt(value)
                    End If
                ' ACTION is not a column; it only selects what Synchronize does with the rest of
                ' the message.
                Case "ACTION"
                    If value.GetType().Name = "String" Then
                        action = Val(value)
                    Else
                        action = value
                    End If

            End Select
        End If
    End Sub
    ''' <summary>
    ''' Accepts the names SetValue accepts plus id, agencyUID and emailSyncAddress; any other name
    ''' returns Nothing. resourceUID, agencyUID and emailSyncAddress build another data object on
    ''' each call.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case "id" : Return me.id
            Case "resource_id" : Return me.resource_id
            Case "resourceUID" : Dim r As CResourceData = CResourceData.newByRID(me.resource_id) : Return r.UID
            Case "kunden_id", "customer_id" : Return me.customer_id
            Case "typ" : Return me.typ
            ' Date.MinValue is the cleared state, so callers get Nothing instead of a placeholder
            ' date.
            Case "startDate", "start_datum" : Return IIf(startDate.Equals(Date.MinValue), Nothing, startDate)
            Case "endDate", "ende_datum" : Return IIf(endDate.Equals(Date.MinValue), Nothing, endDate)
            Case "wholeDay", "ganzer_tag" : Return me.wholeDay
            Case "subject", "betreff" : Return me.subject
            Case "description", "beschreibung" : Return me.description
            Case "status" : Return me.status
            Case "label" : Return me.label
            Case "customerName", "kundenname" : Return me.customerName
            ' Birthdays before 1900 are also reported as Nothing. For example, a value in 1899
            ' returns Nothing even though it is stored.
            Case "customerBirthday", "birthday" : Return IIf(customerBirthday.Equals(Date.MinValue) Or customerBirthday.Year < 1900, Nothing, customerBirthday)
            Case "vip" : Return me.vip
            Case "blocked" : Return me.blocked
            Case "seviceStatus", "dl_status" : Return me.seviceStatus
            Case "UID" : Return UID
            Case "agency" : Return agency
            ' The agency's UID, the form in which GetSyncData sends the agency.
            Case "agencyUID" : Dim ca As New CCompanyData(agency) : Return ca.UID
            Case "emailSyncAddress" : Dim cd As New CCompanyData(agency) : Return cd.sync_email
            Case Else : Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Also resets hasError, errMessage and action, so a reused object starts without a previous
    ''' error or sync action.
    ''' </summary>
    Public Overrides Sub clear()
        id = 0
        resource_id = 0
        customer_id = 0
        resource_id = 0
        typ = 0
        startDate = Date.MinValue
        endDate = Date.MinValue
        wholeDay = False
        subject = ""
        description = ""
        status = 0
        label = 0
        customerName = ""
        customerBirthday = Date.MinValue
        vip = False
        blocked = False
        seviceStatus = 0
        UID = ""
        agency = 0
        hasError = False
        errMessage = ""
        action = CSyncMethod.NoAction
    End Sub
    'Neuen Datensatz einfügen
    Sub insert()
        ' Reset first so that a failure from an earlier call does not stay on the object.
        hasError = False
        With session
            Try
                ' The AddParam calls below follow the placeholder order @p1 to @p17; a new column
                ' needs its placeholder and its AddParam at matching positions.
                .PrepareSelect("INSERT INTO termin (kunden_id,resource_id,typ,start_datum,ende_datum, ganzer_tag,betreff,beschreibung,status,label,kundenname,birthday,vip, blocked,dl_status,UID,agency) VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9 ,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17)")
                .AddParam("kunden_id", customer_id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("resource_id", resource_id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("typ", typ, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("start_datum", dnull(startDate), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ende_datum", dnull(endDate), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ganzer_tag", wholeDay, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("betreff", subject, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("status", status, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("label", label, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kundenname", customerName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("birthday", dnull(customerBirthday), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("vip", vip, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("blocked", blocked, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("dl_status", seviceStatus, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' newUID also writes the generated value into UID. After insert the object
                ' carries the stored UID. An empty UID gets a new one, an existing UID is kept.
                .AddParam("UID", If(UID <> "", UID, newUID()), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("agency", agency, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' Read before FinishSelect. After a successful insert the object holds the new
                ' row's id, so update can follow directly.
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                ' On failure id keeps its old value, but UID may already have been set by newUID.
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Copies the row the session is positioned on, so the caller must have called Read first. The
    ''' same column mapping appears in retrieveByGUID, insert and update, so a column change has to
    ''' be made in all four.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            customer_id = .Value("kunden_id", DbType.Int32)
            resource_id = .Value("resource_id", DbType.Int32)
            typ = .Value("typ", DbType.Int32)
            startDate = .Value("start_datum", DbType.DateTime)
            endDate = .Value("ende_datum", DbType.DateTime)
            wholeDay = .Value("ganzer_tag", DbType.Boolean)
            subject = .Value("betreff", DbType.AnsiString)
            description = .Value("beschreibung", DbType.AnsiString)
            status = .Value("status", DbType.Int32)
            label = .Value("label", DbType.Int32)
            customerName = .Value("kundenname", DbType.AnsiString)
            customerBirthday = .Value("birthday", DbType.Date)
            vip = .Value("vip", DbType.Boolean)
            blocked = .Value("blocked", DbType.Boolean)
            seviceStatus = .Value("dl_status", DbType.Int32)
            UID = .Value("UID", DbType.AnsiString)
            agency = .Value("agency", DbType.Int32)
        End With
    End Sub
    ' liest  einen Datensatz  aus der Termin-Tabelle
    Public Sub retrieveByGUID()
        ' Only the first matching row is read. Without a match the fields stay as they were and
        ' hasError stays False.
        hasError = False
        With session
            Try
                .PrepareSelect("SELECT * FROM termin WHERE (UID = @param)")
                .AddParam("UID", UID, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    If .Read() Then
                        id = .Value("id", DbType.Int32)
                        customer_id = .Value("kunden_id", DbType.Int32)
                        resource_id = .Value("resource_id", DbType.Int32)
                        typ = .Value("typ", DbType.Int32)
                        startDate = .Value("start_datum", DbType.DateTime)
                        endDate = .Value("ende_datum", DbType.DateTime)
                        wholeDay = .Value("ganzer_tag", DbType.Boolean)
                        subject = .Value("betreff", DbType.AnsiString)
                        description = .Value("beschreibung", DbType.AnsiString)
                        status = .Value("status", DbType.Int32)
                        label = .Value("label", DbType.Int32)
                        customerName = .Value("kundenname", DbType.AnsiString)
                        customerBirthday = .Value("birthday", DbType.Date)
                        vip = .Value("vip", DbType.Boolean)
                        blocked = .Value("blocked", DbType.Boolean)
                        seviceStatus = .Value("dl_status", DbType.Int32)
                        UID = .Value("UID", DbType.AnsiString)
                        agency = .Value("agency", DbType.Int32)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Returns True when the query executed and sets id from the row read, so a following update
    ''' targets that row. Synchronize uses the result to choose between update and insert.
    ''' </summary>
    Function setIDByGUID() As Boolean
        Dim erg As Boolean = False
        hasError = False
        With session
            Try
                .PrepareSelect("SELECT id FROM termin WHERE (UID = @param)")
                .AddParam("UID", UID, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    .Read()
                    id = .Value("id", DbType.Int32)
                    erg = True
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
        Return erg
    End Function

    ' ======================================================================================
    ' Liste mit allen Terminen zu einem Datum/Zeitraum

    Shared Function retrieveList(DateFrom As Date, Optional DateUntil As Date = Nothing) As List(Of CDbSessionObject)
        ' Returns the appointments that start on any day from DateFrom to DateUntil inclusive,
        ' ordered by start. Returns Nothing when ExecuteSelect reports False, and an emptied list
        ' when an exception follows the list's creation.
        Dim result As List(Of CDbSessionObject) = Nothing
        ' An omitted DateUntil is Nothing, which is Date.MinValue, so the range shrinks to
        ' DateFrom's day alone.
        If DateUntil.Equals(Date.MinValue) Then
            DateUntil = DateFrom
        End If
        Dim df As Date = DateFrom.Date
        ' Example: DateFrom on day D at 14:30 with no DateUntil gives df as D at 00:00 and du as
        ' D+1 at 00:00, so the query returns all of day D.
        Dim du As Date = DateUntil.Date.AddDays(1)
        ' Shared methods report through _hasError and _errMessage, not the instance fields.
        _hasError = False
        With _session
            Dim row As CAppointmentData = Nothing
            Try
                .PrepareSelect("SELECT * FROM termin WHERE start_datum>=@p1 AND start_datum<@p2 ORDER BY start_datum")
                .AddParam("p1", df, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("p2", du, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    result = New List(Of CDbSessionObject)
                    While .Read
                        row = New CAppointmentData
                        ' readData gets _session, the same session whose current row Read just
                        ' advanced.
                        row.readData(_session)
                        result.Add(row)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If result IsNot Nothing Then
                    result.Clear()
                End If

            End Try
        End With
        Return result
    End Function
    ' ======================================================================================
    ' Liste mit den kommenden Terminen eines Kunden
    Shared Function retrieveNextCustomerAppointments(DateFrom As Date, customerId As Integer) As List(Of CAppointmentData)
        ' Always returns a list, empty when nothing matches or on error, never Nothing.
        Dim result As New List(Of CAppointmentData)
        ' The time part is dropped, so the customer's earlier appointments on DateFrom's day are
        ' included.
        Dim df As Date = DateFrom.Date
        _hasError = False
        With _session
            Dim row As CAppointmentData = Nothing
            Try
                .PrepareSelect("SELECT * FROM termin WHERE start_datum>=@p1 AND kunden_id=@p2 ORDER BY start_datum")
                .AddParam("p1", df, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("p2", customerId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    While .Read
                        row = New CAppointmentData
                        row.readData(_session)
                        result.Add(row)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If result IsNot Nothing Then
                    result.Clear()
                End If

            End Try
        End With
        Return result
    End Function
    ' ======================================================================================
    ' Liste aller Termine bis in die Vergangenheit zur Überführung in die Geschichte

    Shared Function retrieveListForAchive(DateUntil As Date) As List(Of CDbSessionObject)
        ' Selects rows that start strictly before midnight at the beginning of DateUntil's day, so
        ' that day itself is excluded. deleteUntilDate, unlike this method, includes it.
        Dim result As List(Of CDbSessionObject) = Nothing
        Dim du As Date = DateUntil.Date
        _hasError = False
        With _session
            Dim row As CAppointmentData = Nothing
            Try
                .PrepareSelect("SELECT * FROM termin WHERE start_datum<@p2 ORDER BY start_datum")
                .AddParam("p2", du, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    result = New List(Of CDbSessionObject)
                    While .Read
                        row = New CAppointmentData
                        row.readData(_session)
                        result.Add(row)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If result IsNot Nothing Then
                    result.Clear()
                End If

            End Try
        End With
        Return result
    End Function
    '=========================================================================================
    ' löscht alle Daten, die älter als das Zieldatum sind
    Shared Sub deleteUntilDate(DateUntil As Date)
        ' AddDays(1) moves the cutoff to the next midnight: DateUntil on day D deletes every row
        ' starting before D+1 at 00:00, including day D.
        Dim da As Date = DateUntil.Date.AddDays(1)
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM termin WHERE (start_datum<@p1)")
                .AddParam("start_datum", da, DbType.Date, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
    End Sub

    '=========================================================================================
    Shared Function retrieveList(Optional orderByField As String = "") As List(Of CAppointmentData)
        ' Returns every row, optionally ordered by orderByField. Returns Nothing when the name
        ' check fails or ExecuteSelect reports False.
        Dim result As List(Of CAppointmentData) = Nothing
        _hasError = False
        ' orderByField is concatenated into the SQL text, so IsSafeSqlName limits it to
        ' identifier-like characters before any query runs.
        If Not IsSafeSqlName(orderByField, True) Then
            _hasError = True
            _errMessage = "Ungültiger Feldname"
            Return result
        End If
        With _session
            Dim row As CAppointmentData = Nothing
            Try
                .PrepareSelect("SELECT * FROM termin" + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    result = New List(Of CAppointmentData)
                    While .Read
                        row = New CAppointmentData
                        row.readData(_session)
                        result.Add(row)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If result IsNot Nothing Then
                    result.Clear()
                End If

            End Try
        End With
        Return result
    End Function
    ''' <summary>
    ''' Returns the rows whose columnName equals columnValue, bound with the given DbType. Same
    ''' Nothing and empty-list results as the other list methods.
    ''' </summary>
    Shared Function retrieveListByColumn(columnName As String, columnValue As Object, _dbtype As DbType, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim result As List(Of CDbSessionObject) = Nothing
        _hasError = False
        ' columnName must be a non-empty single identifier, while orderByField may be empty or
        ' Nothing, or a comma list.
        If Not IsSafeSqlName(columnName, False) Or Not IsSafeSqlName(orderByField, True) Then
            _hasError = True
            _errMessage = "Ungültiger Feldname"
            Return result
        End If
        With _session
            Dim row As CAppointmentData = Nothing
            Try
                ' For AnsiString with an empty or Nothing value, rows where the column is NULL
                ' also match, so "" finds both empty and missing text.
                If _dbtype = DbType.AnsiString And String.IsNullOrEmpty(columnValue) Then
                    .PrepareSelect(("SELECT * FROM termin WHERE " & columnName & "=@p1 OR ISNULL(" & columnName & ") ") + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                Else
                    .PrepareSelect(("SELECT * FROM termin WHERE " & columnName & "=@p1 ") + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                End If
                .AddParam("p1", columnValue, _dbtype, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    result = New List(Of CDbSessionObject)
                    While .Read
                        row = New CAppointmentData
                        row.readData(_session)
                        result.Add(row)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If result IsNot Nothing Then
                    result.Clear()
                End If

            End Try
        End With
        Return result
    End Function
    ''' <summary>
    ''' Nothing passes only when allowList is True. The list pattern accepts empty text, word
    ''' characters, whitespace, commas, dots and brackets, so "start_datum DESC, id" passes and
    ''' "a;b" fails. The strict pattern needs at least one character and rejects spaces and commas,
    ''' so "[termin].UID" passes and "" fails.
    ''' </summary>
    Private Shared Function IsSafeSqlName(name As String, allowList As Boolean) As Boolean
        If name Is Nothing Then Return allowList
        Return Regex.IsMatch(name, If(allowList, "^[\w\s,\.\[\]]*$", "^[\w\.\[\]]+$"))
    End Function
    'Update Datensatz
    Sub update()
        ' Writes every column to the row whose id matches, so the object must hold a loaded or
        ' inserted id. Reserved-looking column names are bracketed in the SQL text.
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE termin SET kunden_id=@p1,resource_id=@p2,[typ]=@p3,start_datum=@p4,ende_datum=@p5, ganzer_tag=@p6,betreff=@p7,beschreibung=@p8,[status]=@p9,[label]=@p10,kundenname=@p11,[birthday]=@p12, vip=@p13,blocked=@p14,dl_status=@p15,UID=@p16,agency=@p17 WHERE id=@p20")
                .AddParam("kunden_id", customer_id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("resource_id", resource_id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("typ", typ, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("start_datum", dnull(startDate), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ende_datum", dnull(endDate), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ganzer_tag", wholeDay, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("betreff", subject, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("status", status, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("label", label, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kundenname", customerName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("birthday", dnull(customerBirthday), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("vip", vip, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("blocked", blocked, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("dl_status", seviceStatus, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' An object without UID gets a fresh one here, just as in insert, and keeps it
                ' afterwards.
                .AddParam("UID", If(UID <> "", UID, newUID()), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("agency", agency, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Added last because it fills the WHERE placeholder, which follows @p17 in the
                ' statement.
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Produces "A-" followed by the 36-character GUID text, 38 characters in all. It also assigns
    ''' UID, so using it inside an argument changes the object.
    ''' </summary>
    Private Function newUID() As String ' erzeugt eine neue GUID
        UID = "A-" & Guid.NewGuid.ToString
        Return UID
    End Function

    ''' <summary>
    ''' Removes every row with this UID. When none matches nothing happens, and the object's fields
    ''' are left untouched.
    ''' </summary>
    Sub deleteByUID()
        hasError = False
        With session
            Try
                .PrepareSelect("DELETE FROM [termin] WHERE (UID = @param)")
                .AddParam("UID", UID, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Builds the message SetValue reads back: each key is a name SetValue accepts. Returns "" when
    ''' hasError is set. status and seviceStatus are not sent.
    ''' </summary>
    Function GetSyncData(Optional separator As String = ";", Optional newLineAsTail As Boolean = False) As String
        Dim result As String = ""
        If Not hasError Then
            ' The resource is sent as its UID, which the resourceUID branch of SetValue turns back
            ' into a local id.
            Dim res As CResourceData = CResourceData.newByRID(resource_id)

            ' The message always starts with ";", whatever separator is. With defaults it reads
            ' ";UID=…;customer_id=5;customerName=…;" and ends with "agency=" plus the company UID
            ' and no trailing separator.
            result &= ";UID=" & UID & separator
            result &= "customer_id=" & customer_id.ToString & separator
            result &= "customerName=" & customerName & separator
            result &= "resourceUID=" & res.UID & separator
            result &= "typ=" & typ.ToString & separator
            ' ToBinary packs ticks and Kind into one Int64. Date.MinValue with Unspecified kind
            ' becomes 0, and SetValue turns that back into Date.MinValue.
            result &= "startDate=" & startDate.ToBinary.ToString & separator
            result &= "endDate=" & endDate.ToBinary.ToString & separator
            result &= "wholeDay=" & wholeDay.ToString & separator
            result &= "subject=" & subject & separator
            result &= "description=" & description & separator
            result &= "vip=" & vip.ToString & separator
            result &= "label=" & label.ToString & separator
            result &= "blocked=" & blocked.ToString & separator
            result &= "customerBirthday=" & customerBirthday.ToBinary.ToString & separator
            ' The agency goes out as its company UID; the line break is appended only when
            ' newLineAsTail is True.
            result += "agency=" + GetValue("agencyUID") + IIf(newLineAsTail, vbNewLine, "")


        End If
        Return result
    End Function
    ''' <summary>
    ''' Applies the message to this object first, then acts on its UID and action. An empty UID
    ''' after that skips all database work.
    ''' </summary>
    Sub Synchronize(syncMessage As String, Optional separator As String = ";")
        SetDataAsAssigns(syncMessage, separator)
        If UID <> "" Then

            ' Added and Updated both upsert: if setIDByGUID returns True the existing row is
            ' updated, otherwise a new row is inserted. Deleted removes by UID, and any other
            ' action does nothing.
            Select Case action
                Case CSyncMethod.Added
                    If setIDByGUID() Then
                        update()
                    Else
                        insert()
                    End If
                Case CSyncMethod.Deleted
                    deleteByUID()
                Case CSyncMethod.Updated
                    If setIDByGUID() Then
                        update()
                    Else
                        insert()
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Serializes the object with GetDataAsAssigns(";") and hands it, with a CSyncInfo marked
    ''' SendToSync, to a CSyncEmployee. Returns what sendDataByEmail reports; Using disposes the
    ''' sender afterwards.
    ''' </summary>
    Friend Function SendByEmail(email As String) As Boolean
        Dim msg As String = GetDataAsAssigns(";")
        Dim res As Boolean = False
        Dim md As New CSyncInfo("", CSyncMethod.SendToSync)

        Using emp As New CSyncEmployee(msg, email, md)
            res = emp.sendDataByEmail()

        End Using
        Return res
    End Function
End Class
