' Shows a turnover chart as a dockable statistic module behind the IStatisticModule interface. The
' host docks it with Register, sets DateFrom and DateUntil, then calls FillData or TimespanChanged
' to reload the dailyPositions table for that range and the cash account captured at construction.
' The chart control also serves as the printable control and as the source for PDF and Excel
' exports.
Imports DevExpress.XtraCharts

Public Class ModStatDiagramTurnover
    Implements IStatisticModule

    Private _fromDate As DateTime
    ''' <summary>
    ''' Nothing sets the end date in the constructor, so it stays at the Date default until the host
    ''' assigns DateUntil.
    ''' </summary>
    Private _untilDate As DateTime
    Private _name As String
    ''' <summary>
    ''' Cash account id, fixed at construction and passed as the last argument of every timespan
    ''' fill.
    ''' </summary>
    Private _acc As Integer
    Private _uid As Integer
    Private _employee As String
    Private _period As CStatisticPeriod


#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' The adapter's connection string is set here, from the "rechnung" database, so it is in place
    ''' before any fill runs. The start date defaults to today.
    ''' </summary>
    Public Sub New(ByVal myCashAccountId As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        DateFrom = Date.Today
        ModuleName = "Umsatz-Chart nach Mitarbeitern"
        _acc = myCashAccountId
        DailyPositionsTableAdapter.Connection.ConnectionString = CDatabaseManager.this.GetConnectionString("rechnung", "")
    End Sub

    ''' <summary>
    ''' The id argument is not used. The module is always built for the current cash account's id.
    ''' </summary>
    Public Shared Function Create(ByVal id As Integer) As IStatisticModule
        Return New ModStatDiagramTurnover(CCashAccount.CurrentCashAccount.id)
    End Function

    ''' <summary>
    ''' Always True for this module.
    ''' </summary>
    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' A new rights record for "statistics" is built on each call, and its group is returned.
    ''' </summary>
    Friend Shared Function UserGroup() As Integer
        Dim m As New CUserRightsData("statistics")
        Return m.group
    End Function
#End Region

    Public Property DateFrom() As Date Implements IStatisticModule.DateFrom
        Get
            Return _fromDate
        End Get
        Set(ByVal Value As Date)
            _fromDate = Value
        End Set
    End Property

    Public Property DateUntil() As Date Implements IStatisticModule.DateUntil
        Get
            Return _untilDate
        End Get
        Set(ByVal Value As Date)
            _untilDate = Value
        End Set
    End Property

    Public Property ModuleName() As String Implements IStatisticModule.ModuleName
        Get
            Return _name
        End Get
        Set(ByVal Value As String)
            _name = Value
        End Set
    End Property

    Public Property UID() As Integer Implements IStatisticModule.UID
        Get
            Return _uid
        End Get
        Set(ByVal Value As Integer)
            _uid = Value
        End Set
    End Property

    Public Property Employee() As String Implements IStatisticModule.Employee
        Get
            Return _employee
        End Get
        Set(ByVal Value As String)
            _employee = Value
        End Set
    End Property

    ''' <summary>
    ''' The chart itself is handed out for printing and previews.
    ''' </summary>
    Public ReadOnly Property PrintableControl() As DevExpress.XtraPrinting.IPrintable Implements IStatisticModule.PrintableControl
        Get
            Return ChartTurnover
        End Get
    End Property

    Public Property Period() As Byte Implements IStatisticModule.Period
        Get
            Return _period
        End Get
        Set(ByVal Value As Byte)
            _period = Value
        End Set
    End Property

    ''' <summary>
    ''' Always False. Print below does nothing.
    ''' </summary>
    Public ReadOnly Property HasPrintMethod() As Boolean Implements IStatisticModule.HasPrintMethod
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property ReportHeader() As String Implements IStatisticModule.ReportHeader
        Get
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Reads DateFrom, DateUntil and the account at call time and fills the dataset's
    ''' dailyPositions table through the adapter, so set the dates before calling.
    ''' </summary>
    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged

        Dim numRecs As Integer = Me.DailyPositionsTableAdapter.FillByTimespan(Me.Sms_pro_creditDataSet1.dailyPositions, DateFrom, DateUntil, _acc)
        Dim ignoriere As Object = 0
    End Sub

    ''' <summary>
    ''' Performs the same reload as TimespanChanged.
    ''' </summary>
    Public Sub FillData() Implements IStatisticModule.FillData
        Me.TimespanChanged()
    End Sub

#Region "Drucken"
    Public Sub Init() Implements IStatisticModule.Init
    End Sub
    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        MsgBox("Noch nicht realisiert", MsgBoxStyle.OkOnly, "Hinweis")
    End Sub

    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        MsgBox("Noch nicht realisiert", MsgBoxStyle.OkOnly, "Hinweis")
    End Sub

    ''' <summary>
    ''' Creates the target directory when it is missing, then writes the chart as XLS.
    ''' </summary>
    Public Sub ExportExcel(ByVal path As String) Implements IStatisticModule.ExportExcel
        Dim file As New System.IO.FileInfo(path)
        If Not System.IO.Directory.Exists(file.DirectoryName) Then System.IO.Directory.CreateDirectory(file.DirectoryName)
        If file.Extension = "xls" Then
            ChartTurnover.ExportToXls(path)
        Else
            ChartTurnover.ExportToXls(path)
        End If

    End Sub

    ''' <summary>
    ''' Creates the target directory when it is missing, then writes the chart as PDF.
    ''' </summary>
    Public Sub ExportPDF(ByVal path As String) Implements IStatisticModule.ExportPDF
        Dim file As New System.IO.FileInfo(path)
        If Not System.IO.Directory.Exists(file.DirectoryName) Then System.IO.Directory.CreateDirectory(file.DirectoryName)
        ChartTurnover.ExportToPdf(path)
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        MsgBox("Noch nicht realisiert", MsgBoxStyle.OkOnly, "Hinweis")
    End Sub

    ''' <summary>
    ''' Makes this control a child of the host panel and fills that panel.
    ''' </summary>
    Public Sub Register(ByVal dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        Me.Parent = dockingControl
        Me.Dock = DockStyle.Fill
    End Sub

    Public Sub Print() Implements IStatisticModule.Print
    End Sub

    Public ReadOnly Property ExportFileName() As String Implements IStatisticModule.ExportFileName
        Get
            ' Builds "Umsatz" followed by both dates as day.month.four-digit year, joined by a
            ' hyphen.
            Return String.Format("Umsatz {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", DateFrom, DateUntil)
        End Get
    End Property
#End Region

End Class
