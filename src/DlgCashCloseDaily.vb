' Dialog for the daily cash close of one cash account. The constructor takes the close record,
' sets up the bill and coin counting controls for the account's currencies and titles the income
' group with the billing date. On load, InitDialog fetches the day's expense total and income sums
' and copies them into the shared cashClose record. It then writes that record back through
' cashCloseData, whose setter fills the edit fields, and the value-change handler recalculates
' once. Reading cashCloseData later takes the counted balance back from the form and derives the
' deficiency.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Partial Public Class DlgCashCloseDaily
    Inherits XtraForm


    '-----------------------------------------------------------------------
    'Rückgabe des gesammelten Kassenabschlusses
    '-----------------------------------------------------------------------
    Friend Property cashCloseData As CCashCloseData
        Get
            ' The getter writes the counted and expense values into the stored cashClose and
            ' returns that same record, so each read updates it.
            With cashClose
                .balanceCounted = CType(Summe_bar.EditValue, Decimal)
                .expenseCash = CType(k_ausgegeben.EditValue, Decimal)
                ' The deficiency is counted minus the expected balance and uses the start balance
                ' as shown on the form. Example: counted 480, start 300, cash income 250, expense
                ' 50 gives 480-300-250+50 = -20, a shortfall.
                .deficiency = CDec(.balanceCounted - k_startbestand.EditValue - .incomeCash + .expenseCash)
                ' bei Mitternachtsabrechnung zum Abend also "ok = true" setzen, da Einlagen schon gebucht sind
                .ok = True
            End With
            Return cashClose
        End Get
        Set(ByVal _cashClose As CCashCloseData)
            cashClose = _cashClose
            With _cashClose
                k_startbestand.EditValue = Math.Round(.sumOpen, 2)
                k_gegeben.EditValue = Math.Round(.incomeCash, 2)
                k_ausgegeben.EditValue = Math.Round(.expenseCash, 2)
                ' The total is not rounded, unlike the three fields above. Example: 300 + 250 - 50
                ' = 500.
                k_summe.EditValue = .sumOpen + .incomeCash - .expenseCash
            End With
        End Set
    End Property


    '-----------------------------------------------------------------------
    'Datum der Kassenabrechnung
    '-----------------------------------------------------------------------
    Friend Property day As Date

    Private _today As Date = GlobalCache.Today

    Public Sub New(_cashClose As CCashCloseData, balance As CBalance, Optional cashCount As Boolean = False, Optional cAcc As CCashAccountData = Nothing)
        ' The cash account must be set before InitCountElements runs below, because that method
        ' reads it.
        _cashCount = cashCount
        _cashAccount = cAcc

        InitializeComponent()
        InitCountElements()
        day = _cashClose.billingDate
        cashClose = _cashClose
        GroupIncome.Text = String.Format("Tageseinnahmen vom {0:d}", day)

        ' In counting mode, Cancel is hidden, OK is relabelled and OK's tag is cleared.
        If cashCount Then
            Cancel.Visible = False
            OK.Text = "Schließen"
            OK.Tag = ""
        End If

        Dim userobj As Object = CConfiguration.SysGetProfile("CC System OnOff", "")
        If Not userobj Is Nothing Then
            CCPaymentOnOff = CBool(userobj)
        Else
            ' A missing profile entry turns the card system switch off.
            CCPaymentOnOff = False
        End If

    End Sub

    Private Sub initZipit()

    End Sub

    ' Kontrollelement für Barbuchungen anpassen
    Private Sub InitCountElements()
        ' Without a cash account, the panels keep their designer visibility and no currency tags.
        If _cashAccount Is Nothing Then Exit Sub
        Dim i As Integer = 1
        ' The i-th bill currency goes to the panel control named "B"&i and its label "LB"&i.
        ' Example: five bill currencies show B1–B5.
        For Each cur As CCurrencyData In CCurrencyControl.currencyDataBill(_cashAccount)
            For Each c As System.Windows.Forms.Control In BillPanel.Controls
                If c.Name = "B" & i.ToString Then
                    c.Visible = True
                    c.Tag = cur
                    For Each cc As System.Windows.Forms.Control In c.Controls
                        If cc.Name = "LB" & i.ToString Then
                            cc.Text = cur.visualNumber
                        End If
                    Next
                End If
            Next
            i = i + 1
        Next
        ' Slots from the first unused index up to 8 are hidden, for example B6–B8 in that case.
        For k = i To 8
            For Each c As System.Windows.Forms.Control In BillPanel.Controls
                If c.Name = "B" & k.ToString Then
                    c.Visible = False
                End If
            Next
        Next
        i = 1
        ' Coins use the same numbering scheme, starting again at 1, with "C"/"LC".
        For Each cur As CCurrencyData In CCurrencyControl.currencyDataCoin(_cashAccount)
            For Each c As System.Windows.Forms.Control In CoinPanel.Controls
                If c.Name = "C" & i.ToString Then
                    c.Visible = True
                    c.Tag = cur
                    For Each cc As System.Windows.Forms.Control In c.Controls
                        If cc.Name = "LC" & i.ToString Then
                            cc.Text = cur.visualNumber
                        End If
                    Next
                End If
            Next
            i = i + 1
        Next
        For k = i To 8
            For Each c As System.Windows.Forms.Control In CoinPanel.Controls
                If c.Name = "C" & k.ToString Then
                    c.Visible = False
                End If
            Next
        Next
    End Sub

    Private Sub InitDialog()
        Dim sumExpense As Decimal = CExpense.Create().GetExpenseSumsOfTheDay(cashClose.cashAccountId, day)
        Dim cc As CCashCloseData = CIncomeValue.retrieveSumByInterval(day, day, cashClose.cashAccountId)

        ' Kassenabschluss aktualisieren
        With cashClose
            ' If no income sums are found, the income fields keep their previous values, but the
            ' expense total is still replaced.
            If cc IsNot Nothing Then
                .incomeCash = cc.incomeCash
                .incomeCard = cc.incomeCard
                .incomeCreditCard = cc.incomeCreditCard
                .incomeCashCard = cc.incomeCashCard
                .incomeCoupon = cc.incomeCoupon
                .givenCredit = cc.givenCredit
            End If
            .expenseCash = sumExpense

        End With
        ' Assigning through the property runs the setter, so the edit fields show the refreshed
        ' sums.
        cashCloseData = cashClose

    End Sub


    Private Sub DlgCashCloseDaily_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitDialog()
        ' The handler runs once with null event args, after the fields are filled.
        value_EditValueChanged(sender, Nothing)
    End Sub

End Class
