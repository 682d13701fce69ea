''' <summary>
''' Transfer directions between bank, cash and any account, numbered 0 to 5.
''' </summary>
Public Enum EXfer As Integer
    fromBank
    toBank
    fromCash
    toCash
    fromAnyAccount
    toAnyAccount
End Enum
