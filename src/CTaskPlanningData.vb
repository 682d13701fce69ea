Imports System.Data.OleDb

''' <summary>
''' One step of a planned service (CPlanServiceData), one row of table planservice_detail ("termin"): an
''' appointment of duration minutes with its label, who performs it and a comment. A step not saved yet is
''' told apart by tempID.
''' </summary>
Public Class CTaskPlanningData
    Inherits CDbSessionObject

    ''' <summary>
    ''' Negative while the step is unsaved, equal to id once it is read from or inserted into the
    ''' table.
    ''' </summary>
    Public tempID As Integer
    Public serviceId As Integer
    Public appLabelId As Integer
    Public duration As Integer
    Public comment As String
    Public type As Integer
    Public who As Integer

    ''' <summary>
    ''' Shared by all steps, so each new unsaved step in the process takes the next lower number.
    ''' </summary>
    Private Shared lastTempID As Integer = 0

    ''' <summary>
    ''' When set, every step, including retrieveList and every insert and update, runs its
    ''' statements on the caller's session until DisconnectFromSession.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared __session As New CDbSession("termin")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            ' Without a connected session the class falls back to its own session on the "termin"
            ' connection.
            If _connectedSession Is Nothing Then Return __session
            Return _connectedSession
        End Get
    End Property

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "planservice_detail"
        End Get
    End Property

    ''' <summary>
    ''' A new step gets a negative tempID of its own until it is saved.
    ''' </summary>
    Public Sub New()
        clear()
        ' The first new step gets tempID -1, the next -2, so unsaved steps stay apart from each
        ' other in lists.
        lastTempID -= 1
        tempID = lastTempID
    End Sub

    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
        ' A loaded step is identified by its id from then on.
        tempID = id
    End Sub

    Public Overrides Sub clear()
        ' tempID is left alone, so clearing a step keeps its place among the unsaved or saved
        ' steps.
        id = 0
        serviceId = 0
        appLabelId = 0
        duration = 0
        comment = ""
        type = 0
        who = 0
        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Copies the step's data into copyInto, which keeps its own id and tempID.
    ''' </summary>
    Public Function copy(ByRef copyInto As CTaskPlanningData) As CTaskPlanningData
        ' The same object is returned, so a call such as x.copy(New CTaskPlanningData) yields a
        ' new unsaved step with its own negative tempID and this step's data.
        With copyInto
            .serviceId = serviceId
            .appLabelId = appLabelId
            .duration = duration
            .comment = comment
            .type = type
            .who = who
        End With
        Return copyInto
    End Function

    Public Overrides Function ToString() As String
        ' A step with comment "Wash" and duration 30 shows as "Wash (30 min)"; toStringShort gives
        ' "30 min Wash".
        Return String.Format("{0} ({1} min)", comment, duration)
    End Function

    Public Function toStringShort() As String
        Return String.Format("{0} min {1}", duration, comment)
    End Function

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            type = .Value("typ", DbType.Int32)
            comment = .Value("kommentar", DbType.AnsiString)
            duration = .Value("dauer", DbType.Int32)
            who = .Value("werdarf", DbType.Int32)
            appLabelId = .Value("appointment_label_id", DbType.Int32)
            serviceId = .Value("planservice_id", DbType.Int32)
            ' Overwrites the negative tempID from the constructor that retrieveList uses, so
            ' listed steps carry their id.
            tempID = id
        End With
    End Sub

    Private Sub AddFieldParams(ByVal sess As CDbSession)
        With sess
            .AddParam("typ", type, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' Comments longer than 80 characters are stored as their first 80.
            .AddParam("kommentar", Left(comment, 80), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("dauer", duration, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("werdarf", who, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("appointment_label_id", appLabelId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' Six parameters in the order of @p1 to @p6 of insert and update; update adds id after
            ' them for @p7.
            .AddParam("planservice_id", serviceId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        End With
    End Sub

    Public Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO planservice_detail (typ, kommentar, dauer, werdarf, appointment_label_id, planservice_id) VALUES (@p1, @p2, @p3, @p4, @p5, @p6)")
                AddFieldParams(session)
                .ExecuteSelect()
                id = .GetId()
                ' From here the step counts as saved and matches its row by id.
                tempID = id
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
                .PrepareSelect("UPDATE planservice_detail SET typ=@p1, kommentar=@p2, dauer=@p3, werdarf=@p4, appointment_label_id=@p5, planservice_id=@p6 WHERE id=@p7")
                AddFieldParams(session)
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
    ''' The steps of a planned service, in id order unless orderBy names a column; Nothing when the select does
    ''' not run.
    ''' </summary>
    Public Shared Function retrieveList(ByVal planServiceId As Integer, ByVal orderBy As String) As List(Of CTaskPlanningData)
        Dim l As List(Of CTaskPlanningData) = Nothing
        ' Only a single word is allowed as order column: "dauer" is kept, "dauer DESC" or Nothing
        ' falls back to id.
        If orderBy Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(orderBy, "^\w+$") Then orderBy = "id"
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM planservice_detail WHERE planservice_id=@p1 ORDER BY " & orderBy)
                .AddParam("planservice_id", planServiceId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    l = New List(Of CTaskPlanningData)
                    While .Read()
                        Dim t As New CTaskPlanningData
                        t.readData(_session)
                        l.Add(t)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If l IsNot Nothing Then l.Clear()
            End Try
        End With
        Return l
    End Function

End Class
