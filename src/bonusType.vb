''' <summary>
''' Bonus scopes starting at 1: whole invoice, service or product sums, or one specified item.
''' </summary>
Public Enum bonusType As Integer
    bonusOnWholeInvoice = 1
    bonusOnServiceSum = 2
    bonusOnProductSum = 3
    bonusOnSepcifiedService = 4
    bonusOnSepcifiedProduct = 5

End Enum
