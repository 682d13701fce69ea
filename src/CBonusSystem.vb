' Maps rows of the bonussystem table to CBonusSystem objects and writes them back. Every query
' goes through the shared _session property, which uses a session handed in through
' ConnectToSession and otherwise falls back to the class's own default session. Instance calls
' (insert, update) record failures in the object's hasError and errMessage. The shared lookups
' (retrieveList, _retrieve) record them in the shared _hasError and _errMessage, so callers must
' check the matching flag after each call. readData turns the session's current row into field
' values, and both lookups use it.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Public Class CBonusSystem
    Inherits CDbSessionObject

    ''' <summary>
    ''' Set only by ConnectToSession and DisconnectFromSession. While it is not Nothing, it takes
    ''' precedence over __session for every query of this class. Being Shared, it is one setting for
    ''' the whole class, not one per object.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "bonussystem"

    ''' <summary>
    ''' Stores the reference only. The caller keeps ownership of sess and calls
    ''' DisconnectFromSession to put the class back on its default session.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Default session, created once for the class with the argument "bonus" and used whenever no
    ''' session is connected.
    ''' </summary>
    Protected Shared __session As New CDbSession("bonus")

    ''' <summary>
    ''' Resolved again on every access, so a session connected or disconnected between calls is
    ''' picked up by the next query.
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

    Public Sub New()
        Me.clear()
    End Sub

    Public Sub New(_id As Integer)
        Me.clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Resets each field to its type default (False, empty string, 0), except credits, which starts
    ''' at 1. It also clears the instance error state.
    ''' </summary>
    Public Overrides Sub clear()
        activated = New Boolean
        agencyUID = ""
        individualBonus = New Boolean
        standardBonus = New Decimal
        expiryOnOff = New Boolean
        expiryTime = New Integer
        once = New Boolean
        credits = 1

        MyBase.hasError = False
        MyBase.errMessage = ""
    End Sub

    Public activated As Boolean
    Public agencyUID As String
    Public individualBonus As Boolean
    Public standardBonus As Decimal
    Public expiryOnOff As Boolean
    Public expiryTime As Integer
    Public once As Boolean
    Public credits As Integer

    Public Sub insert()
        MyBase.hasError = False

        With session
            Try
                .PrepareSelect("INSERT INTO " & Me.tablename & " (active, agencyUID, einzelbonus, standardbonus, expiry_onoff, expirytime, once, credits) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)")
                .AddParam("active", Me.activated, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("agencyUID", Me.agencyUID, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("einzelbonus", Me.individualBonus, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("standardbonus", Me.standardBonus, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("expiry_onoff", Me.expiryOnOff, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("expirytime", Me.expiryTime, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("once", Me.once, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("credits", Me.credits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                id = .GetId()
                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                MyBase.hasError = True
                MyBase.errMessage = e.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Copies the session's current row into the fields, mapping column active to activated and
    ''' einzelbonus to individualBonus. The caller must already have advanced the session with
    ''' Read().
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            Me.activated = .Value("active", DbType.Boolean)
            Me.agencyUID = .Value("agencyUID", DbType.AnsiString)
            Me.individualBonus = .Value("einzelbonus", DbType.Boolean)
            Me.standardBonus = .Value("standardbonus", DbType.Single)
            Me.expiryOnOff = .Value("expiry_onoff", DbType.Boolean)
            Me.expiryTime = .Value("expirytime", DbType.Int16)
            Me.once = .Value("once", DbType.Boolean)
            Me.credits = .Value("credits", DbType.Int32)
        End With
    End Sub

    ''' <summary>
    ''' Loads every row of the table as CBonusSystem objects. It returns Nothing when ExecuteSelect
    ''' reports False. On an exception it returns an emptied list, or Nothing if the list was not
    ''' yet created, with the error in the shared _hasError and _errMessage.
    ''' </summary>
    Public Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing
        CDbSessionObject._hasError = False

        With _session
            Dim p As CBonusSystem = Nothing
            Try
                ' orderByField is pasted into the SQL, so it is kept only if it consists of word
                ' characters, whitespace, commas, dots and square brackets. "credits DESC, id"
                ' passes, while "id; x" is dropped and the rows come back unordered. A Nothing
                ' argument skips the check and compares equal to an empty string below, so it also
                ' yields no ORDER BY.
                If orderByField IsNot Nothing AndAlso Not Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then orderByField = ""
                .PrepareSelect("SELECT * FROM " & _tablename & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))

                If .ExecuteSelect() Then
                    ret = New List(Of CDbSessionObject)
                    While ( _
                        .Read())
                        p = New CBonusSystem()
                        p.readData(_session)
                        ret.Add(p)
                    End While
                End If

                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = e.Message
                If ret IsNot Nothing Then
                    ret.Clear()
                End If
            End Try
        End With

        Return ret
    End Function

    ''' <summary>
    ''' Looks up rows whose agencyUID equals agency_uid and keeps only the first one Read() yields.
    ''' When the query runs but finds no row, the result is a freshly cleared object rather than
    ''' Nothing. Nothing comes back when ExecuteSelect reports False or throws.
    ''' </summary>
    Public Shared Function _retrieve(agency_uid As String) As CBonusSystem
        Dim ret As CBonusSystem = Nothing
        CDbSessionObject._hasError = False

        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE agencyUID=@p")
                .AddParam("agencyUID", agency_uid, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                If .ExecuteSelect() Then
                    ret = New CBonusSystem()
                    If .Read() Then
                        ret = New CBonusSystem()
                        ret.readData(_session)
                    End If
                End If

                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = e.Message
            End Try
        End With

        Return ret
    End Function

    Public Sub update()
        MyBase.hasError = False

        With session
            Try
                .PrepareSelect("UPDATE " & Me.tablename & " SET active=@p1, agencyUID=@p2, einzelbonus=@p3, standardbonus=@p4, expiry_onoff=@p5, expirytime=@p6, once=@p7, credits=@p8 WHERE id=@p30")
                .AddParam("active", Me.activated, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("agencyUID", Me.agencyUID, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("einzelbonus", Me.individualBonus, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("standardbonus", Me.standardBonus, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("expiry_onoff", Me.expiryOnOff, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("expirytime", Me.expiryTime, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("once", Me.once, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("credits", Me.credits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch e As Exception
                .AbortSelect()
                MyBase.hasError = True
                MyBase.errMessage = e.Message
            End Try
        End With
    End Sub
End Class
