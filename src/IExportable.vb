''' <summary>
''' Marks the data classes whose tables the table exporters (TableExporter and its heirs) write out.
''' </summary>
Public Interface IExportable
End Interface
