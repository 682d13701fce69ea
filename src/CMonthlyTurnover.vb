' Loads, stores and recomputes one employee's monthly turnover record in the monat table through a
' CDbSession. Every instance and every shared list function resolves the same session: a default
' one built once for the class, or whichever session ConnectToSession last stored, until
' DisconnectFromSession clears it. Reads run from the SELECT methods through readValues into
' readData, which copies each column into the scalar fields and the four CEvalData customer
' groups. Evaluation refills all figures from CIncomeValue queries, derives provision and base
' salary, then saves with insert when id is 0 or with update otherwise. Exceptions raised inside
' the database Try blocks are caught and reported through hasError and errMessage rather than
' rethrown.
Imports System.Data.OleDb
''' <summary>
''' One instance mirrors one row of monat, keyed by id and also identified by the employeeID, year
''' and month triple used in retrieveMonth.
''' </summary>
Public Class CMonthlyTurnover
    Inherits CDbSessionObject
    ''' <summary>
    ''' Default session, created once for the class with the argument "mitarbeiter"; _session falls
    ''' back to it whenever no session is connected.
    ''' </summary>
    Friend Shared __session As New CDbSession("mitarbeiter")
    ''' <summary>
    ''' Shared, so a connection set here switches every instance and every shared retrieve function
    ''' at once, not just one object.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Only the reference is stored; from now until DisconnectFromSession, all reads and writes of
    ''' this class go through sess.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    ''' <summary>
    ''' Resets to Nothing, which makes _session return the default __session again.
    ''' </summary>
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    ''' <summary>
    ''' Shared resolver used directly by the shared list functions; a connected session wins over
    ''' the default one.
    ''' </summary>
    Protected Overloads Shared ReadOnly Property _session As CDbSession
        Get
            If Not _connectedSession Is Nothing Then
                Return _connectedSession
            End If
            Return __session
        End Get
    End Property
    ''' <summary>
    ''' Instance methods go through this override, which returns the shared resolver, so instance
    ''' and shared code always hit the same session.
    ''' </summary>
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session
        End Get
    End Property

    ''' <summary>
    ''' The SQL strings below name the table literally as monat, so they do not follow this property
    ''' if it changes.
    ''' </summary>
    Protected Overloads Shared ReadOnly Property _tablename As String
        Get
            Return "monat"
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    Public employeeID As Integer
    Public year As Integer
    ''' <summary>
    ''' Byte, so values above 255 cannot be stored; first and last additionally need 1 to 12,
    ''' because the Date constructor throws ArgumentOutOfRangeException otherwise.
    ''' </summary>
    Public month As Byte
    Public bruttoBase As Decimal
    Public provision As Decimal
    Public coupon As Decimal
    Public discount As Decimal
    ''' <summary>
    ''' Takes the total group's sales as reported by CEvalData.totalSales(0) and adds the discount
    ''' field on top; the result is not stored in the table.
    ''' </summary>
    Public ReadOnly Property turnoverTotal As Decimal
        Get
            Return customerTotal.totalSales(0) + discount
        End Get
    End Property
    ''' <summary>
    ''' Needs valid year and month; after clear both are 0, and building the Date would throw.
    ''' </summary>
    Public ReadOnly Property first As Date
        Get
            Return New Date(year, month, 1)
        End Get
    End Property
    ''' <summary>
    ''' Day part comes from Date.DaysInMonth, e.g. month 2 in a leap year gives day 29 and in other
    ''' years day 28; Evaluation passes first and last as the range for the overall turnover.
    ''' </summary>
    Public ReadOnly Property last As Date
        Get
            Return New Date(year, month, Date.DaysInMonth(year, month))
        End Get
    End Property


    ''' <summary>
    ''' Four groups of the same shape, each holding a customer count, service and product counts,
    ''' and service and product sales. Evaluation fills customerTotal from its own ECustomerType.all
    ''' queries rather than by summing the other three.
    ''' </summary>
    Public customerNew As New CEvalData
    Public customerChance As New CEvalData
    Public customerRegular As New CEvalData
    Public customerTotal As New CEvalData

    ''' <summary>
    ''' True after clear and set to False only by readData, so it tells callers whether a database
    ''' row was actually loaded.
    ''' </summary>
    Friend isEmpty As Boolean
    Public Sub New()
        Me.clear()

    End Sub
    ''' <summary>
    ''' Loads by primary key through the inherited retrieve; clear runs first so fields not read
    ''' keep their reset values.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        Me.clear()
        Me.id = _id
        Me.retrieve()
    End Sub
    ''' <summary>
    ''' Loads by employee, year and month. If no row matches, the three keys stay set, the other
    ''' figures stay zero and isEmpty stays True, so a later Evaluation can fill and save the month.
    ''' </summary>
    Public Sub New(ByVal _employeeId As Integer, ByVal _year As Integer, ByVal _month As Integer)
        Me.clear()
        Me.employeeID = _employeeId
        Me.year = _year
        Me.month = _month
        Me.retrieveMonth()
    End Sub
    ''' <summary>
    ''' id is not touched here, so clearing an object loaded from the database keeps its key, and
    ''' Evaluation will still choose update for it.
    ''' </summary>
    Public Overrides Sub clear()
        Me.employeeID = 0
        Me.year = 0
        Me.month = 0
        Me.customerChance.clear()
        Me.customerNew.clear()
        Me.customerRegular.clear()
        Me.customerTotal.clear()
        Me.bruttoBase = 0.0
        Me.provision = 0.0
        Me.coupon = 0
        Me.discount = 0
        Me.isEmpty = True
        Me.hasError = False
    End Sub
    ''' <summary>
    ''' Writes the current fields as a new row and then takes the new key into id; on failure id is
    ''' left as it was.
    ''' </summary>
    Public Sub insert()
        Me.hasError = False
        With session
            Try
                ' Values are matched to placeholders in the order the AddParam calls are made, so
                ' any column added here needs its AddParam at the same position, and the column
                ' and value lists must stay the same length (27 each).
                .PrepareSelect("INSERT INTO [monat] (mitarbeiter_id, jahr, monat, brutto_basis, provision, coupon, discount, " & _
                                "anzahl_neukunden,umsatz_serv_neukd,umsatz_prod_neukd,anzahl_serv_neukd,anzahl_prod_neukd, " & _
                                "anzahl_laufkunden,umsatz_serv_laufkd,umsatz_prod_laufkd,anzahl_serv_laufkd,anzahl_prod_laufkd, " & _
                                "anzahl_stammkunden,umsatz_serv_stammkd,umsatz_prod_stammkd,anzahl_serv_stammkd,anzahl_prod_stammkd, " & _
                                "anzahl_kunden_total,umsatz_serv_total,umsatz_prod_total,anzahl_serv_total,anzahl_prod_total" & _
                                " ) Values (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17" & _
                                 ",@p18,@p19,@p20,@p21,@p22,@p23,@p24,@p25,@p26,@p27)")
                ' Year is bound as Int16 and month as Byte; amounts as Currency; counts as Int32.
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("jahr", Me.year, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("monat", Me.month, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("brutto_basis", Me.bruttoBase, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("provision", Me.provision, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("coupon", Me.coupon, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("discount", Me.discount, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_neukunden", Me.customerNew.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_serv_neukd", Me.customerNew.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_prod_neukd", Me.customerNew.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_serv_neukd", Me.customerNew.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_prod_neukd", Me.customerNew.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_laufkunden", Me.customerChance.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_serv_laufkd", Me.customerChance.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_prod_laufkd", Me.customerChance.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_serv_laufkd", Me.customerChance.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_prod_laufkd", Me.customerChance.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_stammkunden", Me.customerRegular.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_serv_stammkd", Me.customerRegular.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_prod_stammkd", Me.customerRegular.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_serv_stammkd", Me.customerRegular.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_prod_stammkd", Me.customerRegular.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_kunden_total", Me.customerTotal.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_serv_total", Me.customerTotal.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_prod_total", Me.customerTotal.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_serv_total", Me.customerTotal.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_prod_total", Me.customerTotal.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' ExecuteSelect is used for the INSERT too; its return value is ignored here.
                .ExecuteSelect()
                ' Must run before FinishSelect, while the session still holds the statement that
                ' inserted the row.
                Me.id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                Me.hasError = True
                Me.errMessage = ex.Message
                .AbortSelect()
            End Try

        End With
    End Sub
    ''' <summary>
    ''' Looks up the row for the current employeeID, year and month; the three fields must be set
    ''' before the call.
    ''' </summary>
    Public Sub retrieveMonth()
        Me.hasError = False
        With session
            Try
                .PrepareSelect("SELECT * FROM monat WHERE mitarbeiter_id=@p1 AND jahr=@p2 AND monat=@p3")
                .AddParam("id", Me.employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("jahr", Me.year, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("monat", Me.month, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Only the first matching row is read; further rows for the same triple are
                ' ignored. With no row the object keeps its previous values.
                If .ExecuteSelect() Then
                    If .Read() Then
                        readValues(session, Me)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                Me.hasError = True
                Me.errMessage = ex.Message
                .AbortSelect()
            End Try

        End With
    End Sub
    ''' <summary>
    ''' Reads the current row of sess column by column into this object; the caller must have
    ''' positioned the reader with Read first. Counts go into the CEvalData groups, sums into the
    ''' scalar fields and groups.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            Me.id = .Value("id", DbType.Int32)
            Me.employeeID = .Value("mitarbeiter_id", DbType.Int32)
            Me.year = .Value("jahr", DbType.Int16)
            Me.month = .Value("monat", DbType.Byte)
            Me.bruttoBase = .Value("brutto_basis", DbType.Currency)
            Me.provision = .Value("provision", DbType.Currency)
            Me.coupon = .Value("coupon", DbType.Currency)
            Me.discount = .Value("discount", DbType.Currency)
            Me.customerNew.customerAmount = .Value("anzahl_neukunden", DbType.Int32)
            Me.customerNew.serviceSales = .Value("umsatz_serv_neukd", DbType.Currency)
            Me.customerNew.productSales = .Value("umsatz_prod_neukd", DbType.Currency)
            Me.customerNew.serviceAmount = .Value("anzahl_serv_neukd", DbType.Int32)
            Me.customerNew.productAmount = .Value("anzahl_prod_neukd", DbType.Int32)
            Me.customerChance.customerAmount = .Value("anzahl_laufkunden", DbType.Int32)
            Me.customerChance.serviceSales = .Value("umsatz_serv_laufkd", DbType.Currency)
            Me.customerChance.productSales = .Value("umsatz_prod_laufkd", DbType.Currency)
            Me.customerChance.serviceAmount = .Value("anzahl_serv_laufkd", DbType.Int32)
            Me.customerChance.productAmount = .Value("anzahl_prod_laufkd", DbType.Int32)
            Me.customerRegular.customerAmount = .Value("anzahl_stammkunden", DbType.Int32)
            Me.customerRegular.serviceSales = .Value("umsatz_serv_stammkd", DbType.Currency)
            Me.customerRegular.productSales = .Value("umsatz_prod_stammkd", DbType.Currency)
            Me.customerRegular.serviceAmount = .Value("anzahl_serv_stammkd", DbType.Int32)
            Me.customerRegular.productAmount = .Value("anzahl_prod_stammkd", DbType.Int32)
            Me.customerTotal.customerAmount = .Value("anzahl_kunden_total", DbType.Int32)
            Me.customerTotal.serviceSales = .Value("umsatz_serv_total", DbType.Currency)
            Me.customerTotal.productSales = .Value("umsatz_prod_total", DbType.Currency)
            Me.customerTotal.serviceAmount = .Value("anzahl_serv_total", DbType.Int32)
            Me.customerTotal.productAmount = .Value("anzahl_prod_total", DbType.Int32)
            ' Marks the object as backed by a database row.
            Me.isEmpty = False


        End With
    End Sub
    ''' <summary>
    ''' Common entry point for all readers, so each SELECT path uses the same column mapping in
    ''' readData.
    ''' </summary>
    Private Overloads Shared Sub readValues(ByRef sess As CDbSession, ByRef v As CMonthlyTurnover)
        v.readData(sess)
    End Sub

    ''' <summary>
    ''' Returns every row of monat. The result is Nothing when ExecuteSelect reports failure or an
    ''' exception occurs, and an empty list when the query runs but finds no rows.
    ''' </summary>
    Public Overloads Shared Function retrieveList() As List(Of CMonthlyTurnover)
        Dim list As List(Of CMonthlyTurnover) = Nothing
        ' Shared error flags, unlike the instance hasError used by the instance methods; callers
        ' of the list functions must check these.
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM monat ")
                If .ExecuteSelect Then
                    list = New List(Of CMonthlyTurnover)
                    Dim v As CMonthlyTurnover
                    ' Each row gets a fresh object so the list entries do not share state.
                    While .Read()
                        v = New CMonthlyTurnover
                        readValues(_session, v)
                        list.Add(v)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                _errMessage = ex.Message
                _hasError = True
                .AbortSelect()
            End Try
        End With
        Return list
    End Function
    ''' <summary>
    ''' Returns all months stored for one employee in one year; the same Nothing versus empty list
    ''' rules apply as in the unfiltered version.
    ''' </summary>
    Public Overloads Shared Function retrieveList(ByVal _employeeID As Integer, ByVal _year As Integer) As List(Of CMonthlyTurnover)
        Dim list As List(Of CMonthlyTurnover) = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM monat WHERE mitarbeiter_id=@p1 AND jahr=@p2")
                .AddParam("mitarbeiter_id", _employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("jahr", _year, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    list = New List(Of CMonthlyTurnover)
                    Dim v As CMonthlyTurnover
                    While .Read()
                        v = New CMonthlyTurnover
                        readValues(_session, v)
                        list.Add(v)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                _errMessage = ex.Message
                _hasError = True
                .AbortSelect()
            End Try
        End With
        Return list
    End Function
    ''' <summary>
    ''' Returns all employees' rows for one month of one year; same result rules as retrieveList.
    ''' </summary>
    Public Overloads Shared Function retrieveListByMonth(ByVal _year As Integer, ByVal _month As Integer) As List(Of CMonthlyTurnover)
        Dim list As List(Of CMonthlyTurnover) = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM monat WHERE jahr=@p1 AND monat=@p2")
                .AddParam("jahr", _year, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("monat", _month, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    list = New List(Of CMonthlyTurnover)
                    Dim v As CMonthlyTurnover
                    While .Read()
                        v = New CMonthlyTurnover
                        readValues(_session, v)
                        list.Add(v)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                _errMessage = ex.Message
                _hasError = True
                .AbortSelect()
            End Try
        End With
        Return list
    End Function

    ''' <summary>
    ''' Overwrites every column of the row whose key is id, including employeeID, year and month,
    ''' with the current field values. An id that matches no row changes nothing and raises no error
    ''' here.
    ''' </summary>
    Public Sub update()
        Me.hasError = False
        With session
            Try
                ' Placeholder numbers are not in sequence (@p20 follows @p7, and @p13 is in the
                ' WHERE clause); because binding follows the AddParam order, the id added last
                ' lands in WHERE id.
                .PrepareSelect("UPDATE monat SET mitarbeiter_id=@p1, jahr=@p2, monat=@p3, brutto_basis=@p4, provision=@p5, coupon=@p6, discount=@p7," & _
                    " anzahl_neukunden=@p20, " & _
                    " umsatz_serv_neukd=@p21, umsatz_prod_neukd=@p22, anzahl_serv_neukd=@p23, anzahl_prod_neukd=@p24," & _
                    " anzahl_laufkunden=@p30, " & _
                    " umsatz_serv_laufkd=@p31, umsatz_prod_laufkd=@p32, anzahl_serv_laufkd=@p33, anzahl_prod_laufkd=@p34," & _
                    " anzahl_stammkunden=@p40, " & _
                    " umsatz_serv_stammkd=@p41, umsatz_prod_stammkd=@p42, anzahl_serv_stammkd=@p43, anzahl_prod_stammkd=@p44," & _
                    " anzahl_kunden_total=@p50, " & _
                    " umsatz_serv_total=@p51, umsatz_prod_total=@p52, anzahl_serv_total=@p53, anzahl_prod_total=@p54" & _
                    " WHERE id=@p13")
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("jahr", Me.year, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("monat", Me.month, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("brutto_basis", Me.bruttoBase, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("provision", Me.provision, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("coupon", Me.coupon, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("discount", Me.discount, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_neukunden", Me.customerNew.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_serv_neukd", Me.customerNew.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_prod_neukd", Me.customerNew.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_serv_neukd", Me.customerNew.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_prod_neukd", Me.customerNew.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_laufkunden", Me.customerChance.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_serv_laufkd", Me.customerChance.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_prod_laufkd", Me.customerChance.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_serv_laufkd", Me.customerChance.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_prod_laufkd", Me.customerChance.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_stammkunden", Me.customerRegular.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_serv_stammkd", Me.customerRegular.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_prod_stammkd", Me.customerRegular.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_serv_stammkd", Me.customerRegular.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_prod_stammkd", Me.customerRegular.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_kunden_total", Me.customerTotal.customerAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_serv_total", Me.customerTotal.serviceSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("umsatz_prod_total", Me.customerTotal.productSales, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_serv_total", Me.customerTotal.serviceAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl_prod_total", Me.customerTotal.productAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Must stay the last parameter, as it feeds the WHERE placeholder at the end of
                ' the statement.
                .AddParam("id", Me.id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                Me.hasError = True
                Me.errMessage = ex.Message
                .AbortSelect()
            End Try

        End With
    End Sub
    ''' <summary>
    ''' Removes the rows for every year and month of this object's employeeID, not just the current
    ''' month. Returns False and sets hasError when an exception occurs; otherwise True.
    ''' </summary>
    Public Function deleteAllOfEmployee() As Boolean
        deleteAllOfEmployee = True
        Me.hasError = False
        With session
            Try
                .PrepareSelect("DELETE FROM monat WHERE mitarbeiter_id=@p1")
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                Me.hasError = True
                Me.errMessage = ex.Message
                deleteAllOfEmployee = False
            End Try
        End With
    End Function
    ''' <summary>
    ''' Recomputes the month from income data and saves it. Returns False only when the month has no
    ''' ticket turnover; after a save it returns True even if insert or update set hasError, so
    ''' callers must check hasError too.
    ''' </summary>
    Public Overloads Function Evaluation(Optional ByRef _employeeData As CEmployeeData = Nothing) As Boolean
        Evaluation = True
        ' The parameter is ByRef, so a CEmployeeData built here for employeeID is handed back to
        ' the caller and can be reused for later months.
        If _employeeData Is Nothing Then
            _employeeData = New CEmployeeData(Me.employeeID)
        End If
        ' CIncomeValue's shared session is opened once for all the queries below and finished on
        ' both normal exit paths.
        CIncomeValue._session.Begin()

        ' umsatz bestimmen
        If CIncomeValue.TicketValues(year, month, 0).value = 0 Then
            ' A zero ticket total for the month stops the evaluation before any figure is changed;
            ' nothing is saved, and the message names the month via MonthName.
            hasError = True
            errMessage = String.Format("Es gibt für den Monat {0} {1} keinen Umsatz.", MonthName(month, False), year)
            CIncomeValue._session.Finish()
            Return False
        End If
        ' Each group needs five queries: customer count, then article and service counts, then
        ' article and service incomes, all filtered by employee, year, month and customer type.
        customerTotal.customerAmount = CIncomeValue.GetAmountCustomers(Me.employeeID, year, month, ECustomerType.all, 0)
        customerTotal.productAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, year, month, EProductKind.article, ECustomerType.all, 0)
        customerTotal.serviceAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, year, month, EProductKind.service, ECustomerType.all, 0)
        customerTotal.productSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, year, month, EProductKind.article, ECustomerType.all, 0)
        customerTotal.serviceSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, year, month, EProductKind.service, ECustomerType.all, 0)
        ' neukunden
        customerNew.customerAmount = CIncomeValue.GetAmountCustomers(Me.employeeID, year, month, ECustomerType.newCustomer, 0)
        customerNew.productAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, year, month, EProductKind.article, ECustomerType.newCustomer, 0)
        customerNew.serviceAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, year, month, EProductKind.service, ECustomerType.newCustomer, 0)
        customerNew.productSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, year, month, EProductKind.article, ECustomerType.newCustomer, 0)
        customerNew.serviceSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, year, month, EProductKind.service, ECustomerType.newCustomer, 0)
        ' laufkunden
        customerChance.customerAmount = CIncomeValue.GetAmountCustomers(Me.employeeID, year, month, ECustomerType.chanceCustomer, 0)
        customerChance.productAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, year, month, EProductKind.article, ECustomerType.chanceCustomer, 0)
        customerChance.serviceAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, year, month, EProductKind.service, ECustomerType.chanceCustomer, 0)
        customerChance.productSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, year, month, EProductKind.article, ECustomerType.chanceCustomer, 0)
        customerChance.serviceSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, year, month, EProductKind.service, ECustomerType.chanceCustomer, 0)
        ' stammkunden
        customerRegular.customerAmount = CIncomeValue.GetAmountCustomers(Me.employeeID, year, month, ECustomerType.regularCustomer, 0)
        customerRegular.productAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, year, month, EProductKind.article, ECustomerType.regularCustomer, 0)
        customerRegular.serviceAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, year, month, EProductKind.service, ECustomerType.regularCustomer, 0)
        customerRegular.productSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, year, month, EProductKind.article, ECustomerType.regularCustomer, 0)
        customerRegular.serviceSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, year, month, EProductKind.service, ECustomerType.regularCustomer, 0)
        ' coupons
        coupon = CIncomeValue.GetIncomesByCategory(Me.employeeID, year, month, EProductKind.coupon, ECustomerType.all, 0)
        ' discounts
        discount = CIncomeValue.GetIncomesByCategory(Me.employeeID, year, month, EProductKind.discount, ECustomerType.all, 0)

        ' Turnover over the full calendar month from first to last; it goes into the provision
        ' calculation alongside the service and product sales.
        Dim overallTurnover As Decimal
        overallTurnover = CIncomeValue.retrieveTurnoverMA(first, last, Me.employeeID, 0)

        ' Discount is added to the service sales before the provision is calculated; e.g. service
        ' sales of 1000 and a discount of -50 would pass 950, while product sales pass unchanged.
        provision = CProvisionData.CalculateProvision(Me.employeeID, customerTotal.serviceSales + discount, customerTotal.productSales, overallTurnover, _
                                                       _employeeData.provisionModel)

        ' Finished before the base salary step, so CalcBaseSalery does not run inside the
        ' CIncomeValue session.
        CIncomeValue._session.Finish()

        ' Base salary is 0 only when both conditions hold (percentage-only provision model and
        ' salary model 2); in every other case it comes from CalcBaseSalery for this year and
        ' month.
        If _employeeData.provisionModel = CEmployeeData.ProvisionModelValue.OnlyPercentageProvision And _employeeData.saleryModel = 2 Then
            bruttoBase = 0
        Else
            bruttoBase = _employeeData.CalcBaseSalery(Me.year, Me.month)
        End If
        ' id 0 means the row has never been stored, so a month loaded by retrieveMonth is updated
        ' in place instead of being inserted twice.
        If id = 0 Then
            insert()
        Else
            update()
        End If
    End Function
End Class
