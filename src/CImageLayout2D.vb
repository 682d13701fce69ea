''' <summary>
''' Holds only a floating-point image size for a two-dimensional layout.
''' </summary>
Public Class CImageLayout2D
    Public ImageSize As System.Drawing.SizeF

End Class
