' Loads and saves receipt line items in the "[position]" table, each tied to its receipt through
' the id_kassenbon column. The instance methods insert, update and readData move one row between
' the properties and the database. The shared retrieve methods run a query and build one object
' per row through readData. Database work goes through the shared _session, where a session
' attached with ConnectToSession takes precedence over the default one until
' DisconnectFromSession. Every statement runs PrepareSelect, AddParam in placeholder order,
' ExecuteSelect and then FinishSelect; a caught exception calls AbortSelect instead and stores its
' message in the error fields rather than throwing. Helpers fill a line from a stored article or
' service, derive its sum and build a negated copy.
Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports SalonpilotPluginInterface


<ExportInfo("datum", "kassenbon", "")> _
Public Class CIncomePositionValue
    Inherits CDbSessionObject

    Public Property IncomeId As Integer
    Public Property PositionNo As Integer
    Public Property Description As String
    Public Property ArticleNo As String
    Public Property Amount As Integer
    Public Property Vat As Decimal
    Public Property VatValue As Decimal
    Public Property Employee As String
    Public Property EmployeeId As Integer
    Public Property Assistent As String
    Public Property AssistentId As Integer
    Public Property Account As String
    Public Property Category As Integer
    Public Property Price As Decimal
    Public Property Sum As Decimal
    Public Property ProductKind As EProductKind
    Public Property ProductGroup As String
    Public Property ProductGroupID As Integer

    ''' <summary>
    ''' Copied by the cloning constructor and emptied by clear, but neither written to nor read from
    ''' the table.
    ''' </summary>
    Public transfertext As String
    ''' <summary>
    ''' Product looked up by FillPosWithArticle or FindProductByEAN and exposed through Product. It
    ''' is not persisted, and clear does not reset it.
    ''' </summary>
    Private _product As CProductData
    Public bonusCredits As Integer
    Public premiumId As Integer

    ''' <summary>
    ''' Shared by every instance, so a session attached here redirects all reads and writes of this
    ''' class in the process, not only those of one object.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Fallback session created once when the type is initialised, used whenever no session is
    ''' connected.
    ''' </summary>
    Friend Shared __session As CDbSession = New CDbSession("rechnung")
    ''' <summary>
    ''' Table name is kept in brackets because it is pasted directly into every SQL string below.
    ''' </summary>
    Friend Shared _tablename As String = "[position]"

    ''' <summary>
    ''' ByRef has no effect here: the reference is only stored, and it stays in use until
    ''' DisconnectFromSession clears it.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Shared methods cannot reach the instance session property, so they resolve the session here:
    ''' the connected one if set, otherwise the default session.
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

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    ''' <summary>
    ''' Declares three links: id_kassenbon to kassenbon.id, and both mitarbeiter_id and assistent_id
    ''' to mitarbeiter.id, so employee and assistant point into the same table.
    ''' </summary>
    Public Overrides Function GetForeignKeys() As List(Of CDbSessionObject.ForeignKey)
        Dim keys As New List(Of CDbSessionObject.ForeignKey)
        keys.Add(New CDbSessionObject.ForeignKey("id_kassenbon", "kassenbon", "id"))
        keys.Add(New CDbSessionObject.ForeignKey("mitarbeiter_id", "mitarbeiter", "id"))
        keys.Add(New CDbSessionObject.ForeignKey("assistent_id", "mitarbeiter", "id"))
        Return keys
    End Function

    Public Overrides Function GetParentTable() As String
        Return "kassenbon"
    End Function

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' id must be assigned before retrieve() runs, because clear() does not reset it and the loaded
    ''' row is chosen by this object's state.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' IncomeId is set to 0 rather than copied, so the copy belongs to no receipt until a caller
    ''' sets IncomeId before insert. The key id, ProductGroupID and the looked-up product are not
    ''' carried over.
    ''' </summary>
    Public Sub New(ByRef positionClone As CIncomePositionValue)
        clear()
        With positionClone
            IncomeId = 0
            PositionNo = .PositionNo
            Description = .Description
            ArticleNo = .ArticleNo
            Amount = .Amount
            Vat = .Vat
            Employee = .Employee
            EmployeeId = .EmployeeId
            Assistent = .Assistent
            AssistentId = .AssistentId
            Account = .Account
            Category = .Category
            Price = .Price
            Sum = .Sum
            VatValue = .VatValue
            ProductKind = .ProductKind
            ProductGroup = .ProductGroup
            transfertext = .transfertext
        End With
        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Resets the stored fields and error state, with ProductKind defaulting to service. It leaves
    ''' id, ProductGroupID and the cached product untouched, so a reused object keeps its key.
    ''' </summary>
    Public Overrides Sub clear()
        IncomeId = 0
        PositionNo = 0
        Description = ""
        ArticleNo = ""
        Amount = 0
        Vat = 0D
        Employee = ""
        EmployeeId = 0
        Assistent = ""
        AssistentId = 0
        Account = ""
        Category = 0
        Price = 0D
        Sum = 0D
        VatValue = 0D
        ProductKind = EProductKind.service
        ProductGroup = ""
        transfertext = ""
        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Maps column names to properties for generic callers. Names not listed are ignored without
    ''' error, and "id" has no case here, so the key cannot be set this way. A DBNull value fails
    ''' the CInt/CStr/CDec conversions with an exception.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        Select Case fieldName
            Case "id_kassenbon"
                IncomeId = CInt(_value)
            Case "position"
                PositionNo = CInt(_value)
            Case "bezeichnung"
                Description = CStr(_value)
            Case "artikelnummer"
                ArticleNo = CStr(_value)
            Case "anzahl"
                Amount = CInt(_value)
            Case "preis"
                Price = CDec(_value)
            Case "summe"
                Sum = CDec(_value)
            Case "enthaltene_mwst"
                Vat = CDec(_value)
            Case "enthaltene_mwst_abs"
                VatValue = CDec(_value)
            Case "mitarbeiter"
                Employee = CStr(_value)
            Case "mitarbeiter_id"
                EmployeeId = CInt(_value)
            Case "assistent"
                Assistent = CStr(_value)
            Case "assistent_id"
                AssistentId = CInt(_value)
            Case "konto"
                Account = CStr(_value)
            Case "kategorie"
                Category = CInt(_value)
            Case "produktart"
                ' The column holds a byte, so a value above 255 overflows in CByte before the enum
                ' cast.
                ProductKind = CType(CByte(_value), EProductKind)
            Case "produktgruppe"
                ProductGroup = CStr(_value)
        End Select
    End Sub

    ''' <summary>
    ''' Counterpart of SetValue that also answers "id"; any unknown column name yields Nothing
    ''' instead of an error.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "id_kassenbon"
                Return IncomeId
            Case "position"
                Return PositionNo
            Case "bezeichnung"
                Return Description
            Case "artikelnummer"
                Return ArticleNo
            Case "anzahl"
                Return Amount
            Case "preis"
                Return Price
            Case "summe"
                Return Sum
            Case "enthaltene_mwst"
                Return Vat
            Case "enthaltene_mwst_abs"
                Return VatValue
            Case "mitarbeiter"
                Return Employee
            Case "mitarbeiter_id"
                Return EmployeeId
            Case "assistent"
                Return Assistent
            Case "assistent_id"
                Return AssistentId
            Case "konto"
                Return Account
            Case "kategorie"
                Return Category
            Case "produktart"
                Return ProductKind
            Case "produktgruppe"
                Return ProductGroup
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Copies the stored fields into the plugin-interface data type, keyed by the same id; VatValue
    ''' and transfertext are not part of the copy.
    ''' </summary>
    Public Function transientClone() As SalonpilotPluginInterface.CIncomePositionData
        Dim data As New SalonpilotPluginInterface.CIncomePositionData(id)
        With data
            .incomeId = IncomeId
            .positionNo = PositionNo
            .description = Description
            .articleNo = ArticleNo
            .amount = Amount
            .vat = Vat
            .stylist = Employee
            .stylistId = EmployeeId
            .assistent = Assistent
            .assistentId = AssistentId
            .account = Account
            .category = Category
            .price = Price
            .sum = Sum
            .productKind = ProductKind
            .productGroup = ProductGroup
        End With
        Return data
    End Function

    ''' <summary>
    ''' Writes this line as a new row and takes the generated key. On failure, id is left as it was
    ''' and hasError/errMessage describe the exception.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                ' VatValue is always recomputed from Sum and Vat before writing, so any value set
                ' on the property by hand is overwritten.
                VatValue = CVatData.calcVatValue(Sum, Vat)
                ' Placeholder names in the SQL differ from the names given to AddParam, so values
                ' bind by the order of the AddParam calls, which must follow the column list
                ' exactly.
                .PrepareSelect("INSERT INTO " & tablename & " (id_kassenbon, [position], bezeichnung, artikelnummer, anzahl, enthaltene_mwst, enthaltene_mwst_abs, mitarbeiter, mitarbeiter_id, assistent, assistent_id, konto, kategorie, preis, summe, produktart, produktgruppe) VALUES (@Param1, @Param2, @Param3, @Param4, @Param5, @Param6, @Param7, @Param8, @Param9, @Param10, @Param11, @Param12, @Param13, @Param14, @p15, @p16, @p17)")
                .AddParam("id_kassenbon", IncomeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("position", PositionNo, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Text is cut to fit the column, e.g. a 95-character description is stored as its
                ' first 80 characters; the same applies to artikelnummer (20) and produktgruppe
                ' (50).
                .AddParam("bezeichnung", Left(Description, 80), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("artikelnummer", Left(ArticleNo, 20), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl", Amount, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("enthaltene_mwst", Vat, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("enthaltene_mwst_abs", VatValue, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter", Employee, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", EmployeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("assistent", Assistent, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("assistent_id", AssistentId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", Account, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kategorie", Category, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", Price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("summe", Sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktart", ProductKind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktgruppe", Left(ProductGroup, 50), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' The new key is read between ExecuteSelect and FinishSelect; keep GetId before
                ' FinishSelect.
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
    ''' Reads the session's current row, so it is only called after Read has returned True. Each
    ''' column is converted without a DBNull check, and enthaltene_mwst is read as Single, the same
    ''' type used when filtering by rate.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = CInt(.Value("id", DbType.Int32))
            IncomeId = CInt(.Value("id_kassenbon", DbType.Int32))
            PositionNo = CInt(.Value("position", DbType.Int32))
            Description = CStr(.Value("bezeichnung", DbType.AnsiString))
            ArticleNo = CStr(.Value("artikelnummer", DbType.AnsiString))
            Amount = CInt(.Value("anzahl", DbType.Int32))
            Vat = CDec(.Value("enthaltene_mwst", DbType.Single))
            VatValue = CDec(.Value("enthaltene_mwst_abs", DbType.Decimal))
            Employee = CStr(.Value("mitarbeiter", DbType.AnsiString))
            EmployeeId = CInt(.Value("mitarbeiter_id", DbType.Int32))
            Assistent = CStr(.Value("assistent", DbType.AnsiString))
            AssistentId = CInt(.Value("assistent_id", DbType.Int32))
            Account = CStr(.Value("konto", DbType.AnsiString))
            Price = CDec(.Value("preis", DbType.Currency))
            Category = CInt(.Value("kategorie", DbType.Int32))
            Sum = CDec(.Value("summe", DbType.Currency))
            ProductKind = CType(CByte(.Value("produktart", DbType.Int32)), EProductKind)
            ProductGroup = CStr(.Value("produktgruppe", DbType.AnsiString))
        End With
    End Sub

    ''' <summary>
    ''' Sums summe over all lines of one receipt with the given product kind, e.g. service lines of
    ''' 25.00 and 12.50 give 37.50. It returns 0 when the query fails or yields no row.
    ''' </summary>
    Public Shared Function retrievePositionSumOf(ByVal incomeID As Integer, ByVal prodKind As EProductKind) As Decimal
        Dim result As Decimal = 0
        With _session
            Try
                .PrepareSelect("SELECT SUM(summe) AS sval FROM " & _tablename & " WHERE ((id_kassenbon=@p1) AND (produktart=@p2))")
                .AddParam("id_kassenbon", incomeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktart", prodKind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The shared error flag is not cleared first, so after a successful call _hasError
                ' may still hold the outcome of an earlier shared call.
                If .ExecuteSelect() Then
                    If .Read() Then result = CDec(.Value("sval", DbType.Currency))
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return result
    End Function

    ''' <summary>
    ''' Counts the lines of one receipt and product kind that have a non-null summe. The count is
    ''' returned as a Decimal and is 0 on failure.
    ''' </summary>
    Public Shared Function retrievePositionCountOf(ByVal incomeID As Integer, ByVal prodKind As EProductKind) As Decimal
        Dim result As Decimal = 0
        With _session
            Try
                .PrepareSelect("SELECT COUNT(summe) as sval FROM " & _tablename & " WHERE id_kassenbon=@p1 AND produktart=@p2")
                .AddParam("id_kassenbon", incomeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktart", prodKind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    If .Read() Then result = CDec(.Value("sval", DbType.Int32))
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return result
    End Function

    ''' <summary>
    ''' Loads all lines whose receipt id lies in the inclusive range startid..endId, e.g. 10 and 12
    ''' cover receipts 10, 11 and 12.
    ''' </summary>
    Public Shared Function retrieveListForIncomes(ByVal startid As Integer, ByVal endId As Integer) As List(Of CIncomePositionValue)
        Dim positions As List(Of CIncomePositionValue) = Nothing
        _hasError = False
        Dim pos As CIncomePositionValue
        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE id_kassenbon >= @p1 and id_kassenbon <= @p2")
                ' Both parameters are named "id"; the bounds reach @p1 and @p2 only through the
                ' order of these two calls.
                .AddParam("id", startid, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", endId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Returns Nothing if ExecuteSelect reports failure, an empty list if no row
                ' matches, and after an exception an emptied list (or Nothing if it failed before
                ' the list existed), so callers check for Nothing as well as Count.
                If .ExecuteSelect() Then
                    positions = New List(Of CIncomePositionValue)
                    Do While .Read()
                        pos = New CIncomePositionValue
                        pos.readData(_session)
                        positions.Add(pos)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If positions IsNot Nothing Then positions.Clear()
            End Try
        End With
        Return positions
    End Function

    ''' <summary>
    ''' Same query as retrieveList, but typed as base objects for generic callers. An incomeID of 0
    ''' means no filter and loads every line of every receipt.
    ''' </summary>
    Public Shared Function retrieveListGeneric(Optional ByVal incomeID As Integer = 0) As List(Of CDbSessionObject)
        Dim positions As List(Of CDbSessionObject) = Nothing
        _hasError = False
        Dim pos As CIncomePositionValue
        With _session
            Try
                If incomeID = 0 Then
                    .PrepareSelect("SELECT * FROM " & _tablename)
                Else
                    .PrepareSelect("SELECT * FROM " & _tablename & " WHERE (id_kassenbon = @param)")
                    .AddParam("id", incomeID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect() Then
                    positions = New List(Of CDbSessionObject)
                    Do While .Read()
                        pos = New CIncomePositionValue
                        pos.readData(_session)
                        positions.Add(pos)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If positions IsNot Nothing Then positions.Clear()
            End Try
        End With
        Return positions
    End Function

    ''' <summary>
    ''' Loads the lines of one receipt, or all lines in the table when incomeID is 0, so a caller
    ''' with an unsaved receipt id of 0 gets the whole table rather than nothing.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal incomeID As Integer = 0) As List(Of CIncomePositionValue)
        Dim positions As List(Of CIncomePositionValue) = Nothing
        _hasError = False
        Dim pos As CIncomePositionValue
        With _session
            Try
                If incomeID = 0 Then
                    .PrepareSelect("SELECT * FROM " & _tablename)
                Else
                    .PrepareSelect("SELECT * FROM " & _tablename & " WHERE (id_kassenbon = @param)")
                    .AddParam("id", incomeID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect() Then
                    positions = New List(Of CIncomePositionValue)
                    Do While .Read()
                        pos = New CIncomePositionValue
                        pos.readData(_session)
                        positions.Add(pos)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If positions IsNot Nothing Then positions.Clear()
            End Try
        End With
        Return positions
    End Function

    ''' <summary>
    ''' Loads every line booked for one employee through mitarbeiter_id. Lines where that employee
    ''' only assisted (assistent_id) are not included.
    ''' </summary>
    Public Shared Function retrieveListByEmployee(ByVal employeeID As Integer) As List(Of CDbSessionObject)
        Dim positions As List(Of CDbSessionObject) = Nothing
        _hasError = False
        Dim pos As CIncomePositionValue
        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE (mitarbeiter_id = @param)")
                .AddParam("id", employeeID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    positions = New List(Of CDbSessionObject)
                    Do While .Read()
                        pos = New CIncomePositionValue
                        pos.readData(_session)
                        positions.Add(pos)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If positions IsNot Nothing Then positions.Clear()
            End Try
        End With
        Return positions
    End Function

    ''' <summary>
    ''' Selects lines whose stored VAT rate equals the given one, sorted by receipt id. The rate is
    ''' bound as Single, matching the type readData uses for this column.
    ''' </summary>
    Public Shared Function retrieveListByVATSET(ByVal vat As Decimal) As List(Of CDbSessionObject)
        Dim positions As List(Of CDbSessionObject) = Nothing
        _hasError = False
        Dim pos As CIncomePositionValue
        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE (enthaltene_mwst = @param) ORDER BY id_kassenbon")
                .AddParam("enthaltene_mwst", vat, DbType.Single, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    positions = New List(Of CDbSessionObject)
                    Do While .Read()
                        pos = New CIncomePositionValue
                        pos.readData(_session)
                        positions.Add(pos)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If positions IsNot Nothing Then positions.Clear()
            End Try
        End With
        Return positions
    End Function

    ''' <summary>
    ''' Uses LIKE, so wildcard characters in account act as patterns; a value without wildcards
    ''' matches only that exact account. Results come sorted by receipt id.
    ''' </summary>
    Public Shared Function retrieveListBySKR(ByVal account As String) As List(Of CDbSessionObject)
        Dim positions As List(Of CDbSessionObject) = Nothing
        _hasError = False
        Dim pos As CIncomePositionValue
        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE (konto LIKE @param) ORDER BY id_kassenbon")
                .AddParam("konto", account, DbType.String, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    positions = New List(Of CDbSessionObject)
                    Do While .Read()
                        pos = New CIncomePositionValue
                        pos.readData(_session)
                        positions.Add(pos)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If positions IsNot Nothing Then positions.Clear()
            End Try
        End With
        Return positions
    End Function

    ''' <summary>
    ''' Finds every line stored with the given article number. The value is compared in full, while
    ''' stored numbers were cut to 20 characters on insert.
    ''' </summary>
    Public Shared Function retrieveListByEAN(ByVal ean As String) As List(Of CDbSessionObject)
        Dim positions As List(Of CDbSessionObject) = Nothing
        _hasError = False
        Dim pos As CIncomePositionValue
        With _session
            Try
                .PrepareSelect(String.Format("SELECT * FROM {0} WHERE artikelnummer=@p1 ", _tablename))
                .AddParam("artikelnummer", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    positions = New List(Of CDbSessionObject)
                    Do While .Read()
                        pos = New CIncomePositionValue
                        pos.readData(_session)
                        positions.Add(pos)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If positions IsNot Nothing Then positions.Clear()
            End Try
        End With
        Return positions
    End Function

    ''' <summary>
    ''' Builds one display string per line instead of objects, e.g. count 2, description "Cut" and
    ''' sum 25 give "2   Cut    " followed by 25 in the current culture's currency format.
    ''' </summary>
    Public Shared Function retrieveListAsString(Optional ByVal incomeID As Integer = 0) As List(Of String)
        Dim lines As List(Of String) = Nothing
        _hasError = False
        Dim line As String
        Dim count As Integer
        Dim desc As String
        Dim total As Decimal
        With _session
            Try
                If incomeID = 0 Then
                    .PrepareSelect("SELECT * FROM " & _tablename)
                Else
                    .PrepareSelect("SELECT * FROM " & _tablename & " WHERE (id_kassenbon = @param)")
                    .AddParam("id_kassenbon", incomeID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect() Then
                    lines = New List(Of String)
                    Do While .Read()
                        ' Here Value is given type names as strings, unlike the DbType arguments
                        ' used in readData.
                        count = CInt(.Value("anzahl", "Int32"))
                        desc = CStr(.Value("bezeichnung", "String"))
                        total = CDec(.Value("summe", "Decimal"))
                        line = String.Format("{0}   {1}    {2:c}", count, desc, total)
                        lines.Add(line)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If lines IsNot Nothing Then lines.Clear()
            End Try
        End With
        Return lines
    End Function

    ''' <summary>
    ''' Rewrites every stored column of the row whose key is id, recomputing VatValue from Sum and
    ''' Vat first, as insert does.
    ''' </summary>
    Public Sub update()
        hasError = False
        With session
            Try
                VatValue = CVatData.calcVatValue(Sum, Vat)
                .PrepareSelect("UPDATE " & tablename & " SET id_kassenbon=@p1, [position]=@p2, bezeichnung=@p3, artikelnummer=@p4, anzahl=@p5, enthaltene_mwst=@p6, enthaltene_mwst_abs=@p6b, mitarbeiter=@p7, mitarbeiter_id=@p8, assistent=@p9, assistent_id=@p10, konto=@p11, kategorie=@p12, preis=@p13, summe=@p14, produktart=@p15, produktgruppe=@p16 WHERE id=@p20")
                .AddParam("id_kassenbon", IncomeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("position", PositionNo, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", Left(Description, 80), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("artikelnummer", Left(ArticleNo, 20), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl", Amount, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("enthaltene_mwst", Vat, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("enthaltene_mwst_abs", VatValue, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter", Employee, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", EmployeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("assistent", Assistent, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("assistent_id", AssistentId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", Account, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kategorie", Category, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", Price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("summe", Sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktart", ProductKind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktgruppe", Left(ProductGroup, 50), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The key is bound last because @p20 is the last placeholder in the statement;
                ' moving this call would bind the key to the wrong column.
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
    ''' Removes all lines of one receipt in a single statement; an id of 0 deletes every line stored
    ''' with receipt id 0.
    ''' </summary>
    Public Shared Sub DeletePositionsOfIncome(ByVal _incomeId As Integer)
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM " & _tablename & " WHERE (id_kassenbon = @param)")
                .AddParam("id_kassenbon", _incomeId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Returns an unsaved copy with quantity and sum negated, e.g. Amount 3 and Sum 45.00 become -3
    ''' and -45.00, while Price stays positive. IncomeId is 0 and VatValue is left for insert to
    ''' compute.
    ''' </summary>
    Public Function CloneForStorno() As CIncomePositionValue

        Dim negative As New CIncomePositionValue

        With negative
            .IncomeId = 0
            .PositionNo = Me.PositionNo
            .Description = Me.Description
            .ArticleNo = Me.ArticleNo
            .Amount = (-1) * Me.Amount
            .Vat = Me.Vat
            .Employee = Me.Employee
            .EmployeeId = Me.EmployeeId
            .Assistent = Me.Assistent
            .AssistentId = Me.AssistentId
            .Account = Me.Account
            .Category = Me.Category
            .Price = Me.Price
            .Sum = -Me.Sum
            .ProductKind = Me.ProductKind
            .ProductGroup = Me.ProductGroup
        End With

        Return negative

    End Function

    ''' <summary>
    ''' Sum is quantity times unit price, e.g. 2 × 12.50 = 25.00. It is also called by the fill
    ''' methods, which do not set Amount, so Sum is 0 after clear until Amount is set and this runs
    ''' again.
    ''' </summary>
    Public Sub calculateSum()
        Sum = Amount * Price
    End Sub

    ''' <summary>
    ''' Looks the number up as an article first and falls back to a service only when no article is
    ''' found. If neither exists, the service overload's guard leaves the line unchanged.
    ''' </summary>
    Public Sub FillPosWithArticle(ByVal artNo As String)
        Dim article As New CArticleData
        article.retrieveByEAN(artNo)
        If article.id > 0 Then
            FillPosWithArticle(article, "")
        Else
            Dim service As New CServiceData
            service.retrieveByEAN(artNo)
            FillPosWithArticle(service, "")
        End If
    End Sub

    ''' <summary>
    ''' Does nothing for Nothing or an article with id 0 or below. Otherwise it copies name plus
    ''' entity (e.g. "Shampoo" and "250 ml" give "Shampoo 250 ml"), price, VAT and group, and books
    ''' it on skrAccount or, when empty, on the cash account.
    ''' </summary>
    Friend Sub FillPosWithArticle(ByRef article As CArticleData, Optional ByVal skrAccount As String = "")
        If article IsNot Nothing AndAlso article.id > 0 Then
            _product = article
            With article
                Description = .name & " " & .entity
                Price = .price
                Vat = .vatValue
                ProductKind = EProductKind.article
                ProductGroupID = .groupid
                ProductGroup = .groupname
                ArticleNo = .ean
                Account = CStr(IIf(skrAccount = "", CSkrBusinessLogic.theCashAccount, skrAccount))
                calculateSum()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Service variant: same guard and field copy, but the description is the name alone and the
    ''' kind is service.
    ''' </summary>
    Friend Sub FillPosWithArticle(ByRef service As CServiceData, Optional ByVal skrAccount As String = "")
        If service IsNot Nothing AndAlso service.id > 0 Then
            _product = service
            With service
                Description = .name
                Price = .price
                Vat = .vatValue
                ProductKind = EProductKind.service
                ProductGroupID = .groupid
                ProductGroup = .groupname
                ArticleNo = .ean
                Account = CStr(IIf(skrAccount = "", CSkrBusinessLogic.theCashAccount, skrAccount))
                calculateSum()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Looks up the stored ArticleNo as an article or service depending on ProductKind. For any
    ''' other kind the lookup is skipped and the previous product (possibly Nothing) is returned;
    ''' callers check the returned id to tell whether the lookup matched.
    ''' </summary>
    Friend Function FindProductByEAN() As CDbSessionObject
        Dim article As CArticleData = Nothing
        Dim service As CServiceData = Nothing
        If ProductKind = EProductKind.article Then
            article = New CArticleData
            article.retrieveByEAN(ArticleNo)
            _product = article
        ElseIf ProductKind = EProductKind.service Then
            service = New CServiceData
            service.retrieveByEAN(ArticleNo)
            _product = service
        End If
        Return _product
    End Function

    Friend ReadOnly Property Product As CProductData
        Get
            Return _product
        End Get
    End Property

    ''' <summary>
    ''' For example, Amount 2, "Cut" and Sum 25.00 give "2   Cut   25.00 EUR    " with the current
    ''' culture's decimal separator.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Amount.ToString() & "   " & Description & "   " & Sum.ToString() & " EUR    "
    End Function

    ''' <summary>
    ''' Instance access resolves to the same session as the shared _session, so instance and shared
    ''' methods always work on one session.
    ''' </summary>
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property

End Class
