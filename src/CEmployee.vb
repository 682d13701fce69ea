' Reads and writes employee data in the mitarbeiter table and in the tables linked to it: two-week
' work plans in arbeitstag, holidays in urlaub, absences in fehlzeit_mitarbeiter, vacation years
' and provisions. Most queries follow the inherited sequence PrepareSelect, AddParam,
' ExecuteSelect, Read and Value, and end in FinishSelect, or in AbortSelect when an exception is
' caught. Create builds one shared instance on the "mitarbeiter" connection and fills three
' in-memory dictionaries keyed by id, personnel number and nickname. The _TRANS lookups read those
' dictionaries first and fall back to the database. Multi-statement writes call
' LeaveTransactionOpen between statements, then TransactionCanBeClosed and ConnectionCanBeClosed
' before their last FinishSelect.
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports System.Data.DbType

Public Class CEmployee
    Inherits CDbObjectGeneric
    ' This is a singleton class. 
    ' This is a security mechanism to avoid contradictory data 
    Protected Shared [this] As CEmployee

    ''' <summary>
    ''' One arbeitstag row. weekday runs 1 to 7 and evenodd is 1 or 2, so each employee's plan has
    ''' 14 rows. hours is stored as given and is not derived from the times in this class.
    ''' </summary>
    Public Class CWorkday
        Public employeeId As Integer
        Public evenodd As Byte
        Public weekday As Byte
        Public from As Date
        Public upto As Date
        Public pauseFrom As Date
        Public pauseUpto As Date
        Public hours As Decimal
        Public isWorkday As Boolean
    End Class

    ''' <summary>
    ''' Plain field holder for provision values of one employee; it carries no logic.
    ''' </summary>
    Public Class CProvision
        Public employeeID As Integer
        Public factorFrom As Decimal
        Public absoluteFrom As Decimal
        Public provisionPercent As Decimal
        Public provisionKind As Integer
    End Class

    ''' <summary>
    ''' Stored as a byte in mitarbeiter_status. Active is the first member, so it has value 0, which
    ''' is what IsActive and GetAllEmployeesByActivityKind compare against.
    ''' </summary>
    Public Enum EmployeeState
        Active
        ParentalPause
        NormalCancellation
        InstantCancellation
        NormalDismissal
        InstantDismissal
        CancellationAgreement
        Pause
        Inactive
    End Enum
    ''' <summary>
    ''' Passed to GetDayTime as the week parity of the plan (evenodd 1 and 2 of arbeitstag).
    ''' </summary>
    Public Enum EWorktimeType As Byte
        forenoon = 1
        afternoon = 2
    End Enum
    ''' <summary>
    ''' The caches are filled only when the shared instance is first built, so later Create calls
    ''' return the same object with the same dictionaries.
    ''' </summary>
    Public Shared Function Create() As CEmployee
        If [this] Is Nothing Then
            [this] = CEmployee.CreateInstance()
            If [this] IsNot Nothing Then
                [this].initTransient()
            End If
        End If
        Return [this]
    End Function
    ''' <summary>
    ''' Each call returns a new object whose caches stay empty, because only Create calls
    ''' initTransient. It returns Nothing when the database manager gives no connection.
    ''' </summary>
    Public Shared Function CreateInstance() As CEmployee
        Dim conn As System.Data.OleDb.OleDbConnection
        Dim instance As CEmployee

        instance = Nothing
        conn = CDatabaseManager.Create().GetConnection("mitarbeiter", "")
        If (Not conn Is Nothing) Then
            instance = New CEmployee(conn)
        End If

        Return instance

    End Function


    ' making the constructor public means that making this class a singleton 
    ' class is controlled by the class authors, not by the class nature. 
    Public Sub New(_connection As OleDbConnection, Optional _transaction As OleDbTransaction = Nothing)
        ' The base class query helpers use this connection and optional transaction.
        connection = _connection
        transaction = _transaction
    End Sub
    ''' <summary>Choice of a stylist by a dialog</summary>
    Public Function GetEmployeeIdByDialog() As Integer
        Dim dlgEmployee As DlgEmployeeIdentification
        Dim result As Integer

        ' The dialog returns the selected kuerzel. On OK that kuerzel is turned into an id, which
        ' is 0 when no row matches; any other dialog result gives -1.
        dlgEmployee = New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.ActiveEmployees)
        result = 0
        If (dlgEmployee.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Return GetEmployeeIdByKuerzel(dlgEmployee.SelectedEmployee)
        Else
            Return -1
        End If

    End Function

    ''' <summary>
    ''' Returns an empty string both on cancel (id -1) and for an unknown kuerzel (id 0), because
    ''' only ids above 0 are looked up.
    ''' </summary>
    Public Function GetEmployeePassportNoByDialog() As String

        Dim result As String
        Dim id As Integer

        result = ""
        id = GetEmployeeIdByDialog()
        If (id > 0) Then
            result = GetEmployeePassportNoById(id)
        End If
        Return result

    End Function

    Public Function GetEmployeeShortNameById(id As Integer) As String
        ' GetColumnById takes a String id, so this Integer is converted to text and back through
        ' CInt.
        Return GetColumnById(id, "kuerzel")
    End Function

    Public Function GetEmployeeNameById(id As Integer) As String
        ' Joins first and last name with one space, each read by a separate query.
        Return GetColumnById(id, "vorname") + " " + GetColumnById(id, "nachname")
    End Function


    Public Function GetEmployeePassportNoById(id As Integer) As String

        ' Only negative ids are rejected here. Id 0 still builds and returns a CEmployeeData
        ' lookup.
        If (id < 0) Then
            Return ""
        Else
            Dim emp As New CEmployeeData(id)
            Return emp.internalPassport
        End If
    End Function
    ''' <summary>
    ''' The object is returned even when no row matches. Callers such as GetEmployeeByPassport_TRANS
    ''' check id &gt; 0 to tell the two cases apart.
    ''' </summary>
    Public Function GetEmployeeByPassport(pNo As String) As CEmployeeData

        Dim emp As New CEmployeeData
        emp.internalPassport = pNo
        emp.retrieveByPersonnelNo()
        Return emp

    End Function

    ''' <summary>
    ''' Returns 0 when ExecuteSelect fails or any exception is raised, because the Finally copies
    ''' id, which is still 0 in that case. When several rows share the kuerzel, only the first is
    ''' read.
    ''' </summary>
    Public Function GetEmployeeIdByKuerzel(kuerzel As String) As Integer

        Dim result As Integer
        Dim id As Integer

        id = 0
        Try
            PrepareSelect("SELECT id, kuerzel FROM mitarbeiter WHERE (kuerzel=@param)")
            AddParam("kuerzel", kuerzel, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            If (ExecuteSelect()) Then
                Read()
                id = CInt(Value("id", "Int32"))
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        Finally
            result = id
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Reads one column of mitarbeiter through the base class, matching on the id column.
    ''' </summary>
    Public Function GetColumnById(id As String, columnName As String) As Object
        Return MyBase.GetColumnByName("mitarbeiter", CInt(id), "id", columnName)
    End Function


    ''' <summary>
    ''' A stored value without ":\" counts as relative to the image folder. For example, "a.jpg"
    ''' becomes ImageDirectory + "MA\a.jpg", while "C:\x\a.jpg" is returned unchanged. A Nothing
    ''' column gives "".
    ''' </summary>
    Public Function GetFotoPath(id As Integer) As String

        Dim result As Object = Nothing

        result = GetColumnById(id, "foto")

        If (result IsNot Nothing) Then
            If (result.contains(":\") = False) Then
                result = CApplicationManager.ImageDirectory + "MA\" + result
            End If

        Else
            result = ""

        End If



        Return result
    End Function

    ''' <summary>
    ''' True only if a row has this id and the status Active. There is no Try here, so exceptions
    ''' reach the caller.
    ''' </summary>
    Friend Function IsActive(id As Integer) As Boolean
        Dim result As Boolean = False

        PrepareSelect("SELECT kuerzel FROM mitarbeiter WHERE (id=@p1) AND (mitarbeiter_status=@p2) ")
        AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("mitarbeiter_status", CByte(CEmployee.EmployeeState.Active), DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        If (ExecuteSelect()) Then
            If (Read()) Then
                result = True
            End If
        End If
        FinishSelect()

        Return result

    End Function

    ''' <summary>
    ''' activityKind is an EmployeeState cast to Byte. The kuerzel values come back sorted. After an
    ''' exception the list holds whatever was read before it.
    ''' </summary>
    Public Function GetAllEmployeesByActivityKind(activityKind As Byte) As List(Of String)

        Dim result As New List(Of String)
        Dim employee As String

        Try
            PrepareSelect("SELECT kuerzel FROM mitarbeiter WHERE mitarbeiter_status=@p1 ORDER BY kuerzel ")
            AddParam("mitarbeiter_status", activityKind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If (ExecuteSelect()) Then
                Do While (Read())
                    employee = Value("kuerzel")
                    result.Add(employee)
                Loop
            End If
            FinishSelect()

        Catch ex As Exception
            AbortSelect()
        End Try
        Return result

    End Function

    ''' <summary>
    ''' Selects employees hired on or before today who have no leaving date, or whose leaving date
    ''' is today or later.
    ''' </summary>
    Public Function GetAllEmployeesWorking() As List(Of String)

        Dim result As New List(Of String)
        Dim employee As String

        Try
            PrepareSelect("SELECT kuerzel FROM mitarbeiter WHERE einstellungsdatum<=@p1 AND (((ausscheidungsdatum) Is Null) OR ausscheidungsdatum>=@p1) ORDER BY kuerzel ")
            AddParam("datum", GlobalCache.Today(), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If (ExecuteSelect()) Then
                Do While (Read())
                    employee = Value("kuerzel")
                    result.Add(employee)
                Loop
            End If
            FinishSelect()

        Catch ex As Exception
            AbortSelect()
        End Try
        Return result

    End Function

    Public Function GetAllEmployees() As List(Of String)

        Dim result As New List(Of String)
        Dim employee As String

        Try
            PrepareSelect("SELECT kuerzel FROM mitarbeiter ORDER BY kuerzel")
            If (ExecuteSelect()) Then
                Do While (Read())
                    employee = Value("kuerzel")
                    result.Add(employee)
                Loop
            End If
            FinishSelect()

        Catch ex As Exception
            AbortSelect()
        End Try
        Return result

    End Function

    Friend Function GetAllEmployeesLU() As List(Of CLookup)

        ' Builds id/kuerzel lookup pairs over all employees, with an empty filter.
        GetAllEmployeesLU = GetLookupList("mitarbeiter", "id", "kuerzel", "")

    End Function

    Friend Function GetAnualVacation(id As Integer) As Single
        Return CSng(GetColumnById(id, "jahresurlaub"))
    End Function

    Friend Sub SetAnualVacation(id As Integer, dateFrom As Date, daysOfVacation As Single)
        ' Writes the annual vacation days into jahresurlaub of the employee row.
        UpdateValueByName("mitarbeiter", id, "id", "jahresurlaub", daysOfVacation)
    End Sub

    ''' <summary>
    ''' Inserts a placeholder employee, then its 14 empty worktime rows. An error returned by
    ''' AddNewWorkingTime is rethrown, so it takes the same path as a failed insert. Outside batch
    ''' mode that path shows a message and returns -1. In batch mode the function ends without a
    ''' Return and yields 0.
    ''' </summary>
    Friend Function AddNewEmptyEmployee(Optional batch As Boolean = False) As Integer

        Dim empData As CEmployeeData

        Try
            empData = New CEmployeeData

            empData.familyName = "Neuer Mitarbeiter"
            empData.nickname = "Neuer Mitarbeiter"
            empData.insert()

            '' adding worktime-entries
            Dim wtError As Exception = AddNewWorkingTime(empData.id)
            If (wtError IsNot Nothing) Then
                Throw wtError
            End If
            Return empData.id

        Catch ex As Exception
            AbortSelect()
            If (Not batch) Then
                MsgBox("Mitarbeiter konnte wegen eines internen Fehlers nicht hinzugefügt werden." + vbCr + vbCr + ex.Message, MsgBoxStyle.OkOnly, "Fehler")
                Return -1
            End If
        End Try

    End Function

    ''' <summary>
    ''' Deletes the employee row and then its worktime, provisions, vacation years, holidays and
    ''' absences. LeaveTransactionOpen after the first delete keeps the following deletes in the
    ''' same transaction. There is no Try, so an exception in any step reaches the caller.
    ''' </summary>
    Friend Sub RemoveEmployee(id As Integer)
        PrepareSelect("DELETE FROM [mitarbeiter] WHERE (id = @param)")
        AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
        ExecuteSelect()
        LeaveTransactionOpen()
        RemoveWorkingTimeOfEmployee(id)
        CProvisionData.RemoveAllProvisionsOfEmployee(id)
        RemoveVacationYearsOfEmployee(id)
        RemoveHolidaysOfEmployee(id)
        RemoveMissingsOfEmployee(id)
        ' Closing is signalled only after every dependent delete has run.
        TransactionCanBeClosed()
        ConnectionCanBeClosed()
        FinishSelect()

    End Sub

    ''' <summary>
    ''' For callers outside a larger transaction. It closes the transaction and connection that
    ''' AddNewWorkingTime left, then aborts or finishes depending on the returned exception, and
    ''' hands that exception back, or Nothing on success.
    ''' </summary>
    Public Function AddNewWorkingTime_Standalone(employeeId As Integer) As Exception

        Dim result As Exception
        result = AddNewWorkingTime(employeeId)
        TransactionCanBeClosed()
        ConnectionCanBeClosed()
        If (result IsNot Nothing) Then
            AbortSelect()
        Else
            FinishSelect()
        End If
        Return result

    End Function

    ''' <summary>
    ''' Writes 2 parities × 7 weekdays = 14 rows, each marked as non-working. One CWorkday object is
    ''' reused for all rows. Only employeeId, weekday, evenodd and isWorkday are set; times and
    ''' hours keep their default values. Errors are returned as an exception instead of being
    ''' thrown.
    ''' </summary>
    Public Function AddNewWorkingTime(employeeId As Integer) As Exception

        Dim wtDay As CWorkday

        Try
            wtDay = New CWorkday
            Dim isWorkday As Boolean = False
            wtDay.evenodd = 1
            ' evenodd goes 1 then 2. The loop stops once it reaches 3.
            Do While (wtDay.evenodd <= 2)
                For dayCounter As Integer = 1 To 7
                    wtDay.weekday = dayCounter
                    wtDay.employeeId = employeeId
                    wtDay.isWorkday = False
                    AddNewWorktime_Day(wtDay)
                Next
                wtDay.evenodd += 1
            Loop
            TransactionCanBeClosed()
            ConnectionCanBeClosed()
            FinishSelect()

        Catch ex As Exception
            AbortSelect()
            Return ex
        End Try
        Return Nothing

    End Function

    Protected Function AddNewWorktime_Day(value As CWorkday) As Integer

        PrepareSelect("INSERT INTO arbeitstag (mitarbeiterId, evenodd, wochentag, von, bis, pause_von, pause_bis, stunden, arbeitstag ) VALUES (@Param1, @Param2, @Param3, @Param4, @Param5, @Param6, @Param7,@param8, @param9)")
        With value

            AddParam("mitarbeiterId", .employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("evenodd", .evenodd, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("wochentag", .weekday, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("von", .from, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("bis", .upto, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("pause_von", .pauseFrom, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("pause_bis", .pauseUpto, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("hours", .hours, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("isWorkday", .isWorkday, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)

        End With

        ExecuteSelect()
        LeaveTransactionOpen()

    End Function


    ''' <summary>
    ''' Returns seven slots indexed by weekday minus one, so wochentag 3 lands in data(2). A weekday
    ''' with no row leaves its slot Nothing. Any exception, including a wochentag outside 1 to 7,
    ''' returns Nothing instead of a partial array.
    ''' </summary>
    Friend Function GetWorktimeWeek(id As Integer, evenodd As Byte) As CWorkday()

        Dim data As CWorkday()

        ReDim data(6)
        Try
            PrepareSelect("SELECT * FROM arbeitstag WHERE mitarbeiterID=@p1 and evenodd=@p2 ORDER BY wochentag")
            AddParam("mitarbeiterId", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("evenodd", evenodd, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If (ExecuteSelect()) Then
                Do While Read()
                    ' Converts the stored 1-based weekday to the 0-based array index.
                    Dim dayNo As Integer = CInt(Value("wochentag", "Byte") - 1)
                    data(dayNo) = New CWorkday
                    data(dayNo).isWorkday = CBool(Value("arbeitstag", "Boolean"))
                    data(dayNo).employeeId = id
                    data(dayNo).evenodd = evenodd
                    data(dayNo).from = CDate(Value("von", "Date"))
                    data(dayNo).upto = CDate(Value("bis", "Date"))
                    data(dayNo).hours = CDec(Value("stunden", "Decimal"))
                    data(dayNo).pauseFrom = CDate(Value("pause_von", "Date"))
                    data(dayNo).pauseUpto = CDate(Value("pause_bis", "Date"))
                    data(dayNo).weekday = CByte(dayNo + 1)
                Loop

            End If
            FinishSelect()

        Catch ex As Exception
            AbortSelect()
            data = Nothing

        End Try

        Return data

    End Function

    Friend Sub UpdateWorktimeWeek(id As Integer, evenodd As Byte, week As CWorkday())

        Try

            PrepareSelect("UPDATE arbeitstag SET wochentag=@p1,von=@p2, bis=@p3,stunden=@p4,pause_von=@p5, pause_bis=@p6, arbeitstag=@p7 WHERE mitarbeiterID=@p8 and evenodd=@p9 and wochentag=@p10")
            For day As Integer = 0 To 6

                ' Drops the previous day's parameters so the next ten start again at @p1.
                Me.clearParameters()
                ' week is read at indexes 0 to 6, so each of those entries must be set. A Nothing
                ' entry throws, and the days after it are not updated. The row is matched by the
                ' entry's own weekday, not by the loop counter.
                With week(day)
                    AddParam("wochentag", .weekday, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("von", .from, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("bis", .upto, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("hours", .hours, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("pause_von", .pauseFrom, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("pause_bis", .pauseUpto, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("arbeitstag", .isWorkday, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("mitarbeiterId", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("evenodd", evenodd, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("wochentag_key", .weekday, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    ExecuteSelect()
                End With

            Next
            FinishSelect()

        Catch ex As Exception
            TransactionCanBeClosed()
            AbortSelect()
        End Try

    End Sub

    ''' <summary>
    ''' Sums stunden over the working-day rows of one parity. GROUP BY with HAVING yields at most
    ''' one row, so no working days means no row, and the result stays 0. Exceptions are not caught
    ''' here.
    ''' </summary>
    Friend Function GetHoursOfTheWeek(id As Integer, evenodd As Byte) As Decimal

        Dim result As Decimal

        result = 0

        PrepareSelect("SELECT Sum(arbeitstag.stunden) AS [std] FROM(arbeitstag) GROUP BY arbeitstag.arbeitstag, arbeitstag.evenodd, arbeitstag.mitarbeiterId HAVING (((arbeitstag.arbeitstag)=True) AND ((arbeitstag.mitarbeiterId)=@p1) AND ((arbeitstag.evenodd)=@p2))")
        AddParam("mitarbeiterId", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("evenodd", evenodd, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        If (ExecuteSelect()) Then
            If (Read()) Then
                result = CDec(Value("std", "Decimal"))
            End If
        End If
        FinishSelect()
        Return result

    End Function

    ''' <summary>
    ''' Called from RemoveEmployee to drop all 14 plan rows of the employee.
    ''' </summary>
    Private Sub RemoveWorkingTimeOfEmployee(id As Integer)
        PrepareSelect("DELETE FROM [arbeitstag] WHERE (mitarbeiterId = @param)")
        AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
        ExecuteSelect()
        FinishSelect()

    End Sub

    ''' <summary>
    ''' Returns the stored hours for one weekday whatever its arbeitstag flag is. Errors give 0.
    ''' </summary>
    Public Function GetDayTime(employeeId As Integer, day As Byte, isEvenWeek As Byte) As Decimal
        Dim result As Decimal

        result = 0
        Try
            PrepareSelect("SELECT stunden FROM arbeitstag WHERE mitarbeiterId=@p1 AND evenodd=@p2 AND wochentag=@p3")
            AddParam("mitarbeiterId", employeeId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("evenodd", isEvenWeek, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("wochentag", day, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If (ExecuteSelect()) Then
                Read()
                result = Value("stunden")
            End If
            FinishSelect()

        Catch ex As Exception
            AbortSelect()

        End Try

        Return result

    End Function

    ''' <summary>
    ''' Maps True to parity 1 and False to parity 2. Unlike GetDayTime, it sums only days flagged as
    ''' working, so a week with 8 hours on Monday flagged and 4 hours on Tuesday unflagged gives 8.
    ''' Errors give 0.
    ''' </summary>
    Public Function GetWeekTime(employeeId As Integer, isEvenWeek As Boolean) As Decimal
        Dim result As Decimal

        result = 0
        Try
            PrepareSelect("SELECT SUM(stunden) as weektime FROM arbeitstag WHERE [arbeitstag]=true and mitarbeiterId=@p1 and evenodd=@p2")
            AddParam("mitarbeiterId", employeeId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("evenodd", IIf(isEvenWeek, CInt(1), CInt(2)), DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If (ExecuteSelect()) Then
                Read()
                result = Value("weektime", "Decimal")
            End If
            FinishSelect()

        Catch ex As Exception
            AbortSelect()

        End Try

        Return result

    End Function

    Friend Function getVacationOfYear(employeeID As Integer, year As Integer) As CVacationYearData
        Return CVacationYearData.retrieveLocal(employeeID, year)
    End Function

    ''' <summary>
    ''' Asks the user for a new vacation year. Only when the previous year exists is the dialog
    ''' pre-filled, with that year's available days as carry-over and with anualVacation. The year
    ''' is inserted on OK; cancel returns Nothing.
    ''' </summary>
    Friend Function createVacationYear(employeeId As Integer, year As Integer, Optional anualVacation As Single = 0) As CVacationYearData

        Dim result As CVacationYearData = Nothing
        Dim previousYear As CVacationYearData = getVacationOfYear(employeeId, year - 1)

        Using dlg As New DlgNewVacationYear(year)
            If (Not previousYear.isEmpty) Then
                dlg.oldVacation = previousYear.availableVacation
                dlg.vacation = anualVacation
            End If

            If (dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                result = New CVacationYearData
                result.employeeID = employeeId
                result.year = year
                result.oldVacation = dlg.oldVacation
                result.anualVacation = dlg.vacation
                result.plannedVacation = calcRegisteredHolidays(employeeId, year)
                ' For example, 5 carried-over days plus 25 annual days make 30. With 12 days
                ' already booked, 18 remain available.
                result.completeVacation = result.oldVacation + result.anualVacation
                result.availableVacation = result.completeVacation - result.plannedVacation
                result.ill = calcIllAbsences(employeeId, year)
                result.insert()
            End If

        End Using

        Return result

    End Function

    ''' <summary>
    ''' Loads the year, or creates it through the dialog when it is empty. It then recomputes the
    ''' booked, total, available and sick days and writes them back. When the dialog is cancelled,
    ''' Nothing is returned and nothing is written.
    ''' </summary>
    Friend Function updateVacationYear(employeeid As Integer, year As Integer) As CVacationYearData

        Dim result As CVacationYearData

        result = CVacationYearData.retrieveLocal(employeeid, year)
        If (result.isEmpty = True) Then
            result = createVacationYear(employeeid, year)
        End If

        If (result IsNot Nothing) Then
            result.plannedVacation = calcRegisteredHolidays(employeeid, year)
            result.completeVacation = result.oldVacation + result.anualVacation
            result.availableVacation = result.completeVacation - result.plannedVacation
            result.ill = calcIllAbsences(employeeid, year)

            result.update()
        End If

        Return result

    End Function

    Friend Function RemoveVacationYear(employeeid As Integer, year As Integer) As Boolean
        ' Removes one year of one employee.
        Return CVacationYearData.remove(employeeid, year)
    End Function

    Friend Function RemoveVacationYearsOfEmployee(employeeid As Integer) As Boolean
        ' Removes every vacation year of the employee.
        Return CVacationYearData.remove(employeeid)
    End Function

    ''' <summary>
    ''' Deletes all holiday rows of the employee.
    ''' </summary>
    Friend Sub RemoveHolidaysOfEmployee(employeeID As Integer)
        PrepareSelect("DELETE FROM [urlaub] WHERE (mitarbeiter_id = @param)")
        AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
        ExecuteSelect()
        FinishSelect()
    End Sub

    ''' <summary>
    ''' Counts holidays that overlap the calendar year: ending on or after 1 January and starting on
    ''' or before 31 December. The whole tage value is added, not only the days inside the year, so
    ''' a holiday from 28 December to 3 January with tage 5 adds 5 to both years. Ids of 0 or less,
    ''' and any error, give 0.
    ''' </summary>
    Friend Function calcRegisteredHolidays(id As Integer, year As Integer) As Single

        Dim fromDate As Date = New Date(year, 1, 1)
        Dim toDate As Date = New Date(year, 12, 31)
        Dim days As Single = 0

        If (id > 0) Then
            Try
                PrepareSelect("SELECT * FROM urlaub WHERE mitarbeiter_id=@p1 AND urlaub_bis>=@p2 AND urlaub_von<=@p3")
                AddParam("mitarbeiter_id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("urlaub_bis", fromDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("urlaub_von", toDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                If (ExecuteSelect()) Then
                    Do While (Read())
                        days += Value("tage", DbType.Double)
                    Loop
                End If
                FinishSelect()

            Catch ex As Exception
                days = 0
                AbortSelect()

            End Try
        End If
        Return days

    End Function

    ''' <summary>
    ''' Deletes all absence rows of the employee.
    ''' </summary>
    Friend Sub RemoveMissingsOfEmployee(employeeID As Integer)
        PrepareSelect("DELETE FROM [fehlzeit_mitarbeiter] WHERE (mitarbeiter_id = @param)")
        AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
        ExecuteSelect()
        FinishSelect()
    End Sub

    ''' <summary>
    ''' Uses the same overlap and whole-row summing as calcRegisteredHolidays, but over
    ''' fehlzeit_mitarbeiter with its abwesend dates.
    ''' </summary>
    Friend Function calcRegisteredAbsencesOLD(id As Integer, year As Integer) As Single
        Dim fromDate As Date = New Date(year, 1, 1)
        Dim toDate As Date = New Date(year, 12, 31)
        Dim days As Single = 0

        If (id > 0) Then
            Try
                PrepareSelect("SELECT * FROM fehlzeit_mitarbeiter WHERE mitarbeiter_id=@p1 AND abwesend_bis>=@p2 AND abwesend_von<=@p3")
                AddParam("mitarbeiter_id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("abwesend_bis", fromDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("abwesend_von", toDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                If (ExecuteSelect()) Then
                    Do While (Read())
                        days += Value("tage", DbType.Double)
                    Loop
                End If
                FinishSelect()

            Catch ex As Exception
                days = 0
                AbortSelect()

            End Try
        End If
        Return days
    End Function

    ''' <summary>
    ''' Sums the days of every absence that CAbsence.retrieveList returns for the employee and year,
    ''' whatever its reason.
    ''' </summary>
    Friend Function calcRegisteredAbsences(employeeID As Integer, year As Integer) As Single

        Dim absences As New CAbsence
        Dim absenceList As List(Of CAbsence)
        Dim result As Single

        absenceList = absences.retrieveList(employeeID, year)
        result = 0

        For Each absence In absenceList

            result += CSng(absence.days)

        Next
        absenceList.Clear()

        Return result

    End Function

    ''' <summary>
    ''' Adds only excused and unexcused sickness. A Nothing list gives 0.
    ''' </summary>
    Friend Function calcIllAbsences(employeeID As Integer, year As Integer) As Single

        Dim absences As New CAbsence
        Dim absenceList As List(Of CAbsence)
        Dim result As Single

        absenceList = absences.retrieveList(employeeID, year)
        result = 0
        If (absenceList IsNot Nothing) Then

            For Each absence In absenceList
                If (absence.reason = CAbsence.AbsenceReason.illExcused Or absence.reason = CAbsence.AbsenceReason.illNotExcused) Then
                    result += CSng(absence.days)
                End If
            Next
            absenceList.Clear()
        End If

        Return result

    End Function


    ''' <summary>
    ''' Filled by initTransient and extended by the _TRANS lookups. Dictionary.Add throws on a
    ''' duplicate or Nothing key, so two employees sharing a personnel number or nickname stop the
    ''' filling at the second one.
    ''' </summary>
    Dim emplDictByID As New Dictionary(Of Integer, CEmployeeData)
    Dim emplDictByPassport As New Dictionary(Of String, CEmployeeData)
    Dim emplDictByNickname As New Dictionary(Of String, CEmployeeData)
    ''' <summary>
    ''' Plain pair of a name and an id.
    ''' </summary>
    Public Class EmployeeNameKey
        Public name As String
        Public id As Integer
    End Class
    ''' <summary>
    ''' Loads all employees once and adds each one to all three dictionaries. Create calls it only
    ''' for the shared instance.
    ''' </summary>
    Public Sub initTransient()

        Dim empList As List(Of CDbSessionObject) = CEmployeeData.retrieveList("")

        If (empList IsNot Nothing) Then
            For Each empData As CEmployeeData In empList
                emplDictByID.Add(empData.id, empData)
                emplDictByPassport.Add(empData.personnelNumber, empData)
                emplDictByNickname.Add(empData.nickname, empData)
            Next
            empList.Clear()
        End If

    End Sub

    ''' <summary>
    ''' On a hit, the cached object is returned. A missing key makes Item throw, and the catch loads
    ''' the row. A row that is found is cached by passport and id, but not by nickname. Ids of 0 or
    ''' less return Nothing, and a row that is not found returns the loaded object uncached.
    ''' </summary>
    Public Function GetEmployeeByID_TRANS(_id As Integer) As CEmployeeData

        Dim result As CEmployeeData = Nothing
        Try
            If (_id > 0) Then
                Return emplDictByID.Item(_id)
            End If

        Catch
            result = New CEmployeeData(_id)
            If (result.id > 0) Then
                emplDictByPassport.Add(result.personnelNumber, result)
                emplDictByID.Add(result.id, result)
            End If
        End Try
        Return result

    End Function

    ''' <summary>
    ''' On a miss, it loads by passport and caches a found row under its personnelNumber and id. A
    ''' row that is not found is returned but not cached, so the next call queries the database
    ''' again.
    ''' </summary>
    Public Function GetEmployeeByPassport_TRANS(_no As String) As CEmployeeData

        Dim result As CEmployeeData = Nothing

        Try
            result = emplDictByPassport.Item(_no)
        Catch
            result = GetEmployeeByPassport(_no)
            If (result.id > 0) Then
                emplDictByPassport.Add(result.personnelNumber, result)
                emplDictByID.Add(result.id, result)
            End If
        End Try
        Return result

    End Function
    ''' <summary>
    ''' A miss queries the kuerzel column and caches a found row only under the nickname that was
    ''' asked for, not by id or passport.
    ''' </summary>
    Public Function GetEmployeeByNickname_TRANS(_nickname As String) As CEmployeeData
        Dim result As CEmployeeData = Nothing
        Try
            ' On a miss, the returned object is never Nothing. Check id > 0 to tell whether a row
            ' was found.
            result = emplDictByNickname.Item(_nickname)
        Catch
            result = New CEmployeeData
            result.retrieveBy("kuerzel", System.Data.DbType.AnsiString, _nickname)
            If (result.id > 0) Then
                emplDictByNickname.Add(_nickname, result)
            End If
        End Try
        Return result
    End Function
End Class
