' Maps rows of the collection_kosmetik_teilbehandlung table to objects whose region, technique,
' type, description and product fields can be copied to and from CCosmeticPartlyTreatmentData.
' Every database call goes through the shared _session property, which uses a session handed in by
' ConnectToSession and otherwise falls back to a default session built with "kunde". The shared
' retrieve functions run a SELECT, create one object per row and fill it through readData. The
' instance methods insert and update write the fields back with parameters bound in call order,
' and deleteInstance removes a row by id. Exceptions are caught and reported through hasError and
' errMessage instead of being thrown.
Imports System.Data.OleDb

Public Class CCollectionCosmeticPartlyTreatmentData
    Inherits CDbSessionObject

    ' ------------------------------------------------------------------------------
    '   SESSION HANDLING
    ' ------------------------------------------------------------------------------

    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "collection_kosmetik_teilbehandlung"
    ''' <summary>
    ''' Default session, used whenever no session has been connected; as a shared field it is
    ''' created once for the class, not per instance.
    ''' </summary>
    Protected Shared __session As New CDbSession("kunde")

    ''' <summary>
    ''' Stores the caller's session so that later retrieves, inserts, updates and deletes of this
    ''' class run on it. The field is shared, so this affects every instance until
    ''' DisconnectFromSession clears it.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Decides which session to use: the connected one if present, otherwise __session. The shared
    ''' retrieve and delete functions call it directly, and instance methods reach it through
    ''' session.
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

    ' ------------------------------------------------------------------------------
    '   DATA FIELDS
    ' ------------------------------------------------------------------------------
    Public regionId As Integer
    Public techniqueId As Integer
    Public typId As Integer                 ' color ("Farbgruppe", "Typ")
    Public description As String
    Public product As String

    ' assignment
    Public Sub AssignToMe(ByVal partlyTreatment As CCosmeticPartlyTreatmentData)
        ' Copies the five data fields from the given treatment into this object; id is not
        ' touched, so this object keeps its own row identity.
        With partlyTreatment
            Me.regionId = .regionId
            Me.techniqueId = .techniqueId
            Me.typId = .typId
            Me.description = .description
            Me.product = .product
        End With
    End Sub
    Public Sub AssignFromMe(ByVal partlyTreatment As CCosmeticPartlyTreatmentData)
        ' Reverse direction of AssignToMe: writes this object's five fields into the given
        ' treatment and sets nothing else on it.
        With partlyTreatment
            .regionId = Me.regionId
            .techniqueId = Me.techniqueId
            .typId = Me.typId
            .description = Me.description
            .product = Me.product
        End With
    End Sub

    'lookup properties
    Public ReadOnly Property typAsString() As String
        Get
            ' Evaluated on every access through the kosmetiktyp_lu lookup of the current session,
            ' so it follows any later change to typId.
            Return session.GetLookup("kosmetiktyp_lu", Me.typId)
        End Get
    End Property

    Public ReadOnly Property techniqueAsString() As String
        Get
            ' Same lookup pattern as typAsString, using kosmetiktechnik_lu with techniqueId as the
            ' key.
            Return session.GetLookup("kosmetiktechnik_lu", Me.techniqueId)
        End Get
    End Property

    ' ------------------------------------------------------------------------------
    '   Constructor, retrieve, read, insert, update, ...
    ' ------------------------------------------------------------------------------
    Public Sub New()
        ' Starts from cleared defaults, so the string fields are empty rather than Nothing after
        ' construction.
        Me.clear()
    End Sub

    ''' <summary>
    ''' Resets the five data fields to zero or empty strings; id is not reset here.
    ''' </summary>
    Public Overrides Sub clear()
        Me.regionId = 0
        Me.techniqueId = 0
        Me.typId = 0
        Me.description = ""
        Me.product = ""
    End Sub

    ''' <summary>
    ''' Loads one row by primary key: the fields are cleared, id is set, and then the inherited
    ''' retrieve is called with that id in place.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        Me.clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' 1. should read all data fields from current dataset row
    ''' 2. should do any initializations after reading the data
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        ' Expects sess to be positioned on a row, as in the Read loops below. Column names map to
        ' fields as technik_id to techniqueId, typ_id to typId, beschreibung to description and
        ' produkt to product.
        With sess
            id = .Value("id", DbType.Int32)
            regionId = .Value("region_id", DbType.Int32)
            techniqueId = .Value("technik_id", DbType.Int32)
            typId = .Value("typ_id", DbType.Int32)
            description = .Value("beschreibung", DbType.AnsiString)
            product = .Value("produkt", DbType.AnsiString)
        End With
    End Sub


    ' generic set/get
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        ' Accepts either the column name or the field name, and description also answers to
        ' "remark". Any other name, including id, is silently ignored.
        Select Case fieldName
            Case "region_id", "regionId" : regionId = _value
            Case "technik_id", "techniqueId" : techniqueId = _value
            Case "typ_id", "typId" : typId = _value
            Case "beschreibung", "remark" : description = _value
            Case "produkt", "product" : product = _value
        End Select
    End Sub
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        ' Mirrors SetValue and also supports "id", which can be read by name here but not set.
        ' Unknown names return Nothing.
        Select Case fieldName
            Case "id" : Return id
            Case "region_id", "regionId" : Return regionId
            Case "technik_id", "techniqueId" : Return techniqueId
            Case "typ_id", "typId" : Return typId
            Case "beschreibung", "remark" : Return description
            Case "produkt", "product" : Return product
            Case Else
                Return Nothing
        End Select
    End Function


    ' -----------------------------------------------------------
    ' RETRIEVE
    ' -----------------------------------------------------------
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As Generic.List(Of CDbSessionObject)
        ' Starts as an empty list, so a SELECT that reports failure without throwing still yields
        ' an empty list rather than Nothing.
        Dim liste As Generic.List(Of CDbSessionObject) = New Generic.List(Of CDbSessionObject)
        ' No instance exists in a shared function, so the shared error flag is used. It is reset
        ' first so an error from an earlier call is not reported again.
        CDbSessionObject._hasError = False
        With CCollectionCosmeticPartlyTreatmentData._session
            Dim retVal As CCollectionCosmeticPartlyTreatmentData = Nothing
            Try
                ' With orderByField empty, the query is just SELECT * FROM the table. For example,
                ' "produkt" gives SELECT * FROM collection_kosmetik_teilbehandlung ORDER BY
                ' produkt, with the text inserted as given.
                .PrepareSelect(String.Format("SELECT * FROM {0}{1}", _tablename, IIf(orderByField <> "", " ORDER BY " & orderByField, "")))
                If (.ExecuteSelect) Then
                    liste = New Generic.List(Of CDbSessionObject)
                    ' Each Read moves to the next row, and a fresh object per row receives that
                    ' row's columns through readData.
                    Do While .Read
                        retVal = New CCollectionCosmeticPartlyTreatmentData()
                        retVal.readData(CCollectionCosmeticPartlyTreatmentData._session)
                        liste.Add(retVal)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                ' On an exception the select is aborted instead of finished, and the message is
                ' kept in the shared error fields. The partly filled list is emptied, so callers
                ' get an empty list together with _hasError.
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
                If (Not liste Is Nothing) Then liste.Clear()
            End Try
        End With
        Return liste
    End Function


    Public Shared Function retrieveListByRegion(ByVal regionId As Integer, _
                                         Optional ByVal orderByField As String = "") As Generic.List(Of CDbSessionObject)
        ' Unlike retrieveList, this starts as Nothing and stays so when ExecuteSelect returns
        ' False. Callers must therefore handle Nothing as well as an empty list.
        Dim liste As Generic.List(Of CDbSessionObject) = Nothing

        CDbSessionObject._hasError = False
        With CCollectionCosmeticPartlyTreatmentData._session
            Dim retVal As CCollectionCosmeticPartlyTreatmentData = Nothing
            Try
                .PrepareSelect(String.Format("SELECT * FROM {0} WHERE region_id=@p1{1}", _tablename, IIf(orderByField <> "", " ORDER BY " & orderByField, "")))
                ' Binds regionId to the single placeholder. OleDb binds parameters by position, so
                ' the name given to AddParam need not match @p1.
                .AddParam("regionId", regionId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If (.ExecuteSelect) Then
                    liste = New Generic.List(Of CDbSessionObject)
                    Do While .Read
                        retVal = New CCollectionCosmeticPartlyTreatmentData()
                        retVal.readData(CCollectionCosmeticPartlyTreatmentData._session)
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

    ' -----------------------------------------------------------
    ' UPDATE
    ' -----------------------------------------------------------
    Public Sub insert()
        hasError = False

        With session
            Try
                ' Descriptions longer than 255 characters are shortened in the field itself before
                ' writing; for example, a 300-character text keeps its first 255 characters.
                If (description.Length > 255) Then description = Left(description, 255)
                .PrepareSelect(String.Format("INSERT INTO {0} (region_id, technik_id, typ_id, beschreibung, produkt) VALUES (@p1, @p2, @p3, @p4, @p5)", tablename))
                ' The five AddParam calls follow the order of the column list and of @p1 to @p5.
                ' With positional binding, reordering either side would write values into the
                ' wrong columns.
                .AddParam("region_id", regionId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("technik_id", techniqueId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("typ_id", typId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produkt", product, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' The new row's id is read from the session after the INSERT and before
                ' FinishSelect, so this object can afterwards be passed to update or
                ' deleteInstance.
                id = .GetId
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    Public Sub update()
        hasError = False

        With session
            Try
                ' The placeholder names do not match the AddParam names. Only the order counts, so
                ' the id parameter must stay last to match the WHERE clause.
                .PrepareSelect(String.Format("UPDATE {0} SET region_id=@p2, technik_id=@p3, typ_id=@p4, beschreibung=@p5, produkt=@p6 WHERE id=@p30", tablename))
                .AddParam("region_id", regionId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("technik_id", techniqueId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("typ_id", typId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produkt", product, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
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
    ''' Delete the object from database.
    ''' </summary>
    ''' <param name="id">Primary Key</param>
    ''' <remarks>
    ''' Please change if ID is not the only primary key anymore.
    ''' </remarks>
    Public Shared Sub deleteInstance(ByVal id As Integer)
        ' Needs only the key, so it is shared; like the retrieve functions, it reports failure
        ' through the shared error flags on CDbSessionObject.
        CDbSessionObject._hasError = False
        With CCollectionCosmeticPartlyTreatmentData._session
            Try
                ' The table name is bracketed here, and the single id parameter is bound to @param
                ' by position.
                .PrepareSelect(String.Format("DELETE FROM [{0}] WHERE (id = @param)", CCollectionCosmeticPartlyTreatmentData._tablename))
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch myEx As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = myEx.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Builds a new partly treatment from this entry: the five fields are copied, it is linked to
    ''' parent through cosmeticTreatmentId and appended to parent.PartlyTreatments. This method
    ''' issues no database statement of its own.
    ''' </summary>
    Public Function CloneFavoriteAndCopyIntoTreatment(ByVal parent As CCosmeticTreatmentData) As CCosmeticPartlyTreatmentData
        Dim newTreatment = New CCosmeticPartlyTreatmentData()
        Me.AssignFromMe(newTreatment)
        newTreatment.cosmeticTreatmentId = parent.id
        parent.PartlyTreatments.Add(newTreatment)
        Return newTreatment
    End Function
End Class
