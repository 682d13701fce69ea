''' <summary>
''' Derives variants of one stored color: CColor lightens or darkens it channel by channel, grays
''' it, or resaturates it. To resaturate, it converts through Calrodex.RGB and Calrodex.HSB,
''' replaces brightness and saturation, and converts back. RGB.ToHSI gives hue in degrees, with
''' saturation and brightness as fractions of 1. HSB.ToRBG maps them back to channels, which RGB
''' clamps to 0–255 on every assignment.
''' </summary>
Public Class CColor
    Private _color As Color
    Sub New(ByVal col As Color)
        _color = col
    End Sub

    ''' <summary>
    ''' DimDegree is added to every channel and the result is clamped to 0–255, so positive values
    ''' lighten and negative ones darken: (250, 100, 5) with 10 gives (255, 110, 15), and with -10
    ''' gives (240, 90, 0). Color.Transparent or a zero degree returns the color as is; other
    ''' results are opaque.
    ''' </summary>
    Public Function DimTheColor(ByVal DimDegree As Integer) As Color
        If _color = Color.Transparent Or DimDegree = 0 Then Return _color

        Dim r As Integer = _color.R + DimDegree
        Dim g As Integer = _color.G + DimDegree
        Dim b As Integer = _color.B + DimDegree

        If r > 255 Then r = 255
        If g > 255 Then g = 255
        If b > 255 Then b = 255

        If r < 0 Then r = 0
        If g < 0 Then g = 0
        If b < 0 Then b = 0

        Return Color.FromArgb(r, g, b)
    End Function

    Public Function Grayed() As Color
        Dim v As Integer = GrayValue()
        Return Color.FromArgb(v, v, v)
    End Function

    Public Function GrayValue() As Integer
        ' Weights red 4, green 5 and blue 1 out of 10, rounded by CInt: (255, 0, 0) gives 1020 /
        ' 10 = 102.
        Return CInt(((CInt(_color.R) * 4) + (CInt(_color.G) * 5) + CInt(_color.B)) / 10)
    End Function

    Public Function isGray() As Boolean
        If _color.R = _color.G AndAlso _color.G = _color.B Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function _saturation(ByVal brightness As Single, ByVal saturationValue As Single) As Color
        Dim c1 As New Calrodex.RGB(CInt(_color.R), CInt(_color.G), CInt(_color.B))
        Dim h As Calrodex.HSB = c1.ToHSI()
        Dim c2 As Calrodex.RGB
        h.brightness = brightness
        h.saturation = saturationValue
        c2 = h.ToRBG
        Return Color.FromArgb(c2.Red, c2.Green, c2.Blue)
    End Function
    Public Function Saturation(ByVal brightness As Single, ByVal saturationvalue As Single) As Color
        ' A gray has no hue to keep, so saturation is forced to 0 and the result stays gray at the
        ' requested brightness.
        If isGray() Then
            Return _saturation(brightness, 0.0F)
        Else
            Return _saturation(brightness, saturationvalue)
        End If
    End Function

    Function ToColor() As Color
        Return _color
    End Function
End Class

Public Class HSB
    Public saturation, brightness As Double
    Public hue As Double
    Function ToRBG() As Calrodex.RGB
        Dim _red, _green, _blue As Double

        _red = _green = _blue = 0

        Dim H As Double = hue
        Dim S As Double

        Dim V As Double = brightness
        S = saturation

        If S = 0 Then
            ' Result is always grey

            _red = V
            _green = V
            _blue = V
        Else
            Dim i As Integer
            Dim f As Double
            Dim p As Double
            Dim q As Double
            Dim t As Double

            ' Hue becomes a sector i from 0 to 5 and a fraction f inside it; p, q and t are the
            ' channel levels for that sector. Hue 90, S 1, V 1 gives i 1, f 0.5 and q 0.5, so red
            ' is 0.5, green 1 and blue 0.
            H = H / 60
            i = Math.Floor(H)
            f = H - i
            p = V * (1 - S)
            q = V * (1 - (S * f))
            t = V * (1 - (S * (1 - f)))

            Select Case i
                Case 0
                    _red = V
                    _green = t
                    _blue = p
                Case 1
                    _red = q
                    _green = V
                    _blue = p
                Case 2
                    _red = p
                    _green = V
                    _blue = t
                Case 3
                    _red = p
                    _green = q
                    _blue = V
                Case 4
                    _red = t
                    _green = p
                    _blue = V
                Case 5
                    _red = V
                    _green = p
                    _blue = q
            End Select
        End If
        ' Each fraction is scaled to 0–255, rounded to two decimals via text, then rounded to an
        ' integer by CInt, which sends halves to the even neighbour: 0.5 gives 127.5 and then 128.
        Return New Calrodex.RGB(CInt(Double.Parse(String.Format("{0:0.00}", (_red * 255)))), CInt(Double.Parse(String.Format("{0:0.00}", (_green * 255)))), CInt(Double.Parse(String.Format("{0:0.00}", (_blue * 255)))))
    End Function

    Sub New()
        saturation = brightness = hue = 0
    End Sub
    Sub New(ByVal h As Double, ByVal s As Double, ByVal b As Double)
        hue = h
        brightness = b
        saturation = s
    End Sub
End Class

Public Class RGB
    Private _red As Integer
    Private _green As Integer
    Private _blue As Integer
    Public Shared ReadOnly Empty As New RGB
    Shared Operator =(ByVal item1 As RGB, ByVal item2 As RGB) As Boolean
        Return (item1.Red = item2.Red) And (item1.Green = item2.Green) And (item1.Blue = item2.Blue)
    End Operator
    Shared Operator <>(ByVal item1 As RGB, ByVal item2 As RGB) As Boolean
        Return (item1.Red <> item2.Red) Or (item1.Green <> item2.Green) Or (item1.Blue <> item2.Blue)
    End Operator
    Public Property Red() As Integer
        Get
            Return _red
        End Get
        Set(ByVal value As Integer)
            ' Clamped: 300 is stored as 255 and -4 as 0.
            _red = IIf(value > 255, 255, IIf(value < 0, 0, value))
        End Set
    End Property
    Public Property Green() As Integer
        Get
            Return _green
        End Get
        Set(ByVal value As Integer)
            _green = IIf(value > 255, 255, IIf(value < 0, 0, value))
        End Set
    End Property
    Public Property Blue() As Integer
        Get
            Return _blue
        End Get
        Set(ByVal value As Integer)
            _blue = IIf(value > 255, 255, IIf(value < 0, 0, value))
        End Set
    End Property
    Sub New(ByVal R As Integer, ByVal G As Integer, ByVal B As Integer)
        Red = R
        Green = G
        Blue = B
    End Sub
    Sub New()
        _red = _green = _blue = 0
    End Sub
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If obj Is Nothing OrElse Not (Me.[GetType]() Is obj.[GetType]()) Then
            Return False
        End If
        Dim item2 As RGB = DirectCast(obj, RGB)
        Return Me = item2
    End Function
    Public Overrides Function GetHashCode() As Integer
        ' Clamped channels fit in 8 bits each, so distinct colors get distinct hashes: (1, 2, 3)
        ' gives 66051.
        Return (Red << 16) Or (Green << 8) Or Blue
    End Function
    ''' <summary>
    ''' Channels are scaled to 0–1, with _s holding red. Brightness is the largest value, saturation
    ''' is 1 - min / max, and hue depends on which channel is largest. For (0, 0, 255) blue is
    ''' largest, so hue = 60 × (0 - 0) / 1 + 240 = 240, with saturation 1 and brightness 1. Equal
    ''' channels give saturation 0, which ToRBG handles without the hue.
    ''' </summary>
    Function ToHSI() As HSB
        Dim _H, _s, _i As Double
        Dim item As New HSB
        _s = (Red / 255)
        Dim g As Double = Green / 255
        Dim b As Double = Blue / 255
        Dim _max, _min, delta As Double
        _max = Math.Max(_s, Math.Max(g, b))
        _min = Math.Min(_s, Math.Min(g, b))
        delta = _max - _min
        If delta = 0 Then
            _i = 0
            _H = _max
        Else
            _H = 0
            If _max = _s AndAlso g >= b Then
                _H = 60 * (g - b) / delta
            ElseIf _max = _s AndAlso g < b Then
                _H = 60 * (g - b) / delta + 360
            ElseIf _max = g Then
                _H = 60 * (b - _s) / delta + 120
            ElseIf _max = b Then
                _H = 60 * (_s - g) / delta + 240
            End If
            _i = IIf(_max = 0, 0, 1 - (_min / _max))
        End If
        Return New HSB(_H, _i, _max)
    End Function
End Class
