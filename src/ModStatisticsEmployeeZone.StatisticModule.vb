Imports System.IO
Imports DevExpress.XtraPrinting

''' <summary>
''' "Persönliche Zahlen": turnover, monthly figures and vacation of the logged-in employee
''' (Employee holds the employee's short name).
''' </summary>
Partial Public Class ModStatisticsEmployeeZone

    Public Sub New(ByVal myCashAccountId As Integer)
        ' flagInNew stays true while the designer controls are built, so the tab control's
        ' SelectedPageChanged handler skips TimespanChanged until construction has finished.
        flagInNew = True
        InitializeComponent()
        DateFrom = Date.Today
        ModuleName = "Persönliche Zahlen"
        ' The cash account id filters the daily positions in TimespanChanged.
        _acc = myCashAccountId
        flagInNew = False
    End Sub

    Public Shared Function Create(account_id As Integer) As IStatisticModule
        ' Builds the module for the currently open cash account.
        Return New ModStatisticsEmployeeZone(CCashAccount.CurrentCashAccount.id)
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    Friend Shared Function UserGroup() As Integer
        ' The group comes from the rights entry "statistics", the same key that
        ' ModStatisticsEmployeeSuccess uses.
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

    ''' <summary>
    ''' The short name of the employee; the id is looked up with it.
    ''' </summary>
    Public Property Employee As String Implements IStatisticModule.Employee
        Get
            Return _employee
        End Get
        Set(value As String)
            _employee = value
            ' The short name and the id are kept side by side: the positions query filters by the
            ' short name, while the monthly and vacation queries filter by the id. Employee must
            ' therefore be set before TimespanChanged runs.
            _employeeId = CEmployee.Create().GetEmployeeIdByKuerzel(value)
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
            ' Export and printing cover only the positions grid; the monthly figures and the
            ' vacation values are not part of the file.
            Return positionGrid
        End Get
    End Property

    Public ReadOnly Property HasPrintMethod As Boolean Implements IStatisticModule.HasPrintMethod
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property ReportHeader As String Implements IStatisticModule.ReportHeader
        Get
            ' The header carries the employee's short name, not the full name.
            Return String.Format("Persönliche Zahlen {0}", _employee)
        End Get
    End Property

    Public ReadOnly Property ExportFileName As String Implements IStatisticModule.ExportFileName
        Get
            ' The short name comes before the period, so each employee's files get distinct names.
            Return String.Format("Persönliche Zahlen {0} {1:dd.MM.yyyy}-{2:dd.MM.yyyy}", _employee, DateFrom, DateUntil)
        End Get
    End Property

    Public Sub Print() Implements IStatisticModule.Print

    End Sub

    Public Sub Init() Implements IStatisticModule.Init

    End Sub

    Public Sub Register(dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        Parent = dockingControl
        Dock = DockStyle.Fill
    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData
        ' Filling and a change of period do the same full reload.
        TimespanChanged()
    End Sub

    ''' <summary>
    ''' Loads the employee's service, article and discount positions of the period, the monthly figures
    ''' and the vacation of the year of DateFrom.
    ''' </summary>
    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        ' The year of DateFrom selects the monthly figures and the vacation year, so a period that
        ' crosses a year end shows the figures of its start year.
        actYear = DateFrom.Year
        ' The connection string is assigned before each fill, so the adapter always works against
        ' the "rechnung" connection from CDatabaseManager.
        DailyPositionsTableAdapter.Connection.ConnectionString = CDatabaseManager.this.GetConnectionString("rechnung", "")
        ' Positions of the period are narrowed by the cash account from the constructor and by the
        ' employee's short name.
        DailyPositionsTableAdapter.FillByTimespanAndEmployeeArtServ(Sms_pro_creditDataSet1.dailyPositions, DateFrom, DateUntil, _acc, _employee)

        ' The whole monat table is loaded and narrowed only by the binding source; for id 7 and a
        ' start year Y the filter reads "mitarbeiter_id=7 AND jahr=Y".
        MonatTableAdapter.Fill(Sms_pro_employeeDataSet.monat)
        MonatBindingSource.Filter = String.Format("mitarbeiter_id={0} AND jahr={1}", _employeeId, actYear)

        ' Vacation entries are loaded for the employee id from the first to the last day of that
        ' year.
        UrlaubTableAdapter.FillBy(Sms_pro_employeeDataSet.urlaub, New Date(actYear, 1, 1), New Date(actYear, 12, 31), _employeeId)
        Dim planned As Decimal = 0
        ' Planned days are the sum of the tage column, and rows holding DBNull count as zero; for
        ' example, 5, null and 2.5 give 7.5.
        For Each r As DataRow In Sms_pro_employeeDataSet.urlaub.Rows
            If Not IsDBNull(r("tage")) Then planned += CDec(r("tage"))
        Next
        Dim emp As New CEmployeeData(_employeeId)
        LabelYear.Text = actYear.ToString()
        dbAnualVacation.Value = CDec(emp.anualVacation)
        dbOldVacation.Value = CDec(emp.oldVacation)
        ' Total vacation is the annual days plus the carried-over days, and available subtracts
        ' the planned days: 25 + 3 − 7.5 = 20.5. A negative result is shown as it is.
        dbCompleteVacation.Text = (CDec(emp.anualVacation) + CDec(emp.oldVacation)).ToString()
        dbPlannedVacation.Text = planned.ToString()
        dbAvailableVacation.Text = (CDec(emp.anualVacation) + CDec(emp.oldVacation) - planned).ToString()
    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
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
        ' Creating the folder first, with any missing parents, lets the export write into a folder
        ' that does not exist yet.
        If Not Directory.Exists(fi.DirectoryName) Then Directory.CreateDirectory(fi.DirectoryName)
        positionGrid.ExportToPdf(path)
    End Sub

    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        With SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = ExportFileName & ".xlsx"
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
        ' An .xls extension, in any case, gives the older binary format; every other extension
        ' gives xlsx.
        If String.Equals(fi.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            positionGrid.ExportToXls(path)
        Else
            positionGrid.ExportToXlsx(path)
        End If
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        ' The mail dialog opens only if this export has produced the file, and the subject repeats
        ' the file name.
        Dim filepath As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        ExportPDF(filepath)
        If File.Exists(filepath) Then
            Using dlg As New DlgSendNewEmail()
                dlg.AddAttachmentToMail(filepath)
                dlg.MailSubject = ExportFileName
                dlg.ShowDialog()
            End Using
        End If
    End Sub

End Class
