''' <summary>
''' Holds a paper size's id, caption, and width and height in whole units.
''' </summary>
Public Class PaperSize
    Public id As Integer
    Public caption As String
    Public width As Integer
    Public height As Integer

    ReadOnly Property size As SizeF
        Get
            ' Converts the integer fields, e.g. width 80 and height 200 give SizeF(80, 200).
            Return New SizeF(width, height)
        End Get
    End Property
End Class
