' Maps one row of the dienstleistung table onto a product object: it loads, inserts, updates and
' deletes that row through a CDbSession and exposes its columns as fields and through the
' string-keyed GetValue/SetValue pair. Instance methods go through the session property, which
' prefers a session handed in by ConnectToSession over the class-wide "service" session. The
' Shared list, remove and naming helpers always use the class-wide session. Reading a row fills
' the fields in readDataSingle, and readData and retrieveList then resolve the group name through
' CServiceGroupData while it is connected to the same session. Barcode lookups also try the
' 12/13-digit variant of a code.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

''' <summary>
''' Declares dienstleistung_typ_lu with column typ_id, the same pair that GetLookUpTables returns
''' first.
''' </summary>
<ExportInfo("", "dienstleistung_typ_lu", "typ_id")> _
Friend Class CServiceData
    Inherits CProductData

    ''' <summary>
    ''' Leaves every field at the defaults set by clear, so the id stays 0 until insert assigns one.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Clears first so that any column retrieve does not fill keeps its default, then loads the row
    ''' with this id through the inherited retrieve.
    ''' </summary>
    Public Sub New(_id As Int32)
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Builds an unsaved service in memory without touching the database. groupname stays empty
    ''' here and is loaded lazily from groupid on first read.
    ''' </summary>
    Public Sub New(_name As String, _groupid As Int32)
        clear()
        name = _name
        groupid = _groupid
    End Sub

    ''' <summary>
    ''' ESearchKind.byEAN searches interne_artikel_nr, and every other kind searches bnc_nummer with
    ''' the 12/13-digit variants. If no row matches, the object keeps the cleared defaults with id
    ''' 0.
    ''' </summary>
    Public Sub New(_code As String, getby As ESearchKind)
        clear()
        If getby = ESearchKind.byEAN Then
            retrieveByEAN(_code)
        Else
            retrieveByBarcode(_code)
        End If
    End Sub

    ''' <summary>
    ''' Maps each lookup table name to the dienstleistung column that refers to it: service groups
    ''' through typ_id and price lists through preisliste. A new dictionary is built on each call,
    ''' so callers may change it freely.
    ''' </summary>
    Public Overrides Function GetLookUpTables() As Dictionary(Of String, String)
        Dim result = New Dictionary(Of String, String)
        result("dienstleistung_typ_lu") = "typ_id"
        result("preisliste_lu") = "preisliste"
        Return result
    End Function

#Region "PublicMembers"
    ''' <summary>
    ''' Backing field of the ean property, stored in the interne_artikel_nr column.
    ''' </summary>
    Public _ean As String
    Public bnc As String
    ''' <summary>
    ''' Foreign key into the service group table (typ_id). SetValue keeps it in step with groupname.
    ''' </summary>
    Public groupid As Int32
    ''' <summary>
    ''' Cache for the group name. Empty means not yet loaded, so the groupname getter looks the
    ''' group up again.
    ''' </summary>
    Private _groupname As String
    Public name As String
    Public parallelPlanning As Boolean
    Public duration As Int32
    Public price As Decimal
    Public hairVariant As Int32
    ''' <summary>
    ''' A VAT code read from mwst_satz, not a rate. vatValue turns it into the rate.
    ''' </summary>
    Public vat As Int32
    Public _askForPrice As Boolean
    Public pricelist As Int32
    Public planserviceID As Int32
    Public targetGroup As Int32
    ''' <summary>
    ''' Nothing (the default Date) stands for no limit date, and GetValue reports that case as
    ''' Nothing.
    ''' </summary>
    Public limitDate As Date
    Public limitYN As Boolean
    Public bonusCredits As Int32
    Public serviceType As Int32
    ''' <summary>
    ''' Defaults to 1.0 in clear, not 0, so a cleared object has a neutral factor.
    ''' </summary>
    Public serviceFactor As Double
#End Region

#Region "Properties"
    ''' <summary>
    ''' Services are never stock goods, so the getter always returns False and assignments are
    ''' discarded. GetValue("isStockware") agrees.
    ''' </summary>
    Public Overrides Property onStock As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    Public Overrides Property askForPrice As Boolean
        Get
            Return _askForPrice
        End Get
        Set(ByVal value As Boolean)
            _askForPrice = value
        End Set
    End Property

    ''' <summary>
    ''' Always -1 for services, and the setter ignores the value. GetValue("stockAmount") returns
    ''' the same -1.
    ''' </summary>
    Public Overrides Property stockAmount As Integer
        Get
            Return -1
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property


    Public Overrides Property ean As String
        Get
            Return _ean
        End Get
        Set(ByVal value As String)
            _ean = value
        End Set
    End Property

    Public Overrides ReadOnly Property ProductKind() As EProductKind
        Get
            Return EProductKind.service
        End Get
    End Property

    ''' <summary>
    ''' Lazy load: on the first read with an empty cache it builds a CServiceGroupData for groupid
    ''' and keeps its name. If that name is itself empty, every later read queries again. Setting
    ''' the property only changes the cache and leaves groupid alone.
    ''' </summary>
    Public Property groupname As String
        Get
            If _groupname = "" Then
                Dim grp As New CServiceGroupData(groupid)
                _groupname = grp.name
            End If
            Return _groupname
        End Get
        Set(ByVal value As String)
            _groupname = value
        End Set
    End Property


    ''' <summary>
    ''' Runs CTaskPlanningData.retrieveList for this id on every access without caching, so hold on
    ''' to the result rather than reading the property in a loop.
    ''' </summary>
    Public ReadOnly Property taskPlanning As List(Of CTaskPlanningData)
        Get
            Return CTaskPlanningData.retrieveList(id, "")
        End Get
    End Property


    ''' <summary>
    ''' Resolves the vat code to its value through CVatBusinessLogic.LookupVAT on each call.
    ''' </summary>
    Public ReadOnly Property vatValue As Decimal
        Get
            Return CVatBusinessLogic.LookupVAT(vat)
        End Get
    End Property
#End Region

#Region "Overrides"

    ''' <summary>
    ''' Builds the plugin-interface CServiceData for the same id and copies the listed fields
    ''' across. serviceFactor, parallelPlanning and hairVariant are not set on the result.
    ''' </summary>
    Public Function transientClone() As SalonpilotPluginInterface.CServiceData
        Dim result As New SalonpilotPluginInterface.CServiceData(id)
        With result
            .ean = Me.ean
            .bnc = Me.bnc
            .groupid = Me.groupid
            .name = Me.name
            .duration = Me.duration
            .price = Me.price
            .vat = Me.vat
            .askForPrice = Me.askForPrice
            .pricelist = Me.pricelist
            .planserviceID = Me.planserviceID
            .targetGroup = Me.targetGroup
            .limitDate = Me.limitDate
            .limitYN = Me.limitYN
            .bonusCredits = Me.bonusCredits
            .serviceType = Me.serviceType
        End With
        Return result
    End Function


    ''' <summary>
    ''' Uses the parameterless constructor, so the copy keeps id 0 and an empty groupname cache.
    ''' Calling insert on it creates a new row instead of overwriting this one.
    ''' </summary>
    Public Overrides Function clone() As CDbSessionObject
        Dim result As New CServiceData
        With result
            .ean = Me.ean
            .bnc = Me.bnc
            .groupid = Me.groupid
            .name = Me.name
            .duration = Me.duration
            .price = Me.price
            .vat = Me.vat
            .askForPrice = Me.askForPrice
            .pricelist = Me.pricelist
            .planserviceID = Me.planserviceID
            .targetGroup = Me.targetGroup
            .limitDate = Me.limitDate
            .limitYN = Me.limitYN
            .bonusCredits = Me.bonusCredits
            .serviceType = Me.serviceType
            .serviceFactor = Me.serviceFactor
            .parallelPlanning = Me.parallelPlanning
            .hairVariant = Me.hairVariant
        End With
        Return result
    End Function


    ''' <summary>
    ''' Defines the defaults every constructor starts from: zero or empty for everything except
    ''' parallelPlanning (True) and serviceFactor (1.0). groupname is reset through its property,
    ''' which empties the cache so the next read reloads the group.
    ''' </summary>
    Public Overrides Sub clear()
        id = 0
        ean = ""
        bnc = ""
        groupid = 0
        groupname = ""
        name = ""
        parallelPlanning = True
        duration = 0
        price = 0
        hairVariant = 0
        vat = 0
        askForPrice = False
        pricelist = 0
        planserviceID = 0
        targetGroup = 0
        limitDate = Nothing
        limitYN = False
        bonusCredits = 0
        serviceType = 0
        serviceFactor = 1.0
    End Sub

    ''' <summary>
    ''' Accepts both the database column name and an English alias for most fields, but only German
    ''' keys for price, hairVariant and vat. Unknown names are ignored without error. Values are
    ''' converted by the implicit assignment conversion, so a value that does not fit the field type
    ''' throws here.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "id"
                Me.id = Me.id
            Case "interne_artikel_nr", "ean"
                ean = value
            Case "bnc_nummer", "barcode"
                bnc = value
            Case "bezeichnung", "name"
                name = value
            ' Setting a group by name resolves or creates the matching group row through
            ' GetGroupId, so importing an unknown group name inserts a new service group as a side
            ' effect.
            Case "typ_name", "groupname"
                groupname = value
                groupid = GetGroupId(value)
            ' Setting a group by id immediately loads the group so that groupname matches the new
            ' groupid.
            Case "typ_id", "groupid"
                groupid = value
                Dim _grp As New CServiceGroupData(groupid)
                groupname = _grp.name
            Case "parallelplanung_jn", "parallelplanning"
                parallelPlanning = GetBool(value)
            Case "dauer", "duration"
                duration = value
            Case "preis"
                price = value
            Case "haarvariante"
                hairVariant = value
            Case "mwst_satz"
                vat = value
            Case "preis_erfragen", "askForPrice"
                askForPrice = GetBool(value)
            Case "preisliste", "pricelist"
                pricelist = value
            Case "planservice_id", "planserviceID"
                planserviceID = value
            Case "zielgruppe", "target_group"
                targetGroup = value
            ' Goes through datum, so an empty or unparseable value becomes the default Date
            ' instead of throwing.
            Case "limit_datum", "limit_date"
                limitDate = datum(value)
            Case "limit_jn", "limit_yn"
                limitYN = GetBool(value)
            Case "bonus_credits"
                bonusCredits = value
            Case "service_typ"
                serviceType = value
            Case "service_factor"
                serviceFactor = value
        End Select
    End Sub

    ''' <summary>
    ''' Looks the group up by name. When none is found (id 0) it inserts a group with that name and
    ''' returns the new id. On the assumption that insert fills in the id, the result is 0 only if
    ''' both steps fail.
    ''' </summary>
    Private Function GetGroupId(value As String) As Int32
        Dim grp As New CServiceGroupData
        grp.name = value
        grp.retrieveByName()
        If grp.id = 0 Then
            grp.insert()
        End If
        Return grp.id
    End Function

    ''' <summary>
    ''' Converts to Date for limit_datum: Nothing, an empty string and anything CDate rejects all
    ''' yield the default Date, which the rest of the class treats as "no limit date".
    ''' </summary>
    Private Function datum(value As Object) As Date
        If value Is Nothing OrElse (value.GetType().Name = "String" AndAlso value = String.Empty) Then
            Return Nothing
        Else
            Try
                Return CDate(value)
            Catch
                Return Nothing
            End Try
        End If
    End Function

    ''' <summary>
    ''' Read side of the string-keyed access. Column names and aliases match SetValue for most
    ''' fields, plus read-only keys isStockware, stockAmount and name4Receipt. Any unknown name
    ''' returns Nothing instead of throwing.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "isStockware"
                Return False
            Case "stockAmount"
                Return -1
            Case "interne_artikel_nr", "ean"
                Return Me.ean
            Case "bnc_nummer", "barcode"
                Return Me.bnc
            Case "bezeichnung", "name"
                Return Me.name
            ' Always loads the group anew from groupid instead of using the groupname cache, so
            ' the result reflects the database even after groupname was set by hand.
            Case "typ_name", "groupname"
                Dim grp = New CServiceGroupData(groupid)
                Return grp.name
            Case "typ_id", "groupid"
                Return Me.groupid
            Case "parallelplanung_jn", "parallelplanning"
                Return parallelPlanning
            Case "preis", "price"
                Return Me.price
            Case "dauer", "duration"
                Return Me.duration
            Case "haarvariante"
                Return hairVariant
            Case "mwst_satz"
                Return Me.vat
            Case "preis_erfragen", "askForPrice"
                Return askForPrice
            Case "preisliste", "pricelist"
                Return pricelist
            Case "planservice_id"
                Return planserviceID
            Case "zielgruppe"
                Return targetGroup
            Case "limit_datum"
                ' Returns Nothing instead of the default Date when no limit date is set, so
                ' exporters can write an empty value.
                Return IIf(limitDate.Equals(Nothing), Nothing, limitDate)
            Case "limit_jn"
                Return limitYN
            Case "bonus_credits"
                Return bonusCredits
            Case "name4Receipt"
                Return Me.name
            Case "service_typ"
                Return serviceType
            Case "service_factor"
                Return serviceFactor
            Case Else
                Return Nothing
        End Select
    End Function


    ''' <summary>
    ''' Failure does not throw: the message lands in errMessage and hasError is set, so callers must
    ''' check hasError after the call. The session is opened with Begin and is always closed by
    ''' Finish in the Finally block, whether or not the insert succeeded.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                .Begin()
                'Check ob Barcode schon existiert
                If bnc <> "" AndAlso Me.existsBarcode(bnc) <> 0 Then
                    ' The duplicate-barcode check runs inside the same session. Its Throw is
                    ' caught below, which aborts the insert and reports this message through
                    ' errMessage.
                    Throw New Exception("Barcode existiert bereits")
                End If
                'EAN >> nur noch interne_artikel_nr verwenden
                .PrepareSelect("INSERT INTO dienstleistung (interne_artikel_nr, bnc_nummer, bezeichnung, typ_id, preis, mwst_satz, parallelplanung_jn, dauer, " & _
                               "haarvariante, preis_erfragen, preisliste,  planservice_id, zielgruppe, limit_datum, limit_jn, bonus_credits, service_typ, service_factor) " & _
                               "VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18)")
                ' An empty ean becomes a placeholder "<fehlt" + n + ">", where n = CInt(Rnd() *
                ' 50000) lies between 0 and 50000. For example, Rnd() = 0.25 gives "<fehlt12500>".
                If ean = "" Then ean = String.Format("<fehlt{0}>", CInt(Rnd() * 50000)) 'Eindeutige ean vergeben
                ' The parameters are added in the same order as the columns in the INSERT, so a
                ' new column needs its AddParam at the matching position.
                .AddParam("interne_artikel_nr", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bnc_nummer", bnc, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("typ_id", groupid, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mwst_satz", vat, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("parallelplanung_jn", parallelPlanning, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("dauer", duration, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("haarvariante", hairVariant, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis_erfragen", askForPrice, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preisliste", pricelist, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("planservice_id", planserviceID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("zielgruppe", targetGroup, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("limit_datum", limitDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("limit_jn", limitYN, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bonus_credits", bonusCredits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("service_typ", serviceType, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("service_factor", serviceFactor, DbType.Double, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' The new row's id is read back right after executing and before FinishSelect, so
                ' the object can be updated or removed afterwards.
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                .AbortSelect()
            Finally
                .Finish()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Fills only the row's own columns from the current reader row, with no group lookup. That
    ''' lets the list loaders call it inside a read loop without starting a second query on the same
    ''' session.
    ''' </summary>
    Public Sub readDataSingle(sess As CDbSession)
        With sess
            id = .Value("id", "Int32")
            ean = .Value("interne_artikel_nr", DbType.AnsiString)
            bnc = .Value("bnc_nummer", DbType.AnsiString)
            name = .Value("bezeichnung", DbType.AnsiString)
            groupid = .Value("typ_id", DbType.Int32)
            price = .Value("preis", DbType.Currency)
            vat = .Value("mwst_satz", DbType.Int32)
            parallelPlanning = .Value("parallelplanung_jn", DbType.Boolean)
            duration = .Value("dauer", DbType.Int32)
            hairVariant = .Value("haarvariante", DbType.Int32)
            askForPrice = .Value("preis_erfragen", DbType.Boolean)
            pricelist = .Value("preisliste", DbType.Int32)
            planserviceID = .Value("planservice_id", DbType.Int32)
            targetGroup = .Value("zielgruppe", DbType.Int32)
            limitDate = .Value("limit_datum", DbType.DateTime)
            limitYN = .Value("limit_jn", DbType.Boolean)
            bonusCredits = .Value("bonus_credits", DbType.Int32)
            serviceType = .Value("service_typ", DbType.Int32)
            serviceFactor = .Value("service_factor", DbType.Double)
        End With
    End Sub

    ''' <summary>
    ''' After the columns are read, CServiceGroupData is pointed at this object's session, the group
    ''' name is loaded through it, and the link is released again. The connection is class-wide, so
    ''' it must be undone before any other group lookup expects the default session.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As calrodex.CDbSession)
        With sess
            readDataSingle(sess)
            'Zugehörige Dienstleistungsgruppe
            Dim grp As CServiceGroupData
            CServiceGroupData.ConnectToSession(Me.session)
            grp = New CServiceGroupData(groupid)
            groupname = grp.name
            CServiceGroupData.DisconnectFromSession()
        End With
    End Sub

    ''' <summary>
    ''' Only the first matching row is read. When none matches, the fields stay as they were. Errors
    ''' go to errMessage/hasError, and hasError is not reset beforehand.
    ''' </summary>
    Public Sub retrieveByEAN(_ean As String)
        With session
            Try
                .PrepareSelect("SELECT * FROM dienstleistung WHERE (interne_artikel_nr=@p)")
                .AddParam("interne_artikel_nr", _ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    If .Read Then
                        Me.readData(session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Builds an alternative form of the code so EAN-13 and UPC-12 spellings match each other. For
    ''' example, "123456789012" also searches "0123456789012", and "0123456789012" also searches
    ''' "123456789012". Other lengths, and 13 digits not starting with 0, search only the exact
    ''' code.
    ''' </summary>
    Public Sub retrieveByBarcode(_bnc As String)
        Dim _bnc2 = ""
        If _bnc.Length = 12 Then
            _bnc2 = "0" & _bnc
        ElseIf _bnc.Length = 13 Then
            If Left(_bnc, 1) = "0" Then
                _bnc2 = Right(_bnc, 12)
            End If
        End If
        With session
            Try
                If _bnc2 = "" Then
                    .PrepareSelect("SELECT * FROM dienstleistung WHERE (bnc_nummer = @p)")
                    .AddParam("bnc_nummer", _bnc, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                Else
                    .PrepareSelect("SELECT * FROM dienstleistung WHERE (bnc_nummer = @p1) or (bnc_nummer=@p2)")
                    .AddParam("bnc_nummer", _bnc, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("bnc_nummer2", _bnc2, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect() Then
                    If .Read Then
                        ' Only the first matching row is loaded, even when both variants match
                        ' different services.
                        Me.readData(session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
    End Sub


    ''' <summary>
    ''' Returns the id of the first row whose bnc_nummer matches the code or its 12/13-digit
    ''' variant. It returns 0 when nothing is read or the query fails, and insert relies on 0
    ''' meaning "free".
    ''' </summary>
    Public Function existsBarcode(_bnc As String) As Int32
        Dim _bnc2 = ""
        Dim _id As Int32 = 0
        If _bnc.Length = 12 Then
            _bnc2 = "0" & _bnc
        ElseIf _bnc.Length = 13 Then
            If Left(_bnc, 1) = "0" Then
                _bnc2 = Right(_bnc, 12)
            End If
        End If
        With session
            Try
                If _bnc2 = "" Then
                    .PrepareSelect("SELECT id FROM dienstleistung WHERE (bnc_nummer = @p)")
                    .AddParam("bnc_nummer", _bnc, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                Else
                    .PrepareSelect("SELECT id FROM dienstleistung WHERE (bnc_nummer = @p1) or (bnc_nummer=@p2)")
                    .AddParam("bnc_nummer", _bnc, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("bnc_nummer2", _bnc2, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect() Then
                    .Read()
                    _id = .Value("id", DbType.Int32)
                End If
                .FinishSelect()
            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
        Return _id
    End Function

    ''' <summary>
    ''' Finds a bezeichnung not yet used in dienstleistung by appending a counter. For example, if
    ''' "Cut" exists, the query reruns for "Cut 1", then "Cut 2", and so on. The first candidate for
    ''' which ExecuteSelect reports False is returned. The result is "" if an exception occurs.
    ''' </summary>
    Public Shared Function getUniqueName(_name As String) As String
        Dim result As String = ""
        Dim kount As Int32 = 0
        Dim newname As String = _name
        With _session
            Try
                .PrepareSelect("SELECT id FROM dienstleistung WHERE (bezeichnung = @p)")
                .AddParam("bezeichnung", _name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                Do While result = ""
                    If .ExecuteSelect Then
                        If .Read Then
                            kount += 1
                            newname = _name & " " & kount.ToString()
                        End If
                        ' Before the same command is rerun with the next candidate, the reader is
                        ' closed and the old parameter is replaced.
                        .dataReader.Close()
                        .clearParameters()
                        .AddParam("bezeichnung", newname, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                    Else
                        result = newname
                    End If
                Loop
                .FinishSelect()
            Catch ex As Exception
                _errMessage = ex.Message
                _hasError = True
                .AbortSelect()
            End Try
        End With
        Return result
    End Function

    ''' <summary>
    ''' Returns the ORDER BY text only if it consists of word characters, whitespace, commas, dots
    ''' and square brackets. For example, "bezeichnung, preis" passes, while "preis)" or Nothing
    ''' gives "", which leaves the query unsorted.
    ''' </summary>
    Private Shared Function SafeOrderBy(orderByField As String) As String
        If orderByField Is Nothing OrElse Not Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]*$") Then Return ""
        Return orderByField
    End Function

    ''' <summary>
    ''' Loads every service, ordered by the vetted orderByField if one is given. It returns Nothing
    ''' if the select yields no reader, and on an exception it returns an emptied list, with
    ''' _errMessage and _hasError set.
    ''' </summary>
    Public Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim lst As List(Of CDbSessionObject) = Nothing
        _hasError = False
        orderByField = SafeOrderBy(orderByField)
        With _session
            ' CServiceGroupData shares this class's session for the group lookups below. The link
            ' is released after the Try block even when the query failed.
            CServiceGroupData.ConnectToSession(_session)
            Dim sobj As CServiceData = Nothing
            Try
                .PrepareSelect("SELECT * FROM dienstleistung" + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    'Liste initiieren
                    lst = New List(Of CDbSessionObject)
                    'Solange lesen bis alle Datensätze gefunden wurden.
                    While .Read()
                        sobj = New CServiceData
                        sobj.readDataSingle(_session)
                        lst.Add(sobj)
                    End While
                    'get Groupnames
                    For Each sobj In lst
                        Dim _grp = New CServiceGroupData(sobj.groupid)
                        sobj.groupname = _grp.name
                    Next
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If lst IsNot Nothing Then lst.Clear()
            End Try
            CServiceGroupData.DisconnectFromSession()
        End With
        Return lst
    End Function

    ''' <summary>
    ''' Returns the services of one group, restricted to one price list when pricelist is above 0.
    ''' groupname is not filled here, so each item loads its group lazily on first access. As in
    ''' retrieveList, the result is Nothing without a reader and an emptied list on an exception.
    ''' </summary>
    Public Shared Function retrieveListByGroup(_groupId As Int32, Optional pricelist As Int32 = 0, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim lst As List(Of CDbSessionObject) = Nothing
        ' Zugeordnete Dienstleistungskategorie holen
        Dim _grp As New CServiceGroupData(_groupId)
        _hasError = False
        orderByField = SafeOrderBy(orderByField)
        With _session
            Dim sobj As CServiceData = Nothing
            Try
                If pricelist > 0 Then
                    .PrepareSelect("SELECT * FROM dienstleistung WHERE (typ_id = @p1) AND (preisliste=@p2)" + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                    .AddParam("typ_id", _groupId, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("preisliste", pricelist, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                Else
                    .PrepareSelect("SELECT * FROM dienstleistung WHERE (typ_id = @p)" + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                    .AddParam("typ_id", _groupId, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect Then
                    lst = New List(Of CDbSessionObject)
                    'Solange lesen bis alle Datensätze gefunden wurden.
                    Do While .Read
                        sobj = New CServiceData
                        sobj.readDataSingle(_session)
                        lst.Add(sobj)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If lst IsNot Nothing Then lst.Clear()
            End Try
        End With
        Return lst
    End Function

    ''' <summary>
    ''' With preserveServiceGroup the typ_id clause and its parameter are both left out, so the
    ''' stored group stays unchanged. The AddParam sequence must stay in the same order as the SET
    ''' placeholders, with the id for WHERE last.
    ''' </summary>
    Public Sub update(Optional preserveServiceGroup As Boolean = False)
        Dim cmd = ""
        hasError = False
        With session
            Try

                cmd = ("UPDATE dienstleistung SET interne_artikel_nr =@p0, bnc_nummer=@p1, bezeichnung=@p2, ")
                If Not preserveServiceGroup Then
                    cmd += ("typ_id=@p3, ")
                End If
                cmd += ("preis=@p4, mwst_satz=@p5, parallelplanung_jn=@p6, dauer=@p7, haarvariante=@p8, preis_erfragen=@p9, preisliste=@p10, zielgruppe=@p11, planservice_id=@p12, limit_datum=@p13, limit_jn=@p14, bonus_credits=@p15, service_typ=@p16, service_factor=@p17 WHERE (id=@p99)")
                .PrepareSelect(cmd)
                .AddParam("interne_artikel_nr", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bnc_nummer", bnc, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If Not preserveServiceGroup Then
                    .AddParam("typ_id", groupid, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                .AddParam("preis", price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mwst_satz", vat, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("parallelplanung_jn", parallelPlanning, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("dauer", duration, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("haarvariante", hairVariant, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis_erfragen", askForPrice, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preisliste", pricelist, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("zielgruppe", targetGroup, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("planservice_id", planserviceID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("limit_datum", limitDate, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("limit_jn", limitYN, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bonus_credits", bonusCredits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("service_typ", serviceType, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("service_factor", serviceFactor, DbType.Double, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", Me.id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Deletes the row with this id through the class-wide session, not a connected one. Failure is
    ''' reported through _hasError and _errMessage and is not thrown.
    ''' </summary>
    Public Shared Sub remove(_id As Int32)
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM dienstleistung WHERE id=@p1")
                .AddParam("id", _id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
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
    ''' Deletes every row in dienstleistung without any condition. It uses the same error reporting
    ''' as remove.
    ''' </summary>
    Public Shared Sub removeAll()
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM dienstleistung")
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
    ''' Builds the prefix "40" + "99" + groupid padded to 3 digits + id padded to 5 digits. For
    ''' example, groupid 7 and id 42 give "409900700042", which CBarCode turns into the EAN-13
    ''' stored in bnc. A groupid above 999 or an id above 99999 makes the prefix longer than 12
    ''' characters. Call it after insert, since id is 0 before.
    ''' </summary>
    Public Sub generateBarcode()
        Dim _bnc = bnc
        Dim _kuerzel = "40" 'Dienstleistung
        Dim _grp As String = Format(groupid, "000")
        Dim _art As String = Format(id, "00000")
        Dim _prefix As String
        Dim _code As String

        _prefix = String.Format("{0}99{1}{2}", _kuerzel, _grp, _art)

        Dim bc As New CBarCode(_prefix)
        _code = bc.generateEAN13()

        If _bnc <> _code Then
            bnc = _code
        End If
    End Sub

#End Region

#Region "Implementation"
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return "dienstleistung"
        End Get
    End Property

    ''' <summary>
    ''' Instance queries use the session passed to ConnectToSession while one is set, and the
    ''' class-wide "service" session otherwise.
    ''' </summary>
    Protected Overrides ReadOnly Property session As calrodex.CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Reading groupname here can trigger a database lookup. The price is formatted as currency in
    ''' the current culture.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("{0}  -  {1}  - {2:c}", groupname, name, price)
    End Function

    ''' <summary>
    ''' Class-wide, so one ConnectToSession call redirects the instance queries of every
    ''' CServiceData object until DisconnectFromSession.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As New CDbSession("service")
    ''' <summary>
    ''' Callers must pair this with DisconnectFromSession. Otherwise later instance queries keep
    ''' using a session that may already be closed.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub


End Class
