' Drives the salon cash register's receipt workflow: resetting a receipt, choosing a recipient
' (registered customer, walk-in, employee purchase or an internal booking type), and switching the
' ribbon and source panels to match. Work moves through steps held in _stepnumber by GotoStep:
' stylist first, then recipient, then positions, with each step enabling only its own ribbon
' groups. Every recipient handler fills currentCustomer and the header fields, sets
' Invoice.InvoiceType and Invoice.currentCustomer, then calls ConfigureCashByInvoiceType before
' moving to the positions step. Pseudo-recipients use fixed ids from 999994 to 999999, which
' visualizeBonusSystemPanel keeps out of the loyalty-point system. Cashing, the cash-input and tip
' dialogs, and discarding a receipt all end in NewInvoice, which clears the shared state and
' returns to the stylist step.
Imports System.Data.OleDb
Imports calrodex.CInvoice
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraLayout
Imports System.Drawing
Imports System.IO
Imports salonpilot.FreeTextInputControl
Imports System.Linq

Partial Public Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Resets the form to an empty receipt. isParkingInvoice is passed through to Invoice.clear,
    ''' and the cash account is read again on each reset so that a change of account applies to the
    ''' next receipt.
    ''' </summary>
    Private Sub NewInvoice(Optional ByVal isParkingInvoice As Boolean = False)
        dbBonusInactive.Visible = False
        dbBonusActive.Visible = False
        TabPagePremium.PageVisible = False
        xChangedPremiumPoints = 0
        Invoice.clear(isParkingInvoice)
        Invoice.currentCashAccount = CCashAccount.CurrentCashAccount

        ' Clears the visible positions list so that it matches the cleared Invoice object.
        MyCreditList.RemoveAll()

        currentCustomer = Nothing
        currentBonusPoints = 0

        ' With no recipient chosen yet, only the coupon and discount buttons (the last two flags)
        ' are enabled.
        SetOptionButtons(False, False, False, False, False, True, True)
        If RBarQuickPayment.Down = False Then TabControlSources.SelectedTabPage = TabPagePark

        ServiceContainer.Enabled = False
        ProductContainer.Enabled = False
        ParkListContainer.Enabled = True

        PanelCredit.Visible = False
        cmdBalanceCredit.Enabled = True

        ' The selection-changed handlers are called directly so the product and service lists are
        ' rebuilt for the new, empty receipt.
        WarengruppeAuswahl_SelectedIndexChanged(WarengruppeAuswahl, New System.EventArgs)
        DienstleistungsartAuswahl_SelectedIndexChanged(DienstleistungsartAuswahl, New System.EventArgs)

        ' Refreshes the cash balance label, today's receipts grid and today's income.
        SetKassenbestand()

        ' Clearing the stylist also raises DbMitarbeiterID_EditValueChanged, which sends the
        ' workflow back to the stylist step.
        DbMitarbeiterID.EditValue = ""
        BookingState = EnumStateBooking.normal
        RBarReturnArticle.Down = False

        GotoStep(ESteps.Stylist)

        ' Quick payment only goes ahead when a default stylist is configured. The stylist is
        ' preset and a walk-in customer is set at once, so the receipt starts directly at the
        ' positions step. If no default stylist is set, quick payment is switched off instead.
        If (RBarQuickPayment.Down And (RBarDefaultStylistName.EditValue <> "")) Then
            DbMitarbeiterID.EditValue = RBarDefaultStylistName.EditValue

            SetChanceCustomer()

        Else
            RBarQuickPayment.Down = False
        End If

    End Sub

    ' Gruppenbefehle enablen/ disablen
    Private Sub RibbonGroupEnable(ByVal rp As RibbonPageGroup, ByVal enable As Boolean)
        ' Enables or disables the BarItem behind each link in the group. The setting is on the
        ' item rather than the link, so the item changes wherever else it is linked in the ribbon.
        Dim bls As DevExpress.XtraBars.BarItemLinkReadOnlyCollection = rp.ItemLinks
        For i = 0 To bls.Count - 1
            bls.Item(i).Item.Enabled = enable
        Next

    End Sub

    Private Function LagermengeTesten(ByVal artNr As String) As Integer
        Return CArticleData.GetStockAmount(artNr)
    End Function

    ''' <summary>
    ''' Shows a CMsgBallon near (x, y) that disappears after 2000 ms. The title defaults to the
    ''' error caption and the icon to Info.
    ''' </summary>
    Public Sub PopupBalloon(ByVal sender As Object, ByVal x As Integer, ByVal y As Integer, ByVal _Message As String, _
                            Optional ByVal _TipIcon As ToolTipIcon = ToolTipIcon.Info, _
                            Optional ByVal _TipTitle As String = "Fehler!")
        Dim ballon As CMsgBallon
        ballon = New CMsgBallon(sender, _Message, _TipIcon, _TipTitle)
        ballon.Position(x, y)
        ballon.Show(2000, True)

    End Sub

    Private Sub SetAuswahlMenge(ByVal artNr As String, ByVal menge As Integer)
        SourcePool.SetAmount(artNr, menge)
    End Sub

    ' Wird beim Laden und Anzeigen des Archivs benötigt!
    Public Sub setGeschlechtAsImage(ByVal index As Integer)
        ' A negative index hides the gender picture. Any other index selects a picture from
        ' GenderImageList and must be within its bounds. The index is also kept as text in
        ' Bild.Tag.
        If index < 0 Then
            Bild.Visible = False
        Else
            Bild.Visible = True
            Bild.Image = GenderImageList.Images(index)
            Bild.Tag = index.ToString()
        End If
    End Sub

    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        MyCreditList.focus()
    End Sub

    ''' <summary>
    ''' The balance label is shown or hidden by CashBalanceVisibility, and the balance is read and
    ''' formatted only while it is visible. Today's receipts are reloaded in both cases.
    ''' </summary>
    Private Sub SetKassenbestand()
        Dim kasse As Decimal

        dbKassenbestand.Visible = CashBalanceVisibility
        If CashBalanceVisibility = True Then
            kasse = CCashBalance.Balance

            dbKassenbestand.Text = String.Format("Kassenbestand: {0:c}", kasse)
        End If
        KassenbonTableAdapter.FillByDate(Sms_pro_creditDataSet.kassenbon, GlobalCache.Today())
        CalculateDailyIncome()
    End Sub

    Private Sub CalculateDailyIncome()
        ' When balances are hidden, the income label falls back to a plain caption, so no amounts
        ' are shown.
        If CashBalanceVisibility Then

            Dim incomes As Decimal = 0

            incomes = CIncome.Create.CalculateCurrentDailyIncome(GlobalCache.Today())
            dbEinnahmen.Text = String.Format("Heutige Einnahmen: {0:c}", incomes)
        Else
            dbEinnahmen.Text = "Kassierte Belege"
        End If
    End Sub

    ''' <summary>
    ''' The flags are positional. The 1st enables free booking, the 2nd park, the 4th cash, the 5th
    ''' article return, the 6th coupon and the 7th discount.
    ''' </summary>
    Private Sub SetOptionButtons(ByVal _manual As Boolean, ByVal _park As Boolean, ByVal _newBon As Boolean, ByVal _cash As Boolean, ByVal _back As Boolean, ByVal _coupon As Boolean, ByVal _discount As Boolean)
        RBarFreeBooking.Enabled = _manual
        RBarPark.Enabled = _park
        RBarCash.Enabled = _cash
        RBarReturnArticle.Enabled = _back
        RBarCoupon.Enabled = _coupon
        RBarDiscount.Enabled = _discount
    End Sub

    Private Sub InvoiceListNew_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles InvoiceListNew.MouseMove
        Dim curMousePos As Point = New Point(CType(sender, Control).PointToClient(Control.MousePosition))
        ' Only horizontal movement counts. After a click at X=100, moving to X=111 (a distance of
        ' 11) hides the balloon, while any vertical movement leaves it open.
        If Math.Abs(previousMousePos.X - curMousePos.X) > 10 Then
            If Not balloon Is Nothing Then
                balloon.Hide()
            End If
        End If
    End Sub

    ''' <summary>
    ''' On a click, shows the positions of the first selected receipt as a balloon 40 px right of
    ''' and 20 px below the cursor, for 4000 ms. The click point is stored so that
    ''' InvoiceListNew_MouseMove can tell how far the mouse has moved since.
    ''' </summary>
    Private Sub InvoiceListNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvoiceListNew.Click
        Dim tipMessage As String = ""

        Dim curMousePos As Point = New Point(CType(sender, Control).PointToClient(Control.MousePosition))
        previousMousePos = curMousePos
        ' Nothing is shown when the grid is empty, when no row is selected, or when GetPositions
        ' returns Nothing or an empty list.
        If InvoiceListNewView.RowCount > 0 Then
            If InvoiceListNewView.SelectedRowsCount > 0 Then
                Dim arySelectedRows() As Integer = InvoiceListNewView.GetSelectedRows()
                Dim bonId As Integer = InvoiceListNewView.GetRowCellValue(arySelectedRows(0), "id")
                Dim InListe As List(Of String) = CIncome.Create.GetPositions(bonId)
                If InListe IsNot Nothing Then
                    If InListe.Count > 0 Then
                        For i = 0 To InListe.Count - 1
                            ' Each position becomes one line, ended by a carriage return.
                            tipMessage = tipMessage & InListe(i) & Chr(13)
                        Next
                        balloon = CMsgBallon.Create(CType(sender, GridControl).Parent, tipMessage)
                        ' The new balloon is hidden before it is positioned and then shown with
                        ' its own timeout.
                        balloon.Hide()

                        balloon.Position(curMousePos.X + 40, curMousePos.Y + 20)

                        balloon.Show(4000, False)

                        InListe.Clear()
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds the article tooltip. It is the column-2 value followed by a blank line, then one
    ''' "header: value" line each for columns 3, 4 and 1.
    ''' </summary>
    Private Sub ArtikelAuswahl_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        With e
            Dim arow As Integer = .RowIndex
            Dim toolTipText As String = ""
            Dim curMousePos As Point = New Point(CType(sender, Control).PointToClient(Control.MousePosition))
            Dim articlesGrid As DataGridView = CType(sender, DataGridView)
            ' A negative RowIndex (for example the header row) falls back to the row of the
            ' current cell. If that is negative too, the balloon is shown with empty text.
            Dim irow As Integer = If(arow >= 0, arow, articlesGrid.CurrentCell.RowIndex)
            If Not (irow < 0) Then
                toolTipText &= articlesGrid.Item(2, irow).Value.ToString & vbCr & vbCr
                toolTipText &= articlesGrid.Columns(3).HeaderText & ": " & articlesGrid.Item(3, irow).Value.ToString & vbCr
                toolTipText &= articlesGrid.Columns(4).HeaderText & ": " & articlesGrid.Item(4, irow).Value.ToString & vbCr
                toolTipText &= articlesGrid.Columns(1).HeaderText & ": " & articlesGrid.Item(1, irow).Value.ToString & vbCr
            End If

            articlesGrid = Nothing
            balloon = CMsgBallon.Create(CType(sender, DataGridView).Parent, toolTipText)
            balloon.Hide()
            balloon.Position(curMousePos.X + 40, curMousePos.Y + 20)
            balloon.Show(4000, False)
        End With

    End Sub

    ''' <summary>
    ''' Hides any open balloon as soon as the mouse leaves either of the two grids.
    ''' </summary>
    Private Sub TooltipHider_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles DLGrid.MouseLeave, InvoiceListNew.MouseLeave
        If Not balloon Is Nothing Then
            balloon.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick a registered customer in DlgKundensuche and copies the result into the
    ''' header fields and the Invoice.
    ''' </summary>
    Private Sub RBarFindCustomer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarFindCustomer.ItemClick
        Dim customerID As Integer = 0

        Using dlg As DlgKundensuche = New DlgKundensuche(Me)
            If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                ' Any exception raised while the customer is being applied is caught and dropped
                ' without a message, so the fields filled up to that point stay as they are.
                Try

                    GebMerker.Visible = False

                    dbKundennummer.Text = dlg.customerID.ToString()
                    currentCustomer = dlg.customerData

                    ' Only a customer with a positive id is treated as registered. Otherwise the
                    ' returned name is offered as a walk-in customer.
                    If Not currentCustomer Is Nothing And currentCustomer.id > 0 Then
                        With currentCustomer
                            dbName.Text = .nachname
                            dbVorname.Text = .vorname
                            dbStrasse.Text = .strasse
                            dbAdresse.Text = .plz & " " & .ort
                            Dim storedBirthday As Object = .geburtstag
                            If (Not storedBirthday Is Nothing) Then
                                Dim geburtstag As Date = CType(storedBirthday, Date)
                                Dim today As Date = CType(aktDatum.Text, Date)
                                ' The year is ignored, so the birthday marker shows whenever the
                                ' day and month match the date in aktDatum.
                                If (geburtstag.Day = today.Day And geburtstag.Month = today.Month) Then
                                    GebMerker.Visible = True
                                End If
                            End If

                            Dim gender As Integer = .geschlecht
                            setGeschlechtAsImage(gender)

                            ' Unlike SetCustomer, this path enables the containers and buttons
                            ' itself instead of calling ConfigureCashByInvoiceType. The park list
                            ' is therefore enabled even when it has no rows.
                            Invoice.InvoiceType = EnumInvoiceType.Customer
                            Invoice.currentCustomer = currentCustomer
                            SetOptionButtons(True, True, True, True, True, True, True)
                            SetDefaultUpperTab()

                            ServiceContainer.Enabled = True
                            ProductContainer.Enabled = True
                            ParkListContainer.Enabled = True

                            Dim currentCredit As Decimal = .credit

                            ' The credit panel is shown for any nonzero balance, negative ones
                            ' included.
                            If currentCredit <> 0 Then
                                PanelCredit.Visible = True
                                LabelOpenedCredit.EditValue = currentCredit
                            Else
                                PanelCredit.Visible = False
                            End If


                            GotoStep(ESteps.Positions)
                        End With

                    Else
                        askForChanceCustomer(currentCustomer.nachname & ", " & currentCustomer.vorname)
                    End If

                Catch ex As Exception
                End Try
            End If
        End Using
    End Sub

    Private Sub RBarChanceCustomer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarChanceCustomer.ItemClick

        ' Uses the name already in the header as the default walk-in name, or the generic walk-in
        ' label if the header is empty.
        If dbName.Text = "" Then
            askForChanceCustomer("Laufkunde")
        Else
            askForChanceCustomer(dbName.Text)
        End If

    End Sub
    ''' <summary>
    ''' Asks for walk-in details. The second radio button is preselected, and the three radio
    ''' buttons map to gender codes 1, 2 and 3.
    ''' </summary>
    Private Sub askForChanceCustomer(ByVal _name As String)

        Dim laufkundenNr As Integer = CInt(100000.0F * Rnd())

        Dim dlg As New DlgLaufkundendaten

        dlg.nachname.Text = _name
        dlg.RadioButton2.Checked = True

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' An empty name is replaced by the generic label with a trailing space. This keeps it
            ' non-empty, so SetChanceCustomer does not replace it again.
            If dlg.nachname.Text = "" Then dlg.nachname.Text = "Laufkunde "
            Dim geschlecht As Integer
            If dlg.RadioButton1.Checked Then
                geschlecht = 1
            ElseIf dlg.RadioButton2.Checked Then
                geschlecht = 2
            Else
                geschlecht = 3
            End If
            SetChanceCustomer(dlg.nachname.Text, dlg.plz.Text, geschlecht)
        End If
        dlg.Dispose()

    End Sub
    ''' <summary>
    ''' Sets up a walk-in customer under the fixed id 999999.
    ''' </summary>
    Friend Sub SetChanceCustomer(Optional ByVal name As String = "", Optional ByVal zipcode As String = "", Optional ByVal sex As Integer = 0)

        GotoStep(ESteps.Customer)
        ' SetCustomer sets the invoice type to Customer and already moves to the positions step.
        SetCustomer(999999, IIf(name = "", "Laufkunde", name), zipcode, sex)
        ' The type is set to ChanceCustomer only after SetCustomer returns, which overwrites the
        ' Customer type set inside it. The second ConfigureCashByInvoiceType call then applies the
        ' buttons for a walk-in.
        Invoice.InvoiceType = EnumInvoiceType.ChanceCustomer

        ConfigureCashByInvoiceType(Invoice.InvoiceType)

        GotoStep(ESteps.Positions)


    End Sub

    ''' <summary>
    ''' For 999999 it builds a customer in memory only. Any other id is loaded through
    ''' CCustomerData.
    ''' </summary>
    Friend Sub SetCustomer(ByVal CustomerID As Integer, Optional ByVal nname As String = "", Optional ByVal zip As String = "", Optional ByVal sex As Integer = 3)

        Dim laufkundenNr As Integer = 0
        Dim geschlecht As Integer

        If CustomerID = 999999 Then
            ' The walk-in's first name is a random number made from Rnd() in the range 0 to 1,
            ' scaled by 100000 and rounded by CInt. For example, 0.123456 gives 12345.6, which
            ' rounds to 12346, so the result is at most 100000.
            laufkundenNr = CInt(100000.0F * Rnd())
            currentCustomer = New CCustomerData()
            If nname <> "" Then currentCustomer.nachname = nname Else currentCustomer.nachname = "Laufkunde "
            currentCustomer.id = 999999
            currentCustomer.plz = zip
            currentCustomer.vorname = laufkundenNr.ToString()
            currentCustomer.geschlecht = sex
        Else
            currentCustomer = New CCustomerData(CustomerID)
        End If

        If Not currentCustomer Is Nothing Then

            Dim customer As CCustomerData = currentCustomer

            Try

                GebMerker.Visible = False

                dbKundennummer.Text = customer.id.ToString
                dbName.Text = customer.nachname
                dbVorname.Text = customer.vorname
                dbStrasse.Text = customer.strasse
                dbAdresse.Text = customer.plz & " " & customer.ort
                Dim gtag As Date = customer.geburtstag
                ' Date.MinValue stands for "no birthday stored". Only a real date is compared by
                ' day and month with aktDatum.
                If (Not gtag.Equals(Date.MinValue)) Then
                    Dim geburtstag As Date = gtag
                    Dim today As Date = CType(aktDatum.Text, Date)
                    If (geburtstag.Day = today.Day And geburtstag.Month = today.Month) Then
                        GebMerker.Visible = True
                    End If
                End If

                geschlecht = customer.geschlecht
                setGeschlechtAsImage(geschlecht)

                Invoice.InvoiceType = EnumInvoiceType.Customer
                ConfigureCashByInvoiceType(Invoice.InvoiceType)

                Dim currentCredit As Decimal = customer.credit

                If currentCredit <> 0 Then
                    PanelCredit.Visible = True
                    LabelOpenedCredit.EditValue = currentCredit

                Else
                    PanelCredit.Visible = False
                End If

                GotoStep(ESteps.Positions)


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Fehler")

            End Try
        End If
        ' These two steps run even after an exception, so the bonus panel and Invoice always
        ' reflect the customer object that was built or loaded.
        visualizeBonusSystemPanel()

        Invoice.currentCustomer = currentCustomer

    End Sub

    ''' <summary>
    ''' Books an employee purchase. The employee is chosen in a dialog and stored as a
    ''' pseudo-customer with id 999998 and the employee's nickname as the last name.
    ''' </summary>
    Private Sub RBarStaffDiscountSales_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarStaffDiscountSales.ItemClick
        Dim fotoPath As String
        Dim currentEmployee As CEmployeeData

        Dim employeeId As Integer = CEmployee.Create.GetEmployeeIdByDialog()

        ' A result of zero or less means no employee was chosen, and nothing on the current
        ' receipt changes.
        If employeeId <= 0 Then Return
        currentEmployee = New CEmployeeData(employeeId)

        currentCustomer = New CCustomerData()

        With currentCustomer
            .vorname = "Personaleinkauf"
            .nachname = currentEmployee.nickname
            .id = "999998"
            dbVorname.Text = .vorname
            dbName.Text = .nachname
            dbStrasse.Text = ""
            dbAdresse.Text = ""
            dbKundennummer.Text = .id.ToString
            ' Clears the picture first, so no gender or earlier photo remains when the employee
            ' has no photo file.
            Bild.Image = Nothing
        End With

        fotoPath = currentEmployee.fotoPath
        If fotoPath <> "" Then
            ' A copy of the loaded image is shown, so the file is closed at once.
            If File.Exists(fotoPath) Then
                Using img As Image = Image.FromFile(fotoPath)
                    Bild.Image = New Bitmap(img)
                End Using
            End If
        End If

        Invoice.InvoiceType = EnumInvoiceType.Employee
        Invoice.currentCustomer = currentCustomer
        ConfigureCashByInvoiceType(Invoice.InvoiceType)

        GotoStep(ESteps.Positions)

    End Sub


    ''' <summary>
    ''' Books an internal cabinet withdrawal under the pseudo-customer id 999997. No services are
    ''' offered, and coupons, discounts and returns are switched off.
    ''' </summary>
    Private Sub RBarCabinUse_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCabinUse.ItemClick

        currentCustomer = New CCustomerData()

        With currentCustomer
            .nachname = "Kabinettentnahme interne Umbuchung"
            .id = "999997"
            dbVorname.Text = ""
            dbName.Text = .nachname
            dbStrasse.Text = ""
            dbAdresse.Text = ""
            dbKundennummer.Text = .id.ToString()
            Bild.Image = Nothing
        End With

        Invoice.InvoiceType = EnumInvoiceType.Cabinet
        Invoice.currentCustomer = currentCustomer

        ConfigureCashByInvoiceType(Invoice.InvoiceType)
        GotoStep(ESteps.Positions)
    End Sub
    Private Sub SetDefaultUpperTab()
        ' The favourites tab takes priority. Otherwise the services tab is chosen, unless quick
        ' payment is active, in which case the current tab is kept.
        If FavoriteIsAutoVisible Then
            TabControlSources.SelectedTabPage = TabPageFavourites
        Else
            If Not RBarQuickPayment.Down Then TabControlSources.SelectedTabPage = TabPageDL
        End If

    End Sub

    ''' <summary>
    ''' Sets the panels and buttons for each invoice type. Whenever the park list is allowed at all,
    ''' it is enabled only if parkListGrid holds rows. A type not listed here leaves the screen
    ''' unchanged.
    ''' </summary>
    Private Sub ConfigureCashByInvoiceType(ByVal invoiceType As EnumInvoiceType)
        Select Case invoiceType
            Case EnumInvoiceType.Customer
                ServiceContainer.Enabled = True
                ProductContainer.Enabled = True
                ParkListContainer.Enabled = parkListGrid.RowCount > 0
                SetDefaultUpperTab()
                SetOptionButtons(True, True, True, True, True, True, True)
            Case EnumInvoiceType.ChanceCustomer
                ServiceContainer.Enabled = True
                ProductContainer.Enabled = True
                ParkListContainer.Enabled = parkListGrid.RowCount > 0
                SetDefaultUpperTab()
                SetOptionButtons(True, True, True, True, True, True, True)
            ' Employee purchases offer products only, with no services and no parking.
            Case EnumInvoiceType.Employee
                ServiceContainer.Enabled = False
                ProductContainer.Enabled = True
                ParkListContainer.Enabled = False
                TabControlSources.SelectedTabPage = TabPageProd
                SetOptionButtons(True, False, True, True, True, True, True)
            Case EnumInvoiceType.Cabinet
                ServiceContainer.Enabled = False
                ProductContainer.Enabled = True
                ParkListContainer.Enabled = parkListGrid.RowCount > 0
                TabControlSources.SelectedTabPage = TabPageProd
                SetOptionButtons(False, True, True, True, False, False, False)
            Case EnumInvoiceType.Present
                ServiceContainer.Enabled = False
                ProductContainer.Enabled = True
                ParkListContainer.Enabled = parkListGrid.RowCount > 0
                TabControlSources.SelectedTabPage = TabPageProd
                SetOptionButtons(False, True, True, True, False, False, False)
            ' Cash inputs and tips book an amount through a dialog, so both the product and the
            ' service lists stay disabled.
            Case EnumInvoiceType.Input
                ServiceContainer.Enabled = False
                ProductContainer.Enabled = False
                ParkListContainer.Enabled = False
                TabControlSources.SelectedTabPage = TabPageProd
                SetOptionButtons(True, False, True, True, True, True, True)
            Case EnumInvoiceType.Tip
                ServiceContainer.Enabled = False
                ProductContainer.Enabled = False
                ParkListContainer.Enabled = False
                TabControlSources.SelectedTabPage = TabPageProd
                SetOptionButtons(True, False, True, True, False, False, False)
        End Select
    End Sub


    ''' <summary>
    ''' Books an unpaid private withdrawal or gift under the pseudo-customer id 999996, with the
    ''' same panel setup as a cabinet withdrawal.
    ''' </summary>
    Private Sub RBarPresentPrivate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPresentPrivate.ItemClick
        currentCustomer = New CCustomerData()
        With currentCustomer
            .nachname = "Unentgeltliche Entnahme; privat/Geschenk"
            .id = "999996"
            dbVorname.Text = ""
            dbName.Text = .nachname
            dbStrasse.Text = ""
            dbAdresse.Text = ""
            dbKundennummer.Text = .id.ToString()
            Bild.Image = Nothing
        End With

        Invoice.InvoiceType = EnumInvoiceType.Present
        Invoice.currentCustomer = currentCustomer

        ConfigureCashByInvoiceType(Invoice.InvoiceType)
        GotoStep(ESteps.Positions)
    End Sub

    ''' <summary>
    ''' Books a cash input under the pseudo-customer id 999995. On OK the amount is written as a
    ''' contribution and added to the cash balance. Both OK and cancel end with a fresh receipt, so
    ''' no positions are ever added under this type.
    ''' </summary>
    Private Sub RBarCashInput_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCashInput.ItemClick
        currentCustomer = New CCustomerData()
        Dim income As CIncome

        With currentCustomer
            .nachname = "Kasseneinlage"
            .id = "999995"
            dbVorname.Text = ""
            dbName.Text = .nachname
            dbStrasse.Text = ""
            dbAdresse.Text = ""
            dbKundennummer.Text = .id.ToString()
            Bild.Image = Nothing
        End With

        Invoice.InvoiceType = EnumInvoiceType.Input
        Invoice.currentCustomer = currentCustomer
        ConfigureCashByInvoiceType(Invoice.InvoiceType)

        Using dlg As DlgCashInput = New DlgCashInput()
            If dlg.ShowDialog() = DialogResult.OK Then
                CIncomeValue.CashContribution(dlg.Value, GlobalCache.Now, 0, "", currentCustomer, Invoice.currentCashAccount, dlg.Account, dlg.Description)
                Call CCashBalance.AddToBalance(dlg.Value)
                NewInvoice()
                MyCreditList.focus()
            Else
                NewInvoice()
                MyCreditList.focus()
            End If

        End Using
    End Sub

    ''' <summary>
    ''' Books the owner's tip under the pseudo-customer id 999994. The same path is used as for a
    ''' cash input, except the booking account is looked up by its SKR function and not chosen in
    ''' the dialog.
    ''' </summary>
    Private Sub RBarTip_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarTip.ItemClick

        currentCustomer = New CCustomerData()
        Dim income As CIncome

        With currentCustomer
            .nachname = "Trinkgeld Unternehmer"
            .id = "999994"
            dbVorname.Text = ""
            dbName.Text = .nachname
            dbStrasse.Text = ""
            dbAdresse.Text = ""
            dbKundennummer.Text = .id.ToString()
            Bild.Image = Nothing
        End With

        Invoice.InvoiceType = EnumInvoiceType.Tip
        Invoice.currentCustomer = currentCustomer
        ConfigureCashByInvoiceType(Invoice.InvoiceType)

        Using dlg As DlgEingabeCash = New DlgEingabeCash("Eingabe Tringeld Unternehmer", "Geben Sie die Höhe Ihres Trinkgeldes ein")
            If dlg.ShowDialog() = DialogResult.OK Then
                Dim outcome = CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.CashIncomeVATFull)

                CIncomeValue.CashContribution(dlg.Value, GlobalCache.Now, 0, "", currentCustomer, Invoice.currentCashAccount, outcome, "Trinkgeld Unternehmer")
                Call CCashBalance.AddToBalance(dlg.Value)
                NewInvoice()
                MyCreditList.focus()
            Else
                NewInvoice()
                MyCreditList.focus()
            End If
        End Using

    End Sub

    Private Sub DbMitarbeiterID_EditValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles DbMitarbeiterID.EditValueChanged
        ' Clearing the stylist sends the workflow back to the stylist step. Any non-empty value
        ' leaves the current step as it is.
        Dim stylistId As String = DbMitarbeiterID.EditValue
        If stylistId = String.Empty Then GotoStep(ESteps.Stylist)
    End Sub


#Region "Kasse "

    Private Sub RBarCash_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCash.ItemClick
        Dim pks As Integer
        ' The follow-up runs only when KassiereRechnung returns 1. It reloads today's receipts,
        ' updates customer management and opens the next receipt. Any other result leaves the
        ' receipt on screen.
        pks = KassiereRechnung()
        If (pks = 1) Then

            KassenbonTableAdapter.FillByDate(Sms_pro_creditDataSet.kassenbon, GlobalCache.Today())
            ApplicationFrame.Create.UpdateKundenverwaltung()
            ' gleich eine neue Rechnung eröffnen
            Call NewInvoice()
            CreditListNew.Focus()
        End If
    End Sub


#End Region

    Private Sub RBarNewInvoice_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarNewInvoice.ItemClick
        Dim go As Boolean = True
        ' Nachfragen ob nicht gespeichert Rechnung wirklich weggeworfen werden soll
        If MyCreditList.RowCount() > 0 Then
            If MsgBox("Der aktuelle Bon ist weder kassiert noch geparkt worden. Gedruckte Gutscheine müssen vernichtet werden!" & ControlChars.NewLine _
                      & "Möchten Sie diesen Kassenbon tätsächlich verwerfen?", MsgBoxStyle.YesNo, "Hinweis") = MsgBoxResult.No Then
                go = False
            End If
        End If

        If go Then
            NewInvoice()
            MyCreditList.focus()
        End If
    End Sub

#Region "Parken"
    Private Sub RBarPark_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPark.ItemClick
        ' After parking, the product and service lists are rebuilt in the same way as in
        ' NewInvoice.
        Park()
        WarengruppeAuswahl_SelectedIndexChanged(WarengruppeAuswahl, New System.EventArgs)
        DienstleistungsartAuswahl_SelectedIndexChanged(DienstleistungsartAuswahl, New System.EventArgs)

        MyCreditList.focus()
    End Sub
#End Region

#Region "Dienstleistung"
    Private Sub RBarManualBooking_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarManualBooking.ItemClick

        ' The ctrl flag is used up by a single click. It shows a notice and resets the flag, and
        ' the following click runs the article search.
        If ctrl Then
            MsgBox("Suche nach einer Dienstleistung ist noch nicht implementiert", MsgBoxStyle.OkOnly, "Hinweis")
            ctrl = False
        Else

            FindArticle()
        End If

        MyCreditList.focus()
    End Sub

#End Region

#Region "Rückgabe"

    Private Sub RBarReturnArticle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarReturnArticle.ItemClick
        ' Rückgabe aktivieren
        ToggleBookingState()

        MyCreditList.focus()

    End Sub

#End Region

#Region "Schritt mode"

    ''' <summary>
    ''' Records the step and enables the matching ribbon groups. Stylist enables only the stylist
    ''' group. Customer enables the recipient group, disables the stylist group and leaves options
    ''' and finish as they were. Any later step disables the recipient group, enables options and
    ''' finish, and refreshes the premium button glyph.
    ''' </summary>
    Private Sub GotoStep(ByVal stepno As ESteps)
        _stepnumber = stepno

        Select Case stepno
            Case ESteps.Stylist
                RibbonGroupEnable(RibPgGrpStylist, True)

                RibbonGroupEnable(RibPgGrpAddressee, False)
                RibbonGroupEnable(RibPgGrpOptions, False)
                RibbonGroupEnable(RibPgGrpFinish, False)

            Case ESteps.Customer
                RibbonGroupEnable(RibPgGrpAddressee, True)
                RibbonGroupEnable(RibPgGrpStylist, False)

                RibbonPageCashAccount.Ribbon.Invalidate()

            Case Else
                RibbonGroupEnable(RibPgGrpAddressee, False)
                RibbonGroupEnable(RibPgGrpOptions, True)
                RibbonGroupEnable(RibPgGrpFinish, True)
                setRBarPremiumGlyph()

        End Select
        MyCreditList.focus()
    End Sub
#End Region

#Region "Premium"

    ''' <summary>
    ''' Chooses between three panel states. A customer with bonus_system 1 gets the VIP discount
    ''' display, with product and service rates shown as percentages. A customer with 0, any id of
    ''' 999990 or above (every pseudo-customer in this file) or an inactive bonus system gets the
    ''' inactive loyalty panel and no premium tab. Everyone else can collect loyalty points.
    ''' </summary>
    Private Sub visualizeBonusSystemPanel()
        If currentCustomer.bonus_system = 1 Then
            DiscountAndBonusGroupControl.Text = "VIP Rabatte"
            dbTakeHomeDiscountValue.Text = String.Format("{0:P}", currentCustomer.rabatt_prod) ' im Panel
            dbServiceDiscountValue.Text = String.Format("{0:P}", currentCustomer.rabatt_service)
            RBarPremium.Enabled = False
            dbBonusActive.Visible = True
            dbBonusInactive.Visible = False
            DiscountBonusPointsSplitter.PanelVisibility = SplitPanelVisibility.Panel2
        Else
            ' Pseudo-customers with ids 999994 to 999999 all pass the 999990 limit. They can still
            ' get the VIP view if their bonus_system value is 1.
            If (Not bonusSystem.isActive() OrElse currentCustomer.bonus_system = 0 OrElse currentCustomer.id >= 999990) Then
                DiscountAndBonusGroupControl.Text = "Treuepunkte"
                RBarPremium.Enabled = False
                dbBonusInactive.Visible = True
                dbBonusActive.Visible = False
                TabPagePremium.PageVisible = False

            Else
                RBarPremium.Enabled = True
                DiscountAndBonusGroupControl.Text = "Treuepunkte"
                dbBonusActive.Visible = True
                dbBonusInactive.Visible = False
                DiscountBonusPointsSplitter.PanelVisibility = SplitPanelVisibility.Panel1
            End If
        End If

    End Sub

#End Region
End Class
