''' <summary>
''' Kinds of customer contact (kontakte.art, the ids of kontaktart_lu).
''' </summary>
Public NotInheritable Class enumOfContactType
    Public Enum contact
        letter = 1
        email = 2
        rtfLetter = 3
    End Enum
End Class
