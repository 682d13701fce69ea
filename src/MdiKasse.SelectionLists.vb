' Runs the selection lists of the cash register form: the premiums list, the parked receipts list,
' and the product and service lists. Each list is wrapped in a CMultiColumnDataGrid that an Init
' routine builds from parallel lists of field names, headers and format strings, and that is
' refilled from database objects. Double-clicks, check-column clicks, Space, "+" and "-" on a list
' go to add and toggle helpers that book, increment, decrement or remove positions in
' MyCreditList, and these helpers keep each row's Boolean tick in step with the invoice. The fill
' routines raise the fillinglist flags while they tick rows themselves, so that check-column
' clicks are ignored during filling. A parked receipt is loaded into a fresh invoice and then
' deleted, after which the lists are refreshed.
Imports System.Collections.Generic
Imports System.Linq
Imports calrodex.cfmVerwaltung
Imports calrodex.DatabaseLayer

Partial Public Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule


    'Liste der Verkaufsobjekte
    

    'Hilfsvariablen für die Anzeige der Invoice und Bonus-Update-Liste

    'Hilfsvariablen für die Verarbeitung der Bonusliste


    'Hilfsvariablen für die Parkliste


    'Hilfsvariablen für die Produktliste

    'Hilfsvariablen für die DL-Liste



#Region "Prämienverwaltung"


    ''' <summary>
    ''' Redeems the selected premium. Product and service premiums are booked as positions if enough
    ''' loyalty points remain, and any other premium type goes through the discount dialog. The
    ''' sender and event arguments are not read, so simplyAddBonus and simplyToggleBonus can call
    ''' this handler with Nothing.
    ''' </summary>
    Private Sub edPremiums_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edPremiums.DoubleClick
        ' Premium points cannot be redeemed while goods-return mode is active, so the handler
        ' stops here before touching the credit list.
        If Category = ECategory.Withdraw Then
            MsgBox("Im aktiven Modus für Warenrücknahme können keine Prämienpunkte eingelöst werden. Drücken Sie <F8> oder schalten Sie die Warenrücknahme aus")
            Return
        End If

        Dim selectedRow As Integer
        selectedRow = premiumGrid.GetSelectedRow
        If selectedRow >= 0 Then

            Dim id As Integer
            id = premiumGrid.GetRowColumnValue(selectedRow, "id")

            Dim prem As New CPremium(id)
            ' A premium whose id does not come back positive is ignored without a message.
            If prem.id > 0 Then
                Dim creditCountAvail As Integer
                ' Available points are the customer's balance minus the points already exchanged
                ' on this invoice. For example, 120 credits with 50 already exchanged leaves 70.
                creditCountAvail = currentCustomer.bonus_credits - xChangedPremiumPoints
                If prem.typ = CPremium.EPremiumType.PremiumProduct OrElse prem.typ = CPremium.EPremiumType.PremiumService Then
                    ' With 70 points available, a premium costing 70 is accepted (70 - 70 = 0) and
                    ' one costing 80 is rejected.
                    If creditCountAvail - prem.credits >= 0 Then
                        Dim rowInCreditList As Integer
                        ' The premium's EAN is looked up among the normal-category positions, so a
                        ' premium that is already on the invoice gets its quantity raised instead
                        ' of a second position being created.
                        rowInCreditList = MyCreditList.FindRow(premiumGrid.GetRowColumnValue(selectedRow, "ean"), ECategory.Normal, True)

                        Dim cip As CIncomePositionValue
                        cip = MyCreditList.FindPositionObject(rowInCreditList)

                        If Not cip Is Nothing Then
                            IncAuswahl(cip)
                        Else
                            'Add Position and set bonus
                            BucheBonus(prem)
                            ' After the new position is booked, the row is ticked so that the list
                            ' shows the premium as being on the invoice.
                            premiumGrid(selectedRow) = True
                        End If
                    Else
                        MsgBox("Sie können können diese Prämie nicht hinzufügen, da nicht genügend Treuepunkte zur Verfügung stehen.")
                    End If
                Else
                    AskAndProcessPremiumDiscount(prem)
                End If
                ' Runs after every successful path, so that the next redemption sees the new count
                ' of exchanged points.
                updateXChangedPremiumPoints()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks that the premium discounts on the invoice stay within the turnover limits. Discount
    ''' lines are summed into three groups: service, take-home product and general. Each group total
    ''' is compared with the value that checkTurnaroundForBonus returns for that group. When a check
    ''' fails, a line is appended to the ByRef returnedMsg, and the function returns False.
    ''' </summary>
    Friend Function checkBonusDiscountOfInvoice(ByRef returnedMsg As String) As Boolean

        Dim RabattAufDL As Decimal = 0.0
        Dim RabattAufTHP As Decimal = 0.0
        Dim allgemeinerRabatt As Decimal = 0.0
        Dim prem As CPremium
        Dim thePremiumType As Integer = 0
        Dim result As Boolean = True

        ' Discount sums come out negative, which is why each check further down is guarded by "<
        ' 0" and compares absolute values.
        For Each cpv As CIncomePositionValue In MyCreditList.positions
            ' A position counts as a discount line only if it carries bonus credits and its
            ' article number is "-".
            If cpv.bonusCredits <> 0 And cpv.ArticleNo = "-" Then
                'Rabatt erkannt ...
                'Auf was wirkt der Rabatt? (Annahme: Auf Treuepunkte-Prämien bzw. allgemeine Prämien)

                If cpv.premiumId <> 0 Then

                    ' A line linked to a premium takes that premium's type. A line without a
                    ' premium takes the standard premium type of the current premium system.
                    prem = New CPremium(cpv.premiumId)
                    thePremiumType = prem.typ

                Else
                    thePremiumType = currentPremiumSystem.standardPremium
                End If

                ' Each discount is put into exactly one group. A type that is neither service nor
                ' product goes into the general group.
                Select Case thePremiumType
                    Case CPremium.EPremiumType.PremiumService
                        RabattAufDL += cpv.Sum
                    Case CPremium.EPremiumType.PremiumProduct
                        RabattAufTHP += cpv.Sum
                    Case Else
                        allgemeinerRabatt += cpv.Sum
                End Select

            End If
        Next

        Dim remainingRabattAufDL As Decimal
        Dim remainingRabattAufTHP As Decimal
        Dim remainingRabattAufAll As Decimal

        ' Selector 1 gives the limit for general discounts, 2 for services and 3 for take-home
        ' products. These map to the three sums collected above.
        remainingRabattAufAll = checkTurnaroundForBonus(1)
        remainingRabattAufDL = checkTurnaroundForBonus(2)
        remainingRabattAufTHP = checkTurnaroundForBonus(3)

        ' A general discount passes if the remaining general limit is not negative.
        If allgemeinerRabatt < 0 Then
            result = result And (remainingRabattAufAll >= 0)
            If Not result Then
                returnedMsg = returnedMsg & vbCrLf
                returnedMsg = returnedMsg & String.Format("Allg. Rabatt: {0:C} - möglich max. {1:C}", Math.Abs(allgemeinerRabatt), remainingRabattAufDL + remainingRabattAufTHP)
            End If
        End If

        ' For example, a service discount sum of -15 against a remaining limit of 10 fails,
        ' because 15 > 10, and adds a service line to returnedMsg.
        If RabattAufDL < 0 Then
            result = result And (Math.Abs(RabattAufDL) <= remainingRabattAufDL)
            If Not result Then
                returnedMsg = returnedMsg & vbCrLf
                returnedMsg = returnedMsg & String.Format("Rabatt auf Dienstleistungen: {0:C} - möglich max. {1:C}", Math.Abs(RabattAufDL), remainingRabattAufDL)
            End If
        End If
        If RabattAufTHP < 0 Then
            result = result And (Math.Abs(RabattAufTHP) <= remainingRabattAufTHP)
            If Not result Then
                returnedMsg = returnedMsg & vbCrLf
                returnedMsg = returnedMsg & String.Format("Rabatt auf Take Home Produkte: {0:C} - möglich max. {1:C}", Math.Abs(RabattAufTHP), remainingRabattAufTHP)
            End If
        End If

        Return (result)
    End Function


    ''' <summary>
    ''' Shows a short balloon with the clicked premium's name and its credits. The click position is
    ''' stored in previousMousePos first.
    ''' </summary>
    Private Sub edPremiums_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles edPremiums.Click
        Dim title As String = ""
        Dim msg As New Point()
        ' Converts the screen mouse position into the grid's client coordinates. The balloon is
        ' then placed 40 to the right of and 20 below that point, inside the grid's parent.
        msg = sender.PointToClient(Control.MousePosition)
        previousMousePos = msg
        If premiumGrid.RowCount > 0 Then
            Dim selectedParkedInvoice As Integer
            selectedParkedInvoice = premiumGrid.GetSelectedRow
            If selectedParkedInvoice >= 0 Then
                title = premiumGrid.GetRowColumnValue(selectedParkedInvoice, "bezeichnung") & "  (" & premiumGrid.GetRowColumnValue(selectedParkedInvoice, "credits") & ")"
                balloon = CMsgBallon.Create(DirectCast(sender, DevExpress.XtraGrid.GridControl).Parent, title, ToolTipIcon.None, "")
                balloon.Hide()
                balloon.Position(msg.X + 40, msg.Y + 20)
                balloon.Show(4000, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only clicks on the "check" column toggle a premium. Clicks on other cells just select the
    ''' row.
    ''' </summary>
    Private Sub PremiumsGridView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles PremiumsGridView.RowCellClick
        If e.Column.FieldName = "check" Then
            simplyToggleBonus(e.RowHandle)

        End If

    End Sub

    ''' <summary>
    ''' Space only adds a premium and never removes one. Marking the key as handled keeps the grid
    ''' from acting on it.
    ''' </summary>
    Private Sub edPremiums_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles edPremiums.KeyDown
        If e.KeyCode = Keys.Space Then
            simplyAddBonus()
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' "+" books the selected premium or raises its quantity. "-" lowers the quantity, and clears
    ''' the tick when DecAuswahl reports False.
    ''' </summary>
    Private Sub edPremiums_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles edPremiums.KeyPress
        'Macht Prämien - Plus oder Minus??
        Dim prem As CPremium
        Dim id As Integer
        ' Any other character is passed on to the grid unchanged.
        If e.KeyChar = "+" OrElse e.KeyChar = "-" Then
            Dim selectedParkedInvoice As Integer
            selectedParkedInvoice = premiumGrid.GetSelectedRow
            Dim dr As DataRow
            ' The DataRow supplies the EAN. Unlike the double-click path, the search here uses the
            ' current Category, so in return mode it looks at return positions.
            dr = premiumGrid.GetRow(selectedParkedInvoice)
            Dim articleNumber As String = ""
            Dim rowCount As Integer
            rowCount = premiumGrid.RowCount
            If rowCount > 0 Then
                Try
                    articleNumber = dr("ean")
                    Dim cRow As Integer = MyCreditList.FindRow(articleNumber, Category, True)
                    If e.KeyChar = "+" Then
                        ' A result of -1 means the premium is not on the invoice yet. It is then
                        ' booked or offered as a discount by type, just as in the double-click
                        ' handler.
                        If cRow = -1 Then

                            id = premiumGrid.GetRowColumnValue(selectedParkedInvoice, "id")
                            prem = New CPremium(id)

                            If prem.typ = CPremium.EPremiumType.PremiumProduct OrElse prem.typ = CPremium.EPremiumType.PremiumService Then
                                BucheBonus(prem)
                                premiumGrid(selectedParkedInvoice) = True
                            Else
                                AskAndProcessPremiumDiscount(prem)
                            End If

                        Else
                            IncAuswahl(cRow)
                        End If

                    ElseIf e.KeyChar = "-" Then
                        ' When DecAuswahl returns False, the row is unticked.
                        If DecAuswahl(cRow) = False Then
                            premiumGrid(selectedParkedInvoice) = False
                        End If

                    End If

                    ' The invoice total is recalculated after every "+" or "-" so that the display
                    ' matches the changed positions.
                    Invoice.CalculateSum()

                Catch ex As Exception
                    'irgend ein Feld in der Article-Entity war nicht in Ordnung
                    Dim currentMousePos As Point = sender.PointToClient(Control.MousePosition)
                    ' A premium record that fails to convert any of its fields ends here. The user
                    ' gets a warning balloon next to the cursor instead of an exception.
                    PopupBalloon(sender, currentMousePos.X + 40, currentMousePos.Y + 20, "Diese Prämie beinhaltet ein fehlerhaftes Feld. Bitte in der Verwaltung der Prämien überprüfen und ändern.", ToolTipIcon.Warning, "Fehlerhafte Prämie")
                End Try

            End If

        End If
    End Sub

    ''' <summary>
    ''' Adds the selected premium only if its row is not ticked yet. Exceptions are swallowed, so a
    ''' missing selection does nothing.
    ''' </summary>
    Private Sub simplyAddBonus()
        Try
            Dim selectedRow As Integer
            selectedRow = Me.premiumGrid.GetSelectedRow
            If Not Me.premiumGrid(selectedRow) Then
                edPremiums_DoubleClick(Nothing, Nothing)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Check-column toggle for premiums. A ticked row has its whole position removed and is
    ''' unticked. An unticked row goes through the normal redemption in edPremiums_DoubleClick.
    ''' </summary>
    Private Sub simplyToggleBonus(row As Integer)
        ' The Boolean indexer of premiumGrid holds each row's tick, which the handlers in this
        ' region read and write.
        If premiumGrid(row) Then
            Dim posInList As Integer
            Dim articleNo As String
            articleNo = premiumGrid.GetRowColumnValue(row, "ean")
            posInList = MyCreditList.FindRow(articleNo, ECategory.Normal, True)
            If posInList >= 0 Then
                Dim civ As CIncomePositionValue
                civ = MyCreditList.FindPositionObject(posInList)

                ' Decrementing by the position's full Amount takes the whole quantity off in one
                ' step, not just one unit.
                MyCreditList.DecrementRow(civ, CType(civ.Amount, Decimal))

                premiumGrid(row) = False

            Else
                premiumGrid(row) = False
            End If
        Else
            ' Adding reuses the double-click handler, so the points check and the return-mode
            ' block apply here as well.
            edPremiums_DoubleClick(Nothing, Nothing)
        End If
        ' Runs on both branches so that the exchanged-points count matches the credit list.
        updateXChangedPremiumPoints()
    End Sub

#End Region


#Region "Handlingf für Parkpositionen"
    ''' <summary>
    ''' Builds the parked receipts grid. The three lists are parallel, and entry i of each one
    ''' describes the same column, so they must keep the same length and order.
    ''' </summary>
    Private Sub InitParkList()
        Dim ID_Liste As List(Of String) = New List(Of String)

        ID_Liste.Add("id")
        ID_Liste.Add("nachname")
        ID_Liste.Add("vorname")
        ID_Liste.Add("mitarbeiter")
        ID_Liste.Add("summe")
        ID_Liste.Add("datum")

        Dim ColNames As List(Of String) = New List(Of String)

        ColNames.Add("ID")
        ColNames.Add("Kunde")
        ColNames.Add("")
        ColNames.Add("Mitarbeiter")
        ColNames.Add("Summe")
        ColNames.Add("Datum")

        ' "{0:C}" formats the sum as currency and "{0:d}" formats the date as a short date. Empty
        ' strings leave a column unformatted.
        Dim FormattingStrings As List(Of String) = New List(Of String)

        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("{0:C}")
        FormattingStrings.Add("{0:d}")

        Me.parkListGrid = New CMultiColumnDataGrid(Me.offeneBonListe, ID_Liste, ColNames, FormattingStrings, False, Nothing)
        ' The id column stays in the data but is hidden, because getSelectedParkListValue reads it
        ' to find the selected parked receipt.
        Me.parkListGrid.VisibilityColumn("id", False)
        Me.parkListGrid.ReadOnlyAllColumns(True)
        Me.parkListGrid.WidthColumn("nachname", 80)
        Me.parkListGrid.WidthColumn("vorname", 80)
        Me.parkListGrid.WidthColumn("mitarbeiter", 50)
        Me.parkListGrid.WidthColumn("summe", 100)
        Me.parkListGrid.WidthColumn("datum", 80)

        parkListGrid.SetAlignment("summe", DevExpress.Utils.HorzAlignment.Far)

    End Sub

    ''' <summary>
    ''' Reloads the parked receipts for this cash account and enables the panel only while there is
    ''' at least one receipt.
    ''' </summary>
    Private Sub FillOffeneBonsListe()
        Dim lparks As List(Of CDbSessionObject) = CParklistValue.retrieveList(CashAccountId)
        parkListGrid.FillData(lparks)

        'Disable the Parklist container if it's empty...
        If parkListGrid.RowCount = 0 Then
            Me.ParkListPanelControl.Enabled = False
        Else
            Me.ParkListPanelControl.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Returns the hidden id of the selected parked receipt. The callers do nothing unless the
    ''' result is greater than 0.
    ''' </summary>
    Private Function getSelectedParkListValue() As Integer
        Dim id As Integer = 0
        Dim selectedRow As Integer
        selectedRow = parkListGrid.GetSelectedRow

        id = parkListGrid.GetRowColumnValue(selectedRow, "id")

        Return id
    End Function

    ''' <summary>
    ''' Moves the selected parked receipt into a new invoice. It loads the customer and employee
    ''' data, adds the positions capped at the current stock, shows the customer's credit, deletes
    ''' the parked entry and refreshes the lists.
    ''' </summary>
    Private Sub transferOffenerBon()
        Dim selectedparkIdent As Integer = getSelectedParkListValue()
        Dim aktbestand As Integer = 0
        Dim lparkpos As List(Of CDbSessionObject) = Nothing
        If selectedparkIdent > 0 Then
            Try
                ' A non-empty current invoice is parked first so that its positions survive the
                ' switch to a new invoice.
                If Not (Invoice.isClear) Then
                    Invoice.ParkCreditList()
                End If
                ' Opens the new invoice without the argument's option, and only then loads the
                ' parked receipt.
                NewInvoice(False)
                Dim myParkListvalue As New CParklistValue(selectedparkIdent)
                If myParkListvalue.id > 0 Then
                    ' VIP discounts are switched off while the parked positions are added and
                    ' switched back on once loading is finished.
                    Invoice.ignoreVIPDiscounts = True
                    Invoice.Nachname = myParkListvalue.Name
                    Invoice.Vorname = myParkListvalue.FirstName
                    Invoice.Kundennummer = myParkListvalue.CustomerId
                    Invoice.Strasse = myParkListvalue.Street
                    Invoice.Adresse = myParkListvalue.Addresse
                    Invoice.Mitarbeiter_id = myParkListvalue.EmployeeId
                    Invoice.Mitarbeiter = myParkListvalue.Employee
                    Invoice.Geschlecht = myParkListvalue.Sex
                    Invoice.Geburtstag = myParkListvalue.Birthday
                    Invoice.CalculateSum()

                    ' For customer numbers 999996, 999997 and 999998 the gender image is set with
                    ' -1. Every other customer shows the invoice's gender.
                    If Not (Invoice.Kundennummer <> "999996" AndAlso Invoice.Kundennummer <> "999997") OrElse Invoice.Kundennummer = "999998" Then
                        setGeschlechtAsImage(-1)
                    Else
                        setGeschlechtAsImage(Invoice.Geschlecht)
                    End If

                    ' The invoice type is derived from the customer number, so the customer number
                    ' must be set before this call.
                    Invoice.SetInvoiceTypeByCustomerNumber()

                    If currentCustomer Is Nothing Then
                        currentCustomer = New CCustomerData
                    End If

                    currentCustomer.clear()
                    ' CInt throws on a customer number that is not numeric. That exception ends
                    ' the transfer in the empty Catch, and the Finally block still refreshes the
                    ' lists.
                    currentCustomer.id = CInt(Invoice.Kundennummer)
                    currentCustomer.retrieve()
                    Invoice.currentCustomer = currentCustomer

                    lparkpos = myParkListvalue.positions
                    Dim withRentals As Boolean = False
                    If Not lparkpos Is Nothing Then
                        For Each pv As CParkListPosition In lparkpos
                            'Nicht mehr als verfügbar ins Körbchen tragen:
                            'Das verfügbare könnte sonst endlos herausgenommen werden.
                            aktbestand = LagermengeTesten(pv.ArticleNo)
                            ' Caps each parked quantity at the stock on hand. Parked 5 with stock
                            ' 3 books 3, while a negative stock result leaves the 5 unchanged.
                            If aktbestand >= 0 And aktbestand < pv.Amount Then
                                pv.Amount = aktbestand
                            End If

                            Invoice.AddProductToCreditlist(pv)

                            'Check for rentals...
                            If pv.ProductKind = EProductKind.rental Then
                                withRentals = True
                            End If
                        Next
                    End If

                    'Guthaben in der Gesamtsumme berücksichtigen:
                    Dim guthaben As Decimal = currentCustomer.credit
                    ' A non-zero customer credit opens the credit panel. With rental positions on
                    ' the invoice, the button to offset the credit is disabled.
                    If guthaben <> 0.0 Then
                        Me.PanelCredit.Visible = True
                        Me.LabelOpenedCredit.EditValue = guthaben
                        If withRentals Then
                            Me.cmdBalanceCredit.Enabled = False
                        End If
                    Else
                        Me.PanelCredit.Visible = False
                    End If

                    ' The parked entry is deleted only after all its positions are on the invoice,
                    ' so the same receipt cannot be transferred twice.
                    myParkListvalue.delete()

                    Invoice.ignoreVIPDiscounts = False


                    ' Refills the dataset table of open receipts so that it no longer contains the
                    ' deleted entry.
                    Offener_bonTableAdapter.Fill(Sms_pro_creditDataSet.offener_bon)


                    SetOptionButtons(True, True, True, True, True, True, True)
                    ConfigureCashByInvoiceType(Invoice.InvoiceType)

                    GotoStep(ESteps.Positions)

                End If

            Catch ex As Exception
            Finally
                ' Runs even after a failure. The parked list is refreshed, and the
                ' selection-changed handlers of the product group and service type lists are run
                ' again so that those lists are refilled and their ticks match the new invoice.
                FillOffeneBonsListe()
                WarengruppeAuswahl_SelectedIndexChanged(WarengruppeAuswahl, New System.EventArgs())
                DienstleistungsartAuswahl_SelectedIndexChanged(DienstleistungsartAuswahl, New System.EventArgs())

                If lparkpos IsNot Nothing Then
                    lparkpos.Clear()
                End If
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected parked receipt. Coupons that were being sold on it are deleted first,
    ''' then the parked entry itself.
    ''' </summary>
    Private Sub RemoveSelectedParkList()
        Dim selectedparkIdent As Integer = getSelectedParkListValue()
        If selectedparkIdent > 0 Then

            Dim myParkListvalue As New CParklistValue(selectedparkIdent)
            If Not myParkListvalue.hasError Then
                ' Only positions of kind couponSelling whose article number finds a coupon with a
                ' non-zero id have their coupon deleted.
                For Each p As CParkListPosition In myParkListvalue.positions
                    Dim cc As New CCouponData(p.ArticleNo)
                    If cc.id <> 0 AndAlso p.ProductKind = EProductKind.couponSelling Then
                        cc.delete()
                    End If
                Next
                myParkListvalue.delete()
            End If

        End If
        ' The list is refreshed even when nothing was selected or the parked receipt could not be
        ' loaded.
        FillOffeneBonsListe()

    End Sub

#End Region


#Region "Handling von Produktpositionen"

    ''' <summary>
    ''' Builds the product grid from parallel lists, in the same way as the parked receipts list.
    ''' The hidden interne_artikel_nr column is the key that matches a row to an invoice position.
    ''' </summary>
    Private Sub InitProductGrid()
        Dim ID_Liste As List(Of String) = New List(Of String)

        ID_Liste.Add("check")
        ID_Liste.Add("id")
        ID_Liste.Add("interne_artikel_nr")
        ID_Liste.Add("lagermenge")
        ID_Liste.Add("bezeichnung")
        ID_Liste.Add("einheit")
        ID_Liste.Add("preis")

        Dim ColNames As List(Of String) = New List(Of String)

        ColNames.Add(" ")
        ColNames.Add("ID")
        ColNames.Add("ArtNr")
        ColNames.Add("Bestand")
        ColNames.Add("Name")
        ColNames.Add("Größe")
        ColNames.Add("Preis")

        Dim FormattingStrings As List(Of String) = New List(Of String)

        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("{0:C}")

        Me.productListGrid = New CMultiColumnDataGrid(Me.ProductGrid, ID_Liste, ColNames, FormattingStrings, True, Nothing)
        Me.productListGrid.VisibilityColumn("id", False)
        Me.productListGrid.VisibilityColumn("interne_artikel_nr", False)

        ' Stock, name, unit and price are read-only. The check column is not listed here.
        Me.productListGrid.AllowEditColumn("lagermenge", False)
        Me.productListGrid.AllowEditColumn("bezeichnung", False)
        Me.productListGrid.AllowEditColumn("einheit", False)
        Me.productListGrid.AllowEditColumn("preis", False)
        Me.productListGrid.WidthColumn("lagermenge", 50)
        Me.productListGrid.WidthColumn("preis", 60)
        Me.productListGrid.WidthColumn("einheit", 50)


    End Sub

    ''' <summary>
    ''' Fills the product grid, then ticks every product already on the invoice and lowers its
    ''' displayed stock by the quantity booked. A Nothing list clears the grid instead.
    ''' </summary>
    Private Sub FillProductList(ByVal lprod As List(Of CDbSessionObject))
        ' While this flag is set, ProductGridView_RowCellClick ignores check-column clicks, so
        ' ticking rows here cannot book or remove positions.
        Me.fillinglistPG = True
        Try
            If lprod IsNot Nothing Then
                Me.productListGrid.FillData(lprod)
                Dim artikel_nr As String = ""
                Dim lmenge As String = ""
                Dim lmengei As Integer = 0
                Dim lmengea As Integer = 0
                Dim wo As Integer = 0
                'und: welche Artikel sind schon drauf???
                For wo = 0 To Me.productListGrid.RowCount - 1
                    ' Each row is matched against normal-category positions by its internal
                    ' article number.
                    artikel_nr = Me.productListGrid.GetRowColumnValue(wo, "interne_artikel_nr")
                    Dim getAt As Integer = Me.MyCreditList.FindRow(artikel_nr, ECategory.Normal, False)
                    If getAt >= 0 Then
                        lmenge = Me.productListGrid.GetRowColumnValue(wo, "lagermenge")
                        ' A stock of "-" or an empty value has no number to adjust, so the row is
                        ' only ticked.
                        If lmenge <> "-" AndAlso lmenge <> "" Then
                            lmengei = CInt(lmenge)
                            lmengea = CInt(Me.MyCreditList.GetAmount(getAt))
                            Me.productListGrid(wo) = True
                            ' For example, a stock of 10 with 3 on the invoice is shown as 7.
                            Me.productListGrid.SetRowColumnValue(wo, "lagermenge", lmengei - lmengea)
                        Else
                            Me.productListGrid(wo) = True
                        End If
                    End If
                Next
            Else
                Me.productListGrid.ClearGrid()
            End If
        Catch ex As Exception
        End Try
        ' The flag is reset after the Try block, so it is cleared even when filling throws.
        Me.fillinglistPG = False
    End Sub

    ''' <summary>
    ''' Shows a balloon with the clicked product's name, unit and price, placed the same way as in
    ''' the premiums list.
    ''' </summary>
    Private Sub ProductGrid_Click(sender As Object, e As System.EventArgs) Handles ProductGrid.Click
        Dim title As String = ""
        Dim msg As New Point()
        msg = sender.PointToClient(Control.MousePosition)
        previousMousePos = msg
        If Me.productListGrid.RowCount > 0 Then
            Dim selectedParkedInvoice As Integer
            selectedParkedInvoice = Me.productListGrid.GetSelectedRow
            If selectedParkedInvoice >= 0 Then
                title = Me.productListGrid.GetRowColumnValue(selectedParkedInvoice, "bezeichnung") & " " & Me.productListGrid.GetRowColumnValue(selectedParkedInvoice, "einheit") & "  (" & Me.productListGrid.GetRowColumnValue(selectedParkedInvoice, "preis") & ")"
                balloon = CMsgBallon.Create(DirectCast(sender, DevExpress.XtraGrid.GridControl).Parent, title, ToolTipIcon.None, "")
                balloon.Hide()
                balloon.Position(msg.X + 40, msg.Y + 20)
                balloon.Show(4000, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' A double-click toggles the selected product on or off the invoice.
    ''' </summary>
    Private Sub ProductGrid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductGrid.DoubleClick
        simplyToggleArticle(Me.productListGrid.GetSelectedRow)
    End Sub

    ''' <summary>
    ''' Check-column clicks are ignored while FillProductList is running, so that its own ticking
    ''' does not book anything.
    ''' </summary>
    Private Sub ProductGridView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles ProductGridView.RowCellClick
        If Me.fillinglistPG = False Then
            If e.Column.FieldName = "check" Then
                simplyToggleArticle(e.RowHandle)
            End If
        End If
    End Sub

    ''' <summary>
    ''' "+" and "-" raise or lower the selected product's quantity on the invoice. The article is
    ''' first loaded by its internal article number, and nothing happens if it is not found.
    ''' </summary>
    Private Sub ArtikelAuswahl_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ProductGrid.KeyPress
        'Macht PArtikel - Plus oder Minus??
        If e.KeyChar = "+" OrElse e.KeyChar = "-" Then
            Dim selectedArticle As Integer
            selectedArticle = Me.productListGrid.GetSelectedRow
            Dim dr As DataRow
            dr = Me.productListGrid.GetRow(selectedArticle)
            Dim articleNumber As String = ""
            Dim rowNumberFound As Integer
            Dim rowCount As Integer
            Dim article As New CArticleData
            rowCount = Me.productListGrid.RowCount
            If rowCount > 0 Then
                Try
                    articleNumber = Me.productListGrid.GetRowColumnValue(selectedArticle, "interne_artikel_nr")
                    'Bestand des Artikels überprüfen
                    article.retrieveByEAN(articleNumber)
                    If article.id > 0 Then
                        ' The search uses the current Category, so in return mode it finds return
                        ' positions.
                        rowNumberFound = Me.MyCreditList.FindRow(articleNumber, Category, False)

                        If e.KeyChar = "+" Then
                            ' A product that is not on the invoice yet is booked through
                            ' simplyAddArticle, which skips rows that are already ticked.
                            If rowNumberFound < 0 Then
                                simplyAddArticle()
                            Else
                                IncAuswahl(rowNumberFound)
                            End If

                        ElseIf e.KeyChar = "-" Then
                            DecAuswahl(rowNumberFound)

                        End If
                        ' Handled is set only when the article was found, so that the grid's
                        ' editor does not also receive the "+" or "-".
                        e.Handled = True

                    End If

                Catch ex As Exception
                    'irgendein Feld in der Article-Entity war nicht in Ordnung
                    Dim currentMousePos As Point = sender.PointToClient(Control.MousePosition)
                    PopupBalloon(sender, currentMousePos.X + 40, currentMousePos.Y + 20, "Diese Leistung beinhaltet ein fehlerhaftes Feld. Bitte in der Artikelverwaltung überprüfen und ändern.", ToolTipIcon.Warning, "Fehlerhafter Artikel")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Context menu action that books the selected product. Errors are discarded.
    ''' </summary>
    Private Sub UebernehmeProdInPositionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UebernehmeProdInPositionToolStripMenuItem.Click
        Try
            BucheAuswahl(Me.productListGrid, EProductKind.article)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens article management at the selected product, identified by its internal article number.
    ''' </summary>
    Private Sub BearbeiteArtikelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BearbeiteArtikelToolStripMenuItem.Click
        Try
            Dim selectedrow As Integer = Me.productListGrid.GetSelectedRow
            Dim selectedIANR As String = Me.productListGrid.GetRowColumnValue(selectedrow, "interne_artikel_nr")
            ApplicationFrame.this.GotoArticle(selectedIANR)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ArtikelAuswahl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ProductGrid.KeyDown
        If e.KeyCode = Keys.Space Then
            simplyAddArticle()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Books the selected product only if its row is not ticked yet, so Space never removes a
    ''' product.
    ''' </summary>
    Private Sub simplyAddArticle()
        Try
            Dim sr As Integer = Me.productListGrid.GetSelectedRow
            Dim isChecked As Boolean = Me.productListGrid(sr)
            If isChecked = False Then
                BucheAuswahl(Me.productListGrid, EProductKind.article)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Check-column toggle for products. A ticked row has its whole position removed and the
    ''' displayed stock given back. An unticked row is booked as a new position.
    ''' </summary>
    Private Sub simplyToggleArticle(row As Integer)
        Dim isChecked As Boolean = Me.productListGrid(row)
        If isChecked = True Then
            'Position löschen, 
            'Bestand rückbuchen
            'Sicherstellen, dass der Bestand mitspielt: 
            Dim posnr As Integer
            Dim articleNo As String
            articleNo = Me.productListGrid.GetRowColumnValue(row, "interne_artikel_nr")
            ' If no matching position is found, the row is only unticked, and the stock is left as
            ' shown.
            posnr = Me.MyCreditList.FindRow(articleNo, ECategory.Normal, False)
            If posnr >= 0 Then
                'bestand ermitteln
                Dim civ As CIncomePositionValue
                civ = MyCreditList.FindPositionObject(posnr)

                ' The quantity is kept before the decrement, so that the same amount can be added
                ' back to the displayed stock.
                Dim oldAmount As Integer = civ.Amount
                MyCreditList.DecrementRow(civ, CType(civ.Amount, Decimal))

                Dim bestandStr As String = ""
                Dim bestand As Integer = 0
                bestandStr = Me.productListGrid.GetRowColumnValue(row, "lagermenge")
                If bestandStr <> "-" AndAlso bestandStr <> "" Then
                    bestand = CInt(bestandStr)
                    ' For example, a shown stock of 7 after removing 3 goes back to 10.
                    Me.productListGrid.SetRowColumnValue(row, "lagermenge", bestand + oldAmount)
                    Me.productListGrid(row) = False

                End If
            Else
                Me.productListGrid(row) = False
            End If


        Else
            'Neue position aufnehmen
            BucheAuswahl(Me.productListGrid, EProductKind.article)
        End If
    End Sub

    Private Sub DL_CellStyleChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Builds the service grid in the same way as the product grid, but without a stock or unit
    ''' column.
    ''' </summary>
    Private Sub InitServiceGrid()
        Dim ID_Liste As List(Of String) = New List(Of String)

        ID_Liste.Add("check")
        ID_Liste.Add("id")
        ID_Liste.Add("interne_artikel_nr")
        ID_Liste.Add("bezeichnung")
        ID_Liste.Add("preis")

        Dim ColNames As List(Of String) = New List(Of String)

        ColNames.Add(" ")
        ColNames.Add("ID")
        ColNames.Add("ArtNr")
        ColNames.Add("Name")
        ColNames.Add("Preis")

        Dim FormattingStrings As List(Of String) = New List(Of String)

        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("")
        FormattingStrings.Add("{0:C}")

        Me.serviceListGrid = New CMultiColumnDataGrid(Me.DLGrid, ID_Liste, ColNames, FormattingStrings, True, Nothing)
        Me.serviceListGrid.VisibilityColumn("id", False)
        Me.serviceListGrid.VisibilityColumn("interne_artikel_nr", False)
        Me.serviceListGrid.AllowEditColumn("bezeichnung", False)
        Me.serviceListGrid.AllowEditColumn("preis", False)
        Me.serviceListGrid.WidthColumn("preis", 100)

    End Sub

    ''' <summary>
    ''' Fills the service grid and ticks each service already on the invoice. A Nothing list clears
    ''' the grid.
    ''' </summary>
    Private Sub FillServiceList(ByVal lserv As List(Of CDbSessionObject))
        ' This flag is separate from fillinglistPG and is checked by DLGridView_RowCellClick, so
        ' that ticking here does not book or remove services.
        Me.fillinglist = True
        If lserv IsNot Nothing Then
            Me.serviceListGrid.FillData(lserv)
            Dim artikel_nr As String = ""
            Dim wo As Integer = 0
            'und: welche Artikel sind schon drauf???
            For wo = 0 To Me.serviceListGrid.RowCount - 1
                ' Rows are matched to normal-category invoice positions by internal article
                ' number, just as in FillProductList.
                artikel_nr = Me.serviceListGrid.GetRowColumnValue(wo, "interne_artikel_nr")
                Dim getAt As Integer = Me.MyCreditList.FindRow(artikel_nr, ECategory.Normal, False)
                If getAt >= 0 Then
                    Me.serviceListGrid(wo) = True
                End If
            Next
        Else
            Me.serviceListGrid.ClearGrid()
        End If
        Me.fillinglist = False
    End Sub

    ''' <summary>
    ''' Shows a balloon with the clicked service's name and price, placed the same way as the other
    ''' list balloons.
    ''' </summary>
    Private Sub DLGrid_Click(sender As Object, e As System.EventArgs) Handles DLGrid.Click
        Dim title As String = ""
        Dim msg As New Point()
        msg = sender.PointToClient(Control.MousePosition)
        previousMousePos = msg
        If Me.serviceListGrid.RowCount > 0 Then
            Dim selectedParkedInvoice As Integer
            selectedParkedInvoice = Me.serviceListGrid.GetSelectedRow
            If selectedParkedInvoice >= 0 Then
                title = Me.serviceListGrid.GetRowColumnValue(selectedParkedInvoice, "bezeichnung") & "  (" & Me.serviceListGrid.GetRowColumnValue(selectedParkedInvoice, "preis") & ")"
                balloon = CMsgBallon.Create(DirectCast(sender, DevExpress.XtraGrid.GridControl).Parent, title, ToolTipIcon.None, "")
                balloon.Hide()
                balloon.Position(msg.X + 40, msg.Y + 20)
                balloon.Show(4000, False)
            End If
        End If

    End Sub

    Private Sub DLGridView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles DLGridView.RowCellClick
        ' Check-column clicks are ignored while FillServiceList is ticking rows.
        If Me.fillinglist = False Then
            If e.Column.FieldName = "check" Then
                simplyToggleService(e.RowHandle)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Space adds the selected service through simplyAddService and is marked as handled so that
    ''' the grid does not act on it.
    ''' </summary>
    Private Sub DL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DLGrid.KeyDown
        If e.KeyCode = Keys.Space Then
            simplyAddService()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A double-click toggles the selected service, the same action as a click on its check column.
    ''' </summary>
    Private Sub DLGrid_DoubleClick(sender As Object, e As System.EventArgs) Handles DLGrid.DoubleClick
        simplyToggleService(Me.serviceListGrid.GetSelectedRow)
    End Sub


#End Region


End Class
