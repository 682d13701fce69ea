''' <summary>
''' An EAN-13 number with its check digit, and the text that draws a code as bars in a barcode font: EAN-13
''' (Code, getCode) and Code 128 (GetCode128).
''' </summary>
Public Class CBarCode

    Private _ean As String

    ' Parity of the six left-hand digits (A = odd, B = even) chosen by the first digit of the EAN-13.
    Private Shared ReadOnly parity As String() = {"AAAAAA", "AABABB", "AABBAB", "AABBBA", "ABAABB", "ABBAAB", "ABBBAA", "ABABAB", "ABABBA", "ABBABA"}

    Public Sub New(ByVal code As String)
        EAN = code
    End Sub

    ''' <summary>
    ''' Set: the number as given. Get: the 13 digits with the correct check digit, or the number as given when it
    ''' is no EAN.
    ''' </summary>
    Public Property EAN As String
        Get
            Return FullNumber
        End Get
        Set(ByVal value As String)
            _ean = If(value, "").Trim()
        End Set
    End Property

    ''' <summary>
    ''' True for 12 digits (without check digit) or 13 digits (whose check digit FullNumber corrects).
    ''' </summary>
    Public ReadOnly Property IsBarcode As Boolean
        Get
            Return (_ean.Length = 12 OrElse _ean.Length = 13) AndAlso _ean.All(Function(c) Char.IsDigit(c))
        End Get
    End Property

    Public ReadOnly Property FullNumber As String
        Get
            If Not IsBarcode Then Return _ean
            Return _ean.Substring(0, 12) & GetCorrectCheckSum()
        End Get
    End Property

    ''' <summary>
    ''' The check digit of the first 12 digits: weights 1 and 3 alternating from the left, the digit that
    ''' completes the sum to a multiple of 10. "" when there are no 12 digits.
    ''' </summary>
    Public Function GetCorrectCheckSum() As String
        If _ean.Length < 12 OrElse Not _ean.Substring(0, 12).All(Function(c) Char.IsDigit(c)) Then Return ""
        Dim sum As Integer = 0
        For i As Integer = 0 To 11
            sum += (AscW(_ean(i)) - 48) * If(i Mod 2 = 0, 1, 3)
        Next
        Return ((10 - sum Mod 10) Mod 10).ToString()
    End Function

    ''' <summary>
    ''' A new EAN-13 from the (in-house) number given: its first 12 digits, left-padded with zeros, and the check
    ''' digit.
    ''' </summary>
    Public Function generateEAN13() As String
        If _ean.Length < 12 Then _ean = _ean.PadLeft(12, "0"c)
        _ean = _ean.Substring(0, 12)
        Return FullNumber
    End Function

    ''' <summary>
    ''' The EAN-13 as text of an EAN-13 barcode font: first digit, start guard, six left digits in set A (A-J)
    ''' or B (K-T) after the first digit's parity, centre guard "*", six right digits (a-j), end guard "+".
    ''' "" when the number is no EAN.
    ''' </summary>
    Public ReadOnly Property Code As String
        Get
            If Not IsBarcode Then Return ""
            Dim n As String = FullNumber
            Dim first As Integer = AscW(n(0)) - 48
            Dim sb As New System.Text.StringBuilder
            sb.Append(n(0))
            sb.Append(ChrW(65 + AscW(n(1)) - 48))   ' the second digit always in set A, with the start guard
            For i As Integer = 2 To 6
                Dim d As Integer = AscW(n(i)) - 48
                sb.Append(ChrW(If(parity(first)(i - 1) = "A"c, 65, 75) + d))
            Next
            sb.Append("*"c)
            For i As Integer = 7 To 12
                sb.Append(ChrW(97 + AscW(n(i)) - 48))
            Next
            sb.Append("+"c)
            Return sb.ToString()
        End Get
    End Property

    Public Function getCode() As String
        Return Code
    End Function

    ''' <summary>
    ''' The number as text of a Code 128 font: start character, the symbols, the modulo-103 check symbol and the
    ''' stop character. An even count of digits goes in set C (two digits a symbol), anything else in set B.
    ''' Symbol values 0-94 are the characters 32-126, values 95-106 the characters 195-206.
    ''' </summary>
    Public Function GetCode128() As String
        Dim values As New List(Of Integer)
        If _ean.Length > 0 AndAlso _ean.Length Mod 2 = 0 AndAlso _ean.All(Function(c) Char.IsDigit(c)) Then
            values.Add(105)                          ' start C
            For i As Integer = 0 To _ean.Length - 1 Step 2
                values.Add(CInt(_ean.Substring(i, 2)))
            Next
        Else
            values.Add(104)                          ' start B
            For Each c As Char In _ean
                Dim a As Integer = AscW(c)
                If a < 32 OrElse a > 126 Then a = AscW("?"c)
                values.Add(a - 32)
            Next
        End If
        Dim check As Integer = values(0)
        For i As Integer = 1 To values.Count - 1
            check += values(i) * i
        Next
        values.Add(check Mod 103)
        values.Add(106)                              ' stop
        Dim sb As New System.Text.StringBuilder
        For Each v As Integer In values
            sb.Append(ChrW(If(v < 95, v + 32, v + 100)))
        Next
        Return sb.ToString()
    End Function

End Class
