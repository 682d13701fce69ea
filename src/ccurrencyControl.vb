''' <summary>
''' Keeps one shared registry of currency lists keyed by cash account id, so every caller in the
''' process sees the same open or closed state. OpenNewCurrency takes the country of the account's
''' company, builds a CCurrencyDataList for that country's currency code and stores it; the other
''' overload stores a list for a given code under key 0. The lookup members then read bill values,
''' coin values and the maximum bill value from the stored entry, and RemoveCurrency drops it. A
''' lookup before opening, or after removal, returns False, 0 or Nothing instead of failing.
''' </summary>
Public Class CCurrencyControl

    Private Shared control As New Dictionary(Of Integer, CCurrencyDataList)

    Public Shared ReadOnly Property isCurrencyOpen(ByVal cacc As CCashAccountData) As Boolean
        Get
            If control.ContainsKey(cacc.id) Then
                isCurrencyOpen = True
            Else
                isCurrencyOpen = False
            End If

        End Get
    End Property

    Public Shared ReadOnly Property maxBillValue(ByVal cacc As CCashAccountData) As Decimal
        Get
            maxBillValue = 0
            ' Accounts without an open list report 0, so callers cannot tell a closed register
            ' from a currency whose largest bill is worth 0 without also checking isCurrencyOpen.
            If control.ContainsKey(cacc.id) Then
                maxBillValue = control(cacc.id).maxBillValue
            End If
        End Get
    End Property

    Public Shared Sub OpenNewCurrency(ByVal cacc As CCashAccountData)
        Dim cid As String = cacc.companyID
        Dim company As New CCompanyData(cid)

        ' When the loaded company's UID differs from the account's companyID, a message box is
        ' shown and nothing is stored, so later lookups for this account still see it as closed.
        If company.UID <> cid Then
            Dim text As String = String.Format("Die Kasse ist einem anderen Salon zugeordnet. Bitte melden Sie sich beim Calrodex Support.")
            MsgBox(text)
            Exit Sub
        End If

        Dim country As New CCountryData(company.country)
        Dim currentCurrencies As New CCurrencyDataList(country.currencyCode)

        ' Adds only while no list is open for this account id. A register that is already open
        ' keeps its list.
        If Not control.ContainsKey(cacc.id) Then
            control.Add(cacc.id, currentCurrencies)
        End If
    End Sub

    Public Shared Sub OpenNewCurrency(ByVal currencyCode As String)
        Dim currentCurrencies As New CCurrencyDataList(currencyCode)

        ' A list is stored under key 0 only while key 0 is absent; a second call with another code
        ' leaves the first list in place.
        If control.Count <= 0 OrElse Not control.ContainsKey(0) Then
            control.Add(0, currentCurrencies)
        End If
    End Sub

    Public Shared Sub RemoveCurrency(ByVal cacc As CCashAccountData)
        Dim cid As String = cacc.companyID
        Dim company As New CCompanyData(cid)
        Dim country As New CCountryData(company.country)
        Dim currentCurrencies As New CCurrencyDataList(country.currencyCode)
        ' Removing an id that was never opened does nothing.
        control.Remove(cacc.id)
    End Sub

    Public Shared Function currencyDataBill(ByVal cacc As CCashAccountData) As List(Of CDbSessionObject)
        currencyDataBill = Nothing
        ' Returns Nothing for a closed account, so callers must check before iterating.
        If control.ContainsKey(cacc.id) Then
            currencyDataBill = control(cacc.id).bill
        End If
    End Function

    Public Shared Function currencyDataCoin(ByVal cacc As CCashAccountData) As List(Of CDbSessionObject)
        currencyDataCoin = Nothing
        If control.ContainsKey(cacc.id) Then
            currencyDataCoin = control(cacc.id).coin
        End If
    End Function

End Class
