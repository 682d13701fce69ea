''' <summary>
''' Position type whose two constructors pass income and expense positions unchanged to the base,
''' which fills every field.
''' </summary>
Public Class CTsePositionGermany
    Inherits CTsePositionBase
    Public Sub New(bon As CTseBonBase, position As CIncomePositionValue, vat As Double)
        MyBase.New(bon, position, vat)
    End Sub
    Public Sub New(bon As CTseBonBase, position As CExpensePositionData, vat As Double)
        MyBase.New(bon, position, vat)
    End Sub

    Public Overrides ReadOnly Property ProcessData As Byte()
        Get
            Throw New NotImplementedException
        End Get
    End Property
End Class
