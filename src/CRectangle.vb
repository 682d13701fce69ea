' Draws a plain axis-aligned rectangle. GetRectPath builds the outline from BaseRect, and Fill,
' FillGradient and DrawPath each build and dispose their own path. FillGradient derives two darker
' shades with DimTheColor and passes a path gradient brush to Fill.
Imports System.Drawing.Drawing2D

Public Class CRectangle

    Public Corners As CornersProperty
    Public BaseRect As RectangleF

    Public Sub New(ByVal _baseRect As RectangleF, ByVal LowerLeft As Single, ByVal LowerRight As Single, ByVal UpperLeft As Single, ByVal UpperRight As Single)
        Me.Corners = New CornersProperty(LowerLeft, LowerRight, UpperLeft, UpperRight)
        Me.BaseRect = _baseRect
    End Sub

    Public Sub New(ByVal _baseRect As RectangleF, ByVal _corners As CornersProperty)
        Me.BaseRect = _baseRect
        Me.Corners = _corners
    End Sub

    Public Function GetRectPath() As Drawing2D.GraphicsPath
        Dim gp As New GraphicsPath()
        gp.AddRectangle(Me.BaseRect)
        gp.CloseFigure()
        Return gp
    End Function

    Public Sub FillGradient(ByVal gr As Graphics, ByVal col As Color)
        Dim col1 As Color = Me.DimTheColor(col, -8)
        Dim col2 As Color = Me.DimTheColor(col, -20)
        ' In a path gradient, position 0 is the outline and position 1 the center. So the edge
        ' gets the darkest shade, 15% inward the lighter one, and the center the original colour.
        ' FocusScales 0.5 keeps an inner area of half the size at the center colour.
        Using gp As GraphicsPath = Me.GetRectPath(), pgb As New PathGradientBrush(gp)
            Dim cb As New ColorBlend()
            cb.Colors = New Color() {col2, col1, col}
            cb.Positions = New Single() {0.0F, 0.15F, 1.0F}
            pgb.FocusScales = New PointF(0.5F, 0.5F)
            pgb.CenterPoint = New PointF(Me.BaseRect.X + (Me.BaseRect.Width / 2), Me.BaseRect.Y + (Me.BaseRect.Height / 2))
            pgb.InterpolationColors = cb
            Me.Fill(gr, pgb)
        End Using
    End Sub
    Public Sub Fill(ByVal gr As Graphics, ByVal br As Brush)
        Using gp As GraphicsPath = Me.GetRectPath(), gpr As New Region(gp)
            gr.FillRegion(br, gpr)
        End Using
    End Sub

    Public Sub DrawPath(ByVal gr As Graphics, ByVal c As Color, ByVal linewidth As Single)
        Using p As New Pen(c, linewidth), gp As GraphicsPath = Me.GetRectPath()
            gr.DrawPath(p, gp)
        End Using
    End Sub

    ''' <summary>
    ''' Adds DimDegree to each RGB channel and clamps the result to 0..255. Transparent and a zero
    ''' degree return the input unchanged; any other colour comes back fully opaque, because alpha
    ''' is dropped. Example: (100, 150, 250) with -20 gives (80, 130, 230).
    ''' </summary>
    Public Function DimTheColor(ByVal DimColor As Color, ByVal DimDegree As Integer) As Color
        If DimColor = Color.Transparent Or DimDegree = 0 Then Return DimColor

        Dim red As Integer = DimColor.R + DimDegree
        Dim green As Integer = DimColor.G + DimDegree
        Dim blue As Integer = DimColor.B + DimDegree
        If red > 255 Then red = 255
        If green > 255 Then green = 255
        If blue > 255 Then blue = 255
        If red < 0 Then red = 0
        If green < 0 Then green = 0
        If blue < 0 Then blue = 0
        Return Color.FromArgb(red, green, blue)
    End Function

End Class
