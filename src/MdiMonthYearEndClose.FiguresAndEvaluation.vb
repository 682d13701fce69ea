' Loads the month close held in currentClose into the form's editors, the employee grid and the
' month label, and lets the user save it, evaluate a new month or open a stored one. For the
' groups customerRegular, customerNew, customerChance and customerTotal, FillData shows amounts,
' sales, sales shares and per-customer averages. It then shows the income breakdown, VAT, expense,
' gross and net figures, and the salary totals. The dialog handler and the tree handler both
' replace the contents of currentClose and then call FillData. DataPanel.Visible is set inside
' FillData and decides whether Save is enabled and whether a new close may be inserted.
' MonthIsClosed records whether the figures shown come from a stored close or from a fresh
' evaluation.
Partial Public Class MdiMonthYearEndClose
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    ''' <summary>
    ''' Writes every figure of currentClose into the form's controls. It returns without changing
    ''' anything when currentClose is Nothing, the month is outside 1..12 or the year is not
    ''' positive.
    ''' </summary>
    Private Sub FillData()
        ' The same variable holds each ratio in turn, and every branch assigns it before use. Each
        ' rounded result is converted to Single when stored here, so the editors receive Single
        ' values.
        Dim rel As Single = 0.0F

        If currentClose Is Nothing Then Return
        With currentClose
            If .month > 0 AndAlso .month <= 12 AndAlso .year > 0 Then

                ' The panel is shown before the controls are filled and hidden again at the end
                ' when the close is empty, so an empty close always ends with the panel hidden and
                ' Save disabled.
                If Not .isEmpty Then
                    DataPanel.Visible = True
                End If

                currentMonth.Text = String.Format("{0} {1}", MonthName(.month), .year)

                FreqServAmount.EditValue = .customerRegular.serviceAmount
                FreqServAbs.EditValue = .customerRegular.serviceSales

                ' Service share of the group's total sales, rounded to 4 places: serviceSales 300
                ' and totalSales 1200 give 0.25. The zero check prevents division by zero, and an
                ' empty close always shows 0.
                If .isEmpty OrElse .customerRegular.totalSales() = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerRegular.serviceSales / .customerRegular.totalSales(), 4)
                End If
                FreqServRel.EditValue = rel

                FreqTakeHomeAmount.EditValue = .customerRegular.productAmount
                FreqTakeHomeAbs.EditValue = .customerRegular.productSales

                ' Product share is computed the same way, so for a non-zero total the two shares
                ' add up to about 1, allowing for rounding.
                If .isEmpty OrElse .customerRegular.totalSales() = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerRegular.productSales / .customerRegular.totalSales(), 4)
                End If
                FreqTakeHomeRel.EditValue = rel

                FreqTotalAmount.EditValue = .customerRegular.customerAmount
                FreqTotalAbs.EditValue = .customerRegular.totalSales()

                ' Counts per customer are rounded to 2 places: 45 services for 30 customers give
                ' 1.5. A zero customerAmount or an empty close shows 0 instead of dividing.
                If .isEmpty OrElse .customerRegular.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerRegular.serviceAmount / .customerRegular.customerAmount, 2)
                End If
                FreqServAmtPerCust.EditValue = rel

                If .isEmpty OrElse .customerRegular.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    ' CDec makes the divisor Decimal, so the sales per customer are divided in
                    ' Decimal before rounding: 1234.50 in sales over 30 customers gives 41.15.
                    rel = Math.Round(.customerRegular.serviceSales / CDec(.customerRegular.customerAmount), 2)
                End If
                FreqServValPerCust.EditValue = rel

                If .isEmpty OrElse .customerRegular.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerRegular.productAmount / .customerRegular.customerAmount, 2)
                End If
                FreqTakeHomeAmtPerCust.EditValue = rel

                If .isEmpty OrElse .customerRegular.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerRegular.productSales / CDec(.customerRegular.customerAmount), 2)
                End If
                FreqTakeHomeValPerCust.EditValue = rel

                If .isEmpty OrElse .customerRegular.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    ' Average total sales per customer, for example 1800 / 30 = 60.00. It uses
                    ' totalSales(), the same value shown in FreqTotalAbs.
                    rel = Math.Round(.customerRegular.totalSales() / CDec(.customerRegular.customerAmount), 2)
                End If
                FreqTotalValPerCust.EditValue = rel

                ' erste
                NewServAmount.EditValue = .customerNew.serviceAmount
                ' The customerNew block repeats the customerRegular formulas line for line. A
                ' change to any ratio rule has to be made in all four group blocks to keep the
                ' columns comparable.
                NewServAbs.EditValue = .customerNew.serviceSales

                If .isEmpty OrElse .customerNew.totalSales() = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerNew.serviceSales / .customerNew.totalSales(), 4)
                End If
                NewServRel.EditValue = rel

                NewTakeHomeAmount.EditValue = .customerNew.productAmount
                NewTakeHomeAbs.EditValue = .customerNew.productSales

                If .isEmpty OrElse .customerNew.totalSales() = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerNew.productSales / .customerNew.totalSales(), 4)
                End If
                NewTakeHomeRel.EditValue = rel

                NewTotalAmount.EditValue = .customerNew.customerAmount
                NewTotalAbs.EditValue = .customerNew.totalSales()

                If .isEmpty OrElse .customerNew.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerNew.serviceAmount / .customerNew.customerAmount, 2)
                End If
                NewServAmtPerCust.EditValue = rel

                If .isEmpty OrElse .customerNew.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerNew.serviceSales / CDec(.customerNew.customerAmount), 2)
                End If
                NewServValPerCust.EditValue = rel

                If .isEmpty OrElse .customerNew.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerNew.productAmount / .customerNew.customerAmount, 2)
                End If
                NewTakeHomeAmtPerCust.EditValue = rel

                If .isEmpty OrElse .customerNew.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerNew.productSales / CDec(.customerNew.customerAmount), 2)
                End If
                NewTakeHomeValPerCust.EditValue = rel

                If .isEmpty OrElse .customerNew.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerNew.totalSales() / CDec(.customerNew.customerAmount), 2)
                End If
                NewTotalValPerCust.EditValue = rel

                ChanceServAmount.EditValue = .customerChance.serviceAmount
                ' The same formulas are applied to customerChance.
                ChanceServAbs.EditValue = .customerChance.serviceSales

                If .isEmpty OrElse .customerChance.totalSales() = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerChance.serviceSales / .customerChance.totalSales(), 4)
                End If
                ChanceServRel.EditValue = rel

                ChanceTakeHomeAmount.EditValue = .customerChance.productAmount
                ChanceTakeHomeAbs.EditValue = .customerChance.productSales

                If .isEmpty OrElse .customerChance.totalSales() = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerChance.productSales / .customerChance.totalSales(), 4)
                End If
                ChanceTakeHomeRel.EditValue = rel

                ChanceTotalAmount.EditValue = .customerChance.customerAmount
                ChanceTotalAbs.EditValue = .customerChance.totalSales()

                If .isEmpty OrElse .customerChance.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerChance.serviceAmount / .customerChance.customerAmount, 2)
                End If
                ChanceServAmtPerCust.EditValue = rel

                If .isEmpty OrElse .customerChance.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerChance.serviceSales / CDec(.customerChance.customerAmount), 2)
                End If
                ChanceServValPerCust.EditValue = rel

                If .isEmpty OrElse .customerChance.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerChance.productAmount / .customerChance.customerAmount, 2)
                End If
                ChanceTakeHomeAmtPerCust.EditValue = rel

                If .isEmpty OrElse .customerChance.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerChance.productSales / CDec(.customerChance.customerAmount), 2)
                End If
                ChanceTakeHomeValPerCust.EditValue = rel

                If .isEmpty OrElse .customerChance.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerChance.totalSales() / CDec(.customerChance.customerAmount), 2)
                End If
                ChanceTotalValPerCust.EditValue = rel

                ' total
                TotalServAmount.EditValue = .customerTotal.serviceAmount
                ' The customerTotal figures are read from the close as stored and are not summed
                ' from the three groups above. They match those groups only if currentClose fills
                ' them consistently.
                TotalServAbs.EditValue = .customerTotal.serviceSales

                If .isEmpty OrElse .customerTotal.totalSales() = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerTotal.serviceSales / .customerTotal.totalSales(), 4)
                End If
                TotalServRel.EditValue = rel

                TotalTakeHomeAmount.EditValue = .customerTotal.productAmount
                TotalTakeHomeAbs.EditValue = .customerTotal.productSales

                If .isEmpty OrElse .customerTotal.totalSales() = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerTotal.productSales / .customerTotal.totalSales(), 4)
                End If
                TotalTakeHomeRel.EditValue = rel

                TotalTotalAmount.EditValue = .customerTotal.customerAmount
                TotalTotalAbs.EditValue = .customerTotal.totalSales()

                If .isEmpty OrElse .customerTotal.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerTotal.serviceAmount / .customerTotal.customerAmount, 2)
                End If
                TotalServAmtPerCust.EditValue = rel

                If .isEmpty OrElse .customerTotal.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerTotal.serviceSales / CDec(.customerTotal.customerAmount), 2)
                End If
                TotalServValPerCust.EditValue = rel

                If .isEmpty OrElse .customerTotal.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerTotal.productAmount / .customerTotal.customerAmount, 2)
                End If
                TotalTakeHomeAmtPerCust.EditValue = rel

                If .isEmpty OrElse .customerTotal.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerTotal.productSales / CDec(.customerTotal.customerAmount), 2)
                End If
                TotalTakeHomeValPerCust.EditValue = rel

                If .isEmpty OrElse .customerTotal.customerAmount = 0 Then
                    rel = 0.0F
                Else
                    rel = Math.Round(.customerTotal.totalSales() / CDec(.customerTotal.customerAmount), 2)
                End If
                TotalTotalValPerCust.EditValue = rel

                ' Income per payment method is copied directly from the close, with no
                ' calculation.
                SumIncomesContributions.EditValue = .SumIncomeContribution
                SumIncomeCash.EditValue = .sumIncomeCash
                SumIncomeEC.EditValue = .sumIncomeEC
                SumIncomeCreditCard.EditValue = .sumIncomeCreditCard
                SumIncomeCashCard.EditValue = .sumIncomeCashCard
                SumIncomeBankTransfer.EditValue = .sumIncomeBankTransfer

                ' Credit and coupon selling are shown negated so that they appear as deductions
                ' next to the positive income lines.
                SumCredit.EditValue = -.sumIncomeCredit
                SumCoupon.EditValue = .coupon
                SumCouponSelling.EditValue = -.couponSelling
                ' Sum of the payment methods plus coupon minus couponSelling. It leaves out
                ' SumIncomeContribution and sumIncomeCredit. Cash 1000, EC 500, credit card 200,
                ' cash card 0, coupon 50, bank transfer 100 and couponSelling 80 give 1770.
                SumIncome.EditValue = .sumIncomeCash + .sumIncomeEC + .sumIncomeCreditCard + .sumIncomeCashCard + .coupon + .sumIncomeBankTransfer - .couponSelling

                VatIncome.EditValue = .vatIncome

                SumExpense.EditValue = -.expense
                VatExpense.EditValue = .vatExpense
                SumDiscount.EditValue = .discount

                ' Reads back the EditValue set just above, so it must run after SumIncome is
                ' assigned. With SumIncome 1770 and expense 300, the gross is 1470.
                SumBrutto.EditValue = SumIncome.EditValue - .expense

                SumVat.EditValue = -.sumVat
                ' Net is gross minus sumVat, with sumVat shown negated on its own line: 1470 minus
                ' a VAT of 200 gives 1270.
                SumNetto.EditValue = SumBrutto.EditValue - .sumVat

                ' The employee grid and the salary figures are filled only for a close that holds
                ' data. For an empty close they keep whatever was shown before.
                If Not .isEmpty Then
                    ' The grid wrapper is built on first use and reused afterwards, so its
                    ' columns, headers and formats are fixed from that first call. Later calls
                    ' only clear it.
                    If Me.myGrid IsNot Nothing Then
                        myGrid.ClearGrid()
                    Else
                        ' The column, header and format lists are parallel: the entry at each
                        ' position describes the same column, so all three must be kept the same
                        ' length and order.
                        Dim newColumnList As New List(Of String) From {"id",
                          "vorname",
                          "nachname",
                          "turnover",
                          "bruttoBaseCalc",
                          "provisionPayed",
                          "bruttoTotal"}

                        ' The last header includes the name of the month that was current when the
                        ' grid was first built. Because the grid is reused, that name does not
                        ' change when another month is loaded later.
                        Dim newHeaderList As New List(Of String) From {"id",
                          "Vorname",
                          "Nachname",
                          "Umsatz",
                          "Basisgehalt",
                          "Provision",
                          "Brutto ohne SV-AG" + MonthName(currentClose.month)}

                        ' Money columns use the currency format "{0:C}", and the id and name
                        ' columns show values as they are.
                        Dim newFormatList As New List(Of String) From {"{0}",
                                                                   "{0}",
                                                                   "{0}",
                                                                   "{0:C}",
                                                                   "{0:C}",
                                                                   "{0:C}",
                                                                   "{0:C}"}

                        Me.myGrid = New CMultiColumnDataGrid(Me.EmployeeGrid, newColumnList, newHeaderList, newFormatList, False, Nothing)
                        myGrid.SetAlignment("turnover", DevExpress.Utils.HorzAlignment.Far)
                        myGrid.SetAlignment("bruttoBaseCalc", DevExpress.Utils.HorzAlignment.Far)
                        myGrid.SetAlignment("provisionPayed", DevExpress.Utils.HorzAlignment.Far)
                        myGrid.SetAlignment("bruttoTotal", DevExpress.Utils.HorzAlignment.Far)
                        ' The id column stays bound to the data but is hidden from the user.
                        myGrid.VisibilityColumn("id", False)
                    End If
                    ' The employees valid in the close's year and month become the grid rows, and
                    ' the grid is then made read-only.
                    Dim lst As List(Of CDbSessionObject) = CEmployeeData.retrieveValidInMonth(.year, .month, "")
                    myGrid.FillData(lst)
                    myGrid.ReadOnlyAllColumns(True)

                    Dim saleries As Decimal = .saleries
                    EmplSaleriesWithoutEC.EditValue = saleries
                    EmplECRel.EditValue = .svag
                    EmplSaleryCash.EditValue = .saleryCash
                    ' The employer contribution is the salaries times the svag percentage, rounded
                    ' to 2 places: 5000 at 20.5 gives 1025.00, so SalerySum becomes 6025.00. It is
                    ' computed from the editors' EditValue, so the two assignments above must come
                    ' first.
                    EmplEmployersContribution.EditValue = Math.Round(EmplSaleriesWithoutEC.EditValue * EmplECRel.EditValue / 100, 2)
                    EmplSalerySum.EditValue = EmplSaleriesWithoutEC.EditValue + EmplEmployersContribution.EditValue
                End If
                ' Hiding the panel raises VisibleChanged, which disables Save.
                If .isEmpty Then
                    DataPanel.Visible = False
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' A close with id 0 has not been stored yet. It is inserted only while the panel is visible,
    ''' that is when it holds data, and the tree is then refilled so the new entry appears. A close
    ''' that is already stored is updated whether or not the panel is visible.
    ''' </summary>
    Private Sub RBarSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSave.ItemClick
        If currentClose.id = 0 Then
            If DataPanel.Visible Then
                currentClose.insert()
                FillTree()
            End If
        Else
            currentClose.update()
        End If
    End Sub

    Private Sub RBarNewMonClose_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarNewMonClose.ItemClick
        Dim difference As Decimal = 0
        Dim oldTurnover As Decimal = 0
        ' The dialog opens on today's year and month and is disposed when the Using block ends.
        Using dlg As New DlgGetYearMonth()
            With Today()
                dlg.Year = .Year
                dlg.Month = .Month
            End With
            If dlg.ShowDialog() = DialogResult.OK Then
                ' currentClose is reset through clearNullable and then loaded for the chosen month
                ' and cash account.
                currentClose.clearNullable()
                currentClose.retrieveMonth(dlg.Year, dlg.Month, dlg.CashAccount)
                ' An id of 0 means no stored close was found, so the month is evaluated directly.
                ' Otherwise the user is warned that the month is already closed.
                If currentClose.id = 0 Then
                    EvaluationHelper()
                Else
                    Dim result = MsgBox("Der Monat ist bereits abgeschlossen. Wenn Sie den Monatsabschluss widerrufen, kann dies steuerrechtliche Folgen haben, die Sie selbst zu verantworten haben. Möchten Sie den Abschluss neu ermitteln?", MsgBoxStyle.YesNoCancel, "Achtung!")
                    ' Only Yes re-evaluates the month. No and Cancel both keep the stored close
                    ' and mark it as closed.
                    If result = MsgBoxResult.Yes Then
                        ' The old turnover is captured before evaluation so the change can be
                        ' logged: 10000 before and 10250 after writes a difference of 250 in
                        ' currency format.
                        oldTurnover = currentClose.turnoverTotal
                        EvaluationHelper()
                        difference = currentClose.turnoverTotal - oldTurnover
                        CProtocol.write(CProtocol.Modul.systemcontrol,
                                        CProtocol.Action.changed,
                                        currentUserId,
                                        String.Format("Monatsabschluss erneut ermittelt und abgespeichert. Differenz: {0:c2}", difference),
                                        Nothing)
                    Else
                        MonthIsClosed = True
                    End If
                End If
                ' FillData runs in every branch. The label it set is then replaced, and left blank
                ' when the close reports an error.
                FillData()
                If Not currentClose.hasError Then
                    currentMonth.Text = String.Format("{0} {1}", MonthName(dlg.Month), dlg.Year)
                Else
                    currentMonth.Text = ""
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Shows the error message when Evaluation returns False. MonthIsClosed is set to False in
    ''' either case, so a failed evaluation also counts as not closed.
    ''' </summary>
    Private Sub EvaluationHelper()
        If currentClose.Evaluation() = False Then
            MsgBox(currentClose.errMessage)
        End If
        MonthIsClosed = False
    End Sub

    ''' <summary>
    ''' The node Tag holds the id of a stored close. Nodes whose Tag converts to 0 or less,
    ''' including a Tag of Nothing, which CInt turns into 0, are ignored.
    ''' </summary>
    Private Sub NavigationTree_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles NavigationTree.AfterSelect
        Dim id As Integer = CInt(e.Node.Tag)
        If id > 0 Then
            ' clear runs first and the id is assigned afterwards, so retrieve loads the selected
            ' close. Closes opened from the tree are always marked as closed.
            currentClose.clear()
            currentClose.id = id
            currentClose.retrieve()
            MonthIsClosed = True
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Save is enabled exactly when the data panel is visible, so FillData controls whether Save is
    ''' available.
    ''' </summary>
    Private Sub DataPanel_VisibleChanged(sender As Object, e As System.EventArgs) Handles DataPanel.VisibleChanged
        With Me.RBarSave
            .Enabled = DataPanel.Visible
        End With
    End Sub
End Class
