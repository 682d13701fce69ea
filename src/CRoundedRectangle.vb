' Builds and draws a rectangle whose corners are rounded by the radii in Corners.
' GetRoundedRectPath builds the outline from four separate radii when Corners.All is -1, or from
' the single radius All otherwise. Every drawing method builds a fresh path from the current
' BaseRect and Corners and disposes it. So changes made through IncRadius and DecRadius, which
' only forward to Corners, appear on the next draw. FillGradient shades the shape darker toward
' its edge by passing a path gradient brush to Fill.
Imports System.Drawing.Drawing2D

Public Class CRoundedRectangle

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

    Public Sub IncRadius(ByVal i As Short)
        Me.Corners.IncRadius(i)
    End Sub

    Public Sub DecRadius(ByVal i As Short)
        Me.Corners.DecRadius(i)
    End Sub

    ''' <summary>
    ''' Each arc is drawn inside a square whose side is twice the corner's radius, placed in that
    ''' corner. GraphicsPath joins consecutive arcs and lines with straight segments, and these
    ''' segments form the straight edges.
    ''' </summary>
    Public Function GetRoundedRectPath() As Drawing2D.GraphicsPath
        Dim gp As New GraphicsPath()
        Dim rect As RectangleF
        ' All set to -1 means each corner uses its own radius.
        If Me.Corners.All = -1 Then
            With gp
                ' Upper left
                If Me.Corners.UpperLeft = 0 Then
                    ' A zero radius adds a zero-length line at the corner point, so the figure
                    ' starts exactly at the sharp corner.
                    .AddLine(Me.BaseRect.X, Me.BaseRect.Y, Me.BaseRect.X, Me.BaseRect.Y)
                Else
                    rect = New RectangleF(Me.BaseRect.Location, New SizeF(Me.Corners.UpperLeft * 2, Me.Corners.UpperLeft * 2))
                    ' Sweeping 90 degrees from 180 runs from the left edge up to the top edge.
                    .AddArc(rect, 180, 90)
                End If
                ' Upper right
                If Me.Corners.UpperRight = 0 Then
                    ' Runs along the top edge up to the sharp upper right corner.
                    .AddLine(Me.BaseRect.X + Me.Corners.UpperLeft, Me.BaseRect.Y, Me.BaseRect.Right - Me.Corners.UpperRight, Me.BaseRect.Top)
                Else
                    rect = New RectangleF(Me.BaseRect.Location, New SizeF(Me.Corners.UpperRight * 2, Me.Corners.UpperRight * 2))
                    rect.X = Me.BaseRect.Right - (Me.Corners.UpperRight * 2)
                    .AddArc(rect, 270, 90)
                End If
                ' Lower right
                If Me.Corners.LowerRight = 0 Then
                    ' Runs down the right edge to the sharp lower right corner.
                    .AddLine(Me.BaseRect.Right, Me.BaseRect.Top + Me.Corners.UpperRight, Me.BaseRect.Right, Me.BaseRect.Bottom - Me.Corners.LowerRight)
                Else
                    rect = New RectangleF(Me.BaseRect.Location, New SizeF(Me.Corners.LowerRight * 2, Me.Corners.LowerRight * 2))
                    rect.Y = Me.BaseRect.Bottom - (Me.Corners.LowerRight * 2)
                    rect.X = Me.BaseRect.Right - (Me.Corners.LowerRight * 2)
                    .AddArc(rect, 0, 90)
                End If
                ' Lower left
                If Me.Corners.LowerLeft = 0 Then
                    ' Runs along the bottom edge to the sharp lower left corner; the closing
                    ' segment then goes back up the left edge.
                    .AddLine(Me.BaseRect.Right - Me.Corners.LowerRight, Me.BaseRect.Bottom, Me.BaseRect.X - Me.Corners.LowerLeft, Me.BaseRect.Bottom)
                Else
                    rect = New RectangleF(Me.BaseRect.Location, New SizeF(Me.Corners.LowerLeft * 2, Me.Corners.LowerLeft * 2))
                    rect.Y = Me.BaseRect.Bottom - (Me.Corners.LowerLeft * 2)
                    .AddArc(rect, 90, 90)
                End If
                .CloseFigure()
            End With
        Else
            With gp
                ' A shared radius of 0 produces a plain rectangle with no arcs.
                If Me.Corners.All = 0 Then
                    .AddRectangle(BaseRect)
                Else
                    ' Example: BaseRect (0, 0, 100, 50) with All 10 gives d = 20 and arc squares
                    ' at (0, 0), (80, 0), (80, 30) and (0, 30), walking clockwise from the upper
                    ' left.
                    Dim d As Single = Me.Corners.All * 2
                    rect = New RectangleF(Me.BaseRect.Location, New SizeF(d, d))
                    .AddArc(rect, 180, 90)
                    ' Upper right
                    rect.X = Me.BaseRect.Right - d
                    .AddArc(rect, 270, 90)
                    ' Lower right
                    rect.Y = Me.BaseRect.Bottom - d
                    .AddArc(rect, 0, 90)
                    ' Lower left
                    rect.X = Me.BaseRect.Left
                    .AddArc(rect, 90, 90)
                End If
                .CloseFigure()
            End With
        End If
        Return gp
    End Function

    Public Sub FillGradient(ByVal gr As Graphics, ByVal col As Color)
        Dim col1 As Color = Me.DimTheColor(col, -8)
        Dim col2 As Color = Me.DimTheColor(col, -20)
        ' The darkest shade sits on the rounded outline, the lighter one 15% inward, and the
        ' original colour at the center. FocusScales 0.5 holds the center colour over an inner
        ' area of half the size.
        Using gp As GraphicsPath = Me.GetRoundedRectPath(), pgb As New PathGradientBrush(gp)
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
        Using gp As GraphicsPath = Me.GetRoundedRectPath(), gpr As New Region(gp)
            gr.FillRegion(br, gpr)
        End Using
    End Sub

    Public Sub DrawPath(ByVal gr As Graphics, ByVal c As Color, ByVal linewidth As Single)
        Using p As New Pen(c, linewidth), gp As GraphicsPath = Me.GetRoundedRectPath()
            gr.DrawPath(p, gp)
        End Using
    End Sub

    ''' <summary>
    ''' Shifts each RGB channel by DimDegree, clamped to 0..255. Transparent or a zero degree is
    ''' returned as is; other results are fully opaque. Example: (10, 20, 30) with -20 gives (0, 0,
    ''' 10).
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
