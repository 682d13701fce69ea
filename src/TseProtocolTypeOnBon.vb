''' <summary>
''' Whether a receipt shows the TSE data as QR code, as text or as both.
''' </summary>
Public Enum TseProtocolTypeOnBon
    QRCodeOnly
    TextOnly
    QrCodeAndText
End Enum
