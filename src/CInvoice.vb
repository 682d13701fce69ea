' Builds and settles a point-of-sale receipt whose data lives in an MdiKasse form: the properties
' read and write the form's customer fields and position grid, and the AddProductToCreditlist
' overloads turn articles, services, parked positions or article numbers into signed positions
' with VIP discount and ledger account. Adding, removing or changing an amount recalculates the
' total and the bonus points. Kassieren collects the payment split through DlgKassieren and hands
' it to SaveCreditList, which stores the receipt and positions, moves stock, updates coupons,
' customer credit, bonus and treatment data and the cash balance. ParkCreditList stores the open
' receipt as a park list instead, and the Print methods reload a stored receipt for output.
' Reserved customer numbers from 999990 upward mark non-customer bookings and decide the invoice
' type, account, booking text and whether customer data is touched.
Imports calrodex.CIncomeValue
Imports DevExpress.XtraEditors

Public Class CInvoice
    ''' <summary>
    ''' Form that holds the visible receipt; most properties below are thin wrappers over its
    ''' controls and its MyCreditList grid, so the class cannot work without it.
    ''' </summary>
    Dim _me As MdiKasse
    Dim _invoiceType As EnumInvoiceType
    Dim _currentCustomer As CCustomerData
    ''' <summary>
    ''' Receipt number drawn in SaveCreditList just before the receipt is inserted; stays unset
    ''' until the first save.
    ''' </summary>
    Private beleg As String
    ''' <summary>
    ''' Database id of the last saved receipt, kept as text and converted by InvoiceID, so reading
    ''' InvoiceID before a save fails on the conversion.
    ''' </summary>
    Private belegid As String
    ''' <summary>
    ''' Booking direction; any state other than normal makes new positions negative and marks them
    ''' with category 255.
    ''' </summary>
    Protected _bookingState As EnumStateBooking
    ''' <summary>
    ''' Payment mode picked in the last Kassieren run, set after SaveCreditList returns whatever its
    ''' result.
    ''' </summary>
    Private _zahlungsart As Integer
    Private _cashAccount As CCashAccountData
    ''' <summary>
    ''' Bonus rule checker for the cash account's company, created in Initialize; CalculateSum and
    ''' SaveCreditList use it to rate the current positions.
    ''' </summary>
    Private boni As CBonusSystemChecker
    ''' <summary>
    ''' When True, FillVIPDiscount and AddVIPDiscount skip the customer's special prices even for
    ''' bonus-system customers.
    ''' </summary>
    Friend ignoreVIPDiscounts As Boolean = False
    Private nextVisitPremium As Boolean = False

    ''' <summary>
    ''' Kind of booking; Customer covers ordinary customers, the others map to the reserved customer
    ''' numbers handled in SetInvoiceTypeByCustomerNumber, FillSkrAccount and SaveCreditList.
    ''' </summary>
    Public Enum EnumInvoiceType
        NotSpecified = 0
        Customer = 1            'Kunde
        ChanceCustomer = 2      'Laufkunde
        Employee = 3            'Personal
        Cabinet = 4             'Kabine
        Present = 5            'Geschenke / Verperrte Ware / nicht bezahlte Ware
        Input = 6               'direkte Einlage
        ''' <summary>
        ''' Not assigned by SetInvoiceTypeByCustomerNumber; customer number 999994, which
        ''' SaveCreditList books as entrepreneur tip, falls to Customer there.
        ''' </summary>
        Tip = 7
    End Enum

    ''' <summary>
    ''' Cash account the invoice books against; Initialize reads its companyID, so it must be set
    ''' before Initialize and is reset to Nothing by clear.
    ''' </summary>
    Property currentCashAccount() As CCashAccountData
        Get
            Return _cashAccount
        End Get
        Set(ByVal value As CCashAccountData)
            _cashAccount = value
        End Set
    End Property

    ''' <summary>
    ''' Loaded customer record; FillVIPDiscount, Kassieren and SaveCreditList dereference it, so it
    ''' must be set before positions are added or payment is taken.
    ''' </summary>
    Property currentCustomer() As CCustomerData
        Get
            Return _currentCustomer
        End Get
        Set(ByVal value As CCustomerData)
            _currentCustomer = value
        End Set
    End Property

    ''' <summary>
    ''' Payment mode of the last settled receipt, as recorded at the end of Kassieren.
    ''' </summary>
    Friend ReadOnly Property PaymentKind() As Integer
        Get
            Return _zahlungsart
        End Get
    End Property

    ReadOnly Property InvoiceNumber() As String
        Get
            Return beleg
        End Get
    End Property

    ''' <summary>
    ''' Converts the stored id text on each read; only valid after a successful SaveCreditList.
    ''' </summary>
    ReadOnly Property InvoiceID() As Integer
        Get
            Return CInt(belegid)
        End Get
    End Property

    Property BookingState() As EnumStateBooking
        Get
            Return _bookingState
        End Get
        Set(ByVal value As EnumStateBooking)
            _bookingState = value
        End Set
    End Property

    ''' <summary>
    ''' Fallback ledger account for positions and credit lines without an account: cabinet and gift
    ''' invoices book to their own accounts, every other type to the cash account.
    ''' </summary>
    ReadOnly Property CurrentSKRAccountNo() As String
        Get
            Select Case InvoiceType
                Case EnumInvoiceType.Cabinet
                    Return CSkrBusinessLogic.theCabinetAccount
                Case EnumInvoiceType.Present
                    Return CSkrBusinessLogic.theNonpaidPickingGoodAccount
            End Select
            Return CSkrBusinessLogic.theCashAccount
        End Get
    End Property

    Property InvoiceType() As EnumInvoiceType
        Get
            Return _invoiceType
        End Get
        Set(ByVal value As EnumInvoiceType)
            _invoiceType = value
        End Set
    End Property

    ''' <summary>
    ''' Maps the reserved customer numbers 999995 to 999999 to their invoice types; any other value,
    ''' including 999990 to 999994, becomes Customer. The string customer number is compared
    ''' numerically, e.g. "999997" selects Cabinet.
    ''' </summary>
    Public Sub SetInvoiceTypeByCustomerNumber()
        Select Case Kundennummer
            Case 999999
                InvoiceType = EnumInvoiceType.ChanceCustomer
            Case 999998
                InvoiceType = EnumInvoiceType.Employee
            Case 999997
                InvoiceType = EnumInvoiceType.Cabinet
            Case 999996
                InvoiceType = EnumInvoiceType.Present
            Case 999995
                InvoiceType = EnumInvoiceType.Input
            Case Else
                InvoiceType = EnumInvoiceType.Customer
        End Select
    End Sub

    ''' <summary>
    ''' Customer fields below have no storage of their own; they read and write the form's text
    ''' boxes directly, so clear and the save routines always see what the form shows.
    ''' </summary>
    Property Vorname() As String
        Get
            Return _me.dbVorname.Text
        End Get
        Set(ByVal value As String)
            _me.dbVorname.Text = value
        End Set
    End Property

    Property Nachname() As String
        Get
            Return _me.dbName.Text
        End Get
        Set(ByVal value As String)
            _me.dbName.Text = value
        End Set
    End Property

    Property Strasse() As String
        Get
            Return _me.dbStrasse.Text
        End Get
        Set(ByVal value As String)
            _me.dbStrasse.Text = value
        End Set
    End Property

    Property Adresse() As String
        Get
            Return _me.dbAdresse.Text
        End Get
        Set(ByVal value As String)
            _me.dbAdresse.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text but compared with numeric reserved values in several places, which relies on
    ''' implicit numeric conversion of the text.
    ''' </summary>
    Property Kundennummer() As String
        Get
            Return _me.dbKundennummer.Text
        End Get
        Set(ByVal value As String)
            _me.dbKundennummer.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Gender code stored in the picture box tag; an empty tag reads as 0, and writing goes through
    ''' the form so the matching image is shown.
    ''' </summary>
    Property Geschlecht() As Integer
        Get
            If _me.Bild.Tag <> "" Then
                Return CByte(_me.Bild.Tag)
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Integer)
            _me.setGeschlechtAsImage(value)
        End Set
    End Property

    ''' <summary>
    ''' Resolves the employee id from the nickname in the employee box with a lookup on every read;
    ''' writing looks the id up and shows that employee's nickname instead.
    ''' </summary>
    Property Mitarbeiter_id() As Integer
        Get
            Dim d2 As CEmployeeData = CEmployee.Create.GetEmployeeByNickname_TRANS(Mitarbeiter)
            Return d2.id
        End Get
        Set(ByVal value As Integer)
            Dim d2 As CEmployeeData = CEmployee.Create.GetEmployeeByID_TRANS(value)
            Mitarbeiter = d2.nickname
        End Set
    End Property

    Property Mitarbeiter() As String
        Get
            Return CStr(_me.DbMitarbeiterID.EditValue)
        End Get
        Set(ByVal value As String)
            _me.DbMitarbeiterID.EditValue = value
        End Set
    End Property

    Property Geburtstag() As Boolean
        Get
            Return _me.GebMerker.Visible
        End Get
        Set(ByVal value As Boolean)
            _me.GebMerker.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Reading recalculates first through CalculateSum, which also reruns the bonus check for
    ''' regular customers; writing only stores the value on the form, so there is no recursion.
    ''' </summary>
    Property Summe() As Decimal
        Get
            CalculateSum()
            Return _me.Summe
        End Get
        Set(ByVal value As Decimal)
            _me.Summe = value
        End Set
    End Property

    ''' <summary>
    ''' Number of grid rows, not the summed quantities.
    ''' </summary>
    ReadOnly Property Count() As Integer
        Get
            Return _me.MyCreditList.RowCount
        End Get
    End Property

    ''' <summary>
    ''' Binds the invoice to its form and cash account and creates the bonus checker; the cash
    ''' account must be non-null because Initialize reads its company.
    ''' </summary>
    Public Sub New(ByVal dia As MdiKasse, ccacc As CCashAccountData)
        _me = dia
        currentCashAccount = ccacc
        Initialize()
    End Sub

    ''' <summary>
    ''' Leaves the form and the bonus checker unset, so only the cash account and invoice type are
    ''' initialised here.
    ''' </summary>
    Private Sub New(ccacc As CCashAccountData)
        currentCashAccount = ccacc
        InvoiceType = EnumInvoiceType.NotSpecified
    End Sub


    ''' <summary>
    ''' Resets the type and rebuilds the bonus checker for the current cash account's company;
    ''' needed again after clear, which drops the cash account.
    ''' </summary>
    Public Sub Initialize()
        InvoiceType = EnumInvoiceType.NotSpecified
        boni = New CBonusSystemChecker(currentCashAccount.companyID)
    End Sub

    ''' <summary>
    ''' Applies the customer's special price in place for bonus-system customers: articles use
    ''' rabatt_prod, everything else rabatt_service. Example: price 40 with a rate of 0.1 loses
    ''' Math.Round(4.0, 2) = 4, leaving 36, and the sum is recalculated from the new price.
    ''' </summary>
    Private Sub FillVIPDiscount(ByRef newPos As CIncomePositionValue)
        Dim discountPercent As Decimal = 0
        If (currentCustomer.bonus_system = 1 And Not ignoreVIPDiscounts) Then
            discountPercent = IIf(newPos.ProductKind = EProductKind.article, currentCustomer.rabatt_prod, currentCustomer.rabatt_service)
            ' Only a positive rate marks the description; a rate of 0 still runs the price and sum
            ' update but leaves them unchanged.
            If (discountPercent > 0) Then
                newPos.Description += " - Sonderpreis"
            End If
            newPos.Price -= Math.Round(newPos.Price * discountPercent, 2)
            newPos.calculateSum()
        End If
    End Sub

    ''' <summary>
    ''' Instead of changing the price, appends a separate discount line of amount 1 for the given
    ''' position, copying its article number, employee, account and VAT. Here the rate is divided by
    ''' 100, e.g. price 40 with rate 10 gives a line of -4.
    ''' </summary>
    Private Sub AddVIPDiscount(ByRef newPos As CIncomePositionValue)
        Dim VIPpos As CIncomePositionValue
        Dim discountPercent As Decimal = 0

        If (currentCustomer.bonus_system = 1 And Not ignoreVIPDiscounts) Then
            VIPpos = New CIncomePositionValue
            With VIPpos
                discountPercent = IIf(newPos.ProductKind = EProductKind.article, currentCustomer.rabatt_prod, currentCustomer.rabatt_service)
                If (discountPercent > 0) Then
                    .Description += "Sonderrabatt"
                End If
                .Amount = 1
                .Price = -(newPos.Price * discountPercent / 100)
                .Sum = .Price
                .ArticleNo = newPos.ArticleNo
                .Employee = newPos.Employee
                .EmployeeId = newPos.EmployeeId
                .Account = newPos.Account
                .ProductKind = EProductKind.discount
                .ProductGroup = ""
                .Category = 0
                .Vat = newPos.Vat
            End With
            ' The grid's default employee is set before the insert so the checked add uses the
            ' current operator.
            _me.MyCreditList.DefaultEmployee = Mitarbeiter
            _me.MyCreditList.AddToListWithCheck(VIPpos)
        End If

    End Sub

    ''' <summary>
    ''' Adds a ready-made position, signing its amount by the booking state, zeroing the price for
    ''' cabinet and gift invoices, applying the VIP price and filling a missing account. Errors are
    ''' shown in a message box and return False.
    ''' </summary>
    Public Function AddProductToCreditlist(newPos As CIncomePositionValue, Optional withoutEmployee As Boolean = False) As Boolean
        Dim erg As Boolean = False
        ' 1 for normal booking, -1 otherwise; e.g. amount 2 in a return state becomes -2.
        Dim faktor As Decimal = IIf(_bookingState = EnumStateBooking.normal, 1, -1)

        Try
            If (newPos.ArticleNo <> "" Or newPos.ArticleNo <> "-") Then
                'Wenn nicht gefunden und damit hinzufügen benötigt
                newPos.Amount *= faktor
                ' Category 0 marks a sale, 255 a return line; RemovePosition_, Find and
                ' SaveCreditList's booking text rely on this marker.
                newPos.Category = IIf(faktor = 1, 0, 255)
                If (InvoiceType = EnumInvoiceType.Cabinet Or InvoiceType = EnumInvoiceType.Present) Then
                    newPos.Price = 0
                End If
                FillVIPDiscount(newPos)
                If (newPos.Account = "") Then
                    FillSkrAccount(newPos)
                End If
                ' With withoutEmployee the position keeps whatever employee it carries and the
                ' grid default is left alone; otherwise only empty employee fields are filled from
                ' the current operator.
                If Not withoutEmployee Then
                    Dim MaerkerID_ As CEmployeeData = CEmployee.Create.GetEmployeeByNickname_TRANS(Mitarbeiter)
                    If (newPos.Employee = "") Then
                        newPos.Employee = Mitarbeiter
                    End If
                    If (newPos.EmployeeId = 0) Then
                        newPos.EmployeeId = MaerkerID_.id
                    End If
                    _me.MyCreditList.DefaultEmployee = Mitarbeiter
                End If
                _me.MyCreditList.AddToList(newPos)
                CalculateSum()
                erg = True
            Else
                ' Audible alarm of ten two-tone pairs for a position that cannot be added; the
                ' method then returns False.
                For i As Integer = 1 To 10
                    Console.Beep(880, 30)
                    Console.Beep(660, 30)
                Next
            End If
        Catch ex As Exception
            MsgBox(String.Format("Die Position konnte nicht hinzugefügt werden. Grund: {0}", ex.Message))
            erg = False
        End Try
        Return erg
    End Function

    ''' <summary>
    ''' Rates the grid positions against the bonus rules for the current time and refreshes the
    ''' premium indicator on the form.
    ''' </summary>
    Private Sub checkForBoni()
        _me.currentBonusPoints = boni.checkReceipt(GlobalCache.Now(), _me.MyCreditList.positions)
        _me.setRBarPremiumGlyph()
    End Sub

    ''' <summary>
    ''' Converts a parked position back into an income position and passes it through the first
    ''' overload, so sign, category, zero price for cabinet or gifts and the VIP price are applied
    ''' again according to the current state.
    ''' </summary>
    Public Function AddProductToCreditlist(ByVal posdata As CParkListPosition) As Boolean
        ' zwsichenstruktur notwendig. aus irgendeinem Grund ist die ProductKind-Eigenschaft in instruktur Byte aber in 
        ' der CIncomePositionValue-Struktur EnumProductKind
        Dim storage As New CIncomePositionValue()
        With posdata
            storage.ArticleNo = .ArticleNo
            storage.Amount = .Amount
            storage.Price = .Price
            storage.Description = .Description
            storage.EmployeeId = .EmployeeId
            storage.Employee = .Employee
            storage.AssistentId = .AssistentId
            storage.Assistent = .Assistent
            storage.ProductKind = .ProductKind
            storage.ProductGroup = .ProductGroup
            storage.Category = .Category
            storage.Vat = .Vat
            storage.Sum = .Sum
            storage.premiumId = .PremiumId
            storage.bonusCredits = .BonusCredits
        End With
        ' withoutEmployee stays False, but the parked employee is kept because only empty employee
        ' fields are overwritten.
        Return AddProductToCreditlist(storage)
    End Function

    ''' <summary>
    ''' Shared path for the article, service and article-number overloads; the caller has already
    ''' filled newPos from the catalogue, and the optional arguments override parts of it.
    ''' Exceptions are swallowed and return False without a message.
    ''' </summary>
    Private Function AddProductInternal(newPos As CIncomePositionValue,
                                            Optional ByVal p_anz As Integer = 1,
                                            Optional ByVal preis As Decimal = 0,
                                            Optional ByVal ma As Integer = 0,
                                            Optional ByVal ass As Integer = 0,
                                            Optional ByVal description As String = "",
                                            Optional ByVal productkind As Byte = 0,
                                            Optional ByVal productgroup As String = "",
                                            Optional NullPos As Boolean = False) As Boolean
        'Funktion zum einfügen in Gutschrift. Berücksichtigt ob gekauft oder zurückgegeben wird.
        '0=normaler Kauf positiv +
        '255=Rückgabe als separate, negative Position
        Dim erg As Boolean = False
        Dim faktor As Decimal = IIf(_bookingState = EnumStateBooking.normal, 1, -1)
        Try

            ' An empty or "-" article number means the lookup found nothing.
            If (newPos.ArticleNo <> "" AndAlso newPos.ArticleNo <> "-") Then
                'Wenn nicht gefunden und damit hinzufügen benötigt
                If (preis <> 0 OrElse NullPos) Then
                    'e_preis; evt eingegebener Preis; bei HE: Preis der eingetragen wurde. Wenn nicht: Preis aus Artikelliste
                    newPos.Price = preis
                End If
                If (description <> "") Then
                    newPos.Description = description
                End If
                ' Example: return booking with p_anz 3 gives amount -3 and category 255.
                p_anz = faktor * p_anz
                newPos.Amount = p_anz
                newPos.Category = IIf(faktor = 1, 0, 255)
                If (InvoiceType = EnumInvoiceType.Cabinet OrElse InvoiceType = EnumInvoiceType.Present) Then
                    newPos.Price = 0
                End If
                ' A missing or non-positive employee id falls back to the current operator; the
                ' employee name is always the current operator.
                newPos.EmployeeId = IIf(ma <= 0, Mitarbeiter_id, ma)
                newPos.Employee = Mitarbeiter
                newPos.AssistentId = ass
                ' Assistant name is looked up only for a positive id, otherwise blank.
                newPos.Assistent = If(ass <= 0, "", CEmployee.Create.GetEmployeeByID_TRANS(ass).nickname)
                ' Only service items take the caller's product kind; other kinds keep the one from
                ' the catalogue.
                newPos.ProductKind = CByte(IIf(newPos.ProductKind = EProductKind.service, productkind, newPos.ProductKind))
                ' The caller's product group is used only when the catalogue left it Nothing; an
                ' empty string is kept.
                newPos.ProductGroup = IIf(newPos.ProductGroup Is Nothing, productgroup, newPos.ProductGroup)

                FillVIPDiscount(newPos)
                FillSkrAccount(newPos)

                ' Recomputed after discount and account so the stored sum matches the final price
                ' and signed amount.
                newPos.calculateSum()

                _me.MyCreditList.DefaultEmployee = Mitarbeiter
                _me.MyCreditList.AddToList(newPos)

                CalculateSum()
                erg = True
            Else
                For i As Integer = 1 To 10
                    Console.Beep(880, 30)
                    Console.Beep(660, 30)
                Next
            End If

        Catch ex As Exception
            erg = False
        End Try
        Return erg
    End Function

    ''' <summary>
    ''' Service entry point; the service record fills the position and AddProductInternal does the
    ''' rest.
    ''' </summary>
    Friend Function AddProductToCreditlist(ByRef service As CServiceData,
                                            Optional ByVal p_anz As Integer = 1,
                                            Optional ByVal preis As Decimal = 0,
                                            Optional ByVal ma As Integer = 0,
                                            Optional ByVal ass As Integer = 0,
                                            Optional ByVal description As String = "",
                                            Optional ByVal productkind As Byte = 0,
                                            Optional ByVal productgroup As String = "",
                                            Optional NullPos As Boolean = False) As Boolean
        Dim newPos As New CIncomePositionValue
        newPos.FillPosWithArticle(service, "")
        Return AddProductInternal(newPos, p_anz, preis, ma, ass, description, productkind, productgroup, NullPos)
    End Function

    ''' <summary>
    ''' Article entry point; same flow as the service overload with an article record.
    ''' </summary>
    Friend Function AddProductToCreditlist(ByRef article As CArticleData,
                                            Optional ByVal p_anz As Integer = 1,
                                            Optional ByVal preis As Decimal = 0,
                                            Optional ByVal ma As Integer = 0,
                                            Optional ByVal ass As Integer = 0,
                                            Optional ByVal description As String = "",
                                            Optional ByVal productkind As Byte = 0,
                                            Optional ByVal productgroup As String = "",
                                            Optional NullPos As Boolean = False) As Boolean
        Dim newPos As New CIncomePositionValue
        newPos.FillPosWithArticle(article, "")
        Return AddProductInternal(newPos, p_anz, preis, ma, ass, description, productkind, productgroup, NullPos)
    End Function

    ''' <summary>
    ''' Looks the item up by its article number; an unknown number leaves the position without a
    ''' usable article number and AddProductInternal beeps.
    ''' </summary>
    Public Function AddProductToCreditlist(ByVal p_id As String,
                                            Optional ByVal p_anz As Integer = 1,
                                            Optional ByVal preis As Decimal = 0,
                                            Optional ByVal ma As Integer = 0,
                                            Optional ByVal ass As Integer = 0,
                                            Optional ByVal description As String = "",
                                            Optional ByVal productkind As Byte = 0,
                                            Optional ByVal productgroup As String = "",
                                            Optional NullPos As Boolean = False) As Boolean
        Dim newPos As New CIncomePositionValue
        newPos.FillPosWithArticle(p_id)
        Return AddProductInternal(newPos, p_anz, preis, ma, ass, description, productkind, productgroup, NullPos)
    End Function

    ''' <summary>
    ''' Picks the ledger account for a position: cabinet and gift customers get their fixed
    ''' accounts, staff and the other reserved numbers 999990 to 999995 keep the current account
    ''' (often empty, later filled by SaveCreditList), and regular customers get an account by kind
    ''' and VAT.
    ''' </summary>
    Private Sub FillSkrAccount(ByRef inPos As CIncomePositionValue)
        Select Case Kundennummer
            Case 999998 'Personal
                Exit Sub
            Case 999997 'Kabine
                inPos.Account = CSkrBusinessLogic.theCabinetAccount
                Exit Sub
            Case 999996 'Geschenke Privatverbrauch
                inPos.Account = CSkrBusinessLogic.theNonpaidPickingGoodAccount
                Exit Sub
            Case 999990 To 999995
                Exit Sub
        End Select

        ' Articles and services use VAT-dependent income accounts; coupon redemption and coupon
        ' sales both go to the coupon account.
        If (inPos.ProductKind = EProductKind.article) Then
            inPos.Account = CVatBusinessLogic.IncomeAccountProduct(inPos.Vat)
        ElseIf inPos.ProductKind = EProductKind.coupon OrElse inPos.ProductKind = EProductKind.couponSelling Then
            inPos.Account = CSkrBusinessLogic.theCouponAccount
        Else
            inPos.Account = CVatBusinessLogic.IncomeAccount(inPos.Vat)
        End If
    End Sub

    ''' <summary>
    ''' Adds an article whose price and description the operator enters in DlgPrice, prefilled from
    ''' the catalogue with gross price and VAT. Cancelling the dialog throws, which is caught and
    ''' returns False.
    ''' </summary>
    Public Function AddProductToCreditlist_Ask4Price(ByVal p_id As String, Optional ByVal p_anz As Integer = 1) As Boolean
        Dim newPos As New CIncomePositionValue

        Dim erg As Boolean = False
        Dim faktor As Decimal
        faktor = IIf(_bookingState = EnumStateBooking.normal, 1, -1)
        Dim priceDialog As DlgPrice
        Try
            newPos.FillPosWithArticle(p_id)

            If (newPos.ArticleNo <> "" AndAlso newPos.ArticleNo <> "-") Then
                'Wenn nicht gefunden und damit hinzufügen benötigt
                newPos.Amount = faktor * p_anz
                newPos.ArticleNo = p_id
                newPos.Category = IIf(faktor = 1, 0, 255)
                priceDialog = New DlgPrice(False)
                priceDialog.mwst = newPos.Vat
                priceDialog.dbBeschreibung.Text = newPos.Description
                priceDialog.brutto = newPos.Price

                ' Only an OK result takes the entered gross price and text and recalculates the
                ' sum.
                If priceDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    newPos.Price = priceDialog.brutto
                    newPos.Description = priceDialog.dbBeschreibung.Text
                    newPos.calculateSum()
                Else
                    Throw New Exception("Artikel ohne Preisangabe.")
                End If

                If (InvoiceType = EnumInvoiceType.Cabinet OrElse InvoiceType = EnumInvoiceType.Present) Then
                    newPos.Price = 0
                End If
                newPos.EmployeeId = Mitarbeiter_id
                newPos.Employee = Mitarbeiter
                newPos.Assistent = ""
                newPos.AssistentId = 0
                FillVIPDiscount(newPos)
                FillSkrAccount(newPos)

                _me.MyCreditList.DefaultEmployee = Mitarbeiter
                ' Uses the checked add, unlike AddProductInternal which calls AddToList directly.
                _me.MyCreditList.AddToListWithCheck(newPos)

                CalculateSum()

                erg = True
            Else
                For i As Integer = 1 To 10
                    Console.Beep(880, 30)
                    Console.Beep(660, 30)
                Next
            End If

        Catch ex As Exception
            erg = False
        End Try
        Return erg
    End Function

    ''' <summary>
    ''' Removes a position matching article, description and price; the marker is 255 only in
    ''' withdraw state and 0 otherwise, so it matches positions booked in that state. Failures
    ''' return False silently.
    ''' </summary>
    Public Function RemovePosition_(ByVal p_id As String, ByVal price As Decimal, ByVal description As String) As Boolean
        Dim erg As Boolean = False
        Try
            Dim plustag As Integer = IIf(_bookingState = EnumStateBooking.withdraw, 255, 0)

            _me.MyCreditList.RemoveFromList(p_id, plustag, description, price)

            CalculateSum()
            erg = True
        Catch ex As Exception
        End Try
        Return erg
    End Function

    ''' <summary>
    ''' Removes by grid row index; errors are swallowed and return False.
    ''' </summary>
    Public Function RemovePositionByIndex(ByVal idx As Integer) As Boolean
        Dim erg As Boolean = False
        Try
            _me.MyCreditList.RemoveFromList(idx)
            CalculateSum()
            erg = True
        Catch ex As Exception
        End Try
        Return erg
    End Function

    ''' <summary>
    ''' Total quantity of an article across rows with the given category, as reported by the grid.
    ''' </summary>
    Public Function PositionAmount(ByVal p_id As String, ByVal kat As Integer) As Integer
        Return _me.MyCreditList.GetAmountOfAll(p_id, kat)
    End Function

    ''' <summary>
    ''' Returns the grid row for article and category, or -1 when it is not found or the lookup
    ''' throws.
    ''' </summary>
    Private Function Find(ByVal p_id As String, ByVal kat As Integer) As Integer
        Dim idx As Integer = -1
        Try

            idx = _me.MyCreditList.FindRow(p_id, kat, False)
        Catch ex As Exception
        End Try
        Return idx
    End Function

    ''' <summary>
    ''' Looks the row up first; a -1 from Find is still passed to DecrementRow, and any exception
    ''' from it returns False.
    ''' </summary>
    Public Function PositionAmountDecrease(ByVal p_id As String, ByVal valueToSub As Integer, ByVal kat As Integer) As Boolean
        Dim slection As Integer

        Try
            slection = Find(p_id, kat)
            Dim erg As Boolean = False
            _me.MyCreditList.DecrementRow(slection, valueToSub)
            CalculateSum()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Decrements a known grid row by valueToSub and refreshes the total.
    ''' </summary>
    Public Function PositionAmountDecrease(ByVal selRow As Integer, ByVal valueToSub As Integer) As Boolean

        Try
            _me.MyCreditList.DecrementRow(selRow, valueToSub)
            CalculateSum()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Decrements the row holding the given position object.
    ''' </summary>
    Public Function PositionAmountDecrease(ByVal pos As CIncomePositionValue, ByVal valueToSub As Integer) As Boolean
        Try
            _me.MyCreditList.DecrementRow(pos, valueToSub)
            CalculateSum()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Same lookup as the decrease variant, but increments by valueToAdd.
    ''' </summary>
    Public Function PositionAmountIncrease(ByVal p_id As String, ByVal valueToAdd As Integer, ByVal kat As Integer) As Boolean
        Dim slection As Integer

        Try
            slection = Find(p_id, kat)
            _me.MyCreditList.IncrementRow(slection, valueToAdd)
            CalculateSum()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Increments a known grid row by valueToAdd and refreshes the total.
    ''' </summary>
    Public Function PositionAmountIncrease(ByVal selRow As Integer, ByVal valueToAdd As Integer) As Boolean
        Try
            _me.MyCreditList.IncrementRow(selRow, valueToAdd)
            CalculateSum()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Increments the row holding the given position object.
    ''' </summary>
    Public Function PositionAmountIncrease(ByVal pos As CIncomePositionValue, ByVal valueToAdd As Integer) As Boolean
        Try
            _me.MyCreditList.IncrementRow(pos, valueToAdd)
            CalculateSum()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Pushes the grid total to the form and, for a customer with an id below 999990, reruns the
    ''' bonus check so premium points follow every quantity change.
    ''' </summary>
    Public Sub CalculateSum()
        Summe = _me.MyCreditList.CalculateSum()
        If currentCustomer IsNot Nothing Then
            If currentCustomer.id < 999990 Then checkForBoni()
        End If
    End Sub

    ''' <summary>
    ''' Sum of grid positions of one product kind, computed by the grid.
    ''' </summary>
    Public Function CalculateSumsTypeSpecific(ByVal positionType As EProductKind) As Decimal
        Return _me.MyCreditList.CalculateSumsTypeSpecific(positionType)
    End Function

    ''' <summary>
    ''' Purchase-price total for a VAT set, computed by the grid.
    ''' </summary>
    Public Function CalculateSumsWithPurchasePrize(ByVal VATset As Integer) As Decimal
        Return _me.MyCreditList.CalculateSumsWithPurchasePrize(VATset)
    End Function

    ''' <summary>
    ''' True only when customer number, last name and first name are all empty and the grid has no
    ''' rows; any filled field keeps it False.
    ''' </summary>
    Public Function isClear() As Boolean
        Dim cleared As Boolean = False
        If (Kundennummer = "" And Nachname = "" And Vorname = "" And _me.MyCreditList.RowCount = 0) Then
            cleared = True
        End If
        Return cleared
    End Function

    ''' <summary>
    ''' Resets the invoice for the next customer. Unless the receipt is being parked, coupons sold
    ''' on this receipt are deleted from the coupon table first, since they were created before
    ''' payment and would otherwise stay valid without being paid.
    ''' </summary>
    Public Sub clear(Optional isParkingInvoice As Boolean = False)
        Dim warengutschein As CCouponData
        If _me.MyCreditList IsNot Nothing Then
            If _me.MyCreditList.positions.Count > 0 Then
                If Not isParkingInvoice Then
                    'Warengutschein entfernen.'
                    For Each p As CIncomePositionValue In _me.MyCreditList.positions
                        ' Every position's article number is tried as a coupon number; only found
                        ' coupons (id not 0) of kind couponSelling are deleted.
                        warengutschein = New CCouponData(p.ArticleNo)
                        If warengutschein.id <> 0 Then
                            If p.ProductKind = EProductKind.couponSelling Then
                                warengutschein.delete()
                            End If
                        End If
                    Next
                End If
            End If
            _me.MyCreditList.ClearGrid()
        End If

        Kundennummer = ""
        Vorname = ""
        Nachname = ""
        Adresse = ""
        Strasse = ""
        Summe = 0
        Geburtstag = False
        Geschlecht = 0
        InvoiceType = EnumInvoiceType.NotSpecified
        ' Customer and cash account are dropped too, so Initialize and a new customer are needed
        ' before the next booking.
        currentCustomer = Nothing
        currentCashAccount = Nothing
    End Sub

    ''' <summary>
    ''' True when a row with this article and category exists.
    ''' </summary>
    Public Function CheckPosition(ByVal p_id As String, ByVal kat As Integer) As Boolean
        Dim idx As Integer = _me.MyCreditList.FindRow(p_id, kat, False)
        Return IIf(idx >= 0, True, False)
    End Function

    ''' <summary>
    ''' The value comes from the positions, whose prices are already 0. Mode 0 (no payment kind)
    ''' books no cash.
    ''' </summary>
    Public Function TransferToCabinet() As Boolean
        Return SaveCreditList(0, 0, 0, 0, 0, 0, 0, 0, 0, "", "")
    End Function

    ''' <summary>
    ''' Gift or private-use booking with the same zero payment arguments as the cabinet transfer;
    ''' the booking text and account come from the customer number.
    ''' </summary>
    Public Function NonpaidPickingGood() As Boolean
        Return SaveCreditList(0, 0, 0, 0, 0, 0, 0, 0, 0, "", "")
    End Function

    ''' <summary>
    ''' Settles the receipt. Cabinet and gift invoices skip the payment dialog; all others open
    ''' DlgKassieren with the total, customer name, IBAN and current cash balance, then split the
    ''' total into payment channels and save.
    ''' </summary>
    Public Function Kassieren() As Boolean
        Dim gutschein As Decimal = 0
        Dim credit As Decimal = 0
        Dim given As Decimal = 0
        Dim zahlweise As Integer = 0
        Dim bar As Decimal = 0
        Dim ec As Decimal = 0
        Dim cc As Decimal = 0
        Dim cashc As Decimal = 0
        Dim res As Integer = 2
        Dim isOk As Boolean = False
        Dim ret As Decimal = 0
        Dim myCouponNo As String = ""
        Dim myIban As String = ""
        Dim cdat As CCompanyData = CCompanyData.WhoAmI

        ' Country abbreviation of the own company, passed to the payment dialog.
        Dim land As String = CSystem.Create.GetLookup("land_lu", "id", cdat.Country, DbType.AnsiString, "abbreviation")

        If (InvoiceType = EnumInvoiceType.Cabinet) Then
            isOk = TransferToCabinet()
        ElseIf (InvoiceType = EnumInvoiceType.Present) Then
            isOk = NonpaidPickingGood()
        Else

            Using DlgKasse As New DlgKassieren(land)
                With DlgKasse
                    .Init(Summe)
                    ' Regular customers show first and last name as account owner; reserved
                    ' numbers show only the last name field.
                    If currentCustomer.IsCustomer Then 'Kundentyp "Kunde" - also Bankverbindung intressant.
                        .k_accountOwner.Text = (String.Format("{0} {1}", currentCustomer.vorname, currentCustomer.nachname))
                    Else                                'Sonstiger Rechnung, nur Name.
                        .k_accountOwner.Text = currentCustomer.nachname
                    End If
                    .k_iban.EditValue = currentCustomer.bankAccount
                    .CashBalance = CCashBalance.Balance(_me.CashAccountId)
                    ' Booking on credit is offered only to regular customers below 999990.
                    If (Kundennummer < 999990) Then
                        .CreditFlag = True
                    End If
                    res = .ShowDialog
                    ' These IBAN and name updates run before the dialog result is checked, so they
                    ' change the in-memory customer even when the dialog is cancelled; only the
                    ' modes 7 and 8 branch below saves them.
                    If Not currentCustomer.IsCustomer Then
                        currentCustomer.nachname = .AccountOwner
                        currentCustomer.bankAccount = .Iban
                    Else
                        ' A changed IBAN replaces a stored one only after confirmation; an empty
                        ' stored IBAN is overwritten without asking.
                        If currentCustomer.bankAccount <> .Iban And Not String.IsNullOrEmpty(currentCustomer.bankAccount) Then
                            Dim ibanAnswer As MsgBoxResult = MsgBox("Die angegebene IBAN stimmt nicht mit der in den Kundendaten überein. Soll die neue IBAN in den Kundendaten gespeichert werden?", vbYesNo)
                            If (ibanAnswer = MsgBoxResult.Yes) Then
                                currentCustomer.bankAccount = .Iban
                            End If
                        Else
                            currentCustomer.bankAccount = .Iban
                        End If
                    End If
                    If (res = DialogResult.OK) Then
                        If .k_gutschein.EditValue IsNot Nothing Then
                            gutschein = .k_gutschein.EditValue
                        End If
                        If .k_kredit.EditValue IsNot Nothing Then
                            credit = .k_kredit.EditValue 'soll bis Mitternacht erst gebucht werden.
                        End If
                        If .k_gegeben.EditValue IsNot Nothing Then
                            given = .k_gegeben.EditValue
                        End If
                        zahlweise = .k_zahlweise.EditValue
                        ' Cash is what remains after coupon, credit and the non-cash channel.
                        ' Example mode 2: total 100, coupon 20, credit 0, EC 50 gives bar 30, ec
                        ' 50.
                        Select Case zahlweise
                            Case 1 ' Bar
                                bar = Summe - gutschein - credit
                            Case 2 'EC
                                ec = .k_gegeben_EC.EditValue
                                bar = Summe - gutschein - credit - ec
                            Case 4 'CC
                                cc = .k_gegeben_EC.EditValue
                                bar = Summe - gutschein - credit - cc
                            Case 5 'Cashcard
                                cashc = .k_gegeben_EC.EditValue
                                bar = Summe - gutschein - credit - cashc
                            Case 6 ' Überweisung/Rechnung
                                ' Transfer or invoice mode takes cash as given minus change
                                ' instead of deriving it from the total.
                                bar = given - .k_zurueck.EditValue
                                ec = .k_gegeben_EC.EditValue
                            ' Modes 7 and 8 book the second amount as bank transfer or debit; the
                            ' IBAN offer below applies only when the customer has no stored IBAN.
                            Case 7, 8
                                ret = .k_gegeben_EC.EditValue
                                bar = Summe - gutschein - credit - ret
                                If Not currentCustomer Is Nothing Then
                                    If String.IsNullOrEmpty(currentCustomer.bankAccount) Then
                                        If .Iban <> currentCustomer.bankAccount And currentCustomer.IsCustomer Then
                                            If MsgBox("Möchten Sie die Kontonummer in den Kundendaten speichern?", vbYesNo) = MsgBoxResult.Yes Then
                                                currentCustomer.bankAccount = .Iban
                                                currentCustomer.update()
                                            End If
                                        End If
                                    End If
                                End If
                        End Select

                        ' The split amounts map to SaveCreditList's parameters in order; konto
                        ' receives ret.
                        isOk = SaveCreditList(gutschein, credit, zahlweise, bar, ec, cc, cashc, ret, given, .CouponNo, .Iban)

                        _zahlungsart = zahlweise 'muss hier zur Mitternachtsübergabe gemerkt werden!
                    End If

                End With
            End Using
        End If
        Return isOk
    End Function

    ''' <summary>
    ''' Opens the new-customer dialog prefilled with the given name and stores the result; returns 0
    ''' when the dialog is cancelled or the insert fails, with a message only for the failed insert.
    ''' </summary>
    Private Function createCustomer(custName As String) As Integer
        Dim _newCustId As Integer

        Dim d3 As New DlgNewCustomer(custName)
        If (d3.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim c3 As CCustomerData = d3.getCustomerData
            _newCustId = CCustomer.Create.AddNewCustomer(c3, False)
            If (_newCustId = 0) Then
                MsgBox("Kunde konnte nicht angelegt werden. Sollte dieser Fehler häufig auftreten, melden Sie dies bitte dem Hersteller.", vbOKOnly, "Achtung")
            End If
        End If
        Return _newCustId
    End Function

    ''' <summary>
    ''' Stores the current grid as a receipt. It appends coupon and credit lines, fills accounts and
    ''' booking texts, totals article, service, discount and coupon values, rates bonus points,
    ''' inserts everything, then moves stock, updates coupons, customer data and the cash balance.
    ''' Returns False on rejection or error.
    ''' </summary>
    Protected Function SaveCreditList(ByVal gut As Decimal, ByVal kredit As Decimal, ByVal zahlungsart As Integer,
                                      ByVal bar As Decimal, ByVal ec As Decimal, ByVal cc As Decimal, ByVal cashc As Decimal, ByVal konto As Decimal, ByVal given As Decimal,
                                        ByVal couponNumber As String,
                                        ByVal iban As String) As Boolean
        Dim vorliegend = True
        Dim zeitstempel As Date
        Dim errstring As String = ""
        Dim c As CIncomeValue
        Dim c2 As CIncomePositionValue
        Dim c3 As CCouponData

        Dim N As Integer = 0
        Dim N2 As Integer = 1
        Dim list As List(Of CDbSessionObject) = Nothing
        Dim insertMessage As String = "Thekenverkauf" 'Justiziabel. Falsch darf hier nur " " da kein Eintrag sein.
        Dim isOK As Boolean = False
        ' Points spent through bonus-credit positions; when nonzero they replace the points earned
        ' by this receipt.
        Dim spentBonusCredits As Integer = calcBonusCredits()
        Dim customerState As Byte = 0

        ' Reserved numbers choose the booking text; walk-in customers get state 2, and regular
        ' customers who are not new today get state 1.
        Select Case Kundennummer
            Case 999999 'zufallskunde
                customerState = 2
            Case 999998 'Personal
                insertMessage = "Personalverkauf"
            Case 999997 'Kabine
                insertMessage = "Entnahme für Kabine"
            Case 999996 'Geschenke Privatverbrauch
                insertMessage = "Geschenk / Privatentnahme"
            Case 999995 'Bareinlage
                insertMessage = "Bareinlage Kasse"
            Case 999994 'Trinkgeld Unternehmer
                insertMessage = "Trinkgeld Unternehmer"
            Case 999990 To 999993  'unberücksichtigte Erstsätze
                insertMessage = ""
            Case Else 'Kunde
                insertMessage = "Thekenverkauf"
                If Not CCustomer.Create.IsCustomerNewToday(Kundennummer) Then
                    customerState = 1     'Wiederbesuch - Kundenkartenvergabe notwendig
                End If
        End Select

        If customerState = 1 Then
            If MsgBox("Ist der Kunde zum erstem Mal da und auf Empfehlung?", vbYesNo, "WICHTIG") = vbYes Then
                customerState = 1
            End If
        End If

        Try
            'Hauptdaten speichern  Es wird immer von Kunde 'VERKAUFT' ausgegangen.
            Dim discount As Decimal = 0
            Dim creditSum As Decimal = 0

            zeitstempel = GlobalCache.Now

            beleg = CInvoiceUID.Create.NewBelegnummer()
            c = New CIncomeValue

            ' Any credit means the receipt is not fully paid at settlement.
            If kredit <> 0 Then
                vorliegend = False
            End If

            c.Beleg = beleg
            c.IncomeDate = zeitstempel.Date
            c.IncomeTime = zeitstempel.TimeOfDay
            c.CustomerId = Kundennummer
            c.EmployeeId = Mitarbeiter_id
            c.CashKind = zahlungsart
            c.Sex = Geschlecht
            c.Street = Strasse
            c.Addresse = Adresse
            c.Discount = discount
            c.Sum = Summe
            c.Given = given
            c.Credit = kredit
            c.payed = vorliegend
            c.CashAccountId = _me.CashAccountId
            c.byCash = bar
            c.byEC = ec
            c.byCreditCard = cc
            c.byCashCard = cashc
            c.byBankTransferOrDebit = konto
            c.CustomerState = customerState
            c.iban = iban

            c.SetCustomerName(Vorname, Nachname)

            list = _me.MyCreditList.positions
            Dim gridPositionCount As Integer = list.Count

            ' A redeemed coupon becomes a negative position and lowers the receipt sum. Example:
            ' total 80 with coupon 30 adds a -30 line and c.Sum becomes 50.
            If gut > 0 Then
                Dim productAsAccessor As Object
                c2 = New CIncomePositionValue
                c3 = New CCouponData(couponNumber)
                'MNO_863
                productAsAccessor = c3
                ' Late-bound access through Object; a VAT-bearing coupon gets VAT from
                ' LookupVAT(2) and a blank account, filled below with CurrentSKRAccountNo,
                ' otherwise 0 VAT on the coupon account.
                If productAsAccessor.containsVat Then
                    c2.Vat = CVatBusinessLogic.LookupVAT(2)
                    c2.Account = ""
                Else
                    c2.Vat = 0
                    c2.Account = CSkrBusinessLogic.theCouponAccount
                End If

                c2.PositionNo = N2 + 1
                c2.ArticleNo = couponNumber
                c2.Amount = 1
                c2.Description = "Gutschein " + couponNumber
                c2.Employee = Mitarbeiter
                c2.Assistent = ""
                c2.Price = -gut
                c2.Sum = -gut
                c2.Category = 0
                c2.ProductKind = EProductKind.coupon
                c2.ProductGroup = "Coupon"
                c2.transfertext = ""

                list.Add(c2)
                c.Sum -= gut
            End If

            ' Credit taken becomes a negative line at default VAT booked on the invoice's fallback
            ' account, and the receipt sum drops by the same amount.
            If (c.Credit > 0) Then

                c2 = New CIncomePositionValue
                c2.PositionNo = N2 + 1
                c2.ArticleNo = "-"
                c2.Amount = 1
                c2.Description = "Kredit"
                c2.Employee = Mitarbeiter
                c2.Assistent = ""
                c2.Price = -c.Credit
                c2.Sum = -c.Credit

                Dim defvat As CVatData = GlobalCache.VatSkr.defaultVatData
                c2.Vat = defvat.vatValue
                c2.Category = 0
                c2.ProductKind = EProductKind.credit
                c2.ProductGroup = "Credit"
                c2.transfertext = ""
                c2.Account = CurrentSKRAccountNo

                list.Add(c2)
                c.Sum -= c.Credit
            End If

            ' Every position gets a fallback account and a booking text: sales carry the
            ' customer-number text, category 255 lines read as goods return.
            For Each a As CIncomePositionValue In list
                If a.Account = "" Then
                    a.Account = CurrentSKRAccountNo
                End If

                If (a.Category = 0) Then
                    a.transfertext = insertMessage
                Else
                    a.transfertext = "Warenrücknahme"
                End If
                Select Case a.ProductKind
                    Case EProductKind.article
                        c.TakeHomeVol += a.Sum
                        c.TakeHomeCount += a.Amount
                    Case EProductKind.service
                        c.ServiceVol += a.Sum
                        c.ServiceCount += a.Amount
                    Case EProductKind.discount
                        discount += a.Sum
                    Case EProductKind.coupon
                        ' Coupon total is kept positive although the coupon line itself is
                        ' negative.
                        c.Coupon += Math.Abs(a.Sum)
                    Case EProductKind.credit
                        ' Credit lines added by this method are negative; a positive creditSum
                        ' comes from credit repayment positions in the grid.
                        creditSum += a.Sum
                End Select
            Next
            c.Discount = discount

            Try
                ' Earned points come from the bonus checker only when nothing was spent; failures
                ' in the rating are ignored and leave bonusCredits as it was.
                If spentBonusCredits = 0 Then
                    If Not boni Is Nothing Then
                        c.bonusCredits = boni.checkReceipt(c.IncomeDate, list)
                    End If
                Else
                    c.bonusCredits = -spentBonusCredits
                End If
            Catch
            End Try

            ' A repayment may not exceed the debt. Example: customer credit -50 and repayment 60
            ' gives 10 > 0, so the receipt is refused and only the coupon and credit lines
            ' appended here are removed again; returning inside Try also skips the final list
            ' clear, leaving the grid positions intact.
            If (creditSum > 0) And (creditSum + currentCustomer.credit > 0) Then
                MsgBox(String.Format("Der Wert für den Kreditausgleich muss kleiner oder gleich der Kreditsumme {0}€ sein", -currentCustomer.credit))
                list.RemoveRange(gridPositionCount, list.Count - gridPositionCount)
                Return False
            End If

            c.insertWithPositions(list, "")

            If c.hasError Then
                isOK = False
                Throw New Exception(String.Format("Kassenbon wurde nicht gespeichert. Grund: {0}", c.errMessage))
            Else
                'Kassenbon gespeichert'

                If c.id = Nothing OrElse c.positionList.Count = 0 Then
                    isOK = False
                    Throw New Exception(String.Format("Kassenbon wurde nicht gespeichert. Grund: {0}", c.errMessage))
                End If
            End If

            belegid = c.id
            'Artikel auslagern
            Dim article As CArticleData = New CArticleData
            Dim c4 As CCouponData

            ' Stock and coupon updates run in one session between Begin and Finish; their errors
            ' are collected into errstring and shown together instead of aborting the save.
            CArticleData._session.Begin()

            For Each p As CIncomePositionValue In list
                If (p.ProductKind = EProductKind.article) Then
                    article.retrieveByEAN(p.ArticleNo)

                    If (article.id > 0) Then
                        ' Stock log takes the negated quantity, so a sale of 2 logs -2 and a
                        ' return of -1 logs +1.
                        CStockArticleProtocol.TransferFromToStockLog(article, -p.Amount, zeitstempel, c.EmployeeId, CStockArticleProtocol.ACTIONS.selling, insertMessage)
                        If CDbSessionObject._hasError Then
                            errstring = String.Format("{0}Protokoll für Artikel {1} wurde nicht geschrieben.{2}", errstring, p.ArticleNo, vbNewLine)
                        Else
                            article.InOutGoodsMovement(0, p.Amount) 'Stock Out
                            If article.hasError Then
                                errstring = String.Format("{0}Das Ausbuchen des Artikels {1} aus der Lagerverwaltung konnte nicht durchgeführt werden.{2}", errstring, p.ArticleNo, vbNewLine)
                            End If
                        End If
                    End If

                ElseIf (p.ProductKind = EProductKind.couponSelling) Then
                    ' A coupon sold on this receipt gets its selling date.
                    c4 = New CCouponData(p.ArticleNo)
                    If (c4 IsNot Nothing AndAlso c4.id > 0) Then
                        c4.sellingDate = c.IncomeDate
                        c4.update()
                        If (c4.hasError) Then
                            errstring = String.Format("{0}Der Gutschein {1} konnte nicht gespeichert werden.{2}", errstring, c4.couponNumber, vbNewLine)
                        End If
                    End If

                ElseIf (p.ProductKind = EProductKind.coupon) Then
                    c4 = New CCouponData(p.ArticleNo)
                    If (c4 IsNot Nothing AndAlso c4.id > 0) Then
                        With c4
                            .billingDate = c.IncomeDate
                            .billingCustomer = c.CustomerId()
                            .billingCustomerName = c.CustomerName
                            ' Position sums are negative, so redeeming lowers the remaining value;
                            ' e.g. 50 remaining with a -20 line leaves 30, and reaching exactly 0
                            ' marks the coupon encashed.
                            .remainingValue += p.Sum
                            If c4.remainingValue = 0 Then
                                .encashed = True
                            End If
                            .update()
                        End With
                        If (c4.hasError) Then
                            errstring = String.Format("{0}Der Wert des Gutscheins {1} konnte nicht geändert werden.{2}", errstring, c4.couponNumber, vbNewLine)
                        End If
                    End If
                End If
            Next
            CArticleData._session.Finish()

            If errstring <> "" Then
                MsgBox(String.Format("Folgende Hinweise zum Kassieren dieses Kassenbons liegen vor: {0}{1}", vbNewLine, errstring))
                errstring = ""
            End If

            'Am Ende
            'Behandlung
            'Ist kunde, kein Tressor - Behandlung in DB aufnehmen
            If c.CustomerId < 999990 Then
                Dim remark As String = " "
                Dim message As String = ""
                Using d As New DlgFastCustomerTreat
                    If (d.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                        remark = d.TreatmentRemark
                    End If

                    Dim treatment As New CTreatmentData(c, remark)
                    treatment.insert()
                    treatment.insertPositionsAsIncomePosValue(list)

                    If treatment.hasError Then
                        message = message + vbNewLine + "Fehler beim Abspeichern der Behandlung: " + treatment.errMessage
                    End If

                    If (d.SameColor) Then
                        If Not CColorTreatment.Create.CopyLastColorTreatment(c.CustomerId, c.IncomeDate) Then
                            message = message + vbNewLine + "Die letzte Farbrezeptur des Kunden konnte nicht kopiert werden."
                        End If
                    End If

                    If (d.SameWave) Then
                        If Not CWaveData.CopyLastWaveTreatment(c.CustomerId, c.IncomeDate) Then
                            message = message + vbNewLine + "Die letzte Wellenrezeptur des Kunden konnte nicht kopiert werden."
                        End If
                    End If

                    ' Adds earned points or subtracts spent ones, matching the sign stored on the
                    ' receipt.
                    If spentBonusCredits = 0 Then
                        currentCustomer.bonus_credits += c.bonusCredits
                    Else
                        currentCustomer.bonus_credits -= spentBonusCredits
                    End If

                    currentCustomer.anzahl_besuche += 1
                    currentCustomer.update()
                    If (message <> "") Then
                        MsgBox("Es sind folgende Fehler beim Aktualisieren der Kundendaten aufgetreten: " + vbNewLine + message, vbOKOnly, "Hinweis")
                    End If
                End Using
            End If

            ' Kassenstand fortschreiben
            If (zahlungsart = CIncomeValue.ECashKindConst.CASH Or zahlungsart = CIncomeValue.ECashKindConst.CASH_AND_EC) Then 'Bar, Bar und EC
                ' For cash modes the cash part goes into the drawer balance; for other modes only
                ' a negative cash part, i.e. cash paid out, is taken from the balance, e.g. byCash
                ' -15 subtracts 15.
                CCashBalance.AddToBalance(bar, _me.CashAccountId)
            Else
                With c
                    If -.byCash > 0 Then
                        CCashBalance.SubFromBalance(-.byCash, _me.CashAccountId)
                    End If
                End With
            End If

            'Kredit einbuchen (???)
            If (kredit > 0) AndAlso c.CustomerId < 999990 Then
                currentCustomer.credit -= kredit
                currentCustomer.update()
            End If

            ' A repayment raises it again, e.g. -30 with a repayment of 20 becomes -10.
            If creditSum > 0 Then
                currentCustomer.credit += creditSum
                currentCustomer.update()
            End If

            'Kassenbon in Protokoll schreiben
            Try
                ' Protocol failures are ignored and do not affect the result.
                If CProtocol.enabled AndAlso c IsNot Nothing Then
                    CProtocol.write(c, Date.MinValue)
                End If
            Catch e As Exception

            End Try
            isOK = True
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "Fehler")
            isOK = False
        End Try

        ' Clears the position list obtained from the grid after both success and caught errors.
        list.Clear()
        Return isOK
    End Function

    ''' <summary>
    ''' Stores the open receipt as a park list, copying header fields and numbering positions from
    ''' 1, and inserts header and positions in one session. Positions are stored with account 8400
    ''' and category 0, so return markers are not kept in the park list.
    ''' </summary>
    Public Function ParkCreditList() As Boolean
        Dim zeitstempel As Date
        Dim c As CParklistValue = New CParklistValue
        Dim c2 As CParkListPosition
        Dim N As Integer = 0
        Dim N2 As Integer = 1
        Dim list As List(Of CDbSessionObject) = New List(Of CDbSessionObject)
        Dim isOK As Boolean = False
        Try
            zeitstempel = GlobalCache.Now

            'Hauptdaten speichern
            c.ParklistDate = zeitstempel
            c.CustomerId = Kundennummer
            c.EmployeeId = Mitarbeiter_id
            c.Employee = Mitarbeiter
            c.FirstName = Vorname
            c.Name = Nachname
            c.Street = Strasse
            c.Addresse = Adresse
            c.Sum = Summe
            c.Birthday = Geburtstag
            c.Sex = Geschlecht
            c.CashAccountId = _me.CashAccountId

            For Each a As CIncomePositionValue In _me.MyCreditList.positions
                c2 = New CParkListPosition
                With a
                    c2.PositionNo = N2
                    c2.ArticleNo = .ArticleNo
                    c2.Amount = .Amount
                    c2.Description = .Description
                    c2.Price = .Price
                    c2.Sum = .Sum
                    c2.ProductKind = .ProductKind
                    c2.ProductGroup = .ProductGroup
                    If c2.ProductGroup Is Nothing Then
                        c2.ProductGroup = ""
                    End If
                    ' Missing employee or assistant ids are resolved from the stored abbreviation.
                    c2.EmployeeId = IIf(.EmployeeId = 0, CEmployee.Create.GetEmployeeIdByKuerzel(.Employee), .EmployeeId)
                    c2.AssistentId = IIf(.AssistentId = 0, CEmployee.Create.GetEmployeeIdByKuerzel(.Assistent), .AssistentId)
                    c2.Employee = .Employee
                    c2.Assistent = .Assistent
                    c2.Vat = .Vat
                    c2.Account = "8400"
                    c2.Category = 0

                    c2.PremiumId = a.premiumId
                    c2.BonusCredits = a.bonusCredits

                    N2 += 1


                    list.Add(c2)
                    N += 1
                End With
            Next

            ' Daten positionen in eigener transaktion eintragen
            CParklistValue._session.Begin()

            c.insert()
            c.AddPositions(list)

            CParklistValue._session.Finish()


            ' The error flag is checked after the session ends; an error raises an exception that
            ' is shown and returns False.
            If c.hasError Then
                Throw New Exception("Fehler beim Parken des Kassenbons. Grund:" + c.errMessage)
            End If

            isOK = True
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "Fehler")
            isOK = False
        End Try
        Return isOK
    End Function

    ''' <summary>
    ''' Loads a stored receipt by id and prints it with the current customer's bonus data.
    ''' </summary>
    Public Sub Print(ByVal _id As Integer, ByVal isStorno As Boolean, Optional isCopy As Boolean = False)
        Dim c As CIncomeValue = New CIncomeValue(_id)
        Print(c, currentCustomer, isStorno, isCopy)
    End Sub

    ''' <summary>
    ''' Builds print data from the receipt, its positions and receipt I/O, adds bonus totals only
    ''' for regular customers, and either shows the receipt dialog (profile setting ShowBon) or
    ''' prints directly. Errors are reported in a message box.
    ''' </summary>
    Public Shared Sub Print(ByRef inc As CIncomeValue, ByVal customer As CCustomerData, ByVal isStorno As Boolean, Optional isCopy As Boolean = False)
        Try
            Dim printData As New CPrintData
            Dim incPositionList As List(Of CDbSessionObject) = CIncomePositionValue.retrieveListGeneric(inc.id)

            Dim rIo As CReceiptIO = New CReceiptIO
            rIo.retrieveByIncome(inc)
            printData.setPrintData(inc, incPositionList, rIo)


            If customer IsNot Nothing Then
                If customer.IsCustomer Then
                    printData.bonusTotal = customer.bonus_credits
                    printData.bonusSystem = customer.bonus_system
                End If
            End If

            printData.accountOwner = inc.CustomerName

            printData.Iban = inc.iban
            printData.isCopy = isCopy
            ' A refund slip is needed only for a cancelled receipt with a negative sum.
            printData.needsCashBackTicket = (inc.storno AndAlso inc.Sum < 0)

            Dim b As Boolean = CConfiguration.SysGetProfile(Of Boolean)("ShowBon", False, "")
            If b Then
                Using D0 As New DlgPrintReceipt(printData, b, isStorno)
                    If D0.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    End If
                End Using
            Else
                Using printAction As New CPrintReceipt
                    printAction.Initialize(printData, GlobalCache.Now)
                    printAction.Print()
                End Using
            End If
        Catch ex As Exception
            MsgBox("Der Bon konnte nicht ausgedruckt werden. Grund: " & ex.Message)
        End Try
    End Sub

    'Generische Bon-/Rechnungsausgabe'
    Public Sub PrintBill(ByVal _id As Integer, ByVal _showDia As Boolean, ByVal isStorno As Boolean, Optional isCopy As Boolean = False)
        Try

            Dim printData As New CPrintData()
            Dim inc As CIncomeValue = New CIncomeValue(_id)
            Dim rIo As CReceiptIO = New CReceiptIO
            Dim incPositionList As List(Of CDbSessionObject) = CIncomePositionValue.retrieveListGeneric(inc.id)

            rIo.retrieveByIncome(inc)

            printData.setPrintData(inc, incPositionList, rIo)

            If currentCustomer IsNot Nothing Then
                printData.bonusTotal = currentCustomer.bonus_credits
                printData.bonusSystem = currentCustomer.bonus_system
            End If

            printData.isCopy = isCopy
            printData.needsCashBackTicket = (inc.storno AndAlso inc.Sum < 0)

            If _showDia Then
                Using D0 As New DlgPrintReceipt(printData, _showDia, isStorno)
                    If D0.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    End If
                End Using
            Else
                Using printAction As New CPrintReceipt
                    printAction.Initialize(printData, GlobalCache.Now)
                    printAction.Print()
                End Using
            End If
        Catch ex As Exception
            MsgBox("Die Rechnung konnte nicht ausgedruckt werden. Grund: " & ex.Message)
        End Try
    End Sub

    ' Bonuskredite ermitteln
    Public Function calcBonusCredits() As Integer
        Dim list As List(Of CDbSessionObject) = _me.MyCreditList.positions
        Dim ret As Integer = 0

        If list IsNot Nothing Then
            For Each a As CIncomePositionValue In list
                If Not (a.ProductKind <> EProductKind.article AndAlso (a.ProductKind <> EProductKind.service)) OrElse (a.ProductKind = EProductKind.discount) Then
                    ret += a.Amount * a.bonusCredits
                End If
            Next
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Inserts an empty cash receipt for the reserved number 999990 on the current cash account and
    ''' prints it as a cancellation without customer data.
    ''' </summary>
    Public Shared Sub CreateAndPrintNullBon()
        Dim kin As New CIncomeValue
        Dim nowTime = GlobalCache.Now
        kin.CashAccountId = CCashAccount.CurrentCashAccount.id
        kin.IncomeDate = nowTime.Date
        kin.IncomeTime = nowTime.TimeOfDay
        kin.CustomerId = 999990
        kin.CustomerName = "Nullbon"
        kin.EmployeeId = 0
        kin.CashKind = CIncomeValue.ECashKindConst.CASH
        kin.insertNullbon()

        Print(kin, Nothing, True)
    End Sub

End Class
