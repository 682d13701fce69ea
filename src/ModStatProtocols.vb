' Shows protocol records for a date range in a grid, and exports or mails that grid. Init fills
' the module, action and employee tables into their datasets. FillData and TimespanChanged load
' the protocol rows between DateFrom and DateUntil and redraw the view. Register docks the control
' into a host panel. The parameterless export methods ask for a file name in a save dialog and
' pass it to the path overloads, which create the folder and write the grid; Mail writes a PDF to
' the export directory and attaches it to a new mail dialog.
Imports DevExpress.XtraPrinting
Imports System.IO
Imports DevExpress.XtraEditors

Public Class ModStatProtocols : Implements IStatisticModule

    Public Property DateFrom() As Date Implements IStatisticModule.DateFrom
        Get
            Return _fromDate
        End Get
        Set(ByVal value As Date)
            _fromDate = value
        End Set
    End Property

    Public Property DateUntil() As Date Implements IStatisticModule.DateUntil
        Get
            Return _untilDate
        End Get
        Set(ByVal value As Date)
            _untilDate = value
        End Set
    End Property

    ''' <summary>
    ''' Only DateFrom is set by the constructor, so _untilDate keeps the DateTime default until a
    ''' caller sets DateUntil.
    ''' </summary>
    Private _fromDate As DateTime
    Private _untilDate As DateTime

    Public Property ModuleName() As String Implements IStatisticModule.ModuleName
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    Public Property UID As Integer Implements IStatisticModule.UID
        Get
            Return _uid
        End Get
        Set(value As Integer)
            _uid = value
        End Set
    End Property

    Public Property Employee As String Implements IStatisticModule.Employee
        Get
            Return _employee
        End Get
        Set(value As String)
            _employee = value
        End Set
    End Property

    Public Property Period() As Byte Implements IStatisticModule.Period
        Get
            Return _period
        End Get
        Set(value As Byte)
            _period = value
        End Set
    End Property

    Public ReadOnly Property PrintableControl() As IPrintable Implements IStatisticModule.PrintableControl
        Get
            ' Printing by the host goes through the grid, since HasPrintMethod is False and Print
            ' does nothing.
            Return ProtocolGrid
        End Get
    End Property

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

    Public Sub Print() Implements IStatisticModule.Print

    End Sub

    Private _name As String
    Private _acc As Integer
    Private _uid As Integer
    Private _employee As String
    Private _period As Byte

    Public Sub New()
        InitializeComponent()
        ' DateUntil is not set here, so a date range must be supplied before FillData gives a
        ' useful interval.
        DateFrom = Date.Today
        ModuleName = "Protokoll-Liste"
    End Sub

    Public Shared Function Create(account_id As Integer) As IStatisticModule
        ' Each call returns a separate new control instance.
        Return New ModStatProtocols
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    Friend Shared Function UserGroup() As Integer
        Return 2
    End Function

    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        ' The returned row count is kept in anz; RefreshData afterwards makes the grid view show
        ' the newly filled protocol table.
        Dim anz = ProtocolTableAdapter.FillByDateInterval(Sms_pro_protocolDataSet.protocol, DateFrom, DateUntil)
        ProtocolGridView.RefreshData()
    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData
        TimespanChanged()
    End Sub

    Public Sub Init() Implements IStatisticModule.Init
        ' Only the supporting tables are loaded here; protocol rows come from FillData or
        ' TimespanChanged.
        ModuleTableAdapter.Fill(Sms_pro_protocolDataSet._module)
        ActionsTableAdapter.Fill(Sms_pro_protocolDataSet.actions)
        MitarbeiterTableAdapter.Fill(Sms_pro_employeeDataSet.mitarbeiter)
    End Sub


    Public Sub Register(ByVal dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        ' Setting Parent places the control inside the panel, and Dock Fill makes it take the
        ' panel's whole client area.
        Parent = dockingControl
        Dock = DockStyle.Fill
    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        ' The full path is built only to take its file name through FileInfo.Name, for example
        ' "Protokoll dd.MM.yyyy-dd.MM.yyyy.pdf"; the dialog opens in CommonAppDataPath, not in
        ' ExportDirectory.
        Dim defaultFileName = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, Me.ExportFileName)
        Dim fi As New FileInfo(defaultFileName)
        With SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = fi.Name
            .FilterIndex = 1
            .RestoreDirectory = True
            If .ShowDialog = DialogResult.OK Then
                ExportPDF(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        Dim defaultFileName = String.Format("{0}\{1}.xlsx", CApplicationManager.ExportDirectory, Me.ExportFileName)
        Dim fi As New FileInfo(defaultFileName)
        With SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = fi.Name
            ' FilterIndex counts from 1, so 2 preselects the xlsx entry of the filter.
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog = DialogResult.OK Then
                ExportExcel(.FileName)
            End If
        End With
    End Sub


    Public Sub ExportExcel(ByVal path As String) Implements IStatisticModule.ExportExcel
        Dim fi As New FileInfo(path)
        ' The target folder is created first so the grid export does not fail on a missing
        ' directory.
        If Not Directory.Exists(fi.DirectoryName) Then
            Directory.CreateDirectory(fi.DirectoryName)
        End If
        ' The extension check ignores case, so ".XLS" is exported as xls too.
        If String.Equals(fi.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            ProtocolGrid.ExportToXls(path)
        Else
            ' Every other extension, including none, is written as xlsx.
            ProtocolGrid.ExportToXlsx(path)
        End If
    End Sub

    Public Sub ExportPDF(ByVal path As String) Implements IStatisticModule.ExportPDF
        Dim fi As New FileInfo(path)
        If Not Directory.Exists(fi.DirectoryName) Then
            Directory.CreateDirectory(fi.DirectoryName)
        End If
        ProtocolGrid.ExportToPdf(path)
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        Dim btitle As String = "Protokoll {0:d}-{1:d}"
        ' The title template is embedded in the path template, so argument 2 becomes the folder
        ' and the file name shares the culture's short date text with the mail subject built
        ' below.
        Dim fname = String.Format("{2}\" & btitle & ".pdf", DateFrom, DateUntil, CApplicationManager.ExportDirectory)
        ProtocolGrid.ExportToPdf(fname)
        ' The mail dialog opens only if a file exists at that path after the export.
        If File.Exists(fname) Then
            ' Using disposes the dialog once ShowDialog returns.
            Using dlgMail As New DlgSendNewEmail
                dlgMail.AddAttachmentToMail(fname)
                dlgMail.MailSubject = String.Format(btitle, DateFrom, DateUntil)
                dlgMail.ShowDialog()
            End Using
        End If
    End Sub

    Public ReadOnly Property ExportFileName As String Implements IStatisticModule.ExportFileName
        Get
            ' Fixed dd.MM.yyyy formatting keeps this name independent of the current culture,
            ' unlike the {0:d} dates used by Mail.
            Return String.Format("Protokoll {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", DateFrom, DateUntil)
        End Get
    End Property


End Class
