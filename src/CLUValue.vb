''' <summary>
''' Pairs an integer id with a string value.
''' </summary>
Public Class CLUValue
    Public id As Integer
    Public value As String
End Class
