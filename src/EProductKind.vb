''' <summary>
''' Kinds of sale item stored as a Byte, numbered 0 to 8; notDefined is &amp;HFF.
''' </summary>
Public Enum EProductKind As Byte
    service = &H0
    article = &H1
    discount = &H2
    coupon = &H3
    credit = &H4
    couponSelling = &H5
    specialIncome = &H6
    cashContribution = &H7
    rental = &H8
    notDefined = &HFF
End Enum
