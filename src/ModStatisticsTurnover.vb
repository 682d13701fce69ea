' Shows turnover figures for one cash account in a grid over a chosen date range, as a module
' behind IStatisticModule. The constructor sets the database connection and the account id, and
' FillData or TimespanChanged then loads the closeCashAccount table for DateFrom to DateUntil, so
' both dates should be set before a fill. Register places the control in a host panel. The
' parameterless exports ask for a file with SaveFileDialog and hand it to the path overloads,
' which create the folder and write the grid; Mail writes a PDF to the export directory and
' attaches it to a new e-mail.
Imports System.IO
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting

Public Class ModStatisticsTurnover
    Implements IStatisticModule

    Private _fromDate As Date
    Private _untilDate As Date
    Private _name As String
    ''' <summary>
    ''' Cash account id passed as the last filter argument of every fill in TimespanChanged.
    ''' </summary>
    Private _acc As Integer
    Public Property DateFrom() As Date Implements IStatisticModule.DateFrom
        Set(value As Date)
            _fromDate = value
        End Set
        Get
            Return _fromDate
        End Get
    End Property

    Public Property DateUntil() As Date Implements IStatisticModule.DateUntil
        Set(value As Date)
            _untilDate = value
        End Set
        Get
            Return _untilDate
        End Get
    End Property

    Public Property ModuleName() As String Implements IStatisticModule.ModuleName
        Set(value As String)
            _name = value
        End Set
        Get
            Return _name
        End Get
    End Property

    Private _uid As Integer

    Public Property UID As Integer Implements IStatisticModule.UID
        Get
            Return _uid
        End Get
        Set(value As Integer)
            _uid = value
        End Set
    End Property

    Private _employee As String

    Public Property Employee As String Implements IStatisticModule.Employee
        Get
            Return _employee
        End Get
        Set(value As String)
            _employee = value
        End Set
    End Property

    ''' <summary>
    ''' Only stored and returned; nothing in this class reads it.
    ''' </summary>
    Private _period As Byte

    Public Property Period As Byte Implements IStatisticModule.Period
        Get
            Return _period
        End Get
        Set(value As Byte)
            _period = value
        End Set
    End Property

    Public ReadOnly Property PrintableControl As IPrintable Implements IStatisticModule.PrintableControl
        Get
            Return TurnoverGrid
        End Get
    End Property

    ''' <summary>
    ''' False here matches the empty Print method below.
    ''' </summary>
    Public ReadOnly Property HasPrintMethod As Boolean Implements IStatisticModule.HasPrintMethod
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property ReportHeader As String Implements IStatisticModule.ReportHeader
        Get
            Return ""
        End Get
    End Property

    Public Sub Print() Implements IStatisticModule.Print

    End Sub
    Public Sub New(ByVal myCashAccountId As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        DateFrom = Date.Today
        ModuleName = "Umsatzübersicht"
        _acc = myCashAccountId
        ' The connection string is set here, before any fill runs on this adapter.
        CloseCashAccountTableAdapter.Connection.ConnectionString = CDatabaseManager.this.GetConnectionString("rechnung", "")

    End Sub

    Public Shared Function Create(account_id As Integer) As IStatisticModule
        ' The module is built for the id of the current cash account.
        Return New ModStatisticsTurnover(CCashAccount.CurrentCashAccount.id)
    End Function
    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Reads the group from the rights data for the "statistics" key.
    ''' </summary>
    Friend Shared Function UserGroup() As Integer
        Dim oRightsData As New CUserRightsData("statistics")
        Return oRightsData.group
    End Function

    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged

        ' Refills the dataset table with rows from DateFrom to DateUntil for account _acc, so a
        ' date change must be followed by this call to show it.
        Dim RecordsAffected As Integer = Me.CloseCashAccountTableAdapter.FillByTimespanArtServDisc(Me.Sms_pro_creditDataSet1.closeCashAccount, DateFrom, DateUntil, _acc)

    End Sub
    Public Sub FillData() Implements IStatisticModule.FillData
        TimespanChanged()
    End Sub
    Public Sub Init() Implements IStatisticModule.Init

    End Sub

    Public Sub Register(dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        ' Setting Parent first puts the control in the panel; Dock Fill then sizes it to the
        ' panel.
        Parent = dockingControl
        Dock = DockStyle.Fill

    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        ' The path in the export directory only supplies a default file name: FileInfo.Name keeps
        ' the part after the last separator.
        Dim filepath As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)

        Dim fi As New FileInfo(filepath)

        With SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = fi.Name
            .FilterIndex = 1
            .RestoreDirectory = True
            ' On Cancel nothing is exported.
            If .ShowDialog() = DialogResult.OK Then
                Call ExportPDF(.FileName)
            End If
        End With


    End Sub
    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        Dim filepath As String = String.Format("{0}\{1}.xlsx", CApplicationManager.ExportDirectory, ExportFileName)

        Dim fi As New FileInfo(filepath)
        With SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = fi.Name
            ' The filter index starts at 1, so 2 preselects the xlsx entry.
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                Call ExportExcel(.FileName)
            End If
        End With

    End Sub
    Public Sub Mail() Implements IStatisticModule.Mail
        ' The PDF is written to the export directory under ExportFileName, then attached from
        ' there.
        Dim filepath As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)

        ExportPDF(filepath)
        ' Without the file there is no mail dialog at all.
        If File.Exists(filepath) Then
            Using dlg As New DlgSendNewEmail()
                dlg.AddAttachmentToMail(filepath)
                dlg.MailSubject = ExportFileName
                dlg.ShowDialog()
            End Using
        End If
        ' http://help.devexpress.com/#XtraReports/CustomDocument6582
    End Sub


    ''' <summary>
    ''' The file's extension picks the format, so the entry chosen in the dialog only matters
    ''' through the name it produces.
    ''' </summary>
    Public Sub ExportExcel(path As String) Implements IStatisticModule.ExportExcel
        Dim fi As New FileInfo(path)
        ' Missing folders in the path are created so the grid export can write the file.
        If Not Directory.Exists(fi.DirectoryName) Then
            Directory.CreateDirectory(fi.DirectoryName)
        End If
        ' The extension check ignores case, so ".XLS" is exported as xls too.
        If String.Equals(fi.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            TurnoverGrid.ExportToXls(path)
        Else
            TurnoverGrid.ExportToXlsx(path)
        End If
    End Sub

    ''' <summary>
    ''' Creates the target folder if needed, then writes the grid to the given path as PDF.
    ''' </summary>
    Public Sub ExportPDF(path As String) Implements IStatisticModule.ExportPDF
        Dim fi As New FileInfo(path)
        If Not Directory.Exists(fi.DirectoryName) Then
            Directory.CreateDirectory(fi.DirectoryName)
        End If
        TurnoverGrid.ExportToPdf(path)
    End Sub


    Public ReadOnly Property ExportFileName As String Implements IStatisticModule.ExportFileName
        Get
            ' The dates use a fixed pattern without path separators.
            Return String.Format("Umsatzzahlen {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", DateFrom, DateUntil)
        End Get
    End Property
End Class
