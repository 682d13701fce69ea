' #####################################################################################
' #####################################################################################
' #####################################################################################
Public Class CIncomeValueList
    Inherits System.ComponentModel.BindingList(Of CIncomeValue)
    ' #####################################################################################
    Private ilist As List(Of CIncomeValue)

    ' #####################################################################################
    ' #####################################################################################
    ' #####################################################################################
    Public Sub New()
        ' Starts with an empty private list so that incomeList does not return Nothing before the
        ' first retrieve, while the bound items also start empty.
        ilist = New List(Of CIncomeValue)
    End Sub

    ' #####################################################################################
    ' #####################################################################################
    ' #####################################################################################
    Public ReadOnly Property incomeList As List(Of CIncomeValue)
        Get
            ' Returns the current list object itself, which every retrieve replaces.
            Return (ilist)
        End Get
    End Property

    ' #####################################################################################
    Public Sub retrieveIncomeValuesByTimeSpan(ByVal datefrom As Date, ByVal dateto As Date, Optional ByVal cashAccountId As Integer = 0)
        ' Clears the previous list before replacing it, so a reference obtained earlier from
        ' incomeList is emptied as well. The loaded values are also copied into the BindingList's
        ' own items.
        If (Not IsNothing(ilist)) Then ilist.Clear()
        ' cashAccountId defaults to 0 and is passed on unchanged; whatever list comes back,
        ' possibly Nothing, becomes what incomeList returns.
        ilist = CIncomeValue.retrieveListIncomes(datefrom, dateto, cashAccountId)
        ' Clearing the bound items first stops values from piling up across retrieves, and by
        ' default BindingList raises a reset notification for bound controls.
        Me.Clear()
        ' When the retrieve yields Nothing, the bound items stay empty and incomeList returns
        ' Nothing until the next retrieve.
        If (Not IsNothing(ilist)) Then
            For Each incomeValue As CIncomeValue In ilist
                ' Adding one value at a time keeps the retrieved order and raises one ItemAdded
                ' notification per value while list-changed events are enabled.
                Me.Add(incomeValue)
            Next
        End If
    End Sub

    ' #####################################################################################
    ' #####################################################################################
    ' #####################################################################################
End Class
