''' <summary>
''' Contract for a statistics module. It carries a date range, period, employee, persistent UID and
''' display names. It can be registered into a docking panel, filled with data, and refreshed when
''' the timespan changes. It can then be printed, mailed, or exported to PDF or Excel, with or
''' without a given path.
''' </summary>
Public Interface IStatisticModule
    Property DateFrom As Date
    Property DateUntil As Date
    Property ModuleName As String
    ReadOnly Property ExportFileName As String
    Property UID As Integer ' eindeutige ID (persistent)
    Property Employee As String
    Property Period As Byte
    ReadOnly Property PrintableControl As DevExpress.XtraPrinting.IPrintable
    ReadOnly Property HasPrintMethod As Boolean

    ReadOnly Property ReportHeader As String

    Sub Init()
    Sub Register(ByVal dockingControl As DevExpress.XtraEditors.PanelControl)
    Sub FillData()
    Sub TimespanChanged()
    Sub Mail()

    Sub ExportPDF()
    Sub ExportPDF(path As String)
    Sub ExportExcel()
    Sub ExportExcel(path As String)

    Sub Print()

End Interface
