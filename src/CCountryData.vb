''' <summary>
''' Represents a row of the land_lu table, keyed by a string id, with a name and a currency code. It
''' can load one row into itself, return one row as a new object, or list all rows sorted by id. The
''' session is chosen as in the other table classes: the connected session if one is set, otherwise
''' the class's own "system" session, shared by all instances. Each query calls PrepareSelect,
''' AddParam, ExecuteSelect and FinishSelect in that order. On an exception it calls AbortSelect and
''' stores the message in the shared error fields.
''' </summary>
Public Class CCountryData
    Inherits CDbSessionObject

    ''' <summary>
    ''' String key matching the id column of land_lu.
    ''' </summary>
    Public id As String
    Public name As String
    Public currencyCode As String

    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared __session As CDbSession = New CDbSession("system")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    Public Shared ReadOnly Property _tablename As String
        Get
            Return "land_lu"
        End Get
    End Property

    Public Shared ReadOnly Property _session As CDbSession
        Get
            If Not _connectedSession Is Nothing Then Return _connectedSession
            Return __session
        End Get
    End Property

    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Loads the row for the given country code. If no row matches, name and currencyCode stay ""
    ''' and id is not set.
    ''' </summary>
    Public Sub New(ByVal _country As String)
        clear()
        retrieveByCountry(_country)
    End Sub

    ''' <summary>
    ''' Resets name and currencyCode only; id keeps its current value.
    ''' </summary>
    Public Overrides Sub clear()
        name = ""
        currencyCode = ""
    End Sub

    ''' <summary>
    ''' Reads at most the first matching row into this object. When nothing matches, the fields keep
    ''' their previous values.
    ''' </summary>
    Public Sub retrieveByCountry(ByVal country As String)
        hasError = False
        Dim sess As CDbSession
        sess = session
        Try
            sess.PrepareSelect("SELECT * FROM " & _tablename & " WHERE id=@p")
            sess.AddParam("id", country, DbType.AnsiString, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            If sess.ExecuteSelect() Then
                If sess.Read Then
                    readData(session)
                End If
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)
        id = sess.Value("id", System.Data.DbType.AnsiString)
        name = sess.Value("bezeichnung", System.Data.DbType.AnsiString)
        currencyCode = sess.Value("currencyCode", System.Data.DbType.AnsiString)
    End Sub

    ''' <summary>
    ''' Returns every row ordered by id. The result is Nothing when ExecuteSelect reports False, and
    ''' emptied after an exception.
    ''' </summary>
    Public Shared Function retrieveList() As List(Of CDbSessionObject)
        Dim cl As List(Of CDbSessionObject) = Nothing
        _hasError = False
        Dim sess As CDbSession
        sess = _session
        Dim c As CCountryData = Nothing
        Try
            sess.PrepareSelect("SELECT * FROM " & _tablename & " ORDER BY id")
            If sess.ExecuteSelect() Then
                cl = New List(Of CDbSessionObject)
                While sess.Read
                    c = New CCountryData
                    c.readData(_session)
                    cl.Add(c)
                End While
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If Not cl Is Nothing Then cl.Clear()
        End Try
        sess = Nothing
        Return cl
    End Function

    ''' <summary>
    ''' Returns a new object for the first row matching the code. It returns Nothing both when no
    ''' row matches and on an exception, so callers must check _hasError to tell these apart.
    ''' </summary>
    Public Shared Function _retrieve(ByVal country As String) As CCountryData
        Dim c As CCountryData = Nothing
        _hasError = False
        Dim sess As CDbSession
        sess = _session
        Try
            sess.PrepareSelect("SELECT * FROM " & _tablename & " WHERE id=@p")
            sess.AddParam("id", country, DbType.AnsiString, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            If sess.ExecuteSelect() Then
                If sess.Read Then
                    c = New CCountryData
                    c.readData(_session)
                End If
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
        End Try
        sess = Nothing
        Return c
    End Function

End Class
