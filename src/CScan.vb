''' <summary>
''' Reads a keyboard-wedge scanner: the forms pass their key events to GetCode, which collects digits and
''' letters until the scanner's closing Enter. One shared instance (Create) serves all forms.
''' </summary>
Public Class CScan

    Private Shared [this] As CScan
    Private buffer As New System.Text.StringBuilder

    Public Shared Function Create() As CScan
        If [this] Is Nothing Then [this] = New CScan
        Return [this]
    End Function

    ''' <summary>
    ''' Empties the buffer, so the next scan starts fresh.
    ''' </summary>
    Public Sub Init()
        buffer.Clear()
    End Sub

    ''' <summary>
    ''' Takes one key (KeyValue or KeyCode). Digits (also from the number pad) and letters are collected and ""
    ''' is returned; Enter returns the collected code (or "" when none) and empties the buffer. Other keys are
    ''' ignored.
    ''' </summary>
    Public Function GetCode(ByVal keyValue As Integer) As String
        Select Case keyValue
            Case Keys.Enter
                Dim code As String = buffer.ToString()
                buffer.Clear()
                Return code
            Case Keys.D0 To Keys.D9, Keys.A To Keys.Z
                buffer.Append(ChrW(keyValue))
            Case Keys.NumPad0 To Keys.NumPad9
                buffer.Append(ChrW(keyValue - Keys.NumPad0 + Keys.D0))
        End Select
        Return ""
    End Function

End Class
