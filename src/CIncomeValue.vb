Imports System.Data.OleDb

''' <summary>
''' One receipt (Kassenbon) of the cash register: the header row in table kassenbon. Its lines are
''' CIncomePositionValue rows, its VAT split CIncomeVAT rows, and every stored receipt gets a
''' ReceiptIO row (and a TSE signature when a TSE is present).
''' </summary>
<ExportInfo("datum", "", "")> _
Public Class CIncomeValue
    Inherits CDbSessionObject

    ''' <summary>
    ''' Payment kinds, with the ids of the zahlungsart lookup table the register offers.
    ''' </summary>
    Public Enum ECashKindConst
        ''' <summary>
        ''' Stored as zahlungsart (AddHeaderParams casts it to Byte). No member has the value 0,
        ''' which the statistics use to recognise receipts without a payment kind; changeCashEc acts
        ''' only on CASH and EC.
        ''' </summary>
        CASH = 1
        EC = 2
        CREDITCARD = 4
        CASHCARD = 5
        CASH_AND_EC = 6
        BANK_TRANSFER = 7
        DIRECT_DEBIT = 8
    End Enum

    Public Enum ECashType
        bar
    End Enum

    ''' <summary>
    ''' A sum with its count, optionally per product group.
    ''' </summary>
    Public Class CIncomeStat
        ''' <summary>
        ''' Filled by QueryStat from the columns sval (value) and cval (count), and by
        ''' retrieveArtServGroupTops also from pgroup; everything stays 0 or empty when a query
        ''' finds no row or fails.
        ''' </summary>
        Public value As Decimal
        Public count As Integer
        Public productGroup As String = ""
    End Class

    ''' <summary>
    ''' Receipt totals of a period, split by payment kind.
    ''' </summary>
    Public Class paymentAmount
        ''' <summary>
        ''' Filled by GetIncomesByPayment with one SUM per kassenbon column, over every receipt of
        ''' the period, so a cancelled sale and its negative receipt in the same period add up to
        ''' zero.
        ''' </summary>
        Public cash As Decimal
        Public ec As Decimal
        Public credit As Decimal
        Public cashCard As Decimal
        Public creditCard As Decimal
        Public bankTransfer As Decimal
        Public coupon As Decimal
        Public discount As Decimal
        Public all As Decimal
    End Class

    ''' <summary>
    ''' The class's own session. It is shared, so every receipt object and every shared query of
    ''' this class use this one session object unless another is connected.
    ''' </summary>
    Public Shared __session As CDbSession = New CDbSession("rechnung")

    ''' <summary>
    ''' While set, every instance and shared method of this class runs on it instead of __session.
    ''' Being shared, it affects all callers until DisconnectFromSession sets it back to Nothing.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing

    ''' <summary>
    ''' insertWithPositions uses the same connect and disconnect pattern on the position, VAT and
    ''' ReceiptIO classes, so their statements run on this class's session.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' A connected session replaces the class's own "rechnung" session for every query until
    ''' DisconnectFromSession.
    ''' </summary>
    Public Shared ReadOnly Property _session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            End If
            Return __session
        End Get
    End Property

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            ' Instance methods go through the shared property, so a connected session also takes
            ' over insert, update and the lazy reads of positions, VAT rows and the transaction
            ' number.
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "kassenbon"
        End Get
    End Property

    ''' <summary>
    ''' Declares the two columns that refer to other tables: kassen_id refers to kasse.id and
    ''' mitarbeiter_id to mitarbeiter.id.
    ''' </summary>
    Public Overrides Function GetForeignKeys() As List(Of CDbSessionObject.ForeignKey)
        Dim keys As New List(Of CDbSessionObject.ForeignKey)
        keys.Add(New ForeignKey("kassen_id", "kasse", "id"))
        keys.Add(New ForeignKey("mitarbeiter_id", "mitarbeiter", "id"))
        Return keys
    End Function

#Region "persistent attributes"
    ''' <summary>
    ''' Receipt number: insert assigns the next one when it is empty, and AddHeaderParams stores at
    ''' most 20 characters of it.
    ''' </summary>
    Public Property Beleg As String
    Public Property IncomeDate As Date
    ''' <summary>
    ''' Only hours, minutes and seconds are stored (column uhrzeit).
    ''' </summary>
    Public Property IncomeTime As TimeSpan
    Public Property CustomerId As Integer
    Public Property CustomerName As String
    Public Property Sex As Integer
    Public Property Street As String
    Public Property Addresse As String
    ''' <summary>
    ''' Stored as kundentyp and filtered with ECustomerType by the statistics.
    ''' </summary>
    Public Property CustomerState As Byte
    Public Property EmployeeId As Integer
    Public Property CashAccountId As Integer
    Public Property CashKind As ECashKindConst
    ''' <summary>
    ''' Gross total of the receipt; negativeCloneForStorno negates it, and changeCashEc refuses any
    ''' receipt where it is below zero.
    ''' </summary>
    Public Property Sum As Decimal
    Public Property byCash As Decimal
    Public Property byEC As Decimal
    Public Property byCashCard As Decimal
    Public Property byCreditCard As Decimal
    Public Property byBankTransferOrDebit As Decimal
    ''' <summary>
    ''' Amount handed over by the customer; swapCashEc sets it to the amount paid in the new kind.
    ''' </summary>
    Public Property Given As Decimal
    Public Property Credit As Decimal
    Public Property Coupon As Decimal
    Public Property Discount As Decimal
    Public Property bonusCredits As Integer
    Public Property ServiceVol As Decimal
    Public Property TakeHomeVol As Decimal
    Public Property ServiceCount As Integer
    Public Property TakeHomeCount As Integer
    Public Property payed As Boolean
    ''' <summary>
    ''' Set on a cancelled receipt and on the negative receipt that cancels it.
    ''' </summary>
    Public Property storno As Boolean
    Public Property iban As String
    Public Property CouponSelling As Decimal
#End Region

    ''' <summary>
    ''' Not stored: a cash deposit from the bank leaves the running turnover of the receipt journal
    ''' unchanged (CReceiptIO).
    ''' </summary>
    Public Property IsTransferFromBank As Boolean

    ''' <summary>
    ''' Cache behind positionList; Nothing means not read yet. A stored receipt reads its positions
    ''' on first access; for a new receipt it stays Nothing until the copy constructor,
    ''' negativeCloneForStorno or insertWithPositions sets it.
    ''' </summary>
    Private plist As List(Of CDbSessionObject)
    ''' <summary>
    ''' Cache behind vatList, dropped by clear and readData; insertWithPositions fills it from the
    ''' positions before storing, which also decides the VAT value AddHeaderParams writes.
    ''' </summary>
    Private _vatList As List(Of CIncomeVAT)
    ''' <summary>
    ''' Value of txnNumber, valid once _txnRead is True.
    ''' </summary>
    Private _txnNumber As Decimal
    ''' <summary>
    ''' enthaltene_mwst_abs as read, so that update need not read the VAT rows.
    ''' </summary>
    Private storedVatSum As Decimal
    ''' <summary>
    ''' True once txnNumber has tried to read, whether or not a row was found; readData, clear and a
    ''' successful insertWithPositions set it back so the number is read again.
    ''' </summary>
    Private _txnRead As Boolean
    ''' <summary>
    ''' The receipt a payment-change copy was made from (New(CIncomeValue)).
    ''' </summary>
    Private _source As CIncomeValue

    Public Sub New()
        clear()
    End Sub

    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Copy for booking the same sale again (change of payment kind): a new receipt without id and
    ''' number, not cancelled, with copies of the positions. Date and time are set when it is stored.
    ''' </summary>
    Public Sub New(ByVal income As CIncomeValue)
        ' Cleared first, so id, Beleg, date, time and storno keep their empty defaults; storing
        ' the copy then assigns a new number and the current time in insert.
        clear()
        ' Kept so that changeCashEc can check whether the original was cancelled and can look up
        ' the original's ReceiptIO row.
        _source = income
        With income
            CustomerId = .CustomerId
            CustomerName = .CustomerName
            Sex = .Sex
            Street = .Street
            Addresse = .Addresse
            CustomerState = .CustomerState
            EmployeeId = .EmployeeId
            CashAccountId = .CashAccountId
            CashKind = .CashKind
            Sum = .Sum
            byCash = .byCash
            byEC = .byEC
            byCashCard = .byCashCard
            byCreditCard = .byCreditCard
            byBankTransferOrDebit = .byBankTransferOrDebit
            Given = .Given
            Credit = .Credit
            Coupon = .Coupon
            Discount = .Discount
            bonusCredits = .bonusCredits
            ServiceVol = .ServiceVol
            TakeHomeVol = .TakeHomeVol
            ServiceCount = .ServiceCount
            TakeHomeCount = .TakeHomeCount
            payed = .payed
            iban = .iban
            CouponSelling = .CouponSelling
        End With
        ' The copy gets a new list of new CIncomePositionValue objects built from the original's,
        ' so storing it sets IncomeId and PositionNo on these objects and not on the original's.
        ' When the original has no positions, the copy still gets an empty list rather than
        ' Nothing.
        plist = New List(Of CDbSessionObject)
        If income.positionList IsNot Nothing Then
            For Each p As CIncomePositionValue In income.positionList
                plist.Add(New CIncomePositionValue(p))
            Next
        End If
    End Sub

    ''' <summary>
    ''' payed starts True and CashKind CASH, so a receipt left at its defaults counts as paid in
    ''' cash. The lazy caches plist, _vatList and _txnRead are reset so that nothing read for a
    ''' former receipt is reused.
    ''' </summary>
    Public Overrides Sub clear()
        Beleg = ""
        ' Nothing gives IncomeDate.Ticks of 0, which insert takes as the signal to book with the
        ' current date and time.
        IncomeDate = Nothing
        IncomeTime = TimeSpan.Zero
        CustomerId = 0
        CustomerName = ""
        Sex = 0
        Street = ""
        Addresse = ""
        CustomerState = 0
        EmployeeId = 0
        CashAccountId = 0
        CashKind = ECashKindConst.CASH
        Sum = 0D
        byCash = 0D
        byEC = 0D
        byCashCard = 0D
        byCreditCard = 0D
        byBankTransferOrDebit = 0D
        Given = 0D
        Credit = 0D
        Coupon = 0D
        Discount = 0D
        bonusCredits = 0
        ServiceVol = 0D
        TakeHomeVol = 0D
        ServiceCount = 0
        TakeHomeCount = 0
        payed = True
        storno = False
        iban = ""
        CouponSelling = 0D
        storedVatSum = 0D
        IsTransferFromBank = False
        plist = Nothing
        _vatList = Nothing
        _txnRead = False
        hasError = False
        errMessage = ""
    End Sub

    Public Sub SetCustomerName(ByVal firstName As String, ByVal lastName As String)
        ' Trim removes the separating space when one part is empty, e.g. firstName "" and lastName
        ' "X" give "X" rather than " X"; the result is cut to 50 characters, the same limit
        ' AddHeaderParams applies.
        CustomerName = Left(Trim(String.Format("{0} {1}", firstName, lastName)), 50)
    End Sub

#Region "positions and VAT"

    ''' <summary>
    ''' The positions (CIncomePositionValue) of the receipt, read on first access.
    ''' </summary>
    Public ReadOnly Property positionList() As List(Of CDbSessionObject)
        Get
            ' Only a stored receipt (id > 0) reads its positions. The result stays cached until
            ' clear or readData, so positions stored elsewhere afterwards are not seen by this
            ' object.
            If plist Is Nothing AndAlso id > 0 Then
                plist = CIncomePositionValue.retrieveListGeneric(id)
            End If
            Return plist
        End Get
    End Property

    Public ReadOnly Property positionListData() As List(Of CIncomePositionValue)
        Get
            ' Builds a new list on every call by casting each element. Adding to or removing from
            ' that list does not change plist, but its elements are the same position objects.
            If positionList Is Nothing Then Return Nothing
            Return positionList.Cast(Of CIncomePositionValue)().ToList()
        End Get
    End Property

    ''' <summary>
    ''' The VAT rows of a stored receipt; for one not yet stored, the split of its positions.
    ''' </summary>
    Public ReadOnly Property vatList() As List(Of CIncomeVAT)
        Get
            If _vatList Is Nothing Then
                ' The id is tested before plist, so a stored receipt always takes its VAT rows
                ' from the database even if its positions were changed in memory.
                If id > 0 Then
                    _vatList = CIncomeVAT.retrieveList(id)
                ElseIf plist IsNot Nothing Then
                    _vatList = CIncomeVAT.collectVAT(plist)
                End If
            End If
            Return _vatList
        End Get
    End Property

    Public ReadOnly Property vatSum() As Decimal
        Get
            ' Reading vatList here may trigger its lazy read or derivation. Each call adds up the
            ' cached rows again, e.g. rows of 3.19 and 0.70 give 3.89.
            Dim ret As Decimal = 0D
            If vatList IsNot Nothing Then
                For Each v In vatList
                    ret += v.vat_value
                Next
            End If
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Gross sum of the positions at the given VAT rate, e.g. 19 or 7.
    ''' </summary>
    Public Function sumOfVatSet(ByVal vatset As Decimal) As Decimal
        ' The rate is compared exactly as a Decimal, so 19 and 19.0 match, while 19.5 matches only
        ' itself; positions come through positionList and may be read from the database first.
        Dim ret As Decimal = 0D
        If positionList IsNot Nothing Then
            For Each p As CIncomePositionValue In positionList
                If p.Vat = vatset Then ret += p.Sum
            Next
        End If
        Return ret
    End Function

    ''' <summary>
    ''' TSE transaction number from the receipt's ReceiptIO row.
    ''' </summary>
    Public ReadOnly Property txnNumber() As Decimal
        Get
            ' _txnRead is set before the query runs, so a failed or empty read is not retried, and
            ' the property keeps returning the cached number, which is 0 for a fresh object.
            If Not _txnRead AndAlso id > 0 Then
                _txnRead = True
                With _session
                    Try
                        .PrepareSelect("SELECT transactionNumber FROM ReceiptIO WHERE incomeId=@p1")
                        .AddParam("incomeId", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                        ' Only the first ReceiptIO row found for this receipt is read.
                        If .ExecuteSelect() AndAlso .Read() Then _txnNumber = CDec(.Value("transactionNumber", DbType.Decimal))
                        .FinishSelect()
                    Catch ex As Exception
                        ' The exception ends the read without touching hasError, so a failed
                        ' lookup looks the same as a missing number.
                        .AbortSelect()
                    End Try
                End With
            End If
            Return _txnNumber
        End Get
    End Property

    Public Function checkForCouponsAndGetPositions() As List(Of CIncomePositionValue)
        Return positionsOfKind(EProductKind.coupon)
    End Function

    Public Function checkForSoldCouponsAndGetPositions() As List(Of CIncomePositionValue)
        Return positionsOfKind(EProductKind.couponSelling)
    End Function

    ''' <summary>
    ''' Filters the positions by ProductKind; a receipt without positions yields an empty list,
    ''' never Nothing.
    ''' </summary>
    Private Function positionsOfKind(ByVal kind As EProductKind) As List(Of CIncomePositionValue)
        Dim ret As New List(Of CIncomePositionValue)
        If positionList IsNot Nothing Then
            For Each p As CIncomePositionValue In positionList
                If p.ProductKind = kind Then ret.Add(p)
            Next
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Sum and amount of this receipt's positions of one kind.
    ''' </summary>
    Public Function retrievePosNumbers(ByVal kind As EProductKind, ByVal cashAccountId As Integer) As CIncomeStat
        ' Runs on the database rather than on the cached positions, so it reflects only what is
        ' stored under this id. The parameters bind by position to @p1 and @p2.
        Dim ret As New CIncomeStat
        With _session
            Try
                .PrepareSelect("SELECT SUM(summe) AS sval, SUM(anzahl) AS cval FROM [position] WHERE (id_kassenbon=@p1) AND (produktart=@p2)")
                .AddParam("id_kassenbon", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktart", kind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() AndAlso .Read() Then
                    ret.value = CDec(.Value("sval", DbType.Currency))
                    ret.count = CInt(.Value("cval", DbType.Int32))
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
        Return ret
    End Function

#End Region

#Region "storing"

    Public Sub insert()
        ' Reset here so that insertWithPositions can test hasError straight after calling insert.
        hasError = False
        With session
            Try
                ' A receipt without number gets the next one; without date it is booked now.
                If Beleg = "" Then Beleg = CInvoiceUID.Create().NewBelegnummer()
                ' A receipt with a preset date, e.g. from CashContribution, keeps its date and
                ' time; only the default date takes the current moment, split into date and time
                ' of day.
                If IncomeDate.Ticks = 0 Then
                    Dim stamp As Date = GlobalCache.Now()
                    IncomeDate = stamp.Date
                    IncomeTime = stamp.TimeOfDay
                End If
                ' The 32 placeholders bind by position to the 32 AddParam calls of
                ' AddHeaderParams, so the column list, this statement, the UPDATE in update and
                ' that method must change together.
                .PrepareSelect("INSERT INTO kassenbon (kassen_id, belegnummer, datum, uhrzeit, kunden_id, mitarbeiter_id, zahlungsart, geschlecht, kundenname, strasse, adresse, kundentyp, summe, bar, ec, cashCard, creditCard, konto, gegeben, kredit, gutschein, rabatt, bonus_credits, service_vol, takehome_vol, service_cnt, takehome_cnt, bezahlt, storno, iban, couponSelling, enthaltene_mwst_abs) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20, @p21, @p22, @p23, @p24, @p25, @p26, @p27, @p28, @p29, @p30, @p31, @p32)")
                AddHeaderParams()
                .ExecuteSelect()
                ' A zero id after execution counts as failure. It is turned into an exception so
                ' that the catch block reports it together with the session's message and aborts
                ' the statement.
                id = .GetId()
                If id = 0 Then
                    Throw New Exception(String.Format("Kassenbon konnte nicht gespeichert werden. {0}", session.errMessage))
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
    ''' Binding is by position: the order follows the column list of insert and update.
    ''' </summary>
    Private Sub AddHeaderParams()
        With session
            .AddParam("kassen_id", CashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' Text fields are cut with Left to 20, 50 or 34 characters, so an overlong value is
            ' shortened without notice rather than failing the statement.
            .AddParam("belegnummer", Left(Beleg, 20), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("datum", IncomeDate.Date, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' Only hours, minutes and seconds are added to the fixed base day, so fractions of a
            ' second are dropped: 14:05:33.75 is written as 14:05:33.
            .AddParam("uhrzeit", New Date(1899, 12, 30).Add(New TimeSpan(IncomeTime.Hours, IncomeTime.Minutes, IncomeTime.Seconds)), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("kunden_id", CustomerId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("mitarbeiter_id", EmployeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("zahlungsart", CByte(CashKind), DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("geschlecht", CByte(Sex), DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("kundenname", Left(CustomerName, 50), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("strasse", Left(Street, 50), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("adresse", Left(Addresse, 50), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("kundentyp", CustomerState, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("summe", Sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("bar", byCash, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("ec", byEC, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("cashCard", byCashCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("creditCard", byCreditCard, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("konto", byBankTransferOrDebit, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("gegeben", Given, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("kredit", Credit, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("gutschein", Coupon, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("rabatt", Discount, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("bonus_credits", bonusCredits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("service_vol", ServiceVol, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("takehome_vol", TakeHomeVol, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("service_cnt", ServiceCount, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("takehome_cnt", TakeHomeCount, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("bezahlt", payed, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("storno", storno, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("iban", Left(iban, 34), DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("couponSelling", CouponSelling, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' On insert the id is still 0, so vatSum is used and derives the VAT from the
            ' positions. On update of a receipt read from the database whose _vatList was never
            ' touched, the value readData read is written back instead.
            .AddParam("enthaltene_mwst_abs", If(_vatList Is Nothing AndAlso id > 0, storedVatSum, vatSum), DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        End With
    End Sub

    ''' <summary>
    ''' Writes the header row only; positions and VAT rows stay as they are.
    ''' </summary>
    Public Sub update()
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE kassenbon SET kassen_id=@p1, belegnummer=@p2, datum=@p3, uhrzeit=@p4, kunden_id=@p5, mitarbeiter_id=@p6, zahlungsart=@p7, geschlecht=@p8, kundenname=@p9, strasse=@p10, adresse=@p11, kundentyp=@p12, summe=@p13, bar=@p14, ec=@p15, cashCard=@p16, creditCard=@p17, konto=@p18, gegeben=@p19, kredit=@p20, gutschein=@p21, rabatt=@p22, bonus_credits=@p23, service_vol=@p24, takehome_vol=@p25, service_cnt=@p26, takehome_cnt=@p27, bezahlt=@p28, storno=@p29, iban=@p30, couponSelling=@p31, enthaltene_mwst_abs=@p32 WHERE id=@p33")
                AddHeaderParams()
                ' The id binds to @p33, after the 32 header parameters, so it must be added after
                ' AddHeaderParams.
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
    ''' Stores the receipt with its own positions (see the copy constructor).
    ''' </summary>
    Public Sub insertWithPositions()
        insertWithPositions(positionList, "")
    End Sub

    Public Sub insertWithPositionsAndStornoReference(ByVal receiptNo As String)
        ' receiptNo is passed to the ReceiptIO row as the number of the receipt this one cancels.
        insertWithPositions(positionList, receiptNo)
    End Sub

    ''' <summary>
    ''' Stores header, positions, VAT rows and the ReceiptIO row (signed by the TSE when present) in
    ''' one transaction. cancelledReceiptNo names the receipt a cancellation receipt cancels.
    ''' </summary>
    Public Sub insertWithPositions(ByVal positions As List(Of CDbSessionObject), ByVal cancelledReceiptNo As String)
        Dim errors As Boolean = False
        hasError = False
        ' A missing list is stored as a receipt without positions, the same as insertNullbon.
        If positions Is Nothing Then positions = New List(Of CDbSessionObject)

        Try
            ' The positions become this receipt's own, and the VAT split is computed from them
            ' before the header is written, so the header's enthaltene_mwst_abs and the VAT rows
            ' come from the same list.
            plist = positions
            _vatList = CIncomeVAT.collectVAT(positions)
            ' CouponSelling is recomputed from the positions, overwriting any value set before;
            ' e.g. two coupon-selling positions of 20 and 30 give 50.
            CouponSelling = 0D
            For Each p As CIncomePositionValue In positions
                If p.ProductKind = EProductKind.couponSelling Then CouponSelling += p.Sum
            Next

            ' Everything from here up to Finish or Rollback runs in one transaction on this
            ' session.
            session.Begin()

            ' A receipt that already has an id is not inserted again; its positions, VAT rows and
            ' ReceiptIO row are still added under that id.
            If id = 0 Then insert()
            If hasError Then Throw New Exception(errMessage)

            ' Routes CIncomePositionValue's statements onto this receipt's session so the position
            ' inserts belong to the transaction. The connection is shared for that class, so it is
            ' undone right after the loop.
            CIncomePositionValue.ConnectToSession(_session)
            Dim n As Integer = 0
            For Each p As CIncomePositionValue In positions
                n += 1
                p.IncomeId = id
                ' Positions without a number are numbered by their place in the list, starting at
                ' 1; e.g. three unnumbered positions get 1, 2 and 3, while a preset number is
                ' kept.
                If p.PositionNo = 0 Then p.PositionNo = n
                p.insert()
                If p.hasError Then
                    errors = True
                    errMessage = p.errMessage
                    ' The first failing position stops the loop; its message becomes the receipt's
                    ' errMessage, and the transaction is rolled back below.
                    Exit For
                End If
            Next
            CIncomePositionValue.DisconnectFromSession()

            If Not errors Then
                If _vatList IsNot Nothing Then
                    CIncomeVAT.ConnectToSession(_session)
                    For Each v In _vatList
                        ' Each VAT row gets the new receipt id before it is inserted on the
                        ' connected session.
                        v.income_id = id
                        v.insert()
                    Next
                    CIncomeVAT.DisconnectFromSession()
                End If

                CReceiptIO.ConnectToSession(_session)
                ' The journal row is built from this receipt, GlobalCache.LatestReceiptIO and the
                ' number of the cancelled receipt. It is inserted inside the same transaction, so
                ' a failure here also undoes the header and positions.
                Dim receiptIO As New CReceiptIO(Me, GlobalCache.LatestReceiptIO, cancelledReceiptNo)
                receiptIO.insert()
                CReceiptIO.DisconnectFromSession()
                If receiptIO.hasError Then
                    errors = True
                    errMessage = receiptIO.errMessage
                End If
            End If

            If Not errors Then
                session.Finish()
                ' The ReceiptIO row just written holds the transaction number, so the cached
                ' txnNumber is invalidated and read again on next access; the protocol entry is
                ' written only after the commit.
                _txnRead = False
                CProtocol.write(Me)
            Else
                session.Rollback()
                ' id returns to 0 so the object reads as unstored and a new call inserts a fresh
                ' header; the number, date and time insert assigned stay set.
                id = 0
                hasError = True
            End If
        Catch ex As Exception
            ' All three helper classes are disconnected because the exception can come from any
            ' step, whether before, during or after their use.
            CIncomePositionValue.DisconnectFromSession()
            CIncomeVAT.DisconnectFromSession()
            CReceiptIO.DisconnectFromSession()
            session.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' A receipt with nothing on it (e.g. to open the drawer); it is numbered and journalled like
    ''' every other receipt.
    ''' </summary>
    Public Sub insertNullbon()
        ' An empty list means no positions, no VAT rows and a CouponSelling of 0; the header and
        ' the ReceiptIO row are still written.
        insertWithPositions(New List(Of CDbSessionObject), "")
    End Sub

    ''' <summary>
    ''' The mirror image of this receipt: every amount and count negated, booked now by userId and
    ''' flagged as cancellation. reason becomes its text in the cash book; "{0}" in it is replaced
    ''' by the cancelled receipt's number.
    ''' </summary>
    Public Function negativeCloneForStorno(ByVal userId As Integer, ByVal reason As String) As CIncomeValue
        Dim negative As New CIncomeValue
        With negative
            .CustomerId = CustomerId
            ' The reason is formatted only when it contains {0}; e.g. reason "Storno {0}" with
            ' Beleg "B-12" gives "Storno B-12". The result is cut to 50 characters and stored in
            ' the customer name field.
            .CustomerName = Left(If(reason IsNot Nothing AndAlso reason.Contains("{0}"), String.Format(reason, Beleg), reason), 50)
            .Sex = Sex
            .Street = Street
            .Addresse = Addresse
            .CustomerState = CustomerState
            ' A userId of 0 or less keeps the original receipt's employee.
            .EmployeeId = If(userId > 0, userId, EmployeeId)
            .CashAccountId = CashAccountId
            .CashKind = CashKind
            .Sum = -Sum
            .byCash = -byCash
            .byEC = -byEC
            .byCashCard = -byCashCard
            .byCreditCard = -byCreditCard
            .byBankTransferOrDebit = -byBankTransferOrDebit
            .Given = -Given
            .Credit = -Credit
            .Coupon = -Coupon
            .Discount = -Discount
            .bonusCredits = -bonusCredits
            .ServiceVol = -ServiceVol
            .TakeHomeVol = -TakeHomeVol
            .ServiceCount = -ServiceCount
            .TakeHomeCount = -TakeHomeCount
            .payed = payed
            ' Only the new receipt is flagged here; this method leaves the original's storno flag
            ' as it is.
            .storno = True
            .iban = iban
            ' Beleg, date and time stay empty, so storing the clone assigns a new number and the
            ' current time. CouponSelling and the VAT rows are derived from the cloned positions
            ' when it is stored with insertWithPositions.
            .plist = New List(Of CDbSessionObject)
            If positionList IsNot Nothing Then
                For Each p As CIncomePositionValue In positionList
                    .plist.Add(p.CloneForStorno())
                Next
            End If
        End With
        Return negative
    End Function

    ''' <summary>
    ''' Swaps cash and EC on a payment-change copy. Returns 1 for a cancelled receipt, 2 when it was
    ''' not paid purely in cash or purely by EC card, 99 when the original has no receipt journal
    ''' entry yet and is changed in place as well, else 0 (cancel the original, book this copy).
    ''' </summary>
    Public Function changeCashEc() As Integer
        ' The checks run in this order, so a cancelled receipt returns 1 even if its payment kind
        ' would give 2. A negative Sum, or a source receipt that was cancelled, is refused the
        ' same way.
        If storno OrElse Sum < 0 OrElse (_source IsNot Nothing AndAlso _source.storno) Then Return 1
        If CashKind <> ECashKindConst.CASH AndAlso CashKind <> ECashKindConst.EC Then Return 2

        ' The copy is swapped before the journal lookup, so even a result of 0 leaves the copy
        ' with the new payment kind, ready to be booked.
        swapCashEc()

        If _source IsNot Nothing Then
            Dim rio As New CReceiptIO
            ' A source receipt without a ReceiptIO row (rio.id 0) counts as not yet journalled, so
            ' it is changed in place instead of being cancelled and booked again.
            rio.retrieveByIncome(_source)
            If rio.id = 0 Then
                ' Changed in place: the copy now stands for the original receipt.
                _source.swapCashEc()
                ' With the source's id, number, date and time, an update on this copy writes the
                ' swapped amounts into the original's row; the source object in memory was swapped
                ' as well.
                id = _source.id
                Beleg = _source.Beleg
                IncomeDate = _source.IncomeDate
                IncomeTime = _source.IncomeTime
                Return 99
            End If
        End If
        Return 0
    End Function

    Private Sub swapCashEc()
        ' Example: CASH with byCash 20 gives byEC 20, byCash 0, Given 20 and kind EC; EC with byEC
        ' 20 gives byCash 20, byEC 0, Given 20 and kind CASH. Given becomes the amount paid, so a
        ' larger cash amount handed over is replaced.
        If CashKind = ECashKindConst.CASH Then
            byEC = byCash
            byCash = 0D
            Given = byEC
            CashKind = ECashKindConst.EC
        Else
            byCash = byCash + byEC
            byEC = 0D
            Given = byCash
            CashKind = ECashKindConst.CASH
        End If
    End Sub

    ''' <summary>
    ''' A cash deposit (opening balance, money from the bank, surplus of the daily close) booked as
    ''' receipt with one position on the given account. The caller updates the drawer balance.
    ''' </summary>
    Public Shared Sub CashContribution(ByVal sum As Decimal, ByVal day As Date, ByVal userId As Integer, ByVal userName As String, ByVal customer As CCustomerData, ByVal cashAccount As CCashAccountData, ByVal account As String, ByVal remark As String)
        ' customer and cashAccount are dereferenced without a check, so neither may be Nothing.
        Dim inc As New CIncomeValue
        With inc
            ' The date and time of day become the receipt's booking time, so insert stamps the
            ' current time only when day carries no ticks at all.
            .IncomeDate = day.Date
            .IncomeTime = day.TimeOfDay
            .CustomerId = customer.id
            .CustomerName = Left(customer.nachname, 50)
            .EmployeeId = userId
            .CashAccountId = cashAccount.id
            .CashKind = ECashKindConst.CASH
            .Sum = sum
            .byCash = sum
            .Given = sum
            .IsTransferFromBank = True
        End With

        Dim pos As New CIncomePositionValue
        With pos
            .PositionNo = 1
            .Amount = 1
            .Description = If(remark <> "", remark, customer.nachname)
            .Price = sum
            .Sum = sum
            .Vat = 0D
            .Employee = userName
            .EmployeeId = userId
            ' An empty account falls back to the account the SKR table maps to PersonalPayedIn.
            ' The product kind cashContribution is what SalesWhere uses to keep this receipt out
            ' of the sales statistics.
            .Account = If(account <> "", account, GlobalCache.VatSkr.SkrTable(ESkrFunction.PersonalPayedIn))
            .ProductKind = EProductKind.cashContribution
        End With

        inc.insertWithPositions(New List(Of CDbSessionObject) From {pos}, "")
        ' A failure is shown to the user in a message box and not returned, so callers cannot tell
        ' whether the deposit was stored.
        If inc.hasError Then
            MsgBox(String.Format("Die Bareinlage konnte nicht gespeichert werden. Grund: {0}", inc.errMessage))
        End If
    End Sub

#End Region

#Region "reading"

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = CInt(.Value("id", DbType.Int32))
            CashAccountId = CInt(.Value("kassen_id", DbType.Int32))
            Beleg = CStr(.Value("belegnummer", DbType.AnsiString))
            IncomeDate = CDate(.Value("datum", DbType.DateTime))
            ' Only the time of day of uhrzeit is kept; its date part is ignored.
            IncomeTime = CDate(.Value("uhrzeit", DbType.DateTime)).TimeOfDay
            CustomerId = CInt(.Value("kunden_id", DbType.Int32))
            EmployeeId = CInt(.Value("mitarbeiter_id", DbType.Int32))
            ' zahlungsart is read as Int32 and cast to the enum without a range check, so an
            ' unknown id is kept as an unnamed enum value.
            CashKind = CType(CInt(.Value("zahlungsart", DbType.Int32)), ECashKindConst)
            Sex = CInt(.Value("geschlecht", DbType.Int32))
            CustomerName = CStr(.Value("kundenname", DbType.AnsiString))
            Street = CStr(.Value("strasse", DbType.AnsiString))
            Addresse = CStr(.Value("adresse", DbType.AnsiString))
            CustomerState = CByte(.Value("kundentyp", DbType.Int32))
            Sum = CDec(.Value("summe", DbType.Currency))
            byCash = CDec(.Value("bar", DbType.Currency))
            byEC = CDec(.Value("ec", DbType.Currency))
            byCashCard = CDec(.Value("cashCard", DbType.Currency))
            byCreditCard = CDec(.Value("creditCard", DbType.Currency))
            byBankTransferOrDebit = CDec(.Value("konto", DbType.Currency))
            Given = CDec(.Value("gegeben", DbType.Currency))
            Credit = CDec(.Value("kredit", DbType.Currency))
            Coupon = CDec(.Value("gutschein", DbType.Currency))
            Discount = CDec(.Value("rabatt", DbType.Currency))
            bonusCredits = CInt(.Value("bonus_credits", DbType.Int32))
            ServiceVol = CDec(.Value("service_vol", DbType.Currency))
            TakeHomeVol = CDec(.Value("takehome_vol", DbType.Currency))
            ServiceCount = CInt(.Value("service_cnt", DbType.Int32))
            TakeHomeCount = CInt(.Value("takehome_cnt", DbType.Int32))
            payed = CBool(.Value("bezahlt", DbType.Boolean))
            storno = CBool(.Value("storno", DbType.Boolean))
            iban = CStr(.Value("iban", DbType.AnsiString))
            CouponSelling = CDec(.Value("couponSelling", DbType.Currency))
            storedVatSum = CDec(.Value("enthaltene_mwst_abs", DbType.Currency))
        End With
        ' The caches are dropped so that positions, VAT rows and the transaction number are read
        ' again for the row just read, not taken from a former one.
        plist = Nothing
        _vatList = Nothing
        _txnRead = False
    End Sub

    ''' <summary>
    ''' Column values for the export (GoBD / DSFinV-K) and the sync.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id" : Return id
            Case "kassen_id" : Return CashAccountId
            Case "belegnummer" : Return Beleg
            Case "datum" : Return IncomeDate
            ' The time comes back on the same base day AddHeaderParams writes, with IncomeTime as
            ' held in memory.
            Case "uhrzeit" : Return New Date(1899, 12, 30).Add(IncomeTime)
            Case "kunden_id" : Return CustomerId
            Case "mitarbeiter_id" : Return EmployeeId
            Case "zahlungsart" : Return CInt(CashKind)
            Case "geschlecht" : Return Sex
            Case "kundenname" : Return CustomerName
            Case "strasse" : Return Street
            Case "adresse" : Return Addresse
            Case "kundentyp" : Return CustomerState
            Case "summe" : Return Sum
            Case "bar" : Return byCash
            Case "ec" : Return byEC
            Case "cashCard" : Return byCashCard
            Case "creditCard" : Return byCreditCard
            Case "konto" : Return byBankTransferOrDebit
            Case "gegeben" : Return Given
            Case "kredit" : Return Credit
            Case "gutschein" : Return Coupon
            Case "rabatt" : Return Discount
            Case "bonus_credits" : Return bonusCredits
            Case "service_vol" : Return ServiceVol
            Case "takehome_vol" : Return TakeHomeVol
            Case "service_cnt" : Return ServiceCount
            Case "takehome_cnt" : Return TakeHomeCount
            Case "bezahlt" : Return payed
            Case "storno" : Return storno
            Case "iban" : Return iban
            Case "couponSelling" : Return CouponSelling
            ' Uses vatSum, so asking for this field may read the VAT rows of a stored receipt from
            ' the database.
            Case "enthaltene_mwst_abs" : Return vatSum
            ' An unknown field name yields Nothing rather than an error.
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Runs sql (with @p parameters added by addParams) and reads every row as receipt.
    ''' </summary>
    Private Shared Function retrieveListBySQL(ByVal sql As String, ByVal addParams As Action(Of CDbSession)) As List(Of CIncomeValue)
        Dim resList As New List(Of CIncomeValue)
        ' The shared error flag is reset first, so afterwards it reports only this query. On
        ' failure the list is emptied, so no partial result is returned.
        _hasError = False
        With _session
            Try
                .PrepareSelect(sql)
                ' Parameters are added between PrepareSelect and ExecuteSelect; addParams may be
                ' Nothing for a statement without placeholders.
                If addParams IsNot Nothing Then addParams(_session)
                If .ExecuteSelect() Then
                    Do While .Read()
                        ' A new object for each row; readData also drops the lazy caches, so each
                        ' receipt reads its own positions and VAT rows on demand.
                        Dim el As New CIncomeValue
                        el.readData(_session)
                        resList.Add(el)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True : _errMessage = ex.Message
                resList.Clear()
            End Try
        End With
        Return resList
    End Function

    Public Shared Function retrieveList() As List(Of CIncomeValue)
        ' Every receipt ordered by id; on error the list is empty and the shared error flag is
        ' set.
        Return retrieveListBySQL("SELECT * FROM kassenbon ORDER BY id", Nothing)
    End Function

    ''' <summary>
    ''' Receipts of whole days from..until (both included) of one cash account, 0 = every account.
    ''' </summary>
    Public Shared Function retrieveList(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As List(Of CIncomeValue)
        ' Sorted by day, then time, then id, so receipts booked in the same second come in id
        ' order.
        Return retrieveListBySQL("SELECT * FROM kassenbon WHERE " & RangeWhere(cashAccountId) & " ORDER BY datum, uhrzeit, id",
                                 Sub(s) AddRangeParams(s, from, until, cashAccountId))
    End Function

    Public Shared Function retrieveListIncomes(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As List(Of CIncomeValue)
        Return retrieveList(from, until, cashAccountId)
    End Function

    Public Shared Function retrieveIncome(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As List(Of CIncomeValue)
        Return retrieveList(from, until, cashAccountId)
    End Function

    Public Shared Function retrieveListByReceiptNo(ByVal receiptNo As String) As List(Of CIncomeValue)
        ' Several receipts may carry the same number, hence a list ordered by id.
        Return retrieveListBySQL("SELECT * FROM kassenbon WHERE belegnummer=@p1 ORDER BY id",
                                 Sub(s) s.AddParam("belegnummer", receiptNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2))
    End Function

    ''' <summary>
    ''' The first receipt with this number, or an empty receipt (id 0) when there is none.
    ''' </summary>
    Public Shared Function retrieveByReceiptNo(ByVal receiptNo As String) As CIncomeValue
        Dim list As List(Of CIncomeValue) = retrieveListByReceiptNo(receiptNo)
        ' The lowest id wins; when nothing matches, the result has id 0, which is how a miss
        ' shows.
        If list.Count > 0 Then Return list(0)
        Return New CIncomeValue
    End Function

    Public Shared Function Exists(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As Boolean
        ' The count query adds 0 AS sval so that QueryStat can read both columns. On a query error
        ' the count is 0 and the result is False, so only the shared error flag tells a failure
        ' from a period without receipts.
        Return QueryStat("SELECT COUNT(*) AS cval, 0 AS sval FROM kassenbon WHERE " & RangeWhere(cashAccountId),
                         Sub(s) AddRangeParams(s, from, until, cashAccountId)).count > 0
    End Function

#End Region

#Region "statistics"

    ' Periods are whole days: from..until, both included. A cash account id of 0 takes every
    ' account. Statistics of turnover and counts leave cancelled receipts out (the cancelled receipt
    ' and its negative receipt are both flagged storno); the money totals take every receipt.

    Private Shared Function RangeWhere(ByVal cashAccountId As Integer) As String
        ' A half-open range of whole days: datum is at least from's date and below the day after
        ' until. Example: from and until both on day D give D 00:00 <= datum < D+1 00:00, i.e.
        ' just that day. @d1, @d2 and @k1 come first in every statement built with it, so
        ' AddRangeParams must add its parameters first.
        Return "(kassenbon.datum>=@d1) AND (kassenbon.datum<@d2)" & If(cashAccountId > 0, " AND (kassenbon.kassen_id=@k1)", "")
    End Function

    Private Shared Sub AddRangeParams(ByVal s As CDbSession, ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer)
        s.AddParam("d1", from.Date, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        ' until's time is dropped before adding a day, so until at 23:59 and until at 00:00 on the
        ' same day give the same upper bound.
        s.AddParam("d2", until.Date.AddDays(1), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        ' Added only when RangeWhere added @k1; both use the same test, cashAccountId > 0, or the
        ' positional binding of every later parameter would shift by one.
        If cashAccountId > 0 Then s.AddParam("k1", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
    End Sub

    Private Shared Sub AddNoStornoParam(ByVal s As CDbSession)
        ' Binds False to @s1, so only receipts not flagged storno are counted.
        s.AddParam("storno", False, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
    End Sub

    ''' <summary>
    ''' Leaves out the receipts CashContribution books (deposits, tips), those with no payment
    ''' kind (cabin use, private withdrawal) and the Nullbon (customer 999990): they are no sales.
    ''' </summary>
    Private Const SalesWhere As String = " AND NOT EXISTS (SELECT * FROM [position] WHERE [position].id_kassenbon=kassenbon.id AND [position].produktart=@c1) AND (kassenbon.zahlungsart<>@z1) AND (kassenbon.kunden_id<>@z2)"

    Private Shared Sub AddSalesParam(ByVal s As CDbSession)
        ' Bound in the order of @c1, @z1 and @z2 in SalesWhere: the cashContribution kind, payment
        ' kind 0 and the Nullbon customer id.
        s.AddParam("produktart", EProductKind.cashContribution, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        s.AddParam("zahlungsart", 0, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        s.AddParam("kunden_id", 999990, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
    End Sub

    Private Shared Sub MonthRange(ByVal year As Integer, ByVal month As Integer, ByRef first As Date, ByRef last As Date)
        ' Example: month 2 of a leap year gives the 1st to the 29th; through AddRangeParams the
        ' upper bound becomes the 1st of month 3 at midnight.
        first = New Date(year, month, 1)
        last = first.AddMonths(1).AddDays(-1)
    End Sub

    ''' <summary>
    ''' Runs a query that yields one row with the columns sval (sum) and cval (count).
    ''' </summary>
    Private Shared Function QueryStat(ByVal sql As String, ByVal addParams As Action(Of CDbSession)) As CIncomeStat
        Dim ret As New CIncomeStat
        _hasError = False
        With _session
            Try
                .PrepareSelect(sql)
                ' Unlike retrieveListBySQL, addParams is called without a Nothing check, so every
                ' caller passes one.
                addParams(_session)
                ' Only the first row is read; on any error value and count stay 0, and only the
                ' shared error flag shows the failure.
                If .ExecuteSelect() AndAlso .Read() Then
                    ret.value = CDec(.Value("sval", DbType.Currency))
                    ret.count = CInt(.Value("cval", DbType.Int32))
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True : _errMessage = ex.Message
            End Try
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Sum and amount of positions of one kind on sales receipts, optionally of one employee and customer type.
    ''' </summary>
    Private Shared Function PositionStat(ByVal from As Date, ByVal until As Date, ByVal kind As EProductKind, ByVal employeeId As Integer, ByVal customerType As ECustomerType, ByVal cashAccountId As Integer) As CIncomeStat
        ' Joins each receipt to its positions, so the sums are of position summe and anzahl, not
        ' of receipt totals. The employee filter tests the position's mitarbeiter_id, so one
        ' receipt can count for several employees.
        Dim sql As String = "SELECT SUM([position].summe) AS sval, SUM([position].anzahl) AS cval FROM kassenbon INNER JOIN [position] ON kassenbon.id=[position].id_kassenbon WHERE " &
            RangeWhere(cashAccountId) & " AND (kassenbon.storno=@s1)" & SalesWhere & " AND ([position].produktart=@a1)" &
            If(employeeId > 0, " AND ([position].mitarbeiter_id=@m1)", "") &
            If(customerType <> ECustomerType.all, " AND (kassenbon.kundentyp=@t1)", "")
        ' Parameters follow the placeholder order of the statement: d1, d2, k1 when present, s1,
        ' c1, z1, z2, a1, then m1 and t1 when present.
        Return QueryStat(sql, Sub(s)
                                  AddRangeParams(s, from, until, cashAccountId)
                                  AddNoStornoParam(s)
                                  AddSalesParam(s)
                                  s.AddParam("produktart", kind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                                  If employeeId > 0 Then s.AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                                  If customerType <> ECustomerType.all Then s.AddParam("kundentyp", CInt(customerType), DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                              End Sub)
    End Function

    Public Shared Function GetIncomesByCategory(ByVal employeeId As Integer, ByVal from As Date, ByVal until As Date, ByVal kind As EProductKind, ByVal customerType As ECustomerType, ByVal cashAccountId As Integer) As Decimal
        Return PositionStat(from, until, kind, employeeId, customerType, cashAccountId).value
    End Function

    Public Shared Function GetIncomesByCategory(ByVal employeeId As Integer, ByVal year As Integer, ByVal month As Integer, ByVal kind As EProductKind, ByVal customerType As ECustomerType, ByVal cashAccountId As Integer) As Decimal
        Dim first, last As Date
        ' The month overloads turn year and month into whole-month bounds and otherwise match the
        ' date overloads.
        MonthRange(year, month, first, last)
        Return PositionStat(first, last, kind, employeeId, customerType, cashAccountId).value
    End Function

    Public Shared Function GetIncomesByCategory(ByVal from As Date, ByVal until As Date, ByVal kind As EProductKind, ByVal customerType As ECustomerType, ByVal cashAccountId As Integer) As Decimal
        ' The same as the first overload with employeeId 0, i.e. without an employee filter.
        Return PositionStat(from, until, kind, 0, customerType, cashAccountId).value
    End Function

    Public Shared Function GetAmountByCategory(ByVal employeeId As Integer, ByVal from As Date, ByVal until As Date, ByVal kind As EProductKind, ByVal customerType As ECustomerType, ByVal cashAccountId As Integer) As Integer
        ' count is the summed anzahl of the positions, not the number of positions; e.g. one
        ' position with anzahl 3 counts 3.
        Return PositionStat(from, until, kind, employeeId, customerType, cashAccountId).count
    End Function

    Public Shared Function GetAmountByCategory(ByVal employeeId As Integer, ByVal year As Integer, ByVal month As Integer, ByVal kind As EProductKind, ByVal customerType As ECustomerType, ByVal cashAccountId As Integer) As Integer
        Dim first, last As Date
        MonthRange(year, month, first, last)
        Return PositionStat(first, last, kind, employeeId, customerType, cashAccountId).count
    End Function

    ''' <summary>
    ''' Number of sales receipts the employee (employeeId 0: every employee) booked for customers of the given type.
    ''' </summary>
    Public Shared Function GetAmountCustomers(ByVal employeeId As Integer, ByVal from As Date, ByVal until As Date, ByVal customerType As ECustomerType, ByVal cashAccountId As Integer) As Integer
        ' Counts receipts, not positions, and filters on the receipt's mitarbeiter_id, unlike
        ' PositionStat, which uses the position's.
        Dim sql As String = "SELECT COUNT(*) AS cval, 0 AS sval FROM kassenbon WHERE " & RangeWhere(cashAccountId) &
            " AND (kassenbon.storno=@s1)" & SalesWhere & If(employeeId > 0, " AND (kassenbon.mitarbeiter_id=@m1)", "") &
            If(customerType <> ECustomerType.all, " AND (kassenbon.kundentyp=@t1)", "")
        Return QueryStat(sql, Sub(s)
                                  AddRangeParams(s, from, until, cashAccountId)
                                  AddNoStornoParam(s)
                                  AddSalesParam(s)
                                  If employeeId > 0 Then s.AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                                  If customerType <> ECustomerType.all Then s.AddParam("kundentyp", CInt(customerType), DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                              End Sub).count
    End Function

    Public Shared Function GetAmountCustomers(ByVal employeeId As Integer, ByVal year As Integer, ByVal month As Integer, ByVal customerType As ECustomerType, ByVal cashAccountId As Integer) As Integer
        Dim first, last As Date
        MonthRange(year, month, first, last)
        Return GetAmountCustomers(employeeId, first, last, customerType, cashAccountId)
    End Function

    ''' <summary>
    ''' Turnover (value) and number (count) of the sales receipts of a period.
    ''' </summary>
    Public Shared Function TicketValues(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As CIncomeStat
        Return TicketValuesMA(from, until, 0, cashAccountId)
    End Function

    Public Shared Function TicketValues(ByVal year As Integer, ByVal month As Integer, ByVal cashAccountId As Integer) As CIncomeStat
        Dim first, last As Date
        MonthRange(year, month, first, last)
        Return TicketValuesMA(first, last, 0, cashAccountId)
    End Function

    ''' <summary>
    ''' Turnover and number of the sales receipts one employee booked (employeeId 0: every employee).
    ''' </summary>
    Public Shared Function TicketValuesMA(ByVal from As Date, ByVal until As Date, ByVal employeeId As Integer, ByVal cashAccountId As Integer) As CIncomeStat
        ' value sums the receipt totals (summe) and count counts the receipts, both over sales
        ' receipts not flagged storno.
        Dim sql As String = "SELECT SUM(kassenbon.summe) AS sval, COUNT(*) AS cval FROM kassenbon WHERE " & RangeWhere(cashAccountId) &
            " AND (kassenbon.storno=@s1)" & SalesWhere & If(employeeId > 0, " AND (kassenbon.mitarbeiter_id=@m1)", "")
        Return QueryStat(sql, Sub(s)
                                  AddRangeParams(s, from, until, cashAccountId)
                                  AddNoStornoParam(s)
                                  AddSalesParam(s)
                                  If employeeId > 0 Then s.AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                              End Sub)
    End Function

    ''' <summary>
    ''' Turnover and number of the sales receipts that hold services and no articles (onlyService),
    ''' or articles and no services.
    ''' </summary>
    Public Shared Function TicketValuesOnly(ByVal from As Date, ByVal until As Date, ByVal onlyService As Boolean, ByVal cashAccountId As Integer) As CIncomeStat
        ' With onlyService, service_cnt <> 0 and takehome_cnt = 0; otherwise the reverse. A
        ' receipt holding both kinds, or neither, falls into neither result.
        Dim sql As String = "SELECT SUM(kassenbon.summe) AS sval, COUNT(*) AS cval FROM kassenbon WHERE " & RangeWhere(cashAccountId) &
            " AND (kassenbon.storno=@s1)" & SalesWhere & If(onlyService, " AND (kassenbon.service_cnt<>@n1) AND (kassenbon.takehome_cnt=@n2)", " AND (kassenbon.takehome_cnt<>@n1) AND (kassenbon.service_cnt=@n2)")
        Return QueryStat(sql, Sub(s)
                                  AddRangeParams(s, from, until, cashAccountId)
                                  AddNoStornoParam(s)
                                  AddSalesParam(s)
                                  ' n1 and n2 are both 0; they are added after the sales
                                  ' parameters because their placeholders come last in the
                                  ' statement.
                                  s.AddParam("n1", 0, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                                  s.AddParam("n2", 0, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                              End Sub)
    End Function

    Public Shared Function retrievePositionSumMA(ByVal from As Date, ByVal until As Date, ByVal kind As EProductKind, ByVal employeeId As Integer, ByVal cashAccountId As Integer) As CIncomeStat
        Return PositionStat(from, until, kind, employeeId, ECustomerType.all, cashAccountId)
    End Function

    ''' <summary>
    ''' Services, articles and discounts of the employee's positions.
    ''' </summary>
    Public Shared Function retrieveTurnoverMA(ByVal from As Date, ByVal until As Date, ByVal employeeId As Integer, ByVal cashAccountId As Integer) As Decimal
        ' Three separate queries, one per kind, whose values are added; discount positions are
        ' summed as stored, so their sign decides whether they lower the total.
        Return PositionStat(from, until, EProductKind.service, employeeId, ECustomerType.all, cashAccountId).value +
               PositionStat(from, until, EProductKind.article, employeeId, ECustomerType.all, cashAccountId).value +
               PositionStat(from, until, EProductKind.discount, employeeId, ECustomerType.all, cashAccountId).value
    End Function

    ''' <summary>
    ''' The five product groups of one kind with the highest turnover on sales receipts.
    ''' </summary>
    Public Shared Function retrieveArtServGroupTops(ByVal from As Date, ByVal until As Date, ByVal kind As EProductKind, ByVal cashAccountId As Integer) As List(Of CIncomeStat)
        Dim ret As New List(Of CIncomeStat)
        _hasError = False
        With _session
            Try
                ' Grouped by product group and sorted by turnover, highest first, with the same
                ' filters as PositionStat but without employee or customer type.
                .PrepareSelect("SELECT [position].produktgruppe AS pgroup, SUM([position].summe) AS sval, SUM([position].anzahl) AS cval FROM kassenbon INNER JOIN [position] ON kassenbon.id=[position].id_kassenbon WHERE " &
                               RangeWhere(cashAccountId) & " AND (kassenbon.storno=@s1)" & SalesWhere & " AND ([position].produktart=@a1) GROUP BY [position].produktgruppe ORDER BY SUM([position].summe) DESC")
                AddRangeParams(_session, from, until, cashAccountId)
                AddNoStornoParam(_session)
                AddSalesParam(_session)
                .AddParam("produktart", kind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    ' Reading stops after five rows, so only the top five groups are returned;
                    ' groups tied at fifth place come in whatever order the database returns them.
                    Do While ret.Count < 5 AndAlso .Read()
                        Dim st As New CIncomeStat
                        st.productGroup = CStr(.Value("pgroup", DbType.AnsiString))
                        st.value = CDec(.Value("sval", DbType.Currency))
                        st.count = CInt(.Value("cval", DbType.Int32))
                        ret.Add(st)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True : _errMessage = ex.Message
                ' On error the partial list is discarded.
                ret.Clear()
            End Try
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Receipt totals of a period split by payment kind (every receipt, cancellations included).
    ''' </summary>
    Public Shared Function GetIncomesByPayment(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As paymentAmount
        Dim ret As New paymentAmount
        _hasError = False
        With _session
            Try
                ' No storno or sales filter: deposits, Nullbons and both halves of a cancellation
                ' are included, the last two netting out within a period because the negative
                ' receipt negates every amount.
                .PrepareSelect("SELECT SUM(bar) AS sbar, SUM(ec) AS sec, SUM(kredit) AS skredit, SUM(cashCard) AS scashcard, SUM(creditCard) AS screditcard, SUM(konto) AS skonto, SUM(gutschein) AS sgutschein, SUM(rabatt) AS srabatt, SUM(summe) AS ssumme FROM kassenbon WHERE " & RangeWhere(cashAccountId))
                AddRangeParams(_session, from, until, cashAccountId)
                If .ExecuteSelect() AndAlso .Read() Then
                    ret.cash = CDec(.Value("sbar", DbType.Currency))
                    ret.ec = CDec(.Value("sec", DbType.Currency))
                    ret.credit = CDec(.Value("skredit", DbType.Currency))
                    ret.cashCard = CDec(.Value("scashcard", DbType.Currency))
                    ret.creditCard = CDec(.Value("screditcard", DbType.Currency))
                    ret.bankTransfer = CDec(.Value("skonto", DbType.Currency))
                    ret.coupon = CDec(.Value("sgutschein", DbType.Currency))
                    ret.discount = CDec(.Value("srabatt", DbType.Currency))
                    ' all is the sum of summe, taken independently of the payment columns above.
                    ret.all = CDec(.Value("ssumme", DbType.Currency))
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True : _errMessage = ex.Message
            End Try
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Income totals of a period for the daily cash close.
    ''' </summary>
    Public Shared Function retrieveSumByInterval(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As CCashCloseData
        Dim p As paymentAmount = GetIncomesByPayment(from, until, cashAccountId)
        ' Relies on GetIncomesByPayment having reset the shared flag; on failure Nothing is
        ' returned instead of a close filled with zeros.
        If _hasError Then Return Nothing
        Dim ret As New CCashCloseData
        With ret
            .incomeCash = p.cash
            ' The ec total becomes incomeCard; the discount and the overall sum are not carried
            ' over into the close data.
            .incomeCard = p.ec
            .incomeCreditCard = p.creditCard
            .incomeCashCard = p.cashCard
            .incomeBankTransfer = p.bankTransfer
            .incomeCoupon = p.coupon
            .givenCredit = p.credit
        End With
        Return ret
    End Function

    Public Shared Function retrieveIncome(ByVal from As Date, ByVal until As Date, ByVal cashType As ECashType, ByVal cashAccountId As Integer) As Decimal
        ' The cash column total of every receipt of the period, as GetIncomesByPayment computes
        ' it.
        Return GetIncomesByPayment(from, until, cashAccountId).cash
    End Function

    Public Shared Function GetIncomesByProductkind(ByVal from As Date, ByVal until As Date, ByVal kind As EProductKind, ByVal cashAccountId As Integer) As Decimal
        ' No storno or sales filter, so cancellations net out in the sum; cval here counts
        ' positions and is not used.
        Dim sql As String = "SELECT SUM([position].summe) AS sval, COUNT(*) AS cval FROM kassenbon INNER JOIN [position] ON kassenbon.id=[position].id_kassenbon WHERE " &
            RangeWhere(cashAccountId) & " AND ([position].produktart=@a1)"
        Return QueryStat(sql, Sub(s)
                                  AddRangeParams(s, from, until, cashAccountId)
                                  s.AddParam("produktart", kind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                              End Sub).value
    End Function

    Public Shared Function GetVAT(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As Decimal
        ' Sums vat_value of the VAT rows of every receipt in the period, cancellations included.
        Dim sql As String = "SELECT SUM(vat_income.vat_value) AS sval, COUNT(*) AS cval FROM kassenbon INNER JOIN vat_income ON kassenbon.id=vat_income.income_id WHERE " & RangeWhere(cashAccountId)
        Return QueryStat(sql, Sub(s) AddRangeParams(s, from, until, cashAccountId)).value
    End Function

    Public Shared Function GetVAT(ByVal year As Integer, ByVal month As Integer, ByVal cashAccountId As Integer) As Decimal
        Dim first, last As Date
        MonthRange(year, month, first, last)
        Return GetVAT(first, last, cashAccountId)
    End Function

    ''' <summary>
    ''' Wages paid out of the drawer: the positions on the SaleryCash account, as positive amount.
    ''' </summary>
    Public Shared Function retrieveSaleryPayedCash(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As Decimal
        ' The account is looked up from the SKR table on every call; positions are matched by
        ' their konto text.
        Dim account As String = GlobalCache.VatSkr.SkrTable(ESkrFunction.SaleryCash)
        Dim sql As String = "SELECT SUM([position].summe) AS sval, COUNT(*) AS cval FROM kassenbon INNER JOIN [position] ON kassenbon.id=[position].id_kassenbon WHERE " &
            RangeWhere(cashAccountId) & " AND ([position].konto=@c1)"
        ' The sum is negated, e.g. positions of -500 and -250 give 750.
        Return -QueryStat(sql, Sub(s)
                                   AddRangeParams(s, from, until, cashAccountId)
                                   s.AddParam("konto", account, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                               End Sub).value
    End Function

    ''' <summary>
    ''' Numbers of the coupons redeemed on receipts up to the given day.
    ''' </summary>
    Public Shared Function retrievePositionOfCouponUntil(ByVal until As Date, ByVal cashAccountId As Integer) As List(Of String)
        Dim ret As New List(Of String)
        _hasError = False
        With _session
            Try
                ' No lower bound: every receipt before the end of until's day counts. GROUP BY
                ' yields each coupon number once, however often it was redeemed.
                .PrepareSelect("SELECT [position].artikelnummer AS couponno FROM kassenbon INNER JOIN [position] ON kassenbon.id=[position].id_kassenbon WHERE (kassenbon.datum<@d2)" &
                               If(cashAccountId > 0, " AND (kassenbon.kassen_id=@k1)", "") & " AND ([position].produktart=@a1) GROUP BY [position].artikelnummer")
                ' Only @d2 is bound, since the statement has no @d1; the optional @k1 comes before
                ' @a1, as in the SQL.
                .AddParam("d2", until.Date.AddDays(1), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If cashAccountId > 0 Then .AddParam("k1", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktart", EProductKind.coupon, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    Do While .Read()
                        ret.Add(CStr(.Value("couponno", DbType.AnsiString)))
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True : _errMessage = ex.Message
                ret.Clear()
            End Try
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Value redeemed from one coupon up to the given day, as positive amount.
    ''' </summary>
    Public Shared Function retrieveCouponEncashedSum(ByVal couponNo As String, ByVal until As Date, ByVal cashAccountId As Integer) As Decimal
        ' Uses the same date and account filters as retrievePositionOfCouponUntil, narrowed to one
        ' coupon number. The negation turns the stored redemption amounts into a positive value,
        ' e.g. -15 and -10 give 25.
        Dim sql As String = "SELECT SUM([position].summe) AS sval, COUNT(*) AS cval FROM kassenbon INNER JOIN [position] ON kassenbon.id=[position].id_kassenbon WHERE (kassenbon.datum<@d2)" &
            If(cashAccountId > 0, " AND (kassenbon.kassen_id=@k1)", "") & " AND ([position].produktart=@a1) AND ([position].artikelnummer=@n1)"
        Return -QueryStat(sql, Sub(s)
                                   s.AddParam("d2", until.Date.AddDays(1), DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                                   If cashAccountId > 0 Then s.AddParam("k1", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                                   s.AddParam("produktart", EProductKind.coupon, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                                   s.AddParam("artikelnummer", couponNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                               End Sub).value
    End Function

#End Region

End Class
