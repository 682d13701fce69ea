''' <summary>
''' Abstract base that takes a snapshot of one receipt for signing. The constructor copies the
''' invoice number, the UTC time, the sums per VAT rate, the cash and non-cash sums, the running
''' turnover, the previous signature, the algorithm, the AES key, the bon type, the API version and
''' the transaction number into protected fields. Derived classes build their strings from those
''' fields through the abstract properties. ProcessData then turns the process data string into
''' ASCII bytes. GetBonTypeFromCashKind is Shared, so it works without an instance.
''' </summary>
Public MustInherit Class CTseBonBase
    ''' <summary>
    ''' GetBonTypeFromCashKind only ever picks Beleg or AVRechnung; the other members are never
    ''' chosen in this class.
    ''' </summary>
    Public Enum BonType
        Beleg
        AVTransfer
        AVBestellung
        AVTraining
        AVBelegstorno
        AVBelegabbruch
        AVSachbezug
        AVSonstige
        AVRechnung
    End Enum

    Protected clientID As String
    Protected invoiceNumber As String
    Protected dateTimeOfInvoice As DateTime
    Protected sumNormVat As Double
    Protected sumReduced1Vat As Double
    Protected sumReduced2Vat As Double
    Protected sumNoVat As Double
    Protected sumSpecial As Double
    Protected turnoverCumulated As Double
    Protected sumCash As Double
    Protected sumNonCash As Double
    Protected certificateSerial As String
    Protected signatureLastInvoice As String
    Protected signatureAlgorithm As String
    Protected aesKey As String
    Protected typeOfBon As BonType
    Protected versionOfAPI As String
    Protected transactionNumber As Decimal

    Public MustOverride ReadOnly Property turnoverCumulatedAES256 As String
    Public MustOverride Property serial As String

    Public MustOverride ReadOnly Property QRCodeValue As String

    Public MustOverride ReadOnly Property TseBonIdentValues As String

    Public MustOverride ReadOnly Property ProcessDataString As String

    Public MustOverride ReadOnly Property GetProcessDataPosition As Byte()

    ''' <summary>
    ''' A BANK_TRANSFER cash kind maps to AVRechnung, and any other kind falls through to Beleg.
    ''' </summary>
    Public Shared Function GetBonTypeFromCashKind(cashKind As CIncomeValue.ECashKindConst) As BonType
        Dim typeOfBon As BonType

        If cashKind = CIncomeValue.ECashKindConst.BANK_TRANSFER Then
            typeOfBon = BonType.AVRechnung
        Else
            typeOfBon = BonType.Beleg
        End If

        Return typeOfBon
    End Function

    Public ReadOnly Property ProcessData As Byte()
        Get
            ' ASCII encoding replaces every character above 127 with '?' (byte 63), so an umlaut
            ' in the process data string reaches the bytes as 63.
            Return System.Text.Encoding.ASCII.GetBytes(ProcessDataString)
        End Get
    End Property

    ''' <summary>
    ''' GlobalCache is read at the moment of construction, for the four VAT rates and for the latest
    ''' receipt's running turnover, so the snapshot depends on that cache's state when this runs.
    ''' </summary>
    Public Sub New(_clientId As String, bon As CReceiptIO, _versionOfAPI As String, _signatureAlgorithm As String, _signatureLastInvoice As String, aesKeyOfCash As String)

        ' Each rate value is used as the key into the receipt's default indexer, and the result is
        ' converted to Double below; the key 0 yields the untaxed sum.
        Dim norm As Decimal = GlobalCache.VatSkr.vatValue(VatSetIndex.FULL)
        Dim reduced As Decimal = GlobalCache.VatSkr.vatValue(VatSetIndex.REDUCED)
        Dim reduced2 As Decimal = GlobalCache.VatSkr.vatValue(VatSetIndex.REDUCED_2)
        Dim special1 As Decimal = GlobalCache.VatSkr.vatValue(VatSetIndex.SPECIAL_1)

        With bon
            Me.clientID = _clientId 'The calling manufacturer specific implementation might change that later if more than one Tse is possible per machine. Then this property should be changed to ClientId
            Me.invoiceNumber = .receiptNumber
            ' Stored in UTC: a receipt date of Local or Unspecified kind is shifted by the
            ' machine's offset, e.g. 12:00 at UTC+1 becomes 11:00.
            Me.dateTimeOfInvoice = .receiptDate.ToUniversalTime
            Me.sumNormVat = CType(bon(norm), Double)
            Me.sumReduced1Vat = CType(bon(reduced), Double)
            Me.sumReduced2Vat = CType(bon(reduced2), Double)
            Me.sumNoVat = CType(bon(0), Double)
            Me.sumCash = .SumCash
            Me.sumNonCash = .SumNonCash
            Me.sumSpecial = CType(bon(special1), Double)
            ' Cumulated turnover is the latest receipt's running turnover plus this receipt's
            ' total, e.g. 1000.00 + 25.50 = 1025.50; the first receipt has no latest receipt.
            Me.turnoverCumulated = CType(If(GlobalCache.LatestReceiptIO Is Nothing, 0D, GlobalCache.LatestReceiptIO.runningTurnover) + .total, Double) 'aktueller Kassenstand

            ' Left empty here; the field is Protected, so derived classes can fill it later.
            Me.certificateSerial = ""
            Me.signatureLastInvoice = _signatureLastInvoice
            Me.signatureAlgorithm = _signatureAlgorithm
            Me.aesKey = aesKeyOfCash
            Me.typeOfBon = GetBonTypeFromCashKind(bon.CashKind)
            Me.versionOfAPI = _versionOfAPI
            Me.transactionNumber = bon.TransactionNumber
        End With
    End Sub

End Class
