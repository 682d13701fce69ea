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
        ' incomeList is emptied as well. The loaded values live only in ilist; the BindingList's
        ' own items are not filled here.
        If (Not IsNothing(ilist)) Then ilist.Clear()
        ilist = CIncomeValue.retrieveListIncomes(datefrom, dateto, cashAccountId)
    End Sub

    ' #####################################################################################
    ' #####################################################################################
    ' #####################################################################################
End Class
