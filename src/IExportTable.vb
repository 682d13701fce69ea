''' <summary>
''' Exports a table to a path, optionally limited to a date range, and names its file.
''' </summary>
Public Interface IExportTable

    Sub ExportTable(ByVal fromDate As Date, ByVal untilDate As Date, ByVal path As String)
    Sub ExportTable(ByVal path As String)
    Function FileName() As String
End Interface
