''' <summary>
''' Index 0 is NULL, meaning no VAT; the SPECIAL members take 4 to 6.
''' </summary>
Public Enum VatSetIndex
    NULL 'none
    REDUCED ' reduced
    FULL 'full
    REDUCED_2 'second reduced
    SPECIAL_1 ' VAT set  by VatSet 
    SPECIAL_2 ' VAT set  by VatSet 
    SPECIAL_3 ' VAT set  by VatSet 
End Enum
