Imports System.Data.OleDb

''' <summary>
''' A task of the scheduler's task list, one row of table aufgaben ("termin"). reminder is in minutes before
''' the task time, 0 for none.
''' </summary>
Public Class CTaskData
    Inherits CDbSessionObject

    Public subject As String
    Public remark As String
    Public tags As String
    Public employee As Integer
    ''' <summary>
    ''' day is filled from time on read and is never written back; only time is stored, as
    ''' startzeit, so to move a task to another day set time.
    ''' </summary>
    Public day As Date
    Public time As Date
    Public reminder As Integer
    Public ok As Boolean
    Public project_id As Integer
    Public priority As Integer

    ''' <summary>
    ''' Shared by every task object and by the Shared list methods, so every statement of this class
    ''' runs through this one session on the "termin" connection.
    ''' </summary>
    Friend Shared _session As New CDbSession("termin")

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "aufgaben"
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Loads the task; an unknown id leaves a cleared task with id 0.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        ' clear resets every field before id is set, so retrieve starts from a cleared task.
        clear()
        id = _id
        retrieve()
    End Sub

    Public Overrides Sub clear()
        subject = ""
        remark = ""
        tags = ""
        employee = 0
        day = Date.MinValue
        time = Date.MinValue
        reminder = 0
        ok = False
        project_id = 0
        priority = 0
        ' A cleared object also reports no error left over from an earlier insert or update.
        hasError = False
        errMessage = ""
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            employee = .Value("resource_id", DbType.Int32)
            time = .Value("startzeit", DbType.DateTime)
            ' Only the date part is kept: a startzeit of 10:30 gives day at 00:00 of the same
            ' date.
            day = time.Date
            remark = .Value("beschreibung", DbType.AnsiString)
            ok = .Value("ok", DbType.Boolean)
            subject = .Value("betreff", DbType.AnsiString)
            priority = .Value("prio", DbType.Int32)
            project_id = .Value("project_id", DbType.Int32)
            reminder = .Value("erinnerung", DbType.Int32)
            tags = .Value("tags", DbType.AnsiString)
        End With
    End Sub

    Private Sub AddFieldParams(ByVal sess As CDbSession)
        With sess
            ' The parameter names differ from the placeholders, so the parameters bind by order:
            ' these nine follow @p1 to @p9 of insert and update, and any change to the column list
            ' must change both in step.
            .AddParam("resource_id", employee, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("startzeit", time, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' Text fields are cut to the column widths: a 300-character remark is stored as its
            ' first 255 characters, and a subject is cut at 128.
            .AddParam("beschreibung", Left(remark, 255), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("ok", ok, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("betreff", Left(subject, 128), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("prio", priority, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("project_id", project_id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("erinnerung", reminder, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("tags", Left(tags, 255), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        End With
    End Sub

    Public Sub insert()
        ' Errors do not reach the caller as exceptions; it must check hasError (and errMessage)
        ' after each insert or update.
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO aufgaben (resource_id, startzeit, beschreibung, ok, betreff, prio, project_id, erinnerung, tags) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)")
                AddFieldParams(session)
                .ExecuteSelect()
                ' The new row's id is read while the session is still open from the insert, before
                ' FinishSelect ends it.
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    Public Sub update()
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE aufgaben SET resource_id=@p1, startzeit=@p2, beschreibung=@p3, ok=@p4, betreff=@p5, prio=@p6, project_id=@p7, erinnerung=@p8, tags=@p9 WHERE id=@p10")
                AddFieldParams(session)
                ' Added after the nine field parameters so that it binds to @p10 in the WHERE
                ' clause.
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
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
    ''' The open (not done) tasks of that day, ordered by the given column; Nothing when the select does not run.
    ''' </summary>
    Public Shared Function retrieveListOpenToday(ByVal day As Date, ByVal orderBy As String) As List(Of CTaskData)
        Dim l As List(Of CTaskData) = Nothing
        ' Only a plain column name may be used for the order.
        If orderBy Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(orderBy, "^\w+$") Then orderBy = "startzeit"
        _hasError = False
        With _session
            Try
                ' orderBy is joined into the SQL text, not passed as a parameter; the check above
                ' lets only one word through, so "prio" stays while "prio DESC" falls back to
                ' startzeit.
                .PrepareSelect("SELECT * FROM aufgaben WHERE ok=@p1 AND startzeit>=@p2 AND startzeit<@p3 ORDER BY " & orderBy)
                .AddParam("ok", False, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The range runs from midnight of the day up to, but not including, the next
                ' midnight: a task at 23:59 is listed, one at 00:00 of the next day is not.
                .AddParam("von", day.Date, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bis", day.Date.AddDays(1), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The list is only created when the select runs; a select that runs but matches
                ' nothing gives an empty list, not Nothing.
                If .ExecuteSelect() Then
                    l = New List(Of CTaskData)
                    While .Read()
                        Dim t As New CTaskData
                        t.readData(_session)
                        l.Add(t)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' On an error after reading began, the caller gets an empty list; on an error
                ' before that, it gets Nothing.
                If l IsNot Nothing Then l.Clear()
            End Try
        End With
        Return l
    End Function

    ''' <summary>
    ''' Deletes every task marked as done.
    ''' </summary>
    Public Shared Sub removeCompletedTasks()
        _hasError = False
        With _session
            Try
                ' No date or employee condition: every done task in the table is removed.
                .PrepareSelect("DELETE FROM aufgaben WHERE ok=@p1")
                .AddParam("ok", True, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
    End Sub

End Class
