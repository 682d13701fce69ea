''' <summary>
''' Loads rows of the kunde table into a list of CCustomerData and writes that list back to the
''' table. Each retrieve method builds a SELECT ending in ORDER BY nachname, vorname, plz and passes
''' it with its OleDb parameters to retrieveCustomers, which replaces the list and fills it one row
''' at a time through readCustomer. The session property uses the Shared session set by
''' ConnectToSession when there is one, and otherwise the class's own Shared session, so every
''' instance talks to the same session. updateAllSpecific and updateAll only write the customers
''' currently in CustomerList, so a retrieve must fill the list first. Failures are not thrown to
''' the caller; they set errMessage and hasError.
''' </summary>
Public Class CCustomerDataList
  Inherits CDbSessionObject

  ''' <summary>
  ''' Only the reference is stored, in a Shared field, so every instance of this class uses sess
  ''' from now on until DisconnectFromSession sets the field back to Nothing.
  ''' </summary>
  <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
  Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
    _connectedSession = sess
  End Sub

  <CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
  Public Shared Sub DisconnectFromSession()
    _connectedSession = Nothing
  End Sub


  ''' <summary>
  ''' Shared by all instances; while it is non-Nothing the session property returns it instead of
  ''' _session.
  ''' </summary>
  Friend Shared _connectedSession As CDbSession = Nothing
  ''' <summary>
  ''' Created once for the type with the table name "kunde"; it is used whenever no session has been
  ''' connected.
  ''' </summary>
  Friend Shared _session As New CDbSession("kunde")

  ''' <summary>
  ''' Stays Nothing until the first retrieveCustomers call, which gives it a new list on every call.
  ''' </summary>
  Private cdl As List(Of CCustomerData) 'liste

  Friend isEmpty As Boolean

  Protected Overrides ReadOnly Property tablename As String
    Get
      Return "kunde"
    End Get
  End Property

  ''' <summary>
  ''' The connected session is checked first on every access, so connecting or disconnecting takes
  ''' effect for later calls without recreating the object.
  ''' </summary>
  Protected Overrides ReadOnly Property session() As CDbSession
    Get
      If Not _connectedSession Is Nothing Then
        Return _connectedSession
      End If
      Return _session
    End Get
  End Property

  ''' <summary>
  ''' Declared without a type, so it is typed as Object; it hands out the same list the class holds,
  ''' so a caller who edits its items changes what updateAll writes.
  ''' </summary>
  Friend ReadOnly Property CustomerList
    Get
      Return cdl
    End Get
  End Property

  ''' <summary>
  ''' The Nothing check is needed because the constructor calls clear before any list exists.
  ''' </summary>
  Public Overrides Sub clear()
    If Not CustomerList Is Nothing Then
      CustomerList.Clear()
    End If
  End Sub

  Public Sub New()
    ' cdl is still Nothing at this point, so this call leaves the object with no list until a
    ' retrieve runs.
    clear()
  End Sub

  Public Overrides Sub readData(ByRef sess As CDbSession)
  End Sub

  ''' <summary>
  ''' Reads the row the session's reader is positioned on, so it is only valid after Read has
  ''' returned True. Some columns map to properties with other names: datum_erstbesuch to
  ''' erster_besuch, naechster_termin to next_termin, DSGVO to dsgvo.
  ''' </summary>
  Private Function readCustomer() As CCustomerData
      Dim cx As New CCustomerData
      With session
        cx.geschlecht = .Value("geschlecht", DbType.Int32)
        cx.anrede = .Value("anrede", DbType.AnsiString)
        cx.briefanrede = .Value("briefanrede", DbType.AnsiString)
        cx.vorname = .Value("vorname", DbType.AnsiString)
        cx.nachname = .Value("nachname", DbType.AnsiString)
        cx.strasse = .Value("strasse", DbType.AnsiString)
        cx.plz = .Value("plz", DbType.AnsiString)
        cx.ort = .Value("ort", DbType.AnsiString)
        cx.geburtstag = .Value("geburtstag", DbType.Date)
        cx.telefon = .Value("telefon", DbType.AnsiString)
        cx.telefon_office = .Value("telefon_office", DbType.AnsiString)
        cx.mobil = .Value("mobil", DbType.AnsiString)
        cx.email = .Value("email", DbType.AnsiString)
        cx.mailinglist = .Value("mailinglist", DbType.Boolean)
        cx.bemerkungen = .Value("bemerkungen", DbType.AnsiString)
        cx.mitarbeiter = .Value("mitarbeiter", DbType.Int32)
        cx.anzahl_besuche = .Value("anzahl_besuche", DbType.Int32)
        cx.erster_besuch = .Value("datum_erstbesuch", DbType.Date)
        cx.letzter_besuch = .Value("letzter_besuch", DbType.Date)
        cx.next_termin = .Value("naechster_termin", DbType.Date)
        cx.aktiv = .Value("aktiv", DbType.Boolean)
        cx.aktion_1 = .Value("aktion_1", DbType.AnsiString)
        cx.aktion_2 = .Value("aktion_2", DbType.AnsiString)
        cx.aktion_3 = .Value("aktion_3", DbType.AnsiString)
        cx.stammkunde = .Value("stammkunde", DbType.Boolean)
        cx.markiert = .Value("markiert", DbType.Boolean)
        cx.ladengeschaeft = .Value("ladengeschaeft", DbType.AnsiString)
        cx.id = .Value("id", DbType.Int32)
        cx.vip = .Value("vip", DbType.Boolean)
        cx.averageTurnover = .Value("averageTurnover", DbType.Currency)
        cx.averageProducts = .Value("averageProducts", DbType.Single)
        cx.averageServices = .Value("averageServices", DbType.Single)
        cx.averageVisitsPerMonth = .Value("averageVisitsPerMonth", DbType.Single)
        cx.colorCustomer = .Value("colorCustomer", DbType.Boolean)
        cx.waveCustomer = .Value("waveCustomer", DbType.Boolean)
        cx.cosmeticCustomer = .Value("cosmeticCustomer", DbType.Boolean)

        cx.rabatt_service = .Value("rabatt_service", DbType.Single)
        cx.rabatt_prod = .Value("rabatt_prod", DbType.Single)
        cx.credit = .Value("credit", DbType.Currency)
        cx.bonus_credits = .Value("bonus_credits", DbType.Int32)
        cx.bonus_system = .Value("bonus_system", DbType.Int32)
        cx.UID = .Value("UID", DbType.AnsiString)
        cx.bankAccount = .Value("bankAccount", DbType.AnsiString)
        cx.dsgvo = .Value("DSGVO", DbType.Boolean)
        cx.dsgvoDoc = .Value("dsgvoDoc", DbType.String)
        End With
      Return cx
  End Function

  ''' <summary>
  ''' Steps run in a fixed order: clear, prepare, bind parameters, execute, read every row, finish.
  ''' On any exception the select is aborted instead of finished. The list returned is the same
  ''' object as CustomerList, so the update methods later write exactly these customers.
  ''' </summary>
  Private Function retrieveCustomers(ByVal sql As String, ByVal ParamArray params() As OleDb.OleDbParameter) As List(Of CCustomerData)
    Dim rc As Integer = 0
      With session
        Try
          clear()
          .PrepareSelect(sql)
          ' With no arguments the ParamArray is an empty array, as in retrieveAllCustomers, and no
          ' parameters are bound.
          If (params.Length > 0) Then
            For Each p As OleDb.OleDbParameter In params
              .AddParam(p)
            Next
          End If
          ' The row count only sets the initial capacity; the list still grows with each Read.
          rc = .DataRowCount
          cdl = New List(Of CCustomerData)(rc)
          If .ExecuteSelect Then
            Do While .Read
              Dim cd As CCustomerData = readCustomer()
              cdl.Add(cd)
            Loop
            ' hasError is only reset when ExecuteSelect returns True; otherwise it keeps the value
            ' it had before.
            hasError = False
          End If
          .FinishSelect()
        Catch ex As Exception
          errMessage = "Abbruch Lesen Kundenliste " + vbNewLine + ex.Message
          hasError = True
          .AbortSelect()
        End Try
      End With
    Return cdl
  End Function

  ' Feldnamen werden direkt in das SQL eingesetzt, daher nur einfache Bezeichner zulassen
  Private Shared Function isValidFieldName(ByVal attrName As String) As Boolean
    ' The name is placed straight into the SQL text, so only letters, digits, underscore, dot and
    ' square brackets pass. For example "kunde.[plz]" and "letzter_besuch" pass, while "plz; x"
    ' fails on the semicolon and the space. Nothing and "" also fail.
    If String.IsNullOrEmpty(attrName) Then Return False
    For Each ch As Char In attrName
      If Not (Char.IsLetterOrDigit(ch) OrElse ch = "_"c OrElse ch = "."c OrElse ch = "["c OrElse ch = "]"c) Then Return False
    Next
    Return True
  End Function

  Public Function retrieveAllCustomers() As List(Of CCustomerData)
    Return retrieveCustomers("SELECT * FROM kunde ORDER BY nachname, vorname, plz")
  End Function

  Public Function retrieveByAttribute(ByVal attrName As String, ByVal value As Object) As List(Of CCustomerData)
    Dim sql As String = ""

      If Not isValidFieldName(attrName) Then
        errMessage = "Ungültiger Feldname"
        hasError = True
        Return New List(Of CCustomerData)
      End If
      ' The DbType comes from the runtime type name of value. A value of Nothing throws at
      ' GetType, and this line is outside any Try.
      Dim dbt As DbType = session.getDbType(value.GetType.Name)
      Dim par As OleDb.OleDbParameter = session.GetParam(attrName, value, dbt)
      ' String values are compared with LIKE, so the caller can put wildcards in value; every
      ' other type is compared for equality. OleDb binds parameters by position, so the parameter
      ' named attrName fills @p1.
      If (dbt = DbType.AnsiString) Then
        sql = "SELECT * FROM kunde WHERE (" + attrName + " LIKE @p1) ORDER BY nachname, vorname, plz"
      Else
        sql = "SELECT * FROM kunde WHERE (" + attrName + "=@p1) ORDER BY nachname, vorname, plz"
      End If

    Return retrieveCustomers(sql, par)
  End Function


  ''' <summary>
  ''' Both bounds are inclusive and only the birth year is compared. For example, 1980 and 1989
  ''' match geburtstag from 1980-01-01 through 1989-12-31. With orderByDate the rows sort by year,
  ''' month and day before the name.
  ''' </summary>
  Public Function retrieveByAge(yearBegin As Integer, yearEnd As Integer, orderByDate As Boolean) As List(Of CCustomerData)
    Dim par1 As OleDb.OleDbParameter = session.GetParam("date1", yearBegin, DbType.Int32)
    Dim par2 As OleDb.OleDbParameter = session.GetParam("date2", yearEnd, DbType.Int32)

    Dim sql As String = "SELECT * FROM kunde WHERE (YEAR(geburtstag) >= @p1) AND (YEAR(geburtstag) <= @p2) ORDER BY "
    If (orderByDate) Then
      sql = sql + "YEAR(geburtstag), MONTH(geburtstag), DAY(geburtstag), "
    End If
    sql = sql + "nachname, vorname, plz"

    Return retrieveCustomers(sql, par1, par2)
  End Function

  ''' <summary>
  ''' Matches one month number of geburtstag in every year. With orderByDate the rows sort by day of
  ''' month and ignore the year, which gives a birthday-calendar order.
  ''' </summary>
  Public Function retrieveByBirthday(month As Integer, orderByDate As Boolean) As List(Of CCustomerData)
    Dim par1 As OleDb.OleDbParameter = session.GetParam("month", month, DbType.Int32)

    Dim sql As String = "SELECT * FROM kunde WHERE (MONTH(geburtstag) = @p1) ORDER BY "
    If (orderByDate) Then
      sql = sql + "DAY(geburtstag), "
    End If
    sql = sql + "nachname, vorname, plz"

    Return retrieveCustomers(sql, par1)
  End Function


  ''' <summary>
  ''' Both ends are inclusive: valueFrom 1 March and valueUntil 31 March match both of those dates.
  ''' The same validated column name is used in both comparisons.
  ''' </summary>
  Public Function retrieveByTimespan(attrName As String, valueFrom As Date, valueUntil As Date) As List(Of CCustomerData)
    If Not isValidFieldName(attrName) Then
      errMessage = "Ungültiger Feldname"
      hasError = True
      Return New List(Of CCustomerData)
    End If
    Dim par1 As OleDb.OleDbParameter = session.GetParam("date1", valueFrom, DbType.Date)
    Dim par2 As OleDb.OleDbParameter = session.GetParam("date2", valueUntil, DbType.Date)
    Dim sql As String = "SELECT * FROM kunde WHERE (" + attrName + " >= @p1) AND (" + attrName + " <= @p2) ORDER BY nachname, vorname, plz"
    Return retrieveCustomers(sql, par1, par2)
  End Function

  ''' <summary>
  ''' The bound is inclusive, so rows dated exactly valueBefore are returned.
  ''' </summary>
  Public Function retrieveByTimeBefore(attrName As String, valueBefore As Date) As List(Of CCustomerData)
    If Not isValidFieldName(attrName) Then
      errMessage = "Ungültiger Feldname"
      hasError = True
      Return New List(Of CCustomerData)
    End If
    Dim par1 As OleDb.OleDbParameter = session.GetParam("date1", valueBefore, DbType.Date)
    Dim sql As String = "SELECT * FROM kunde WHERE (" + attrName + " <= @p1) ORDER BY nachname, vorname, plz"
    Return retrieveCustomers(sql, par1)
  End Function

  ''' <summary>
  ''' The SQL and the parameter list both come from FilterCheck for filterID. The filter's SQL text
  ''' goes in after WHERE as it is, without the field-name check the other methods use.
  ''' </summary>
  Public Function retrieveByFreeFilter(filterID As Integer) As List(Of CCustomerData)
    Dim sql As String = "SELECT * FROM kunde WHERE "
    Dim sql_end As String = " ORDER BY nachname, vorname, plz"
    Dim fc As New FilterCheck(filterID)
    Dim filter As FilterCheck.CSqlFilter = fc.GetFilter
    sql = sql + filter.sql + sql_end
    Return retrieveCustomers(sql, filter.ParamList)
  End Function

  Public Sub updateAllSpecific(ParamArray attributes() As CDbSession.CFieldTupel)

    Dim sql As String = "UPDATE [kunde] SET "
    Dim i = 1
    For Each attr As CDbSession.CFieldTupel In attributes
      Dim attrName As String = attr.field
      If (i = attributes.Length) Then
        sql = sql + attrName + "=@" + attrName
      Else
        sql = sql + attrName + "=@" + attrName + ", "
      End If
      i = i + 1
    Next
    sql = sql + " WHERE id=@id"
    Try
      session.PrepareSelect(sql)
      For Each cd As CCustomerData In CustomerList
        ' Parameters are cleared for each customer and then added in the same order as the SET
        ' clause, with id last to match WHERE. Binding is positional, so a different order would
        ' write values into the wrong columns.
        session.clearParameters()
        For Each attr In attributes
          session.AddParam(attr.GetParamOfField(cd.GetValue(attr.field)))
        Next

        ' KeyColumn man.
        session.AddParam("id", cd.id, DbType.Int32, DataRowVersion.Original)

        session.ExecuteSelect()
      Next
      ' If any row fails, the loop stops and the select is aborted. Rows already updated before
      ' that failure are not rolled back here.
      session.FinishSelect()
    Catch ex As Exception
      errMessage = ex.Message
      hasError = True
      session.AbortSelect()
    End Try
  End Sub


  Public Sub updateAll()
  ' Reset at the start, so after this call hasError only reports a failure from this run.
  hasError = False
    With session()
      Try
        .PrepareSelect("UPDATE [kunde] SET anrede=@p1, briefanrede=@p2, vorname=@p3, nachname=@p4, strasse=@p5, plz=@p6, ort=@p7, telefon=@p8, telefon_office=@p9, mobil=@p10, email=@p11, geburtstag=@p12, bemerkungen=@p13, mitarbeiter=@p14, datum_erstbesuch=@p15, letzter_besuch=@p16, naechster_termin=@p17,aktion_1=@p18, aktion_2=@p19, aktion_3=@p20, aktiv=@p21, markiert=@p22, mailinglist=@p23, geschlecht=@p24, stammkunde=@p25, anzahl_besuche=@p26, ladengeschaeft=@p27, vip=@p28, averageTurnover=@p29,averageProducts=@p30,averageServices=@p31,averageVisitsPerMonth=@p32, colorCustomer=@p33,waveCustomer=@p34,rabatt_service=@p35,rabatt_prod=@p36,credit=@p37, bonus_credits=@p38,bonus_system=@p39,UID=@p40,cosmeticCustomer=@41,bankAccount=@42, DSGVO=@43, dsgvoDoc=@44 WHERE id=@p100")
        ' For each listed customer, every column is overwritten from the in-memory values. The
        ' AddParam calls follow the order of the placeholders in the statement, with id last for
        ' WHERE, because OleDb matches parameters by position and not by name.
        For Each cx As CCustomerData In CustomerList
          .clearParameters()
          .AddParam("anrede", cx.anrede, DbType.AnsiString)
          .AddParam("briefanrede", cx.briefanrede, DbType.AnsiString)
          .AddParam("vorname", cx.vorname, DbType.AnsiString)
          .AddParam("nachname", cx.nachname, DbType.AnsiString)
          .AddParam("strasse", cx.strasse, DbType.AnsiString)
          .AddParam("plz", cx.plz, DbType.AnsiString)
          .AddParam("ort", cx.ort, DbType.AnsiString)
          .AddParam("telefon", cx.telefon, DbType.AnsiString)
          .AddParam("telefon_office", cx.telefon_office, DbType.AnsiString)
          .AddParam("mobil", cx.mobil, DbType.AnsiString)
          .AddParam("email", cx.email, DbType.AnsiString)
          .AddParam("geburtstag", cx.dnull(cx.geburtstag))
          .AddParam("bemerkungen", cx.bemerkungen, DbType.AnsiString)
          .AddParam("mitarbeiter", cx.mitarbeiter)
          .AddParam("datum_erstbesuch", cx.dnull(cx.erster_besuch))
          .AddParam("letzter_besuch", cx.dnull(cx.letzter_besuch))
          .AddParam("naechster_termin", cx.dnull(cx.next_termin))
          .AddParam("aktion_1", cx.aktion_1, DbType.AnsiString)
          .AddParam("aktion_2", cx.aktion_2, DbType.AnsiString)
          .AddParam("aktion_3", cx.aktion_3, DbType.AnsiString)
          .AddParam("aktiv", cx.aktiv)
          .AddParam("markiert", cx.markiert)
          .AddParam("mailinglist", cx.mailinglist)
          .AddParam("geschlecht", cx.geschlecht)
          .AddParam("stammkunde", cx.stammkunde)
          .AddParam("anzahl_besuche", cx.anzahl_besuche)
          .AddParam("ladengeschaeft", cx.ladengeschaeft)
          .AddParam("vip", cx.vip)
          .AddParam("averageTurnover", cx.averageTurnover)
          .AddParam("averageProducts", cx.averageProducts)
          .AddParam("averageServices", cx.averageServices)
          .AddParam("averageVisitsPerMonth", cx.averageVisitsPerMonth)
          .AddParam("colorCustomer", cx.colorCustomer)
          .AddParam("waveCustomer", cx.waveCustomer)
          .AddParam("rabatt_service", cx.rabatt_service)
          .AddParam("rabatt_prod", cx.rabatt_prod)
          .AddParam("credit", cx.credit)
          .AddParam("bonus_credits", cx.bonus_credits)
          .AddParam("bonus_system", cx.bonus_system)
          .AddParam("UID", cx.UID)
          .AddParam("cosmeticCustomer", cx.cosmeticCustomer)
          .AddParam("bankAccount", cx.bankAccount)
          .AddParam("DSGVO", cx.dsgvo)
          .AddParam("dsgvoDoc", cx.dsgvoDoc)
          .AddParam("id", cx.id)
          .ExecuteSelect()
      Next
        .FinishSelect()
      Catch ex As Exception
        errMessage = ex.Message
        hasError = True
        .AbortSelect()
      End Try

    End With
  End Sub


End Class
