' Maps rows of the artikel table onto an article object and back, and converts articles to and
' from the plugin import type. Single records are loaded through the instance retrieve methods and
' written with insert and update. Lists, deletes, export and stock lookups are shared methods that
' always run on the class's own shared session. Import runs through Assign or SetValue, which
' resolve manufacturer, distributor and group names to ids and may create missing entries unless
' the call is only a check. Shared import state, the group-name mapping and the remembered VAT
' choice, lasts across articles until it is reset.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports SalonpilotPluginInterface 'CArticleImportData

Public Class CArticleData
    Inherits CProductData

#Region "Nested Class and Enums"
    ''' <summary>
    ''' Values are stored in the artikeltyp column as integers 1 to 4. A value of 0 means no type
    ''' was set, which is what clear leaves behind.
    ''' </summary>
    Public Enum EArticleType
        sale = 1
        cabinet = 2
        transitItem = 3
        sample = 4
    End Enum

#End Region

#Region "Properties"
    ''' <summary>
    ''' Raw stock-keeping flag as stored in the lagerhaltung column. The onStock property hides it
    ''' whenever the shared StockManagement switch is off.
    ''' </summary>
    Private _onStock As Boolean
    ''' <summary>
    ''' While another object's session is attached here, the session property returns it in place of
    ''' the shared one. This lets a caller run article lookups inside its own open session.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As New CDbSession("artikel")
    ''' <summary>
    ''' A process-wide switch. When it is False, onStock reads as False for every article and
    ''' InOutGoodsMovement changes nothing, but the stored flag itself is left alone.
    ''' </summary>
    Public Shared StockManagement As Boolean = True 'Lagervewaltung

    ''' <summary>
    ''' Must be paired with DisconnectFromSession. Until then, every instance method of this class
    ''' uses the given session instead of the shared one.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property tablename As String 'Name der zugehörigen Tabelle
        Get
            Return "artikel"
        End Get
    End Property
    ''' <summary>
    ''' Instance queries run on the connected session if one is set, otherwise on the shared one.
    ''' The shared list, delete and stock methods use _session directly and ignore the connected
    ''' one.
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

    Public Overrides Property ean As String
    Public Property orderNo As String
    Public Property bnc As String
    Public Property name As String
    Public Property manufacturer As Integer
    Public Property distributor As Integer
    Public Property entity As String
    Public Property pricePurchase As Decimal
    Public Property price As Decimal
    Public Overrides Property stockAmount As Integer
    Public Property minStockAmount As Integer
    Public Property articletype As EArticleType
    'Warengruppe
    Public Property groupid As Integer
    Public Property groupname As String
    Public Property vat As Decimal
    Public Property sellingEntity As Integer
    Public Property amountOrdered As Integer
    Public Overrides Property askForPrice As Boolean
    Public Property foto As String
    Public Property bonusCredits As Integer
    Public Property classification As String
    Public Property bundle As Integer      ' Anzahl Einheiten, die von dem Artikel verkauft werden müssen.=gebinde

    ''' <summary>
    ''' Byte view of articletype for code that stores the type as a byte. A value outside 1 to 4 is
    ''' still cast to the enum without any check.
    ''' </summary>
    Public Property articletypeByte() As Byte
        Get
            Return CType(articletype, Byte)
        End Get
        Set(ByVal value As Byte)
            articletype = CType(value, EArticleType)
        End Set
    End Property
#End Region

#Region "Lebenszyklusmethoden"
    ''' <summary>
    ''' Empty article with the defaults from clear, including a bundle of 1 and stock keeping on.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' Loads the row with this id through the inherited retrieve. If the load fails, the defaults
    ''' set by clear remain.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub
    ''' <summary>
    ''' Creates an unsaved article in memory only; call insert to store it.
    ''' </summary>
    Public Sub New(ByVal _name As String, ByVal _groupid As Integer)
        clear()
        name = _name
        groupid = _groupid
    End Sub
    ''' <summary>
    ''' Looks up the article by its ean or by its bnc value, depending on getby. If no row is found,
    ''' the fields keep their type defaults, because clear is not called on this path.
    ''' </summary>
    Public Sub New(ByVal _code As String, ByVal getby As ESearchKind)
        If getby = ESearchKind.byEAN Then
            retrieveByEAN(_code)
        Else
            retrieveByBarcode(_code)
        End If
    End Sub

#End Region

#Region "Variables"
    ''' <summary>
    ''' Resets every field to its neutral value. Callers rely on bundle being 1 and _onStock being
    ''' True before an import fills in values.
    ''' </summary>
    Public Overrides Sub clear()
        id = 0
        ean = ""
        orderNo = ""
        bnc = ""
        name = ""
        manufacturer = 0
        distributor = 0
        entity = ""
        pricePurchase = 0
        price = 0
        stockAmount = 0
        minStockAmount = 0
        ' Assigning Nothing to the enum sets it to 0, which matches none of the named types.
        articletype = Nothing
        groupid = 0
        vat = 0
        sellingEntity = 0
        amountOrdered = 0
        _onStock = True
        askForPrice = False
        foto = ""
        bonusCredits = 0
        classification = ""
        bundle = 1
    End Sub

    'Hilfsvariablen für den Import, um Fehlerbehandlung ala Endanwender abzubilden
    Private Shared ArtGroupDict As Dictionary(Of String, String)
    ''' <summary>
    ''' Call before an import run. The dictionary then holds the replacement group names the user
    ''' picks for unknown groups, so each unknown name is asked about only once per run.
    ''' </summary>
    Friend Shared Sub InitImportArtGroupDict()
        If ArtGroupDict Is Nothing Then
            ArtGroupDict = New Dictionary(Of String, String)
        End If
    End Sub
    ''' <summary>
    ''' Call when the import ends, so the next run asks the user about unknown groups again.
    ''' </summary>
    Friend Shared Sub FinishImportArtGroupDict()
        If ArtGroupDict IsNot Nothing Then
            ArtGroupDict.Clear()
            ArtGroupDict = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Holds -1 until the user has picked a VAT set in reassignVAT. Every later call reuses that
    ''' choice until resetVATSetForImport is called.
    ''' </summary>
    Private Shared rememberedVATChange As Integer = -1
    Public Shared Sub resetVATSetForImport()
        rememberedVATChange = -1
    End Sub
#End Region

    'Wandeln von Artikel --> Import-Klasse für Plugins
    ''' <summary>
    ''' Als voll gefüllte transiente Fake-Instanz der Klasse CArticleImportData können alle Daten dieses Artikels
    ''' übernommen werden.
    ''' </summary>
    ''' <remarks></remarks>
    Public Function transientClone() As SalonpilotPluginInterface.CArticleImportData
        ' Manufacturer and distributor ids are turned into names here, so the plugin object
        ' carries names. Assign turns them back into ids, creating entries if needed.
        Dim importValue As New SalonpilotPluginInterface.CArticleImportData
        With importValue
            .bnc = bnc
            .ean = ean
            .orderNo = orderNo
            .bnc = bnc
            .name = name
            .manufacturer = GetManufacturerName(manufacturer)
            .distributor = GetDistributorName(distributor)
            .entity = entity
            .pricePurchase = pricePurchase
            .price = price
            .vat = vat
            .classification = classification
            .photo = foto
            .articletype = articletype
        End With
        Return importValue
    End Function

    ''' <summary>
    ''' Sind die Artikeldaten in einer transienten Fake-Instanz der Klasse CArticleImportData aus einem Import-Plugin
    ''' aufbereitet worden, kann diese Fake-Instanz CArticleImportData mit Hilfe dieser Funktion die eigenen Daten einfügen.
    ''' </summary>
    ''' <remarks>Alle Überschreibungen, die Umsortierung, das Errechnen von neuen Werten oder das Zusammenfügen aus
    ''' unterschiedlichen Feldern innerhalb der importierten Daten sind hier vorzunehmen.
    ''' </remarks>
    Public Sub Assign(ByVal dat As CArticleImportData, ByVal onlyCheck As Boolean)
        ' Text fields are overwritten only when the import supplies a non-empty value, so blank
        ' import columns keep the current data. Both prices are always taken over, even when they
        ' are 0.
        With dat
            If .ean <> "" Then ean = .ean
            If .orderNo <> "" Then orderNo = .orderNo
            If .bnc <> "" Then bnc = .bnc
            If .name <> "" Then name = .name
            If .manufacturer <> "" Then
                ' The first lookup honours onlyCheck, and the second call runs only outside a check
                ' run, so an unknown manufacturer is not created in a check run.
                manufacturer = GetManufacturerId(.manufacturer, onlyCheck)
                If manufacturer = 0 AndAlso Not onlyCheck Then manufacturer = GetManufacturerId(.manufacturer)
            End If
            ' This uses the same two-step lookup as the manufacturer, so an unknown distributor is
            ' not created in a check run.
            If .distributor <> "" Then
                distributor = GetDistributorId(.distributor, onlyCheck)
                If distributor = 0 AndAlso Not onlyCheck Then distributor = GetDistributorId(.distributor)
            End If
            If .entity <> "" Then entity = .entity
            pricePurchase = .pricePurchase
            price = .price
            ' An import type of 0 leaves the current type unchanged.
            If .articletype <> Nothing Then articletype = CType(.articletype, EArticleType)
            ' Checked after the type is resolved, so a cabinet article whose price is 0 is marked
            ' to have its price asked for at sale time.
            If price = 0 AndAlso articletype = EArticleType.cabinet Then askForPrice = True
            ' Sample articles are set to no stock keeping, but only in a real import run, so a
            ' check run does not change the flag.
            If articletype = EArticleType.sample And Not onlyCheck Then _onStock = False
            ' The group is resolved when the import names one, or when the article has no group
            ' name yet.
            If .groupname <> "" OrElse groupname = "" Then
                ' In a real run, GetGroupId creates a missing group, so groupid is normally
                ' nonzero afterwards. In a check run, groupid keeps its earlier value, so the
                ' block below can run.
                If Not onlyCheck Then groupid = GetGroupId(.groupname, onlyCheck)
                If groupid = 0 Then
                    'Ggf Gruppe auf fertigen Bestand umbiegen?
                    Try
                        ' The dictionary indexer throws when the name has not been mapped yet.
                        ' That sends control to the Catch, which asks the user what to do.
                        Dim transformedGroupname As String = ArtGroupDict(.groupname)
                        groupid = GetGroupId(transformedGroupname, onlyCheck)
                        If groupid = 0 Then
                            ' A mapped name that no longer exists as a group falls back to "Ohne
                            ' Zuordnung". That group is created if it is missing, because this
                            ' call does not pass onlyCheck.
                            groupid = GetGroupId("Ohne Zuordnung")
                        End If
                    Catch ex As Exception
                        'Benutzerentscheidung
                        Dim msg As String = String.Format("Produkt: {2}{0}Die Warengruppe {1} ist noch nicht angelegt.{0} Bitte geben Sie an, wie salonpilot verfahren soll", vbNewLine, .groupname, .name)
                        ' The dialog answer decides how far the choice reaches. OK stores the
                        ' mapping for every later article with the same import group name, Yes
                        ' applies the chosen group only to this article, and any other answer
                        ' leaves groupid unchanged.
                        Using dlg As New DlgArticleGroupAssignOnImport(msg, .groupname)
                            'Welchen Gruppennamen soll salonpilot stattdessen verwenden?
                            Select Case dlg.ShowDialog
                                Case Windows.Forms.DialogResult.OK
                                    ArtGroupDict.Add(.groupname, dlg.ArticleGroup)
                                    groupid = GetGroupId(dlg.ArticleGroup)
                                Case Windows.Forms.DialogResult.Yes
                                    groupid = GetGroupId(dlg.ArticleGroup)
                            End Select
                        End Using
                    End Try
                End If
            End If
            ' A rate of 0 in the import keeps the current VAT set; a rate is stored as the index of its VAT set.
            If .vat <> 0 Then vat = If(GlobalCache.VatSkr.vatDataByValue(.vat)?.id_intern, 0)
            If .photo <> "" Then foto = .photo
            If .classification <> "" Then classification = .classification
        End With
    End Sub

    ''' <summary>
    ''' Asks the user once per import for the VAT set to use when the import rates do not fit the
    ''' current chart of accounts. It returns the matching VAT data, or Nothing when the choice
    ''' matches no set.
    ''' </summary>
    Private Function reassignVAT() As CVatData
        If rememberedVATChange <= 0 Then
            MsgBox("Die MwSt Sätze des aktuellen Kontenrahmen und der Importdaten stimmen nicht überein. Bitte wählen Sie für alle Artikel einen Steuersatz aus. Gewöhnlich ist das der volle MwSt Satz.")
            Using dlg As New DlgEingabeAuswahl("MwSt Satz festlegen", "Legen Sie den MwSt Satz fest:", 0)
                Dim vatList = GlobalCache.VatSkr.vatSetList
                ' The combo has one entry per VAT set, in the order of vatSetList.
                Dim combo(vatList.Count - 1) As String
                Dim i = 0
                For Each vatEntry As CVatData In vatList
                    combo(i) = vatEntry.vatText
                    i += 1
                Next
                dlg.SetComboValues(combo)
                ' Preselects the last VAT set in the list, because i equals the count after the
                ' loop.
                dlg.Value = combo(i - 1)
                ' Cancelling aborts the calling import by throwing. rememberedVATChange stays at
                ' -1, so the next call asks again.
                If dlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Throw New Exception("Keine Weiterverarbeitung ohne MwSt Satz möglich")
                ' Val reads the leading number of the chosen text. A text that starts with 19
                ' gives 19, and one that starts with no digit gives 0, which leaves the question
                ' open for the next call.
                rememberedVATChange = CInt(Val(dlg.Value))
            End Using
        End If
        Return GlobalCache.VatSkr.vatDataByValue(rememberedVATChange)
    End Function

    'Wandeln von Import-Klasse aus Plugins --> Artikel
    Private Function GetGroupId(ByVal value As String, Optional ByVal onlyCheck As Boolean = False) As Integer
        ' Finds the group by name. A missing group is inserted unless onlyCheck is set, so a check
        ' run returns 0 for unknown names and changes no data.
        Dim articleGroupData As New CArticleGroupData
        articleGroupData.name = value
        articleGroupData.retrieveByName()
        If articleGroupData.id = 0 AndAlso onlyCheck = False Then
            articleGroupData.insert()
        End If
        Return articleGroupData.id
    End Function
    ''' <summary>
    ''' The next two methods turn stored ids back into display names for transientClone.
    ''' </summary>
    Private Function GetManufacturerName(ByVal id As Integer) As String
        Return CManufacturer.Create.GetNameByID(id)
    End Function
    Private Function GetDistributorName(ByVal id As Integer) As String
        Return CDistributor.Create.GetColumnById(CStr(id), "firma")
    End Function
    ''' <summary>
    ''' Same create-on-miss rule as GetGroupId: a check run returns 0 for an unknown manufacturer, a
    ''' real run adds it and returns the new id.
    ''' </summary>
    Private Function GetManufacturerId(ByVal value As String, Optional ByVal onlyCheck As Boolean = False) As Integer
        Dim manufacturerId = CManufacturer.Create.GetIDByName(value)
        If manufacturerId = 0 AndAlso onlyCheck = False Then
            manufacturerId = CManufacturer.Create.AddManufacturer(value)
        End If
        Return manufacturerId
    End Function
    Private Function GetDistributorId(ByVal value As String, Optional ByVal onlyCheck As Boolean = False) As Integer
        Dim distributorId = CDistributor.Create.GetIDByName(value)
        If distributorId = 0 AndAlso onlyCheck = False Then
            distributorId = CDistributor.Create.AddNew(value)
        End If
        Return distributorId
    End Function

    'fuer Import
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal value As Object, Optional ByVal onlyCheck As Boolean = False)
        ' Import path keyed by artikel column names. Field names that are not listed here are
        ' ignored, and so is verkaufseinheit_id.
        Select Case fieldName
            Case "id"
                id = Val(id)
            Case "bestellnummer"
                orderNo = value
            Case "bnc_nummer"
                bnc = value
            Case "bezeichnung"
                name = value
            Case "hersteller"
                manufacturer = GetManufacturerId(value, onlyCheck)
            Case "lieferant"
                distributor = GetDistributorId(value, onlyCheck)
            Case "preis_ek"
                ' Zero, negative and non-numeric input all store 0. Val("abc") is 0, so the Else
                ' branch catches them.
                If Val(value) > 0 Then
                    pricePurchase = value
                Else
                    pricePurchase = 0
                End If
            ' Depends on the order in which fields arrive. _onStock is True after clear, so a
            ' stock value is taken unless a lagerhaltung field that turned stock keeping off came
            ' earlier.
            Case "lagermenge", "stockAmount", "bestand"
                If _onStock Then stockAmount = Val(value)
            Case "artikeltyp"
                ' Val also reads a leading number, so "2 cabinet" gives type 2.
                articletype = Val(value)
            Case "warengruppe"
                ' The string "0" stands for no group and is mapped to the "Ohne Warengruppe"
                ' group, which is created outside a check run.
                If value = "0" Then value = "Ohne Warengruppe"
                groupid = GetGroupId(value, onlyCheck)
            Case "preis"
                If Val(value) > 0 Then
                    price = value
                Else
                    price = 0
                End If
            Case "mwst_satz"
                ' The value passes through CInt before becoming a Decimal, so the stored vat is
                ' always a whole number.
                vat = CDec(CInt(value))
            Case "verkaufseinheit_id"

            Case "einheit"
                ' An empty unit becomes "Stck". Any other unit only has its leading and trailing
                ' spaces removed.
                If value = "" Then
                    entity = "Stck"
                Else
                    entity = value.Trim(" ")
                End If
            Case "gebinde", "bundle"
                bundle = CInt(value)
            Case "mindest_lagermenge"
                minStockAmount = CInt(value)
            ' Both keys fill ean, which is stored in the interne_artikel_nr column.
            Case "interne_artikel_nr", "ean"
                ean = value
            Case "im_zulauf"
                amountOrdered = Val(value)
            ' When this field comes before the stock fields, it decides whether they are taken.
            Case "lagerhaltung"
                _onStock = GetBool(value)
            Case "preis_erfragen", "askForPrice"
                askForPrice = GetBool(value)
            Case "foto"
                foto = value
            Case "bonus_credits"
                bonusCredits = value
            Case "classification"
                classification = value
        End Select
    End Sub

    'fuer Export
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        ' Export path keyed by artikel column names, plus a few aliases. Ids are turned into names
        ' for manufacturer, distributor and group.
        Select Case fieldName
            Case "id"
                Return id
            Case "bestellnummer"
                Return orderNo
            Case "bnc_nummer"
                Return bnc
            Case "bezeichnung"
                Return name
            Case "hersteller"
                Return CManufacturer.Create.GetLookup("hersteller", manufacturer, "herstellername")
            Case "lieferant"
                Return CDistributor.Create.GetColumnById(CStr(distributor), "firma")
            Case "preis_ek"
                Return pricePurchase
            Case "lagermenge", "bestand"
                ' Uses the onStock property, so the switch StockManagement = False also shows "-"
                ' instead of a number.
                If onStock Then
                    Return stockAmount
                Else
                    Return "-"
                End If
            ' Unlike lagermenge, this key always returns the number, even for articles without
            ' stock keeping.
            Case "stockAmount"
                Return stockAmount
            Case "artikeltyp"
                Return articletype
            Case "warengruppe"
                Return CArticle.Create.GetGroupnameById(groupid)
            Case "preis", "price"
                Return price
            Case "mwst_satz"
                Return vat
            Case "verkaufseinheit_id"
                Return sellingEntity
            Case "einheit"
                Return entity
            Case "gebinde", "bundle"
                Return bundle
            Case "mindest_lagermenge"
                Return minStockAmount
            Case "interne_artikel_nr", "ean"
                Return ean
            Case "im_zulauf"
                Return amountOrdered
            Case "lagerhaltung", "isStockware"
                Return onStock
            Case "preis_erfragen", "askForPrice"
                Return askForPrice
            Case "foto"
                Return foto
            Case "bonus_credits"
                Return bonusCredits
            Case "name4Receipt"
                ' Name followed by the unit, for example "Shampoo" and "Stck" give "Shampoo Stck".
                Return name & " " & entity
            Case "classification"
                Return classification
            ' Unknown field names give Nothing, which export writes as an empty value.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Compares only the fields listed below. Stock amounts, ordered amount, minimum stock, stock
    ''' keeping, askForPrice, sellingEntity and groupname are not part of the comparison. And does
    ''' not short-circuit, so every line is evaluated.
    ''' </summary>
    Public Function equalData(ByRef art As CArticleData) As Boolean
        Dim result As Boolean = True
        result = result And id = art.id
        result = result And ean = art.ean
        result = result And orderNo = art.orderNo
        result = result And bnc = art.bnc
        result = result And name = art.name
        result = result And manufacturer = art.manufacturer
        result = result And distributor = art.distributor
        result = result And entity = art.entity
        result = result And pricePurchase = art.pricePurchase
        result = result And price = art.price
        result = result And articletype = art.articletype
        result = result And groupid = art.groupid
        result = result And vat = art.vat
        result = result And foto = art.foto
        result = result And bonusCredits = art.bonusCredits
        result = result And classification = art.classification
        result = result And bundle = art.bundle
        Return result
    End Function

    ''' <summary>
    ''' Lets through only word characters, whitespace, commas, dots and square brackets. "name DESC,
    ''' id" passes, while a value with a quote or a semicolon returns "", so no ORDER BY is added.
    ''' </summary>
    Private Shared Function SafeOrderBy(ByVal orderByField As String) As String
        If orderByField Is Nothing OrElse Not Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]*$") Then Return ""
        Return orderByField
    End Function

#Region "Standard-CRUD-Schnittstelle"
    'standard insert --------------------------------------------------------
    Public Sub insert()
        ' Runs inside Begin and Finish on the current session. Any exception, including the
        ' duplicate-bnc one, ends up in errMessage and hasError instead of reaching the caller.
        hasError = False
        With session
            Try
                .Begin()

                'Barcode vorhanden?
                If bnc <> "" Then
                    ' A nonzero id counts as True, so an existing article with this bnc value, or
                    ' with its 12/13-character variant, stops the insert.
                    Dim id As Integer = existsBarcode(bnc)
                    If id Then Throw New Exception("Barcode existiert bereits")
                End If

                ' An empty ean gets a placeholder such as "<fehlt1234>". Rnd() * 500000 gives a
                ' number from 0 to 500000, and the loop repeats until existsInterneArtNo finds no
                ' article using that placeholder.
                While ean = ""
                    Dim random As Integer = Rnd() * 500000
                    Dim tmp As String = "<fehlt" & random.ToString & ">"
                    Dim id As Integer = existsInterneArtNo(tmp)
                    If id = 0 Then ean = tmp
                End While

                'Warengruppe "Ohne Warengruppe", wenn nicht vorhanden
                If groupid = 0 Then
                    ' An article without a group is put into "Ohne Warengruppe", which is created
                    ' if it does not exist yet.
                    groupname = "Ohne Warengruppe"
                    groupid = GetGroupId(groupname)
                End If
                ' Parameters are bound by their position in the order they are added, so the
                ' AddParam calls below must follow the column list exactly.
                .PrepareSelect("INSERT INTO artikel (interne_artikel_nr, bestellnummer, bnc_nummer, bezeichnung, hersteller, lieferant, einheit, verkaufseinheit_id, preis_ek, lagermenge, artikeltyp, warengruppe, preis, mwst_satz, mindest_lagermenge, im_zulauf, lagerhaltung, preis_erfragen,foto,bonus_credits,classification, gebinde) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20, @21, @22)")
                .AddParam("interne_artikel_nr", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bestellnummer", orderNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bnc_nummer", bnc, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                'Admin darf bis max 80 Zeichen eingeben
                If name.Length > 80 Then name = Mid(name, 1, 80)
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("hersteller", manufacturer, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("lieferant", distributor, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                'Admin darf bis max 15 Zeichen eingeben
                If entity.Length > 15 Then entity = Mid(entity, Len(entity) - 14)
                ' An entity longer than 15 characters keeps its last 15. For a length of 20, Mid
                ' starts at character 6. The truncation also changes this object's entity field.
                .AddParam("einheit", entity, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("verkaufseinheit_id", sellingEntity, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis_ek", pricePurchase, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("lagermenge", stockAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("artikeltyp", articletype, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("warengruppe", groupid, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mwst_satz", vat, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mindest_lagermenge", minStockAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("im_zulauf", amountOrdered, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("lagerhaltung", _onStock, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis_erfragen", askForPrice, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("foto", foto, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bonus_credits", bonusCredits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("classification", classification, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bundle", bundle, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()

                ' The new id is read right after the insert, before FinishSelect, and before the
                ' session is finished.
                id = .GetId
                .FinishSelect()
            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                .AbortSelect()
            Finally
                ' Finish runs on success and on failure, so the session opened by Begin is always
                ' closed.
                .Finish()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Reads the current row and then loads the group name. Use readDataAlone where the group name
    ''' is filled in another way.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            readDataAlone(sess)
            Dim tmp As CArticleGroupData
            ' The group lookup is attached to this article's session, so it runs on the same
            ' session as the reader, and it is detached again right away.
            Dim nSess As CDbSession = session
            CArticleGroupData.ConnectToSession(nSess)
            tmp = New CArticleGroupData(groupid)
            groupname = tmp.name
            CArticleGroupData.DisconnectFromSession()
        End With
    End Sub

    ''' <summary>
    ''' Copies only the artikel columns of the current row. groupname is left unchanged.
    ''' </summary>
    Private Sub readDataAlone(ByVal sess As CDbSession)
        With sess
            id = .Value("id", Data.DbType.Int32)
            amountOrdered = .Value("im_zulauf", Data.DbType.Int32)
            articletype = CType(.Value("artikeltyp", Data.DbType.Int32), EArticleType)
            askForPrice = .Value("preis_erfragen", Data.DbType.Boolean)
            bnc = .Value("bnc_nummer", Data.DbType.AnsiString)
            ean = .Value("interne_artikel_nr", Data.DbType.AnsiString)
            distributor = .Value("lieferant", Data.DbType.Int32)
            entity = .Value("einheit", Data.DbType.AnsiString)
            groupid = .Value("warengruppe", Data.DbType.Int32)
            manufacturer = .Value("hersteller", Data.DbType.Int32)
            minStockAmount = .Value("mindest_lagermenge", Data.DbType.Int32)
            name = .Value("bezeichnung", Data.DbType.AnsiString)
            _onStock = .Value("lagerhaltung", Data.DbType.Boolean)
            orderNo = .Value("bestellnummer", Data.DbType.AnsiString)
            pricePurchase = .Value("preis_ek", Data.DbType.Currency)
            price = .Value("preis", Data.DbType.Currency)
            sellingEntity = .Value("verkaufseinheit_id", Data.DbType.Int32)
            stockAmount = .Value("lagermenge", Data.DbType.Int32)
            vat = .Value("mwst_satz", Data.DbType.Decimal)
            foto = .Value("foto", Data.DbType.AnsiString)
            bonusCredits = .Value("bonus_credits", Data.DbType.Int32)
            classification = .Value("classification", Data.DbType.AnsiString)
            bundle = .Value("gebinde", Data.DbType.Int32)
        End With
    End Sub

    'retrieve by interne_artikel_nr (ean) in artikel -------------------------------------
    Public Sub retrieveByEAN(ByVal _ean As String)
        ' Only the first matching row is read. With no match, the fields keep their earlier values
        ' and hasError stays False.
        hasError = False
        With session
            Try
                .PrepareSelect("SELECT * FROM artikel WHERE (interne_artikel_nr=@p)")
                .AddParam("interne_artikel_nr", _ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The query runs on the session property, while readData receives the same
                ' session, so the reader and the group lookup share it.
                If .ExecuteSelect Then
                    If .Read Then
                        readData(session)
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

    'retrieve by bnc_nummer (barcode) in artikel -------------------------------------
    Public Sub retrieveByBarcode(ByVal _bnc As String)
        ' A 12-character code is also searched with a leading zero, and a 13-character code
        ' starting with 0 is also searched without it. "123456789012" also matches
        ' "0123456789012", and the other way round.
        Dim _bnc2 As String = ""
        If _bnc.Length = 12 Then
            _bnc2 = "0" & _bnc
        ElseIf _bnc.Length = 13 Then
            If Left(_bnc, 1) = "0" Then _bnc2 = Right(_bnc, 12)
        End If
        With session
            Try
                If _bnc2 = "" Then
                    .PrepareSelect("SELECT * FROM artikel WHERE (bnc_nummer = @p)")
                    .AddParam("bnc_nummer", _bnc, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                Else
                    .PrepareSelect("SELECT * FROM artikel WHERE (bnc_nummer = @p1) or (bnc_nummer=@p2)")
                    .AddParam("bnc_nummer", _bnc, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("bnc_nummer2", _bnc2, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect Then
                    If .Read Then
                        readData(session)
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

    'checkExists by ean -------------------------------------
    'SELECT-Rückgabe: id
    Public Function existsInterneArtNo(ByVal _artno As String) As Integer
        ' Returns the id of the first article with this ean. The value stays 0 when the select
        ' does not run or throws, and insert relies on 0 to mean the placeholder is free.
        Dim retval As Integer = Nothing
        With session
            Try
                .PrepareSelect("SELECT id FROM artikel WHERE (interne_artikel_nr = @p)")
                .AddParam("interne_artikel_nr", _artno, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    .Read()
                    retval = .Value("id", Data.DbType.Int32)
                End If
                .FinishSelect()
            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
        Return retval
    End Function

    'checkExists by bnc_nummer -------------------------------------
    'SELECT-Rückgabe: id
    Public Function existsBarcode(ByVal _bnc As String) As Integer
        ' Uses the same 12/13-character variants as retrieveByBarcode, so a code stored with or
        ' without the leading zero is found either way.
        Dim _bnc2 As String = ""
        Dim retval As Integer = Nothing
        If _bnc.Length = 12 Then
            _bnc2 = "0" & _bnc
        ElseIf _bnc.Length = 13 Then
            If Left(_bnc, 1) = "0" Then _bnc2 = Right(_bnc, 12)
        End If
        With session
            Try
                If _bnc2 = "" Then
                    .PrepareSelect("SELECT id FROM artikel WHERE (bnc_nummer = @p)")
                    .AddParam("bnc_nummer", _bnc, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                Else
                    .PrepareSelect("SELECT id FROM artikel WHERE (bnc_nummer = @p1) or (bnc_nummer=@p2)")
                    .AddParam("bnc_nummer", _bnc, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("bnc_nummer2", _bnc2, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect Then
                    .Read()
                    retval = .Value("id", Data.DbType.Int32)
                End If
                .FinishSelect()
            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
        Return retval
    End Function

    ''' <summary>
    ''' Returns the articles as plugin objects. Manufacturer and distributor names are looked up for
    ''' each row by transientClone. The result is Nothing when the select does not run, and empty
    ''' when an error occurs after rows were added.
    ''' </summary>
    Public Shared Function retrieveListAsTransientData(Optional ByVal orderByField As String = "") As List(Of CArticleImportData)
        Dim ls As List(Of CArticleImportData) = Nothing
        orderByField = SafeOrderBy(orderByField)
        _hasError = False
        Dim sess As CDbSession = _session

        ' The article group class is attached to the shared session for the whole loop and
        ' detached after the Try, on success and on error.
        CArticleGroupData.ConnectToSession(_session)
        Dim data As CArticleData = Nothing

        With sess
            Try
                .Begin()
                .PrepareSelect("SELECT * FROM artikel" & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    ls = New List(Of CArticleImportData)
                    While .Read()
                        data = New CArticleData
                        data.readDataAlone(_session)
                        ls.Add(data.transientClone)
                    End While
                End If
                .FinishSelect()
                .Finish()
            Catch ex As Exception
                .AbortSelect()
                .Finish()
                _hasError = True
                _errMessage = ex.Message
                If ls IsNot Nothing Then ls.Clear()
            End Try
        End With
        CArticleGroupData.DisconnectFromSession()
        Return ls
    End Function
    ''' <summary>
    ''' Loads every article together with its group name. All groups are loaded once before the
    ''' query, so each row is matched in memory instead of by a query per row. Unlike the transient
    ''' variant, this returns an empty list rather than Nothing.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim ls As New List(Of CDbSessionObject)
        orderByField = SafeOrderBy(orderByField)
        _hasError = False
        Dim sess As CDbSession = _session
        Dim articleGroupList As List(Of CArticleGroupData)
        Dim data As CArticleData
        CArticleGroupData.ConnectToSession(_session)
        ' Must run before PrepareSelect on the same session, so the group list is complete when
        ' article rows are matched against it.
        articleGroupList = CArticleGroupData.retrieveList("")
        With sess
            Try
                .Begin()
                .PrepareSelect("SELECT * FROM artikel" & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    While .Read()
                        data = New CArticleData
                        data.readDataAlone(_session)
                        ' Matches by id against the preloaded groups. FirstOrDefault gives Nothing
                        ' when the group no longer exists.
                        Dim articleGroup = (From ag In articleGroupList Where ag.id = data.groupid).FirstOrDefault
                        'Nur Artikel aufnehmen, die auch einer gültigen Warengruppe zugeordnet werden.
                        If articleGroup Is Nothing Then
                        Else
                            data.groupname = articleGroup.name
                            ls.Add(data)
                        End If
                    End While
                End If
                .FinishSelect()
                .Finish()
            Catch ex As Exception
                .AbortSelect()
                .Finish()
                _hasError = True
                _errMessage = ex.Message
                If ls IsNot Nothing Then ls.Clear()
            End Try
        End With
        CArticleGroupData.DisconnectFromSession()
        Return ls
    End Function

    ''' <summary>
    ''' Keeps only articles that have stock, are on order or have a minimum stock above 0. The
    ''' filter runs lazily each time the result is enumerated, while retrieveList itself runs
    ''' immediately.
    ''' </summary>
    Public Shared Function retrieveListAmountOrOrdered() As IEnumerable(Of CArticleData)
        Dim ls As IEnumerable(Of CArticleData) = retrieveList("").Cast(Of CArticleData)()
        Return From article As CArticleData In ls Where article.stockAmount > 0 Or article.amountOrdered > 0 Or article.minStockAmount > 0
    End Function

    ''' <summary>
    ''' The group is loaded once up front, and its name is copied to every article in the result.
    ''' Unlike retrieveList, this method does not call Begin or Finish. It returns Nothing when the
    ''' select does not run.
    ''' </summary>
    Public Shared Function retrieveListByGroup(ByVal _groupId As Integer, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim ls As List(Of CDbSessionObject) = Nothing
        orderByField = SafeOrderBy(orderByField)
        'Da CArticleData selbst keinen Gruppentitel führt
        Dim gr As New CArticleGroupData(_groupId)
        _hasError = False
        Dim sess As CDbSession = _session
        Dim data As CArticleData = Nothing
        With sess
            Try
                .PrepareSelect("SELECT * FROM artikel WHERE (warengruppe = @p)" & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                .AddParam("warengruppe", _groupId, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    ls = New List(Of CDbSessionObject)
                    While .Read()
                        data = New CArticleData
                        data.readDataAlone(_session)
                        data.groupname = gr.name
                        ls.Add(data)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If ls IsNot Nothing Then ls.Clear()
            End Try
        End With
        Return ls
    End Function

    'update in artikeltabelle ---------------------------------------------------
    Public Sub update(Optional ByVal preserveArticleGroup As Boolean = False)
        ' Rewrites every column of the row with this id. Like insert, it reports errors through
        ' errMessage and hasError instead of throwing.
        Dim SQL As String = ""
        hasError = False
        With session
            Try
                SQL = "UPDATE artikel SET interne_artikel_nr =@p0, bestellnummer=@p1, bnc_nummer=@p2, bezeichnung=@p3, hersteller=@p4, lieferant=@p5, einheit=@p6, verkaufseinheit_id=@p7, preis_ek=@p8, lagermenge=@p9, artikeltyp=@p10, "
                ' With preserveArticleGroup set, the warengruppe column is left out of the SQL and
                ' of the parameters together. Both must change at the same time to keep the
                ' positional parameters aligned.
                If Not preserveArticleGroup Then
                    SQL = SQL & "warengruppe=@p11, "
                End If
                SQL = SQL & "preis=@p12, mwst_satz=@p13, mindest_lagermenge=@p14, im_zulauf=@p15, lagerhaltung=@p16, preis_erfragen=@p17, foto=@p18, bonus_credits=@p19, classification=@p20, gebinde=@p21 WHERE (id= @p)"
                .PrepareSelect(SQL)
                .AddParam("interne_artikel_nr", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bestellnummer", orderNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bnc_nummer", bnc, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The name is cut to 80 characters only in the parameter, and the object keeps the
                ' full name. The entity is written without the truncation that insert applies.
                .AddParam("bezeichnung", Left(name, 80), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("hersteller", manufacturer, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("lieferant", distributor, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("einheit", entity, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("verkaufseinheit_id", sellingEntity, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis_ek", pricePurchase, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("lagermenge", stockAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("artikeltyp", articletype, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If Not preserveArticleGroup Then .AddParam("warengruppe", groupid, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mwst_satz", vat, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mindest_lagermenge", minStockAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("im_zulauf", amountOrdered, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("lagerhaltung", _onStock, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis_erfragen", askForPrice, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("foto", foto, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bonus_credits", bonusCredits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("classification", classification, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("gebinde", bundle, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The id comes last because the WHERE placeholder is the last one in the
                ' statement.
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
    End Sub

    'remove aus artikeltabelle ---------------------------------------------
    Public Shared Sub remove(ByVal _id As Integer)
        ' Shared and always on _session, so a session connected through ConnectToSession is not
        ' used.
        _hasError = False
        Dim sess As CDbSession = _session
        With sess
            Try
                .PrepareSelect("DELETE FROM artikel WHERE id=@p1")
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
    ''' Deletes every article of the group in one statement. Errors are kept in the shared error
    ''' fields.
    ''' </summary>
    Public Shared Sub removeByArticleGroup(ByVal _articleGroupId As Integer)
        _hasError = False
        Dim sess As CDbSession = _session
        With sess
            Try
                .PrepareSelect("DELETE FROM artikel WHERE warengruppe=@p1")
                .AddParam("warengruppe", _articleGroupId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
    End Sub

#Region "Export"

    ''' <summary>
    ''' Writes one semicolon-separated line per article, with a header built from the columns of the
    ''' artikel table. Each column name is passed to GetValue, so the export keys must match the
    ''' table's column names. A groupid of 0 or more exports that group, and a negative one exports
    ''' all articles.
    ''' </summary>
    Public Shared Sub export(ByVal filename As String, ByVal groupid As Integer)
        Dim sLine As String = ""
        Dim nTmp As Boolean = True   'firstValue
        ' The file is overwritten and written as Unicode, and the Finally closes it even when the
        ' export fails.
        Dim objWriter As New IO.StreamWriter(filename, False, System.Text.Encoding.Unicode)
        Try

        Dim sess As CDbSession = _session
        'Lade Spaltenüberschriften
        Dim fields As List(Of String) = sess.GetTableCols("artikel")
        ' IIf evaluates both of its arguments, so both retrieveListByGroup and retrieveList run,
        ' and only one result is kept.
        Dim ls As IList(Of CArticleData) = CType(IIf(groupid >= 0, retrieveListByGroup(groupid, ""), retrieveList("")), List(Of CDbSessionObject)).Cast(Of CArticleData)().ToList()

        ' The progress bar is sized to the article count and advanced once per article below.
        CGlobalProgressBar.Init(ls.Count, "")

        For Each f As String In fields
            If nTmp Then
                sLine = f
                nTmp = False
            Else
                sLine = sLine & ";" & f
            End If
        Next
        objWriter.WriteLine(sLine)

        'eigentliche Daten
        sLine = ""
        For Each dat As CArticleData In ls
            Dim value As Object
            CGlobalProgressBar.IncreaseProgress()
            nTmp = True   'firstValue
            For Each f As String In fields
                ' A column whose lookup throws is skipped, and that line gets no entry for it.
                Try
                    value = dat.GetValue(f)
                    ' Nothing becomes an empty value, so unknown columns still produce an empty
                    ' entry.
                    If value Is Nothing Then value = ""
                    If nTmp Then
                        sLine = value.ToString
                        nTmp = False
                    Else
                        sLine = sLine & ";" & value.ToString
                    End If
                Catch ex As Exception

                End Try
            Next
            objWriter.WriteLine(sLine)
            sLine = ""
        Next
        CGlobalProgressBar.HideProgress()
        sess = Nothing
        Finally
        objWriter.Close()
        End Try
    End Sub

#End Region

#End Region

#Region "Sonderops für Artikeltabelle"

#Region "Lagerhaltung: Zugriffs- & Schreibmethoden"
    ''' <summary>
    ''' Looks up the stock by ean on the shared session. The result stays -1 when the select does
    ''' not run or throws.
    ''' </summary>
    Public Shared Function GetStockAmount(ByVal _artId As String) As Integer
        Dim retval As Integer = -1
        With _session
            Try
                .PrepareSelect("SELECT interne_artikel_nr, lagermenge FROM artikel WHERE (interne_artikel_nr = @param)")
                .AddParam("interne_artikel_nr", _artId, DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    .Read()
                    retval = .Value("lagermenge", "Integer")
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
            End Try
        End With
        Return retval
    End Function
#End Region

#End Region


    ''' <summary>
    ''' {3:c} formats the price as currency in the current culture. Two spaces are placed around
    ''' each dash.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("{0}  -  {1} ({2})  - {3:c}", groupname, name, entity, price)
    End Function

    ''' <summary>
    ''' The getter applies the shared StockManagement switch, while the setter, insert and update
    ''' use the raw flag. Turning the switch off and back on therefore keeps each article's own
    ''' setting.
    ''' </summary>
    Public Overrides Property onStock As Boolean
        Get
            If StockManagement Then
                Return _onStock
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            _onStock = value
        End Set
    End Property

    Public Overrides ReadOnly Property ProductKind As EProductKind
        Get
            Return EProductKind.article
        End Get
    End Property

    ''' <summary>
    ''' Treats vat as the key of a VAT set and returns the rate found for it. Convert.ToInt32 rounds
    ''' a fractional value to the nearest even integer first.
    ''' </summary>
    Public ReadOnly Property vatValue As Decimal
        Get
            Return CVatBusinessLogic.LookupVAT(Convert.ToInt32(vat))
        End Get
    End Property

    ''' <summary>
    ''' Books goods in and out and saves at once through update, which also writes warengruppe.
    ''' Nothing happens, and nothing is saved, when onStock is False.
    ''' </summary>
    Public Sub InOutGoodsMovement(ByVal _amountIn As Integer, ByVal _amountOut As Integer)
        If onStock Then

            ' Goods out only: stock never goes below 0. With a stock of 5 and 7 going out, the
            ' stock becomes 0.
            If _amountIn = 0 AndAlso _amountOut > 0 Then
                stockAmount = CInt(IIf(stockAmount >= _amountOut, stockAmount - _amountOut, 0))
            ElseIf _amountIn > 0 AndAlso _amountOut = 0 Then
                stockAmount = stockAmount + _amountIn
                amountOrdered = CInt(IIf(amountOrdered >= _amountIn, amountOrdered - _amountIn, 0))
            Else
                ' Both amounts, or neither, are booked here as the net change. With 4 in and 1
                ' out, the net is 3, so a stock of 5 becomes 8 and an order of 10 becomes 7.
                Dim newAmount As Integer = _amountIn - _amountOut
                stockAmount = stockAmount + newAmount
                ' A negative net change does not reduce the ordered amount: with 1 in and 3 out,
                ' Math.Max gives 0 and the order stays at 10. The stock is then clamped at 0.
                amountOrdered = CInt(IIf(amountOrdered >= newAmount, amountOrdered - Math.Max(newAmount, 0), 0))
                If stockAmount < 0 Then stockAmount = 0
            End If
            ' This runs even for a movement of 0 in and 0 out, which still writes the unchanged
            ' row.
            update()
        End If

    End Sub
End Class
