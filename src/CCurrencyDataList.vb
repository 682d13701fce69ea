''' <summary>
''' Loads the bill and coin denominations of one country as two lists, which are taken from
''' CCurrencyData.retrieveList sorted by currencyValue. The list for a country is reloaded only when
''' init receives a different country. maxBillValue is computed lazily from the bill list and cached
''' until the next reload. Dispose empties both lists.
''' </summary>
Class CCurrencyDataList
    Implements IDisposable

    Private _bill As New List(Of CDbSessionObject)
    Private _coin As New List(Of CDbSessionObject)
    Private _country As String
    Public ReadOnly Property bill() As List(Of CDbSessionObject)
        Get
            Return _bill
        End Get
    End Property
    Public ReadOnly Property coin As List(Of CDbSessionObject)
        Get
            Return _coin
        End Get
    End Property

    Private _maxbillvalue As Decimal = Decimal.Zero
    Public ReadOnly Property maxBillValue As Decimal
        Get
            ' Zero marks the cache as empty, so the bills are scanned again on every read while no
            ' bill has a value above zero. Each bill entry must be a CCurrencyData, or the loop's
            ' cast throws.
            If _maxbillvalue = 0 Then
                If _bill.Count > 0 Then
                    For Each b As CCurrencyData In _bill
                        If b.currencyValue > _maxbillvalue Then
                            _maxbillvalue = b.currencyValue
                        End If
                    Next
                End If
            End If
            maxBillValue = _maxbillvalue
        End Get
    End Property

    Sub New(country As String)
        init(country)
    End Sub

    Public Sub init(country As String)
        ' VB string equality treats Nothing and "" as equal. A first call with either value
        ' therefore matches the unset _country and loads nothing.
        If country = _country Then
            Return
        End If
        _bill.Clear()
        _coin.Clear()
        ' The cached maximum is reset here so that it is recomputed from the new country's bills.
        _maxbillvalue = Decimal.Zero
        _bill = CCurrencyData.retrieveList(country, True, "currencyValue")
        _coin = CCurrencyData.retrieveList(country, False, "currencyValue")
        _country = country
    End Sub

    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                _bill.Clear()
                _coin.Clear()
            End If
        End If
        Me.disposedValue = True
    End Sub


    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
