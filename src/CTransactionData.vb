''' <summary>
''' Holds a transaction's identifier with its start and finish times.
''' </summary>
Public Class CTransactionData
    Public Property TransactionId As String
    Public Property TransactionTimeStart As Date
    Public Property TransactionTimeFinish As Date
End Class
