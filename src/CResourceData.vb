''' <summary>
''' Represents one row of the resource table and moves it between the object's fields and the
''' database. Rows are found by their own id, by resource_id or by UID, and are written with insert
''' or update. AssignResource builds a row from an employee record and picks insert or update by
''' whether id is positive. Colors are stored as ARGB integers and unset dates as DBNull. Instance
''' methods go through the session property, while both shared retrieveList overloads use _session
''' directly.
''' </summary>
Public Class CResourceData

    Inherits CDbSessionObject

    ' Resource information is stored in the salonpilot, while the mutable part of this data
    ' is stored in the termin-database table 'resource'

    ' This module makes the connection and synchronization between both domains.

    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As New CDbSession("termin")
    ''' <summary>
    ''' While a session is connected here, every instance uses it in place of the per-class "termin"
    ''' session, until DisconnectFromSession.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return "resource"
        End Get
    End Property
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Holds the employee id: AssignResource copies it from the employee, and newUID loads the
    ''' employee with this id to fill UID.
    ''' </summary>
    Public resource_id As Integer
    Public resource_name As String
    Public color As System.Drawing.Color
    Public resource_order As Integer
    Public valid As Boolean
    ''' <summary>
    ''' Filled from the employee's personnel number; retrieveByUID and newByUID find rows by it.
    ''' </summary>
    Public UID As String
    Public agency As Integer
    Public validFrom As Date
    Public validUntil As Date

    ''' <summary>
    ''' Copies name, color, personnel number, company and entry date from the employee and marks the
    ''' resource valid. It then saves at once: update when the object already has a row id, insert
    ''' otherwise. Callers check hasError afterwards.
    ''' </summary>
    Friend Sub AssignResource(ByVal empl As CEmployeeData)

        Me.resource_id = empl.id
        Me.resource_name = empl.nickname
        Me.color = empl.appointmentColor
        Me.UID = empl.personnelNumber
        Me.valid = True
        Me.agency = empl.companyID
        Me.validFrom = empl.entryDate
        Me.validUntil = IIf(Me.valid, Nothing, empl.cancelDate)
        If Me.id > 0 Then
            Me.update()
        Else
            Me.insert()
        End If

    End Sub

    ''' <summary>
    ''' Sets a field by column name; valid_from and valid_until map to validFrom and validUntil. An
    ''' unknown name does nothing, and id cannot be set this way. The value is converted implicitly
    ''' to the field's type, so a value that does not convert throws.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal value As Object, Optional ByVal onlyCheck As Boolean = False)
        Select Case fieldName
            Case "resource_id" : Me.resource_id = value
            Case "resource_name" : Me.resource_name = value
            Case "color" : Me.color = value
            Case "resource_order" : Me.resource_order = value
            Case "UID" : Me.UID = value
            Case "valid" : Me.valid = value
            Case "agency" : Me.agency = value
            Case "valid_from" : Me.validFrom = value
            Case "valid_until" : Me.validUntil = value
        End Select
    End Sub

    ''' <summary>
    ''' Returns a field by column name, including id; an unknown name returns Nothing.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id" : Return Me.id
            Case "resource_id" : Return Me.resource_id
            Case "resource_name" : Return Me.resource_name
            Case "color" : Return Me.color
            Case "resource_order" : Return Me.resource_order
            Case "UID" : Return Me.UID
            Case "valid" : Return Me.valid
            Case "agency" : Return Me.agency
            Case "valid_from" : Return Me.validFrom
            Case "valid_until" : Return Me.validUntil
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Resets id to 0, which the lookups and ExistResource treat as not found. The dates become
    ''' Nothing, that is DateTime.MinValue, which insert and update write as DBNull.
    ''' </summary>
    Public Overrides Sub clear()
        Me.id = 0
        Me.resource_id = 0
        Me.resource_name = ""
        Me.color = Color.White
        Me.resource_order = 0
        Me.UID = ""
        Me.valid = True
        Me.agency = 0
        Me.validFrom = Nothing
        Me.validUntil = Nothing
        Me.hasError = False
        Me.errMessage = ""
    End Sub

    ''' <summary>
    ''' Adds a row and takes the generated key as id. UID is always produced by newUID here, which
    ''' replaces any UID on the object with the employee's personnel number.
    ''' </summary>
    Public Sub insert()
        Dim sess As CDbSession
        Me.hasError = False
        sess = Me.session()
        Try
            sess.PrepareSelect("INSERT INTO resource (resource_id,resource_name,color,resource_order,UID,valid,agency,valid_from,valid_until) VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9)")
            sess.AddParam("resource_id", Me.resource_id, DbType.Int32)
            sess.AddParam("resource_name", Me.resource_name, DbType.AnsiString)
            ' The color is stored as its 32-bit ARGB value, so Color.White becomes -1; readData
            ' turns it back with Color.FromArgb.
            sess.AddParam("color", Me.color.ToArgb, DbType.Int32)
            sess.AddParam("resource_order", Me.resource_order, DbType.Int32)
            sess.AddParam("UID", Me.newUID(), DbType.AnsiString)
            sess.AddParam("valid", Me.valid, DbType.Boolean)
            sess.AddParam("agency", Me.agency, DbType.Int32)
            ' A Date field cannot be null, so Nothing (DateTime.MinValue) counts as unset and is
            ' written as DBNull.
            sess.AddParam("valid_from", IIf(Me.validFrom.Equals(Nothing), Convert.DBNull, Me.validFrom), DbType.DateTime)
            sess.AddParam("valid_until", IIf(Me.validUntil.Equals(Nothing), Convert.DBNull, Me.validUntil), DbType.DateTime)
            sess.ExecuteSelect()
            Me.id = sess.GetId
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            Me.hasError = True
            Me.errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

    ''' <summary>
    ''' Reads the current row of sess, so the caller must have advanced it with Read first.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            Me.id = .Value("id", DbType.Int32)
            Me.resource_id = .Value("resource_id", DbType.Int32)
            Me.resource_name = .Value("resource_name", DbType.AnsiString)
            Dim nColor As Integer = .Value("color", DbType.Int32)
            Me.color = Color.FromArgb(nColor)
            Me.resource_order = .Value("resource_order", DbType.Int32)

            ' These columns are read inside one Try whose failure is ignored. If one of them
            ' cannot be read, it and the columns after it keep their earlier values. id,
            ' resource_id, name, color and order are already set by then.
            Try
                Me.UID = .Value("UID", DbType.AnsiString)
                Me.valid = .Value("valid", DbType.Boolean)
                Me.agency = .Value("agency", DbType.Int32)
                Me.validFrom = .Value("valid_from", DbType.Date)
                Me.validUntil = .Value("valid_until", DbType.Date)
            Catch ex As Exception

            End Try
        End With
    End Sub

    ''' <summary>
    ''' Finds the row by resource_id and copies the first match into this object. With no match the
    ''' fields stay as they were, so id keeps its previous value (0 after New). Errors go to
    ''' hasError.
    ''' </summary>
    Public Sub retrieveByRID()
        Dim sess As CDbSession
        Me.hasError = False
        sess = Me.session
        Try
            sess.PrepareSelect("SELECT * FROM resource WHERE (resource_id = @param)")
            sess.AddParam("resource_id", Me.resource_id, DbType.Int32)
            If sess.ExecuteSelect() Then
                If sess.Read() Then
                    Me.readData(Me.session)
                End If
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            Me.hasError = True
            Me.errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

    ''' <summary>
    ''' Always returns an object; test id &gt; 0 to see whether a row was found.
    ''' </summary>
    Public Shared Function newByRID(ByVal ressourceID As Integer) As CResourceData
        Dim resource As New CResourceData
        resource.resource_id = ressourceID
        resource.retrieveByRID()
        Return resource
    End Function

    ''' <summary>
    ''' Works like retrieveByRID but matches on UID.
    ''' </summary>
    Public Sub retrieveByUID()
        Dim sess As CDbSession
        Me.hasError = False
        sess = Me.session
        Try
            sess.PrepareSelect("SELECT * FROM resource WHERE (UID = @param)")
            sess.AddParam("UID", Me.UID, DbType.AnsiString)
            If sess.ExecuteSelect() Then
                If sess.Read() Then
                    Me.readData(Me.session)
                End If
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            Me.hasError = True
            Me.errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

    Public Shared Function newByUID(ByVal UID As String) As CResourceData
        Dim resource As New CResourceData
        resource.UID = UID
        resource.retrieveByUID()
        Return resource
    End Function

    ''' <summary>
    ''' Accepts only a comma-separated list of column names, each optionally followed by ASC or DESC
    ''' in any case, and otherwise returns an empty string. This is the only text pasted into ORDER
    ''' BY. For example, "resource_order DESC, resource_name" passes unchanged, while
    ''' "resource_order; x" returns "" and the query runs without ORDER BY.
    ''' </summary>
    Private Shared Function SafeOrderBy(ByVal orderByField As String) As String
        If orderByField Is Nothing Then Return ""
        If System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^\s*\w+(\s+(ASC|DESC))?(\s*,\s*\w+(\s+(ASC|DESC))?)*\s*$", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
            Return orderByField
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Loads every row, sorted when orderByField passes SafeOrderBy. Returns Nothing if
    ''' ExecuteSelect reports False or the failure happens before the list exists. An exception
    ''' while reading clears the list, so failure yields an empty list or Nothing, never a partial
    ''' one.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CResourceData)
        Dim list As List(Of CResourceData) = Nothing
        Dim sess As CDbSession
        Dim resource As CResourceData
        orderByField = SafeOrderBy(orderByField)
        _hasError = False
        sess = _session
        Try
            sess.PrepareSelect("SELECT * FROM resource" + IIf(orderByField <> "", " ORDER BY " + orderByField, ""))
            If sess.ExecuteSelect() Then
                list = New List(Of CResourceData)
                While sess.Read
                    resource = New CResourceData
                    resource.readData(_session)
                    list.Add(resource)
                End While
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If list IsNot Nothing Then list.Clear()
        End Try
        sess = Nothing
        Return list
    End Function

    Public Shared Function retrieveList(ByVal valid As Boolean, Optional ByVal orderByField As String = "") As List(Of CResourceData)
        Dim list As List(Of CResourceData) = Nothing
        Dim sess As CDbSession
        Dim resource As CResourceData
        orderByField = SafeOrderBy(orderByField)
        _hasError = False
        sess = _session
        Try
            sess.PrepareSelect("SELECT * FROM resource WHERE valid=@p1 " + IIf(orderByField <> "", " ORDER BY " + orderByField, ""))
            sess.AddParam("valid", valid, DbType.Boolean)
            If sess.ExecuteSelect() Then
                list = New List(Of CResourceData)
                While sess.Read
                    resource = New CResourceData
                    resource.readData(_session)
                    list.Add(resource)
                End While
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If list IsNot Nothing Then list.Clear()
        End Try
        sess = Nothing
        Return list
    End Function

    ''' <summary>
    ''' Rewrites every column of the row with this id. An empty UID is filled from the employee
    ''' through newUID, and a set one is kept. The id parameter comes last to fill the WHERE
    ''' placeholder.
    ''' </summary>
    Public Sub update()
        Dim sess As CDbSession
        Me.hasError = False
        sess = Me.session
        Try
            sess.PrepareSelect("UPDATE resource SET resource_id=@p1, resource_name=@p2, color=@p3, resource_order=@p4, UID=@p5, valid=@p6, agency=@p7, valid_from=@p8, valid_until=@p9 WHERE id=@p10")
            sess.AddParam("resource_id", Me.resource_id, DbType.Int32)
            sess.AddParam("resource_name", Me.resource_name, DbType.AnsiString)
            sess.AddParam("color", Me.color.ToArgb, DbType.Int32)
            sess.AddParam("resource_order", Me.resource_order, DbType.Int32)
            sess.AddParam("UID", If(Me.UID <> "", Me.UID, Me.newUID()), DbType.AnsiString)
            sess.AddParam("valid", Me.valid, DbType.Boolean)
            sess.AddParam("agency", Me.agency, DbType.Int32)
            sess.AddParam("valid_from", IIf(Me.validFrom.Equals(Nothing), Convert.DBNull, Me.validFrom), DbType.DateTime)
            sess.AddParam("valid_until", IIf(Me.validUntil.Equals(Nothing), Convert.DBNull, Me.validUntil), DbType.DateTime)
            sess.AddParam("id", Me.id, DbType.Int32, DataRowVersion.Original)
            sess.ExecuteSelect()
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            Me.hasError = True
            Me.errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

    ''' <summary>
    ''' Loads the employee whose id is resource_id, stores its personnel number in UID as a side
    ''' effect and returns it.
    ''' </summary>
    Private Function newUID() As String
        Dim empl As New CEmployeeData(Me.resource_id)
        Me.UID = empl.personnelNumber
        newUID = Me.UID
    End Function

End Class
