''' <summary>
''' Roles an account can take in bookings, such as cash income per VAT rate, bank, coupon, discount
''' or cash-close differences; none is 0.
''' </summary>
Public Enum ESkrFunction As Integer
    none
    CashIncomeVATFull
    CashIncomeVATReduced
    Cabinet
    NonpaidPickingGood
    MainCash
    TransferAccount
    SaleryCash
    PersonalDraw
    PersonalPayedIn
    CompensationBookingCC
    WareIncomeVATFullCH
    ProductionIncome
    Bank
    Coupon
    CashIncomeVATNone
    Discount
    CashCloseDifferenceIncome
    CashCloseDifferenceExpense
End Enum
