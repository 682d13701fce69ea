''' <summary>
''' Abstract base whose subclasses implement RetrieveData for the dateFrom to dateUntil range.
''' </summary>
Public MustInherit Class CGenericReportData
  Public dateFrom As Date
  Public dateUntil As Date
  Public MustOverride Sub RetrieveData()

  Public Shared Sub StartTransaction()
  End Sub
  Public Shared Sub CommitTransaction()
  End Sub

End Class
