''' <summary>
''' Accepts a 16-character serial only when it splits on hyphens into exactly three parts and the
''' third equals the checksum of the first two joined.
''' </summary>
Public Class CSpecialEditionSerialVerifier
    Dim serial As String

    Public Sub New(ByVal _serial As String)
        serial = _serial
    End Sub

    Friend Function verify() As Boolean
        Dim result = False
        If serial <> "" AndAlso serial.Length = 16 Then
            Dim parts = Split(serial, "-")
            If parts.Length = 3 Then
                Dim checksum1 = checksum(parts(0) & parts(1))
                If checksum1 = parts(2) Then
                    result = True
                End If
            End If
        End If


        Return result
    End Function

    ''' <summary>
    ''' Character codes are summed and the total taken mod 99 as unpadded text. Twelve A's (65 each)
    ''' give 780, which yields "87", so AAAAAA-AAAAAA-87 verifies.
    ''' </summary>
    Private Function checksum(ByVal [internal] As String) As String
        Dim code As Integer = Nothing
        Dim sum As Integer = Nothing
        For i = 0 To [internal].Length - 1
            code = Asc([internal].Chars(i))
            sum = sum + code
        Next
        Return (sum Mod 99).ToString()
    End Function

End Class
