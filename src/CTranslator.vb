''' <summary>
''' Maps the customer table's column keys to German labels and back. Each table is a two-column
''' array: column 0 holds the key and column 1 the German text. getLanguageIndex returns the column
''' for a language code, so "de" gives 1, "key" gives 0 and unknown codes give -1. Any index of 0 or
''' below returns the input unchanged, and so does any table name other than "kunde". For example,
''' translate("kunde", "plz", "de") returns "PLZ", and translateBack("kunde", "Telefon Mobil", "de")
''' returns "mobil".
''' </summary>
Public Class CTranslator

    Private Shared language() As String = {"key", "de"}

#Region "kunde"
    Private Shared kunde(,) As String = {{"id", "Kundennummer"}, _
                                     {"geschlecht", "Geschlecht"}, _
                                     {"anrede", "Anrede"}, _
                                      {"briefanrede", "Briefanrede"}, _
                                     {"vorname", "Vorname"}, _
                                     {"nachname", "Nachname"}, _
                                     {"strasse", "Strasse"}, _
                                     {"plz", "PLZ"}, _
                                     {"ort", "Ort"}, _
                                     {"telefon", "Telefon"}, _
                                     {"telefon_office", "Telefon Geschäft"}, _
                                     {"mobil", "Telefon Mobil"}, _
                                     {"email", "E-Mail"}, _
                                     {"mailinglist", "Mailingliste"}, _
                                     {"bemerkungen", "Bemerkungen"}, _
                                     {"mitarbeiter", "Mitarbeiter"}, _
                                     {"stammkunde", "Stammkunde"}, _
                                     {"markiert", "Markiert"}, _
                                     {"anzahl_besuche", "Anzahl Besuche"}, _
                                     {"datum_erstbesuch", "Erster Besuch"}, _
                                     {"letzter_besuch", "Letzter Besuch"}, _
                                     {"naechster_termin", "Nächster Termin"}, _
                                     {"ladengeschaeft", "Ladengeschäft"}, _
                                     {"geburtstag", "Geburtstag"}, _
                                     {"aktion_1", "Aktion 1"}, _
                                     {"aktion_2", "Aktion 2"}, _
                                     {"aktion_3", "Aktion 3"}, _
                                     {"aktiv", "aktiv"}}

#End Region

#Region "termin"
    Private Shared termin(,) As String = {{"", ""}}
#End Region

    Friend Shared Function translate(ByVal pTable As String, ByVal pKey As String, ByVal pLanguage As String) As String

        Dim table(,) As String = Nothing

        Dim languageIndex As Integer
        languageIndex = getLanguageIndex(pLanguage)

        If languageIndex > 0 Then
            Select Case pTable
                Case "kunde"
                    table = kunde
                Case Else
                    Return pKey
            End Select

            For i = 0 To table.GetUpperBound(0) - 1
                If table(i, 0) = pKey Then
                    Return table(i, languageIndex)
                End If
            Next i

        End If

        Return pKey
    End Function
    Friend Shared Function translateBack(ByVal pTable As String, ByVal pKey As String, ByVal pLanguage As String) As String

        Dim table(,) As String = Nothing

        Dim languageIndex As Integer
        languageIndex = getLanguageIndex(pLanguage)

        If languageIndex > 0 Then
            Select Case pTable
                Case "kunde"
                    table = kunde
                Case Else
                    Return pKey
            End Select
            For i = 0 To table.GetUpperBound(0) - 1
                If table(i, languageIndex) = pKey Then
                    Return table(i, 0)
                End If
            Next i
        End If

        Return pKey
    End Function

    Private Shared Function getLanguageIndex(ByVal lang As String) As Integer

        For i = 0 To language.Length - 1
            If language(i) = lang Then
                Return i
            End If
        Next i

        Return -1
    End Function

End Class
