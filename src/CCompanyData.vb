' Maps one row of the company table to public fields and writes it back with parameterised INSERT,
' UPDATE and DELETE statements. Every database call runs through one sequence on a CDbSession:
' PrepareSelect, AddParam in statement order, ExecuteSelect, FinishSelect, with AbortSelect and an
' error flag in the Catch branch. The session is chosen at each call: a session handed to
' ConnectToSession takes precedence over the default one, and this choice is shared by every
' instance and by the shared methods. The German column names are mapped to the English field
' names in SetValue, GetValue and readData, so a new column must be added to all three as well as
' to insert and update. insert and update also assign a UID when the field is empty and set
' CSync.dirty after they succeed.
Imports System.Data.OleDb

''' <summary>
''' Instance methods report failure through hasError and errMessage. Shared methods such as
''' retrieveList and Remove report it through _hasError and _errMessage, which every caller of the
''' class shares.
''' </summary>
Public Class CCompanyData
    Inherits CDbSessionObject

    ' members
    Public name As String
    Public street As String
    Public zipcode As String
    Public city As String
    Public country As String
    ''' <summary>
    ''' Numeric key that GetState passes to the bundesland_lu lookup; clear sets it to 0.
    ''' </summary>
    Public state As Integer
    Public fon As String
    Public fax As String
    Public email As String
    Public www As String
    Public taxnumber As String
    Public companynumber As String
    Public owner_firstname As String
    Public owner_name As String
    Public sync_email As String
    ''' <summary>
    ''' Holds "S-" followed by a GUID once insert or update has run. The string constructor empties
    ''' it again when no row matched.
    ''' </summary>
    Public UID As String
    Public headquarter As Boolean
    Public smallBusiness As Boolean


#Region "Standard Property getters - see template and replace when these need to be changed"
    ''' <summary>
    ''' Only retrieveList builds its SQL from this name; the other statements write "company"
    ''' literally, so a table rename must change both.
    ''' </summary>
    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property

    Public Shared ReadOnly Property _tablename As String
        Get
            Return "company"
        End Get
    End Property

    ' Override the default session in order to connect to database independent from the current database
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Default session, created once when the type is initialised and bound to the "company" table
    ''' name.
    ''' </summary>
    Friend Shared __session As CDbSession = New CDbSession(_tablename)
    Public Shared ReadOnly Property _session() As CDbSession
        Get
            ' A connected session always wins; the default is used only while nothing is
            ' connected.
            If _connectedSession IsNot Nothing Then Return _connectedSession
            Return __session
        End Get
    End Property
    ''' <summary>
    ''' Resolved again on each access, so objects created before ConnectToSession still follow the
    ''' redirect afterwards.
    ''' </summary>
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property
#End Region

#Region "constructors"
    Public Sub New()
        MyBase.New()
        clear()
    End Sub
    ''' <summary>
    ''' clear runs before id is set so that the inherited retrieve starts from the default field
    ''' values, not from whatever the base constructor left.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        MyBase.New()
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Looks the company up by UID instead of by id. clear does not reset id, so the check below
    ''' relies on id still being 0 when no row was read.
    ''' </summary>
    Public Sub New(_uid As String)
        MyBase.New()
        clear()
        UID = _uid
        retrieveByUID()
        ' Clears the searched UID when no row matched. Otherwise a later insert would reuse it,
        ' because insert only generates a UID when the field is empty.
        If Me.id = 0 Then UID = ""
    End Sub
#End Region

    ' Methods
#Region "clear"
    ''' <summary>
    ''' Resets every data field but leaves id alone. headquarter defaults to True and smallBusiness
    ''' to False.
    ''' </summary>
    Public Overrides Sub clear()
        name = ""
        street = ""
        zipcode = ""
        city = ""
        state = 0
        country = ""
        fon = ""
        fax = ""
        email = ""
        www = ""
        taxnumber = ""
        companynumber = ""
        owner_firstname = ""
        owner_name = ""
        sync_email = ""
        UID = ""
        headquarter = True
        smallBusiness = False
    End Sub
#End Region

#Region "SetValue"
    ''' <summary>
    ''' Unknown field names fall through and are ignored. Each assignment converts the Object late,
    ''' so a value that cannot convert to the field's type throws InvalidCastException.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "id"
                id = value
            Case "bezeichnung"
                name = value
            Case "strasse"
                street = value
            Case "plz"
                zipcode = value
            Case "ort"
                city = value
            Case "land"
                country = value
            Case "bundesland"
                state = value
            Case "telefon"
                fon = value
            Case "fax"
                fax = value
            Case "email"
                email = value
            Case "www"
                www = value
            Case "steuernummer"
                taxnumber = value
            Case "betriebsnummer"
                companynumber = value
            Case "inhaber_vorname"
                owner_firstname = value
            Case "inhaber_name"
                owner_name = value
            Case "sync_email"
                sync_email = value
            Case "headquarter"
                headquarter = value
            Case "UID"
                UID = value
            Case "small_business"
                smallBusiness = value
        End Select
    End Sub
#End Region

#Region "getvalue"
    ''' <summary>
    ''' Mirror of SetValue using the same column names. An unknown name returns Nothing.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "bezeichnung"
                Return name
            Case "strasse"
                Return street
            Case "plz"
                Return zipcode
            Case "ort"
                Return city
            Case "land"
                Return country
            Case "bundesland"
                Return state
            Case "telefon"
                Return fon
            Case "fax"
                Return fax
            Case "email"
                Return email
            Case "www"
                Return www
            Case "steuernummer"
                Return taxnumber
            Case "betriebsnummer"
                Return companynumber
            Case "inhaber_vorname"
                Return owner_firstname
            Case "inhaber_name"
                Return owner_name
            Case "sync_email"
                Return sync_email
            Case "headquarter"
                Return headquarter
            Case "UID"
                Return UID
            Case "small_business"
                Return smallBusiness
        End Select
        Return Nothing
    End Function
#End Region

#Region "insert"
    Public Sub insert()
        hasError = False
        With session
            Try
                ' initialize insert with parameters
                .PrepareSelect("INSERT INTO company (bezeichnung,strasse,plz,ort,land,bundesland,telefon,fax,email,www,steuernummer,betriebsnummer,inhaber_vorname,inhaber_name,sync_email,UID,headquarter,small_business) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13,  @p14, @p15, @p16, @p17, @p18)")
                ' The AddParam names differ from the @p placeholders, so binding depends on
                ' position: these calls must stay in the same order as the column list above.
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("strasse", street, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("plz", zipcode, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ort", city, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("land", country, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bundesland", state, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("telefon", fon, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("fax", fax, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("email", email, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("www", www, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("steuernummer", taxnumber, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("betriebsnummer", companynumber, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("inhaber_vorname", owner_firstname, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("inhaber_name", owner_name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("sync_email", sync_email, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Generated just before binding and stored in the field, so the object keeps the
                ' same UID that was written.
                If UID = "" Then UID = CreateUID()
                .AddParam("UID", UID, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("headquarter", headquarter, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("small_business", smallBusiness, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' read back autoincremented value
                id = .GetId()
                .FinishSelect()

                ' Reached only when no exception was thrown, so a failed insert never marks sync
                ' data as dirty.
                CSync.dirty = True
            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                ' Releases the half-run statement so the shared session can be used again.
                .AbortSelect()
            End Try
        End With
    End Sub
#End Region

#Region "readData"
    ''' <summary>
    ''' Copies the session's current row into the fields, overwriting id as well. Callers must have
    ''' called Read successfully first, as retrieveByUID and retrieveList do.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        'store result 
        With sess
            id = .Value("id", DbType.Int32)
            name = .Value("bezeichnung", DbType.AnsiString)
            street = .Value("strasse", DbType.AnsiString)
            zipcode = .Value("plz", DbType.AnsiString)
            city = .Value("ort", DbType.AnsiString)
            country = .Value("land", DbType.AnsiString)
            state = .Value("bundesland", DbType.Int32)
            fon = .Value("telefon", DbType.AnsiString)
            fax = .Value("fax", DbType.AnsiString)
            email = .Value("email", DbType.AnsiString)
            www = .Value("www", DbType.AnsiString)
            taxnumber = .Value("steuernummer", DbType.AnsiString)
            companynumber = .Value("betriebsnummer", DbType.AnsiString)
            owner_firstname = .Value("inhaber_vorname", DbType.AnsiString)
            owner_name = .Value("inhaber_name", DbType.AnsiString)
            sync_email = .Value("sync_email", DbType.AnsiString)
            headquarter = .Value("headquarter", DbType.Boolean)
            UID = .Value("UID", DbType.AnsiString)
            smallBusiness = .Value("small_business", DbType.Boolean)

        End With
    End Sub
#End Region

#Region "retrieveByUID"
    ''' <summary>
    ''' Loads at most the first row whose UID equals the field. When nothing matches, all fields
    ''' keep their values, including id.
    ''' </summary>
    Sub retrieveByUID()
        With session
            Try
                .PrepareSelect("SELECT * FROM company WHERE (UID= @param)")
                .AddParam("UID", UID, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The result of ExecuteSelect is cast to Boolean. False, or a result set with no
                ' rows, skips readData.
                If CBool(.ExecuteSelect()) = True Then
                    If .Read() Then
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
#End Region

#Region "update"
    Public Sub update()
        hasError = False
        With session
            Try
                ' id is matched through @p100 but bound as the 19th parameter. Position, not the
                ' number in the name, decides which value it gets.
                .PrepareSelect("UPDATE company SET bezeichnung=@p1, strasse=@p2, plz=@p3, ort=@p4, land=@p5, bundesland=@p6, telefon=@p7, fax=@p8, email=@p9, www=@p10, steuernummer=@p11, betriebsnummer=@p12, inhaber_vorname=@p13, inhaber_name=@p14, sync_email=@p15, UID=@p16, headquarter=@p17, small_business=@p18 WHERE id=@p100")
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("strasse", street, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("plz", zipcode, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ort", city, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("land", country, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bundesland", state, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("telefon", fon, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("fax", fax, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("email", email, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("www", www, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("steuernummer", taxnumber, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("betriebsnummer", companynumber, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("inhaber_vorname", owner_firstname, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("inhaber_name", owner_name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("sync_email", sync_email, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' A record loaded without a UID receives one on its first update.
                If UID = "" Then UID = CreateUID()
                .AddParam("UID", UID, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("headquarter", headquarter, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("small_business", smallBusiness, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Must stay the last AddParam so that it lines up with the WHERE clause at the end
                ' of the statement.
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)

                ' update database
                .ExecuteSelect()
                .FinishSelect()
                CSync.dirty = True

            Catch ex As Exception
                errMessage = ex.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
    End Sub
#End Region


#Region "Retrieve complete list"
    ''' <summary>
    ''' orderByField is appended as raw text after ORDER BY; an empty string leaves the rows in
    ''' database order. Returns Nothing when ExecuteSelect reports false or when the failure happens
    ''' before the list exists; otherwise it returns a list of new CCompanyData objects, one per
    ''' row.
    ''' </summary>
    Public Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim list As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            Dim dbobj As CCompanyData = Nothing
            Try
                ' build statement
                .PrepareSelect("SELECT * FROM " + _tablename + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                ' get result of query
                If CBool(.ExecuteSelect()) = True Then
                    ' build object
                    list = New List(Of CDbSessionObject)
                    ' Each row is read through _session, the same session the query ran on, even
                    ' when ConnectToSession has redirected it.
                    While .Read
                        ' create object 
                        dbobj = New CCompanyData()
                        ' read data of object from session object 
                        dbobj.readData(_session)
                        ' add object to list
                        list.Add(dbobj)
                    End While
                End If
                ' close statement
                .FinishSelect()
            Catch ex As Exception
                ' close connection
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' destroy result
                If list IsNot Nothing Then list.Clear()
            End Try
        End With

        Return list
    End Function
#End Region


#Region "Address"
    ''' <summary>
    ''' vbNewLine and vbCrLf are both CR+LF. For example, name "A", street "B", zipcode "1", city
    ''' "C" with telon True gives "A", "B", "1 C", the phone number, and then a trailing line break.
    ''' With both flags False there is no trailing break.
    ''' </summary>
    Public ReadOnly Property Address(Optional ByVal telon As Boolean = False, Optional ByVal emailon As Boolean = False) As String
        Get
            Dim ret As String = name + vbNewLine
            ret += street + vbNewLine
            ret += zipcode & " " & city
            If telon = True Or emailon = True Then ret += vbCrLf
            If telon = True Then ret += fon & vbNewLine
            If emailon = True Then ret += email & vbNewLine
            Return ret
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Returns exactly three entries (name, street, then zipcode and city joined by a space) with
    ''' no phone or email.
    ''' </summary>
    Friend ReadOnly Property AddressWithLines() As List(Of String)
        Get
            Dim l As New List(Of String)
            l.Add(name)
            l.Add(street)
            l.Add(zipcode & " " & city)
            Return l
        End Get
    End Property

#Region "State"
    Public Function GetState() As String
        ' Passes the numeric state as the key into the bundesland_lu lookup of the active session.
        Return session.GetLookup("bundesland_lu", state)
    End Function
#End Region

    Public Shared Function CreateUID() As String
        ' Guid.ToString uses the hyphenated format, so the result is always 38 characters: "S-"
        ' plus 36.
        Return "S-" + Guid.NewGuid.ToString
    End Function

#Region "remove"
    ''' <summary>
    ''' Deleting an id that does not exist raises no error here; the statement simply affects no
    ''' rows.
    ''' </summary>
    Public Shared Sub Remove(ByVal _id As Integer)
        _hasError = False
        With _session
            Try
                ' initialize select with parameters
                .PrepareSelect("DELETE FROM company WHERE (id = @param)")
                ' Bound positionally to the single @param placeholder.
                .AddParam("id", _id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' update database
                .ExecuteSelect()
                .FinishSelect()

            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
    End Sub

#End Region

    Friend Shared ReadOnly Property WhoAmI As CCompanyData
        Get
            Dim companyId As Integer
            Dim c As CCompanyData = Nothing

            ' Val reads only leading digits, so "12abc" gives 12, and an empty or non-numeric
            ' profile value gives 0. The Double is then rounded into the Integer.
            companyId = Val(CConfiguration.SysGetProfile("Subsidiary WhoAmI", ""))
            ' Non-positive ids skip the database entirely and yield Nothing.
            If companyId > 0 Then
                c = New CCompanyData(companyId)
                ' Each access builds a new object and queries the database again. The object is
                ' returned only when its id is positive after loading.
                If c.id > 0 Then Return c
            End If
            Return Nothing
        End Get
    End Property


End Class
