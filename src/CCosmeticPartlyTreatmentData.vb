' Maps rows holding a parent treatment id, region, technique and type ids, a description and a
' product onto objects, and reads and writes them through a CDbSession. Shared members choose the
' session: one passed to ConnectToSession wins, otherwise a default session created with the class
' is used. Every statement follows the same sequence: PrepareSelect, AddParam calls,
' ExecuteSelect, FinishSelect, with AbortSelect in the Catch block. Failures are not rethrown.
' They are recorded in hasError and errMessage for instance calls, or in the shared _hasError and
' _errMessage for shared calls. Rows can be listed whole or by parent, deleted singly or per
' parent, and cloned under another parent.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Public Class CCosmeticPartlyTreatmentData
    Inherits CDbSessionObject

    Public cosmeticTreatmentId As Integer
    Public regionId As Integer
    Public techniqueId As Integer
    Public typId As Integer
    Public description As String
    Public product As String

    ''' <summary>
    ''' Because this is Shared, one connected session serves every instance and shared call of the
    ''' class until DisconnectFromSession sets it back to Nothing.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "kosmetik_teilbehandlung"

    ''' <summary>
    ''' Fallback session, built once when the class is first used and returned whenever no session
    ''' is connected.
    ''' </summary>
    Protected Shared __session As New CDbSession("kunde")

    ''' <summary>
    ''' ByRef is not needed here, since only the reference is stored and the caller's variable is
    ''' never reassigned.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Evaluated on every access, so calls made after ConnectToSession or DisconnectFromSession
    ''' switch sessions at once.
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

    ''' <summary>
    ''' Instances carry no session of their own and always defer to the shared choice, so objects
    ''' created before a connect also use the connected session.
    ''' </summary>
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

#Region "Properties"
    ''' <summary>
    ''' Resolves the numeric typId to text through the session's lookup table; the database is
    ''' queried on each read of the property.
    ''' </summary>
    Public ReadOnly Property typAsString() As String
        Get
            Return session.GetLookup("kosmetiktyp_lu", typId)
        End Get
    End Property

    Public ReadOnly Property techniqueAsString() As String
        Get
            Return session.GetLookup("kosmetiktechnik_lu", techniqueId)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' clear resets only the six data fields and leaves the inherited id alone.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

    Public Overrides Sub clear()
        cosmeticTreatmentId = 0
        regionId = 0
        techniqueId = 0
        typId = 0
        description = ""
        product = ""

    End Sub

    ''' <summary>
    ''' The id is assigned before retrieve() runs, so the inherited load sees the requested key
    ''' rather than a leftover value.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Reads the session's current row; retrieveList calls this once after each successful Read, so
    ''' it must not advance the reader itself.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = CInt(.Value("id", DbType.Int32))

            cosmeticTreatmentId = CInt(.Value("kosmetik_behandlung_id", DbType.Int32))
            regionId = CInt(.Value("region_id", DbType.Int32))
            techniqueId = CInt(.Value("technik_id", DbType.Int32))
            typId = CInt(.Value("typ_id", DbType.Int32))
            description = CStr(.Value("beschreibung", DbType.AnsiString))
            product = CStr(.Value("produkt", DbType.AnsiString))

        End With
    End Sub

    ''' <summary>
    ''' Accepts either the column name or the alias, so "typ_id" and "typId" both set typId. Unknown
    ''' names are silently ignored. id cannot be set here. CInt throws on input that cannot be
    ''' converted.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        Select Case fieldName
            Case "kosmetik_behandlung_id", "cosmeticTreatmentId" : cosmeticTreatmentId = CInt(_value)
            Case "region_id", "regionId" : regionId = CInt(_value)
            Case "technik_id", "techniqueId" : techniqueId = CInt(_value)
            Case "typ_id", "typId" : typId = CInt(_value)
            Case "beschreibung", "remark" : description = CStr(_value)
            Case "produkt", "product" : product = CStr(_value)
        End Select
    End Sub

    ''' <summary>
    ''' Unlike SetValue, this also answers "id". Any name not listed returns Nothing rather than
    ''' raising an error.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id" : Return id
            Case "kosmetik_behandlung_id", "cosmeticTreatmentId" : Return cosmeticTreatmentId
            Case "region_id", "regionId" : Return regionId
            Case "technik_id", "techniqueId" : Return techniqueId
            Case "typ_id", "typId" : Return typId
            Case "beschreibung", "remark" : Return description
            Case "produkt", "product" : Return product
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Whitelists letters, digits, underscore, brackets, dots, commas and spaces, because the value
    ''' is concatenated into SQL rather than passed as a parameter. "typ_id DESC, region_id" passes
    ''' unchanged. "typ_id;" returns "", so the query runs unsorted.
    ''' </summary>
    Private Shared Function SafeOrderBy(ByVal orderByField As String) As String
        If orderByField Is Nothing Then Return ""
        If Not Regex.IsMatch(orderByField, "^[\w\[\]\., ]*$") Then Return ""
        Return orderByField
    End Function

    ''' <summary>
    ''' Returns Nothing if ExecuteSelect reports false, or if an exception occurs before the list
    ''' exists. An exception after that point yields an empty list. Callers should therefore check
    ''' both the shared _hasError and Nothing.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim result As List(Of CDbSessionObject) = Nothing
        CDbSessionObject._hasError = False

        Dim mySession As CDbSession = _session
        Dim data As CCosmeticPartlyTreatmentData = Nothing
        Try
            Dim orderBy As String = SafeOrderBy(orderByField)

            ' With orderByField "region_id" this produces "SELECT * FROM kosmetik_teilbehandlung
            ' ORDER BY region_id". An empty or rejected value drops the ORDER BY clause entirely.
            mySession.PrepareSelect(String.Format("SELECT * FROM {0}{1}", _
                                                  _tablename, _
                                                  IIf(orderBy <> "", " ORDER BY " & orderBy, "")))
            If mySession.ExecuteSelect Then
                result = New List(Of CDbSessionObject)
                Do While mySession.Read
                    data = New CCosmeticPartlyTreatmentData()
                    ' _session resolves to the same session mySession holds, so readData sees the
                    ' row Read just advanced to.
                    data.readData(_session)
                    result.Add(data)
                Loop
            End If
            mySession.FinishSelect()
        Catch ex As Exception
            mySession.AbortSelect()

            CDbSessionObject._hasError = True
            CDbSessionObject._errMessage = ex.Message
            If result IsNot Nothing Then result.Clear()
        End Try

        mySession = Nothing

        Return result
    End Function

    ''' <summary>
    ''' Same flow as the unfiltered overload, but restricted to the children of one parent
    ''' treatment.
    ''' </summary>
    Public Shared Function retrieveList(ByVal cosmeticTreatmentId As Integer, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim result As List(Of CDbSessionObject) = Nothing
        CDbSessionObject._hasError = False

        Dim mySession As CDbSession = _session
        Dim data As CCosmeticPartlyTreatmentData = Nothing
        Try
            Dim orderBy As String = SafeOrderBy(orderByField)

            mySession.PrepareSelect(String.Format("SELECT * FROM {0} WHERE kosmetik_behandlung_id=@p1{1}", _
                                                  _tablename, _
                                                  IIf(orderBy <> "", " ORDER BY " & orderBy, "")))

            ' The single parameter fills the @p1 placeholder with the parent id.
            mySession.AddParam("kosmetik_behandlung_id", cosmeticTreatmentId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            If mySession.ExecuteSelect Then
                result = New List(Of CDbSessionObject)
                Do While mySession.Read
                    data = New CCosmeticPartlyTreatmentData()
                    data.readData(_session)
                    result.Add(data)
                Loop
            End If
            mySession.FinishSelect()
        Catch ex As Exception
            mySession.AbortSelect()

            CDbSessionObject._hasError = True
            CDbSessionObject._errMessage = ex.Message
            If result IsNot Nothing Then result.Clear()
        End Try

        mySession = Nothing

        Return result
    End Function

    Public Sub insert()
        hasError = False
        Dim mySession As CDbSession = session
        Try
            ' The description is shortened in place to at most 255 characters, so the object keeps
            ' the truncated text after the insert.
            If description.Length > 255 Then description = Strings.Left(description, 255)
            mySession.PrepareSelect(String.Format("INSERT INTO {0} (kosmetik_behandlung_id, region_id, technik_id, typ_id, beschreibung, produkt) " & _
                                                  "VALUES (@p1, @p2, @p3, @p4, @p5, @p6)", _
                                                  tablename))

            ' Parameters are added in the same order as the @p1 to @p6 placeholders in the
            ' statement.
            mySession.AddParam("kosmetik_behandlung_id", cosmeticTreatmentId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.AddParam("region_id", regionId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.AddParam("technik_id", techniqueId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.AddParam("typ_id", typId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.AddParam("produkt", product, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' ExecuteSelect is also used for non-query statements; its result is ignored here.
            mySession.ExecuteSelect()

            ' The generated key is read from the still-open statement before FinishSelect, and it
            ' becomes this object's id for later update calls.
            id = mySession.GetId()

            mySession.FinishSelect()

        Catch ex As Exception
            mySession.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try

        mySession = Nothing
    End Sub

    ''' <summary>
    ''' Overwrites all six data columns of the row whose key equals the current id, so the id must
    ''' already be set by insert, retrieve or New(_id).
    ''' </summary>
    Public Sub update()
        hasError = False
        Dim mySession As CDbSession = session
        Try

            mySession.PrepareSelect(String.Format("UPDATE {0} SET kosmetik_behandlung_id=@p1, region_id=@p2, technik_id=@p3, typ_id=@p4, beschreibung=@p5, produkt=@p6 " & _
                                                  "WHERE id=@p30", _
                                     tablename))

            mySession.AddParam("kosmetik_behandlung_id", cosmeticTreatmentId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.AddParam("region_id", regionId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.AddParam("technik_id", techniqueId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.AddParam("typ_id", typId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.AddParam("produkt", product, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' The key parameter comes last, after the six SET values, matching the placement of
            ' the WHERE placeholder in the statement.
            mySession.AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.ExecuteSelect()

            mySession.FinishSelect()
        Catch ex As Exception
            mySession.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try

        mySession = Nothing
    End Sub

    ''' <summary>
    ''' Shared, so it takes only a key and reports failure through the shared _hasError rather than
    ''' an instance's hasError.
    ''' </summary>
    Public Shared Sub deleteInstance(ByVal id As Integer)
        CDbSessionObject._hasError = False
        Dim mySession As CDbSession = _session
        Try

            mySession.PrepareSelect(String.Format("DELETE FROM [{0}] WHERE (id = @param)", _tablename))

            mySession.AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.ExecuteSelect()

            mySession.FinishSelect()
        Catch ex As Exception
            mySession.AbortSelect()

            CDbSessionObject._hasError = True
            CDbSessionObject._errMessage = ex.Message
        End Try

        mySession = Nothing
    End Sub

    ''' <summary>
    ''' Deletes every row whose parent treatment id equals parentId in a single statement, for
    ''' example when the parent treatment is removed.
    ''' </summary>
    Public Shared Sub RemoveChildren(ByVal parentId As Integer)
        CDbSessionObject._hasError = False
        Dim mySession As CDbSession = _session
        Try

            mySession.PrepareSelect(String.Format("DELETE FROM [{0}] WHERE (kosmetik_behandlung_id = @param)", _tablename))

            mySession.AddParam("kosmetik_behandlung_id", parentId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
            mySession.ExecuteSelect()

            mySession.FinishSelect()
        Catch ex As Exception
            mySession.AbortSelect()

            CDbSessionObject._hasError = True
            CDbSessionObject._errMessage = ex.Message
        End Try

        mySession = Nothing
    End Sub


    ''' <summary>
    ''' Copies the four descriptive fields, but not the inherited id, and sets the parent id to 0. A
    ''' subsequent insert therefore creates a new row rather than touching the source row.
    ''' </summary>
    Public Overrides Function clone() As CDbSessionObject
        Dim result = New CCosmeticPartlyTreatmentData()
        With result
            .cosmeticTreatmentId = 0    ' wird vor dem insert ausgefüllt
            .regionId = regionId
            .techniqueId = techniqueId
            .typId = typId
            .description = description
            .product = product
        End With

        Return result
    End Function

    ''' <summary>
    ''' Builds on the parameterless clone and then sets the parent; clone(42) yields a copy whose
    ''' cosmeticTreatmentId is 42, ready for insert under that parent.
    ''' </summary>
    Public Overloads Function clone(ByVal parentId As Integer) As CDbSessionObject
        Dim result = CType(clone(), CCosmeticPartlyTreatmentData)
        result.cosmeticTreatmentId = parentId
        Return result
    End Function
End Class
