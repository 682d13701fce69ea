' Maps rows of the bonusaction table to CBonusAction objects, each carrying a name, a description,
' two validity dates and an agency key. Every instance and both shared list queries go through the
' one session that _session picks at call time: a session handed to ConnectToSession if there is
' one, otherwise a class-wide default session. Single records are written by insert and update,
' loaded by the id constructor and readData, and filled or read by column name through SetValue
' and GetValue. Failures are caught and reported through hasError and errMessage on instances, or
' through the shared _hasError and _errMessage for the list queries.
Imports System.Data
Imports System.Data.OleDb

Public Class CBonusAction
    Inherits CDbSessionObject

    Public name As String
    Public description As String
    Public validFrom As Date
    Public validTo As Date
    Public agencyUID As String

    '************************************************************************************
    ' Override Session
    '************************************************************************************
    Friend Shared _connectedSession As CDbSession = Nothing

    ''' <summary>
    ''' Replaces the default session for all instances and shared queries until
    ''' DisconnectFromSession is called, because the reference is kept in a shared field.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ' Die Sessionvariable
    Protected Shared _tablename As String = "bonusaction"
    ''' <summary>
    ''' Fallback session, created once for the class and used whenever no session is connected.
    ''' </summary>
    Protected Shared __session As New CDbSession("bonus")
    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            End If
            Return __session
        End Get
    End Property

    ' Override einiger Elemente
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session()
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property

    '************************************************************************************
    ' Konstrukturen
    '************************************************************************************
    Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' clear resets the fields and the error state first, then the record with this id is loaded by
    ''' the inherited retrieve.
    ''' </summary>
    Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    '************************************************************************************
    ' clear
    '************************************************************************************
    Public Overrides Sub clear()
        name = ""
        description = ""
        ' Assigning Nothing to a Date gives its default value, the minimum date, and ToString and
        ' retrieveList treat that value as no date.
        validFrom = Nothing
        validTo = Nothing
        agencyUID = ""
        '
        hasError = False
        errMessage = ""
    End Sub

    '************************************************************************************
    ' SetValue
    '************************************************************************************
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        ' Keys are column names, and unknown keys are ignored. The agency key here is agency_UID,
        ' while the SQL statements read and write a column named agency.
        Select Case fieldName
            Case "bezeichnung" : name = _value
            Case "beschreibung" : description = _value
            Case "valid_from" : validFrom = _value
            Case "valid_to" : validTo = _value
            Case "agency_UID" : agencyUID = _value
        End Select
    End Sub

    '************************************************************************************
    ' GetValue
    '************************************************************************************
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            ' id can be read here, but SetValue has no case for it. Any name not listed falls
            ' through to Nothing.
            Case "id" : Return id
            Case "bezeichnung" : Return name
            Case "beschreibung" : Return description
            Case "valid_from" : Return validFrom
            Case "valid_to" : Return validTo
            Case "agency_UID" : Return agencyUID
        End Select
        Return Nothing
    End Function

    '************************************************************************************
    ' Insert
    '************************************************************************************
    Public Sub insert()
        hasError = False
        ' Uses whichever session _session selects at call time. On success, id receives the key
        ' the session reports after execution. On any exception the statement is aborted, id keeps
        ' its old value and the message goes to errMessage.
        Dim sess As CDbSession = session()
        Try
            '
            ' Key ermitteln
            '
            sess.PrepareSelect("INSERT INTO " & tablename & " (bezeichnung, beschreibung, valid_from, valid_to, agency) VALUES (@p1, @p2, @p3, @p4, @p5)")
            sess.AddParam("bezeichnung", name, DbType.AnsiString)
            sess.AddParam("beschreibung", description, DbType.AnsiString)
            ' .Date drops the time of day before the value passes through dnull and is bound as a
            ' date.
            sess.AddParam("valid_from", dnull(validFrom.Date), DbType.Date)
            sess.AddParam("valid_to", dnull(validTo.Date), DbType.Date)
            sess.AddParam("agency", agencyUID, DbType.AnsiString)
            sess.ExecuteSelect()
            id = sess.GetId()
            '
            sess.FinishSelect()
        Catch exp As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = exp.Message
        End Try
        sess = Nothing
    End Sub

    '************************************************************************************
    ' Read Data
    '************************************************************************************
    Public Overrides Sub readData(ByRef sess As CDbSession)
        Dim _sess As CDbSession = sess
        ' Reads the row the given session is currently on, so it belongs after a successful Read.
        ' The column agency fills agencyUID.
        id = _sess.Value("id", DbType.Int32)
        name = _sess.Value("bezeichnung", DbType.AnsiString)
        description = _sess.Value("beschreibung", DbType.AnsiString)
        validFrom = _sess.Value("valid_from", DbType.Date)
        validTo = _sess.Value("valid_to", DbType.Date)
        agencyUID = _sess.Value("agency", DbType.AnsiString)
        _sess = Nothing
    End Sub

    '************************************************************************************
    ' RetrieveList
    '************************************************************************************
    Public Shared Function retrieveList(ByVal agencyUID As String, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim liste As List(Of CDbSessionObject) = Nothing
        '
        _hasError = False
        Dim sess As CDbSession = _session()
        '
        Dim _obj As CBonusAction = Nothing
        Try
            ' The sort text is pasted into the SQL, not bound as a parameter. It is kept only if
            ' it consists of word characters, whitespace, commas, dots and square brackets;
            ' otherwise the list comes back unsorted. For example, "bezeichnung, valid_from"
            ' passes, while "id;x" fails because of the semicolon.
            If orderByField IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then
                orderByField = ""
            End If
            sess.PrepareSelect("SELECT * FROM " & _tablename & " WHERE agency=@p1" +
                                IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
            sess.AddParam("agency", agencyUID, DbType.AnsiString)
            ' If ExecuteSelect returns False, the result stays Nothing rather than an empty list.
            If sess.ExecuteSelect() Then
                liste = New List(Of CDbSessionObject)
                While sess.Read()
                    _obj = New CBonusAction
                    ' Each new object reads the current row from the shared session, which is the
                    ' same session being iterated here.
                    _obj.readData(_session())
                    liste.Add(_obj)
                End While
            End If
            sess.FinishSelect()
        Catch exp As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = exp.Message
            ' A partly filled list is emptied, so after a failure the caller gets Nothing or an
            ' empty list, together with _hasError set to True.
            If liste IsNot Nothing Then
                liste.Clear()
            End If
        End Try
        sess = Nothing
        Return liste
    End Function
    Public Shared Function retrieveList(ByVal dateFrom As Date, Optional ByVal dateUntil As Date = Nothing, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim liste As List(Of CDbSessionObject) = Nothing
        '
        _hasError = False
        Dim sess As CDbSession = _session()
        '
        Dim _obj As CBonusAction = Nothing
        Try
            Dim und As String = " WHERE valid_from=@p1"
            ' Dates are matched exactly, not as a range. If dateUntil is left at the default date,
            ' only valid_from=dateFrom filters. If dateFrom is day A and dateUntil is day B, only
            ' actions that start on A and end on B are returned.
            If Not dateUntil.Equals(Nothing) Then
                und = und & " AND valid_to=@p2"
            End If
            If orderByField IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,.\[\]]*$") Then
                orderByField = ""
            End If
            sess.PrepareSelect("SELECT * FROM " & _tablename & und +
                                IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
            sess.AddParam("valid_from", dateFrom.Date, DbType.Date)
            sess.AddParam("valid_to", dateUntil.Date, DbType.Date)
            If sess.ExecuteSelect() Then
                liste = New List(Of CDbSessionObject)
                While sess.Read()
                    _obj = New CBonusAction
                    _obj.readData(_session())
                    liste.Add(_obj)
                End While
            End If
            sess.FinishSelect()
        Catch exp As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = exp.Message
            If liste IsNot Nothing Then
                liste.Clear()
            End If
        End Try
        sess = Nothing
        Return liste
    End Function

    '************************************************************************************
    ' Update
    '************************************************************************************
    Public Sub update()
        hasError = False
        Dim sess As CDbSession = session()
        Try
            '
            ' Update
            '
            sess.PrepareSelect("UPDATE " & tablename &
                " SET bezeichnung=@p1, beschreibung=@p2, valid_from=@p3, valid_to=@p4, agency=@p5 WHERE id=@p30")
            '
            sess.AddParam("bezeichnung", name, DbType.AnsiString)
            sess.AddParam("beschreibung", description, DbType.AnsiString)
            sess.AddParam("valid_from", dnull(validFrom.Date), DbType.Date)
            sess.AddParam("valid_to", dnull(validTo.Date), DbType.Date)
            sess.AddParam("agency", agencyUID, DbType.AnsiString)
            ' The key is bound last, after the five SET values, and is marked with the original
            ' row version. All five data columns of the matching row are overwritten.
            sess.AddParam("id", id, DbType.Int32, DataRowVersion.Original)
            ' ExecuteSelect also runs this non-query. The number of affected rows is not checked,
            ' so an id with no matching row still leaves hasError False.
            sess.ExecuteSelect()
            sess.FinishSelect()
        Catch exp As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = exp.Message
        End Try
        sess = Nothing
    End Sub

    ' ToString
    '
    Public Overrides Function ToString() As String
        Dim result As String = ""
        '
        If validTo.Equals(Nothing) Then
            result = String.Format("{0} - gültig ab {1:d}", name, validFrom)
        Else
            result = String.Format("{0} - gültig von {1:d} bis {2:d}", name, validFrom, validTo)
        End If

        Return result
    End Function

End Class
