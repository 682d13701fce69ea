Imports System.Data.OleDb

''' <summary>
''' Week parity of a working-time plan (column evenodd of arbeitstag).
''' </summary>
Public Enum KW As Byte
    even = 1
    odd = 2
End Enum

''' <summary>
''' An employee's working time on one weekday (1 Monday .. 7 Sunday) of even or odd weeks, one row of table
''' arbeitstag ("mitarbeiter").
''' </summary>
Public Class CWorkTimeData
    Inherits CDbSessionObject

    Public employeeId As Integer
    Public weekDay As Integer
    Public evenOdd As Integer
    Public isWorkDay As Boolean
    Public from As Date
    Public until As Date
    Public pauseFrom As Date
    Public pauseUntil As Date
    Public hours As Double
    Public remark As String

    Friend Shared _session As New CDbSession("mitarbeiter")

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "arbeitstag"
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    Public Overrides Sub clear()
        id = 0
        employeeId = 0
        weekDay = 0
        evenOdd = 0
        isWorkDay = False
        from = Date.MinValue
        until = Date.MinValue
        pauseFrom = Date.MinValue
        pauseUntil = Date.MinValue
        hours = 0
        remark = ""
        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Working hours from start to end less the pause; only the times of day count, never below 0.
    ''' </summary>
    Public Function HoursPerDay() As Double
        Dim work As Double = (until.TimeOfDay - from.TimeOfDay).TotalHours
        Dim pause As Double = (pauseUntil.TimeOfDay - pauseFrom.TimeOfDay).TotalHours
        If pause < 0 Then pause = 0
        Return Math.Max(0, work - pause)
    End Function

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            employeeId = .Value("mitarbeiterId", DbType.Int32)
            evenOdd = .Value("evenodd", DbType.Int32)
            weekDay = .Value("wochentag", DbType.Int32)
            from = .Value("von", DbType.DateTime)
            until = .Value("bis", DbType.DateTime)
            pauseFrom = .Value("pause_von", DbType.DateTime)
            pauseUntil = .Value("pause_bis", DbType.DateTime)
            hours = .Value("stunden", DbType.Double)
            isWorkDay = .Value("arbeitstag", DbType.Boolean)
            remark = .Value("bemerkung", DbType.AnsiString)
        End With
    End Sub

    Public Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO arbeitstag (mitarbeiterId, evenodd, wochentag, von, bis, pause_von, pause_bis, stunden, arbeitstag, bemerkung) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)")
                .AddParam("mitarbeiterId", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("evenodd", evenOdd, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("wochentag", weekDay, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("von", from, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bis", until, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("pause_von", pauseFrom, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("pause_bis", pauseUntil, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("stunden", hours, DbType.Double, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("arbeitstag", isWorkDay, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bemerkung", Left(remark, 100), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' The seven days (Monday first) of the employee's even or odd weeks; a day without a row comes as a day
    ''' off. Nothing when the select does not run.
    ''' </summary>
    Public Shared Function retrieveList(ByVal employeeId As Integer, ByVal evenOdd As KW, ByVal orderBy As String) As List(Of CWorkTimeData)
        Dim l As List(Of CWorkTimeData) = Nothing
        If orderBy Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(orderBy, "^\w+$") Then orderBy = "wochentag"
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM arbeitstag WHERE mitarbeiterId=@p1 AND evenodd=@p2 ORDER BY " & orderBy)
                .AddParam("mitarbeiterId", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("evenodd", CByte(evenOdd), DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    Dim week(6) As CWorkTimeData
                    While .Read()
                        Dim wt As New CWorkTimeData
                        wt.readData(_session)
                        If wt.weekDay >= 1 AndAlso wt.weekDay <= 7 AndAlso week(wt.weekDay - 1) Is Nothing Then week(wt.weekDay - 1) = wt
                    End While
                    l = New List(Of CWorkTimeData)
                    For d As Integer = 0 To 6
                        If week(d) Is Nothing Then week(d) = New CWorkTimeData With {.employeeId = employeeId, .evenOdd = evenOdd, .weekDay = d + 1}
                        l.Add(week(d))
                    Next
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                l = Nothing
            End Try
        End With
        Return l
    End Function

    ''' <summary>
    ''' Even or odd week of a date, counted as HolidayCalculator does (weeks from 1 January, Sunday first).
    ''' </summary>
    Private Shared Function WeekParity(ByVal day As Date) As KW
        Dim week As Integer = DatePart(DateInterval.WeekOfYear, day, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        Return If(week Mod 2 = 0, KW.even, KW.odd)
    End Function

    ''' <summary>
    ''' The plan of the employee for the weekday and week parity of that date; a cleared day off when there is
    ''' none.
    ''' </summary>
    Public Shared Function GetWorktimeOfDay(ByVal employeeId As Integer, ByVal day As Date) As CWorkTimeData
        Dim week As List(Of CWorkTimeData) = retrieveList(employeeId, WeekParity(day), "wochentag")
        If week Is Nothing Then Return New CWorkTimeData With {.employeeId = employeeId}
        ' DayOfWeek counts from Sunday = 0; the list starts on Monday.
        Return week((day.DayOfWeek + 6) Mod 7)
    End Function

    ''' <summary>
    ''' Planned working hours of the employee on that date, 0 on a day off.
    ''' </summary>
    Public Shared Function GetDayTime(ByVal employeeId As Integer, ByVal day As Date) As Decimal
        Dim wt As CWorkTimeData = GetWorktimeOfDay(employeeId, day)
        If Not wt.isWorkDay Then Return 0
        Return CDec(wt.HoursPerDay())
    End Function

    ''' <summary>
    ''' Enters a default plan for a new employee, for even and odd weeks: Monday to Friday 9:00 to 18:00 with a
    ''' pause from 12:00 to 13:00, Saturday and Sunday off.
    ''' </summary>
    Public Shared Sub insertWorkWeek(ByVal employeeId As Integer)
        Dim baseDay As New Date(1899, 12, 30)
        _session.Begin()
        For Each parity As KW In {KW.even, KW.odd}
            For d As Integer = 1 To 7
                Dim wt As New CWorkTimeData
                With wt
                    .employeeId = employeeId
                    .evenOdd = parity
                    .weekDay = d
                    .isWorkDay = d <= 5
                    If .isWorkDay Then
                        .from = baseDay.AddHours(9)
                        .until = baseDay.AddHours(18)
                        .pauseFrom = baseDay.AddHours(12)
                        .pauseUntil = baseDay.AddHours(13)
                    Else
                        .from = baseDay
                        .until = baseDay
                        .pauseFrom = baseDay
                        .pauseUntil = baseDay
                    End If
                    .hours = .HoursPerDay()
                    .insert()
                End With
            Next
        Next
        _session.Finish()
    End Sub

End Class
