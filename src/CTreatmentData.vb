' Loads, saves and deletes treatment rows and their position rows through a database session. Each
' instance holds one row's column values in public fields. readData, SetValue and GetValue map the
' German column names to those fields, and insert, update and the shared retrieveList overloads
' build parameterized SQL around them. Every instance and every shared method uses one session
' that all of them share: a session attached with ConnectToSession takes precedence over the
' default one. Failures are not rethrown; they set hasError and errMessage (or the shared
' _hasError and _errMessage) and leave the session aborted.
Imports System.Data
Imports System.Data.OleDb
Imports System.Collections.Generic
Public Class CTreatmentData
    Inherits CDbSessionObject

    ''' <summary>
    ''' Row values kept in public fields; id itself comes from the base class and is filled by
    ''' readData, insert or the id constructor.
    ''' </summary>
    Public CustomerID, EmployeeId, AssistantId, bonusCredits As Integer
    Public IncomeId As String
    Public TreatmentDate As Date
    Public Remark As String
    Public Sum, Discount, Credit As Decimal

    ''' <summary>
    ''' Shared across all instances, so connecting a session here redirects every CTreatmentData
    ''' call until DisconnectFromSession sets it back to Nothing.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "behandlung"
    Protected Shared __session As New CDbSession("kunde")

    ''' <summary>
    ''' The caller keeps ownership of sess and must disconnect afterwards; otherwise later calls
    ''' keep running on that session.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Picks the session every call uses: the connected one if set, otherwise the default built
    ''' once for the class.
    ''' </summary>
    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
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

    ''' <summary>
    ''' Both clear and the field initializers leave id untouched, so a new instance keeps the base
    ''' class's default id until insert assigns one.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Loads an existing row: id must be set before retrieve, which presumably selects by it
    ''' through the base class.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Builds an unsaved treatment from an income record; CDate accepts a Date or a parsable date
    ''' string and throws otherwise, and the assistant is always reset to 0.
    ''' </summary>
    Public Sub New(ByVal value As CIncomeValue, ByVal remark As String)
        clear()
        CustomerID = value.CustomerId
        TreatmentDate = CDate(value.IncomeDate)
        Me.Remark = remark
        Sum = value.Sum
        Discount = value.Discount
        Credit = value.Credit
        IncomeId = value.Beleg
        EmployeeId = value.EmployeeId
        AssistantId = 0
        bonusCredits = value.bonusCredits
    End Sub

    ''' <summary>
    ''' Resets every column field but not id; TreatmentDate becomes the Date default value
    ''' (midnight, 1 January of year 1), not a null database value.
    ''' </summary>
    Public Overrides Sub clear()
        CustomerID = 0
        IncomeId = ""
        TreatmentDate = Nothing
        Remark = ""
        Sum = 0
        Discount = 0
        Credit = 0
        EmployeeId = 0
        AssistantId = 0
        bonusCredits = 0
    End Sub

    ''' <summary>
    ''' Unknown field names are ignored; the two photo columns are matched but nothing is stored,
    ''' because a VB Case branch never falls through to the next.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        Select Case fieldName
            Case "kunden_id"
                ' Assignments from Object use late conversion, so a value of the wrong kind throws
                ' an InvalidCastException here.
                CustomerID = _value
            Case "kassenbon_id"
                IncomeId = _value
            Case "datum"
                TreatmentDate = _value
            Case "bemerkung"
                Remark = _value
            Case "preis"
                Sum = _value
            ' Both "rabatt" and "discount" write the same Discount field.
            Case "rabatt", "discount"
                Discount = _value
            Case "kredit"
                Credit = _value
            Case "vorher_foto"
            Case "nachher_foto"
            Case "mitarbeiter_id"
                EmployeeId = CInt(_value)
            Case "assistent_id"
                AssistantId = CInt(_value)
            Case "bonus_credits"
                bonusCredits = CInt(_value)
        End Select
    End Sub

    ''' <summary>
    ''' The photo columns and unknown names reach the final Return Nothing; "id" is readable here
    ''' but cannot be set through SetValue.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "kunden_id"
                Return CustomerID
            Case "kassenbon_id"
                Return IncomeId
            Case "datum"
                Return TreatmentDate
            Case "bemerkung"
                Return Remark
            Case "preis"
                Return Sum
            Case "rabatt", "discount"
                Return Discount
            Case "kredit"
                Return Credit
            Case "vorher_foto"
            Case "nachher_foto"
            Case "mitarbeiter_id"
                Return EmployeeId
            Case "assistent_id"
                Return AssistantId
            Case "bonus_credits"
                Return bonusCredits
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads the current row of sess, which the caller must already have advanced with Read; the
    ''' photo columns are not loaded.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            CustomerID = .Value("kunden_id", DbType.Int32)
            IncomeId = .Value("kassenbon_id", DbType.AnsiString)
            TreatmentDate = .Value("datum", DbType.Date)
            Remark = .Value("bemerkung", DbType.AnsiString)
            Sum = .Value("preis", DbType.Currency)
            Discount = .Value("rabatt", DbType.Currency)
            Credit = .Value("kredit", DbType.Currency)
            EmployeeId = .Value("mitarbeiter_id", DbType.Int32)
            AssistantId = .Value("assistent_id", DbType.Int32)
            bonusCredits = .Value("bonus_credits", DbType.Int32)
        End With
    End Sub

    ''' <summary>
    ''' Inserts a new row and stores the key from GetId in id; GetId is read before FinishSelect
    ''' ends the statement. Errors set hasError and errMessage instead of throwing.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO " & tablename & " (kunden_id,kassenbon_id,datum,bemerkung,preis,rabatt,kredit,mitarbeiter_id,assistent_id,bonus_credits)" & _
                               "VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)")
                ' The AddParam calls follow the order of the @p1 to @p10 placeholders, so a
                ' reordered call binds a value to the wrong column.
                .AddParam("kunden_id", CustomerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kassenbon_id", IncomeId, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", TreatmentDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bemerkung", Remark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", Sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("rabatt", Discount, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kredit", Credit, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", EmployeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("assistent_id", AssistantId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bonus_credits", bonusCredits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Writes every column back to the row matching id; if no row matches, nothing changes and
    ''' hasError stays False.
    ''' </summary>
    Public Sub update()
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE " & tablename & " SET kunden_id=@p1,kassenbon_id=@p2,datum=@p3,bemerkung=@p4,preis=@p5,rabatt=@p6,kredit=@p7,mitarbeiter_id=@p8,assistent_id=@p9,bonus_credits=@p10 WHERE id=@p30")
                .AddParam("kunden_id", CustomerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kassenbon_id", IncomeId, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", TreatmentDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bemerkung", Remark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", Sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("rabatt", Discount, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kredit", Credit, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", EmployeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("assistent_id", AssistantId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bonus_credits", bonusCredits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Added last because the WHERE placeholder comes after the ten SET placeholders,
                ' even though it is named @p30.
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

    ''' <summary>
    ''' Lets through only letters, digits, underscore, space, comma, period and brackets; anything
    ''' else empties the whole clause. For example, "datum DESC, preis" is kept, while "datum;x"
    ''' returns "" and the list comes back unsorted.
    ''' </summary>
    Private Shared Function CheckedOrderBy(ByVal orderByField As String) As String
        If orderByField Is Nothing Then Return ""
        For Each ch As Char In orderByField
            If Not (Char.IsLetterOrDigit(ch) OrElse "_ ,.[]".IndexOf(ch) >= 0) Then Return ""
        Next
        Return orderByField
    End Function

    ''' <summary>
    ''' Returns Nothing when ExecuteSelect reports failure. After an exception it returns an empty
    ''' list if one was already created, or Nothing otherwise, with _hasError set in both cases.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim list As List(Of CDbSessionObject) = Nothing
        _hasError = False
        orderByField = CheckedOrderBy(orderByField)
        With _session
            Dim ent As CTreatmentData = Nothing
            Try
                ' The table name is fixed by the class, and only the checked ORDER BY text is
                ' concatenated into the SQL.
                .PrepareSelect("SELECT * FROM " + _tablename + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect Then
                    list = New List(Of CDbSessionObject)
                    While .Read
                        ent = New CTreatmentData()
                        ' Each new instance reads the session's current row, so list items come
                        ' out in the cursor's order.
                        ent.readData(_session)
                        list.Add(ent)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If list IsNot Nothing Then
                    list.Clear()
                End If
            End Try
        End With
        Return list
    End Function

    ''' <summary>
    ''' Same handling as the unfiltered overload, restricted to one customer's treatments.
    ''' </summary>
    Public Shared Function retrieveList(ByVal customerID As Integer, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim list As List(Of CDbSessionObject) = Nothing
        _hasError = False
        orderByField = CheckedOrderBy(orderByField)
        With _session
            Dim ent As CTreatmentData = Nothing
            Try
                .PrepareSelect(String.Format("SELECT * FROM {0} WHERE kunden_id=@p1{1}", _tablename, IIf(orderByField <> "", " ORDER BY " & orderByField, "")))
                .AddParam("kunden_id", customerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    list = New List(Of CDbSessionObject)
                    While .Read
                        ent = New CTreatmentData()
                        ent.readData(_session)
                        list.Add(ent)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If list IsNot Nothing Then
                    list.Clear()
                End If
            End Try
        End With
        Return list
    End Function

    ''' <summary>
    ''' Matches datum exactly against day, so a stored value with a time part other than that of day
    ''' is not returned.
    ''' </summary>
    Public Shared Function retrieveList(ByVal customerID As Integer, ByVal day As Date, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim list As List(Of CDbSessionObject) = Nothing
        _hasError = False
        orderByField = CheckedOrderBy(orderByField)
        With _session
            Dim ent As CTreatmentData = Nothing
            Try
                .PrepareSelect(String.Format("SELECT * FROM {0} WHERE kunden_id=@p1 AND datum=@p2{1}", _tablename, IIf(orderByField <> "", " ORDER BY " & orderByField, "")))
                .AddParam("kunden_id", customerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", day, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    list = New List(Of CDbSessionObject)
                    While .Read
                        ent = New CTreatmentData()
                        ent.readData(_session)
                        list.Add(ent)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If list IsNot Nothing Then
                    list.Clear()
                End If
            End Try
        End With
        Return list
    End Function


    ''' <summary>
    ''' Rewrites existing position rows in place under this treatment's id, grouped by Begin and
    ''' Finish on the position session. Every list element must be a CTreatmentPosition or the loop
    ''' throws an InvalidCastException.
    ''' </summary>
    Public Sub UpdateSimple_PositionsOfTreatment(ByVal trpList As List(Of CDbSessionObject))
        CTreatmentPosition._session.Begin()
        For Each trp As CTreatmentPosition In trpList
            trp.TreatmentId = id
            trp.update()
        Next
        CTreatmentPosition._session.Finish()
    End Sub
    ''' <summary>
    ''' Replaces the positions: every stored position of this treatment is deleted first, then each
    ''' list item is inserted as a new row, so items with no key can be saved.
    ''' </summary>
    Public Sub UpdateComplex_PositionsOfTreatment(ByVal trpList As List(Of CDbSessionObject))
        CTreatmentPosition._session.Begin()
        CTreatmentPosition.DeleteAll(id)
        For Each trp As CTreatmentPosition In trpList
            trp.TreatmentId = id
            trp.insert()
        Next
        CTreatmentPosition._session.Finish()
    End Sub

    ''' <summary>
    ''' Run after insert, because each position takes this treatment's id; before that, id still
    ''' holds whatever the base class set.
    ''' </summary>
    Public Sub insertPositions(ByVal trpList As List(Of CDbSessionObject))
        CTreatmentPosition._session.Begin()
        For Each trp As CTreatmentPosition In trpList
            trp.TreatmentId = id
            trp.insert()
        Next
        CTreatmentPosition._session.Finish()
    End Sub
    ''' <summary>
    ''' Converts income line items into new position rows, copying description, amount, price and
    ''' product kind.
    ''' </summary>
    Public Sub insertPositionsAsIncomePosValue(ByVal ipList As List(Of CDbSessionObject))
        Dim trp As CTreatmentPosition
        CTreatmentPosition._session.Begin()
        For Each p As CIncomePositionValue In ipList
            trp = New CTreatmentPosition()
            trp.TreatmentId = id
            trp.Article = p.Description
            trp.Amount = p.Amount
            trp.Price = p.Price
            trp.ProdType = p.ProductKind
            trp.insert()
        Next
        CTreatmentPosition._session.Finish()
    End Sub
    ''' <summary>
    ''' Deletes the positions before the treatment row. Because this shadows the base method, a call
    ''' through a CDbSessionObject reference runs only MyBase.delete and leaves the positions in
    ''' place.
    ''' </summary>
    Public Shadows Sub delete()
        CTreatmentPosition.DeleteAll(id)
        MyBase.delete()
    End Sub

    ''' <summary>
    ''' Deletes a treatment and its positions by id without loading it. The position deletes are
    ''' routed onto this class's session, so both steps run inside the same Begin and Finish.
    ''' </summary>
    Public Shared Sub [remove](ByVal id As Integer)
        _hasError = False
        With _session
            .Begin()
            Try
                CTreatmentPosition.ConnectToSession(_session)
                CTreatmentPosition.DeleteAll(id)
                .PrepareSelect("DELETE FROM " & _tablename & " WHERE id=@p1")
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
                ' Disconnects on both the success path and the error path, so later
                ' CTreatmentPosition calls return to that class's own session.
                CTreatmentPosition.DisconnectFromSession()
            Catch ex As Exception
                .AbortSelect()
                CTreatmentPosition.DisconnectFromSession()
                _hasError = True
                _errMessage = ex.Message

            End Try
            ' Runs whether or not the deletes succeeded, so Begin is always paired with Finish;
            ' _hasError tells the caller which case occurred.
            .Finish()
        End With
    End Sub

End Class
