' Represents one record of the offener_bon table and moves it between its public fields and the
' database. Instance methods read a row into the fields (readData), write them back (insert,
' update) and delete the record together with its CParkListPosition rows. Shared methods list or
' remove records. All database work goes through one shared session chosen by _session, which a
' caller can replace with its own through ConnectToSession so that several classes share it.
' insert, update, retrieveList and remove do not throw; they record failures in the error flag and
' message.
Imports System.Data.OleDb

Public Class CParklistValue
    Inherits CDbSessionObject

    Public ParklistDate As DateTime
    Public CustomerId As Integer
    Public EmployeeId As Integer
    Public Employee As String
    Public Sex As Byte
    Public FirstName As String
    Public Name As String
    Public Street As String
    Public Addresse As String
    Public Discount As Decimal
    Public Sum As Decimal
    Public Birthday As Boolean
    Public CashAccountId As Integer

    ''' <summary>
    ''' Because it is Shared, setting it replaces the default session for every CParklistValue.
    ''' DisconnectFromSession sets it back to Nothing, so the default is used again.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing

    Protected Shared _tablename As String = "offener_bon"
    ''' <summary>
    ''' Default session used whenever no session is connected. It is created once with the shared
    ''' fields and used by all instances.
    ''' </summary>
    Protected Shared __session As CDbSession = New CDbSession("rechnung")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Returns the connected session if there is one, otherwise the default. Instance code reaches
    ''' it through session and shared methods use it directly, so both follow the same switch.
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
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    Public Sub New()
        Me.clear()
    End Sub
    ''' <summary>
    ''' Fields start from their cleared values before retrieve loads the stored row with this id.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        Me.clear()

        id = _id
        retrieve()
    End Sub
    ''' <summary>
    ''' Resets every data field to its empty value. id is not touched here, so a cleared object
    ''' still carries its previous id.
    ''' </summary>
    Public Overrides Sub clear()

        ParklistDate = DateTime.MinValue
        CustomerId = 0
        EmployeeId = 0
        Employee = ""
        Sex = 0
        FirstName = ""
        Name = ""
        Street = ""
        Addresse = ""
        Discount = 0.0
        Sum = 0.0
        Birthday = False
        CashAccountId = 0
    End Sub

    ''' <summary>
    ''' Copies the columns of the session's current row into the fields, so the session must already
    ''' be positioned on a row, as retrieveList does after each Read. A Nothing session leaves the
    ''' object unchanged.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        If Not sess Is Nothing Then

            With sess
                id = .Value("id", DbType.Int32)
                ParklistDate = .Value("datum", DbType.DateTime)
                CustomerId = .Value("kunden_id", DbType.Int32)
                EmployeeId = .Value("mitarbeiter_id", DbType.Int32)
                Employee = .Value("mitarbeiter", DbType.AnsiString)
                Sex = .Value("geschlecht", DbType.Byte)
                FirstName = .Value("vorname", DbType.AnsiString)
                Name = .Value("nachname", DbType.AnsiString)
                Street = .Value("strasse", DbType.AnsiString)
                Addresse = .Value("adresse", DbType.AnsiString)
                Discount = .Value("rabatt", DbType.Currency)
                Sum = .Value("summe", DbType.Currency)
                Birthday = .Value("geburtstag", DbType.Boolean)
                CashAccountId = .Value("kassen_id", DbType.Int32)


            End With
        End If
    End Sub
    ''' <summary>
    ''' Sets the field mapped to a column name and ignores names not listed. The value is converted
    ''' implicitly to the field's type, so an incompatible value throws.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)

        Select Case fieldName
            Case "id" : id = value
            Case "datum" : ParklistDate = value
            Case "kunden_id" : CustomerId = value
            Case "mitarbeiter_id" : EmployeeId = value
            Case "mitarbeiter" : Employee = value
            Case "geschlecht" : Sex = value
            Case "vorname" : FirstName = value
            Case "nachname" : Name = value
            Case "strasse" : Street = value
            Case "adresse" : Addresse = value
            Case "rabatt" : Discount = value
            Case "summe" : Sum = value
            Case "geburtstag" : Birthday = value
            Case "kassen_id" : CashAccountId = value
        End Select
    End Sub
    ''' <summary>
    ''' Mirrors SetValue with the same column names and returns Nothing for an unknown name.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object

        Select Case fieldName
            Case "id" : Return id
            Case "datum" : Return ParklistDate
            Case "kunden_id" : Return CustomerId
            Case "mitarbeiter_id" : Return EmployeeId
            Case "mitarbeiter" : Return Employee
            Case "geschlecht" : Return Sex
            Case "vorname" : Return FirstName
            Case "nachname" : Return Name
            Case "strasse" : Return Street
            Case "adresse" : Return Addresse
            Case "rabatt" : Return Discount
            Case "summe" : Return Sum
            Case "geburtstag" : Return Birthday
            Case "kassen_id" : Return CashAccountId
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Writes the fields as a new row, then takes the new id from the session, so id is only valid
    ''' when hasError is False. On any exception the statement is aborted and the message is kept in
    ''' errMessage instead of being thrown.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO " & tablename & " (datum, kunden_id, mitarbeiter_id, mitarbeiter, vorname, nachname, strasse, adresse, rabatt, summe, geburtstag, geschlecht, kassen_id) VALUES (@Param1, @Param2, @Param3, @Param4, @Param5, @Param6, @Param7, @Param8, @Param9, @Param10, @Param11, @param12, @p13)")
                ' The AddParam calls follow the column order of the statement above, so a new
                ' column needs its parameter at the same position.
                .AddParam("datum", ParklistDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kunden_id", CustomerId, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", EmployeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter", Employee, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("vorname", FirstName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("nachname", Name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("strasse", Street, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("adresse", Addresse, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("rabatt", Discount, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("summe", Sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("geburtstag", Birthday, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("geschlecht", Sex, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kassen_id", CashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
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
    ''' <summary>
    ''' Overwrites the row whose key equals id with every current field value. id must come from
    ''' insert or from loading, because the WHERE clause selects the row by id alone.
    ''' </summary>
    Public Sub update()
        hasError = False

        With session
            Try
                .PrepareSelect("UPDATE " & tablename & " SET datum=@p1, kunden_id=@p2, mitarbeiter_id=@p3, vorname=@p4, nachname=@p5, strasse=@p6, adresse=@p7, rabatt=@p8, summe=@p9, geburtstag=@p10, geschlecht=@p11, kassen_id=@p12, mitarbeiter=@p13 WHERE id=@p100")
                .AddParam("datum", ParklistDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kunden_id", CustomerId, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", EmployeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("vorname", FirstName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("nachname", Name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("strasse", Street, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("adresse", Addresse, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("rabatt", Discount, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("summe", Sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("geburtstag", Birthday, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("geschlecht", Sex, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kassen_id", CashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter", Employee, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The key parameter comes last, matching its place after the SET list.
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
    ''' Reads all rows, or only those whose kassen_id equals cashAccountID when it is not 0. For
    ''' example, retrieveList(3) builds one CParklistValue per row with kassen_id 3. It returns
    ''' Nothing if ExecuteSelect reports failure; after an exception it returns the emptied list, or
    ''' Nothing if the failure came before the list existed. Check _hasError to tell a failure from
    ''' an empty result.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal cashAccountID As Integer = 0) As List(Of CDbSessionObject)
        Dim valList As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            Dim val As CParklistValue = Nothing
            Try
                If cashAccountID = 0 Then
                    .PrepareSelect("SELECT * FROM " & _tablename)
                Else
                    .PrepareSelect("SELECT * FROM " & _tablename & " WHERE (kassen_id = @param)")
                    .AddParam("id", cashAccountID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect() Then
                    valList = New List(Of CDbSessionObject)
                    While .Read
                        val = New CParklistValue
                        ' Each new object reads the row that Read has just advanced the shared
                        ' session to.
                        val.readData(_session)
                        valList.Add(val)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If valList IsNot Nothing Then valList.Clear()
            End Try
        End With
        Return valList
    End Function
    ''' <summary>
    ''' Sets the position's ParklistId to this record's id before inserting it, so this record must
    ''' already have an id from insert or loading.
    ''' </summary>
    Public Sub AddPosition(value As CParkListPosition)
        value.ParklistId = id
        value.insert()
    End Sub
    ''' <summary>
    ''' Connects CParkListPosition to this record's session and wraps the inserts in Begin and
    ''' Finish, so all positions run on the same session as this record. Every element must be a
    ''' CParkListPosition, or the loop's cast fails. Afterwards the position class is disconnected,
    ''' so later position calls no longer use this session.
    ''' </summary>
    Public Sub AddPositions(valList As List(Of CDbSessionObject))
        CParkListPosition.ConnectToSession(session)
        CParkListPosition._session.Begin()
        Dim ppos As CParkListPosition
        For Each pos As CParkListPosition In valList
            ppos = pos
            AddPosition(ppos)
        Next
        CParkListPosition._session.Finish()

        CParkListPosition.DisconnectFromSession()
    End Sub
    ''' <summary>
    ''' Runs a new query on every read, so keep the result if it is needed more than once.
    ''' </summary>
    Public ReadOnly Property positions() As List(Of CDbSessionObject)
        Get
            Return CParkListPosition.retrieveList(id)
        End Get
    End Property
    ''' <summary>
    ''' Deletes the positions first, then the record itself through the base class.
    ''' </summary>
    Public Overrides Sub delete()
        CParkListPosition.DeletePositionsOfIncome(id)
        MyBase.delete()
    End Sub
    ''' <summary>
    ''' Deletes only the record with the given id from this table, leaving its positions untouched.
    ''' Errors are reported through _hasError and _errMessage.
    ''' </summary>
    Public Shared Sub remove(ByVal parklistId As Integer)
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM " & _tablename & " WHERE id=@p")
                .AddParam("id", parklistId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
    End Sub

End Class
