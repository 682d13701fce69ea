Imports System.IO
Imports DevExpress.XtraPrinting

''' <summary>
''' "Statistik Angestellte": one row per employee with customers, services, products, discounts,
''' coupons and turnover of the period (CEmployeeTurnover).
''' </summary>
Public Class ModStatisticsEmployeeSuccess
    Implements IStatisticModule

    ''' <summary>
    ''' Period start; the constructor sets it to today, and TimespanChanged and ExportFileName read
    ''' it.
    ''' </summary>
    Private _fromDate As Date
    ''' <summary>
    ''' Period end; the constructor does not set it, so it keeps its default until a caller assigns
    ''' DateUntil.
    ''' </summary>
    Private _untilDate As Date
    Private _name As String
    Private _acc As Integer
    Private _uid As Integer
    Private _employee As String
    Private _period As Byte
    ''' <summary>
    ''' Backing table of the grid; the twelve columns added in the constructor fix the order of
    ''' values that TimespanChanged passes to Rows.Add.
    ''' </summary>
    Private ReadOnly data As New DataTable("Mitarbeiter")

    Public Sub New(ByVal myCashAccountId As Integer)
        InitializeComponent()
        DateFrom = Date.Today
        ModuleName = "Statistik Angestellte"
        _acc = myCashAccountId

        ' The column order here is the order of values in data.Rows.Add, so inserting or moving a
        ' column shifts every figure after it into the wrong column.
        AddColumn("mitarbeiter", "Mitarbeiter", GetType(String))
        AddColumn("kunden_neu", "Neukunden", GetType(Integer))
        AddColumn("kunden_chance", "Laufkunden", GetType(Integer))
        AddColumn("kunden_stamm", "Stammkunden", GetType(Integer))
        AddColumn("kunden_gesamt", "Kunden gesamt", GetType(Integer))
        AddColumn("anzahl_dl", "Anzahl DL", GetType(Integer))
        AddColumn("umsatz_dl", "Umsatz DL", GetType(Decimal))
        AddColumn("anzahl_prod", "Anzahl Produkte", GetType(Integer))
        AddColumn("umsatz_prod", "Umsatz Produkte", GetType(Decimal))
        AddColumn("rabatt", "Rabatt", GetType(Decimal))
        AddColumn("gutschein", "Gutscheine", GetType(Decimal))
        AddColumn("umsatz", "Umsatz gesamt", GetType(Decimal))
        ' The table is bound before PopulateColumns so that the view builds its columns from these
        ' twelve DataColumns.
        EmployeeGrid.DataSource = data
        EmployeeGridView.PopulateColumns()
    End Sub

    ''' <summary>
    ''' Adds a typed column to the backing table; the name is the column key and the German caption
    ''' is the display text.
    ''' </summary>
    Private Sub AddColumn(ByVal name As String, ByVal caption As String, ByVal type As Type)
        Dim col As New DataColumn(name, type)
        col.Caption = caption
        data.Columns.Add(col)
    End Sub

    Public Shared Function Create(account_id As Integer) As IStatisticModule
        ' Builds the module for the currently open cash account.
        Return New ModStatisticsEmployeeSuccess(CCashAccount.CurrentCashAccount.id)
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    Friend Shared Function UserGroup() As Integer
        ' The group comes from the rights entry "statistics", the same key that
        ' ModStatisticsEmployeeZone uses.
        Dim oRightsData As New CUserRightsData("statistics")
        Return oRightsData.group
    End Function

    Public Property DateFrom() As Date Implements IStatisticModule.DateFrom
        Get
            Return _fromDate
        End Get
        Set(value As Date)
            _fromDate = value
        End Set
    End Property

    Public Property DateUntil() As Date Implements IStatisticModule.DateUntil
        Get
            Return _untilDate
        End Get
        Set(value As Date)
            _untilDate = value
        End Set
    End Property

    Public Property ModuleName() As String Implements IStatisticModule.ModuleName
        Get
            Return _name
        End Get
        Set(value As String)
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
            ' Export and printing go through the grid control, so its current view is what is
            ' output.
            Return EmployeeGrid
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

    Public ReadOnly Property ExportFileName As String Implements IStatisticModule.ExportFileName
        Get
            ' Both dates are written as day.month.year; the export methods append the extension,
            ' and Mail also uses this text as the subject.
            Return String.Format("Statistik Angestellte {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", DateFrom, DateUntil)
        End Get
    End Property

    Public Sub Print() Implements IStatisticModule.Print

    End Sub

    Public Sub Init() Implements IStatisticModule.Init

    End Sub

    Public Sub Register(dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        ' The module is docked to fill the host panel, so it resizes with it.
        Parent = dockingControl
        Dock = DockStyle.Fill
    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData
        ' Filling and a change of period do the same full reload.
        TimespanChanged()
    End Sub

    ''' <summary>
    ''' One row per employee employed in the period.
    ''' </summary>
    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        ' The rows are cleared first so that repeated calls replace rows rather than append them;
        ' when no employee list comes back, the grid stays empty.
        data.Rows.Clear()
        Dim employees As List(Of CDbSessionObject) = CEmployeeData.retrieveValidOnDate(DateFrom, DateUntil, "Nachname")
        If employees Is Nothing Then Return
        ' All turnover queries in the loop run inside one transaction; the Finally block commits
        ' it even when RetrieveData throws, so it is not left open, and the exception still
        ' reaches the caller.
        CEmployeeTurnover.StartTransaction()
        Try
            For Each empl As CEmployeeData In employees
                ' Each employee gets a fresh turnover object; the period must be set on it before
                ' RetrieveData is called.
                Dim t As New CEmployeeTurnover(empl.id)
                t.dateFrom = DateFrom
                t.dateUntil = DateUntil
                t.RetrieveData()
                ' The values go in column order: the full name, the four customer counts, then
                ' service count and sales and product count and sales (all from the total-customer
                ' figures), then discount, coupons and total turnover.
                data.Rows.Add(empl.christianName & " " & empl.familyName,
                              t.customerNew.customerAmount, t.customerChance.customerAmount, t.customerRegular.customerAmount, t.customerTotal.customerAmount,
                              t.customerTotal.serviceAmount, t.customerTotal.serviceSales, t.customerTotal.productAmount, t.customerTotal.productSales,
                              t.discount, t.coupon, t.turnoverTotal)
            Next
        Finally
            CEmployeeTurnover.CommitTransaction()
        End Try
    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        ' The dialog proposes ExportFileName plus .pdf in the common data folder, and
        ' RestoreDirectory puts the current directory back after the dialog closes; Cancel exports
        ' nothing.
        With SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = ExportFileName & ".pdf"
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                ExportPDF(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportPDF(path As String) Implements IStatisticModule.ExportPDF
        Dim fi As New FileInfo(path)
        ' DirectoryName is the folder part of the path; creating it first, with any missing
        ' parents, lets the export write into a folder that does not exist yet.
        If Not Directory.Exists(fi.DirectoryName) Then Directory.CreateDirectory(fi.DirectoryName)
        EmployeeGrid.ExportToPdf(path)
    End Sub

    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        With SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = ExportFileName & ".xlsx"
            ' FilterIndex is one-based, so 2 preselects the .xlsx entry, which matches DefaultExt.
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                ExportExcel(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel(path As String) Implements IStatisticModule.ExportExcel
        Dim fi As New FileInfo(path)
        If Not Directory.Exists(fi.DirectoryName) Then Directory.CreateDirectory(fi.DirectoryName)
        ' The format follows the extension, compared case-insensitively: .xls or .XLS gives the
        ' older binary format, and anything else, including no extension, gives xlsx.
        If String.Equals(fi.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            EmployeeGrid.ExportToXls(path)
        Else
            EmployeeGrid.ExportToXlsx(path)
        End If
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        ' The PDF goes to the export directory under ExportFileName, so mailing the same period
        ' again uses the same path.
        Dim filepath As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        ExportPDF(filepath)
        ' The mail dialog opens only when the export has produced the file.
        If File.Exists(filepath) Then
            Using dlg As New DlgSendNewEmail()
                dlg.AddAttachmentToMail(filepath)
                dlg.MailSubject = ExportFileName
                dlg.ShowDialog()
            End Using
        End If
    End Sub

End Class
