''' <summary>
''' Corner radii of a CRoundedRectangle / CRectangle. All holds the one radius of all four corners, or -1 when
''' the corners have radii of their own.
''' </summary>
Public Class CornersProperty

    Public LowerLeft As Short
    Public LowerRight As Short
    Public UpperLeft As Short
    Public UpperRight As Short
    Public All As Short

    Public Sub New(ByVal radius As Short)
        LowerLeft = radius
        LowerRight = radius
        UpperLeft = radius
        UpperRight = radius
        All = radius
    End Sub

    Public Sub New(ByVal _lowerLeft As Short, ByVal _lowerRight As Short, ByVal _upperLeft As Short, ByVal _upperRight As Short)
        LowerLeft = _lowerLeft
        LowerRight = _lowerRight
        UpperLeft = _upperLeft
        UpperRight = _upperRight
        ' Four equal radii count as one radius for all corners.
        If LowerLeft = LowerRight AndAlso LowerLeft = UpperLeft AndAlso LowerLeft = UpperRight Then
            All = LowerLeft
        Else
            All = -1
        End If
    End Sub

    Public Sub IncRadius(ByVal i As Short)
        LowerLeft += i
        LowerRight += i
        UpperLeft += i
        UpperRight += i
        If All <> -1 Then All += i
    End Sub

    ''' <summary>
    ''' A radius never goes below 0.
    ''' </summary>
    Public Sub DecRadius(ByVal i As Short)
        LowerLeft = Math.Max(0, LowerLeft - i)
        LowerRight = Math.Max(0, LowerRight - i)
        UpperLeft = Math.Max(0, UpperLeft - i)
        UpperRight = Math.Max(0, UpperRight - i)
        If All <> -1 Then All = Math.Max(0, All - i)
    End Sub

End Class
