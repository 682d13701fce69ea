' Encodes a string once at construction with medium error correction, then renders the matrix as a
' black-on-white bitmap sized in pixels, or in millimetres at a given DPI.
Imports Gma.QrCodeNet.Encoding
Imports Gma.QrCodeNet.Encoding.Windows.Render
Imports System
Imports System.IO

Public Class CQrCode

    Public Property QrCodeText As String
    Public Property successful As Boolean
    Dim encoder As QrEncoder
    Dim qrCode As New QrCode()

    Public Sub New(ByVal TextToCode As [String])
        QrCodeText = TextToCode
        encoder = New QrEncoder(ErrorCorrectionLevel.M)
        qrCode = New QrCode()
        successful = encoder.TryEncode(QrCodeText, qrCode)
    End Sub

    Public Function RenderAsBitmap(ByVal sizeInPixel As Integer) As System.Drawing.Bitmap
        If Not successful Then
            Return Nothing
        End If

        Dim renderer As New GraphicsRenderer(New FixedCodeSize(sizeInPixel, QuietZoneModules.Two), System.Drawing.Brushes.Black, System.Drawing.Brushes.White)
        Dim stream As New MemoryStream()
        renderer.WriteToStream(qrCode.Matrix, System.Drawing.Imaging.ImageFormat.Bmp, stream)
        ' Rewinds so the Bitmap reads the BMP from its start. The stream is not disposed, because
        ' a Bitmap built from a stream needs that stream open for its lifetime.
        stream.Position = 0
        Return New System.Drawing.Bitmap(stream)
    End Function

    ''' <summary>
    ''' Example: 30 mm at 300 dpi gives 30 / 25.4 * 300 = 354.3, which CInt rounds to 354 pixels.
    ''' </summary>
    Public Function RenderAsBitmap(ByVal sizeInMM As Single, ByVal dpi As Integer) As System.Drawing.Bitmap
        ' first convert to inches
        ' then to dots/pixels
        Dim sizeInPixel As Integer = CInt(sizeInMM / 25.4 * dpi)

        Return RenderAsBitmap(sizeInPixel)
    End Function
End Class
