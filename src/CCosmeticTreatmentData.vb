' Stores cosmetic treatment records in the kosmetik_behandlung table and manages the partial
' treatments that belong to each one as child objects. Each instance holds one row: readData fills
' it from the session's current reader position, and insert, update and Remove write it back,
' while the shared retrieveList and deleteInstance work without an instance. All database access
' goes through the shared _session property, which returns a session set by ConnectToSession until
' DisconnectFromSession is called, and a default session otherwise. Each operation calls
' PrepareSelect, AddParam, ExecuteSelect and then FinishSelect, or AbortSelect on an exception,
' and reports failure through hasError and errMessage instead of throwing. SaveWithChildren saves
' the treatment before its children so that new children can take its id.
Imports System.Data.OleDb

Public Class CCosmeticTreatmentData
    Inherits CDbSessionObject

    Public customerId As Integer
    Public employeeId As Integer
    Public treatmentDate As DateTime
    Public remark As String
    Public price As Decimal

    ''' <summary>
    ''' Cache of the child partial treatments; stays Nothing until PartlyTreatments is first read or
    ''' set, and its getter then loads or creates the list.
    ''' </summary>
    Private partlyTreatmentData As List(Of CDbSessionObject)

    ''' <summary>
    ''' When set, takes precedence over __session for every query of this class, including the
    ''' shared methods, so it affects all instances at once.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "kosmetik_behandlung"
    Protected Shared __session As New CDbSession("kunde")
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    ''' <summary>
    ''' Picks the connected session if there is one: after ConnectToSession(s) every call uses s,
    ''' and after DisconnectFromSession it falls back to __session.
    ''' </summary>
    Friend Shared ReadOnly Property _session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            End If
            Return __session
        End Get
    End Property
    ''' <summary>
    ''' Instances use the same session as the shared methods.
    ''' </summary>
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

    ' create a new instance
    Public Shared Function Create() As CCosmeticTreatmentData
        Return New CCosmeticTreatmentData()
    End Function
    Public Sub New()
        clear()
    End Sub
    ' create an instance for an existing treatment
    Public Sub New(ByVal id As Integer)
        ' clear runs before id is set, so the fields start from their default values before
        ' retrieve runs.
        clear()
        Me.id = id
        retrieve()
    End Sub

    Public Overrides Sub clear()
        Me.customerId = 0
        Me.employeeId = 0
        ' A new or cleared treatment defaults to today's date rather than an empty date.
        Me.treatmentDate = Today
        Me.remark = ""
        Me.price = 0
    End Sub
    ''' <summary>
    ''' Reads the row at the session's current reader position, including the id, so it is called
    ''' only after Read has returned True.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            customerId = .Value("kunden_id", DbType.Int32)
            employeeId = .Value("mitarbeiter_id", DbType.Int32)
            treatmentDate = .Value("datum", DbType.DateTime)
            remark = .Value("bemerkung", DbType.AnsiString)
            price = .Value("preis", DbType.AnsiString)
        End With
    End Sub

#Region "data access"
    ''' <summary>
    ''' Accepts either the column name or the field name, ignores unknown names and cannot change
    ''' id; CInt, CDate, CStr and CDec throw on values they cannot convert.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        Select Case fieldName
            Case "kunden_id", "customerId"
                customerId = CInt(_value)
            Case "mitarbeiter_id", "employeeId"
                employeeId = CInt(_value)
            Case "datum", "treatmentDate"
                treatmentDate = CDate(_value)
            Case "bemerkung", "remark"
                remark = CStr(_value)
            Case "preis", "price"
                price = CDec(_value)
        End Select
    End Sub

    ''' <summary>
    ''' Mirrors SetValue but also answers "id"; any other unknown name returns Nothing.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "kunden_id", "customerId"
                Return customerId
            Case "mitarbeiter_id", "employeeId"
                Return employeeId
            Case "datum", "treatmentDate"
                Return treatmentDate
            Case "bemerkung", "remark"
                Return remark
            Case "preis", "price"
                Return price
        End Select
        Return Nothing
    End Function
#End Region

#Region "Data Access"
    ' static method to get a set of all color entities as List
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        ' Stays Nothing when ExecuteSelect returns False or an exception occurs before the list
        ' exists; it is an empty list when no rows match or when an exception occurs while
        ' reading.
        Dim res As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            Dim _object As CCosmeticTreatmentData = Nothing
            Try
                ' orderByField goes into the SQL text as given: "datum" yields SELECT * FROM
                ' kosmetik_behandlung ORDER BY datum, and the default empty string adds no ORDER
                ' BY clause.
                .PrepareSelect(String.Format("SELECT * FROM {0}{1}", _tablename, IIf(orderByField <> "", " ORDER BY " & orderByField, "")))
                If .ExecuteSelect() Then
                    res = New List(Of CDbSessionObject)
                    While .Read
                        _object = New CCosmeticTreatmentData()
                        ' readData receives the shared session, whose reader is positioned on the
                        ' current row.
                        _object.readData(_session)
                        res.Add(_object)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If res IsNot Nothing Then res.Clear()
            End Try
        End With
        Return res
    End Function

    ' static method to get a set of all color entities as List
    Public Shared Function retrieveList(ByVal _formulaID As Integer, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim res As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            Dim _object As CCosmeticTreatmentData = Nothing
            Try
                ' _formulaID is matched against kunden_id, so this overload returns the treatments
                ' of one customer.
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE kunden_id=@p1" + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                .AddParam("kunden_id", _formulaID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    res = New List(Of CDbSessionObject)
                    While .Read
                        _object = New CCosmeticTreatmentData()
                        _object.readData(_session)
                        res.Add(_object)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If res IsNot Nothing Then res.Clear()
            End Try
        End With
        Return res
    End Function

    ' reads a treatment of a customer at a given date from the store
    Public Sub retrieveByIdAndDate(ByVal _customerId As Integer, ByVal _treatmentDate As Date)
        ' Looks up one treatment by customer and date; on a miss, id becomes 0 and the fields are
        ' reset, and GetCosmeticTreatmentByCustomerAndDate relies on this.
        hasError = False
        With session
            Try
                .PrepareSelect(String.Format("SELECT * FROM {0} WHERE (kunden_id= @p1) AND (datum=@p2)", tablename))
                .AddParam("kunden_id", _customerId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("date", _treatmentDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' The result of ExecuteSelect is not checked, so Read alone decides; only the
                ' first matching row is read, and any further matches are ignored.
                If .Read Then
                    Me.readData(session)
                Else
                    id = 0
                    clear()
                End If
                .FinishSelect()
            Catch ex As Exception
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub

    ' insert this object in the store
    Public Sub insert()
        hasError = False
        With session
            Try
                If remark.Length > 60 Then remark = Left(remark, 100)
                .PrepareSelect(String.Format("INSERT INTO {0} (kunden_id, mitarbeiter_id, datum, bemerkung, preis) VALUES (@p1, @p2, @p3, @p4, @p5)", tablename))
                .AddParam("kunden_id", customerId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", employeeId, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", treatmentDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bemerkung", remark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", price, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' GetId is called after the INSERT has run and before FinishSelect, so this object
                ' takes the id the store assigned to the new row, and update and Remove rely on
                ' that id.
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub


    ' updates this object in the store
    Public Sub update()
        hasError = False
        With session
            Try
                ' The id parameter for @p30 is added last, after the five SET parameters, which
                ' keeps the AddParam calls in the same order as the placeholders.
                .PrepareSelect("UPDATE " & tablename & " SET kunden_id=@p1, mitarbeiter_id=@p2, datum=@p3, bemerkung=@p4, preis=@p5 WHERE id=@p30")
                .AddParam("kunden_id", customerId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", employeeId, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", treatmentDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bemerkung", remark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", price, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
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

    ' delete the treatment with a given id from the store
    Public Shared Sub deleteInstance(ByVal id As Integer)
        ' Deletes only the treatment row and, unlike Remove, does not touch its partial
        ' treatments; errors are written only to the shared flags.
        CDbSessionObject._hasError = False
        With _session
            Try
                .PrepareSelect(String.Format("DELETE FROM [{0}] WHERE (id = @param)", _tablename))
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' The treatment is saved first so that a new treatment has its id before new children receive
    ''' it as cosmeticTreatmentId; if that save fails, no child is written. Children that are
    ''' already persistent are updated and the others are inserted. The return value reflects
    ''' hasError after the treatment's own save, because the loop does not check the children's
    ''' results.
    ''' </summary>
    Public Function SaveWithChildren() As Boolean
        If IsPersistent() Then
            update()
        Else
            insert()
        End If
        If Not hasError Then
            ' Each item is converted to CCosmeticPartlyTreatmentData, so the list must hold only
            ' that type, or an InvalidCastException is thrown.
            For Each dataObject As CCosmeticPartlyTreatmentData In PartlyTreatments
                If dataObject.IsPersistent Then
                    dataObject.update()
                Else
                    dataObject.cosmeticTreatmentId = id
                    dataObject.insert()
                End If
            Next
        End If
        Return Not hasError
    End Function


    ''' <summary>
    ''' Returns the cached list itself, so items added to it are what SaveWithChildren, clone and
    ''' GetPartlyTreatment later see.
    ''' </summary>
    Public Property PartlyTreatments As List(Of CDbSessionObject)
        Get
            ' Liste der Teilbehandlungen gefüllt?
            If partlyTreatmentData Is Nothing And IsPersistent() Then
                ' A persistent treatment loads its children from the store, ordered by id, on
                ' first access.
                partlyTreatmentData = CCosmeticPartlyTreatmentData.retrieveList(id, "id")
            End If
            ' wenn auch jetzt Nothing, dann neue Liste anlegen
            If partlyTreatmentData Is Nothing Then
                ' A new treatment, or a load that returned Nothing, gets an empty list, so the
                ' getter never returns Nothing.
                partlyTreatmentData = New List(Of CDbSessionObject)
            End If
            Return partlyTreatmentData
        End Get
        Set(value As List(Of CDbSessionObject))
            partlyTreatmentData = value
        End Set
    End Property

    Public Function GetPartlyTreatment(ByVal treatmentId As Integer) As CCosmeticPartlyTreatmentData
        ' Returns Nothing when no child has the given id; the lookup may load the children from
        ' the store first.
        Dim data = PartlyTreatments.FirstOrDefault(Function(pt) pt.id = treatmentId)
        Return DirectCast(data, CCosmeticPartlyTreatmentData)
    End Function

#End Region

    Public Overrides Function clone() As CDbSessionObject
        Dim res As New CCosmeticTreatmentData
        With res
            .customerId = Me.customerId
            .employeeId = Me.employeeId
            ' The copy gets today's date instead of the source date, and the id is not copied.
            .treatmentDate = Today
            .remark = Me.remark
            .price = Me.price
            ' Reading Me.PartlyTreatments may load the children from the store; each child is
            ' cloned, so the copy and the source do not share child objects.
            For Each item As CCosmeticPartlyTreatmentData In Me.PartlyTreatments
                Dim newItem = DirectCast(item.clone, CCosmeticPartlyTreatmentData)
                .PartlyTreatments.Add(newItem)
            Next
        End With
        Return res
    End Function

    ' remove this object from the store
    Public Sub Remove()
        Dim res As Boolean = False
        CDbSessionObject._hasError = False
        ' Uses the shared _session directly; the treatment row is deleted first, and its children
        ' are then removed on the same session.
        With CCosmeticTreatmentData._session
            Try
                .PrepareSelect(String.Format("DELETE FROM [{0}] WHERE (id = @param)", _tablename))
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()

                ' CCosmeticPartlyTreatmentData is connected to this class's session only for
                ' RemoveChildren, so both deletions run on one session.
                CCosmeticPartlyTreatmentData.ConnectToSession(CCosmeticTreatmentData._session)
                CCosmeticPartlyTreatmentData.RemoveChildren(id)
                CCosmeticPartlyTreatmentData.DisconnectFromSession()

                ' FinishSelect is called only after the children have been removed, so both
                ' deletions happen before the session's select is finished.
                .FinishSelect()
                res = True
            Catch ex As Exception
                ' Errors are recorded in both the shared flags and the instance flags.
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
                ' the caller reads the instance flag
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Returns Nothing when no treatment exists for that customer and date, because
    ''' retrieveByIdAndDate sets id to 0 when nothing matches.
    ''' </summary>
    Public Shared Function GetCosmeticTreatmentByCustomerAndDate(ByVal customerId As Integer, ByVal treatmentDate As Date) As CCosmeticTreatmentData
        Dim res As New CCosmeticTreatmentData
        res.retrieveByIdAndDate(customerId, treatmentDate)
        If res.id = 0 Then Return Nothing
        Return res
    End Function

End Class
