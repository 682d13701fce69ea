' Holds one month-end closing for a cash account: revenue by payment type, VAT, expenses, wages
' and sales per customer group, stored as one row of table "monat". Evaluation computes the
' figures. It walks the employees valid in the month, adds each CMonthlyTurnover into the four
' CEvalData groups and the salaries, then queries CIncomeValue and CExpenseData. insert or update
' write the row, and retrieveMonth, the id constructor and the shared retrieveList load it back
' through readData. All database access uses one shared session, either one handed to
' ConnectToSession or the default, so connecting affects every instance and every shared call
' until DisconnectFromSession.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

''' <summary>
''' Monatsabschluss: Liste der Umsätze pro Mitarbeiter
''' </summary>
Public Class CMonthEndClosing
    Inherits CDbSessionObject

#Region "Variables"

    ''' <summary>
    ''' Calendar year of the closing; first, last and Evaluation build dates from it, so it must be
    ''' a valid year before those are used, and it is stored as a 16-bit column.
    ''' </summary>
    Public year As Integer
    ''' <summary>
    ''' Month number 1 to 12. It is a Byte, so assigning an Integer outside 0 to 255 raises an
    ''' overflow, and 0 (the state after clear) makes first and last throw.
    ''' </summary>
    Public month As Byte
    ''' <summary>
    ''' Coupon amount taken from the payment breakdown in Evaluation and persisted in column
    ''' "coupon".
    ''' </summary>
    Public coupon As Decimal


    ''' <summary>
    ''' Coupon Verkauf
    ''' </summary>
    Public couponSelling As Decimal

    ''' <summary>
    ''' Rabatt Gesamtsumme 
    ''' </summary>
    Public discount As Decimal

    ''' <summary>
    ''' Gesamtsumme aller Ausgaben
    ''' </summary>
    Public expense As Decimal

    ''' <summary>
    ''' Gesamtsumme MwSt (Ausgaben)
    ''' </summary>
    Public vatExpense As Decimal

    ''' <summary>
    ''' Gesamte MwSt. der Monatseinnahmen
    ''' </summary>
    Public vatIncome As Decimal

    ''' <summary>
    ''' Summe der Kasseneinlage
    ''' </summary>
    Public SumIncomeContribution As Decimal

    ''' <summary>
    ''' Umsatz Barzahlung (exklusive des Coupons und der Kasseneinlage)
    ''' </summary>
    Public sumIncomeCash As Decimal

    ''' <summary>
    ''' Umsatz EC-Zahlung
    ''' </summary>
    Public sumIncomeEC As Decimal

    ''' <summary>
    ''' Umsatz Geldkarte
    ''' </summary>
    Public sumIncomeCashCard As Decimal

    ''' <summary>
    ''' Umsatz Kreditkarte
    ''' </summary>
    Public sumIncomeCreditCard As Decimal

    ''' <summary>
    ''' Umsatz Kreditzahlung
    ''' </summary>
    Public sumIncomeCredit As Decimal

    ''' <summary>
    ''' Umsatz Überweisung
    ''' </summary>
    Public sumIncomeBankTransfer As Decimal

    ''' <summary>
    ''' Umsätze der Neukunden
    ''' </summary>
    Public customerNew As New CEvalData

    ''' <summary>
    ''' Umsätze der Laufkunden
    ''' </summary>
    Public customerChance As New CEvalData

    ''' <summary>
    ''' Umsätze Stammkunden
    ''' </summary>
    Public customerRegular As New CEvalData

    ''' <summary>
    ''' Umsätze gesamt
    ''' </summary>
    Public customerTotal As New CEvalData

    ''' <summary>
    ''' ID der Kasse
    ''' </summary>
    Public cashAccountID As Integer

    ''' <summary>
    ''' Sum of bruttoBase over every employee's CMonthlyTurnover in Evaluation; it is added to with
    ''' +=, so it only equals the month's wages if it was zero beforehand.
    ''' </summary>
    Public saleries As Decimal

    ''' <summary>
    ''' Wages paid out in cash in the month, filled by CIncomeValue.retrieveSaleryPayedCash and
    ''' stored as "barloehne".
    ''' </summary>
    Public saleryCash As Decimal

    ''' <summary>
    ''' Prozentsatz der Arbeitgeberbeiträge (Sozialversicherung)
    ''' </summary>
    Public svag As Single

    ''' <summary>
    ''' True after clear and false once readData has loaded a row or Evaluation has finished
    ''' computing, so callers can tell a loaded or computed closing from an empty one.
    ''' </summary>
    Friend isEmpty As Boolean

    ''' <summary>
    ''' Shared across all instances. When set, _session returns it instead of the default session,
    ''' so every instance and shared method runs on the external connection.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing

#End Region

#Region "Properties"

    ''' <summary>
    ''' Use an external session as a connection to the database
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        ' Only stores the reference; nothing is opened or checked here, and the session stays in
        ' effect until DisconnectFromSession is called.
        _connectedSession = sess
    End Sub

    ''' <summary>
    ''' Disconnet an external session and use the default session
    ''' </summary>
    Public Shared Sub DisconnectFromSession()
        ' Clearing the field makes _session fall back to the default session for all instances.
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Default session used whenever no external session is connected; being Shared, all instances
    ''' and shared lookups share this one object.
    ''' </summary>
    Friend Shared __session As New CDbSession("rechnung")
    Friend Shared _sessionEmpl As New CDbSession("mitarbeiter")

    ''' <summary>
    ''' Single point that decides which session is used: the connected one if present, else the
    ''' default. Instance code reaches it through session, shared code directly.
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
    ''' Lets the base class work with the same session the shared methods pick, so instance and
    ''' shared calls never diverge.
    ''' </summary>
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    ''' <summary>
    ''' Shared so the shared methods (retrieveList, Exists) can build SQL without an instance; the
    ''' instance override below returns the same name.
    ''' </summary>
    Protected Shared ReadOnly Property _tablename() As String
        Get
            Return "monat"
        End Get
    End Property


    ''' <summary>
    ''' Instance form of the table name for the base class and the instance SQL builders.
    ''' </summary>
    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property

    ''' <summary>
    ''' Summe der gesamten MwSt. (Einnahmen-Ausgaben)
    ''' </summary>
    ReadOnly Property sumVat() As Decimal
        Get
            ' Income VAT minus expense VAT. For example, vatIncome 190 and vatExpense 57 give 133;
            ' it turns negative when expenses carry more VAT.
            Return CDec(vatIncome - vatExpense)
        End Get
    End Property

    ''' <summary>
    ''' Adds the discount back onto the total sales figure read from customerTotal at index 0. If
    ''' that gives 1000 and discount is 50, the result is 1050.
    ''' </summary>
    ReadOnly Property turnoverTotal As Decimal
        Get
            Return CDec(customerTotal.totalSales(0) + discount)
        End Get
    End Property

    ''' <summary>
    ''' First day of the closing month at midnight; throws if year or month is not a valid date
    ''' part, as after clear.
    ''' </summary>
    ReadOnly Property first() As Date
        Get
            Dim d As New Date(year, month, 1)
            Return d

        End Get
    End Property

    ''' <summary>
    ''' Last calendar day of the month at midnight, not 23:59:59 as used inside Evaluation. For
    ''' month 2 of a leap year DaysInMonth gives 29.
    ''' </summary>
    ReadOnly Property last() As Date
        Get
            ' DaysInMonth supplies 28 to 31 days depending on month and leap year, so the day is
            ' always valid for a valid month.
            Dim d As New Date(year, month, Date.DaysInMonth(year, month))
            Return d
        End Get
    End Property

#End Region

#Region "Init"

    ''' <summary>
    ''' Empty closing; id keeps its default and no database access happens.
    ''' </summary>
    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' clear runs first so fields not set by the row keep zero values; retrieve is inherited and
    ''' loads the row by id.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        ' Must be set before retrieve, since the lookup is by this id.
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' clear sets cashAccountID to 0 and it is not changed here, so the lookup searches for
    ''' kassen_id = 0.
    ''' </summary>
    Public Sub New(ByVal _year As Integer, ByVal _month As Integer)
        clear()
        year = _year
        ' CByte throws for values outside 0 to 255 before any query runs.
        month = CByte(_month)
        ' If no row matches, the fields stay cleared and isEmpty stays true.
        retrieveMonth()
    End Sub

#End Region


#Region "Common methods"

    ''' <summary>
    ''' Klassen-Variablen leeren
    ''' </summary>
    Overrides Sub clear()
        ' Resets the identifying values and all totals so a following Evaluation adds its
        ' per-employee sums onto zero.
        year = 0
        month = 0
        ' Each CEvalData group is cleared in place rather than replaced, so references held
        ' elsewhere still point to these objects.
        customerChance.clear()
        customerNew.clear()
        customerRegular.clear()
        customerTotal.clear()

        ' coupon and discount are overwritten by Evaluation but start from zero here.
        coupon = 0

        discount = 0

        ' cashAccountID 0 is the value later used in the kassen_id filters unless set again.
        cashAccountID = 0
        ' svag is reset; Evaluation sets it from configuration.
        svag = 0

        ' Must be zero before Evaluation because Evaluation adds each employee's bruttoBase onto
        ' it.
        saleries = 0
        ' Payment-type totals are reset here; Evaluation assigns them outright.
        sumIncomeCash = 0
        sumIncomeEC = 0
        sumIncomeCashCard = 0
        sumIncomeCreditCard = 0
        sumIncomeCredit = 0
        sumIncomeBankTransfer = 0

        ' Coupon sales and cash contribution are reset along with the payment totals.
        couponSelling = 0
        SumIncomeContribution = 0
        ' Marks the object as holding no loaded or computed data.
        isEmpty = True
        ' hasError is reset so a previous failure does not show after clearing.
        hasError = False
    End Sub

    ''' <summary>
    ''' ZUm Erzeugen eines Nullobjekts
    ''' </summary>
    Public Sub clearNullable()
        ' id is set to 0 before clear, which leaves id alone, so the object no longer refers to
        ' any row.
        id = 0
        ' Also resets all values and sets isEmpty.
        clear()
    End Sub

    ''' <summary>
    ''' Writes the current field values as a new row and stores the generated id; failures are
    ''' recorded in hasError and errMessage instead of being thrown.
    ''' </summary>
    Public Sub insert()
        ' Cleared first so hasError reflects only this call.
        hasError = False

        ' The session is fetched once so the prepare, the parameters and the commit or abort all
        ' use the same object, even if ConnectToSession is called meanwhile.
        Dim sess As CDbSession = session
        Try
            ' The column list order must match the order of the AddParam calls below, since OleDb
            ' binds parameters by position, not by name.
            sess.PrepareSelect("INSERT INTO " & tablename & " (kassen_id, jahr, monat, coupon, couponSelling, discount, ausgaben, UST, mwst, svag, barloehne, loehne, cash, ec, creditCard, cashCard, einlage, kredit, konto," + _
                                "anzahl_neukunden,umsatz_serv_neukd,umsatz_prod_neukd,anzahl_serv_neukd,anzahl_prod_neukd, " + _
                                "anzahl_laufkunden,umsatz_serv_laufkd,umsatz_prod_laufkd,anzahl_serv_laufkd,anzahl_prod_laufkd, " + _
                                "anzahl_stammkunden,umsatz_serv_stammkd,umsatz_prod_stammkd,anzahl_serv_stammkd,anzahl_prod_stammkd, " + _
                                "anzahl_kunden_total,umsatz_serv_total,umsatz_prod_total,anzahl_serv_total,anzahl_prod_total " + _
                                ") VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,@p18,@p19,@p20,@p21,@p22,@p23,@p24,@p25,@p26,@p27,@p28,@p29,@p30,@p31,@p32,@p33,@p34,@p35,@36,@37,@38,@39)")
            ' First parameter, matching kassen_id in the column list. Adding a column means adding
            ' its AddParam at the same position.
            sess.AddParam("kassen_id", cashAccountID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' Year goes into a 16-bit column; values above 32767 would not fit.
            sess.AddParam("jahr", year, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' month is already a Byte here and matches the Byte column.
            sess.AddParam("monat", month, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' Money values are passed as Currency.
            sess.AddParam("coupon", coupon, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("couponSelling", couponSelling, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("discount", discount, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' expense is not reset by clear, so it holds whatever value it had last.
            sess.AddParam("ausgaben", expense, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("UST", vatIncome, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("mwst", vatExpense, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' svag is a Single percentage, not Currency.
            sess.AddParam("svag", svag, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' barloehne precedes loehne here and in update, matching the column list.
            sess.AddParam("barloehne", saleryCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("loehne", saleries, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' Cash income without the cash contribution, as computed in Evaluation.
            sess.AddParam("cash", sumIncomeCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("ec", sumIncomeEC, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("creditCard", sumIncomeCreditCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("cashCard", sumIncomeCashCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' The cash contribution is stored separately so cash plus einlage gives the full cash
            ' takings.
            sess.AddParam("einlage", SumIncomeContribution, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("kredit", sumIncomeCredit, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("konto", sumIncomeBankTransfer, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)


            ' Five values per customer group follow (count, service sales, product sales, service
            ' count, product count), in the same order as their columns.
            sess.AddParam("anzahl_neukunden", customerNew.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_serv_neukd", customerNew.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_prod_neukd", customerNew.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_serv_neukd", customerNew.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_prod_neukd", customerNew.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' Same five values for the chance customers.
            sess.AddParam("anzahl_laufkunden", customerChance.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_serv_laufkd", customerChance.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_prod_laufkd", customerChance.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_serv_laufkd", customerChance.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_prod_laufkd", customerChance.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' Same five values for the regular customers.
            sess.AddParam("anzahl_stammkunden", customerRegular.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_serv_stammkd", customerRegular.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_prod_stammkd", customerRegular.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_serv_stammkd", customerRegular.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_prod_stammkd", customerRegular.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' Same five values for all customers together.
            sess.AddParam("anzahl_kunden_total", customerTotal.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_serv_total", customerTotal.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_prod_total", customerTotal.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_serv_total", customerTotal.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_prod_total", customerTotal.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)


            ' The INSERT goes through the same execute call the session uses for queries.
            sess.ExecuteSelect()

            ' Must run before FinishSelect so the id of the row just inserted is read while the
            ' command is still active; update later relies on this id.
            id = sess.GetId()
            '' Commit and clean up
            sess.FinishSelect()

        Catch ex As Exception
            ' On failure id is not updated and the error text is kept for the caller.
            hasError = True
            errMessage = ex.Message

            ' Rolls back or releases the pending command so the shared session can be reused.
            sess.AbortSelect()
        End Try

    End Sub

    ''' <summary>
    ''' Loads the row for year, month and cash account. Each argument replaces the matching field
    ''' only when it is greater than 0, so retrieveMonth(0, 3) changes only the month to 3 and keeps
    ''' the stored year and account.
    ''' </summary>
    Public Sub retrieveMonth(Optional ByVal _y As Integer = 0, Optional ByVal _m As Integer = 0, Optional ByVal _c As Integer = 0)
        ' Cleared so hasError reflects only this lookup.
        hasError = False

        If _y > 0 Then year = _y
        ' Implicit narrowing into the Byte field; values over 255 raise an overflow outside the
        ' Try.
        If _m > 0 Then month = _m
        If _c > 0 Then cashAccountID = _c

        ' One session reference for prepare, read and finish.
        Dim sess As CDbSession = session
        Try
            '' Execute
            sess.PrepareSelect(String.Format("SELECT * FROM {0} WHERE jahr=@p2 AND monat=@p3 AND kassen_id=@p4", tablename))
            ' Parameters are added in the order jahr, monat, kassen_id to match the WHERE clause
            ' positions.
            sess.AddParam("jahr", year, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("monat", month, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("kassen_id", cashAccountID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' Only the first matching row is read; if several rows share year, month and account,
            ' later ones are ignored.
            If sess.ExecuteSelect() Then
                'statement as result
                If sess.Read Then
                    'read data
                    readData(session)
                End If
            End If

            '' Commit and clean up
            sess.FinishSelect()

        Catch ex As Exception
            hasError = True
            errMessage = ex.Message

            ' On error the fields may be partly overwritten by readData, while isEmpty stays true
            ' unless readData reached its end.
            sess.AbortSelect()
        End Try

    End Sub

    ''' <summary>
    ''' Copies one result row into the fields and the four customer groups; the session must already
    ''' be positioned on a row by Read. Used by retrieveMonth and retrieveList.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        ' Column names must match the table; a missing column makes Value fail and the caller's
        ' Catch handles it.
        id = CInt(sess.Value("id", DbType.Int32))
        cashAccountID = CInt(sess.Value("kassen_id", DbType.Int32))
        year = CInt(sess.Value("jahr", DbType.Int16))
        ' CByte fails for stored months above 255.
        month = CByte(sess.Value("monat", DbType.Byte))
        coupon = CDec(sess.Value("coupon", DbType.Currency))
        couponSelling = CDec(sess.Value("couponSelling", DbType.Currency))
        discount = CDec(sess.Value("discount", DbType.Currency))

        expense = CDec(sess.Value("ausgaben", DbType.Currency))
        vatIncome = CDec(sess.Value("UST", DbType.Currency))
        vatExpense = CDec(sess.Value("mwst", DbType.Currency))

        ' svag comes back as Single to match how it is written.
        svag = CSng(sess.Value("svag", DbType.Single))

        saleryCash = CDec(sess.Value("barloehne", DbType.Currency))
        saleries = CDec(sess.Value("loehne", DbType.Currency))
        sumIncomeCash = CDec(sess.Value("cash", DbType.Currency))
        sumIncomeEC = CDec(sess.Value("ec", DbType.Currency))
        sumIncomeCreditCard = CDec(sess.Value("creditCard", DbType.Currency))
        sumIncomeCashCard = CDec(sess.Value("cashCard", DbType.Currency))
        SumIncomeContribution = CDec(sess.Value("einlage", DbType.Currency))
        sumIncomeCredit = CDec(sess.Value("kredit", DbType.Currency))
        sumIncomeBankTransfer = CDec(sess.Value("konto", DbType.Currency))

        ' Each customer group is filled field by field into the existing CEvalData objects rather
        ' than replacing them.
        customerNew.customerAmount = CInt(sess.Value("anzahl_neukunden", DbType.Int32))
        customerNew.serviceSales = CDec(sess.Value("umsatz_serv_neukd", DbType.Currency))
        customerNew.productSales = CDec(sess.Value("umsatz_prod_neukd", DbType.Currency))
        customerNew.serviceAmount = CInt(sess.Value("anzahl_serv_neukd", DbType.Int32))
        customerNew.productAmount = CInt(sess.Value("anzahl_prod_neukd", DbType.Int32))

        customerChance.customerAmount = CInt(sess.Value("anzahl_laufkunden", DbType.Int32))
        customerChance.serviceSales = CDec(sess.Value("umsatz_serv_laufkd", DbType.Currency))
        customerChance.productSales = CDec(sess.Value("umsatz_prod_laufkd", DbType.Currency))
        customerChance.serviceAmount = CInt(sess.Value("anzahl_serv_laufkd", DbType.Int32))
        customerChance.productAmount = CInt(sess.Value("anzahl_prod_laufkd", DbType.Int32))

        customerRegular.customerAmount = CInt(sess.Value("anzahl_stammkunden", DbType.Int32))
        customerRegular.serviceSales = CDec(sess.Value("umsatz_serv_stammkd", DbType.Currency))
        customerRegular.productSales = CDec(sess.Value("umsatz_prod_stammkd", DbType.Currency))
        customerRegular.serviceAmount = CInt(sess.Value("anzahl_serv_stammkd", DbType.Int32))
        customerRegular.productAmount = CInt(sess.Value("anzahl_prod_stammkd", DbType.Int32))

        customerTotal.customerAmount = CInt(sess.Value("anzahl_kunden_total", DbType.Int32))
        customerTotal.serviceSales = CDec(sess.Value("umsatz_serv_total", DbType.Currency))
        customerTotal.productSales = CDec(sess.Value("umsatz_prod_total", DbType.Currency))
        customerTotal.serviceAmount = CInt(sess.Value("anzahl_serv_total", DbType.Int32))
        customerTotal.productAmount = CInt(sess.Value("anzahl_prod_total", DbType.Int32))

        ' Set last, so it only turns false when every column was read.
        isEmpty = False

    End Sub

#End Region

#Region "Shared methods"

    ''' <summary>
    ''' Prüft, ob die Sortierangabe nur aus Feldnamen besteht
    ''' </summary>
    Private Shared Function IsSafeOrderBy(ByVal orderByField As String) As Boolean
        ' Accepts Nothing, or text built only from word characters, whitespace, commas, dots and
        ' square brackets; an empty string matches because of the * quantifier. "jahr DESC, monat"
        ' passes, while "jahr;" fails because of the semicolon.
        Return orderByField Is Nothing OrElse Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]*$")
    End Function

    ''' <summary>
    ''' Liste der monatlichen Abschlüsse
    ''' </summary>
    ''' <param name="_year">aktt. Jahr</param>
    ''' <param name="orderByField">Name des Feldes,nach dem sortiert werden soll</param>
    Public Shared Function retrieveList(ByVal _year As Integer, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        ' Stays Nothing when the query returns no result set or fails, so callers must check for
        ' Nothing as well as an empty list.
        Dim list As List(Of CDbSessionObject) = Nothing
        ' Shared error flag, reset per call; instance error fields are not touched.
        _hasError = False

        ' Shared method, so it uses the shared session resolver directly.
        Dim sess As CDbSession = _session

        ' An order clause that fails the check is dropped, and the list comes back unsorted rather
        ' than failing.
        If Not IsSafeOrderBy(orderByField) Then orderByField = ""

        Try

            '' Execute
            sess.PrepareSelect(String.Format("SELECT * FROM {0} WHERE jahr=@p2{1}", _tablename, IIf(orderByField <> "", " ORDER BY " + orderByField, "")))
            ' The year parameter is bound to the single placeholder in the WHERE clause.
            sess.AddParam("jahr", _year, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' A result set creates the list even when no rows follow, so an empty year returns an
            ' empty list, not Nothing.
            If sess.ExecuteSelect() Then
                list = New List(Of CDbSessionObject)

                'statement as result
                Do While sess.Read
                    ' A new object per row, so the list entries share no state beyond the shared
                    ' session.
                    Dim data As New CMonthEndClosing
                    'read data
                    data.readData(_session)
                    'write into collection
                    list.Add(data)
                Loop
            End If

            ' Commits and releases the command once all rows are read.
            sess.FinishSelect()

        Catch ex As Exception
            ' On failure the list may be Nothing or hold the rows read so far.
            _hasError = True
            _errMessage = ex.Message

            sess.AbortSelect()
        End Try

        ' Entries are CMonthEndClosing objects typed as CDbSessionObject; callers cast them back.
        Return list
    End Function

    ''' <summary>
    ''' Liste der monatlichen Abschlüsse
    ''' </summary>
    ''' <param name="orderByField">Name des Feldes,nach dem sortiert werden soll</param>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        ' As in the year overload: Nothing on failure or when there is no result set.
        Dim list As List(Of CDbSessionObject) = Nothing
        _hasError = False

        ' Uses the same session choice as all other calls.
        Dim sess As CDbSession = _session

        ' When orderByField is Nothing or was rejected, the comparison with "" below is false in
        ' VB, so no ORDER BY is added.
        If Not IsSafeOrderBy(orderByField) Then orderByField = ""

        Try

            '' Execute
            sess.PrepareSelect(String.Format("SELECT * FROM {0}{1}", _tablename, IIf(orderByField <> "", " ORDER BY " + orderByField, "")))

            ' Loads every closing in the table, of all years and cash accounts.
            If sess.ExecuteSelect() Then
                list = New List(Of CDbSessionObject)

                'statement as result
                Do While sess.Read
                    ' Each row gets its own object filled by readData.
                    Dim data As New CMonthEndClosing
                    'read data
                    data.readData(_session)
                    'write into collection
                    list.Add(data)
                Loop
            End If

            ' Releases the command after the last row.
            sess.FinishSelect()

        Catch ex As Exception
            ' Errors are reported through the shared error fields.
            _hasError = True
            _errMessage = ex.Message

            sess.AbortSelect()
        End Try

        ' Nothing or the list of loaded closings.
        Return list
    End Function

#End Region

#Region "DB functions"

    ''' <summary>
    ''' Overwrites every stored column of the row whose id equals the current id, so id must come
    ''' from readData or insert first; with id 0 no row matches.
    ''' </summary>
    Public Sub update()
        ' Cleared so hasError reflects only this update.
        hasError = False

        ' One session reference for the whole statement.
        Dim sess As CDbSession = session
        Try

            ' The SET list order must match the AddParam order below, with the id for the WHERE
            ' clause added last.
            sess.PrepareSelect("UPDATE " & tablename & " SET " _
                               & "kassen_id=@p0," _
                               & "jahr=@p1," _
                               & "monat=@p2," _
                               & "coupon=@p3," _
                               & "couponSelling=@p3b," _
                               & "discount=@p4," _
                               & "ausgaben=@p7," _
                               & "UST=@p8," _
                               & "mwst=@p9," _
                               & "svag=@p10," _
                               & "barloehne=@p11," _
                               & "loehne=@p12," _
                               & "cash=@p13," _
                               & "ec=@p14," _
                               & "creditCard=@p14_1," _
                               & "cashCard=@p14_2," _
                               & "einlage=@14_3," _
                               & "kredit=@14_4, " _
                               & "konto=@14_5," _
                               & "anzahl_neukunden=@p20, " _
                               & " umsatz_serv_neukd=@p21," _
                               & " umsatz_prod_neukd=@p22," _
                               & " anzahl_serv_neukd=@p23," _
                               & " anzahl_prod_neukd=@p24," _
                               & " anzahl_laufkunden=@p30, " _
                               & " umsatz_serv_laufkd=@p31," _
                               & " umsatz_prod_laufkd=@p32," _
                               & " anzahl_serv_laufkd=@p33," _
                               & " anzahl_prod_laufkd=@p34," _
                               & " anzahl_stammkunden=@p40, " _
                               & " umsatz_serv_stammkd=@p41," _
                               & " umsatz_prod_stammkd=@p42," _
                               & " anzahl_serv_stammkd=@p43," _
                               & " anzahl_prod_stammkd=@p44," _
                               & " anzahl_kunden_total=@p50, " _
                               & " umsatz_serv_total=@p51," _
                               & " umsatz_prod_total=@p52," _
                               & " anzahl_serv_total=@p53," _
                               & " anzahl_prod_total=@p54" _
                               & " WHERE id=@p100")
            ' Same parameter sequence as insert, followed by the id.
            sess.AddParam("kassen_id", cashAccountID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("jahr", year, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("monat", month, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("coupon", coupon, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("couponSelling", couponSelling, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("discount", discount, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            sess.AddParam("ausgaben", expense, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("UST", vatIncome, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("mwst", vatExpense, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("svag", svag, DbType.Single, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            sess.AddParam("barloehne", saleryCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("loehne", saleries, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("cash", sumIncomeCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("ec", sumIncomeEC, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("creditCard", sumIncomeCreditCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("cashCard", sumIncomeCashCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("einlage", SumIncomeContribution, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("kredit", sumIncomeCredit, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("konto", sumIncomeBankTransfer, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' Customer group values follow in the same five-per-group order as the SET list.
            sess.AddParam("anzahl_neukunden", customerNew.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_serv_neukd", customerNew.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_prod_neukd", customerNew.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_serv_neukd", customerNew.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_prod_neukd", customerNew.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            sess.AddParam("anzahl_laufkunden", customerChance.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_serv_laufkd", customerChance.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_prod_laufkd", customerChance.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_serv_laufkd", customerChance.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_prod_laufkd", customerChance.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            sess.AddParam("anzahl_stammkunden", customerRegular.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_serv_stammkd", customerRegular.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_prod_stammkd", customerRegular.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_serv_stammkd", customerRegular.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_prod_stammkd", customerRegular.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            sess.AddParam("anzahl_kunden_total", customerTotal.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_serv_total", customerTotal.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("umsatz_prod_total", customerTotal.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_serv_total", customerTotal.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("anzahl_prod_total", customerTotal.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)


            ' Added last to line up with the WHERE placeholder at the end of the statement.
            sess.AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' The execute call is used for the UPDATE as well; its return value is not checked.
            sess.ExecuteSelect()

            '' Commit and clean up
            sess.FinishSelect()

        Catch ex As Exception
            ' Error text is kept and the row is left as before the failed command.
            hasError = True
            errMessage = ex.Message

            sess.AbortSelect()
        End Try

    End Sub

    ''' <summary>
    ''' Prüfungsroutine, ob ein Monatsabschluss eines
    ''' bestimmten Jahres/Monats existiert
    ''' </summary>
    Public Shared Function Exists(ByVal _year As Integer, ByVal _month As Integer) As Boolean
        ' Defaults to false, so a failed query also reports that no closing exists.
        Dim exist As Boolean = False

        ' Uses the shared session choice, so a connected session is honoured here too.
        Dim sess As CDbSession = _session

        Try

            '' Execute
            sess.PrepareSelect(String.Format("SELECT id FROM {0} WHERE jahr=@p1 AND monat=@p2", _tablename))
            sess.AddParam("jahr", _year, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("monat", _month, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

            ' Only the first returned id is checked.
            sess.ExecuteSelect()

            If sess.Read Then
                ' True only for a positive id; an id of 0 counts as not existing.
                exist = sess.Value("id", DbType.Int32) > 0
            End If

            sess.FinishSelect()

        Catch ex As Exception

            ' The exception is swallowed; only the abort is run, and false is returned.
            sess.AbortSelect()
        End Try

        Return exist
    End Function

    ''' <summary>
    ''' Monatliche Umsätze und Ausgaben ermitteln
    ''' </summary>
    Function Evaluation() As Boolean
        ' Set to false only when the month has no turnover; other paths leave it true.
        Dim _success As Boolean = True

        Try

            ' Shows the wait cursor for the whole computation; Finally restores it even after an
            ' error.
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

            ' Without a valid year and a month from 1 to 12 nothing is computed and no session is
            ' opened.
            If year > 0 AndAlso month > 0 AndAlso month <= 12 Then
                ' Points CIncomeValue and CExpenseData at this class's session so all their
                ' queries run inside the Begin/Finish below; they are disconnected again after
                ' Finish.
                CIncomeValue.ConnectToSession(_session)
                CExpenseData.ConnectToSession(_session)
                ' Starts the unit of work that Finish at the end of this branch completes.
                _session.Begin()
                ' Checks first whether the month has any ticket turnover; if not, nothing else is
                ' computed.
                If CIncomeValue.TicketValues(year, month, 0).value = 0 Then
                    hasError = True
                    ' The message names the month via MonthName together with the year.
                    errMessage = String.Format("Es gibt für den Monat {0} {1} keinen Umsatz.", MonthName(month), year)
                    _success = False
                Else
                    ' Datum definieren
                    Dim _first As New Date(year, month, 1)
                    ' Ends at 23:59:59 on the last day, so entries with a time of day on that day
                    ' are included. For a 30-day month the range ends on the 30th at 23:59:59.
                    Dim _last As New Date(year, month, Date.DaysInMonth(year, month), 23, 59, 59)
                    ' Liste der umsätze zunächst leeren
                    Dim monthlyList As New List(Of CMonthlyTurnover)
                    'Für jeden Mitarbeiter eine Umsatzzusammenstellung durchführen
                    Dim employeeList As List(Of CDbSessionObject) = CEmployeeData.retrieveValidOnDate(_first, _last, "")
                    Dim m As CEmployeeData
                    Dim monthData As CMonthlyTurnover

                    ' Each element is used as a CEmployeeData, so the list must hold only such
                    ' objects.
                    For Each m In employeeList
                        'daten erzeugen
                        monthData = New CMonthlyTurnover(m.id, year, month)

                        'Monatsumsätze ermitteln
                        monthData.Evaluation(m)

                        'Liste der Umsätze zuordnen
                        monthlyList.Add(monthData)

                        'Umsätze Kunden
                        customerNew.Add(monthData.customerNew)
                        ' Add accumulates into the existing group objects, so the totals only hold
                        ' this month's values if the groups were cleared before Evaluation.
                        customerChance.Add(monthData.customerChance)
                        ' Regular customers are accumulated the same way.
                        customerRegular.Add(monthData.customerRegular)
                        ' The total group is accumulated separately from the three groups, not
                        ' derived from them.
                        customerTotal.Add(monthData.customerTotal)

                        'Gehälter
                        saleries += monthData.bruttoBase
                    Next

                    'MwSt der Umsätze
                    vatIncome = CIncomeValue.GetVAT(year, month, cashAccountID)
                    'MwSt der Ausgaben
                    vatExpense = CExpenseData.GetVAT(year, month, cashAccountID)

                    'Arbeitgeberanteil SVAG
                    Dim svagPercentage As Integer = CInt(CConfiguration.SysGetProfile("EmployersContribution", ""))
                    ' A configured 0 falls back to 20, any other value is used as it is; for
                    ' example 18 stays 18.
                    svag = IIf(svagPercentage = 0, 20, svagPercentage)

                    'Einlage
                    SumIncomeContribution = CIncomeValue.GetIncomesByProductkind(New Date(year, month, 1), New Date(year, month, Date.DaysInMonth(year, month), 23, 59, 59), EProductKind.cashContribution, cashAccountID)

                    'Monatsumsätze bestimmen
                    Dim c As CIncomeValue.paymentAmount = CIncomeValue.GetIncomesByPayment(_first, _last, cashAccountID)

                    ' The contribution is counted in the cash total, so it is subtracted here. For
                    ' example, cash 5000 with contribution 300 gives 4700.
                    sumIncomeCash = CDec(c.cash - SumIncomeContribution)        'Einlage abziehen
                    ' The other payment types are taken over unchanged.
                    sumIncomeEC = c.ec
                    sumIncomeCredit = c.credit
                    sumIncomeCashCard = c.cashCard
                    sumIncomeCreditCard = c.creditCard
                    sumIncomeBankTransfer = c.bankTransfer
                    ' Coupon and discount come from the same payment breakdown.
                    coupon = c.coupon
                    discount = c.discount

                    'alle Ausgaben ohne Privatentnahmen
                    expense = CExpenseData.GetTimeSpanExpenses(_first, _last, cashAccountID)
                    'Barauszahlung der Löhne
                    saleryCash = CIncomeValue.retrieveSaleryPayedCash(_first, _last, cashAccountID)

                    'Umsatz Couponverkauf
                    couponSelling = CIncomeValue.GetIncomesByCategory(_first, _last, EProductKind.coupon, ECustomerType.all, 0)

                    ' Marks the closing as computed.
                    isEmpty = False
                End If

                ' Completes the unit of work for both the success and the no-turnover branch.
                _session.Finish()

                ' Lets CIncomeValue and CExpenseData go back to their own sessions for later
                ' callers.
                CIncomeValue.DisconnectFromSession()
                CExpenseData.DisconnectFromSession()


            End If



        Catch ex As Exception
            ' The user sees a message with month and year; the error is not placed in hasError or
            ' errMessage.
            MsgBox(String.Format("Die Zahlen des Monatsabschlusses {0}.{1} konnten nicht ermittelt werden. Bitte wenden Sie sich an den Support.", month, year))
        Finally
            ' Restores the normal cursor on every path.
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

        End Try
        ' False when the month had no turnover; the error text is then in errMessage.
        Return _success
    End Function

#End Region

End Class
