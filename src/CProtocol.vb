''' <summary>
''' Records audit entries as rows in the "protocol" table. Each shared write overload first returns
''' if the shared enabled flag is off, otherwise builds a remark string and picks a Modul and Action
''' from its argument. All of them then call the integer-based write, which fills a new CProtocol
''' and calls insert. Every instance uses the shared session resolution: a session set through
''' ConnectToSession wins over the class's own default session until DisconnectFromSession clears
''' it.
''' </summary>
Public Class CProtocol
    Inherits CDbSessionObject
    ''' <summary>
    ''' These numbers are stored as-is in the moduleID column and cast back by readData, so
    ''' renumbering a member would misread existing rows.
    ''' </summary>
    Public Enum Modul
        scheduler = 1
        cashincome = 2
        cashexpense = 3
        customer = 4
        article = 5
        services = 6
        employees = 7
        systemcontrol = 8
        stornoincome = 9
        stornoexpense = 10
        inventure = 11
        order = 12
        delivery = 13
        other = 99
    End Enum
    Public Enum Action
        created = 1
        deleted = 2
        changed = 3
        exported = 4
        imported = 5
        other = 6
    End Enum
    ''' <summary>
    ''' A shared Boolean starts False, so no write overload logs anything until this is set True;
    ''' calling insert directly is not gated by it.
    ''' </summary>
    Public Shared enabled As Boolean
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Public timestamp As DateTime
    Public moduleID As Modul
    Public actionID As Action
    Public userID As Integer
    Property remark As String
        Get
            Return _remark
        End Get
        Set(value As String)
            ' Left keeps at most the first 100 characters, so a 150-character remark is stored as
            ' its first 100.
            _remark = Left(value, 100)
        End Set
    End Property
    Private _remark As String
    Protected Shared _tablename As String = "protocol"
    ''' <summary>
    ''' Created once for the class and shared by every instance; it is used only while no session is
    ''' connected.
    ''' </summary>
    Protected Shared __session As New CDbSession("protocol")
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If (_connectedSession IsNot Nothing) Then Return _connectedSession
            Return __session
        End Get
    End Property
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session()
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    Public Overrides Sub clear()
        ' Nothing leaves timestamp at DateTime.MinValue and both enum fields at 0, which is not a
        ' member of either enum.
        timestamp = Nothing
        moduleID = Nothing
        actionID = Nothing
        userID = Nothing
        remark = ""
    End Sub
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            timestamp = .Value("timestamp", DbType.DateTime)
            moduleID = .Value("moduleID", DbType.Int32)
            actionID = .Value("actionID", DbType.Int32)
            userID = .Value("userID", DbType.Int32)
            remark = .Value("remark", DbType.AnsiString)
        End With
    End Sub
    Public Overrides Sub SetValue(fieldName As String, _value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "timestamp" : timestamp = _value
            Case "moduleID" : moduleID = _value
            Case "actionID" : actionID = _value
            Case "userID" : userID = _value
            ' Truncated again here, so both routes into remark keep the 100-character limit.
            Case "remark" : remark = Left(_value, 100)
        End Select
    End Sub
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            ' "id" is readable but SetValue has no case for it; any unknown name falls through to
            ' Nothing.
            Case "id" : Return id
            Case "timestamp" : Return timestamp
            Case "moduleID" : Return moduleID
            Case "actionID" : Return actionID
            Case "userID" : Return userID
            Case "remark" : Return remark
        End Select
        Return Nothing
    End Function

    Public Sub insert()
        ' Reset first so hasError and errMessage describe only this insert.
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO [" & tablename & "] ([timestamp],moduleID,actionID,userID,remark) VALUES (@p1,@p2,@p3,@p4,@p5)")
                .AddParam("timestamp", dnull(timestamp), DbType.Date)
                .AddParam("moduleID", moduleID, DbType.Int32)
                .AddParam("actionID", actionID, DbType.Int32)
                .AddParam("userID", userID, DbType.Int32)
                .AddParam("remark", remark, DbType.AnsiString)
                .ExecuteSelect()
                ' Read before FinishSelect so the new row's id is taken from the statement just
                ' executed.
                id = .GetId
                .FinishSelect()
            Catch ex As Exception
                ' The exception is not rethrown; callers must inspect hasError and errMessage,
                ' which the shared write overloads never do.
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' The omitted timestamp arrives as DateTime.MinValue, and Equals(Nothing) matches it, so
    ''' GlobalCache.Now() is used; an explicit DateTime.MinValue is replaced the same way.
    ''' </summary>
    Public Shared Sub write(moduleID As Integer, actionID As Integer, userID As Integer, remark As String, Optional timestamp As DateTime = Nothing)
        If (Not enabled) Then
            Return
        End If
        Dim p As New CProtocol
        With p
            .moduleID = moduleID
            .actionID = actionID
            .userID = userID
            .remark = remark
            If timestamp.Equals(Nothing) Then timestamp = GlobalCache.Now()
            .timestamp = timestamp
            .insert()
        End With
    End Sub

    Public Shared Sub write(app As DevExpress.XtraScheduler.Appointment, actionID As Integer, Optional reason As String = "", Optional timestamp As DateTime = Nothing)
        If (Not enabled) Then
            Return
        End If
        Dim rm As String
        If (reason = "") Then
            ' An empty reason yields "Start,Subject", otherwise "Start,Subject,reason"; the entry
            ' is logged under userID 0.
            rm = String.Format("{0},{1}", app.Start, app.Subject)
        Else
            rm = String.Format("{0},{1},{2}", app.Start, app.Subject, reason)
        End If
        write(Modul.scheduler, actionID, 0, rm, timestamp)
    End Sub

    ''' <summary>
    ''' The storno flag selects stornoincome or cashincome, the action is always created, and the
    ''' user is the income's EmployeeId; {2:C} formats the sum as currency in the current culture.
    ''' </summary>
    Public Shared Sub write(income As CIncomeValue, Optional _timestamp As DateTime = Nothing)
        If (Not enabled) Then
            Return
        End If
        Dim rm = String.Format("{0}-{1} Sum:{2:C}", income.Beleg, income.CustomerName, income.Sum)
        If (income.storno) Then
            write(Modul.stornoincome, Action.created, income.EmployeeId, rm, _timestamp)
        Else
            write(Modul.cashincome, Action.created, income.EmployeeId, rm, _timestamp)
        End If
    End Sub

    Public Shared Sub write(expense As CExpenseData, Optional _timestamp As DateTime = Nothing)
        If (Not enabled) Then
            Return
        End If
        Dim rm As String = ""
        rm = String.Format("{0}-{1} Sum:{2:C}", expense.expenseNo, expense.description, expense.sum)
        If (expense.storno) Then
            ' Expenses carry no employee, so userID is always 0 for both the storno and the normal
            ' case.
            write(Modul.stornoexpense, Action.created, 0, rm, _timestamp)
        Else
            write(Modul.cashexpense, Action.created, 0, rm, _timestamp)
        End If
    End Sub

    Public Shared Sub write(customer As CCustomerData, _action As Action, Optional _timestamp As DateTime = Nothing)
        If (Not enabled) Then
            Return
        End If
        Dim rm As String = ""
        ' An employee id of 0 after loading is treated as not found; the remark then names the
        ' stylist as unbekannt, and 0 is logged as the user.
        Dim emp As New CEmployeeData(customer.mitarbeiter)
        If (emp.id = 0) Then
            rm = String.Format("Kunde:{0} {1} - Stylist: unbekannt", customer.vorname, customer.nachname)
        Else
            rm = String.Format("Kunde:{0} {1} - Stylist:{2} {3}", customer.vorname, customer.nachname, emp.christianName, emp.familyName)
        End If
        write(Modul.customer, _action, emp.id, rm, _timestamp)
    End Sub
End Class
