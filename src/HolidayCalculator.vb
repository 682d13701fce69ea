''' <summary>
''' Counts vacation days between two dates for a person whose weekly schedule alternates between two
''' lists, one for even and one for odd calendar weeks. calcUrlaub reads the configured method and
''' hands off to either a daily or an hourly count. Both walk every calendar day in the span, choose
''' the schedule by week-number parity, and finally subtract the number of public holidays in the
''' span. Holidays come from CCountryHolidays, using the country and state taken from the state data
''' given to the constructor.
''' </summary>
Public Class HolidayCalculator
    Public Enum HolidayCalculationType
        HourlyBase = 0
        DailyBase = 1
    End Enum

    Dim country As String
    Dim state As String
    ''' <summary>
    ''' Both lists are indexed Monday = 0 through Sunday = 6 and must hold seven entries each,
    ''' because And evaluates both operands and the ElseIf may read the other list too.
    ''' </summary>
    Dim wtEven, wtOdd As List(Of CWorkTimeData)

    Public Sub New(ByVal stateData As CStateData, ByVal wtEven As List(Of CWorkTimeData), ByVal wtOdd As List(Of CWorkTimeData))
        state = stateData.shortcut
        country = stateData.country
        Me.wtEven = wtEven
        Me.wtOdd = wtOdd
    End Sub

    Public Function isHoliday(ByVal d As DateTime) As Boolean
        Return (CCountryHolidays.isHoliday(Me.country, Me.state, d))
    End Function

    Public Function calcUrlaub(ByVal beginn As DateTime, ByVal ende As DateTime) As Double
        Dim temp = CConfiguration.SysGetProfile("CalculationMethodHolidays", "")
        Dim CalcType As HolidayCalculationType
        ' An empty or missing profile leaves CalcType at 0, which makes the hourly method the
        ' default; a stored 1 selects the daily method.
        If Not temp Is Nothing AndAlso CStr(temp) <> "" Then CalcType = CInt(temp)
        If (CalcType = HolidayCalculationType.HourlyBase) Then
            Return (calcUrlaubHourlyBase(beginn, ende))
        Else
            Return (calcUrlaubDailyBase(beginn, ende))
        End If
    End Function

    Private Function calcUrlaubDailyBase(ByVal beginn As DateTime, ByVal ende As DateTime) As Double
        Dim ret As Double = 0 ' Anzahl der Urlaubtage
        Dim tage As Double
        Dim hoursPerDay As Double
        Dim days

        ' Anzahl Tage berechnen
        tage = ende.Subtract(beginn).Days + 1
        ' Urlaubstage pro Tag hochzaehlen
        Dim neu = New DateTime(beginn.Year, beginn.Month, beginn.Day)
        Dim day As Integer
        Dim tmp
        ' tage comes from the raw difference including time of day, so 10:00 to 09:00 on the next
        ' day gives 0 + 1 = 1 day, and an end before the start runs no iterations.
        For index As Integer = 0 To tage - 1
            Dim tag = neu.AddDays(index)
            ' DayOfWeek counts Sunday as 0, so subtracting 1 and mapping -1 to 6 gives Monday 0
            ' through Sunday 6.
            day = tag.DayOfWeek - 1
            If (day = -1) Then day = 6
            ' Ist es Urlaubstag dann hochzaehlen
            tmp = DatePart(DateInterval.WeekOfYear, tag, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            If ((tmp Mod 2 = 0) And wtEven(day).isWorkDay) Then
                hoursPerDay = wtEven(day).HoursPerDay
                ' A work day of up to 4 hours counts as half a day and a longer one as a full day,
                ' so days of 8, 8 and 4 hours give 2.5.
                If (hoursPerDay > 0) Then ret += IIf(hoursPerDay <= 4, 0.5, 1)
            ElseIf ((tmp Mod 2 = 1) And wtOdd(day).isWorkDay) Then
                hoursPerDay = wtOdd(day).HoursPerDay
                If (hoursPerDay > 0) Then ret += IIf(hoursPerDay <= 4, 0.5, 1)
            End If
        Next

        ' Feiertage abziehen
        days = getNumberOfHolidaysInTimeSpan(beginn, ende)
        ' Every holiday falling on a calendar day in the span is subtracted, whether or not that
        ' day added anything above.
        ret = ret - days

        Return (ret)
    End Function

    Private Function calcUrlaubHourlyBase(ByVal beginn As DateTime, ByVal ende As DateTime) As Double
        Dim ret As Double = 0 ' Anzahl der Urlaubtage
        Dim tage As Double
        Dim hoursPerTimeSpan As Double = 0
        Dim hoursPerDay As Double
        Dim days

        ' Anzahl Tage berechnen
        tage = ende.Subtract(beginn).Days + 1

        ' Urlaubsstunden in dieser Zeit berechnen
        Dim neu = New DateTime(beginn.Year, beginn.Month, beginn.Day)
        Dim day As Integer
        Dim tmp
        ' alle Urlaubstage des Zeitabschnittes durchgehen
        For index As Integer = 0 To tage - 1
            Dim tag = neu.AddDays(index)
            day = tag.DayOfWeek - 1
            ' wir starten den Tag mit Sonntag
            If (day = -1) Then day = 6
            ' Ist es Urlaubstag dann hochzaehlen
            tmp = DatePart(DateInterval.WeekOfYear, tag, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            If ((tmp Mod 2 = 0) And wtEven(day).isWorkDay) Then
                hoursPerDay = wtEven(day).HoursPerDay
                ' Hours are summed as they are here and only converted to days after the loop.
                If (hoursPerDay > 0) Then hoursPerTimeSpan += hoursPerDay
            ElseIf ((tmp Mod 2 = 1) And wtOdd(day).isWorkDay) Then
                hoursPerDay = wtOdd(day).HoursPerDay
                If (hoursPerDay > 0) Then hoursPerTimeSpan += hoursPerDay
            End If
        Next
        ' nun haben wir die Urlaubsstunden wir werten nun aus 
        ret = Math.Round((((hoursPerTimeSpan / 8) * 2) + 0.5)) / 2


        ' Feiertage abziehen?
        days = getNumberOfHolidaysInTimeSpan(beginn, ende)
        ' Above, ret turned hours into half days as Math.Round(hours / 8 * 2 + 0.5) / 2, rounding
        ' midpoints to even. So 20 hours gives 5.5, rounded to 6, which is 3 days, while 16 hours
        ' gives 4.5, rounded to 4, which is 2 days. Holidays are then subtracted as whole days.
        ret = ret - days

        Return (ret)
    End Function

    Public Function getNumberOfHolidaysInTimeSpan(ByVal h_begin As DateTime, ByVal h_end As DateTime) As Integer
        Dim temp = h_begin.Date
        Dim ret As Integer = 0
        Dim tmp As Integer = 0
        ' The holiday session is begun once before the loop and finished after it, around all the
        ' per-day isHoliday calls.
        CCountryHolidays._session.Begin()
        ' Includes both dates and uses .Date, so times of day are ignored; an end before the start
        ' gives 0.
        For i = 0 To h_end.Date.Subtract(h_begin.Date).Days
            tmp = DatePart(DateInterval.WeekOfYear, temp, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            If (isHoliday(temp)) Then
                ret += 1
            End If
            temp = temp.AddDays(1)
        Next
        CCountryHolidays._session.Finish()
        Return ret
    End Function

End Class
