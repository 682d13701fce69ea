' Runs the cash-register form's construction, load-time setup, stylist assignment and keyboard or
' scanner input. The constructor builds the grids, the invoice and the article and service choice
' pools, registers both pools in SourcePool, and reads profile settings. The Load handler then
' fills the lookup data, sets up the bonus system, gives the pools their database connections and
' starts an empty invoice; while it runs, the loading flag keeps the group-selection handlers from
' querying. KeyUp passes keys through the Scanner and sends each finished code by its length to
' stylist login (setUser), product booking through SourcePool, or coupon redemption; a partial
' code restarts ScanTimer, which resets the scanner when it fires. Other handlers fill the service
' and product lists, change receipt quantities, and open the customer file or print a receipt from
' the day's receipt list.
Imports SalonpilotPluginInterface
Imports Gma.QrCodeNet.Encoding
Imports System.ComponentModel
Imports System.IO

Partial Public Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule
#Region "Variables"
    Private maxIndexX As Integer = 0
    Private maxIndexY As Integer = 0
    Private pinsert As Pen = New Pen(Brushes.Black, 1)
    Friend currentBonusPoints As Integer = 0
    ''' <summary>
    ''' Read when a coupon is scanned: the proposed redemption is the smaller of this amount and the
    ''' coupon's remaining value.
    ''' </summary>
    Private currentSumme As Decimal = 0
    Private onlyStandardPremium As Boolean = False
    Friend xChangedPremiumPoints As Integer = 0
#End Region


#Region "Window Lifetime"

    ''' <summary>
    ''' Order matters here: the service and product grids are initialised before the choice pools
    ''' that wrap them are created. Both pools are then added to SourcePool, so a barcode lookup in
    ''' KeyUp searches articles and services together. The pools only get their database connections
    ''' later, in the Load handler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        LocalizationManager.translateComponents(Me, "epos.cfg")
        InitParkList()
        InitServiceGrid()
        InitProductGrid()
        currentDay = GlobalCache.Today()
        Invoice = New CInvoice(Me, CashAccount)
        ArtikelPool = New CArticleChoice(Me, productListGrid)
        DLPool = New CServiceChoice(Me, serviceListGrid)
        SourcePool = New CChoiceManager
        SourcePool.Add(ArtikelPool)
        SourcePool.Add(DLPool)
        Scanner = New CScan()
        InitPremiumGrid()

        ' get access to the cash desk balance
        Dim cashBalance As Object = CConfiguration.SysGetProfile("DefaultCashBalanceVisibility", "")
        ' A missing profile value means the balance is visible. Any other value is compared with
        ' True, so only a value that converts to False hides it.
        If cashBalance Is Nothing OrElse cashBalance = True Then
            cashBalance = True
        Else
            cashBalance = False
        End If
        CashBalanceVisibility = cashBalance

        Dim scan As Integer = CConfiguration.SysGetProfile("ScanBufferEmpty", "")
        ' A stored value of 0 falls back to 500 milliseconds for the scan timer. For example, a
        ' stored 300 keeps the 300 ms pause that ends a scanned code.
        scannerDefault = IIf(scan = 0, 500, scan)
        ScanTimer.Interval = scannerDefault

        ' The lower panel of the positions splitter gets the sum group's height plus 5 pixels,
        ' both as its minimum and as its starting size.
        Dim h As Object = SumGroupControl.Height + 5
        KassenPositionPanel.Panel2.MinSize = h
        KassenPositionPanel.SplitterPosition = h

        ' The lower right panel is sized for five customer-file button heights plus 24. For
        ' example, a 40-pixel button gives 224 pixels.
        h = (cmdOpenCustomerFile.Height * 5) + 24
        SplitterRightSide.Panel2.MinSize = h
        SplitterRightSide.SplitterPosition = h
    End Sub

    Private Sub ConfigureModules()
        ' Hides the find-customer ribbon item unless the customer function is licensed.
        RBarFindCustomer.Visibility = IIf(DravaNia.SalonPilot.MyApplication.CheckFunctionalLicense(DravaNia.SalonPilot.MyApplication.Functions.customer), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
    End Sub

    ''' <summary>
    ''' Sets loading to True until the first invoice has been created, so the service and product
    ''' group handlers skip their queries while the combos and tables are being filled. Ctrl
    ''' tracking also starts out cleared.
    ''' </summary>
    Private Sub dlgKasse_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ConfigureModules()

        ' create mitarbeiterlist
        MitarbeiterTableAdapter.Fill(Sms_pro_employeeDataSet.mitarbeiter)


        ctrl = False
        loading = True

        ' refresh Bonussystemdaten
        bonusSystem = New CBonusSystemChecker(CCashAccount.CurrentCashAccount.companyID)

        ' The bonus system is created for the current cash account's company. Whether it is active
        ' decides if premium features are offered.
        If bonusSystem.isActive = False Then
            ' deaktivieren wenn nicht zugewiesen ist
            RBarPremium.Enabled = False
            ' Tab "Premium" ausblenden
            TabPagePremium.PageVisible = False
        End If


        FillPriceListCombo()
        ZahlungsartTableAdapter.Fill(Sms_pro_creditDataSet.zahlungsart)
        Dim standardCashAccount As CCashAccountData = CCashAccount.GetStandardCashAccount

        Me.Dienstleistung_typTableAdapter.FillSorted(Me.Sms_pro_serviceDataSet.dienstleistung_typ_lu)
        Me.Warengruppe_luTableAdapter.FillOrderd(Me.Sms_pro_artikelDataSet.warengruppe_lu)

        ' Fill InvoiceList
        Me.KassenbonTableAdapter.FillByDate(Me.Sms_pro_creditDataSet.kassenbon, GlobalCache.Today())

        Randomize()

        FillOffeneBonsListe()

        TicketsVisibility()

        TicketsWithPassword()

        ' The pools get their database connections here, after the constructor has created them.
        ' Barcode and article lookups made through SourcePool during key handling depend on these
        ' connections.
        ArtikelPool.Connection = CDatabaseManager.Create.GetConnection("artikel", "")
        DLPool.Connection = CDatabaseManager.Create.GetConnection("service", "")

        actualizeEmployeeList()


        Dim MA_id As Integer
        Dim MA_parts() As String

        ' Builds an array with an empty first slot followed by every active employee, so its
        ' length is the number of employees plus one.
        Dim mAliste As List(Of String) = CEmployee.Create.GetAllEmployeesByActivityKind(CEmployee.EmployeeState.Active)
        Dim i As Integer = 1
        ReDim MA_parts(mAliste.Count)
        MA_parts(0) = ""
        For Each ma As String In mAliste
            MA_parts(i) = ma
            i += 1
        Next

        ' Enable/Disable 
        RBarQuickPayment.Down = CConfiguration.SysGetProfile("Default Quick Payment", "")

        ' Default Stylist
        SetDefaultStylist(CConfiguration.SysGetProfile("Default Stylist", ""))

        ' Profile values read below are assigned directly and rely on VB conversion from the
        ' stored object.
        FavoriteIsAutoVisible = CConfiguration.SysGetProfile("FavoriteTabIsAutoVisible", "")

        ' Cash Bar Position
        Dim Bar1Pos As Object = CConfiguration.SysGetProfile("Cash Bar1", "")
        ' The splitter position is restored only when one has been stored. Otherwise the designer
        ' position stays.
        If Bar1Pos IsNot Nothing Then
            SplitContainerControl1.SplitterPosition = Bar1Pos
        End If

        ' MyCreditList wraps the receipt grid. KeyUp, FindArticle, FindService and the +/- key
        ' handler use it to find rows, focus rows and count positions, so it must exist before
        ' NewInvoice and before any key input.
        MyCreditList = New CReceiptPositionController(CreditListNew)

        ' Scanner initialisieren
        CScan.Create.Init()


        ' Starts an empty invoice while loading is still True.
        NewInvoice(False)


        ' Once loading is cleared, the group handlers run again. The price list is then reset to
        ' value 0, which is the <Alles> entry added by FillPriceListCombo.
        loading = False
        ' Unselect PriceListCombo
        PriceListCombo.EditValue = 0

        ' test premium start
        FillPremiumActions()


        InitQuickpanel()

    End Sub

    ''' <summary>
    ''' Rebuilds the price list combo. The first entry is &lt;Alles&gt; with value 0 and image 0,
    ''' followed by one entry per lookup row, with its id as the value and image indexes 1, 2, 3 …
    ''' in list order. If the lookup returns Nothing, the existing items are left as they are.
    ''' </summary>
    Friend Sub FillPriceListCombo()
        Dim plList As List(Of CLookup) = CService.Create.GetLookupWithBez("preisliste_lu")
        Dim i As Integer = 1
        If plList IsNot Nothing Then
            PriceListCombo.Properties.Items.Clear()
            PriceListCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("<Alles>", 0, 0))
            For Each pl As CLookup In plList
                PriceListCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(pl.description, pl.id, i))
                i += 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Aktualisiert die Liste der angemeldeten Mitarbeiter.
    ''' </summary>
    Friend Sub actualizeEmployeeList()
        ' With user administration active, each logged-in name is listed by its user name.
        ' Otherwise each name is treated as a passport number and listed by the employee's short
        ' name, but only when that employee has a personnel number. A message appears for every
        ' logged-in employee without a personnel number, and that employee is not listed.
        Try
            Dim isUserAadministration As Boolean = CUser.Create.UserAdministrationActivated
            Dim MA_parts() As String
            Dim ma As String
            Dim userList As List(Of String)
            Dim id As Integer

            ' The list always starts with an empty entry, before any logged-in names.
            DbMitarbeiterIDRepository.Items.Clear()
            DbMitarbeiterIDRepository.Items.Add("")
            userList = CUser.Create.GetLogged

            Dim i As Integer = 1
            ' The array has an empty slot 0 and one slot per logged-in entry. Slots are filled
            ' only for entries whose employee id is above 0.
            ReDim MA_parts(userList.Count)
            MA_parts(0) = ""

            For Each ma In userList
                If isUserAadministration = True Then
                    DbMitarbeiterIDRepository.Items.Add(CUser.Create.GetNameByUsername(ma))
                Else
                    Dim data As CEmployeeData = CEmployee.Create.GetEmployeeByPassport(ma)
                    id = data.id
                    If id > 0 Then
                        If data.personnelNumber <> "" Then
                            DbMitarbeiterIDRepository.Items.Add(CEmployee.Create.GetEmployeeShortNameById(id))
                        Else
                            MsgBox("Es gibt mindestens einen Mitarbeiter in Ihren Personaldaten, der keine Ausweisnummer hat. Bitte korrigieren Sie das.")
                        End If
                    End If
                End If
                ' only take a valid employee
                If id > 0 Then
                    MA_parts(i) = ma
                    i += 1
                End If
            Next
        Catch ex As Exception
            ' Any failure while building the list shows the error that occurred. Entries added
            ' before the failure stay in the list.
            MsgBox("Fehler beim Laden der angemeldeten Mitarbeiter: " & ex.Message, MsgBoxStyle.Critical, "Fehler")
        End Try


    End Sub

    ''' <summary>
    ''' The current day is written into the label on every repaint. This way it shows currentDay as
    ''' set in the constructor.
    ''' </summary>
    Private Sub aktDatum_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles aktDatum.Paint
        aktDatum.Text = currentDay.ToShortDateString()
    End Sub


#End Region


#Region "toggle_Books"


    ''' <summary>
    ''' Switches between normal and withdraw booking, then reloads the product list of the selected
    ''' group by calling the group handler directly. CheckArticleAmountAndAdhocTransferToStock
    ''' offers booking into stock only in the normal state.
    ''' </summary>
    Private Sub ToggleBookingState()
        If BookingState = EnumStateBooking.normal Then
            BookingState = EnumStateBooking.withdraw
        Else
            BookingState = EnumStateBooking.normal
        End If
        WarengruppeAuswahl_SelectedIndexChanged(ProductGrid, New System.EventArgs)

    End Sub
#End Region


#Region "checkUser"

    ''' <summary>
    ''' Makes an employee the current stylist and returns False when no valid employee could be set.
    ''' Nothing is done unless the stylist field is enabled or force is True. It is also skipped
    ''' when quick payment is down and a default stylist name is set. Both skipped cases return
    ''' True.
    ''' </summary>
    Friend Function setUser(userid As Integer, Optional force As Boolean = False) As Boolean
        Dim res As Boolean = True

        ' set current user db id
        If DbMitarbeiterID.Enabled Or force Then

            ' wird nur aus der encashProcess aufgerufen. Enabled ist in diesem Fall immer false
            If Not RBarQuickPayment.Down Or RBarDefaultStylistName.EditValue.Equals("") Then
                ' An id of zero or less clears the stylist field and returns False.
                If userid > 0 Then

                    Dim pc As String = CEmployee.Create.GetEmployeePassportNoById(userid)
                    ' An employee without a passport number cannot be matched to a login, so the
                    ' field is cleared and the result is False.
                    If pc <> "" Then

                        ' For a logged-in, active employee, the short name is shown. On an empty
                        ' receipt the flow moves on to the customer step, and an active
                        ' chance-customer mode is reset.
                        If CUser.Create.IsUserLoggedIn(pc) And CEmployee.Create.IsActive(userid) Then

                            DbMitarbeiterID.EditValue = CEmployee.Create.GetEmployeeShortNameById(userid)
                            If Me.MyCreditList.RowCount = 0 Then
                                GotoStep(ESteps.Customer)
                                If RBarChanceCustomer.Down Then
                                    SetChanceCustomer("", "", 0)
                                End If
                            End If
                        Else
                            ' If the employee is not logged in, a login is requested. The returned
                            ' id can belong to a different user; that user is then registered and
                            ' shown instead. A failed login resets the invoice, returns to the
                            ' stylist step and gives False.
                            If CUser.Create.IsUserLoggedIn(pc) = False Then
                                Dim loggedinId As Integer = ApplicationFrame.Create.LoginAndRegisterUser(userid)
                                If loggedinId > 0 Then
                                    If loggedinId <> userid Then
                                        pc = CUser.Create.GetUserById(loggedinId)
                                        ApplicationFrame.Create._register(pc)
                                        DbMitarbeiterID.EditValue = CUser.Create.GetNameByUsername(pc)
                                    Else
                                        ApplicationFrame.Create._register(pc)
                                        DbMitarbeiterID.EditValue = CEmployee.Create.GetEmployeeShortNameById(userid)
                                    End If
                                    GotoStep(ESteps.Customer)
                                    If RBarChanceCustomer.Down Then
                                        SetChanceCustomer("", "", 0)
                                    End If
                                Else
                                    DbMitarbeiterID.EditValue = ""
                                    NewInvoice(False)
                                    Me.GotoStep(ESteps.Stylist)
                                    res = False
                                End If

                            Else
                                ' For a logged-in but inactive employee, the field is cleared
                                ' while the result stays True.
                                DbMitarbeiterID.EditValue = ""
                            End If
                        End If
                    Else
                        DbMitarbeiterID.EditValue = ""
                        res = False
                    End If
                Else
                    DbMitarbeiterID.EditValue = ""
                    res = False
                End If
            End If
        End If
        Return res
    End Function

#End Region

    ''' <summary>
    ''' Ctrl is recorded on key down and always cleared again on key up.
    ''' </summary>
    Private Sub MdiKasse_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ctrl = e.Control
    End Sub

    Private Sub dlgKasse_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        ctrl = False

        ' Only Enter and key values 48 to 90 (digits and capital letters) are sent to the scanner.
        ' All other keys go to the function-key handling below.
        If e.KeyCode = Keys.Enter Or (e.KeyValue >= 48 And e.KeyValue <= 90) Then

            Dim code As Object
            ' A non-empty result is a finished code and is handled by its length. An empty result
            ' means more characters are expected, and the scan timer is restarted.
            code = Scanner.GetCode(e.KeyCode)

            If code IsNot Nothing AndAlso code <> "" Then
                scanbuffer = code

                ' Zu Fuß Durchsuchung der Artikelliste
                Select Case scanbuffer.Length()
                    Case 7
                        Dim artno As Integer = Mid(scanbuffer, 2)

                    ' A 15-character code is an employee passport. It is used only at the stylist
                    ' step, and only when an employee with an id above 0 is found.
                    Case 15
                        ' Mitarbeiter-Scan
                        If _stepnumber = ESteps.Stylist Then
                            Dim pc As CEmployeeData = CEmployee.Create.GetEmployeeByPassport(scanbuffer)
                            Dim num As Integer = pc.id
                            If num > 0 Then
                                setUser(num)
                            End If
                        End If


                    ' Codes of 8, 12 or 13 characters are barcodes and are handled only at the
                    ' positions step. A known product raises the quantity of its existing receipt
                    ' row or is booked as a new row. An unknown but valid barcode opens the
                    ' free-price dialog.
                    Case 8, 12, 13
                        ' Artikel Bei Bedarf Neu Anlegen
                        If _stepnumber = ESteps.Positions Then

                            Dim bc As CBarCode = New CBarCode(scanbuffer)

                            ' Suche im Pool
                            Dim p As CProductData = SourcePool.FindProductByBarcode(bc.FullNumber)

                            ' Auf örtlichen Grid prüfen
                            If Not p Is Nothing Then
                                ' The search looks for the product's ean in the current category,
                                ' so a repeated scan increases the quantity instead of adding a
                                ' duplicate row.
                                Dim id = MyCreditList.FindRow(p.GetValue("ean"), Category, False)

                                If id >= 0 Then
                                    IncAuswahl(id)
                                    MyCreditList.FocusRow(id)
                                Else
                                    BucheAuswahl(p)
                                    ' A new booking is added as the last row, which is why the
                                    ' last index gets the focus.
                                    MyCreditList.FocusRow(MyCreditList.RowCount() - 1)
                                End If
                            Else
                                ' Neuen Artikel erfassen
                                If bc.IsBarcode() Then
                                    Using dlg As DlgFreePrice = New DlgFreePrice(bc.FullNumber)

                                        dlg.Text &= " - Unbekannter Artikel"

                                        ' The dialog starts with the default VAT set, or 0 when
                                        ' there is none.
                                        Dim defaultVat As CVatData = GlobalCache.VatSkr.defaultVatData

                                        If Not defaultVat Is Nothing Then
                                            dlg.VATset = defaultVat.id
                                        Else
                                            dlg.VATset = 0
                                        End If

                                        ' On cabinet and present invoices the price in the dialog
                                        ' cannot be edited.
                                        If Invoice.InvoiceType = CInvoice.EnumInvoiceType.Cabinet _
                                            Or Invoice.InvoiceType = CInvoice.EnumInvoiceType.Present Then
                                            dlg.PriceEnable = False
                                        End If
                                        ' The description comes from the profile and falls back to
                                        ' a fixed text when that is empty.
                                        dlg.dbDescription.Text = CConfiguration.SysGetProfile("Free Price Default Text", "")
                                        If dlg.Description = "" Then
                                            ' SKR3 Vorbelegung "Einkaufshilfsstoffe"
                                            dlg.dbDescription.Text = "Friseurbedarf"
                                        End If
                                        Dim r As DialogResult = dlg.ShowDialog()

                                        ' OK books a free-price position from the dialog's gross
                                        ' price, VAT, amount, description, kind and group. Retry
                                        ' instead books the article number taken from the dialog.
                                        If r = Windows.Forms.DialogResult.OK Then
                                            BucheAuswahl(dlg.Brutto, dlg.VATpercent, dlg.Amount, dlg.Description, dlg.Productkind, dlg.Productgroup, "", "-", "")
                                        ElseIf r = Windows.Forms.DialogResult.Retry Then
                                            BucheAuswahl(dlg.ArtNo)
                                        End If
                                        MyCreditList.FocusRow(MyCreditList.RowCount() - 1)

                                    End Using
                                End If
                            End If
                        End If
                    ' A 16-character code is a coupon number. It is redeemed only at the positions
                    ' step, and only if a coupon with an id above 0 is found.
                    Case 16
                        ' Gutschein buchen
                        If _stepnumber = ESteps.Positions Then

                            Dim bc As CBarCode = New CBarCode(scanbuffer)

                            Dim coupon As CCouponData = New CCouponData(scanbuffer)
                            If coupon.id > 0 Then

                                With coupon

                                    If Not .encashed Then
                                        ' The owner check only runs when the coupon names a
                                        ' customer UID or name. A mismatch in either given one asks
                                        ' the user, and No abandons the whole key event.
                                        If (Not (.validForCustomer = "" And .validForCustomerName = "")) And
                                           ((.validForCustomer <> "" And currentCustomer.UID <> .validForCustomer) Or (.validForCustomerName <> "" And currentCustomer.FullName <> .validForCustomerName)) Then
                                            If MsgBox(String.Format("Hinweis: Kunde und Gutscheinbesitzer stimmen nicht überein. Der Gutschein ist für {0} ausgestellt." & vbCrLf & vbCrLf &
                                                      "Bestätigen Sie mit <OK>, wenn der Gutschein dennoch eingelöst werden soll.", .validForCustomerName), MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.No Then
                                                Exit Sub
                                            End If
                                        End If
                                        ' A coupon already on the receipt is rejected, so each
                                        ' coupon can be redeemed once per checkout.
                                        Dim id = MyCreditList.FindRow(coupon.couponNumber, Category, False)

                                        If id >= 0 Then
                                            MsgBox("Der Gutschein darf nur einmal pro Kassiervorgang abgescannt werden.")
                                        Else
                                            Using dlg As New DlgCouponEncash(coupon)
                                                ' For example, a receipt total of 30 with 50
                                                ' remaining on the coupon proposes 30, and the user
                                                ' can change the value in the dialog.
                                                dlg.EncashValue = Math.Min(Me.currentSumme, coupon.remainingValue)
                                                Dim r As DialogResult = dlg.ShowDialog
                                                If r = Windows.Forms.DialogResult.OK Then
                                                    Dim vatValue As Object = 0
                                                    Dim creditorValue As Object = ""
                                                    ' Wenn Buchungskonto ein UST-Konto ist, können die BKs einfach übernommen werden
                                                    ' und es wird keine Änderung am Buchungskonto vorgenommen
                                                    If .containsVat Then
                                                        ' A coupon on an account that contains VAT is booked
                                                        ' at the full VAT rate without a creditor. Otherwise
                                                        ' it is booked at 0 VAT, with the coupon account as
                                                        ' the creditor for the counter-entry.
                                                        vatValue = CVatBusinessLogic.LookupVAT(VatSetIndex.FULL)
                                                        creditorValue = ""
                                                    Else
                                                        ' wenn das Buchungskonto KEIN UST-Konto ist, muss eine Gegenbuchung für die Umbuchung des Zahlungsmittels erfolgen
                                                        vatValue = 0
                                                        creditorValue = CSkrBusinessLogic.theCouponAccount
                                                    End If

                                                    '   Wenn Bu-Konto UST
                                                    '       properties werden automatisch richtig gesetzt
                                                    '   Wenn Bu-Konto <> UST
                                                    '       UST-Konto (BU0) + creditor
                                                    Dim remark As String = String.Format("Einlösung: {0}", .remark)
                                                    ' The redeemed value is booked as a negative
                                                    ' position with quantity 1, which lowers the receipt
                                                    ' total. For example, redeeming 30 books -30.
                                                    BucheAuswahl(-dlg.EncashValue, vatValue, 1, remark, EProductKind.coupon, 0, "Gutschein", .couponNumber, creditorValue)
                                                End If
                                            End Using
                                        End If
                                    Else
                                        MsgBox("Der Gutschein ist bereits eingelöst worden")
                                    End If
                                End With
                            Else
                            End If
                        End If

                End Select
            ElseIf code = "" Then
                ' Marks the key as handled and restarts the timer on every key, so the scanner is
                ' reset only after a pause of one full interval without further input.
                e.Handled = True
                If Not ScanTimer.Enabled Then
                    ScanTimer.Enabled = True
                    ScanTimer.Start()
                Else
                    ScanTimer.Stop()
                    ScanTimer.Start()
                End If
            End If
        Else
            ' F2 = Dienstleistung
            'F3 = artikel
            'F4 = Parking
            Select Case e.KeyCode
                Case Keys.F2
                    TabControlSources.SelectedTabPage = TabPageDL
                    DienstleistungsartAuswahl.Focus()
                Case Keys.F3
                    TabControlSources.SelectedTabPage = TabPageProd
                    WarengruppeAuswahl.Focus()
                Case Keys.F4
                    ' The open-receipt list gets the focus both before and after the tab change.
                    offeneBonListe.Focus()
                    TabControlSources.SelectedTabPage = TabPagePark
                    offeneBonListe.Focus()

                Case Keys.F5
                    offeneBonListe.Focus()
                    TabControlSources.SelectedTabPage = TabPageFavourites
                    offeneBonListe.Focus()

                Case Keys.F6
                    ' F6 works only while the stylist field is enabled. The employee chosen in the
                    ' dialog is written to the field and made the current stylist.
                    If DbMitarbeiterID.Enabled Then
                        Using dlg As DlgEmployeeIdentification = New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.LoggedEmployees)
                            dlg.ShowDialog()
                            DbMitarbeiterID.EditValue = dlg.SelectedEmployee
                            SetAsCurrentStylist(DbMitarbeiterID.EditValue)
                        End Using
                    End If
                Case Keys.Up, Keys.Down

            End Select
        End If

    End Sub

#Region "findArticleArt, EmployeeArt, ServiceArt, WarengruppeArt"

    ''' <summary>
    ''' Fires one interval after the last key that did not finish a code. It resets the scanner so
    ''' that a half-read code is thrown away, and stops the timer until the next key.
    ''' </summary>
    Private Sub ScanTimer_Tick(sender As System.Object, e As System.EventArgs) Handles ScanTimer.Tick
        ' Eigentliche Verarbeitung passiert im Keyup-Event

        CScan.Create.Init()

        ScanTimer.Stop()
        ScanTimer.Enabled = False

    End Sub

    ''' <summary>
    ''' Lets the user pick an article in a dialog. An article already on the receipt has its row
    ''' quantity raised; otherwise it is booked as a new position. The focus always returns to the
    ''' receipt grid, even after a cancel.
    ''' </summary>
    Private Sub FindArticle()
        Dim emp As CScan = New CScan()
        Dim pp As String = ""

        Dim p As Decimal
        Dim scan As String
        Dim scanalternative As String = ""
        Dim headerScan As Boolean = False
        Dim DL_ID As String = ""
        Dim noScan As Boolean = False
        Dim fromBuffer As Boolean = False
        Dim i As Integer = 0

        Using articleSelector As DlgFindArticle = New DlgFindArticle
            If articleSelector.ShowDialog = DialogResult.OK Then

                scan = articleSelector.articleID
                ' Artikel in den Bon einbuchen
                If scan <> "" Then
                    Dim id = MyCreditList.FindRow(scan, Category, False)

                    If id >= 0 Then
                        IncAuswahl(id)
                    Else
                        BucheAuswahl(scan)
                    End If
                End If

            End If
        End Using
        MyCreditList.focus()

    End Sub

    ''' <summary>
    ''' Works like FindArticle, but takes the service's EAN from the service dialog.
    ''' </summary>
    Private Sub FindService()

        Dim p As String = ""
        Dim scan As String
        Dim scanalternative As String = ""
        Dim headerScan As Boolean = False
        Dim DL_ID As String = ""
        Dim noScan As Boolean = False
        Dim fromBuffer As Boolean = False
        Dim i As Integer = 0


        Using serviceSelector As DlgFindService = New DlgFindService()
            If serviceSelector.ShowDialog() = DialogResult.OK Then

                scan = serviceSelector.EAN
                ' DL in den Bon einbuchen
                If scan <> "" Then
                    Dim id = MyCreditList.FindRow(scan, Category, False)

                    If id >= 0 Then
                        IncAuswahl(id)
                    Else
                        BucheAuswahl(scan)
                    End If
                End If

            End If
        End Using
        MyCreditList.focus()
    End Sub
#End Region


#Region "Eventhandler"


    ''' <summary>
    ''' Prüft den Lagerbestand eines Artikels gegen die bereits verbuchte Menge und bietet
    ''' bei Fehlbestand eine Ad-hoc-Einbuchung ins Lager an.
    ''' </summary>
    Private Function CheckArticleAmountAndAdhocTransferToStock(ByRef product As CArticleData) As String
        ' -1 marks an article whose stock is not tracked. It leads to a description saying the
        ' article number is not recorded.
        Dim ActualStockAmount As Integer = IIf(product.onStock, product.stockAmount, -1)
        ' This is the quantity of the same ean already on the invoice in the normal category,
        ' which is subtracted from the stock below.
        Dim ActualInvoiceAmount = Invoice.PositionAmount(product.ean, ECategory.Normal)


        Dim Description As String = ""
        If ActualStockAmount = -1 Then
            Description = "Artikelnummer nicht erfasst"
        Else
            ' For example, a stock of 3 with 3 already on the invoice gives 0, which counts as out
            ' of stock. The stock booking is offered only in the normal booking state; in the
            ' withdraw state the result stays empty.
            If ActualStockAmount - ActualInvoiceAmount <= 0 Then
                If BookingState = EnumStateBooking.normal Then
                    Description = "Artikel nicht mehr auf Lager."
                    If MsgBox(Description & " Soll der Artikel automatisch in das Lager eingebucht werden?", MsgBoxStyle.YesNo, "Fehlbestand") = MsgBoxResult.Yes Then
                        ' The stylist shown in the field is looked up by short name and recorded
                        ' as the user of the stock movement.
                        Dim UserID As Object = CEmployee.Create.GetEmployeeIdByKuerzel(DbMitarbeiterID.EditValue)
                        Description = "Artikel konnte nicht in Kassenbon übertragen werden. Bitte erneut erfassen."
                        ' Books one unit into stock and raises the stock of the passed-in product
                        ' by one, so a later check sees it. An empty result tells the caller it
                        ' may go ahead.
                        CArticle.Create.InwardGoodsMovement(product.ean, 1, GlobalCache.Now, UserID, 1, "Ad-Hoc Einbuchung für Verkauf")
                        product.stockAmount += 1
                        Description = ""
                    End If
                End If

            End If
        End If
        Return Description
    End Function

    ''' <summary>
    ''' Skipped while the form is loading. Otherwise it reloads the service list for the chosen
    ''' group.
    ''' </summary>
    Private Sub DienstleistungsartAuswahl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles DienstleistungsartAuswahl.SelectedIndexChanged
        If Not loading Then
            SelectServiceGroup(DienstleistungsartAuswahl.SelectedValue)
        End If
    End Sub

    Private Sub SelectServiceGroup(serviceGroup As Integer)
        Dim msg As String = "0,00"
        Dim noError As Boolean = False
        Dim errMsg As String = "Fehler"
        Dim currDL As CServiceData = Nothing
        Dim cliData As List(Of CDbSessionObject) = Nothing

        Try
            ' Services are loaded for the group and the selected price list, sorted by the
            ' bezeichnung column. Any error is shown in a message box and the list is left as it
            ' was.
            cliData = CServiceData.retrieveListByGroup(serviceGroup, PriceListCombo.EditValue, "bezeichnung")
            FillServiceList(cliData)


        Catch ex As Exception
            Dim p As Object = 0
            MsgBox(ex.Message, MsgBoxStyle.Critical, errMsg)
        End Try

    End Sub


    ''' <summary>
    ''' Also called directly by ToggleBookingState to refresh the product list after the booking
    ''' state changes.
    ''' </summary>
    Private Sub WarengruppeAuswahl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles WarengruppeAuswahl.SelectedIndexChanged

        Dim cliData As List(Of CDbSessionObject) = Nothing
        Try
            If loading = False Then
                cliData = CArticleData.retrieveListByGroup(WarengruppeAuswahl.SelectedValue, "bezeichnung")
                FillProductList(cliData)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fehler")
        Finally
            ' The fetched list is cleared after the grid has been filled and also after an error.
            If Not cliData Is Nothing Then cliData.Clear()
        End Try

    End Sub


    ''' <summary>
    ''' + and - on the receipt grid raise or lower the quantity of the selected row, and the invoice
    ''' sum is recalculated afterwards. Nothing happens when the grid is empty or no row is
    ''' selected.
    ''' </summary>
    Private Sub CreditListGridView_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CreditListNewView.KeyPress

        If e.KeyChar = "+" Or e.KeyChar = "-" Then
            Dim obj As DevExpress.XtraGrid.Views.Grid.GridView = sender
            If obj.RowCount > 0 Then

                Dim index As Integer = MyCreditList.GetSelectedRowIndex
                If index >= 0 Then
                    If e.KeyChar = "+" Then
                        IncAuswahl(index)
                    ElseIf e.KeyChar = "-" Then
                        DecAuswahl(index)
                    End If
                    Invoice.CalculateSum()
                End If
            End If
            obj = Nothing
        End If

    End Sub

#End Region

#Region "Resize"
    ''' <summary>
    ''' Each resize helper hands its grid to the shared generic resize, using a fixed pair of
    ''' numbers per grid.
    ''' </summary>
    Private Sub CreditList_Resize(sender As Object, e As System.EventArgs)
        CGridAddOns.ResizeGrit_generic(sender, 3, 200)
    End Sub

    Private Sub DL_Resize(sender As Object, e As System.EventArgs)
        CGridAddOns.ResizeGrit_generic(sender, 1, 100)
    End Sub

    Private Sub ArtikelAuswahl_Resize(sender As Object, e As System.EventArgs)
        CGridAddOns.ResizeGrit_generic(sender, 2, 100)
    End Sub

    Private Sub InvoiceList_Resize(sender As Object, e As System.EventArgs)
        CGridAddOns.ResizeGrit_generic(sender, 1, 100)
    End Sub
#End Region

    ''' <summary>
    ''' Opens the customer file for the customer of the first selected row in the day's receipt
    ''' list. The focus then goes back to the receipt grid.
    ''' </summary>
    Private Sub KarteiButton_Click(sender As System.Object, e As System.EventArgs) Handles cmdOpenCustomerFile.Click
        If InvoiceListNewView.RowCount > 0 Then
            If InvoiceListNewView.SelectedRowsCount > 0 Then
                Dim selectedrows() As Integer = InvoiceListNewView.GetSelectedRows
                Dim kld_id As Integer = InvoiceListNewView.GetRowCellValue(selectedrows(0), "kunden_id")
                ApplicationFrame.Create.MenuCustomer_LinkClicked(kld_id)
            End If
        End If
        CreditListNew.Focus()

    End Sub

    ''' <summary>
    ''' Prints the receipt of the first selected row through a separate CInvoice on the same cash
    ''' account, with the customer loaded from that row, so the invoice being worked on is not used.
    ''' </summary>
    Private Sub PrintButton_Click(sender As System.Object, e As System.EventArgs) Handles cmdBonOpen.Click
        Dim title As String = ""

        If InvoiceListNewView.RowCount > 0 Then
            If InvoiceListNewView.SelectedRowsCount > 0 Then
                Dim iid As Integer
                Dim inv As CInvoice = New CInvoice(Me, Invoice.currentCashAccount)
                Dim selectedrows() As Integer = InvoiceListNewView.GetSelectedRows
                iid = InvoiceListNewView.GetRowCellValue(selectedrows(0), "id")
                Dim kld_id As Integer = InvoiceListNewView.GetRowCellValue(selectedrows(0), "kunden_id")
                inv.currentCustomer = New CCustomerData(kld_id)
                inv.Print(iid, False, True)
            End If
        End If

        CreditListNew.Focus()

    End Sub


End Class
