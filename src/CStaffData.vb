''' <summary>
''' Maps one row of the "mitarbeiter" table onto public fields and reads or writes that row through
''' the statement helpers inherited from CDbObjectGeneric. Every database method follows the same
''' sequence: PrepareSelect with the SQL text, one AddParam per placeholder, ExecuteSelect, then
''' FinishSelect on success or AbortSelect in the Catch block. clear resets all fields and marks the
''' object empty, and retrieve refills them from the row whose key is in id, so id must be set
''' before calling retrieve, update or delete. Failures are never thrown to the caller: insert,
''' update and retrieve set hasError, while delete returns False.
''' </summary>
Public Class CStaffData : Inherits CDbObjectGeneric

    Public id as integer
    Public christName As String
    Public familyName As String
    Public shortCut As String
    Public street As String
    Public zip As String
    Public city As String
    Public phone As String
    Public mobile As String
    Public passportNo As String
    Public birthday As Date
    Public entryDate As Date
    Public leaveDate As Date
    Public remark As String
    Public photo As String
    Public healthInsurance As String
    Public customerIdHealthInsurance As String
    Public socialSecurityNumber As String
    Public baseSalery As Decimal
    Public saleryModel As Integer
    Public plannedWorkingTime As Decimal
    Public annualVacation As Decimal
    Public remainingVacation As Decimal
    Public provision as Boolean
    Public bank As String
    Public blz As String
    Public account As String
    Public workplace As Integer
    Public status As Integer
    Public familyStatus As Integer
    Public taxClass As Integer
    Public children As Integer
    Public confession As String
    Public position As Integer
    Public id_col_r As Byte
    Public id_col_g As Byte
    Public id_col_b As Byte
    Public priceList As Integer

    ''' <summary>
    ''' Set to True only inside the Catch blocks of insert, retrieve and update. insert and update
    ''' reset it to False at their start, and retrieve resets it through clear.
    ''' </summary>
    Public hasError As Boolean
    ''' <summary>
    ''' True after clear and stays True until retrieve has read and converted every column of a
    ''' matching row.
    ''' </summary>
    Public isEmpty As Boolean

    Public Sub New()
        clear()
        ' Each instance fetches its own connection for the "mitarbeiter" table at construction,
        ' and no transaction is attached, so statements run without one unless a caller sets
        ' transaction later.
        connection = CDatabaseManager.Create.GetConnection("mitarbeiter", "")
        transaction = Nothing
    End Sub

    ''' <summary>
    ''' Loads immediately. If no row matches, the fields stay at their cleared values and isEmpty
    ''' stays True, but id keeps the requested value, because retrieve restores it after clearing.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        connection = CDatabaseManager.Create.GetConnection("mitarbeiter", "")
        transaction = Nothing
        Me.id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Defines the "no data" state: empty strings, zero numbers, False, and DateTime.MinValue for
    ''' the three dates. These same values are what insert or update will write if the caller never
    ''' fills a field.
    ''' </summary>
    Public Sub clear()
        id = 0
        christName = ""
        familyName = ""
        shortCut = ""
        street = ""
        zip = ""
        city = ""
        phone = ""
        mobile = ""
        passportNo = ""
        birthday = DateTime.MinValue
        entryDate = DateTime.MinValue
        leaveDate = DateTime.MinValue
        remark = ""
        photo = ""
        healthInsurance = ""
        customerIdHealthInsurance = ""
        socialSecurityNumber = ""
        baseSalery = CDec(0.0)
        saleryModel = 0
        plannedWorkingTime = CDec(0.0)
        annualVacation = CDec(0.0)
        remainingVacation = CDec(0.0)
        provision = False
        bank = ""
        blz = ""
        account = ""
        workplace = 0
        status = 0
        familyStatus = 0
        taxClass = 0
        children = 0
        confession = ""
        position = 0
        id_col_r = 0
        id_col_g = 0
        id_col_b = 0
        priceList = 0

        isEmpty = True
        hasError = False
    End Sub

    ''' <summary>
    ''' Writes every field except id as a new row, leaving the key to the database, and then stores
    ''' the key that was created in id.
    ''' </summary>
    Public Sub insert()
        hasError = False
        Try

            ' id is absent from both the column list and the values, so the statement has 37
            ' columns matched one to one with @p1 through @p37.
            PrepareSelect("INSERT INTO [mitarbeiter] " &
            "( vorname," &
            "nachname,kuerzel,strasse,plz,stadt,telefon,mobil,ausweisnummer,geburtsdatum," &
            " einstellungsdatum,ausscheidungsdatum,bemerkungen,foto,krankenkasse,kdnr_krankenkasse,sozialversicherungsnummer," &
            " gehalt,gehaltsmodell,sollarbeitszeit,jahresurlaub,resturlaub,provision,bankverbindung," &
            " blz,konto,arbeitsstaette,mitarbeiter_status,familienstand,steuerklasse,kinder,konfession,position,id_farbe_r,id_farbe_g,id_farbe_b,preisliste)" &
            " VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,@p18,@p19,@p20,@p21," &
            " @p22,@p23,@p24,@p25,@p26,@p27,@p28,@p29,@p30,@p31,@p32,@p33,@p34,@p35,@p36,@p37)")

			' The AddParam names are column names, not the @p placeholders, so the values must be
			' added in the same order as the columns in the statement. When you add or remove a
			' column, change the column list, the VALUES list and this sequence together.
			AddParam("vorname", christName, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("nachname", familyName, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("kuerzel", shortCut, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("strasse", street, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("plz", zip, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("stadt", city, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("telefon", phone, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("mobil", mobile, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("ausweisnummer", passportNo, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			' A birthday that was never set is sent as DateTime.MinValue, because clear uses that
			' value for unset dates.
			AddParam("geburtsdatum", birthday, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("einstellungsdatum", entryDate, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("ausscheidungsdatum", leaveDate, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("bemerkungen", remark, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("foto", photo, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("krankenkasse", healthInsurance, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("kdnr_krankenkasse", customerIdHealthInsurance, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("sozialversicherungsnummer", socialSecurityNumber, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("gehalt", baseSalery, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("gehaltsmodell", saleryModel, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("sollarbeitszeit", plannedWorkingTime, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("jahresurlaub", annualVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("resturlaub", remainingVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("provision", provision, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("bankverbindung", bank, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("blz", blz, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("konto", account, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("arbeitsstaette", workplace, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("mitarbeiter_status", status, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("familienstand", familyStatus, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("steuerklasse", taxClass, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("kinder", children, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("konfession", confession, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("position", position, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("id_farbe_r", id_col_r, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("id_farbe_g", id_col_g, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("id_farbe_b", id_col_b, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("preisliste", priceList, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            ' The Boolean result of ExecuteSelect is ignored here, so success is judged only by
            ' whether an exception is thrown.
            ExecuteSelect()
            ' id changes only after the statement has run. If anything before this line throws, id
            ' keeps whatever value it had before insert was called.
            id = GetId()
            FinishSelect()
        Catch ex As Exception
            hasError = True
            ' AbortSelect replaces FinishSelect on the error path, so the prepared statement is
            ' still ended when preparing, binding or executing fails.
            AbortSelect()
        End Try
    End Sub

    ''' <summary>
    ''' Replaces every field with the stored row for the current id. Callers then check isEmpty to
    ''' see whether a row was found, and hasError to see whether the read failed.
    ''' </summary>
    Public Sub retrieve()
        ' clear sets id to 0, so the requested key is saved first and restored afterwards. Without
        ' this, the query would always look for id 0.
        Dim requestedId As Integer = id
        clear()
        id = requestedId
        Try
            PrepareSelect("SELECT * FROM mitarbeiter WHERE id=@p1")
			AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            ' Fields are filled only when the statement succeeds and returns at least one row.
            ' Only the first row is read, and a missing row is not treated as an error.
            If ExecuteSelect() Then
                If Read() Then
                    ' id is reassigned from the row itself, which matches the requested key
                    ' because the WHERE clause filters on it.
                    id = CInt(Value("id", DbType.Int32))
					christName = CStr(Value("vorname", DbType.AnsiString))
					familyName = CStr(Value("nachname", DbType.AnsiString))
					shortCut = CStr(Value("kuerzel", DbType.AnsiString))
					street = CStr(Value("strasse", DbType.AnsiString))
					zip = CStr(Value("plz", DbType.AnsiString))
					city = CStr(Value("stadt", DbType.AnsiString))
					phone = CStr(Value("telefon", DbType.AnsiString))
					mobile = CStr(Value("mobil", DbType.AnsiString))
					passportNo = CStr(Value("ausweisnummer", DbType.AnsiString))
					' The conversions run one after another. If Value returns something CDate or
					' CStr cannot convert, the exception goes to the Catch, so the fields already
					' assigned keep their new values while the rest stay cleared and isEmpty stays
					' True.
					birthday = CDate(Value("geburtsdatum", DbType.Date))
					entryDate = CDate(Value("einstellungsdatum", DbType.Date))
					leaveDate = CDate(Value("ausscheidungsdatum", DbType.Date))
					remark = CStr(Value("bemerkungen", DbType.AnsiString))
					photo = CStr(Value("foto", DbType.AnsiString))
					healthInsurance = CStr(Value("krankenkasse", DbType.AnsiString))
					customerIdHealthInsurance = CStr(Value("kdnr_krankenkasse", DbType.AnsiString))
					socialSecurityNumber = CStr(Value("sozialversicherungsnummer", DbType.AnsiString))
					baseSalery = CDec(Value("gehalt", DbType.Currency))
					' Byte columns are read with CInt into Integer fields. For example, a stored
					' value of 3 becomes the Integer 3.
					saleryModel = CInt(Value("gehaltsmodell", DbType.Byte))
					' The working time and vacation columns are read as Single and converted with
					' CDec into Decimal fields.
					plannedWorkingTime = CDec(Value("sollarbeitszeit", DbType.Single))
					annualVacation = CDec(Value("jahresurlaub", DbType.Single))
					remainingVacation = CDec(Value("resturlaub", DbType.Single))
					provision = CBool(Value("provision", DbType.Boolean))
					bank = CStr(Value("bankverbindung", DbType.AnsiString))
					blz = CStr(Value("blz", DbType.AnsiString))
					account = CStr(Value("konto", DbType.AnsiString))
					workplace = CInt(Value("arbeitsstaette", DbType.Int32))
					status = CInt(Value("mitarbeiter_status", DbType.Byte))
					familyStatus = CInt(Value("familienstand", DbType.Byte))
					taxClass = CInt(Value("steuerklasse", DbType.Byte))
					children = CInt(Value("kinder", DbType.Byte))
					confession = CStr(Value("konfession", DbType.AnsiString))
					position = CInt(Value("position", DbType.Byte))
					' The three colour components stay Byte, so each holds 0 to 255. CByte throws
					' for a value outside that range, which ends up in the Catch.
					id_col_r = CByte(Value("id_farbe_r", DbType.Byte))
					id_col_g = CByte(Value("id_farbe_g", DbType.Byte))
					id_col_b = CByte(Value("id_farbe_b", DbType.Byte))
					priceList = CInt(Value("preisliste", DbType.Int32))
                    ' Reached only after every column above has been converted without an
                    ' exception.
                    isEmpty = False
                End If
            End If
            ' Called whether or not a row was read, so the statement is finished even when the
            ' query returns no rows.
            FinishSelect()
        Catch ex As Exception
            hasError = True
            AbortSelect()
        End Try
    End Sub

    ''' <summary>
    ''' Writes every field to the existing row whose key is id. It does not check that the row
    ''' exists or that id is non-zero.
    ''' </summary>
    Public Sub update()
        hasError = False
        Try

            ' The placeholders are numbered @p2 to @p38 for the SET list, and the key is @p1 in
            ' the WHERE clause at the end. The parameters below follow the order in which the
            ' placeholders appear in the text, not their numbers.
            PrepareSelect("UPDATE mitarbeiter" &
            " SET vorname=@p2,nachname=@p3,kuerzel=@p4,strasse=@p5,plz=@p6,stadt=@p7,telefon=@p8,mobil=@p9,ausweisnummer=@p10,geburtsdatum=@p11," &
            " einstellungsdatum=@p12,ausscheidungsdatum=@p13,bemerkungen=@p14,foto=@p15,krankenkasse=@p16,kdnr_krankenkasse=@p17,sozialversicherungsnummer=@p18," &
            " gehalt=@p19,gehaltsmodell=@p20,sollarbeitszeit=@p21,jahresurlaub=@p22,resturlaub=@p23,provision=@p24,bankverbindung=@p25," &
            " blz=@p26,konto=@p27,arbeitsstaette=@p28,mitarbeiter_status=@p29,familienstand=@p30,steuerklasse=@p31,kinder=@p32,konfession=@p33,position=@p34," &
            " id_farbe_r=@p35,id_farbe_g=@p36,id_farbe_b=@p37,preisliste=@p38" &
            " WHERE id=@p1")
			AddParam("vorname", christName, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("nachname", familyName, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("kuerzel", shortCut, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("strasse", street, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("plz", zip, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("stadt", city, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("telefon", phone, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("mobil", mobile, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("ausweisnummer", passportNo, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("geburtsdatum", birthday, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("einstellungsdatum", entryDate, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("ausscheidungsdatum", leaveDate, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("bemerkungen", remark, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("foto", photo, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("krankenkasse", healthInsurance, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("kdnr_krankenkasse", customerIdHealthInsurance, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("sozialversicherungsnummer", socialSecurityNumber, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("gehalt", baseSalery, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("gehaltsmodell", saleryModel, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("sollarbeitszeit", plannedWorkingTime, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("jahresurlaub", annualVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("resturlaub", remainingVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("provision", provision, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("bankverbindung", bank, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("blz", blz, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("konto", account, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("arbeitsstaette", workplace, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("mitarbeiter_status", status, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("familienstand", familyStatus, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("steuerklasse", taxClass, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("kinder", children, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("konfession", confession, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("position", position, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("id_farbe_r", id_col_r, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("id_farbe_g", id_col_g, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("id_farbe_b", id_col_b, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			AddParam("preisliste", priceList, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
			' The key is added last even though its placeholder is @p1, because WHERE id=@p1 is
			' the last placeholder in the statement text. Moving this line to the front would
			' shift every value by one position.
			AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            ' The number of rows affected is not examined. An update for an id that has no row
            ' completes without an exception and leaves hasError False.
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            hasError = True
            AbortSelect()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True whenever no exception occurs, including when no row has the given id. The
    ''' fields of this object are not cleared after the delete.
    ''' </summary>
    Public Function delete() As Boolean
        Dim success As Boolean
        success = True
        Try
            PrepareSelect("DELETE FROM [mitarbeiter] WHERE id=@p1")
			AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()

        Catch ex As Exception
            ' The statement is ended through AbortSelect before the failure is reported through
            ' the return value. hasError is not touched here.
            AbortSelect()
            success = False
        End Try
        Return success
    End Function
End Class
