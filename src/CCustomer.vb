Imports System.Data.OleDb
Imports System.Collections.Generic
Imports salonpilot.CGlobalStuff
Imports salonpilot.CDateTimeStuff
Imports Microsoft.VisualBasic

''' <summary>
''' Methods run SQL through the inherited PrepareSelect, AddParam, ExecuteSelect and FinishSelect
''' sequence on one connection, so each query must be finished or aborted before the next one is
''' prepared.
''' </summary>
Public Class CCustomer
    Inherits CDbObjectGeneric
    ''' <summary>
    ''' Shared instance handed out by Create and built on the first call.
    ''' </summary>
    Protected Shared [this] As CCustomer

    ''' <summary>
    ''' One row of the kontakte table, filled by RetrieveContacts.
    ''' </summary>
    Friend Class CContactValue
        Public customerId As Integer
        Public contactId As Integer
        Public sendDate As Date
        Public kind As Integer
        Public subject As String
        Public content As String
        Public comment As String
    End Class

    ''' <summary>
    ''' If CreateInstance returns Nothing, [this] stays Nothing and the next call tries again.
    ''' </summary>
    Public Shared Function Create() As CCustomer
        If [this] Is Nothing Then
            [this] = CreateInstance()
        End If
        Return [this]
    End Function
    ''' <summary>
    ''' Returns Nothing when the database manager gives no connection for "kunde".
    ''' </summary>
    Public Shared Function CreateInstance() As CCustomer
        Dim retval As CCustomer = Nothing

        Dim conn As OleDbConnection = CDatabaseManager.Create().GetConnection("kunde", "")
        If Not conn Is Nothing Then
            retval = New CCustomer(conn)
        End If

        Return retval
    End Function
    ''' <summary>
    ''' Stores the connection and optional transaction in fields shared with the inherited query
    ''' helpers.
    ''' </summary>
    Public Sub New(ByVal _connection As OleDbConnection, Optional ByVal _transaction As OleDbTransaction = Nothing)
        connection = _connection
        transaction = _transaction
    End Sub

    ''' <summary>
    ''' Returns Nothing when the query finds nothing or any step throws, because the Catch aborts
    ''' the select and swallows the error.
    ''' </summary>
    Public Function GetCustomerColumnById(ByVal id As Integer, ByVal columnName As String) As Object
        Dim retval As Object = Nothing

        Try
            Dim colType As DbType = Me.GetTableColType("kunde", columnName)
            ' The column name is concatenated into the SQL and only id is a parameter, so any
            ' character other than a letter, digit or underscore throws. For example, "geburtstag"
            ' passes, while a name containing ";" lands in the Catch and yields Nothing.
            For Each ch As Char In columnName
                If Not (Char.IsLetterOrDigit(ch) OrElse ch = "_"c) Then Throw New ArgumentException("Ungültiger Spaltenname: " + columnName)
            Next
            Me.PrepareSelect("SELECT " + columnName + " FROM kunde WHERE (id= @param)")
            Me.AddParam("id", CObj(id), DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            If Me.ExecuteSelect() Then
                Me.Read()
                retval = Me.Value(columnName, colType.ToString)
            End If
            Me.FinishSelect()

        Catch ex As Exception
            Me.AbortSelect()
        End Try

        Return retval
    End Function

    ''' <summary>
    ''' Returns four CRLF-separated lines: salutation; first and last name; street; postcode and
    ''' town.
    ''' </summary>
    Friend Function GetAddress(ByVal id As String) As String
        Dim retval As String = ""

        Dim customer As CCustomerData = GetCustomerById(id)
        ' A customer whose record cannot be loaded has no address.
        If customer Is Nothing Then Return retval

        Dim newline = ControlChars.CrLf

        retval = customer.anrede + newline + _
        customer.vorname + " " + customer.nachname + newline + _
        customer.strasse + newline + _
        customer.plz + " " + customer.ort

        Return retval
    End Function
    ''' <summary>
    ''' When the lookup returns Nothing, CDate yields Date.MinValue, which is the value later
    ''' callers test for.
    ''' </summary>
    Friend Function GetBirthday(ByVal id As Integer) As Date
        Return CDate(GetCustomerColumnById(id, "geburtstag"))
    End Function

    Public Function GetTableColumns() As List(Of String)

        Return GetTableCols("Kunde")
    End Function
    ''' <summary>
    ''' If no behandlung row matches, kid stays Nothing and the Finally converts it to 0.
    ''' </summary>
    Private Function GetTreatmentIdByIncomeId(ByVal id As String) As Integer
        Dim retval As Integer
        Dim kid As Object = Nothing
        Try
            PrepareSelect("SELECT id FROM behandlung WHERE (kassenbon_id= @param)")
            AddParam("id", CObj(id), DbType.AnsiString, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                Read()
                kid = Value("id")
            End If
            FinishSelect()

        Catch ex As Exception
            AbortSelect()
        Finally
            retval = kid
        End Try

        Return retval
    End Function
    ''' <summary>
    ''' id must convert with CInt, otherwise the conversion throws. A record that loads with
    ''' hasError gives Nothing.
    ''' </summary>
    Public Function GetCustomerById(ByVal id As String) As CCustomerData
        Dim cls As New CCustomerData(CInt(id))

        If cls.hasError Then
            Return Nothing
        End If

        Return cls
    End Function
    ''' <summary>
    ''' Maps Date.MinValue, used here as "no date", to DBNull.Value for the database.
    ''' </summary>
    Private Function dnull(ByVal d As Date) As Object
        If d.Equals(Date.MinValue) Then
            Return System.DBNull.Value
        End If

        Return d
    End Function
    ''' <summary>
    ''' Returns -1 only outside batch mode. In batch mode no message is shown and cd.id is returned
    ''' even after an error.
    ''' </summary>
    Friend Function AddNewCustomer(ByVal cd As CCustomerData, Optional ByVal batch As Boolean = False) As Integer

        cd.insert()

        If cd.hasError And Not batch Then
            MsgBox("Kunde " + cd.vorname + " " + cd.nachname + " konnte nicht hinzugefügt werden." + ControlChars.Cr + ControlChars.Cr + cd.errMessage, vbOKOnly, "Fehler")
            Return -1
        End If

        Return cd.id
    End Function
    ''' <summary>
    ''' Follows the same error rule as AddNewCustomer, but for a record inserted with no field
    ''' values.
    ''' </summary>
    Friend Function AddNewEmptyCustomer(Optional ByVal batch As Boolean = False) As Integer
        Dim cust As New CCustomerData()
        cust.insertEmpty()

        If cust.hasError And Not batch Then
            MsgBox("Kunde konnte wegen eines internen Fehlers nicht hinzugefügt werden." + ControlChars.Cr + ControlChars.Cr + cust.errMessage, vbOKOnly, "Fehler")
            Return -1
        End If

        Return cust.id
    End Function
    ''' <summary>
    ''' Unlike the Add methods, a failed update throws with the record's error message instead of
    ''' showing a box.
    ''' </summary>
    Friend Sub UpdateCustomer(ByVal cd As CCustomerData)

        cd.update()
        If cd.hasError Then
            Throw New Exception("Kunde " + cd.vorname + " " + cd.nachname + " konnte nicht gespeichert werden." + ControlChars.Cr + ControlChars.Cr + cd.errMessage)
        End If
    End Sub
    ''' <summary>
    ''' Only the id is set before delete.
    ''' </summary>
    Friend Sub RemoveCustomer(ByVal id As Integer)
        Dim cust As New CCustomerData
        cust.id = id
        cust.delete()
    End Sub
    Friend Sub UpdateFragebogen(ByVal row As System.Data.DataRowView, ByVal idMaster As Integer)

        UpdateGeneric(idMaster, row, "neukunden_fragebogen")
    End Sub
    Friend Function GetAmountCustomersByDateAndEmployee(ByVal employeeID As Integer, ByVal year As Integer, ByVal month As Integer, ByVal type As ECustomerType) As Integer
        Dim retval As Integer = 0

        Try
            If type = ECustomerType.newCustomer Then
                Dim query = "SELECT Count(id) as amount FROM kunde WHERE employeeID=@p1 HAVING (YEAR(datum_erstbesuch)=@p2) AND (MONTH(datum_erstbesuch)=@p3) "

                PrepareSelect(query)
                AddParam("mitarbeiter", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("datum1", year, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("datum2", month, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ElseIf type = ECustomerType.regularCustomer Then
                ' Regular customers are counted by the month of their last visit and must have
                ' stammkunde set; new customers are counted by the month of their first visit.
                Dim query = "SELECT Count(id) as amount FROM kunde WHERE employeeID=@p1 AND stammkunde=@p2 HAVING (YEAR(letzter_besuch)=@p3) AND (MONTH(letzter_besuch)=@p4) "

                PrepareSelect(query)
                AddParam("mitarbeiter", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("stammkunde", True, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("datum1", year, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("datum2", month, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            End If

            If ExecuteSelect() Then
                If Read() Then
                    retval = Value("amount", DbType.Int32)
                End If
            End If
            FinishSelect()

        Catch ex As Exception
            AbortSelect()
        End Try

        Return retval
    End Function

    ''' <summary>
    ''' Reports failure by returning the caught exception instead of throwing; Nothing means the
    ''' treatment and its positions were inserted.
    ''' </summary>
    Public Function AddNewTreatment(ByVal iv As CIncomeValue, ByVal poslist As List(Of CDbSessionObject), ByVal _remark As String) As Exception
        Dim td As CTreatmentData = Nothing
        Dim skippedPosList As New List(Of CDbSessionObject)
        Dim remark As String = _remark

        Try
            td = New CTreatmentData(iv, remark)
            td.insertPositions(poslist)

            Return Nothing

        Catch ex As Exception
            Return ex
        End Try

    End Function
    ''' <summary>
    ''' An income id with no treatment resolves to 0, and that id is then passed to CTreatmentData.
    ''' </summary>
    Friend Sub RemoveTreatment(ByVal IncomeId As String)
        Dim kid As Integer = GetTreatmentIdByIncomeId(IncomeId)

        Dim td As New CTreatmentData(kid)
        td.delete()
    End Sub
    ''' <summary>
    ''' No Try here, so database errors reach the caller. The six parameters follow the column order
    ''' of the INSERT.
    ''' </summary>
    Friend Sub AddNewContact(ByVal customerId As Integer, ByVal subject As String, ByVal kind As Integer, ByVal content As String, ByVal sendDate As Date, ByVal comment As String)

        PrepareSelect("INSERT INTO kontakte (kunden_id, versanddatum, beschreibung, inhalt, art, kommentar) VALUES (@Param1, @Param2, @Param3, @Param4, @Param5, @Param6)")
        AddParam("kunden_id", customerId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("versanddatum", sendDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("beschreibung", subject, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("inhalt", content, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("art", kind, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("kommentar", comment, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        ExecuteSelect()
        FinishSelect()

    End Sub

    Friend Sub RemoveContact(ByVal id As Integer)
        PrepareSelect("DELETE FROM [kontakte] WHERE (id = @param)")
        AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
        ExecuteSelect()
        FinishSelect()
    End Sub
    Friend Sub UpdateContact(ByVal id As Integer, ByVal customerId As Integer, ByVal subject As String, ByVal kind As Integer, ByVal content As String, ByVal sendDate As Date, ByVal comment As String)
        PrepareSelect("UPDATE kontakte SET kunden_id=@param1, versanddatum=@param2, beschreibung=@param3, inhalt=@param4, art=@param5, kommentar=@param6 WHERE id=@param7")
        AddParam("kunden_id", customerId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("versanddatum", sendDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("beschreibung", subject, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("inhalt", content, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("art", kind, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("kommentar", comment, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
        ExecuteSelect()
        FinishSelect()
    End Sub
    ''' <summary>
    ''' On an error the list still holds the contacts read before the failure, so a partial list can
    ''' be returned.
    ''' </summary>
    Friend Function RetrieveContacts(ByVal customerId As Integer) As List(Of CContactValue)
        Dim list As New List(Of CContactValue)
        Dim lval As CContactValue

        Try
            PrepareSelect("SELECT * FROM kontakte WHERE kunden_id=@param")
            AddParam("kunden_id", customerId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)

            If ExecuteSelect() Then
                While (Read())
                    lval = New CContactValue
                    lval.contactId = Value("id", DbType.Int32)
                    lval.customerId = customerId
                    lval.comment = Value("kommentar", DbType.AnsiString)
                    lval.content = Value("inhalt", DbType.AnsiString)
                    lval.kind = Value("art", DbType.Int32)
                    lval.sendDate = Value("versanddatum", DbType.Date)

                    lval.subject = Value("beschreibung", DbType.AnsiString)

                    list.Add(lval)
                End While
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try

        Return list
    End Function

    Friend Function GetLastVisit(ByVal id As Integer) As Date
        Return CDate(GetCustomerColumnById(id, "letzter_besuch"))
    End Function
    Friend Sub UpdateNextAppointment(ByVal id As Integer, ByVal dat As Object)
        UpdateValueByName("kunde", id, "id", "naechster_termin", dat)
    End Sub
    ''' <summary>
    ''' A Date.MinValue last visit, which is what a missing value converts to, skips the update
    ''' entirely. Otherwise only a strictly later date is stored and counted. For example, a stored
    ''' 1 March with dat 5 March updates the date and counts a visit, while dat 1 March does
    ''' nothing.
    ''' </summary>
    Friend Sub UpdateLastVisit(ByVal id As Integer, ByVal dat As Date)
        Dim lastVisitDate As Date = GetLastVisit(id)

        If lastVisitDate.Equals(Date.MinValue) Then
            Exit Sub
        End If
        If lastVisitDate < dat Then
            UpdateValueByName("kunde", id, "id", "letzter_besuch", dat)
            IncreaseCountOfVisits(id)
        End If

    End Sub
    ''' <summary>
    ''' visitCount is the count before the increment, so stammkunde is set when the stored count
    ''' goes from 3 to 4. It is set only at that step, so reaching 4 visits by any other path does
    ''' not set it.
    ''' </summary>
    Private Sub IncreaseCountOfVisits(ByVal id As Integer)
        Dim visitCount As Integer = GetColumnByName("kunde", id, "id", "anzahl_besuche")
        UpdateValueByName("kunde", id, "id", "anzahl_besuche", CInt(visitCount + 1))

        If visitCount = 3 Then
            UpdateValueByName("kunde", id, "id", "stammkunde", True)
        End If
    End Sub
    ''' <summary>
    ''' Returns the credit amount itself, not a yes/no flag.
    ''' </summary>
    Friend Function HasCredit(ByVal id As Integer) As Decimal
        Return GetColumnByName("kunde", id, "id", "credit")
    End Function
    Friend Function NumberOfVisits(ByVal customerID As Integer) As Integer
        Return GetCustomerColumnById(customerID, "anzahl_besuche")
    End Function
    ''' <summary>
    ''' A first-visit date of Date.MinValue counts as never visited. The first visit must be
    ''' strictly earlier than d.
    ''' </summary>
    Friend Function WasHereBefore(ByVal customerID As Integer, ByVal d As Date) As Boolean
        Dim retval As Boolean = False
        Dim ad As Date = GetCustomerColumnById(customerID, "datum_erstbesuch")

        If Not ad.Equals(Date.MinValue) And ad < d Then
            retval = True
        End If

        Return retval
    End Function
    ''' <summary>
    ''' Counts behandlung rows grouped by customer. Any exception leaves the result False.
    ''' </summary>
    Friend Function HasTreatments(ByVal customerId As Integer) As Boolean
        Dim retval As Boolean
        Dim r As Boolean = False
        Try
            PrepareSelect("SELECT Count(id) AS [Anz], kunden_id FROM(behandlung) GROUP BY kunden_id HAVING (kunden_id=@p)")
            AddParam("kunden_id", customerId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)

            If ExecuteSelect() Then
                Read()
                r = IIf(Value("Anz", "Integer") > 0, True, False)
            End If
            FinishSelect()
            retval = r
        Catch ex As Exception
            AbortSelect()
        End Try

        Return retval
    End Function
    ''' <summary>
    ''' Returns True when the customer had a first visit before today, has a positive visit count or
    ''' has any treatment. OrElse skips the remaining queries once one check is True.
    ''' </summary>
    Friend Function IsCustomerNewToday(ByVal customerID As Integer) As Boolean
        Dim retval As Boolean = WasHereBefore(customerID, Date.Today)
        retval = retval OrElse NumberOfVisits(customerID) > 0
        retval = retval OrElse HasTreatments(customerID)

        Return retval
    End Function
    ''' <summary>
    ''' Reads the current credit and writes back the sum as two separate statements. For example, a
    ''' credit of 20.00 with creditvalue -5.50 writes 14.50. A zero change returns before any query
    ''' runs.
    ''' </summary>
    Friend Sub ChangeAmountOfCredit(ByVal customerID As Integer, ByVal creditvalue As Decimal)
        If creditvalue = 0 Then Exit Sub

        Try
            Dim amount As Decimal

            PrepareSelect("SELECT credit FROM [kunde] WHERE id=@p1")
            AddParam("id", customerID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                If Read() Then
                    ' If no row is read, amount stays 0, so the update writes creditvalue alone
                    ' for a matching id.
                    amount = Value("credit", DbType.Currency)
                End If
            End If
            FinishSelect()

            PrepareSelect("UPDATE [kunde] SET credit=@p1 WHERE id=@p2")
            AddParam("credit", amount + creditvalue, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("id", customerID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()

        Catch ex As Exception
            ' Unlike the other methods, this one rethrows after aborting, so the caller sees the
            ' failure.
            AbortSelect()
            Throw
        End Try
    End Sub
End Class
