' Resolves public holidays for a country and state. CCountryHolidays rows from feiertag_land_lu
' link a CHolidays id to a country and carry a text naming the states where the holiday applies.
' The shared isHoliday and getHolidaysOfTheYear fetch the rows for a country and keep those whose
' text contains the state. They then load each linked CHolidays record and turn it into a concrete
' date from a stored day text, from an offset to EasterSunday, or, for record 25, from
' getBussUndBettag. Both functions wrap this work in Begin and Finish on the shared session.
' CPublicHolidaysOfAYear builds one year's date-to-name dictionary once, in its constructor, and
' answers lookups from it.
Imports System.Data
Imports System.Data.OleDb
Public Class CCountryHolidays : Inherits CDbSessionObject

#Region "attributes"

    Public feiertagID As Integer
    Public country As String
    Public validInt As Long
    Public validTxt As String

#End Region

#Region "overrides"
    ''' <summary>
    ''' Shared by all instances of this class; while it is set, it replaces the private "system"
    ''' session returned by _session.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "feiertag_land_lu"
    Protected Shared __session As CDbSession = New CDbSession("system")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return __session
            End If
        End Get
    End Property

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property
#End Region

#Region "constructors"
    Sub New()
        Me.clear()
    End Sub

    Sub New(ByVal _id As Integer)
        Me.clear()
        ' clear zeroes id, so the id is set after clear and just before retrieve.
        id = _id
        Me.retrieve()
    End Sub
#End Region

    Public Overrides Sub clear()
        feiertagID = 0
        id = 0
        country = ""
        validInt = 0
        validTxt = ""
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = CInt(.Value("id", DbType.Int32))
            feiertagID = CInt(.Value("holidayID", DbType.Int32))
            country = CStr(.Value("country", DbType.AnsiString))
            validTxt = CStr(.Value("validInStateTxt", DbType.AnsiString))
            ' validInState is read as Int32 and widened; validInStateTxt is the text that
            ' checkState searches.
            validInt = CLng(.Value("validInState", DbType.Int32))
        End With
    End Sub

    Public Shared Function retrieveList(ByVal _country As String, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim list As List(Of CDbSessionObject) = Nothing
        _hasError = False

        'only column names may be used for sorting
        If orderByField <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,\.]+$") Then
            ' A rejected sort expression falls back to no ORDER BY instead of raising an error.
            orderByField = ""
        End If

        With _session
            Dim pe As CCountryHolidays = Nothing
            Try

                .PrepareSelect("SELECT * FROM " + _tablename + " WHERE country=@p1" + IIf(orderByField <> "", " ORDER BY " + orderByField, ""))
                .AddParam("country", _country, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' A False result leaves list as Nothing, and an exception empties it, so callers
                ' see Nothing, an empty list or complete results.
                If .ExecuteSelect Then
                    list = New List(Of CDbSessionObject)
                    While .Read()
                        pe = New CCountryHolidays
                        pe.readData(_session)
                        list.Add(pe)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If list IsNot Nothing Then
                    list.Clear()
                End If
            End Try

        End With
        Return list
    End Function

    Private Function checkState(ByVal _state As String) As Boolean
        ' This is a substring test, not a split on separators: any occurrence of _state anywhere
        ' in validTxt counts as a match.
        If validTxt.Contains(_state) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' check if a dat is a holiday
    ''' </summary>
    Public Shared Function isHoliday(ByVal _stateID As Integer, ByVal _date As Date) As Boolean
        Dim state As New CStateData(_stateID)
        ' Only a state that loaded with a positive id is passed on by its country and shortcut;
        ' otherwise the answer is False without any holiday query.
        If state.id > 0 Then
            Return isHoliday(state.country, state.shortcut, _date)
        End If
        Return False
    End Function

    ''' <summary>
    ''' check if a date is a holiday
    ''' </summary>
    Public Shared Function isHoliday(ByVal _country As String, ByVal _state As String, ByVal _date As Date) As Boolean
        Dim fei As CCountryHolidays
        Dim hol As CHolidays = New CHolidays
        ' Computed once for the year of _date and reused for every Easter-relative holiday in the
        ' loop.
        Dim ay As Date = EasterSunday(_date.Year)

        Dim nHoliday = False

        ' Begin and Finish bracket the list query and every CHolidays retrieve in the loop.
        _session.Begin()

        Dim list = retrieveList(_country, "")
        If list IsNot Nothing Then
            For Each fei In list
                ' Rows whose state text does not contain _state are skipped before their CHolidays
                ' record is loaded.
                If Not fei.checkState(_state) Then Continue For
                With hol
                    ' One CHolidays instance is reused: each pass sets its id and retrieve reloads
                    ' its fields.
                    .id = fei.feiertagID
                    .retrieve()
                    If .calculated = False Then
                        If .day <> "" Then
                            ' A fixed holiday is resolved through the CHolidays default property
                            ' for the year and compared with _date as a full Date value.
                            If hol(_date.Year) = _date Then
                                nHoliday = True
                                Exit For
                            End If
                        End If
                    Else
                        ' Calculated holidays with a non-zero offset are Easter-relative; an
                        ' offset of 1, for example, gives the Monday after Easter Sunday. An
                        ' offset of zero falls through to the id check.
                        If .offsetEaster <> 0 Then
                            If _date = ay.AddDays(.offsetEaster) Then
                                nHoliday = True
                                Exit For
                            End If
                        Else
                            ' Record 25 is the only calculated holiday with its own rule here;
                            ' other calculated records with a zero offset match nothing.
                            If .id = 25 Then
                                If _date = getBussUndBettag(_date.Year) Then
                                    nHoliday = True
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                End With
            Next
        End If

        _session.Finish()

        Return nHoliday
    End Function

    ''' <summary>
    ''' Coputes the easter sunday for a specified year.
    ''' </summary>
    ''' <returns>easter sunday</returns>
    Public Shared Function EasterSunday(Optional ByVal nYear As Long = 0) As Date

        Dim k As Long
        If nYear = 0 Then
            ' A year of 0 means the current year.
            nYear = Year(Now)
        End If

        ' k is 21 plus a value from 0 to 29, so it lies between 21 and 50. For 2024: 2024 Mod 19 =
        ' 10, (255 - 110 - 21) Mod 30 = 4, so k = 25.
        k = (255 - 11 * (nYear Mod 19) - 21) Mod 30 + 21

        Dim nTagdMonat As Long
        ' This counts days after 1 March: k, plus 1 when k is 49 or 50, plus 6, minus a weekday
        ' correction. For 2024, (2024 + 506 + 25 + 1) Mod 7 = 1, so 25 + 6 - 1 = 30, and 1 March
        ' plus 30 days gives 31 March, a Sunday.
        nTagdMonat = k + IIf(k > 48, 1, 0) + 6 - (nYear + Int(nYear / 4) + k + IIf(k > 48, 1, 0) + 1) Mod 7
        EasterSunday = DateAdd("d", nTagdMonat, DateSerial(nYear, 3, 1))

    End Function

    ''' <summary>
    ''' Calculates Buss- und Bettag. Der Buß- und Bettag ist in Deutschland ein Feiertag, der staatlich geschützt ist. Die Landesverfassung von Bayern schreibt ihn als "stiller Feiertag" fest.
    ''' </summary>
    Private Shared Function getBussUndBettag(ByVal year As Integer) As Date
        ' Steps back from 25 December to the last Sunday strictly before it; a Sunday 25 December
        ' goes back a full week. It then subtracts 32 more days, which always lands on a
        ' Wednesday. If 25 December is a Monday, r is 24 December and the result is 22 November.
        Dim s As Date = New Date(year, 12, 25)
        Dim r As Date

        Select Case s.DayOfWeek
            Case DayOfWeek.Monday
                r = s.AddDays(-1)
            Case DayOfWeek.Tuesday
                r = s.AddDays(-2)
            Case DayOfWeek.Wednesday
                r = s.AddDays(-3)
            Case DayOfWeek.Thursday
                r = s.AddDays(-4)
            Case DayOfWeek.Friday
                r = s.AddDays(-5)
            Case DayOfWeek.Saturday
                r = s.AddDays(-6)
            Case DayOfWeek.Sunday
                r = s.AddDays(-7)
            Case Else
                r = New Date(year, 12, 24)
        End Select

        Return r.AddDays(-32)

    End Function
    ''' <summary>
    ''' returns a list of holidays matching the state on a desired year
    ''' </summary>
    Public Shared Function getHolidaysOfTheYear(ByVal _country As String, ByVal _state As String, ByVal year As Integer) As Dictionary(Of Date, String)
        ' Keyed by date, so two holidays on the same day share a single entry.
        Dim _list As Dictionary(Of Date, String) = New Dictionary(Of Date, String)

        Dim fei As CCountryHolidays
        Dim hol As CHolidays = New CHolidays
        Dim ay As Date = EasterSunday(year)
        Dim d As Date

        Dim list As List(Of CDbSessionObject)
        _session.Begin()

        Try

            list = retrieveList(_country, "")
            If list IsNot Nothing Then
                For Each fei In list
                    If Not fei.checkState(_state) Then Continue For
                    With hol
                        .id = fei.feiertagID
                        .retrieve()
                        ' Date.MinValue marks a holiday that yields no date, and such holidays are
                        ' skipped below.
                        d = Date.MinValue
                        If .calculated = False Then
                            If .day <> "" Then
                                ' The day text and the year are concatenated, and the string is
                                ' converted to Date implicitly using the current culture.
                                d = .day + year.ToString
                            End If
                        Else
                            If .offsetEaster <> 0 Then
                                d = ay.AddDays(.offsetEaster)
                            Else
                                If .id = 25 Then
                                    d = getBussUndBettag(year)
                                End If
                            End If
                        End If
                        If d = Date.MinValue Then Continue For
                        ' On a collision, a calculated holiday replaces the name already stored,
                        ' while a fixed holiday leaves the earlier name in place.
                        If _list.ContainsKey(d) Then
                            If hol.calculated Then
                                _list.Remove(d)
                                _list.Add(d, .name)
                            End If
                        Else
                            _list.Add(d, .name)
                        End If
                    End With
                Next
            End If

        Catch ex As Exception
            ' Errors are recorded instead of thrown, and the dictionary is returned with whatever
            ' was added before the failure; Finish still runs afterwards.
            _hasError = True
            _errMessage = ex.Message
        End Try

        _session.Finish()

        Return _list
    End Function

End Class

Public Class CPublicHolidaysOfAYear
    Implements IDisposable

    Public year As Integer
    Private _holidays As Dictionary(Of Date, String)
    Private _s As String
    Private _c As String
    Private disposedValue As Boolean = False        ' To detect redundant calls

#Region "inits"
    Public ReadOnly Property holidays() As Dictionary(Of Date, String)
        Get
            Return _holidays
        End Get
    End Property

    Public ReadOnly Property country() As String
        Get
            Return _c
        End Get
    End Property

    Public ReadOnly Property state() As String
        Get
            Return _s
        End Get
    End Property


#End Region

    ''' <summary>
    ''' The dictionary is built once here and is never recomputed for this instance.
    ''' </summary>
    Public Sub New(ByVal _country As String, ByVal _state As String, ByVal _year As Integer)
        year = _year
        _c = _country
        _s = _state
        ' The holiday rows name their states by abbreviation; a numeric state is a bundesland_lu id
        ' (the scheduler passes its branch's state so) and is looked up like isHoliday(_stateID, ...).
        _holidays = CCountryHolidays.getHolidaysOfTheYear(_country, If(IsNumeric(_state), New CStateData(CInt(_state)).shortcut, _state), year)
    End Sub

    Public Sub clear()
        ' Empties the dictionary in place; afterwards isHoliday returns False and getHolidayName
        ' returns Nothing for every date.
        _holidays.Clear()
    End Sub
    ''' <summary>
    ''' check if a dat is a holiday
    ''' </summary>
    Public Function isHoliday(ByVal day As Date) As Boolean
        Dim success As Boolean = False
        Try
            ' Item throws for a date that is not in the dictionary, and the catch turns that into
            ' False, as does an empty stored name. Keys are compared as full Date values,
            ' including the time of day.
            If _holidays.Item(day) <> "" Then
                success = True
            End If
        Catch ex As Exception
        End Try
        Return success
    End Function

    Public Function getHolidayName(ByVal day As Date) As String
        Dim value As String = ""
        ' TryGetValue resets value to Nothing on a miss, so an unknown date returns Nothing rather
        ' than the empty string.
        _holidays.TryGetValue(day, value)
        Return value
    End Function

#Region "disposal"
    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' disposedValue turns any second Dispose call into a no-op.
        If Not Me.disposedValue Then
            If disposing Then
                _holidays.Clear()
                _c = ""
                _s = ""
            End If
            disposedValue = True
        End If
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
