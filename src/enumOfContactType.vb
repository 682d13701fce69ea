''' <summary>
''' Kinds of customer contact (kontakte.art, the ids of kontaktart_lu); an RTF letter counts as a letter.
''' </summary>
Public NotInheritable Class enumOfContactType
    Public Enum contact
        email = 2
        letter = 3
        rtfLetter = 3
    End Enum
End Class
