''' <summary>
''' Collects table exporters in a list and runs them in the order they were added. AddExportTable
''' wraps a database name, table name, description and excluded columns into a TableExporter of the
''' given type. Each ExportTables overload calls the matching ExportTable on every registered
''' exporter, passing either the shared date range and path or only the path. NormalizePath appends
''' \\ to a non-empty path that does not already end with it.
''' </summary>
Public Class TableExportManager
    Protected ReadOnly exportTableList As List(Of IExportTable)

    Public Sub New()
        exportTableList = New List(Of IExportTable)
    End Sub

    Public Overridable Sub AddExportTable(Of ExportType As {New, CDbSessionObject})(dbname As String, tablename As String, Optional description As String = "", Optional excludedColumns As List(Of String) = Nothing)
        exportTableList.Add(New TableExporter(Of ExportType)(dbname, tablename, description, excludedColumns))
    End Sub

    Public Overridable Sub ExportTables(fromDate As Date, untilDate As Date, targetPath As String)
        For Each exporTable As IExportTable In exportTableList
            exporTable.ExportTable(fromDate, untilDate, targetPath)
        Next
    End Sub

    Public Overridable Sub ExportTables(targetPath As String)
        For Each exporTable As IExportTable In exportTableList
            exporTable.ExportTable(targetPath)
        Next
    End Sub

    Protected Function NormalizePath(targetPath As String) As String
        If targetPath <> "" Then
            If Right(targetPath, 2) <> "\\" Then
                targetPath &= "\\"
            End If
        End If

        Return targetPath
    End Function

End Class
