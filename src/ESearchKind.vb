''' <summary>
''' How a product is looked up: by EAN (0) or by barcode (1).
''' </summary>
Public Enum ESearchKind As Integer
    byEAN
    byBARCODE
End Enum
