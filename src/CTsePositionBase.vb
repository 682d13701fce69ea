''' <summary>
''' Abstract receipt position for the signing record. It holds quantity, price, sum, VAT, article
''' number and text, filled from either an income position or an expense entry. Derived classes turn
''' these fields into process data bytes.
''' </summary>
Public MustInherit Class CTsePositionBase
    Protected amount As Double
    Protected price As Double
    Protected sum As Double
    Protected vat As Double
    Protected ean As String 'EAN_PLU
    Protected description As String

    Public Sub New(bon As CTseBonBase, position As CIncomePositionValue, vat As Double)
        With position
            Me.amount = .Amount
            Me.price = .Price
            Me.sum = .Sum
            Me.vat = .VatValue
            Me.ean = .ArticleNo
            Me.description = .Description
        End With
    End Sub

    ''' <summary>
    ''' An expense entry counts as quantity one, so its value becomes both price and sum, and it has
    ''' no article number.
    ''' </summary>
    Public Sub New(bon As CTseBonBase, position As CExpensePositionData, vat As Double)
        With position
            Me.amount = 1
            Me.price = .value
            Me.sum = .value
            Me.vat = .vat
            Me.ean = ""
            Me.description = .description
        End With
    End Sub

    Public MustOverride ReadOnly Property ProcessData As Byte()

End Class
