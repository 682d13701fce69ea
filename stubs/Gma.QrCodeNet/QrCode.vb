' Stand-in for Gma.QrCodeNet: the QR encoder and bitmap renderer CQrCode uses (TSE code on receipts),
' handed on to QRCoder. All types live in Gma.QrCodeNet.Encoding: a nested "Windows" namespace would
' hide System.Windows from the files that import Gma.QrCodeNet.Encoding (Windows.Forms.DialogResult).
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports QRCoder

Namespace Gma.QrCodeNet.Encoding

    Public Enum ErrorCorrectionLevel
        L = 0
        M = 1
        Q = 2
        H = 3
    End Enum

    ''' <summary>The module matrix of an encoded code, without quiet zone.</summary>
    Public Class BitMatrix
        Private ReadOnly _bits As Boolean(,)

        Friend Sub New(bits As Boolean(,))
            _bits = bits
        End Sub

        Public ReadOnly Property Width As Integer
            Get
                Return _bits.GetLength(0)
            End Get
        End Property

        Default Public ReadOnly Property Item(i As Integer, j As Integer) As Boolean
            Get
                Return _bits(i, j)
            End Get
        End Property
    End Class

    Public Class QrCode
        Public Sub New()
        End Sub

        Public Property Matrix As BitMatrix
    End Class

    Public Class QrEncoder
        Private ReadOnly _level As ErrorCorrectionLevel

        Public Sub New(level As ErrorCorrectionLevel)
            _level = level
        End Sub

        ''' <summary>Fills qrCode.Matrix; False when the text cannot be encoded.</summary>
        Public Function TryEncode(content As String, ByRef qrCode As QrCode) As Boolean
            Try
                Dim eccs As QRCodeGenerator.ECCLevel() = {QRCodeGenerator.ECCLevel.L, QRCodeGenerator.ECCLevel.M, QRCodeGenerator.ECCLevel.Q, QRCodeGenerator.ECCLevel.H}
                Using gen As New QRCodeGenerator()
                    Dim data As QRCodeData = gen.CreateQrCode(content, eccs(_level))
                    ' QRCoder adds a 4-module quiet zone around the modules; it is cut off here.
                    Dim rows As List(Of BitArray) = data.ModuleMatrix
                    Dim n As Integer = rows.Count - 8
                    Dim bits(n - 1, n - 1) As Boolean
                    For y As Integer = 0 To n - 1
                        For x As Integer = 0 To n - 1
                            bits(x, y) = rows(y + 4)(x + 4)
                        Next
                    Next
                    If qrCode Is Nothing Then qrCode = New QrCode()
                    qrCode.Matrix = New BitMatrix(bits)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

    Public Enum QuietZoneModules
        Zero = 0
        Two = 2
        Four = 4
    End Enum

    ''' <summary>The whole image is the given pixel size, quiet zone inside, code centred.</summary>
    Public Class FixedCodeSize
        Public Sub New(qrCodeWidth As Integer, quietZone As QuietZoneModules)
            Me.QrCodeWidth = qrCodeWidth
            Me.QuietZoneModules = quietZone
        End Sub

        Public ReadOnly Property QrCodeWidth As Integer
        Public ReadOnly Property QuietZoneModules As QuietZoneModules
    End Class

    Public Class GraphicsRenderer
        Private ReadOnly _size As FixedCodeSize
        Private ReadOnly _dark As Brush
        Private ReadOnly _light As Brush

        Public Sub New(size As FixedCodeSize, darkBrush As Brush, lightBrush As Brush)
            _size = size
            _dark = darkBrush
            _light = lightBrush
        End Sub

        Public Sub WriteToStream(matrix As BitMatrix, format As ImageFormat, stream As Stream)
            Dim px As Integer = _size.QrCodeWidth
            Dim modules As Integer = matrix.Width + 2 * CInt(_size.QuietZoneModules)
            Dim unit As Integer = Math.Max(1, px \ modules)
            Dim offset As Integer = (px - unit * modules) \ 2 + unit * CInt(_size.QuietZoneModules)
            Using bmp As New Bitmap(px, px)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.FillRectangle(_light, 0, 0, px, px)
                    For x As Integer = 0 To matrix.Width - 1
                        For y As Integer = 0 To matrix.Width - 1
                            If matrix(x, y) Then g.FillRectangle(_dark, offset + x * unit, offset + y * unit, unit, unit)
                        Next
                    Next
                End Using
                bmp.Save(stream, format)
            End Using
            stream.Position = 0
        End Sub
    End Class

End Namespace
