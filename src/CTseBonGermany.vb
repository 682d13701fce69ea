Imports System.Globalization

''' <summary>
''' A receipt as the German TSE signs it (KassenSichV): the process data of process type "Kassenbeleg-V1"
''' and the QR code of the signed receipt.
''' </summary>
Public Class CTseBonGermany
    Inherits CTseBonBase

    Private ReadOnly bon As CReceiptIO
    Private _qrCodeValue As String = Nothing

    Public Sub New(_clientId As String, bon As CReceiptIO, _versionOfAPI As String, _signatureAlgorithm As String, _signatureLastInvoice As String, aesKeyOfCash As String)
        MyBase.New(_clientId, bon, _versionOfAPI, _signatureAlgorithm, _signatureLastInvoice, aesKeyOfCash)
        Me.bon = bon
    End Sub

    Private Shared Function Amount(ByVal value As Double) As String
        Return value.ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function IsoTime(ByVal unixSeconds As ULong) As String
        Return New Date(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(unixSeconds).ToString("yyyy-MM-dd'T'HH:mm:ss.fff'Z'", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The German procedure has no encrypted turnover counter.
    ''' </summary>
    Public Overrides ReadOnly Property turnoverCumulatedAES256 As String
        Get
            Return ""
        End Get
    End Property

    Public Overrides Property serial As String
        Get
            Return certificateSerial
        End Get
        Set(value As String)
            certificateSerial = value
        End Set
    End Property

    ''' <summary>
    ''' "Vorgangstyp^gross sums by VAT rate^payments", e.g. "Beleg^19.00_7.00_0.00_0.00_0.00^20.00:Bar_6.00:Unbar".
    ''' The five sums are: general rate, reduced rate, second reduced rate, average rate (none here), 0 %.
    ''' </summary>
    Public Overrides ReadOnly Property ProcessDataString As String
        Get
            Dim sums As String = String.Join("_", {Amount(sumNormVat), Amount(sumReduced1Vat), Amount(sumReduced2Vat), Amount(0), Amount(sumNoVat)})
            Dim payments As New List(Of String)
            If sumCash <> 0 Then payments.Add(Amount(sumCash) & ":Bar")
            If sumNonCash <> 0 Then payments.Add(Amount(sumNonCash) & ":Unbar")
            If payments.Count = 0 Then payments.Add(Amount(0) & ":Bar")
            Return String.Format("{0}^{1}^{2}", typeOfBon.ToString(), sums, String.Join("_", payments))
        End Get
    End Property

    ''' <summary>
    ''' The process data of the receipt as bytes (ASCII).
    ''' </summary>
    Public Overrides ReadOnly Property GetProcessDataPosition As Byte()
        Get
            Return ProcessData
        End Get
    End Property

    ''' <summary>
    ''' Builds the QR code of the signed receipt: V0;client;process type;process data;transaction;signature
    ''' counter;start;end;signature algorithm;time format;signature;public key.
    ''' </summary>
    Public Sub GetQRCode(clientId As String, processDataString As String, txnNo As ULong, sigCounter As ULong, startTime As ULong, logTime As ULong, signature As String, publicKey As String)
        _qrCodeValue = String.Join(";", {"V0", clientId, "Kassenbeleg-V1", processDataString, txnNo.ToString(), sigCounter.ToString(),
                                         IsoTime(startTime), IsoTime(logTime), signatureAlgorithm, "unixTime", signature, publicKey})
    End Sub

    ''' <summary>
    ''' The QR code built by GetQRCode, else the one of the TSE values stored with the receipt; "" for a receipt
    ''' that was never signed.
    ''' </summary>
    Public Overrides ReadOnly Property QRCodeValue As String
        Get
            If _qrCodeValue IsNot Nothing Then Return _qrCodeValue
            If bon Is Nothing OrElse bon.TransactionNumber = 0 Then Return ""
            GetQRCode(clientID, ProcessDataString, CULng(bon.TransactionNumber), CULng(bon.SignatureCount), bon.TransactionBonTimeUnix,
                      bon.TransactionLogTimeUnix, bon.SignatureValue, GlobalCache.TsePublicKey)
            Return _qrCodeValue
        End Get
    End Property

    ''' <summary>
    ''' The TSE values printed on the receipt, one a line; "" for a receipt that was never signed.
    ''' </summary>
    Public Overrides ReadOnly Property TseBonIdentValues As String
        Get
            If bon Is Nothing OrElse bon.TransactionNumber = 0 Then Return ""
            Dim lines As New List(Of String)
            lines.Add("Kassen-Seriennummer: " & clientID)
            If Not String.IsNullOrEmpty(GlobalCache.TseSerialNo) Then lines.Add("TSE-Seriennummer: " & GlobalCache.TseSerialNo)
            lines.Add("TSE-Transaktion: " & CULng(bon.TransactionNumber).ToString())
            lines.Add("TSE-Signaturzähler: " & CULng(bon.SignatureCount).ToString())
            If bon.TransactionBonTimeUnix <> 0 Then lines.Add("TSE-Start: " & IsoTime(bon.TransactionBonTimeUnix))
            lines.Add("TSE-Ende: " & If(bon.TransactionLogTimeUnix <> 0, IsoTime(bon.TransactionLogTimeUnix), bon.TransactionLogTime.ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)))
            lines.Add("TSE-Signatur: " & bon.SignatureValue)
            Return String.Join(vbNewLine, lines)
        End Get
    End Property

End Class
