' Shows the daily income records (the kassenabschluss table) of one cash account in a grid, as a
' statistics module that a host drives through IStatisticModule. The host sets the date range and
' then calls FillData or TimespanChanged, which reload the table for the stored account. PDF and
' Excel export, mailing and printing all work on the grid the module owns. The mail path first
' writes a PDF into the export directory and only then opens the mail dialog.
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public Class ModStatisticsDailyIncomeList
    Implements IStatisticModule


    Private _fromDate As Date
    Private _untilDate As Date
    Private _name As String
    ''' <summary>
    ''' The cash account id is fixed by the constructor and has no property, so both fill queries
    ''' always filter on the account the module was built for.
    ''' </summary>
    Private _acc As Integer
    Private _uid As Integer
    Private _employee As String
    Private _period As Byte


#Region "Properties"
    Public Property DateFrom As Date Implements IStatisticModule.DateFrom
        Get
            Return _fromDate
        End Get

        Set(ByVal value As Date)
            _fromDate = value
        End Set
    End Property

    Public Property DateUntil As Date Implements IStatisticModule.DateUntil
        Get
            Return _untilDate
        End Get
        Set(ByVal value As Date)
            _untilDate = value
        End Set
    End Property

    Public Property ModuleName As String Implements IStatisticModule.ModuleName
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
        Set(ByVal value As Integer)
            _uid = value
        End Set
    End Property

    Public Property Employee As String Implements IStatisticModule.Employee
        Get
            Return _employee
        End Get
        Set(ByVal value As String)
            _employee = value
        End Set
    End Property

    Public Property Period As Byte Implements IStatisticModule.Period
        Get
            Return _period
        End Get
        Set(ByVal value As Byte)
            _period = value
        End Set
    End Property


    ''' <summary>
    ''' The host prints through this grid, since HasPrintMethod is False and Print does nothing.
    ''' </summary>
    Public ReadOnly Property PrintableControl As IPrintable Implements IStatisticModule.PrintableControl
        Get
            Return DailyIncomeListGrid
        End Get
    End Property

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

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Only DateFrom is set here, to today. DateUntil keeps whatever value it has until the host
    ''' assigns one.
    ''' </summary>
    Public Sub New(ByVal myCashAccountId As Integer)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        DateFrom = Date.Today
        ModuleName = "Tageseinnahmen"
        _acc = myCashAccountId
    End Sub

    ''' <summary>
    ''' Builds the module for the current cash account's id, not for the value passed in.
    ''' </summary>
    Public Shared Function Create(ByVal id As Integer) As IStatisticModule
        Return New ModStatisticsDailyIncomeList(CCashAccount.CurrentCashAccount.id)
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The group is read from the user rights data under the key "lists".
    ''' </summary>
    Friend Shared Function UserGroup() As Integer
        Dim uR As New CUserRightsData("lists")
        Return uR.group
    End Function
#End Region

#Region "Functions"

    ''' <summary>
    ''' When both dates fall on the same day, the single-day query is used. Any other pair goes to
    ''' the range query, and both queries overwrite the same table in the dataset.
    ''' </summary>
    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        If _fromDate = _untilDate Then
            KassenabschlussTableAdapter.FillByDate(Sms_pro_creditDataSet.kassenabschluss, _fromDate, _acc)
        Else
            KassenabschlussTableAdapter.FillByTimespan(Sms_pro_creditDataSet.kassenabschluss, _fromDate, _untilDate, _acc)
        End If
    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData
        TimespanChanged()
    End Sub

    Public Sub Init() Implements IStatisticModule.Init

    End Sub

    ''' <summary>
    ''' The default path is built only to get a file name from it. The dialog opens in the common
    ''' app data folder, not in the export directory.
    ''' </summary>
    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        Dim path As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory,
                                           ExportFileName)

        Dim filefo As New IO.FileInfo(path)

        With SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = filefo.Name
            .FilterIndex = 1
            ' With RestoreDirectory set, the process's current directory is put back after the
            ' dialog closes.
            .RestoreDirectory = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ExportPDF(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        Dim path As String = String.Format("{0}\{1}.xlsx", CApplicationManager.ExportDirectory,
                                           ExportFileName)

        Dim filefo As New IO.FileInfo(path)

        With SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = filefo.Name
            ' The filter index is 1-based, so 2 preselects the .xlsx entry.
            .FilterIndex = 2
            .RestoreDirectory = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ExportExcel(.FileName)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Creates the target folder first, because the grid export expects the folder to exist.
    ''' </summary>
    Public Sub ExportExcel(ByVal path As String) Implements IStatisticModule.ExportExcel
        Dim filefo As New FileInfo(path)
        If Not IO.Directory.Exists(filefo.DirectoryName) Then
            IO.Directory.CreateDirectory(filefo.DirectoryName)
        End If

        ' The extension check ignores case, so ".XLS" is exported as xls too.
        If String.Equals(filefo.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            DailyIncomeListGrid.ExportToXls(path)
        Else
            ' Any extension other than .xls, including no extension at all, is written as xlsx.
            DailyIncomeListGrid.ExportToXlsx(path)
        End If
    End Sub

    Public Sub ExportPDF(ByVal path As String) Implements IStatisticModule.ExportPDF
        Dim filefo As New FileInfo(path)
        If Not IO.Directory.Exists(filefo.DirectoryName) Then
            IO.Directory.CreateDirectory(filefo.DirectoryName)
        End If
        DailyIncomeListGrid.ExportToPdf(path)
    End Sub

    ''' <summary>
    ''' The PDF is always written to the export directory under ExportFileName, and an existing file
    ''' of that name is overwritten. The mail dialog opens only if the file exists after the export.
    ''' </summary>
    Public Sub Mail() Implements IStatisticModule.Mail
        Dim filename As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory,
                                               ExportFileName)

        Call Me.ExportPDF(filename)
        If IO.File.Exists(filename) Then
            Using mail As New DlgSendNewEmail
                mail.AddAttachmentToMail(filename)
                mail.MailSubject = ExportFileName
                mail.ShowDialog()
            End Using   ' dispose
        End If
    End Sub

    ''' <summary>
    ''' Places the module inside the host panel and makes it fill that panel.
    ''' </summary>
    Public Sub Register(ByVal dockingControl As PanelControl) Implements IStatisticModule.Register
        MyBase.Parent = dockingControl
        Me.Dock = DockStyle.Fill
    End Sub

    Public Sub Print() Implements IStatisticModule.Print

    End Sub

#End Region

#Region "read only properties"

    Public ReadOnly Property ExportFileName As String Implements IStatisticModule.ExportFileName
        Get
            ' Both ends use the day.month.year pattern, so a one-day range repeats the same date
            ' on each side of the dash. The callers append the .pdf or .xlsx extension to this
            ' name.
            Return String.Format("Tageseinnahmen {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", DateFrom, DateUntil)
        End Get
    End Property


#End Region

End Class
