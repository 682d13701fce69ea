Imports System.Data.OleDb
Imports System.Text.RegularExpressions

''' <summary>
''' Holds one row of the mitarbeiter table as public fields, converts between column names and those
''' fields, and runs the insert, update and lookup SQL for it. Instance methods reach the database
''' through the session property. The shared list methods always use _session and report errors
''' through the shared _hasError and _errMessage.
''' </summary>
Public Class CEmployeeData
    Inherits CDbSessionObject

    ''' <summary>
    ''' Stored as its Integer value in the provisionsmodell column. clear sets provisionModel to 0,
    ''' which matches none of these three members, so 0 means no model chosen yet.
    ''' </summary>
    Public Enum ProvisionModelValue
        BaseSaleryPlusProvision = 1
        MinimumSaleryPercentageProvision = 2
        OnlyPercentageProvision = 3
    End Enum

    ''' <summary>
    ''' Each field mirrors one column of mitarbeiter. A new field has to be added to clear,
    ''' SetValue, GetValue, readData, insert and update together, or it will not survive a save and
    ''' reload.
    ''' </summary>
    Public christianName, familyName, street, zip, city, fon, mobile As String
    Public entryDate As Date
    Public remark, foto, healthInsuranceInstitute, healthInsuranceNo, socialInsuranceNo As String
    Public salery As Decimal
    Public saleryModel As Integer
    Public provision As Boolean
    Public bankInstitute, bankNo, bankAccount As String
    Public companyID As Integer
    Public cancelDate As Date
    Public employeeState As Integer
    Public familyState As Integer
    Public taxClass As Integer
    ''' <summary>
    ''' Byte limits the children count to 0..255. SetValue and readData convert implicitly, so a
    ''' larger value throws an OverflowException at the assignment.
    ''' </summary>
    Public childrenAmount As Byte
    Public confession As String
    Public position As Integer

    ''' <summary>
    ''' Cache only. The appointmentColor getter rebuilds it from the three id_farbe bytes on every
    ''' read, so the bytes are the real state.
    ''' </summary>
    Private _appointmentColor As Color
    ''' <summary>
    ''' The stored form of appointmentColor, written to the id_farbe_r/g/b columns. The alpha
    ''' channel is not kept, so any colour comes back fully opaque.
    ''' </summary>
    Public id_farbe_r, id_farbe_g, id_farbe_b As Byte

    Public nickname As String
    Public provisionModel As ProvisionModelValue
    ''' <summary>
    ''' Together with series this forms internalPassport. Only this part goes into the ausweisnummer
    ''' column, which insert, update and the personnel-number lookups use as the matching key.
    ''' </summary>
    Public personnelNumber As String
    Public series As Integer
    Public birthday As Date

    'Arbeitsverfügbarkeit
    Public workTime As Single
    Public anualVacation As Single
    Public oldVacation As Single

    Public priceList As Integer

    'Hilfvariable
    Private auxTO As CMonthlyTurnover = Nothing


    ''' <summary>
    ''' Read by Synchronize to choose between upsert, delete or no action for an incoming sync
    ''' message.
    ''' </summary>
    Public action As CSyncMethod

    'Anbinden an andere Datenbank
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Shared by every instance and by all shared list methods. An instance uses it only while no
    ''' other session is connected through ConnectToSession.
    ''' </summary>
    Friend Shared _session As New CDbSession("mitarbeiter")
    ''' <summary>
    ''' Because _connectedSession is Shared, connecting redirects the instance methods of every
    ''' CEmployeeData object, not just one. The shared list methods are not affected, since they use
    ''' _session directly.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    ''' <summary>
    ''' The connected session takes precedence. After DisconnectFromSession, instance calls fall
    ''' back to the shared mitarbeiter session.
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
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return "mitarbeiter"
        End Get
    End Property


    ''' <summary>
    ''' Replaces auxTO on every call. GetValue's turnover keys (bruttoBaseCalc, provisionPayed,
    ''' bruttoTotal, turnover, monthlyTurnover) read auxTO, so one of these calls must come first,
    ''' or those keys dereference Nothing.
    ''' </summary>
    Friend Function GetTurnover(year As Integer, month As Integer) As CMonthlyTurnover
        auxTO = New CMonthlyTurnover(id, year, month)
        Return auxTO

    End Function

    ''' <summary>
    ''' The getter appends series to personnelNumber; for example, "X" with series 1 reads as "X1".
    ''' The setter reverses this only for 15-character values, which is the length CalculatePassport
    ''' produces.
    ''' </summary>
    Public Property internalPassport As String
        Get
            Return personnelNumber & series.ToString()
        End Get
        Set(value As String)
            ' For a 15-character value the first 14 characters become personnelNumber, and the
            ' last character is converted implicitly to the Integer series. A non-digit last
            ' character therefore throws. Any other length goes wholly into personnelNumber and
            ' leaves series unchanged.
            If value.Length = 15 Then
                personnelNumber = value.Substring(0, value.Length - 1)
                series = value.Substring(value.Length - 1)
            Else
                personnelNumber = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Family name first, then a comma and a space, then the christian name. Empty parts still
    ''' leave the ", " separator in place.
    ''' </summary>
    Public ReadOnly Property fullName As String
        Get
            Return String.Format("{0}, {1}", familyName, christianName)
        End Get
    End Property

    ''' <summary>
    ''' Untyped, so it is an Object property. The setter casts with CType to Color, which throws for
    ''' a non-Color value. The getter builds the colour with FromArgb(r, g, b), which gives alpha
    ''' 255.
    ''' </summary>
    Public Property appointmentColor
        Get
            _appointmentColor = System.Drawing.Color.FromArgb(id_farbe_r, id_farbe_g, id_farbe_b)
            Return _appointmentColor
        End Get
        Set(ByVal value)
            _appointmentColor = CType(value, Color)
            id_farbe_r = _appointmentColor.R
            id_farbe_g = _appointmentColor.G
            id_farbe_b = _appointmentColor.B
        End Set
    End Property


    ''' <summary>
    ''' Starts from the defaults of clear so that no string field is Nothing.
    ''' </summary>
    Sub New()
        MyBase.New()
        clear()
    End Sub
    ''' <summary>
    ''' Clears first, then sets id before calling the inherited retrieve, so the load runs against
    ''' this id. If no row is found, the cleared defaults remain.
    ''' </summary>
    Sub New(_id As Integer)
        MyBase.New()
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Resets every field to an empty or zero default and resets the error state inherited from the
    ''' base class. Both constructors call it.
    ''' </summary>
    Public Overrides Sub clear()
        christianName = ""
        familyName = ""
        street = ""
        zip = ""
        city = ""
        fon = ""
        mobile = ""
        entryDate = Nothing
        remark = ""
        foto = ""
        healthInsuranceInstitute = ""
        healthInsuranceNo = ""
        socialInsuranceNo = ""
        salery = 0
        saleryModel = 0
        provision = False
        bankInstitute = ""
        bankNo = ""
        bankAccount = ""
        companyID = 0
        cancelDate = Nothing
        employeeState = 0
        familyState = 0
        taxClass = 0
        childrenAmount = 0
        confession = ""
        position = 0
        ' Goes through the property setter, so the id_farbe bytes become 255, 255, 255.
        appointmentColor = System.Drawing.Color.White
        nickname = ""
        provisionModel = 0
        ' Setting an empty internalPassport takes the non-15-character branch, so only
        ' personnelNumber becomes "". series is then set explicitly to 1 on the next line; that
        ' order matters because the setter does not touch series here.
        internalPassport = ""
        series = 1
        birthday = Nothing
        workTime = 0
        anualVacation = 0
        oldVacation = 0
        priceList = 0


        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Returns Object: Nothing when d holds the default Date value, otherwise d boxed. GetValue
    ''' uses it so that unset dates come out as Nothing rather than the minimum date.
    ''' </summary>
    Private Function dnothing(ByVal d As Date)
        If d.Equals(Nothing) Then
            Return Nothing
        Else
            Return d
        End If
    End Function

    ''' <summary>
    ''' Accepts only names made of word characters, whitespace, commas, dots and square brackets.
    ''' "nachname, vorname" passes. A name containing ";" or a quote yields "". The list methods
    ''' then omit ORDER BY.
    ''' </summary>
    Private Shared Function SafeSqlName(name As String) As String
        If String.IsNullOrEmpty(name) OrElse Not Regex.IsMatch(name, "^[\w\s,\.\[\]]+$") Then Return ""
        Return name
    End Function

    ''' <summary>
    ''' Accepts either the German column name or the English field name. Values are converted
    ''' implicitly on assignment, so a value that cannot convert throws. Unknown names fall through
    ''' the Select and are ignored without error. "id" cannot be set here.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "vorname", "christianName"
                christianName = value
            Case "nachname", "familyName"
                familyName = value
            Case "strasse", "street"
                street = value
            Case "plz", "zip"
                zip = value
            Case "ort", "city"
                city = value
            Case "telefon", "fon"
                fon = value
            Case "mobil", "mobile"
                mobile = value
            Case "einstellungsdatum", "entryDate"
                entryDate = value
            Case "bemerkungen", "remark"
                remark = value
            Case "foto"
                foto = value
            Case "krankenkasse", "healthInsuranceInstitute"
                healthInsuranceInstitute = value
            Case "kdnr_krankenkasse", "healthInsuranceNo"
                healthInsuranceNo = value
            Case "sozialversicherungsnummer", "socialInsuranceNo"
                socialInsuranceNo = value
            Case "gehalt", "salery"
                salery = value
            Case "gehaltsmodell", "saleryModel"
                saleryModel = value
            Case "provision"
                provision = value
            Case "bankverbindung", "bankInstitute"
                bankInstitute = value
            Case "blz", "bankNo"
                bankNo = value
            Case "konto", "bankAccount"
                bankAccount = value
            Case "arbeitsstaette", "companyID"
                companyID = value
            Case "ausscheidungsdatum", "cancelDate"
                cancelDate = value
            Case "mitarbeiter_status", "employeeState"
                employeeState = value
            Case "familienstand", "familyState"
                familyState = value
            Case "steuerklasse", "taxClass"
                taxClass = value
            Case "kinder", "childrenAmount"
                childrenAmount = value
            Case "konfession", "confession"
                confession = value
            Case "position"
                position = value
            Case "id_farbe_r"
                id_farbe_r = value
            Case "id_farbe_g"
                id_farbe_g = value
            Case "id_farbe_b"
                id_farbe_b = value
            ' Passes through the appointmentColor setter, so value must be a Color, and the three
            ' id_farbe bytes are updated with it.
            Case "appointmentColor"
                appointmentColor = value
            Case "kuerzel", "nickname"
                nickname = value
            Case "provisionsmodell", "provisionModel"
                provisionModel = value
            ' Goes through the internalPassport setter: a 15-character value also sets series from
            ' its last character; anything else replaces personnelNumber only.
            Case "ausweisnummer", "internalPassport"
                internalPassport = value
            Case "personalnummer", "personnelNumber"
                personnelNumber = value
            Case "serie", "series"
                series = value
            Case "geburtsdatum", "birthday"
                birthday = value
            Case "sollarbeitszeit", "workTime"
                workTime = value
            Case "jahresurlaub", "anualVacation"
                anualVacation = value
            Case "resturlaub", "oldVacation"
                oldVacation = value
            Case "preisliste", "priceList"
                priceList = value


        End Select

    End Sub
    ''' <summary>
    ''' Mirrors SetValue and additionally exposes id, plus the turnover keys from auxTO. Unknown
    ''' names return Nothing, as do unset dates via dnothing.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "vorname", "christianName"
                Return christianName
            Case "nachname", "familyName"
                Return familyName
            Case "strasse", "street"
                Return street
            Case "plz", "zip"
                Return zip
            Case "ort", "city"
                Return city
            Case "telefon", "fon"
                Return fon
            Case "mobil", "mobile"
                Return mobile
            Case "einstellungsdatum", "entryDate"
                Return dnothing(entryDate)
            Case "bemerkungen", "remark"
                Return remark
            Case "foto"
                Return foto
            Case "krankenkasse", "healthInsuranceInstitute"
                Return healthInsuranceInstitute
            Case "kdnr_krankenkasse", "healthInsuranceNo"
                Return healthInsuranceNo
            Case "sozialversicherungsnummer", "socialInsuranceNo"
                Return socialInsuranceNo
            Case "gehalt", "salery"
                Return salery
            Case "gehaltsmodell", "saleryModel"
                Return saleryModel
            Case "provision"
                Return provision
            Case "bankverbindung", "bankInstitute"
                Return bankInstitute
            Case "blz", "bankNo"
                Return bankNo
            Case "konto", "bankAccount"
                Return bankAccount
            Case "arbeitsstaette", "companyID"
                Return companyID
            Case "ausscheidungsdatum", "cancelDate"
                Return dnothing(cancelDate)
            Case "mitarbeiter_status", "employeeState"
                Return employeeState
            Case "familienstand", "familyState"
                Return familyState
            Case "steuerklasse", "taxClass"
                Return taxClass
            Case "kinder", "childrenAmount"
                Return childrenAmount
            Case "konfession", "confession"
                Return confession
            Case "position"
                Return position
            Case "id_farbe_r"
                Return id_farbe_r
            Case "id_farbe_g"
                Return id_farbe_g
            Case "id_farbe_b"
                Return id_farbe_b
            Case "appointmentColor"
                Return appointmentColor
            Case "kuerzel", "nickname"
                Return nickname
            Case "provisionsmodell", "provisionModel"
                ' Returned as a plain Integer, so callers see 0..3 rather than the enum type.
                Return CInt(provisionModel)
            ' Unlike "personalnummer", this key includes series, so the two keys differ for the
            ' same row.
            Case "ausweisnummer", "internalPassport"
                Return internalPassport
            Case "personalnummer", "personnelNumber"
                Return personnelNumber
            Case "serie", "series"
                Return series
            Case "geburtsdatum", "birthday"
                Return dnothing(birthday)
            Case "sollarbeitszeit", "workTime"
                Return workTime
            Case "jahresurlaub", "anualVacation"
                Return anualVacation
            Case "resturlaub", "oldVacation"
                Return oldVacation
            Case "preisliste", "priceList"
                Return priceList

            ' These keys are available only after GetTurnover (or retrieveValidInMonth) has set
            ' auxTO; otherwise they dereference Nothing.
            Case "bruttoBaseCalc"
                Return auxTO.bruttoBase
            Case "provisionPayed"
                Return auxTO.provision
            Case "bruttoTotal"
                ' Base pay plus provision from the same monthly turnover object.
                Return auxTO.bruttoBase + auxTO.provision
            Case "turnover"
                Return auxTO.turnoverTotal
            Case "monthlyTurnover"
                Return auxTO
        End Select
        ' Reached for any name not listed above.
        Return Nothing
    End Function


    ''' <summary>
    ''' Writes all fields except id as a new row and then reads the generated id back into id. On
    ''' failure the exception is swallowed: hasError and errMessage are set, and id keeps its old
    ''' value.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO mitarbeiter " & _
                        "(vorname,nachname,strasse,plz,ort,telefon,mobil,einstellungsdatum," & _
                        " bemerkungen,foto,krankenkasse,kdnr_krankenkasse,sozialversicherungsnummer,gehalt," & _
                        " gehaltsmodell,provision,bankverbindung,blz,konto,arbeitsstaette,ausscheidungsdatum," & _
                        " mitarbeiter_status,familienstand,steuerklasse,kinder,konfession,[position],id_farbe_r," & _
                        " id_farbe_g,id_farbe_b,kuerzel,provisionsmodell,ausweisnummer,serie,geburtsdatum,sollarbeitszeit," & _
                        " jahresurlaub,resturlaub,preisliste) VALUES " &
                        "(@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,@p18,@p19,@p20,@p21,@p22,@p23,@p24,@p25,@p26,@p27,@p28,@p29,@p30,@p31,@p32,@p33,@p34,@p35,@p36,@p37,@p38,@p39)")
                ' The names given to AddParam differ from the @p1..@p39 placeholders. Binding
                ' therefore depends on order: these 39 calls must stay in the same order as the
                ' column list above.
                .AddParam("vorname", christianName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("nachname", familyName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("strasse", street, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("plz", zip, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ort", city, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("telefon", fon, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mobil", mobile, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("einstellungsdatum", dnull(entryDate), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bemerkungen", remark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("foto", foto, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("krankenkasse", healthInsuranceInstitute, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kdnr_krankenkasse", healthInsuranceNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("sozialversicherungsnummer", socialInsuranceNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("gehalt", salery, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("gehaltsmodell", saleryModel, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("provision", provision, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bankverbindung", bankInstitute, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("blz", bankNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", bankAccount, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("arbeitsstaette", companyID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ausscheidungsdatum", dnull(cancelDate), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_status", employeeState, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("familienstand", familyState, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("steuerklasse", taxClass, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kinder", childrenAmount, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konfession", confession, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("position", position, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id_farbe_r", id_farbe_r, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id_farbe_g", id_farbe_g, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id_farbe_b", id_farbe_b, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kuerzel", nickname, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("provisionsmodell", provisionModel, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Only personnelNumber is stored here; series has its own serie column, so
                ' internalPassport is split across two columns.
                .AddParam("ausweisnummer", personnelNumber, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("serie", series, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("geburtsdatum", dnull(birthday), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("sollarbeitszeit", workTime, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("jahresurlaub", anualVacation, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("resturlaub", oldVacation, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preisliste", priceList, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' Read while the statement is still open, before FinishSelect, so the id belongs
                ' to the row just inserted.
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
    ''' Loads the first row whose fieldName column equals _value. The column name is spliced in
    ''' through SafeSqlName, because it cannot be passed as a parameter. When _value is omitted, the
    ''' object's own current value for that field is used.
    ''' </summary>
    Public Sub retrieveBy(ByVal fieldName As String, ByVal dbValueType As DbType, Optional ByVal _value As Object = Nothing)
        hasError = False
        With session
            Try
                .PrepareSelect("SELECT * FROM mitarbeiter WHERE (" & SafeSqlName(fieldName) & " = @param)")
                ' GetValue("ausweisnummer") would append series; for example, personnelNumber "X"
                ' with series 1 gives "X1". The column holds only "X", so the default value is
                ' taken from "personalnummer" instead.
                If fieldName = "ausweisnummer" Then
                    If _value Is Nothing Then _value = GetValue("personalnummer")
                Else
                    If _value Is Nothing Then _value = GetValue(fieldName)
                End If
                .AddParam(fieldName, _value, dbValueType, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Only the first matching row is read. If nothing matches, the object's fields
                ' stay as they were, and hasError remains False.
                If .ExecuteSelect() Then
                    If .Read Then readData(session)
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With

    End Sub
    ''' <summary>
    ''' Looks up the row whose ausweisnummer equals personnelNumber and loads its first match over
    ''' the current fields. Binding uses DbType.String, unlike the AnsiString used for this column
    ''' elsewhere.
    ''' </summary>
    Public Sub retrieveByPersonnelNo()
        hasError = False
        With session
            Try
                .PrepareSelect("SELECT * FROM mitarbeiter WHERE (ausweisnummer = @param)")
                .AddParam("ausweisnummer", personnelNumber, DbType.String, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    If .Read Then readData(session)
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With

    End Sub
    ''' <summary>
    ''' Passing the number through internalPassport means a 15-character value is split: the first
    ''' 14 characters are searched, and the last one becomes series. The object is returned even
    ''' when no row matched, so callers should check id and hasError.
    ''' </summary>
    Public Shared Function _retrieveByPersonnelNo(No As String) As CEmployeeData
        Dim employee As New CEmployeeData
        employee.internalPassport = No
        employee.retrieveByPersonnelNo()
        Return employee
    End Function


    ''' <summary>
    ''' Copies the current row of sess into every field, including id, using the same column names
    ''' as insert and update. It assumes the caller has already positioned the reader with Read.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            christianName = .Value("vorname", DbType.AnsiString)
            familyName = .Value("nachname", DbType.AnsiString)
            street = .Value("strasse", DbType.AnsiString)
            zip = .Value("plz", DbType.AnsiString)
            city = .Value("ort", DbType.AnsiString)
            fon = .Value("telefon", DbType.AnsiString)
            mobile = .Value("mobil", DbType.AnsiString)
            entryDate = .Value("einstellungsdatum", DbType.Date)
            remark = .Value("bemerkungen", DbType.AnsiString)
            foto = .Value("foto", DbType.AnsiString)
            healthInsuranceInstitute = .Value("krankenkasse", DbType.AnsiString)
            healthInsuranceNo = .Value("kdnr_krankenkasse", DbType.AnsiString)
            socialInsuranceNo = .Value("sozialversicherungsnummer", DbType.AnsiString)
            salery = .Value("gehalt", DbType.Currency)
            saleryModel = .Value("gehaltsmodell", DbType.Int32)
            provision = .Value("provision", DbType.Boolean)
            bankInstitute = .Value("bankverbindung", DbType.AnsiString)
            bankNo = .Value("blz", DbType.AnsiString)
            bankAccount = .Value("konto", DbType.AnsiString)
            companyID = .Value("arbeitsstaette", DbType.Int32)
            cancelDate = .Value("ausscheidungsdatum", DbType.Date)
            employeeState = .Value("mitarbeiter_status", DbType.Int32)
            familyState = .Value("familienstand", DbType.Int32)
            taxClass = .Value("steuerklasse", DbType.Int32)
            childrenAmount = .Value("kinder", DbType.Byte)
            confession = .Value("konfession", DbType.AnsiString)
            position = .Value("position", DbType.Int32)
            id_farbe_r = .Value("id_farbe_r", DbType.Byte)
            id_farbe_g = .Value("id_farbe_g", DbType.Byte)
            id_farbe_b = .Value("id_farbe_b", DbType.Byte)
            nickname = .Value("kuerzel", DbType.AnsiString)
            ' The stored Integer is converted to the enum without a range check, so values outside
            ' 1..3 are kept as they are.
            provisionModel = .Value("provisionsmodell", DbType.Int32)
            personnelNumber = .Value("ausweisnummer", DbType.AnsiString)
            series = .Value("serie", DbType.Int32)
            birthday = .Value("geburtsdatum", DbType.Date)
            workTime = .Value("sollarbeitszeit", DbType.Single)
            anualVacation = .Value("jahresurlaub", DbType.Single)
            oldVacation = .Value("resturlaub", DbType.Single)
            priceList = .Value("preisliste", DbType.Int32)
        End With

    End Sub

    ''' <summary>
    ''' Finds the row by ausweisnummer (personnelNumber) and takes its id, so a later update targets
    ''' that row. Success follows ExecuteSelect's result. On an exception it returns False with
    ''' hasError set.
    ''' </summary>
    Public Function setIDByGUID() As Boolean
        Dim wasSuccessfull As Boolean = False
        hasError = False
        With session
            Try
                .PrepareSelect("SELECT id FROM mitarbeiter WHERE (ausweisnummer = @param)")
                .AddParam("ausweisnummer", personnelNumber, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    .Read()
                    id = .Value("id", DbType.Int32)
                    wasSuccessfull = True
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
        Return wasSuccessfull
    End Function

    ''' <summary>
    ''' Loads every employee row and filters in memory. An employee with no cancel date, or with
    ''' status 0, counts when entryDate is not after dateto. Anyone else counts when cancelDate is
    ''' not before datefrom.
    ''' </summary>
    Public Shared Function retrieveValidOnDate(ByVal datefrom As Date, ByVal dateto As Date, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing
        _hasError = False
        ' Uses the shared session directly, so ConnectToSession does not redirect this query.
        With _session
            Dim dbobject As CEmployeeData = Nothing
            Try
                ' orderByField is appended only when SafeSqlName accepts it, and since SafeSqlName
                ' returns the name unchanged, the raw argument is the same string.
                .PrepareSelect("SELECT * FROM mitarbeiter" & IIf(SafeSqlName(orderByField) <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    ret = New List(Of CDbSessionObject)
                    While .Read()
                        dbobject = New CEmployeeData
                        dbobject.readData(_session)
                        ' An unset entryDate is the minimum Date value, so such an employee always
                        ' passes the entryDate test. The second branch does not look at entryDate
                        ' at all.
                        If dbobject.cancelDate.Equals(Nothing) Or dbobject.employeeState = 0 Then
                            If dbobject.entryDate <= dateto Then
                                ret.Add(dbobject)
                            End If
                        Else
                            If dbobject.cancelDate >= datefrom Then
                                ret.Add(dbobject)
                            End If
                        End If
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' After a failure mid-read the caller gets an empty list rather than partial
                ' results. If the failure came before ExecuteSelect returned, the result is
                ' Nothing.
                If ret IsNot Nothing Then ret.Clear()
            End Try
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Same filter as retrieveValidOnDate, with the first and last day of the month as bounds. It
    ''' also attaches that month's turnover to each returned employee, so GetValue's turnover keys
    ''' work on the results.
    ''' </summary>
    Public Shared Function retrieveValidInMonth(ByVal year As Integer, month As Integer, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing
        ' Built outside the Try, so a month outside 1..12 throws to the caller instead of setting
        ' _hasError. For example, year 2023 with month 2 gives bounds on day 1 and day 28.
        Dim datefrom As New Date(year, month, 1)
        Dim dateto As New Date(year, month, Date.DaysInMonth(year, month))
        _hasError = False
        With _session
            ' Points CMonthlyTurnover at this class's shared session while the turnover objects
            ' are created. The Catch swallows exceptions, so the disconnect further down is
            ' reached on every path out of the Try.
            CMonthlyTurnover.ConnectToSession(_session)
            Dim dbobject As CEmployeeData = Nothing
            Try
                .PrepareSelect("SELECT * FROM mitarbeiter" & IIf(SafeSqlName(orderByField) <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    ret = New List(Of CDbSessionObject)
                    While .Read()
                        dbobject = New CEmployeeData
                        dbobject.readData(_session)
                        If dbobject.cancelDate.Equals(Nothing) Or dbobject.employeeState = 0 Then
                            If dbobject.entryDate <= dateto Then
                                ret.Add(dbobject)
                            End If
                        Else
                            If dbobject.cancelDate >= datefrom Then
                                ret.Add(dbobject)
                            End If
                        End If
                    End While
                End If
                ' Runs while the employee select is still open, before FinishSelect, and loads one
                ' CMonthlyTurnover per employee into auxTO.
                For Each dbobject In ret
                    dbobject.GetTurnover(year, month)
                Next
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If ret IsNot Nothing Then ret.Clear()
            End Try
            ' Undoes the connection made above, so later CMonthlyTurnover use goes back to its own
            ' session.
            CMonthlyTurnover.DisconnectFromSession()
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Returns all rows with the given mitarbeiter_status and no date filtering. Unlike the other
    ''' list methods, the list is created before ExecuteSelect and not cleared on error, so a
    ''' failure can leave an empty or partial list.
    ''' </summary>
    Public Shared Function retrieveByEmployeeStatus(ByVal status As Integer, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            Dim dbobject As CEmployeeData = Nothing
            Try
                .PrepareSelect("SELECT * FROM mitarbeiter WHERE mitarbeiter_status=@p1" & IIf(SafeSqlName(orderByField) <> "", " ORDER BY " & orderByField, ""))
                ' The parameter name "firma" does not match the placeholder @p1; the single
                ' parameter is bound by position.
                .AddParam("firma", status, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Created before the query runs, so the method returns an empty list rather than
                ' Nothing when ExecuteSelect reports failure. It returns Nothing only if
                ' PrepareSelect or AddParam throws.
                ret = New List(Of CDbSessionObject)
                If .ExecuteSelect() Then
                    While .Read()
                        dbobject = New CEmployeeData
                        dbobject.readData(_session)
                        ret.Add(dbobject)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Every employee row, optionally ordered. It returns Nothing when ExecuteSelect fails and an
    ''' empty list after an exception while reading.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            Dim dbobject As CEmployeeData = Nothing
            Try
                .PrepareSelect("SELECT * FROM mitarbeiter" & IIf(SafeSqlName(orderByField) <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    ret = New List(Of CDbSessionObject)
                    While .Read()
                        dbobject = New CEmployeeData
                        dbobject.readData(_session)
                        ret.Add(dbobject)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If ret IsNot Nothing Then ret.Clear()
            End Try
        End With
        Return ret
    End Function


    ''' <summary>
    ''' Exact match on both family and christian name. It can return several employees who share a
    ''' name, or an empty list.
    ''' </summary>
    Public Shared Function retrieveByName(ByVal _familyName As String, ByVal _christianName As String) As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            Dim dbobject As CEmployeeData = Nothing
            Try
                .PrepareSelect("SELECT * FROM mitarbeiter WHERE nachname=@p1 AND vorname=@p2")
                .AddParam("nachname", _familyName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("vorname", _christianName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    ret = New List(Of CDbSessionObject)
                    While .Read()
                        dbobject = New CEmployeeData
                        dbobject.readData(_session)
                        ret.Add(dbobject)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If ret IsNot Nothing Then ret.Clear()
            End Try
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Reports True when another row already uses _alias as its kuerzel. Passing the employee's own
    ''' id excludes that row, so an edited record does not clash with itself.
    ''' </summary>
    Public Shared Function doesAliasAlreadyExists(_alias As String, _id As Integer) As Boolean
        Dim ret As Boolean = False
        _hasError = False
        With _session
            Dim dbobject As CEmployeeData = Nothing
            Try
                .PrepareSelect("SELECT * FROM mitarbeiter WHERE kuerzel=@p1")
                .AddParam("kuerzel", _alias, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    While .Read()
                        dbobject = New CEmployeeData
                        dbobject.readData(_session)
                        ' The first row with a different id settles the answer, so the loop stops
                        ' there.
                        If dbobject.id <> _id Then
                            ret = True
                            Exit While
                        End If
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Writes every field back to the row with this object's id. If no row has that id, nothing
    ''' changes and no error is raised here.
    ''' </summary>
    Public Sub update()
        hasError = False
        With session
            Try
                ' The id placeholder is numbered @p60 rather than @p40, but binding is positional,
                ' so only the order of the AddParam calls matters.
                .PrepareSelect("UPDATE mitarbeiter SET " _
                                & "vorname=@p1, nachname=@p2, strasse=@p3, plz=@p4, ort=@p5, telefon=@p6, " _
                                & "mobil=@p7, einstellungsdatum=@p8, bemerkungen=@p9, foto=@p10, " _
                                & "krankenkasse=@p11, kdnr_krankenkasse=@p12, sozialversicherungsnummer=@p13, gehalt=@p14, " _
                                & "gehaltsmodell=@p15, provision=@p16, bankverbindung=@p17, blz=@p18, konto=@p19, " _
                                & "arbeitsstaette=@p20, ausscheidungsdatum=@p21, mitarbeiter_status=@p22, familienstand=@p23, " _
                                & "steuerklasse=@p24, kinder=@p25, konfession=@p26, [position]=@p27, id_farbe_r=@p28, " _
                                & "id_farbe_g=@p29, id_farbe_b=@p30, kuerzel=@p31, provisionsmodell=@p32, ausweisnummer=@p33," _
                                & " serie=@p34, geburtsdatum=@p35, sollarbeitszeit=@p36, jahresurlaub=@p37," _
                                & " resturlaub=@p38, preisliste=@p39" _
                                & " WHERE id=@p60")
                .AddParam("vorname", christianName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("nachname", familyName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("strasse", street, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("plz", zip, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ort", city, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("telefon", fon, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mobil", mobile, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("einstellungsdatum", dnull(entryDate), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bemerkungen", remark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("foto", foto, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("krankenkasse", healthInsuranceInstitute, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kdnr_krankenkasse", healthInsuranceNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("sozialversicherungsnummer", socialInsuranceNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("gehalt", salery, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("gehaltsmodell", saleryModel, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("provision", provision, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bankverbindung", bankInstitute, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("blz", bankNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", bankAccount, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("arbeitsstaette", companyID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ausscheidungsdatum", dnull(cancelDate), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_status", employeeState, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("familienstand", familyState, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("steuerklasse", taxClass, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kinder", childrenAmount, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konfession", confession, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("position", position, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id_farbe_r", id_farbe_r, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id_farbe_g", id_farbe_g, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id_farbe_b", id_farbe_b, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kuerzel", nickname, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("provisionsmodell", provisionModel, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ausweisnummer", personnelNumber, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("serie", series, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("geburtsdatum", dnull(birthday), DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("sollarbeitszeit", workTime, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("jahresurlaub", anualVacation, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("resturlaub", oldVacation, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preisliste", priceList, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                ' The id parameter must stay the last call to match the WHERE placeholder after
                ' the 39 SET values.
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
    ''' Works on Long so the smallest Integer can be negated. GetHashCode can return -2147483648,
    ''' and +2147483648 fits in a Long but not an Integer.
    ''' </summary>
    Private Function MyAbs(n As Long) As Long
        If n < 0 Then
            Return -n
        Else
            Return n
        End If
    End Function

    ''' <summary>
    ''' Builds a 15-character code and stores it through internalPassport, where it splits into
    ''' personnelNumber (first 14 characters) and series (the serial digit). Any missing name part,
    ''' birthday or a zero passportSerial makes the result "", which clears personnelNumber instead.
    ''' </summary>
    Friend Sub CalculatePassport(passportSerial As Integer)
        Dim passport As String = ""
        Dim middlepart As String = "0000"
        Dim firstchr As String = "*"
        Dim secondchr As String = "*"
        Dim allDataAvailable As Object = True

        Dim nameidx As String = christianName & familyName
        If nameidx <> "" Then
            ' The hash of the joined names is reduced to 0..9999 and left-padded to four digits.
            ' For example, an absolute hash of 1234567 gives 4567, and a hash of 42 gives "00042",
            ' trimmed to "0042" by Right.
            middlepart = "000" & (MyAbs(nameidx.GetHashCode()) Mod 10000).ToString()
            middlepart = Right(middlepart, 4)
        Else
            allDataAvailable = False
        End If
        ' middlepart is exactly four characters here, either "0000" or the padded digits, so this
        ' takes all of it.
        passport = Mid(middlepart, middlepart.Length - 3, 4)
        If christianName <> "" Then
            firstchr = Mid(christianName, 1, 1)
        Else
            allDataAvailable = False
        End If
        If familyName <> "" Then
            secondchr = Mid(familyName, 1, 1)
        Else
            allDataAvailable = False
        End If
        ' Four digits plus the first letter of each name gives six characters.
        passport = passport & firstchr & secondchr
        ' Appends the day and month as two digits each and the year as written; for a four-digit
        ' year this brings the code to 14 characters.
        If birthday.Equals(Nothing) = False Then
            middlepart = "0" & birthday.Day.ToString()
            passport = passport & Mid(middlepart, middlepart.Length - 1, 2)
            middlepart = "0" & birthday.Month.ToString()
            passport = passport & Mid(middlepart, middlepart.Length - 1, 2)
            passport = passport & birthday.Year.ToString()
        Else
            allDataAvailable = False
        End If
        ' Only the last digit of the serial is used: 13 gives "3", and 10 gives "0". A zero serial
        ' counts as missing data.
        If passportSerial <> 0 Then
            passportSerial = passportSerial Mod 10
            passport = passport & passportSerial.ToString()
        Else
            allDataAvailable = False
        End If


        ' All-or-nothing: a partial code is never stored.
        If allDataAvailable = False Then passport = ""

        ' Assigned through the property so that the 15-character code is split into
        ' personnelNumber and series.
        internalPassport = passport

    End Sub

    ''' <summary>
    ''' Prorates the monthly salary by scheduled working hours. If the employee joins or leaves
    ''' within the month, it compares the hours between the entry date and the leaving date against
    ''' the hours in the whole month. For example, 80 of 160 hours with a salary of 3000 gives
    ''' 1500.00.
    ''' </summary>
    Public Function CalcBaseSalery(year As Integer, month As Integer) As Single
        Dim salerytime As Date
        ' The entry date narrows the start only when it falls in the requested month; otherwise
        ' pay starts on day 1.
        If Not entryDate.Equals(Nothing) AndAlso entryDate.Year = year AndAlso entryDate.Month = month Then
            salerytime = entryDate
        Else
            salerytime = New Date(year, month, 1)
        End If
        Dim salerytimeto As Date
        ' Likewise, the leaving date narrows the end only within this month; otherwise pay runs to
        ' the last day of the month.
        If Not cancelDate.Equals(Nothing) AndAlso cancelDate.Year = year AndAlso cancelDate.Month = month Then
            salerytimeto = cancelDate
        Else
            salerytimeto = New Date(year, month, Date.DaysInMonth(year, month))
        End If

        ' Both dates lie in the same month, so the DayOfYear difference is their day distance. If
        ' the entry date is after the leaving date, the count is zero or negative, the loop does
        ' not run, and the partial hours stay 0.
        Dim daysInSaleryBase As Integer = salerytimeto.DayOfYear - salerytime.DayOfYear + 1

        ' Each call queries the arbeitstag table, so the schedule is read fresh per calculation.
        Dim worktimes As Single(,) = GetWorkTimes() 'worktimes wird neu belegt
        Dim d As Date = salerytime
        Dim evenodd As Byte
        Dim weeknr As Integer
        Dim sumSalery As Single = 0
        Dim sumWorkTimeSalery As Single = 0
        Dim sumWorkTimeSaleryTotal As Single = 0
        Dim companyData As New CCompanyData(companyID)

        For i = 0 To daysInSaleryBase - 1
            ' Weeks start on Sunday, with week 1 containing January 1. An even week number selects
            ' row 0 of the schedule, and an odd one row 1. DayOfWeek gives 0 for Sunday through 6
            ' for Saturday as the column.
            weeknr = DatePart(DateInterval.WeekOfYear, d.AddDays(i), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            evenodd = weeknr Mod 2
            sumWorkTimeSalery = sumWorkTimeSalery + worktimes(evenodd, d.AddDays(i).DayOfWeek)
        Next
        Dim monthStart As New Date(year, month, 1)
        ' The whole month is summed here. salerytime always lies in the requested month, so this
        ' is the same month length as year/month.
        For i = 0 To Date.DaysInMonth(salerytime.Year, salerytime.Month) - 1
            weeknr = DatePart(DateInterval.WeekOfYear, monthStart.AddDays(i), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            evenodd = weeknr Mod 2
            sumWorkTimeSaleryTotal = sumWorkTimeSaleryTotal + worktimes(evenodd, monthStart.AddDays(i).DayOfWeek)
        Next
        ' Full salary without rounding when the paid span covers every scheduled hour. This
        ' includes a month with no scheduled hours at all, where both sums are 0.
        If sumWorkTimeSaleryTotal = sumWorkTimeSalery Then
            sumSalery = salery
        Else

            ' A fraction between 0 and 1, since the partial span is part of the month. The product
            ' is then rounded to two decimals.
            Dim quoteToMonth As Single = sumWorkTimeSalery / sumWorkTimeSaleryTotal

            sumSalery = salery * quoteToMonth
            sumSalery = Math.Round(sumSalery, 2)


        End If

        Return sumSalery

    End Function

    ''' <summary>
    ''' Returns scheduled hours per week parity and weekday from the arbeitstag rows of this
    ''' employee. Slots without a row stay 0. If two rows share a slot, the later one wins.
    ''' </summary>
    Public Function GetWorkTimes() As Single(,)
        Dim wt As Decimal = 0
        ' VB upper bounds are inclusive, so this is a 2 by 8 array: index 0..1 for parity and 0..7
        ' for the weekday.
        Dim worktimes As Single(,) = New Single(1, 7) {}
        Dim evenodd As Byte
        Dim wochentag As Integer

        hasError = False
        With session
            Try
                .PrepareSelect("SELECT * FROM arbeitstag WHERE mitarbeiterId=@p1 ")
                .AddParam("mitarbeiterId", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    While .Read()
                        wt = .Value("stunden", DbType.Double)
                        evenodd = .Value("evenodd", DbType.Byte)
                        wochentag = .Value("wochentag", DbType.Byte)
                        ' The stored evenodd is 1 or 2 and is shifted to index 0 or 1. So rows
                        ' with evenodd 1 apply to even week numbers in CalcBaseSalery. Values
                        ' outside these ranges throw; the Catch then returns the partly filled
                        ' array with hasError set.
                        worktimes(evenodd - 1, wochentag) = wt
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                ' The array is still returned, so a caller sees zeros for unread slots unless it
                ' checks hasError.
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
        Return worktimes

    End Function

    ''' <summary>
    ''' Creates the default work week rows for this employee's id; id must already be set, for
    ''' example after insert.
    ''' </summary>
    Public Sub insertWorkWeek()
        CWorkTimeData.insertWorkWeek(id)
    End Sub

    ''' <summary>
    ''' Checks the vacation records for this employee's id on the given day.
    ''' </summary>
    Public Function hasHoliday(ByVal day As Date) As Boolean
        Return CVacationData.isVacation(id, day)
    End Function

    ''' <summary>
    ''' Scheduled hours for this employee on one day, looked up by id.
    ''' </summary>
    Public Function GetDayTime(day As Date) As Decimal
        Return CWorkTimeData.GetDayTime(id, day)
    End Function

    ''' <summary>
    ''' Serialises this employee's fields as ";"-separated assignments and sends them as one
    ''' message. The Using block disposes the sender even if sending throws.
    ''' </summary>
    Friend Function SendByEmail(email As String) As Boolean
        Dim msg As String = GetDataAsAssigns(";")
        Dim ret As Boolean = False
        Dim sync As New CSyncInfo("", CSyncMethod.SendToSync)
        Using CSyncEmployee As New CSyncEmployee(msg, email, sync)
            ret = CSyncEmployee.sendDataByEmail()
        End Using
        Return ret
    End Function


    ''' <summary>
    ''' Sends every employee with status 0 in one message list. Employees whose serialisation is
    ''' empty are skipped.
    ''' </summary>
    Friend Shared Function SendAllByEmail(email As String) As Boolean
        Dim list As List(Of CDbSessionObject) = CEmployeeData.retrieveByEmployeeStatus(0)
        Dim sync As New CSyncInfo("", CSyncMethod.SendToSync)
        Dim ret As Boolean

        Dim syncMsgList As New List(Of String)
        Dim syncMessage As String
        ' list is Nothing only if the query failed before it could be built; otherwise it may be
        ' empty or partial after an error.
        For Each d As CEmployeeData In list
            syncMessage = d.GetDataAsAssigns(";")
            If syncMessage <> "" Then syncMsgList.Add(syncMessage)
        Next
        Using CSyncEmployee As New CSyncEmployee(syncMsgList, email, sync)
            ret = CSyncEmployee.sendDataListByEmail()
        End Using

        ' Releases the loaded employee objects after the send.
        list.Clear()

        Return ret
    End Function


    ''' <summary>
    ''' Applies an incoming sync message to this object and then to the database, using
    ''' ausweisnummer as the shared key between systems. Without a personnelNumber in the message
    ''' nothing is written. Action values other than the three below are ignored.
    ''' </summary>
    Public Sub Synchronize(syncMessage As String, Optional separator As String = ";")
        SetDataAsAssigns(syncMessage, separator)
        ' setIDByGUID matches on personnelNumber, so an empty one could not identify a row.
        If personnelNumber <> "" Then
            Select Case action
                ' Added and Updated are treated the same: update the row when the personnel number
                ' is already known, otherwise insert it, so repeated messages do not create
                ' duplicates.
                Case CSyncMethod.Added
                    If setIDByGUID() Then
                        Me.update()
                    Else
                        Me.insert()
                    End If
                ' Deletes only a row that already exists locally; an unknown personnel number is
                ' ignored.
                Case CSyncMethod.Deleted
                    If setIDByGUID() Then Me.delete()
                Case CSyncMethod.Updated
                    If setIDByGUID() Then
                        Me.update()
                    Else
                        Me.insert()
                    End If
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Returns foto unchanged when it is empty or already a drive-letter path. Otherwise it joins
    ''' the image directory, the "MA\" subfolder and the file name; for example, "a.jpg" becomes
    ''' ImageDirectory &amp; "MA\a.jpg".
    ''' </summary>
    Public Function fotoPath() As String
        Dim ret As String = foto
        If foto <> "" Then
            ' Only a ":\" marks a path as absolute, so a path starting with "\\" is still
            ' prefixed. ImageDirectory must end with a separator, since nothing is inserted
            ' between it and "MA\".
            If Not foto.Contains(":\") Then
                ret = CApplicationManager.ImageDirectory & "MA\" & foto
            End If
        End If

        Return ret
    End Function


End Class
