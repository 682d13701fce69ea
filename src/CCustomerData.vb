' Holds one customer row of the kunde table as public fields and moves it between the object and
' the database through a CDbSession. Loading fills the fields with readData after a select. Saving
' sends every field back as positional parameters. clear resets everything to empty defaults, with
' Date.MinValue meaning no date. SetValue and GetValue map column names to fields by string, which
' the semicolon-separated export uses to write one line per customer. All queries go through the
' shared _session, which prefers a session attached by ConnectToSession over the class's own;
' further helpers build salutations, addresses and a barcode, and count related rows for this
' customer's id.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Collections.Generic
Imports System.Linq


''' <summary>
''' Overrides session, tablename, clear, SetValue, GetValue and readData so that the inherited
''' record logic works against the kunde table.
''' </summary>
Public Class CCustomerData
  Inherits CDbSessionObject

    ''' <summary>
    ''' Session attached by ConnectToSession. While it is set, _session returns it ahead of
    ''' __session, so every shared and instance query of this class runs on it.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Returned by tablename and used in the SELECT texts. insert, update and initexport spell
    ''' kunde literally, so a change here does not reach them.
    ''' </summary>
    Protected Shared _tablename As String = "kunde"
    ''' <summary>
    ''' The class's own session for kunde, created once for the class and shared by all instances;
    ''' used whenever nothing is connected.
    ''' </summary>
    Protected Shared __session As New CDbSession("kunde")
    ''' <summary>
    ''' Stores the session in the shared slot, so every CCustomerData instance routes its queries
    ''' through it until DisconnectFromSession clears it again.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    ''' <summary>
    ''' Makes _session fall back to __session. retrieveList calls this on exit, which also drops a
    ''' session that a caller had connected before calling it.
    ''' </summary>
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    ''' <summary>
    ''' Shared so that static members such as retrieveList, initexport and checkForTreatmentOn can
    ''' reach a session without an instance.
    ''' </summary>
    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            End If
            Return __session
        End Get
    End Property
    ''' <summary>
    ''' Instance view of the shared session; retrieveByUID, insert, update and the check functions
    ''' all query through it.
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


    ''' <summary>
    ''' Returns the stored letter salutation, or builds one from anrede, the names and geschlecht
    ''' when briefanrede is empty. Texts come from customer.cfg through LocalizationManager; the
    ''' built phrase is not stored back into briefanrede.
    ''' </summary>
    Public Function letterPhraseWithCreationIfDatafieldIsEmpty() As String

        ' A non-empty briefanrede is returned unchanged, because everything below runs only when
        ' it is empty.
        Dim letterPhrase As String = briefanrede

        Dim file As String = "customer.cfg"

        ' construct a phrase from the available attributes name and vornname
        Dim phrase As String = ""

        If briefanrede = "" Then
            ' The phrase is first name, space, surname; with vorname empty it is just the surname,
            ' with nachname empty it is vorname plus a trailing space.
            If vorname <> "" Then
                phrase = vorname + " "
            End If

            If nachname <> "" Then
                phrase += nachname
            End If

            ' Values other than 0, 1 and 2 match no case, for example 4 from getSex for family
            ' salutations, so the result stays the empty briefanrede.
            Select Case geschlecht

                Case 0
                    ' Without an anrede the neutral text is localized string 64, used on its own
                    ' without any name.
                    If anrede = "" Then
                        letterPhrase = LocalizationManager.GetLocalizedString(file, 64)
                    Else
                        letterPhrase = anrede + " " + phrase
                    End If

                Case 1, 2
                    If anrede = "" Then
                        ' Chooses localized string 62 for geschlecht 1 or 63 for geschlecht 2 and
                        ' fills its {0} placeholder with the phrase; e.g. geschlecht 2, empty
                        ' vorname and surname N gives String.Format(string 63, "N").
                        letterPhrase = String.Format(LocalizationManager.GetLocalizedString(file, 61 + geschlecht), phrase)
                    Else
                        ' The anrede is put in front of the name first, and the combined text then
                        ' fills the same gender-specific template.
                        letterPhrase = anrede + " " + phrase
                        letterPhrase = String.Format(LocalizationManager.GetLocalizedString(file, 61 + geschlecht), letterPhrase)
                    End If

            End Select
        End If
        Return letterPhrase

    End Function

    ''' <summary>
    ''' Gender code: getSex sets 1 for male and 2 for female salutations, 4 for family ones and 0
    ''' otherwise; the salutation builder picks its template from this value.
    ''' </summary>
    Public geschlecht As Integer
    Public anrede As String
    Public briefanrede As String
    Public vorname As String
    Public nachname As String
    Public strasse As String
    Public plz As String
    Public ort As String
    ''' <summary>
    ''' Birthday; Date.MinValue means unknown, and GetValue then reports an empty string.
    ''' </summary>
    Public geburtstag As Date
    Public telefon As String
    Public telefon_office As String
    Public mobil As String
    Public email As String
    Public mailinglist As Boolean
    Public bemerkungen As String
    Public mitarbeiter As Integer
    Public stammkunde As Boolean
    Public markiert As Boolean
    ''' <summary>
    ''' Number of visits; SetValue turns stammkunde on once this reaches 4.
    ''' </summary>
    Public anzahl_besuche As Integer
    ''' <summary>
    ''' Visit and appointment dates; Date.MinValue means none, which GetValue reports as Nothing.
    ''' </summary>
    Public erster_besuch As Date
    Public letzter_besuch As Date
    Public next_termin As Date
    Public ladengeschaeft As Integer
    Public aktiv As Boolean

    Public aktion_1 As String
    Public aktion_2 As String
    Public aktion_3 As String

    Public vip As Boolean
    Public averageTurnover As Decimal
    Public averageProducts As Single
    Public averageServices As Single
    Public averageVisitsPerMonth As Single
    ''' <summary>
    ''' Stored flags only. The check functions below compute the matching facts from the recipe and
    ''' treatment tables, but they do not write these fields.
    ''' </summary>
    Public colorCustomer As Boolean
    Public waveCustomer As Boolean
    Public cosmeticCustomer As Boolean

    Public rabatt_service As Single
    Public rabatt_prod As Single
    Public credit As Decimal

    Public bonus_credits As Integer
    Public bonus_system As Integer
    ''' <summary>
    ''' String key used by retrieveByUID. insert and update create one through newUID whenever it is
    ''' empty, so a saved row always has a UID.
    ''' </summary>
    Public UID As String
    Public bankAccount As String

    Public dsgvo As Boolean
    Public dsgvoDoc As String

    ''' <summary>
    ''' Always contains the separating space, so a record with both names empty yields a single
    ''' space.
    ''' </summary>
    Public ReadOnly Property FullName As String
        Get
            Return vorname + " " + nachname
        End Get
    End Property

    ''' <summary>
    ''' False for any id at or above 999990, that value included, and True for every lower id,
    ''' including 0 for an unsaved record.
    ''' </summary>
    Public ReadOnly Property IsCustomer As Boolean
        Get

            If id < 999990 Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' True after clear and until readData fills the object from a row; a failed UID lookup clears
    ''' the object and so leaves it True.
    ''' </summary>
    Friend isEmpty As Boolean

    ''' <summary>
    ''' Starts with all fields at their cleared defaults and no database access.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' clear must run before id is assigned because clear resets id to 0; the inherited retrieve
    ''' then loads the row for that id.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub
    ''' <summary>
    ''' Same order for the UID lookup: clear runs first, since it also empties UID.
    ''' </summary>
    Public Sub New(ByVal _uid As String)
        clear()
        UID = _uid
        retrieveByUID()
    End Sub


    ''' <summary>
    ''' Builds C, the id padded to eight digits, S, and the shop number padded to four; e.g. id 42
    ''' and ladengeschaeft 3 give C00000042S0003.
    ''' </summary>
    ReadOnly Property customerBarcode As String
        Get
            Return "C" + VB.Format(id, "00000000") + "S" + VB.Format(ladengeschaeft, "0000")
        End Get
    End Property
    ''' <summary>
    ''' Resets every field to its empty value and sets isEmpty, so an object can be reused for
    ''' another record; numeric fields become 0, texts empty, flags False.
    ''' </summary>
    Public Overrides Sub clear()
        id = 0
        geschlecht = 0
        anrede = ""
        briefanrede = ""
        vorname = ""
        nachname = ""
        strasse = ""
        plz = ""
        ort = ""
        geburtstag = Date.MinValue
        telefon = ""
        telefon_office = ""
        mobil = ""
        email = ""
        mailinglist = False
        bemerkungen = ""
        mitarbeiter = 0
        erster_besuch = Date.MinValue
        letzter_besuch = Date.MinValue
        next_termin = Date.MinValue
        anzahl_besuche = 0

        stammkunde = False
        aktiv = False
        aktion_1 = ""
        aktion_2 = ""
        aktion_3 = ""
        markiert = False
        ladengeschaeft = 0
        vip = False
        averageTurnover = 0
        averageProducts = 0
        averageServices = 0
        averageVisitsPerMonth = 0
        isEmpty = True
        colorCustomer = False
        waveCustomer = False

        cosmeticCustomer = False
        rabatt_service = 0
        rabatt_prod = 0
        credit = 0
        bonus_credits = 0
        bonus_system = 0
        UID = ""
        bankAccount = ""
        dsgvo = False
        dsgvoDoc = ""
    End Sub
    ''' <summary>
    ''' Turns a loosely typed value into a Date. Nothing, an empty string and anything CDate rejects
    ''' all become Date.MinValue, so SetValue never throws for bad dates.
    ''' </summary>
    Private Function datum(ByVal value As Object) As Date
        If (value Is Nothing) OrElse
        ((value.GetType.Name = "String") AndAlso (value = String.Empty)) Then
            Return Date.MinValue
        End If

        ' An unparseable text or an unconvertible type ends in the Catch and yields Date.MinValue.
        Try
            Return CDate(value)
        Catch
            Return Date.MinValue
        End Try
    End Function
    ''' <summary>
    ''' Maps a salutation, compared in lower case, to a gender code: female forms give 2, male forms
    ''' 1, family forms 4, and anything else, including an empty string, gives 0.
    ''' </summary>
    Private Function getSex(ByVal s As String) As Integer
        getSex = 0

        Select Case s.ToLower
            Case "frau", "fr.", "frl.", "fräulein", "mrs.", "miss"
                getSex = 2
            Case "mann", "herr", "hr.", "mr."
                getSex = 1
            Case "fam", "fam.", "familie"
                getSex = 4
        End Select
    End Function


    ''' <summary>
    ''' Assigns a field from a column name and a loosely typed value, relying on Option Strict Off
    ''' to convert the value to the field's type; unknown names are ignored. Some fields set others
    ''' as well, so call order matters: a later explicit geschlecht, mailinglist or stammkunde value
    ''' overrides what anrede, email or anzahl_besuche derived earlier.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal value As Object, Optional ByVal onlyCheck As Boolean = False)
        Select Case fieldName
            Case "geschlecht"
                geschlecht = value
            Case "anrede"
                ' Also overwrites geschlecht from the salutation text; e.g. anrede "Herr" sets
                ' geschlecht 1 and "Familie" sets 4.
                anrede = value
                geschlecht = getSex(anrede)
            Case "briefanrede"
                briefanrede = value
            Case "vorname"
                vorname = value
            Case "nachname"
                nachname = value
            Case "strasse"
                strasse = value
            Case "plz"
                plz = value
            Case "ort"
                ort = value
            Case "geburtstag"
                geburtstag = datum(value)
            Case "telefon"
                telefon = value
            Case "telefon_office"
                telefon_office = value
            Case "mobil"
                mobil = value
            Case "email"
                email = value
                ' Only ever switches mailinglist on; an empty email leaves the current flag as it
                ' was.
                If (email <> "") Then
                    mailinglist = True
                End If
            Case "mailinglist"
                mailinglist = GetBool(value)
            Case "bemerkungen"
                bemerkungen = value
            Case "mitarbeiter"
                mitarbeiter = value
            Case "datum_erstbesuch"
                erster_besuch = datum(value)
            Case "letzter_besuch"
                letzter_besuch = datum(value)
            Case "naechster_termin"
                next_termin = datum(value)
            Case "anzahl_besuche"
                anzahl_besuche = value
                ' Never resets stammkunde; e.g. a count of 3 keeps the previous flag, while 5
                ' forces True.
                If (anzahl_besuche >= 4) Then
                    stammkunde = True
                End If
            Case "stammkunde"
                stammkunde = GetBool(value)
            Case "aktiv"
                aktiv = GetBool(value)
            Case "aktion_1"
                aktion_1 = value
            Case "aktion_2"
                aktion_2 = value
            Case "aktion_3"
                aktion_3 = value
            Case "markiert"
                markiert = GetBool(value)
            Case "ladengeschaeft"
                ladengeschaeft = value
            Case "vip"
                vip = value
            Case "averageTurnover"
                averageTurnover = value
            Case "averageProducts"
                averageProducts = value
            Case "averageServices"
                averageServices = value
            Case "averageVisitsPerMonth"
                averageVisitsPerMonth = value
            Case "colorCustomer"
                colorCustomer = value
            Case "waveCustomer"
                waveCustomer = value
            Case "cosmeticCustomer"
                cosmeticCustomer = value
            Case "rabatt_service"
                rabatt_service = value
            Case "rabatt_prod"
                rabatt_prod = value
            Case "credit"
                credit = value
            Case "bonus_credits"
                bonus_credits = value
            Case "bonus_system"
                bonus_system = value
            Case "UID"
                UID = value
            ' Both spellings map to the same field, and GetValue accepts the same aliases.
            Case "bankAccount", "IBAN"
                bankAccount = value
            Case "DSGVO", "dsgvo"
                dsgvo = value
            Case "dsgvoDoc"
                dsgvoDoc = value
        End Select
    End Sub
    ''' <summary>
    ''' Returns the field for a column name, or Nothing for unknown names, so the export can walk
    ''' any list of table columns. Dates are not returned raw: geburtstag comes back as a short date
    ''' string or "", and the visit dates as a Date or Nothing, so Date.MinValue never reaches the
    ''' caller.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "geschlecht"
                Return geschlecht
            Case "anrede"
                Return anrede
            Case "briefanrede"
                Return briefanrede
            Case "vorname"
                Return vorname
            Case "nachname"
                Return nachname
            Case "strasse"
                Return strasse
            Case "plz"
                Return plz
            Case "ort"
                Return ort
            Case "geburtstag"
                ' {0:d} uses the current culture's short date pattern, so exported birthdays
                ' follow the machine's regional settings.
                Return VB.IIf(geburtstag.Equals(Date.MinValue), "", String.Format("{0:d}", geburtstag))
            Case "telefon"
                Return telefon
            Case "telefon_office"
                Return telefon_office
            Case "mobil"
                Return mobil
            Case "email"
                Return email
            Case "mailinglist"
                Return mailinglist
            Case "bemerkungen"
                Return bemerkungen
            Case "mitarbeiter"
                Return mitarbeiter
            Case "datum_erstbesuch"
                ' VB.IIf returns Object, so the result is either Nothing or a boxed Date.
                Return VB.IIf(erster_besuch.Equals(Date.MinValue), Nothing, erster_besuch)
            Case "letzter_besuch"
                Return VB.IIf(letzter_besuch.Equals(Date.MinValue), Nothing, letzter_besuch)
            Case "naechster_termin"
                Return VB.IIf(next_termin.Equals(Date.MinValue), Nothing, next_termin)
            Case "anzahl_besuche"
                Return anzahl_besuche
            Case "stammkunde"
                Return stammkunde
            Case "aktiv"
                Return aktiv
            Case "aktion_1"
                Return aktion_1
            Case "aktion_2"
                Return aktion_2
            Case "aktion_3"
                Return aktion_3
            Case "markiert"
                Return markiert
            Case "ladengeschaeft"
                Return ladengeschaeft
            Case "vip"
                Return vip
            Case "averageTurnover"
                Return averageTurnover
            Case "averageProducts"
                Return averageProducts
            Case "averageServices"
                Return averageServices
            Case "averageVisitsPerMonth"
                Return averageVisitsPerMonth
            Case "colorCustomer"
                Return colorCustomer
            Case "waveCustomer"
                Return waveCustomer
            Case "cosmeticCustomer"
                Return cosmeticCustomer
            Case "rabatt_service"
                Return rabatt_service
            Case "rabatt_prod"
                Return rabatt_prod
            Case "credit"
                Return credit
            Case "bonus_credits"
                Return bonus_credits
            Case "bonus_system"
                Return bonus_system
            Case "UID"
                Return UID
            Case "bankAccount", "IBAN"
                Return bankAccount
            Case "DSGVO", "dsgvo"
                Return dsgvo
            Case "dsgvoDoc"
                Return dsgvoDoc
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Loads the row whose UID equals the current UID field. If no row matches, the object is
    ''' cleared, which also empties UID. On an exception hasError and errMessage are set, the select
    ''' is aborted and clear is not called.
    ''' </summary>
    Public Sub retrieveByUID()
        hasError = False
        With session
            Try

                ' The UID goes in as a parameter; only the table name is put into the SQL text.
                .PrepareSelect("SELECT * FROM " + tablename + " WHERE (UID= @param)")
                .AddParam("UID", UID, DbType.AnsiString, DataRowVersion.Original, , , , 2)
                .ExecuteSelect()
                If .Read Then
                    readData(session)
                Else
                    id = 0
                    clear()
                End If
                .FinishSelect()
            Catch e As System.Exception
                hasError = True
                errMessage = e.Message
                .AbortSelect()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Writes all fields as a new row and sets id from the session's GetId afterwards. Parameters
    ''' are bound by position, so each AddParam must stay at the same place as its column in the
    ''' column list. On an exception hasError and errMessage are set and the select is aborted.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO [kunde] (anrede, briefanrede, vorname, nachname, strasse, plz, ort, telefon, telefon_office, mobil, email, geburtstag, bemerkungen, mitarbeiter, datum_erstbesuch, letzter_besuch, naechster_termin,aktion_1, aktion_2, aktion_3, aktiv, markiert, mailinglist, geschlecht, stammkunde, anzahl_besuche, ladengeschaeft, vip, averageTurnover, averageProducts, averageServices, averageVisitsPerMonth, colorCustomer,waveCustomer,cosmeticCustomer,rabatt_service,rabatt_prod,credit,bonus_credits,bonus_system,UID,bankAccount, DSGVO, dsgvoDoc) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13,  @p14, @p15, @p16, @p17, @p18, @p19, @p20, @p21, @p22, @p23, @p24, @p25, @p26, @p27, @p28, @p29, @p30, @p31, @p32, @p33,@p34,@p35,@p36,@p37,@p38,@p39,@p40,@p41,@42,@43,@44)")
                .AddParam("anrede", anrede, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("briefanrede", briefanrede, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("vorname", vorname, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("nachname", nachname, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("strasse", strasse, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("plz", plz, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("ort", ort, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("telefon", telefon, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("telefon_office", telefon_office, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("mobil", mobil, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("email", email, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("geburtstag", dnull(geburtstag), DbType.DateTime, DataRowVersion.Current, System.Data.OleDb.OleDbType.Date, , , 2)
                .AddParam("bemerkungen", bemerkungen, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("mitarbeiter", mitarbeiter, DbType.Int32, DataRowVersion.Current, , , , 2)
                .AddParam("datum_erstbesuch", dnull(erster_besuch), DbType.DateTime, DataRowVersion.Current, System.Data.OleDb.OleDbType.Date, , , 2)
                .AddParam("letzter_besuch", dnull(letzter_besuch), DbType.DateTime, DataRowVersion.Current, System.Data.OleDb.OleDbType.Date, , , 2)
                .AddParam("naechster_termin", dnull(next_termin), DbType.DateTime, DataRowVersion.Current, System.Data.OleDb.OleDbType.Date, , , 2)
                .AddParam("aktion_1", aktion_1, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("aktion_2", aktion_2, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("aktion_3", aktion_3, DbType.AnsiString, DataRowVersion.Current, , , , 2)

                .AddParam("aktiv", aktiv, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("markiert", markiert, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("mailinglist", mailinglist, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("geschlecht", geschlecht, DbType.Int32, DataRowVersion.Current, , , , 2)
                .AddParam("stammkunde", stammkunde, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("anzahl_besuche", anzahl_besuche, DbType.Int32, DataRowVersion.Current, , , , 2)
                .AddParam("ladengeschaeft", ladengeschaeft, DbType.Int32, DataRowVersion.Current, , , , 2)
                .AddParam("vip", vip, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("averageTurnover", averageTurnover, DbType.Currency, DataRowVersion.Current, , , , 2)
                .AddParam("averageProducts", averageProducts, DbType.Single, DataRowVersion.Current, , , , 2)
                .AddParam("averageServices", averageServices, DbType.Single, DataRowVersion.Current, , , , 2)
                .AddParam("averageVisitsPerMonth", averageVisitsPerMonth, DbType.Single, DataRowVersion.Current, , , , 2)
                .AddParam("colorCustomer", colorCustomer, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("waveCustomer", waveCustomer, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("cosmeticCustomer", cosmeticCustomer, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("rabatt_service", rabatt_service, DbType.Single, DataRowVersion.Current, , , , 2)
                .AddParam("rabatt_prod", rabatt_prod, DbType.Single, DataRowVersion.Current, , , , 2)
                .AddParam("credit", credit, DbType.Currency, DataRowVersion.Current, , , , 2)
                .AddParam("bonus_credits", bonus_credits, DbType.Int32, DataRowVersion.Current, , , , 2)
                .AddParam("bonus_system", bonus_system, DbType.Int32, DataRowVersion.Current, , , , 2)
                ' A missing UID is generated before its parameter is added, so the new row and
                ' this object carry the same value.
                If UID = "" Then
                    newUID()
                End If
                .AddParam("UID", UID, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("bankAccount", bankAccount, DbType.String, DataRowVersion.Current, , , , 2)
                .AddParam("DSGVO", dsgvo, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("dsgvoDoc", dsgvoDoc, DbType.AnsiString, DataRowVersion.Current, , , , 2)

                .ExecuteSelect()
                ' Only reached when ExecuteSelect does not throw; after a failure id keeps its
                ' previous value.
                id = .GetId
                .FinishSelect()
            Catch e As System.Exception
                errMessage = e.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Creates a placeholder row: all fields cleared, the surname set to a fixed placeholder text,
    ''' then inserted so that id holds the new key.
    ''' </summary>
    Public Sub insertEmpty()
        clear()
        nachname = "Neuer Name"
        insert()
    End Sub


    ''' <summary>
    ''' True when rezeptur_farbe holds at least one row whose kunden_id equals this id.
    ''' colorCustomer is left unchanged. An error returns False with hasError and errMessage set.
    ''' </summary>
    Function checkColorCustomer() As Boolean
        checkColorCustomer = False
        With session
            Try
                .PrepareSelect("SELECT Count(id) AS c FROM rezeptur_farbe WHERE kunden_id=@p1")
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, , , , 2)
                ' A False result from ExecuteSelect skips the read and leaves the result False.
                If (.ExecuteSelect) Then
                    .Read()
                    If .Value("c") > 0 Then
                        checkColorCustomer = True
                    End If
                End If
                .FinishSelect()

            Catch e As Exception
                errMessage = e.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
    End Function


    ''' <summary>
    ''' Same count check against kosmetik_behandlung; cosmeticCustomer is not updated.
    ''' </summary>
    Function checkCosmeticCustomer() As Boolean
        checkCosmeticCustomer = False
        With session
            Try
                .PrepareSelect("SELECT Count(id) AS c FROM kosmetik_behandlung WHERE kunden_id=@p1")
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, , , , 2)
                If (.ExecuteSelect) Then
                    .Read()
                    If .Value("c") > 0 Then
                        checkCosmeticCustomer = True
                    End If
                End If
                .FinishSelect()

            Catch e As Exception
                errMessage = e.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
    End Function
    ''' <summary>
    ''' Same count check against rezeptur_welle; waveCustomer is not updated.
    ''' </summary>
    Function checkWaveCustomer() As Boolean
        checkWaveCustomer = False
        With session
            Try
                .PrepareSelect("SELECT Count(id) AS c FROM rezeptur_welle WHERE kunden_id=@p1")
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, , , , 2)
                If (.ExecuteSelect) Then
                    .Read()
                    If .Value("c") > 0 Then
                        checkWaveCustomer = True
                    End If
                End If
                .FinishSelect()

            Catch e As Exception
                errMessage = e.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
    End Function

    ''' <summary>
    ''' Copies the current row of sess into the fields. The caller must already have moved the
    ''' session onto a row with Read, as retrieveByUID and retrieveList do. Each listed column has
    ''' to exist in the result set, so these readers suit SELECT * on kunde.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            geschlecht = .Value("geschlecht", DbType.Int32)

            anrede = .Value("anrede", DbType.AnsiString)
            briefanrede = .Value("briefanrede", DbType.AnsiString)
            vorname = .Value("vorname", DbType.AnsiString)
            nachname = .Value("nachname", DbType.AnsiString)
            strasse = .Value("strasse", DbType.AnsiString)
            plz = .Value("plz", DbType.AnsiString)
            ort = .Value("ort", DbType.AnsiString)
            geburtstag = .Value("geburtstag", DbType.Date)

            telefon = .Value("telefon", DbType.AnsiString)
            telefon_office = .Value("telefon_office", DbType.AnsiString)
            mobil = .Value("mobil", DbType.AnsiString)
            email = .Value("email", DbType.AnsiString)
            mailinglist = .Value("mailinglist", DbType.Boolean)
            bemerkungen = .Value("bemerkungen", DbType.AnsiString)
            mitarbeiter = .Value("mitarbeiter", DbType.Int32)
            anzahl_besuche = .Value("anzahl_besuche", DbType.Int32)
            erster_besuch = .Value("datum_erstbesuch", DbType.Date)
            letzter_besuch = .Value("letzter_besuch", DbType.Date)
            next_termin = .Value("naechster_termin", DbType.Date)

            aktiv = .Value("aktiv", DbType.Boolean)

            aktion_1 = .Value("aktion_1", DbType.AnsiString)
            aktion_2 = .Value("aktion_2", DbType.AnsiString)
            aktion_3 = .Value("aktion_3", DbType.AnsiString)

            stammkunde = .Value("stammkunde", DbType.Boolean)
            markiert = .Value("markiert", DbType.Boolean)
            ladengeschaeft = .Value("ladengeschaeft", DbType.AnsiString)
            ' id is read from the row as well, so objects filled by retrieveList carry their own
            ' key and can be updated directly.
            id = .Value("id", DbType.Int32)
            vip = .Value("vip", DbType.Boolean)
            averageTurnover = .Value("averageTurnover", DbType.Currency)

            averageProducts = .Value("averageProducts", DbType.Single)
            averageServices = .Value("averageServices", DbType.Single)
            averageVisitsPerMonth = .Value("averageVisitsPerMonth", DbType.Single)
            colorCustomer = .Value("colorCustomer", DbType.Boolean)
            waveCustomer = .Value("waveCustomer", DbType.Boolean)
            cosmeticCustomer = .Value("cosmeticCustomer", DbType.Boolean)
            rabatt_service = .Value("rabatt_service", DbType.Single)
            rabatt_prod = .Value("rabatt_prod", DbType.Single)
            credit = .Value("credit", DbType.Currency)
            bonus_credits = .Value("bonus_credits", DbType.Int32)
            bonus_system = .Value("bonus_system", DbType.Int32)
            UID = .Value("UID", DbType.AnsiString)
            bankAccount = .Value("bankAccount", DbType.String)
            dsgvo = .Value("DSGVO", DbType.Boolean)
            dsgvoDoc = .Value("dsgvoDoc", DbType.String)
            isEmpty = False
        End With
    End Sub

    ''' <summary>
    ''' Writes every field back to the row with this id. Parameters are bound by position and follow
    ''' the SET clause, whose order differs from insert after bonus_system: UID comes before
    ''' cosmeticCustomer. The id for the WHERE clause must stay the last parameter.
    ''' </summary>
    Public Sub update()
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE [kunde] SET anrede=@p1, briefanrede=@p2, vorname=@p3, nachname=@p4, strasse=@p5, plz=@p6, ort=@p7, telefon=@p8, telefon_office=@p9, mobil=@p10, email=@p11, geburtstag=@p12, bemerkungen=@p13, mitarbeiter=@p14, datum_erstbesuch=@p15, letzter_besuch=@p16, naechster_termin=@p17,aktion_1=@p18, aktion_2=@p19, aktion_3=@p20, aktiv=@p21, markiert=@p22, mailinglist=@p23, geschlecht=@p24, stammkunde=@p25, anzahl_besuche=@p26, ladengeschaeft=@p27, vip=@p28, averageTurnover=@p29,averageProducts=@p30,averageServices=@p31,averageVisitsPerMonth=@p32, colorCustomer=@p33,waveCustomer=@p34,rabatt_service=@p35,rabatt_prod=@p36,credit=@p37, bonus_credits=@p38,bonus_system=@p39,UID=@p40,cosmeticCustomer=@41,bankAccount=@42, DSGVO=@43, dsgvoDoc=@44 WHERE id=@p100")
                .AddParam("anrede", anrede, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("briefanrede", briefanrede, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("vorname", vorname, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("nachname", nachname, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("strasse", strasse, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("plz", plz, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("ort", ort, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("telefon", telefon, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("telefon_office", telefon_office, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("mobil", mobil, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("email", email, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("geburtstag", dnull(geburtstag), DbType.DateTime, DataRowVersion.Current, System.Data.OleDb.OleDbType.Date, , , 2)
                .AddParam("bemerkungen", bemerkungen, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("mitarbeiter", mitarbeiter, DbType.Int32, DataRowVersion.Current, , , , 2)
                .AddParam("datum_erstbesuch", dnull(erster_besuch), DbType.DateTime, DataRowVersion.Current, System.Data.OleDb.OleDbType.Date, , , 2)
                .AddParam("letzter_besuch", dnull(letzter_besuch), DbType.DateTime, DataRowVersion.Current, System.Data.OleDb.OleDbType.Date, , , 2)
                .AddParam("naechster_termin", dnull(next_termin), DbType.DateTime, DataRowVersion.Current, System.Data.OleDb.OleDbType.Date, , , 2)
                .AddParam("aktion_1", aktion_1, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("aktion_2", aktion_2, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("aktion_3", aktion_3, DbType.AnsiString, DataRowVersion.Current, , , , 2)

                .AddParam("aktiv", aktiv, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("markiert", markiert, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("mailinglist", mailinglist, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("geschlecht", geschlecht, DbType.Int32, DataRowVersion.Current, , , , 2)
                .AddParam("stammkunde", stammkunde, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("anzahl_besuche", anzahl_besuche, DbType.Int32, DataRowVersion.Current, , , , 2)
                .AddParam("ladengeschaeft", ladengeschaeft, DbType.Int32, DataRowVersion.Current, , , , 2)
                .AddParam("vip", vip, DbType.Boolean, DataRowVersion.Current, , , , 2)

                .AddParam("averageTurnover", averageTurnover, DbType.Currency, DataRowVersion.Current, , , , 2)
                .AddParam("averageProducts", averageProducts, DbType.Single, DataRowVersion.Current, , , , 2)
                .AddParam("averageServices", averageServices, DbType.Single, DataRowVersion.Current, , , , 2)
                .AddParam("averageVisitsPerMonth", averageVisitsPerMonth, DbType.Single, DataRowVersion.Current, , , , 2)
                .AddParam("colorCustomer", colorCustomer, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("waveCustomer", waveCustomer, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("rabatt_service", rabatt_service, DbType.Single, DataRowVersion.Current, , , , 2)
                .AddParam("rabatt_prod", rabatt_prod, DbType.Single, DataRowVersion.Current, , , , 2)
                .AddParam("credit", credit, DbType.Currency, DataRowVersion.Current, , , , 2)
                .AddParam("bonus_credits", bonus_credits, DbType.Int32, DataRowVersion.Current, , , , 2)
                .AddParam("bonus_system", bonus_system, DbType.Int32, DataRowVersion.Current, , , , 2)
                ' newUID also assigns the field, so an empty UID is filled both in the row and in
                ' this object.
                .AddParam("UID", If(UID <> "", UID, newUID()), DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("cosmeticCustomer", cosmeticCustomer, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("bankAccount", bankAccount, DbType.AnsiString, DataRowVersion.Current, , , , 2)
                .AddParam("DSGVO", dsgvo, DbType.Boolean, DataRowVersion.Current, , , , 2)
                .AddParam("dsgvoDoc", dsgvoDoc, DbType.String, DataRowVersion.Current, , , , 2)


                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, , , , 2)

                .ExecuteSelect()
                .FinishSelect()
            Catch e As Exception
                errMessage = e.Message
                hasError = True
                .AbortSelect()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Loads every kunde row into new CCustomerData objects, optionally ordered by the given column
    ''' text, which is appended to the SQL as written. Returns Nothing when ExecuteSelect reports
    ''' False. After an exception it returns an emptied list, or Nothing if the list was not yet
    ''' created, with the shared _hasError and _errMessage set.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim list As List(Of CDbSessionObject) = Nothing
        _hasError = False
        With _session
            ' Connecting pins the current session while the loop creates objects.
            ' DisconnectFromSession after the With block runs on every path, because the Catch
            ' takes all exceptions.
            ConnectToSession(_session)
            Dim o As CCustomerData = Nothing
            Try
                ' Begin and Finish bracket the select on success; after an exception only
                ' AbortSelect runs.
                .Begin()
                .PrepareSelect("SELECT * FROM " + _tablename + VB.IIf(orderByField <> "", " ORDER BY " + orderByField, ""))
                If (.ExecuteSelect) Then
                    list = New List(Of CDbSessionObject)
                    While .Read
                        o = New CCustomerData()
                        o.readData(_session)
                        list.Add(o)
                    End While
                End If
                .FinishSelect()
                .Finish()
            Catch e As System.Exception
                .AbortSelect()
                _hasError = True
                _errMessage = e.Message
                If list IsNot Nothing Then
                    list.Clear()
                End If
            End Try
        End With

        DisconnectFromSession()
        Return list
    End Function

    ''' <summary>
    ''' Stores C- followed by the 36-character text form of a new GUID in UID and returns it, so
    ''' callers can use the result inline.
    ''' </summary>
    Private Function newUID() As String
        UID = "C-" & System.Guid.NewGuid.ToString()
        Return UID
    End Function

    ''' <summary>
    ''' Joins anrede, vorname and nachname with single spaces, leaving extra spaces where parts are
    ''' empty.
    ''' </summary>
    Overrides Function ToString() As String
        Return String.Format("{0} {1} {2}", anrede, vorname, nachname)
    End Function

    ''' <summary>
    ''' Builds four lines joined by lf, CRLF by default: anrede, full name, street, then postal code
    ''' and city. Empty parts still produce their line.
    ''' </summary>
    Friend Function GetAddress(Optional ByVal lf As String = vbCrLf) As String
        Dim address As String = ""

        address = anrede + lf + vorname + " " + nachname + lf + strasse + lf + plz + " " + ort
        Return address

    End Function
    ''' <summary>
    ''' Needs a surname and a street plus at least one of city or postal code; e.g. nachname and
    ''' strasse with only plz set is valid, but with both plz and ort empty it is not.
    ''' </summary>
    Friend Function IsValidAdress() As Boolean
        Dim valid As Boolean = True

        valid = valid And (nachname <> "")
        valid = valid And (strasse <> "")
        'mandatory fields for an address are name, street and (zip code or city)
        valid = valid And ((ort <> "") OrElse (plz <> ""))

        Return valid

    End Function

    ''' <summary>
    ''' Cached column names of kunde, shared by the export methods; stays Nothing until initexport
    ''' runs.
    ''' </summary>
    Private Shared colnames As List(Of String)
    ''' <summary>
    ''' Fetches the column list only on the first call. Later calls keep the cached list, whatever
    ''' session is connected by then.
    ''' </summary>
    Public Shared Sub initexport()
        If colnames Is Nothing Then
            colnames = _session.GetTableCols("kunde")
        End If
    End Sub
    ''' <summary>
    ''' Writes the names joined by semicolons with none before the first; e.g. id, vorname, nachname
    ''' gives id;vorname;nachname.
    ''' </summary>
    Public Shared Sub exportHeader(ByRef wr As System.IO.StreamWriter, ByVal _colnames As List(Of String))

        Dim line As String = ""

        Dim first As Boolean = True

        For Each col As String In _colnames
            If first Then
                line = col
                first = False
            Else
                line = line + ";" + col
            End If
        Next

        wr.WriteLine(line)

    End Sub
    ''' <summary>
    ''' Uses the cached list, so initexport must have run first; with colnames still Nothing the
    ''' loop in the other overload fails.
    ''' </summary>
    Public Shared Sub exportHeader(ByRef wr As System.IO.StreamWriter)
        exportHeader(wr, colnames)
    End Sub
    ''' <summary>
    ''' Writes this record's values in the given column order, separated by semicolons, so the line
    ''' lines up with the header. Columns that GetValue does not know become empty fields.
    ''' </summary>
    Public Sub exportLine(ByRef wr As System.IO.StreamWriter, ByVal _colnames As List(Of String))


        Dim line As String = ""
        Dim first As Boolean = True
        Dim value As Object

        For Each col As String In _colnames
            Try
                value = GetValue(col)
                If value Is Nothing Then
                    value = ""
                End If
                If first Then
                    line = value.ToString
                    first = False
                Else
                    line = line + ";" + value.ToString
                End If
            Catch e As Exception
                ' When reading or converting a value throws, only the separator is appended, so
                ' later columns keep their positions.
                line = line + IIf(first, "", ";")
            End Try
        Next

        wr.WriteLine(line)
        line = ""
    End Sub
    ''' <summary>
    ''' Same precondition as the header overload: initexport must already have filled colnames.
    ''' </summary>
    Public Sub exportLine(ByRef wr As System.IO.StreamWriter)
        exportLine(wr, colnames)
    End Sub
    ''' <summary>
    ''' Writes all customers to filename as UTF-16 text, replacing any existing file. It writes a
    ''' header line of the cached column names, then one line per record, advancing the global
    ''' progress bar for each. Finally closes the writer even when the export throws.
    ''' </summary>
    Public Shared Sub exportAll(ByVal filename As String)
        Dim line As String = ""
        Dim first As Boolean
        Dim wr As System.IO.StreamWriter = New System.IO.StreamWriter(filename, False, System.Text.Encoding.Unicode)

        Try
        With _session

            ' retrieve articles
            Dim articles As List(Of CDbSessionObject) = retrieveList()
            ' retrieveList returns Nothing after a failed select; an empty list lets the export
            ' continue and write just the header.
            If articles Is Nothing Then
                articles = New List(Of CDbSessionObject)
            End If

            ' retrieveList has already disconnected any session, so if the columns are not cached
            ' yet they are read through __session.
            initexport()


            'header export
            first = True
            ' The maximum is the record count, which matches the one IncreaseProgress call per
            ' record below.
            CGlobalProgressBar.Init(articles.Count)
            For Each col As String In colnames
                If first Then
                    line = col
                    first = False
                Else
                    line = line + ";" + col
                End If
            Next
            wr.WriteLine(line)
            line = ""
            Dim value As Object
            For Each a As CCustomerData In articles

                CGlobalProgressBar.IncreaseProgress()
                ' first is reset for each record so that every line starts without a separator.
                first = True
                For Each col As String In colnames
                    Try
                        value = a.GetValue(col)
                        If value Is Nothing Then
                            value = ""
                        End If
                        If first Then
                            line = value.ToString
                            first = False
                        Else
                            line = line + ";" + value.ToString
                        End If
                    Catch e As Exception

                    End Try
                Next

                wr.WriteLine(line)
                line = ""
            Next
            CGlobalProgressBar.HideProgress()
        End With
        Finally
            wr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Asks CTreatmentData.retrieveList for this customer's entries on the given day; True only
    ''' when it returns a list with at least one element, and a Nothing result counts as none.
    ''' </summary>
    Public Function hasTreatmentOn(ByVal day As DateTime) As Boolean

        Dim list As List(Of CDbSessionObject) = CTreatmentData.retrieveList(id, day, "")

        If (list IsNot Nothing) AndAlso (list.Count > 0) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Loads the customer by id and runs hasTreatmentOn for that day, all between Begin and Finish
    ''' on the shared session.
    ''' </summary>
    Public Shared Function checkForTreatmentOn(ByVal customerID As Integer, ByVal day As DateTime) As Boolean

        _session.Begin()
        Dim customer As New CCustomerData(customerID)
        checkForTreatmentOn = customer.hasTreatmentOn(day)
        _session.Finish()

    End Function
End Class
