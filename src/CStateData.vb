''' <summary>
''' Reads state lookup rows from the "bundesland_lu" table into CStateData objects, mapping its
''' columns onto the public fields in readData. Queries run on a shared session that is either one
''' supplied through ConnectToSession or the class's own "system" session. The constructor taking an
''' id loads a single row through the inherited retrieve. The shared retrieveList and _retrieve run
''' their own SELECTs and fill new objects from the same session's current row.
''' </summary>
Public Class CStateData
    Inherits CDbSessionObject
    Public country As String
    Public name As String
    Public shortcut As String
    Public code As Long
    Public currencyCode As String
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
    ''' <summary>
    ''' Shared so the shared queries and the instance override use the same table name.
    ''' </summary>
    Public Shared ReadOnly Property _tablename As String
        Get
            Return "bundesland_lu"
        End Get
    End Property
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared __session As New CDbSession("system")
    Public Shared ReadOnly Property _session() As CDbSession
        Get
            If (_connectedSession IsNot Nothing) Then Return _connectedSession
            Return __session
        End Get
    End Property
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session()
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Fields are cleared first, and id is assigned before retrieve() so that call sees the key.
    ''' </summary>
    Public Sub New(_id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub


    Public Overrides Sub clear()
        country = ""
        name = ""
        shortcut = ""
        code = 0
    End Sub
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            country = .Value("country", DbType.AnsiString)
            ' Column names differ from field names here: bezeichnung fills name and abbr fills
            ' shortcut.
            name = .Value("bezeichnung", DbType.AnsiString)
            shortcut = .Value("abbr", DbType.AnsiString)
            code = .Value("code", DbType.Int32)
            currencyCode = .Value("currencyCode", DbType.AnsiString)
        End With
    End Sub

    ''' <summary>
    ''' Returns Nothing if ExecuteSelect reports false, or if an exception occurs before the list
    ''' exists. If an exception occurs after the list exists, it returns an empty list, with
    ''' _hasError set in both failure cases.
    ''' </summary>
    Public Shared Function retrieveList(country As String) As List(Of CDbSessionObject)
        Dim list As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            Dim dat As CStateData = Nothing
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " ORDER BY id")
                If (.ExecuteSelect()) Then
                    list = New List(Of CDbSessionObject)
                    Do While (.Read())
                        dat = New CStateData
                        ' readData reads the row the loop's Read just advanced to on this same
                        ' shared session.
                        dat.readData(_session)
                        list.Add(dat)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' A list filled partway before the failure is emptied, so callers never get
                ' partial results.
                If (list IsNot Nothing) Then
                    list.Clear()
                End If
            End Try
        End With
        Return list
    End Function

    ''' <summary>
    ''' Returns Nothing both when no row matches and on error; only _hasError tells the two apart.
    ''' </summary>
    Public Shared Function _retrieve(state As String) As CStateData
        Dim s As CStateData = Nothing

        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE id=@p")
                .AddParam("id", state, DbType.AnsiString)
                If (.ExecuteSelect()) Then
                    If (.Read()) Then
                        s = New CStateData
                        s.readData(_session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return s
    End Function
End Class
