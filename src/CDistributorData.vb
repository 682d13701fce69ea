''' <summary>
''' Daten zu einem Lieferanten
''' </summary>
Public Class CDistributorData
    Inherits CDbSessionObject
    Public company As String
    Public street As String
    Public zip As String
    Public city As String
    Public fon As String
    Public fax As String
    Public customerNo As String
    Public contactPersonFon As String
    Public contactPerson As String
    Public email As String
    Public homepage As String
    Public shop As String
    Public remark As String


    ''' <summary>
    ''' Shared override session; while it is set, every instance uses it in place of the default
    ''' session below, until DisconnectFromSession resets it to Nothing.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Default session, created once for the type and shared by all instances; the shared lookups
    ''' retrieveByCompany and retrieveList always use this one, even while a session is connected.
    ''' </summary>
    Friend Shared _session As New CDbSession("artikel")

    ''' <summary>
    ''' Stores the passed session reference so that instance operations (insert, update and anything
    ''' inherited that reads the session property) run on it from the next call on.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Resolves the session for instance operations: the connected session wins when present,
    ''' otherwise the shared default is returned.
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

    ''' <summary>
    ''' Same table name that the SQL statements in this class write out literally.
    ''' </summary>
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return "lieferant"
        End Get
    End Property

    Public Sub New()
        ' Resets every text field to an empty string so a new object never holds Nothing in its
        ' string members.
        clear()
    End Sub


    '''Es wird ein vorhandener Datensatz geladen
    Public Sub New(ByVal _id As Integer)
        clear()
        ' The id is assigned before retrieve() is called, so the inherited load sees the key of
        ' the record to fetch.
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Sets all thirteen text fields to "" and clears the error state; id is left untouched, which
    ''' is why the loading constructor can call this before setting it.
    ''' </summary>
    Public Overrides Sub clear()
        company = ""
        street = ""
        zip = ""
        city = ""
        fon = ""
        fax = ""
        customerNo = ""
        contactPersonFon = ""
        contactPerson = ""
        email = ""
        homepage = ""
        shop = ""
        remark = ""
        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Accepts either the German column name or the English member name, so SetValue("plz",
    ''' "12345") and SetValue("zip", "12345") both set zip; unknown names fall through the Select
    ''' and change nothing, and the Object value is assigned through implicit conversion to String.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "firma", "company" : company = value
            Case "strasse", "street" : street = value
            Case "plz", "zip" : zip = value
            Case "ort", "city" : city = value
            Case "telefon", "fon" : fon = value
            Case "telefax", "fax" : fax = value
            Case "kundennummer", "customerNo" : customerNo = value
            Case "ansprechpartner", "contactPerson" : contactPerson = value
            Case "telefon_ansprechpartner", "contactPersonFon" : contactPersonFon = value
            ' These two fields have a single name, because column and member are spelled the same.
            Case "email" : email = value
            Case "homepage" : homepage = value
            Case "bestellshop", "shop" : shop = value
            Case "bemerkungen", "remark" : remark = value
        End Select
    End Sub

    ''' <summary>
    ''' Mirrors SetValue with the same pairs of names; an unknown name leaves v at its initial "" so
    ''' the caller gets an empty string rather than Nothing.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Dim v As String = ""
        Select Case fieldName
            Case "firma", "company" : v = company
            Case "strasse", "street" : v = street
            Case "plz", "zip" : v = zip
            Case "ort", "city" : v = city
            Case "telefon", "fon" : v = fon
            Case "telefax", "fax" : v = fax
            Case "kundennummer", "customerNo" : v = customerNo
            Case "ansprechpartner", "contactPerson" : v = contactPerson
            Case "telefon_ansprechpartner", "contactPersonFon" : v = contactPersonFon
            Case "email" : v = email
            Case "homepage" : v = homepage
            Case "bestellshop", "shop" : v = shop
            Case "bemerkungen", "remark" : v = remark
        End Select
        Return v
    End Function

    ''' <summary>
    ''' Adds a new row from the current field values; errors are not rethrown but reported through
    ''' hasError and errMessage, which are reset at the start so a previous failure does not linger.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO lieferant (firma, strasse, plz, ort, telefon, telefax, " & _
                                      "kundennummer, ansprechpartner, telefon_ansprechpartner, " & _
                                      "email, homepage, bestellshop, bemerkungen) " & _
                                      "VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)")

                ' Values are added in the same column order as the placeholder list @p1 to @p13
                ' above.
                .AddParam("firma", company)
                .AddParam("strasse", street)
                .AddParam("plz", zip)
                .AddParam("ort", city)
                .AddParam("telefon", fon)
                .AddParam("telefax", fax)
                .AddParam("kundennummer", customerNo)
                .AddParam("ansprechpartner", contactPerson)
                .AddParam("telefon_ansprechpartner", contactPersonFon)
                .AddParam("email", email)
                .AddParam("homepage", homepage)
                .AddParam("bestellshop", shop)
                .AddParam("bemerkungen", remark)

                .ExecuteSelect()
                ' GetId is read before FinishSelect, while the insert statement is still the
                ' active one on the session; on success id then holds the key of the new row.
                id = .GetId()
                .FinishSelect()

            Catch ex As Exception
                ' AbortSelect ends the pending statement on failure, so the shared session can be
                ' used for the next call.
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try

        End With

    End Sub

    ''' Die Daten aus dem Dataset in den Klassenmember übertragen
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            ' Copies the current row of the open reader into the members; only id is read with an
            ' explicit Int32 type, the other columns are assigned to the String fields by implicit
            ' conversion.
            id = .Value("id", DbType.Int32)
            company = .Value("firma")
            street = .Value("strasse")
            zip = .Value("plz")
            city = .Value("ort")
            fon = .Value("telefon")
            fax = .Value("telefax")
            customerNo = .Value("kundennummer")
            contactPerson = .Value("ansprechpartner")
            contactPersonFon = .Value("telefon_ansprechpartner")
            email = .Value("email")
            homepage = .Value("homepage")
            shop = .Value("bestellshop")
            remark = .Value("bemerkungen")
        End With

    End Sub

    ''' <summary>
    ''' Returns the first row whose firma equals companyName, or Nothing when no row matches or an
    ''' exception occurs; error state goes to the shared _hasError and _errMessage because no
    ''' instance exists yet.
    ''' </summary>
    Public Shared Function retrieveByCompany(ByVal companyName As String) As CDistributorData
        Dim dist As CDistributorData = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM lieferant WHERE firma=@p1")
                .AddParam("firma", companyName)

                If .ExecuteSelect Then
                    ' Only one Read is done, so if several rows share the company name, any beyond
                    ' the first are ignored.
                    If .Read Then
                        dist = New CDistributorData
                        dist.id = .Value("id", DbType.Int32)
                        ' Company is taken from the argument rather than the column, since the
                        ' WHERE clause made them equal.
                        dist.company = companyName
                        dist.street = .Value("strasse")
                        dist.zip = .Value("plz")
                        dist.city = .Value("ort")
                        dist.fon = .Value("telefon")
                        dist.fax = .Value("telefax")
                        dist.customerNo = .Value("kundennummer")
                        dist.contactPerson = .Value("ansprechpartner")
                        dist.contactPersonFon = .Value("telefon_ansprechpartner")
                        dist.email = .Value("email")
                        dist.homepage = .Value("homepage")
                        dist.shop = .Value("bestellshop")
                        dist.remark = .Value("bemerkungen")
                    End If
                End If

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With

        Return dist
    End Function

    ''' <summary>
    ''' Loads every supplier row into a new list; the result is Nothing when ExecuteSelect returns
    ''' False, an empty list when it runs but finds no rows, and one entry per row otherwise.
    ''' </summary>
    Public Shared Function retrieveList() As List(Of CDistributorData)
        Dim lst As List(Of CDistributorData) = Nothing
        _hasError = False
        With _session
            Dim dist As CDistributorData = Nothing
            Try
                .PrepareSelect("SELECT * FROM lieferant")

                If .ExecuteSelect Then
                    lst = New List(Of CDistributorData)
                    Do While .Read
                        dist = New CDistributorData
                        dist.id = .Value("id", DbType.Int32)
                        dist.company = .Value("firma")
                        dist.street = .Value("strasse")
                        dist.zip = .Value("plz")
                        dist.city = .Value("ort")
                        dist.fon = .Value("telefon")
                        dist.fax = .Value("telefax")
                        dist.customerNo = .Value("kundennummer")
                        dist.contactPerson = .Value("ansprechpartner")
                        dist.contactPersonFon = .Value("telefon_ansprechpartner")
                        dist.email = .Value("email")
                        dist.homepage = .Value("homepage")
                        dist.shop = .Value("bestellshop")
                        dist.remark = .Value("bemerkungen")
                        lst.Add(dist)
                    Loop
                End If

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' On an exception the partly filled list is emptied, so after three rows read and
                ' a failure on the fourth the caller gets a list with 0 entries and _hasError set,
                ' never a partial result.
                If lst IsNot Nothing Then
                    lst.Clear()
                End If
            End Try
        End With

        Return lst
    End Function

    ''' <summary>
    ''' Writes all thirteen fields back to the row whose id matches this object's id; the key itself
    ''' is never changed by this statement.
    ''' </summary>
    Public Sub update()
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE lieferant SET firma=@p1, strasse=@p2, " & _
                                                    "plz=@p3, ort=@p4, telefon=@p5, telefax=@p6, " & _
                                                    "kundennummer=@p7, ansprechpartner=@p8, " & _
                                                    "telefon_ansprechpartner=@p9, email=@p10, " & _
                                                    "homepage=@p11, bestellshop=@p12, " & _
                                                    "bemerkungen=@p13 WHERE id=@p20")
                .AddParam("firma", company)
                .AddParam("strasse", street)
                .AddParam("plz", zip)
                .AddParam("ort", city)
                .AddParam("telefon", fon)
                .AddParam("telefax", fax)
                .AddParam("kundennummer", customerNo)
                .AddParam("ansprechpartner", contactPerson)
                .AddParam("telefon_ansprechpartner", contactPersonFon)
                .AddParam("email", email)
                .AddParam("homepage", homepage)
                .AddParam("bestellshop", shop)
                .AddParam("bemerkungen", remark)
                ' The id is bound last with an explicit Int32 type and the Original row version,
                ' to the @p20 placeholder in the WHERE clause.
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original)

                ' The Boolean result of ExecuteSelect is not checked here, so success can only be
                ' detected through hasError, which is set only when an exception occurs.
                .ExecuteSelect()

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With

    End Sub
End Class
