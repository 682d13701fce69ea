' Keeps one set of settings keyed by agencyUID as a row of the premiumsystem table and moves it to
' and from the database. insert and update write the public fields through the session property,
' and readData fills them from the session's current row. The shared retrieveList and _retrieve
' queries build new objects through readData. Each database call uses the session passed to
' ConnectToSession if one is set, otherwise a default CDbSession built with "bonus". Failures are
' caught and stored in the error fields rather than thrown, so callers must check them after each
' call.
Imports System.Text.RegularExpressions

Public Class CPremiumSystem
    Inherits CDbSessionObject

    ''' <summary>
    ''' Stored in the column named active, just as minCredits maps to min_credits.
    ''' </summary>
    Public activated As Boolean
    Public agencyUID As String
    Public minCredits As Integer
    Public standardPremiumActivated As Boolean
    Public bonusPointsPerEuro As Integer
    Public standardPremium As Integer

    Protected Shared _tablename As String = "premiumsystem"
    Protected Shared __session As New CDbSession("bonus")
    ''' <summary>
    ''' This field is shared by every instance and by the shared methods; while it is set, all
    ''' database calls of this class go to it instead of __session, until DisconnectFromSession
    ''' clears it.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    ''' <summary>
    ''' This property is read on every call, so connecting or disconnecting takes effect on the next
    ''' query, including for objects created earlier.
    ''' </summary>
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

    Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' clear runs first so that the fields and error state start at their defaults, and id is set
    ''' before the inherited retrieve is called.
    ''' </summary>
    Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub


    ''' <summary>
    ''' clear leaves id untouched, so a cleared object still refers to the same row when update is
    ''' called.
    ''' </summary>
    Public Overrides Sub clear()
        activated = False
        agencyUID = ""
        standardPremiumActivated = False
        bonusPointsPerEuro = 0
        minCredits = 0
        standardPremium = 0
        hasError = False
        errMessage = ""
    End Sub


#Region "database functions"

    ''' <summary>
    ''' On success, id takes the session's GetId value; on failure, id keeps its old value and
    ''' errMessage holds the exception text.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                ' The AddParam calls follow the order of the placeholders @p1 to @p6, and their
                ' names differ from the placeholder names, so keep both lists in step when adding
                ' a column.
                .PrepareSelect("INSERT INTO " & tablename & " (active, agencyUID, standardPremiumActivated, bonusPointsPerEuro, min_credits, standardPremium) VALUES (@p1, @p2, @p3, @p4, @p5, @p6)")
                .AddParam("active", activated, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("agencyUID", agencyUID, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("standardPremiumActivated", standardPremiumActivated, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bonusPointsPerEuro", bonusPointsPerEuro, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("min_credits", minCredits, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("standardPremium", standardPremium, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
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

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            activated = .Value("active", DbType.Boolean)
            agencyUID = .Value("agencyUID", DbType.AnsiString)
            standardPremiumActivated = .Value("standardPremiumActivated", DbType.Boolean)
            bonusPointsPerEuro = .Value("bonusPointsPerEuro", DbType.Int32)
            minCredits = .Value("min_credits", DbType.Int32)
            standardPremium = .Value("standardPremium", DbType.Int32)
        End With
    End Sub


    ''' <summary>
    ''' Returns Nothing when ExecuteSelect reports false or when a failure happens before the list
    ''' exists. Returns an empty list when an exception occurs after reading has started. Otherwise
    ''' it returns one object per row.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim tlist As List(Of CDbSessionObject) = Nothing
        _hasError = False
        ' orderByField is joined into the SQL, so it may hold only word characters, spaces,
        ' commas, dots and square brackets. For example, "agencyUID DESC, id" passes, while "id;x"
        ' is replaced by "" and no ORDER BY is added.
        If orderByField IsNot Nothing AndAlso Not Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then orderByField = ""
        With _session
            Dim item As CPremiumSystem = Nothing
            Try
                ' In Visual Basic, Nothing compares equal to "", so a Nothing orderByField also
                ' adds no ORDER BY.
                .PrepareSelect("SELECT * FROM " + _tablename + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    tlist = New List(Of CDbSessionObject)
                    Do While .Read()
                        item = New CPremiumSystem()
                        item.readData(_session)
                        tlist.Add(item)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If tlist IsNot Nothing Then tlist.Clear()
            End Try
        End With
        Return tlist
    End Function


    ''' <summary>
    ''' When the query runs but finds no row, this returns a blank object with clear's defaults, not
    ''' Nothing. It returns Nothing only when ExecuteSelect reports false or an exception is caught.
    ''' </summary>
    Public Shared Function _retrieve(agency_uid As String) As CPremiumSystem
        Dim item As CPremiumSystem = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE agencyUID=@p")
                .AddParam("agencyUID", agency_uid, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    item = New CPremiumSystem()
                    If .Read Then
                        item = New CPremiumSystem
                        item.readData(_session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                item = Nothing
            End Try
        End With
        Return item
    End Function


    Public Sub update()
        hasError = False
        With session
            Try
                ' The placeholders are numbered @p1 to @p4, @p7, @p8 and @p30, and the AddParam
                ' calls below follow that order with id last.
                .PrepareSelect("UPDATE " & tablename & " SET active=@p1, agencyUID=@p2, standardPremiumActivated=@p3, bonusPointsPerEuro=@p4, min_credits=@p7, standardPremium=@p8 WHERE id=@p30")
                .AddParam("active", activated, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("agencyUID", agencyUID, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("standardPremiumActivated", standardPremiumActivated, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bonusPointsPerEuro", bonusPointsPerEuro, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("min_credits", minCredits, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("standardPremium", standardPremium, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

#End Region

End Class
