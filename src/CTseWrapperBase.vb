''' <summary>
''' Abstract wrapper around the signing device. Implementations provide initialisation,
''' configuration, recording and signing of receipts, QR and identification values, device queries
''' and maintenance. This base keeps the availability flag and the dispose logic. CreateRecordHelper
''' builds a CTseBonBase from a receipt, and Base64url gives implementations a URL-safe encoding.
''' </summary>
Public MustInherit Class CTseWrapperBase
    Implements IDisposable

    ''' <summary>
    ''' Backs IsAvailable; only derived classes set it, and Dispose clears it.
    ''' </summary>
    Private available As Boolean

    Public MustOverride Function InitTseModule() As Boolean

    Public MustOverride Function ReinitTseWithNewConfig(config As TseProfileValues) As Boolean

    Public MustOverride Function TestTseModule(manufacturer As String, driveChar As String) As TSE.CTseAPIBase.TseErrorCode

    Public MustOverride Function Encrypt(value As CTseBonBase) As String

    Public MustOverride Function RecordAndSignBon(bon As CReceiptIO, ByRef errorMessage As String) As TSE.CTseAPIBase.TransactionEssentialData

    Public MustOverride Function GetQrCodeValue(bon As CReceiptIO) As String

    Public MustOverride Function GetTseBonIdentValues(bon As CReceiptIO) As String

    Public MustOverride Function ImmediateStornoBon(transactionNumber As Integer)

    Public MustOverride Function SetupTse(config As TseProfileValues) As Boolean

    Public MustOverride Function RunSelfTest() As Integer

    Public MustOverride Sub UpdateTimeOnTse()

    Public MustOverride Function IsTseActive() As Integer

    Public MustOverride Function DecommissionTse() As Integer

    Public MustOverride Function GetPublicKey() As String

    Public MustOverride Function GetSerialNumber() As String

    Public MustOverride Function GetCertificateId() As String

    Public MustOverride Function GetCertificateExpirationDate() As Date

    Protected MustOverride Sub FinishCryptModule()

    Public MustOverride Sub FactoryReset()

    Public MustOverride Function GetErrorMessage(errNo As TSE.CTseAPIBase.TseErrorCode)

    Public MustOverride Function ExportTseContent(path As String) As Integer

    Protected MustOverride Function CreateRecordHelper(ausgabe As CReceiptIO, _signatureAlgorithm As String, _signatureLastInvoice As String, aesKeyOfCash As String) As CTseBonBase

    ''' <summary>
    ''' The string overload encodes as UTF-8 first, so a character such as 'ä' becomes two bytes
    ''' before the Base64 step.
    ''' </summary>
    Protected Function Base64url(input As String) As String
        Return Base64url(System.Text.Encoding.UTF8.GetBytes(input))
    End Function


    Protected Overridable Function Base64url(inputBytes As Byte()) As String
        ' Standard Base64 is made URL-safe by trimming the padding and swapping '+' for '-' and
        ' '/' for '_'; e.g. bytes {0xFB, 0xFF} give "+/8=", then "+/8", then "-_8".
        Dim s As New System.Text.StringBuilder(Convert.ToBase64String(inputBytes).TrimEnd("="))
        s.Replace("+", "-")
        s.Replace("/", "_")
        Return s.ToString()
    End Function

    Protected disposedValue As Boolean
    ''' <summary>
    ''' disposedValue guards repeated calls: FinishCryptModule runs only the first time
    ''' Dispose(True) is reached, and after a call with disposing False nothing is released but the
    ''' wrapper already counts as disposed.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Me.disposedValue = False Then
            If disposing Then
                Me.FinishCryptModule()
                Me.available = False
            End If
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Anyone can read it, but only derived classes can set it.
    ''' </summary>
    Public Property IsAvailable() As Boolean
        Get
            Return Me.available
        End Get
        Protected Set(ByVal value As Boolean)
            Me.available = value
        End Set
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
