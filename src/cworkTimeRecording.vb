''' <summary>
''' Maps one working day of an employee in the time_recording table: arrival, departure, break start
''' and length, worked time, overtime and a kind code. Objects are created empty or loaded by id,
''' and written back with insert or update; shared lookups find the record for an employee and day,
''' the record for the employee's latest day, or all of an employee's records. Instance methods go
''' through the session property, which prefers a session attached with ConnectToSession, while the
''' shared lookups always query the private "mitarbeiter" session directly. Time columns are turned
''' into TimeSpan by getTime, because a time value may come back either as a TimeSpan or as a date.
''' </summary>
Public Class CWorkTimeRecording
    Inherits CDbSessionObject

    Public employeeId As Integer
    Public enter As TimeSpan
    Public leave As TimeSpan
    Public break_start As TimeSpan
    Public break_time As Integer
    Public day As Date
    Public work_time As TimeSpan
    Public over_time As Integer
    Public workTimeKind As Integer

    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' The shared lookups read this field directly, so an attached session changes only what
    ''' instance methods such as insert and update use.
    ''' </summary>
    Friend Shared _session As New CDbSession("mitarbeiter")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Falls back to the "mitarbeiter" session whenever no session has been connected.
    ''' </summary>
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            If Not _connectedSession Is Nothing Then
                Return _connectedSession
            End If

            Return _session
        End Get
    End Property


    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    Friend Shared ReadOnly Property _tablename As String
        Get
            Return "time_recording"
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' clear runs first, resetting every field and the error state before retrieve looks up the
    ''' given id.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        Me.clear()
        Me.id = _id
        Me.retrieve()
    End Sub

    Public Overrides Sub clear()
        employeeId = 0
        enter = New TimeSpan(0)
        leave = New TimeSpan(0)
        break_start = New TimeSpan(0)
        break_time = 0
        day = Nothing
        work_time = New TimeSpan(0)
        over_time = 0
        ' New and cleared records default to kind 1, not 0.
        workTimeKind = 1

        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Looks only at hours and minutes, so 00:00:45 counts as zero, and so does a span of exactly
    ''' one day (Days 1, Hours 0, Minutes 0).
    ''' </summary>
    Public Shared Function timeIsZero(ByRef ti As TimeSpan) As Boolean
        If ti.Hours = 0 AndAlso ti.Minutes = 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Always adds a new row, even for an object that was loaded from one; if the insert fails,
    ''' hasError and errMessage are set and id keeps its previous value.
    ''' </summary>
    Public Sub insert()
        hasError = False

        With session
            Try
                ' Drops any day part before writing, e.g. 1.02:30:00 becomes 02:30:00, so the time
                ' column gets a value under 24 hours; enter and leave are changed on the object
                ' itself, while break_start and work_time are passed as they are.
                enter = New TimeSpan(0, enter.Hours, enter.Minutes, enter.Seconds)
                leave = New TimeSpan(0, leave.Hours, leave.Minutes, leave.Seconds)


                .PrepareSelect("INSERT INTO time_recording (employee_id, enter, leave, break_start, break_time, work_day, work_time, over_time, kind ) " & _
                               "VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)")
                .AddParam("employee_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("enter", enter, DbType.Time, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("leave", leave, DbType.Time, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("break_start", break_start, DbType.Time, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("break_time", break_time, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("work_day", day, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("work_time", work_time, DbType.Time, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("over_time", over_time, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kind", workTimeKind, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The INSERT goes through the select path, and the value GetId returns becomes
                ' this object's id, which update later uses in its WHERE clause.
                .ExecuteSelect()

                id = .GetId
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' DBNull gives TimeSpan.Zero. A value whose type name contains "Date", such as a DateTime at
    ''' 07:45:10, keeps only its time of day (07:45:10). Any other value must already be a TimeSpan,
    ''' or CType throws.
    ''' </summary>
    Private Function getTime(ByVal o As Object) As TimeSpan
        Dim result As TimeSpan = TimeSpan.Zero
        If Convert.IsDBNull(o) Then
            result = TimeSpan.Zero
        Else
            If o.GetType.Name.Contains("Date") Then
                Dim d As DateTime = CDate(o)
                result = New TimeSpan(0, d.Hour, d.Minute, d.Second)
            Else
                result = CType(o, TimeSpan)
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Must be called only while the session is positioned on a row; each time column goes through
    ''' getTime, but work_day is assigned directly.
    ''' </summary>
    Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            employeeId = .Value("employee_id", DbType.Int32)
            enter = getTime(.Value("enter", DbType.Time))
            leave = getTime(.Value("leave", DbType.Time))
            break_start = getTime(.Value("break_start", DbType.Time))
            break_time = .Value("break_time", DbType.Int32)

            day = .Value("work_day", DbType.Date)
            work_time = getTime(.Value("work_time", DbType.Time))
            over_time = .Value("over_time", DbType.Int32)
            workTimeKind = .Value("kind", DbType.Int32)
        End With
    End Sub

    ''' <summary>
    ''' Returns Nothing both when no row exists for that employee and date and when the query fails;
    ''' _hasError tells the two apart, and if several rows match only the first is read.
    ''' </summary>
    Public Shared Function retrieveByEmployeeAndDay(ByVal _employeeId As Integer, ByVal _day As DateTime) As CWorkTimeRecording
        Dim result As CWorkTimeRecording = Nothing
        _hasError = False

        With _session
            Dim obj As CWorkTimeRecording = Nothing
            Try
                .PrepareSelect("SELECT * FROM time_recording WHERE employee_id=@p1 AND work_day=@p2")
                .AddParam("employee_id", _employeeId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("work_day", _day, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    If .Read Then
                        result = New CWorkTimeRecording
                        result.readData(_session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With

        Return result
    End Function

    Public Shared Function retrieveLastRecordByEmployee(ByVal _employeeId As Integer) As CWorkTimeRecording
        Dim result As CWorkTimeRecording = Nothing
        _hasError = False

        With _session
            Dim obj As CWorkTimeRecording = Nothing
            Try
                ' Finds the employee's latest work_day first, then loads that day's record with a
                ' second query.
                .PrepareSelect("SELECT MAX(work_day) AS wd FROM time_recording WHERE employee_id=@p1")
                .AddParam("employee_id", _employeeId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    If .Read Then
                        Dim d As Date = .Value("wd", DbType.Date)
                        ' The nested call resets the shared _hasError itself, so after it returns
                        ' the flag reflects that second query; if several rows share the latest
                        ' day, its first row is used.
                        result = CWorkTimeRecording.retrieveByEmployeeAndDay(_employeeId, d)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With

        Return result
    End Function


    Public Shared Function retrieveList(ByVal _employeeId As Integer, Optional ByVal orderByField As String = "") As List(Of CWorkTimeRecording)
        Dim result As List(Of CWorkTimeRecording) = Nothing
        _hasError = False
        ' Same ordering check as the other lookup tables, but a given field is sorted ascending
        ' here.
        If orderByField <> "" AndAlso Not Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then orderByField = ""
        With _session
            Dim obj As CWorkTimeRecording = Nothing
            Try
                .PrepareSelect("SELECT * FROM time_recording WHERE employee_id=@p" & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                .AddParam("employee_id", _employeeId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    ' Unlike the lookup-table lists, this one holds typed CWorkTimeRecording
                    ' objects, so callers need no cast.
                    result = New List(Of CWorkTimeRecording)
                    Do While .Read
                        obj = New CWorkTimeRecording
                        obj.readData(_session)
                        result.Add(obj)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' Emptying the partial list on failure leaves callers with Nothing or an empty
                ' list, and _hasError separates a failed query from an employee with no records.
                If Not result Is Nothing Then result.Clear()
            End Try
        End With

        Return result
    End Function

    ''' <summary>
    ''' Overwrites every column from the current fields and selects the row by id; unlike insert,
    ''' enter and leave are written without removing a day part.
    ''' </summary>
    Public Sub update()
        hasError = False

        With session
            Try
                .PrepareSelect("UPDATE time_recording SET employee_id=@p1,enter=@p2, leave=@p3,break_start=@p4,break_time=@p5, work_day=@p6, work_time=@p7, over_time=@p8, kind=@p9" & _
                               " WHERE id=@p100")
                .AddParam("employee_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("enter", enter, DbType.Time, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("leave", leave, DbType.Time, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("break_start", break_start, DbType.Time, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("break_time", break_time, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("work_day", day, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("work_time", work_time, DbType.Time, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("over_time", over_time, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kind", workTimeKind, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The id parameter is added last, after the nine SET values, in the same order as
                ' its placeholder appears in the statement.
                .AddParam("id", id, Data.DbType.Int32, Data.DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
End Class
