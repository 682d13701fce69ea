' Reads and writes vacation entries in the [urlaub] table: employee id, start and end date, number
' of days, and the sonderurlaub and angetreten flags. Instances insert and update themselves
' through the session property. The shared remove, retrieveList and isVacation functions use
' _session directly, so ConnectToSession affects only the instance methods. Every query runs
' PrepareSelect, then AddParam in placeholder order, then ExecuteSelect, and ends with
' FinishSelect or, in the catch, AbortSelect, storing errors in hasError or _hasError rather than
' throwing. isDayInVacation answers in memory, for one loaded entry, the date question that
' isVacation asks of the database.
Option Strict Off

Imports System.Data.OleDb
Imports System.Data

Public Class CVacationData
    Inherits CDbSessionObject

    ''' <summary>
    ''' The fields map to the columns mitarbeiter_id, urlaub_von, urlaub_bis, tage, sonderurlaub and
    ''' angetreten, in that order.
    ''' </summary>
    Public employeeID As Integer
    Public vacationFrom As Date
    Public vacationTo As Date
    ''' <summary>
    ''' days is a Decimal but is written and read as DbType.Single, so values such as 0.5 survive
    ''' while longer decimal fractions may be rounded.
    ''' </summary>
    Public days As Decimal
    Public specialLeave As Boolean
    Public vacationTaken As Boolean

#Region "DB-Communication"


    '=============================================================================================
    ' S E S S I O N   M A N A G E M E N T
    '=============================================================================================
    ' simple implementation for re-connectable sessions (client sessions)
    Friend Shared _connectedSession As CDbSession = Nothing
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    ''' <summary>
    ''' Instance methods prefer a connected session and otherwise use the shared default session
    ''' named "mitarbeiter".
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
    Friend Shared _session As New CDbSession("mitarbeiter")

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property
    ''' <summary>
    ''' This shared field is used only by retrieveList and isVacation. insert, update and remove
    ''' name their tables in literal SQL text.
    ''' </summary>
    Friend Shared _tablename As String = "[urlaub]"

    Public Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' The dates are reset to Nothing, which is the default Date value; id is not reset.
    ''' </summary>
    Public Overrides Sub clear()
        employeeID = 0
        vacationFrom = Nothing
        vacationTo = Nothing
        days = 0
        specialLeave = False
        vacationTaken = False
    End Sub
    Public Sub insert()
        hasError = False
        With session
            Try
                ' The six values are bound positionally to @p1 to @p6 in the order added. The new
                ' id is read from GetId before FinishSelect.
                .PrepareSelect("INSERT INTO [urlaub] (mitarbeiter_id, urlaub_von, urlaub_bis, tage, sonderurlaub, angetreten) VALUES (@p1,@p2,@p3,@p4,@p5,@p6)")
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("urlaub_von", vacationFrom, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("urlaub_bis", vacationTo, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("tage", days, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("sonderurlaub", specialLeave, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("angetreten", vacationTaken, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                id = .GetId
                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                hasError = True
                errMessage = e.Message
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Each column is read by name and converted by the session to the given DbType, so the column
    ''' order in the table does not matter.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            employeeID = .Value("mitarbeiter_id", DbType.Int32)
            vacationFrom = .Value("urlaub_von", DbType.Date)
            vacationTo = .Value("urlaub_bis", DbType.Date)
            days = .Value("tage", DbType.Single)
            specialLeave = .Value("sonderurlaub", DbType.Boolean)
            vacationTaken = .Value("angetreten", DbType.Boolean)
        End With
    End Sub
    Public Sub update()
        hasError = False
        With session
            Try
                ' id is added last because its placeholder @p7 follows the six SET values.
                .PrepareSelect("UPDATE urlaub SET mitarbeiter_id=@p1, urlaub_von=@p2, urlaub_bis=@p3, tage=@p4, sonderurlaub=@p5, angetreten=@p6 WHERE id=@p7")
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("urlaub_von", vacationFrom, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("urlaub_bis", vacationTo, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("tage", days, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("sonderurlaub", specialLeave, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("angetreten", vacationTaken, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                .FinishSelect()
            Catch e As Exception
                hasError = True
                errMessage = e.Message
                .AbortSelect()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Deletes from [urlaubsjahr], not [urlaub], every row that matches both the employee and the
    ''' year. The result is True whenever no exception occurred, including when no row matched.
    ''' </summary>
    Public Shared Function remove(_employeeID As Integer, _year As Integer) As Boolean
        Dim res As Boolean = True
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM [urlaubsjahr] WHERE mitarbeiter_id=@p1 AND jahr=@p2")
                .AddParam("mitarbeiter_id", _employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("jahr", _year, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
                res = False
            End Try
        End With
        Return res
    End Function
    ''' <summary>
    ''' Deletes one [urlaub] row by its id. As with the other overload, True only means that no
    ''' exception was raised.
    ''' </summary>
    Public Shared Function remove(_vacationID As Integer) As Boolean
        Dim res As Boolean = True
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM [urlaub] WHERE id=@p1")
                .AddParam("id", _vacationID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
                res = False
            End Try
        End With
        Return res
    End Function
    Public Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim lst As List(Of CDbSessionObject) = Nothing
        ' The same ORDER BY filter as in the rights list: only word characters, whitespace,
        ' commas, dots and brackets are allowed, and anything else drops the ordering.
        If orderByField IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]*$") Then orderByField = ""
        _hasError = False
        With _session
            Dim cur As CVacationData = Nothing
            Try
                .PrepareSelect("SELECT * FROM " + _tablename + IIf(orderByField <> "", " ORDER BY " + orderByField, ""))
                ' Nothing means ExecuteSelect reported failure; an empty list means no rows; a
                ' cleared list means an exception occurred while reading.
                If .ExecuteSelect Then
                    lst = New List(Of CDbSessionObject)
                    Do While .Read
                        cur = New CVacationData
                        cur.readData(_session)
                        lst.Add(cur)
                    Loop
                End If
                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = e.Message
                If lst IsNot Nothing Then lst.Clear()
            End Try
        End With
        Return lst
    End Function
    Public Shared Function retrieveList(employeeID As Integer, year As Integer, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim lst As List(Of CDbSessionObject) = Nothing
        If orderByField IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]*$") Then orderByField = ""
        _hasError = False
        With _session
            Dim cur As CVacationData = Nothing
            Try
                .PrepareSelect("SELECT * FROM " + _tablename + " WHERE mitarbeiter_id=@p1 AND (YEAR(urlaub_von)=@p2 OR YEAR(urlaub_bis)=@p2) " + IIf(orderByField <> "", " ORDER BY " + orderByField, ""))
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("jahr", year, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                If .ExecuteSelect Then
                    lst = New List(Of CDbSessionObject)
                    Do While .Read
                        cur = New CVacationData
                        cur.readData(_session)
                        lst.Add(cur)
                    Loop
                End If
                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = e.Message
                If lst IsNot Nothing Then lst.Clear()
            End Try
        End With
        Return lst
    End Function
    Public Shared Function isVacation(employeeID As Integer, day As Date) As Boolean
        Dim res As Boolean = False
        _hasError = False
        With _session
            Dim cur As CEmployeeData = Nothing
            Try
                ' Both bounds are inclusive, so a day equal to urlaub_von or to urlaub_bis counts.
                ' The first row read is enough to return True, and no row gives False.
                .PrepareSelect("SELECT * FROM " + _tablename + " WHERE mitarbeiter_id=@p1 AND urlaub_von<=@p2 AND urlaub_bis>=@p2")
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("day", day, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                If .ExecuteSelect Then
                    If .Read Then
                        res = True
                    End If
                End If
                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = e.Message
            End Try
        End With
        Return res
    End Function
#End Region

    ''' <summary>
    ''' The comparison includes the time of day, so if vacationTo is stored at midnight, a day value
    ''' at 10:00 on that same date compares greater and returns False.
    ''' </summary>
    Public Function isDayInVacation(day As Date) As Boolean
        If vacationFrom <= day AndAlso vacationTo >= day Then
            Return True
        End If
        Return False
    End Function
End Class
