''' <summary>
''' The VAT of one rate in a cash journal line (CJournalData.vat): the rate in percent and the amount.
''' </summary>
Public Class CJournalVAT
    Public vatset As Decimal = 0
    Public vat As Decimal = 0
End Class
