' Maps rows of the kundenfotos table, each holding a customer id, photo path, date and remark, to
' CCustomerPhoto objects. A session passed to ConnectToSession is used until
' DisconnectFromSession; otherwise a default session created with "kunde" is used. The shared
' retrieve functions run a SELECT and build one object per row through readData. The instance
' methods insert and update write the four data fields with parameters bound in call order. Errors
' are caught and stored in hasError and errMessage: shared ones for the static functions, instance
' ones for insert and update.
Imports System.Data.OleDb

Public Class CCustomerPhoto
    Inherits CDbSessionObject

    ' ------------------------------------------------------------------------------
    '   SESSION HANDLING
    ' ------------------------------------------------------------------------------
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "kundenfotos"
    Protected Shared __session As New CDbSession("kunde")

    ''' <summary>
    ''' The stored session is shared, so connecting here redirects every later CCustomerPhoto call,
    ''' instance or shared, until DisconnectFromSession.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Returns the connected session when one is set, otherwise the default __session; both the
    ''' shared functions and the session property go through here.
    ''' </summary>
    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If (Not _connectedSession Is Nothing) Then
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

    '-------- public data
    Public customerID As Integer
    Public photoPath As String
    Public photoDate As Date
    Public remark As String

    ' ------------------------------------------------------------------------------
    '   Constructor, retrieve, read, insert, update, ...
    ' ------------------------------------------------------------------------------
    Public Sub New()
        Me.clear()
    End Sub

    Public Sub New(ByVal _id As Integer)
        Me.clear()
        ' id must be assigned after clear, because clear resets id to 0 in this class; retrieve
        ' then runs with that id.
        Me.id = _id
        retrieve()
    End Sub

    Public Overrides Sub clear()
        id = 0
        customerID = 0
        photoPath = ""
        ' Assigning Nothing to a Date stores its default value, Date.MinValue, not a null.
        photoDate = Nothing
        remark = ""
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)
        ' Expects the session to be on a current row. kunden_id, foto, datum and bemerkung map to
        ' customerID, photoPath, photoDate and remark.
        With sess
            id = .Value("id", DbType.Int32)
            customerID = .Value("kunden_id", DbType.Int32)
            photoPath = .Value("foto", DbType.AnsiString)
            photoDate = .Value("datum", DbType.DateTime)
            remark = .Value("bemerkung", DbType.AnsiString)
        End With
    End Sub

    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        ' Both column names and field names are accepted, and id can be set here too. Unknown
        ' names are ignored without error.
        Select Case fieldName
            Case "id" : Me.id = _value
            Case "kunden_id", "customerID" : Me.customerID = _value
            Case "foto", "photoPath" : Me.photoPath = _value
            Case "datum", "photoDate" : Me.photoDate = _value
            Case "bemerkung", "remark" : Me.remark = _value
        End Select
    End Sub
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id" : Return Me.id
            Case "kunden_id", "customerID" : Return Me.customerID
            Case "foto", "photoPath" : Return Me.photoPath
            Case "datum", "photoDate" : Return Me.photoDate
            Case "bemerkung", "remark" : Return Me.remark
            Case Else
                Return Nothing
        End Select
    End Function

    '-----------------------------------
    ' INSERT
    '-----------------------------------
    Public Sub insert()
        hasError = False
        With session
            Try
                ' datum is bracketed in the SQL text. The four AddParam calls must keep the order
                ' of the column list because OleDb binds them by position.
                .PrepareSelect("INSERT INTO " & tablename & " (kunden_id,foto,[datum],bemerkung) VALUES (@p1,@p2,@p3,@p4)")
                .AddParam("customerID", customerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("photoPath", photoPath, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("photoDate", dnull(photoDate), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("remark", remark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' The new row's id is stored on this object before FinishSelect, so a following
                ' update targets the inserted row.
                id = .GetId
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    '-------------------------------
    ' UPDATE
    '-------------------------------
    Public Sub update()
        hasError = False
        With session
            Try
                ' The four data parameters follow the SET order, and id is added last to match the
                ' WHERE placeholder.
                .PrepareSelect("UPDATE " & tablename & " SET kunden_id=@p1, foto=@p2, [datum]=@p3, bemerkung=@p4 WHERE id=@p30")
                .AddParam("customerID", customerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("photoPath", photoPath, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("photoDate", dnull(photoDate), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("remark", remark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ' -----------------------------------------------------------
    ' RETRIEVE
    ' -----------------------------------------------------------
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As Generic.List(Of CDbSessionObject)
        ' Stays Nothing unless ExecuteSelect succeeds. A failed select therefore returns Nothing,
        ' while a successful select with no rows returns an empty list.
        Dim liste As Generic.List(Of CDbSessionObject) = Nothing
        CDbSessionObject._hasError = False
        With CCustomerPhoto._session
            Dim retVal As CCustomerPhoto = Nothing
            Try
                ' An empty orderByField leaves out ORDER BY; "datum" gives SELECT * FROM
                ' kundenfotos ORDER BY datum.
                .PrepareSelect("SELECT * FROM " + _tablename + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If (.ExecuteSelect) Then
                    liste = New Generic.List(Of CDbSessionObject)
                    Do While .Read
                        retVal = New CCustomerPhoto()
                        retVal.readData(CCustomerPhoto._session)
                        liste.Add(retVal)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                ' The select is aborted, the message goes to the shared error fields, and any rows
                ' already read are removed from the list.
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
                If (Not liste Is Nothing) Then liste.Clear()
            End Try
        End With
        Return liste
    End Function

    Public Shared Function retrieveListByCustomer(ByVal _customerID As Integer, Optional ByVal orderByField As String = "") As Generic.List(Of CDbSessionObject)
        Dim liste As Generic.List(Of CDbSessionObject) = Nothing
        CDbSessionObject._hasError = False
        With CCustomerPhoto._session
            Dim retVal As CCustomerPhoto = Nothing
            Try
                ' The clause ends with a space before the optional ORDER BY. For example, ordering
                ' by datum gives ... WHERE kunden_id=@p1  ORDER BY datum, with _customerID bound
                ' to @p1.
                .PrepareSelect("SELECT * FROM " + _tablename + " WHERE kunden_id=@p1 " + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                .AddParam("customerID", _customerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If (.ExecuteSelect) Then
                    liste = New Generic.List(Of CDbSessionObject)
                    Do While .Read
                        retVal = New CCustomerPhoto()
                        ' Each row gets its own new object, filled from the session's current row
                        ' before it is added.
                        retVal.readData(CCustomerPhoto._session)
                        liste.Add(retVal)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
                If (Not liste Is Nothing) Then liste.Clear()
            End Try
        End With
        Return liste
    End Function

End Class
