''' <summary>
''' Maps rows of the "kunde" customer table to an object and back, and provides calendar helpers for
''' weeks and months. CCustomerDataS plugs into the CDbSessionObject base through its overridden
''' session, tablename, clear, SetValue, GetValue and readData members. Its shared retrieveList
''' overloads run a parameterized SELECT on the shared session and call readData once per row to
''' build a list. A session passed to ConnectToSession replaces the class's own default session for
''' every instance and for both list queries until DisconnectFromSession clears it. CMyDate wraps
''' one date and hands out CMyWeek and CMyMonth objects, each of which works out its first and last
''' day once, in its constructor.
''' </summary>
Public Class CCustomerDataS
    Inherits CDbSessionObject
    Public christianName As String
    Public name As String
    Public title As String
    Public zip As String
    Public city As String
    Friend isEmpty As Boolean
    Public street As String
    ''' <summary>
    ''' Shared by all instances; when not Nothing, _session returns it instead of the default
    ''' session.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Default session, created once per class, used whenever no session is connected.
    ''' </summary>
    Friend Shared __session As New CDbSession("kunde")
    ''' <summary>
    ''' From this call on, all instances and both retrieveList overloads use sess, until
    ''' DisconnectFromSession is called.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        ' Falls back to the class's own default session.
        _connectedSession = Nothing
    End Sub
    Friend Shared ReadOnly Property _session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return __session
            End If
        End Get
    End Property
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property
    ''' <summary>
    ''' Shared so the list queries and the base class can use the same table name without needing an
    ''' instance.
    ''' </summary>
    Protected Shared ReadOnly Property _tablename As String
        Get
            Return "kunde"
        End Get
    End Property
    Sub New()
        Me.clear()
    End Sub
    ''' <summary>
    ''' Fields are cleared and id is set before retrieve is called, so retrieve runs on an object
    ''' that carries only this id.
    ''' </summary>
    Sub New(ByVal _id As Integer)
        Me.clear()
        Me.id = _id
        Me.retrieve()
    End Sub
    ''' <summary>
    ''' A usable address needs name and street plus at least one of city or zip. For example, name,
    ''' street and only a zip of "12345" gives True, while an empty street gives False whatever city
    ''' and zip hold.
    ''' </summary>
    Friend Function IsValidAdress() As Boolean
        If name <> "" AndAlso street <> "" AndAlso (city <> "" OrElse zip <> "") Then
            Return True
        End If
        Return False
    End Function

    Public Overrides Sub clear()
        Me.christianName = ""
        Me.name = ""
        Me.title = ""
        Me.zip = ""
        Me.city = ""
        Me.street = ""
        Me.isEmpty = True
    End Sub
    ''' <summary>
    ''' Accepts both the German column names and the English property names as keys. Unknown names
    ''' are ignored without error, and value is converted implicitly to the String field it is
    ''' assigned to.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "vorname", "christian_name"
                Me.christianName = value
            Case "nachname", "name"
                Me.name = value
            Case "plz", "zip"
                Me.zip = value
            Case "anrede", "title"
                Me.title = value
            Case "ort", "city"
                Me.city = value
            Case "strasse", "street"
                Me.street = value
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same key mapping as SetValue, plus "id"; any other name returns Nothing.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return Me.id
            Case "vorname", "christian_name"
                Return Me.christianName
            Case "nachname", "name"
                Return Me.name
            Case "plz", "zip"
                Return Me.zip
            Case "anrede", "title"
                Return Me.title
            Case "ort", "city"
                Return Me.city
            Case "strasse", "street"
                Return Me.street
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Reads the current row of sess using the German column names from the SELECT. geschlecht is
    ''' selected by retrieveList but is not stored on the object.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            Me.id = .Value("id", DbType.Int32)
            Me.name = .Value("nachname", DbType.AnsiString)
            Me.christianName = .Value("vorname", DbType.AnsiString)
            Me.zip = .Value("plz", DbType.AnsiString)
            Me.city = .Value("ort", DbType.AnsiString)
            Me.street = .Value("strasse", DbType.AnsiString)
            Me.title = .Value("anrede", DbType.AnsiString)
        End With
    End Sub
    ''' <summary>
    ''' The gender filter depends on _gender: below 3 it matches that exact value, so 1 gives
    ''' geschlecht=1; 3 or more matches that value and higher, so 3 gives geschlecht&gt;=3. The two
    ''' name arguments go into LIKE, so any wildcards they contain take effect.
    ''' </summary>
    Shared Function retrieveList(ByVal _name As String, _christianname As String,
                                 ByVal _gender As Integer) As List(Of CDbSessionObject)
        Dim cust As CCustomerDataS
        ' Stays Nothing unless ExecuteSelect succeeds. If an exception occurs, _hasError is set
        ' and _errMessage holds the reason.
        Dim lst As List(Of CDbSessionObject) = Nothing
        Dim i As Integer = 0
        With _session
            Try
                Dim sql As String = "SELECT id,nachname,vorname,geschlecht,ort,plz,anrede,strasse FROM kunde WHERE (nachname LIKE @p1)" _
                                   & " AND (vorname LIKE @p2) AND " _
                                   & IIf(_gender < 3, "(geschlecht=@p3) ", "(geschlecht>=@p3) ") _
                                   & "ORDER BY nachname, vorname, plz"
                .PrepareSelect(sql)
                ' Parameters are added in the same order as the @p1, @p2, @p3 placeholders,
                ' because OleDb binds parameters by position.
                .AddParam("nachname", _name, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("vorname", _christianname, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("geschlecht", _gender, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    lst = New List(Of CDbSessionObject)
                    ' Each row becomes a new object, filled by readData from the same session the
                    ' reader is running on.
                    Do While .Read()
                        cust = New CCustomerDataS
                        cust.readData(_session)
                        lst.Add(cust)
                    Loop
                    _hasError = False
                End If
                ' Closes the select after reading; the Catch path calls AbortSelect instead.
                .FinishSelect()
            Catch ex As Exception
                _errMessage = "Abbruch Lesen Kundenliste " & vbNewLine & ex.Message
                _hasError = True
                .AbortSelect()
            End Try
        End With
        Return lst
    End Function
    ''' <summary>
    ''' Filters on zip and city patterns instead of gender. All four arguments go into LIKE, and
    ''' rows come back in the same order as in the gender overload.
    ''' </summary>
    Shared Function retrieveList(ByVal _name As String, _christianname As String,
                                 ByVal _plz As String, ByVal _ort As String) As List(Of CDbSessionObject)
        Dim cust As CCustomerDataS
        Dim lst As List(Of CDbSessionObject) = Nothing
        Dim i As Integer = 0
        With _session
            Try
                Dim sql As String = "SELECT id,nachname,vorname,geschlecht,ort,plz,anrede,strasse FROM kunde WHERE (nachname LIKE @p1)" _
                                   & " AND (vorname LIKE @p2) AND (plz LIKE @p3) AND (ort LIKE @p4) ORDER BY nachname, vorname, plz"
                .PrepareSelect(sql)
                .AddParam("nachname", _name, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("vorname", _christianname, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("plz", _plz, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ort", _ort, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    lst = New List(Of CDbSessionObject)
                    Do While .Read()
                        cust = New CCustomerDataS
                        cust.readData(_session)
                        lst.Add(cust)
                    Loop
                    _hasError = False
                End If
                .FinishSelect()
            Catch ex As Exception
                _errMessage = "Abbruch Lesen Kundenliste " & vbNewLine & ex.Message
                _hasError = True
                .AbortSelect()
            End Try
        End With
        Return lst
    End Function

End Class

''' <summary>
''' Wraps a single date and derives from it the day before, its week and month, and the week and
''' month before those.
''' </summary>
Public Class CMyDate
    Private _dat As Date
    Private newyear As Date
    Sub New(ByVal d As Date)
        _dat = d
        newyear = New Date(d.Year, 1, 1)
    End Sub
    Public Property ADate As Date
        Get
            Return _dat
        End Get
        Set(value As Date)
            _dat = value
        End Set
    End Property
    Public ReadOnly Property yesterday As Date
        Get
            Return _dat.AddDays(-1)
        End Get
    End Property
    Public ReadOnly Property thisWeek As CMyWeek
        Get
            Return week()
        End Get
    End Property
    Public ReadOnly Property previousWeek As CMyWeek
        Get
            ' Built from the date seven days earlier, so it gives the previous week even across a
            ' year boundary.
            Return New CMyWeek(_dat.AddDays(-7))
        End Get
    End Property
    Public ReadOnly Property thisMonth As CMyMonth
        Get
            Return month()
        End Get
    End Property
    ''' <summary>
    ''' When the wrapped date is in January, this rolls back to month 12 of the previous year; any
    ''' other month n gives n-1 of the same year.
    ''' </summary>
    Public ReadOnly Property previousMonth As CMyMonth
        Get
            Dim currentMonth As Integer = month().number
            Dim currentYear As Integer = month().year
            If currentMonth = 1 Then
                Return New CMyMonth(12, currentYear - 1)
            Else
                Return New CMyMonth(currentMonth - 1, currentYear)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Here weeks start on Sunday and week 1 is the one containing January 1, so the result can
    ''' differ from the Monday-based, four-day-rule number that CMyWeek computes.
    ''' </summary>
    Function weekNo() As Integer
        Return DatePart(DateInterval.WeekOfYear, _dat, Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
    End Function
    Function week() As CMyWeek
        Return New CMyWeek(_dat)
    End Function
    Function month() As CMyMonth
        Return New CMyMonth(_dat)
    End Function
    ''' <summary>
    ''' Picks a reference date from lKW and then returns the Monday on or before it. With lKW 0 the
    ''' reference is January 1. With lKW 1 it is January 1 if that is a Monday, otherwise January 8.
    ''' Any other lKW adds that many weeks to January 1.
    ''' </summary>
    Shared Function Startdate(ByVal lKW As Long, ByVal lYear As Long) As Date
        Dim dtStart As Date
        Dim dtThu As Date
        dtStart = DateSerial(lYear, 1, 1)
        If lKW = 1 Then
            If Weekday(dtStart, Microsoft.VisualBasic.FirstDayOfWeek.Sunday) = vbMonday Then
                dtThu = dtStart
            Else
                dtThu = dtStart.AddDays(7)
            End If
        ElseIf lKW = 0 Then
            dtThu = dtStart
        Else
            dtThu = DateAdd("ww", lKW, dtStart)
        End If
        ' Weekday here uses the default Sunday-first numbering, and each case steps back to the
        ' Monday on or before dtThu. For example, lKW 2 with January 1 on a Wednesday gives
        ' January 15, a Wednesday, and therefore Monday January 13.
        Select Case Weekday(dtThu)
            Case vbMonday
                Startdate = dtThu
            Case vbTuesday
                Startdate = DateAdd("d", -1, dtThu)
            Case vbWednesday
                Startdate = DateAdd("d", -2, dtThu)
            Case vbThursday
                Startdate = DateAdd("d", -3, dtThu)
            Case vbFriday
                Startdate = DateAdd("d", -4, dtThu)
            Case vbSaturday
                Startdate = DateAdd("d", -5, dtThu)
            Case vbSunday
                Startdate = DateAdd("d", -6, dtThu)
        End Select
    End Function
End Class

''' <summary>
''' A Monday-to-Sunday week range plus its week number, all computed once from one date.
''' </summary>
Public Class CMyWeek
    Private f As Date
    Private t As Date
    Private k As Integer
    Public ReadOnly Property monday As Date
        Get
            Return f
        End Get
    End Property
    Public ReadOnly Property sunday As Date
        Get
            Return t
        End Get
    End Property
    Public ReadOnly Property number As Integer
        Get
            Return k
        End Get
    End Property
    Sub New(ByVal _date As Date)
        calcWeek(_date)
    End Sub
    Private Sub calcWeek(ByVal _date As Date)
        ' Week 1 is the first week with at least four days in the new year, with weeks starting on
        ' Monday.
        k = DatePart(DateInterval.WeekOfYear, _date, vbMonday, FirstWeekOfYear.FirstFourDays)
        If k > 0 Then
            Dim days As Integer = (k - 1) * 7
            Dim newyear As New Date(_date.Year, 1, 1)
            ' When the year does not start on a Monday, week 1 is clipped to run from January 1 to
            ' the first Sunday. DayOfWeek counts Sunday as 0, so 7 - DayOfWeek is the number of
            ' days to that Sunday; January 1 on a Wednesday (3) gives January 1 to January 5.
            If newyear.DayOfWeek <> DayOfWeek.Monday AndAlso k = 1 Then
                f = newyear
                t = newyear.AddDays(7 - newyear.DayOfWeek)
            Else
                ' January 4 minus its Monday-based index (Monday 0 to Sunday 6) is the Monday of
                ' week 1, and (k-1) weeks are added to it. For example, if January 1 is a
                ' Thursday, January 4 is a Sunday (index 6), so week 1 starts on December 29 and
                ' week 2 on January 5.
                f = newyear.AddDays(days).AddDays(3 - (CInt(newyear.AddDays(3).DayOfWeek) + 6) Mod 7)
                t = f.AddDays(6)
            End If
        End If
    End Sub
End Class

''' <summary>
''' One calendar month's first and last day, with its number and year.
''' </summary>
Public Class CMyMonth
    Private f As Date
    Private t As Date
    Private m As Integer
    Private y As Integer
    Public ReadOnly Property first As Date
        Get
            Return f
        End Get
    End Property
    Public ReadOnly Property last As Date
        Get
            Return t
        End Get
    End Property
    Public ReadOnly Property year As Integer
        Get
            Return y
        End Get
    End Property
    Public ReadOnly Property days As Integer
        Get
            Return Date.DaysInMonth(y, m)
        End Get
    End Property
    Public ReadOnly Property number As Integer
        Get
            Return m
        End Get
    End Property
    Sub New(ByVal _date As Date)
        calcMonth(_date)
    End Sub
    ''' <summary>
    ''' Expects a month from 1 to 12. A month of 0 or less leaves first and last at the default Date
    ''' value, and a month above 12 makes the Date constructor throw.
    ''' </summary>
    Sub New(ByVal _month As Integer, _year As Integer)
        y = _year
        m = _month
        If m > 0 Then
            f = New Date(y, m, 1)
            ' The last day comes from DaysInMonth, so February of a leap year ends on the 29th.
            t = New Date(y, m, Date.DaysInMonth(y, m))
        End If
    End Sub
    Private Sub calcMonth(ByVal _date As Date)
        m = _date.Month
        y = _date.Year
        If m > 0 Then
            f = New Date(y, m, 1)
            t = New Date(y, m, Date.DaysInMonth(y, m))
        End If
    End Sub
    ReadOnly Property Name() As String
        Get
            ' A new DateTimeFormatInfo is culture-invariant, so the name is in English whatever
            ' the current culture is.
            Dim format As New System.Globalization.DateTimeFormatInfo
            Return format.GetMonthName(m)
        End Get
    End Property
    ''' <summary>
    ''' Goes through the Visual Basic runtime's MonthName, which follows the current culture, unlike
    ''' Name.
    ''' </summary>
    Shared ReadOnly Property MonthName(ByVal month As Integer) As String
        Get
            Return DateAndTime.MonthName(month)
        End Get
    End Property
End Class
