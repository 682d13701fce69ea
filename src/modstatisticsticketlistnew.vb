' Shows the income values of one cash account for a chosen date range in a grid, under the module
' name "Kassenbons". The host sets DateFrom and DateUntil, then calls FillData. FillData loads the
' payment-kind and employee tables and then calls TimespanChanged, which reloads incomeList and
' rebinds it to the grid. PDF, Excel and mail output all go through IncomeGrid's export methods,
' with file names built from the date range. The grid view can be regrouped by cash kind or by
' employee. Changing the seller of a selected row opens a dialog and reloads the list when the
' dialog returns OK.
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports DevExpress.XtraPrinting

Public Class ModStatisticsTicketlistNew

    Implements IStatisticModule

    Private _fromDate As DateTime
    Private _untilDate As DateTime
    Public Property DateFrom() As DateTime Implements IStatisticModule.DateFrom
        Get
            Return _fromDate
        End Get
        Set(ByVal value As DateTime)
            _fromDate = value
        End Set
    End Property

    Public Property DateUntil() As DateTime Implements IStatisticModule.DateUntil
        Get
            Return _untilDate
        End Get
        Set(ByVal value As DateTime)
            _untilDate = value
        End Set
    End Property

    Private _name As String
    Public Property ModuleName() As String Implements IStatisticModule.ModuleName
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    Private _acc As Integer
    Private _uid As Integer
    Public Property UID() As Integer Implements IStatisticModule.UID
        Get
            Return _uid
        End Get
        Set(ByVal value As Integer)
            _uid = value
        End Set
    End Property

    Private _employee As String
    Public Property Employee() As String Implements IStatisticModule.Employee
        Get
            Return _employee
        End Get
        Set(ByVal value As String)
            _employee = value
        End Set
    End Property

    Private _period As Byte
    Public Property Period() As Byte Implements IStatisticModule.Period
        Get
            Return _period
        End Get
        Set(ByVal value As Byte)
            _period = value
        End Set
    End Property

    Public ReadOnly Property PrintableControl() As DevExpress.XtraPrinting.IPrintable Implements IStatisticModule.PrintableControl
        Get
            Return IncomeGrid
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

    ''' <summary>
    ''' Holds the retrieved income values; TimespanChanged refills it and rebinds its incomeList to
    ''' the grid, so it lives as long as the module.
    ''' </summary>
    Dim incomeList As New CIncomeValueList

    ' Konstruktor
    Sub New(ByVal myCashAccountId As Integer)

        ' Datum initialisieren mit heutigem Datum
        DateFrom = Today
        ModuleName = "Kassenbons"
        ' Fixed at construction; every retrieval in TimespanChanged queries this account.
        _acc = myCashAccountId

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Builds the module for the current cash account's id rather than for the passed argument.
    ''' </summary>
    Public Shared Function Create(ByVal id As Integer) As Calrodex.IStatisticModule
        Return New ModStatisticsTicketlistNew(CCashAccount.CurrentCashAccount.id)
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Reads the group from the rights data stored under the key "lists".
    ''' </summary>
    Friend Shared Function UserGroup() As Integer
        Dim userRight As New CUserRightsData("lists")
        Return userRight.group
    End Function

    ''' <summary>
    ''' If both dates are equal, the same date is passed as start and end, so the query covers that
    ''' single day. Otherwise the full range from _fromDate to _untilDate is used.
    ''' </summary>
    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        If _fromDate = _untilDate Then
            incomeList.retrieveIncomeValuesByTimeSpan(_fromDate, _fromDate, _acc)
        Else : incomeList.retrieveIncomeValuesByTimeSpan(_fromDate, _untilDate, _acc)
        End If

        ' Reassigning the data source makes the grid show the freshly retrieved list instead of
        ' the previous one.
        CIncomeValueBindingSource.DataSource = incomeList.incomeList

    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData

        ' The payment-kind and employee tables are filled before the income values, so both are
        ' loaded by the time the list binds.
        Me.ZahlungsartTableAdapter.Fill(Me.Sms_pro_creditDataSet.zahlungsart)
        Me.MitarbeiterTableAdapter.Fill(Me.Sms_pro_employeeDataSet.mitarbeiter)
        TimespanChanged()

    End Sub

    Public Sub Init() Implements IStatisticModule.Init

    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        ' Only the file name part of this path is kept, e.g. "Kassenbonliste
        ' dd.MM.yyyy-dd.MM.yyyy.pdf". The dialog opens in CommonAppDataPath, not in the export
        ' directory.
        Dim path As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        Dim fi As New IO.FileInfo(path)

        With Me.SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = fi.Name
            .FilterIndex = 1
            .RestoreDirectory = True

            ' The file is written only when the user confirms; cancelling exports nothing.
            If .ShowDialog() = DialogResult.OK Then
                ExportPDF(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        Dim path As String = String.Format("{0}\{1}.xlsx", CApplicationManager.ExportDirectory, ExportFileName)
        Dim fi As New IO.FileInfo(path)

        With Me.SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = fi.Name
            ' Filter indexes start at 1, so 2 preselects the xlsx entry.
            .FilterIndex = 2
            .RestoreDirectory = True

            If .ShowDialog() = DialogResult.OK Then
                ExportExcel(.FileName)

            End If
        End With
    End Sub

    Public Sub ExportExcel(ByVal path As String) Implements IStatisticModule.ExportExcel
        Dim fi As New IO.FileInfo(path)

        ' A missing target folder is created first so the grid export can write the file.
        If Not Directory.Exists(fi.DirectoryName) Then
            Directory.CreateDirectory(fi.DirectoryName)
        End If

        ' The extension check ignores case, so ".XLS" is exported as xls too.
        If String.Equals(fi.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            ' Any extension other than .xls, including none, falls through to the xlsx export.
            IncomeGrid.ExportToXls(path)

        Else : IncomeGrid.ExportToXlsx(path)
        End If
    End Sub

    Public Sub ExportPDF(ByVal path As String) Implements IStatisticModule.ExportPDF
        Dim fi As New IO.FileInfo(path)

        If Not Directory.Exists(fi.DirectoryName) Then
            Directory.CreateDirectory(fi.DirectoryName)
        End If
        ' Creates the folder like the Excel export, then writes the grid's current content as PDF.
        IncomeGrid.ExportToPdf(path)
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        ' The PDF goes straight to the export directory under ExportFileName with no dialog,
        ' replacing any file of that name.
        Dim path As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)

        ExportPDF(path)
        ' The mail dialog opens only if the export actually produced the file.
        If File.Exists(path) Then
            Using dlg As New DlgSendNewEmail
                dlg.AddAttachmentToMail(path)
                dlg.MailSubject = ExportFileName
                dlg.ShowDialog()
            End Using
        End If
    End Sub

    Public Sub Register(ByVal dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register

        ' Placing the control in the host panel and filling it makes the grid take the panel's
        ' whole area.
        Me.Parent = dockingControl
        Me.Dock = DockStyle.Fill

    End Sub

    ''' <summary>
    ''' Field names of the grid columns that the two grouping buttons toggle between.
    ''' </summary>
    Private Const CASHKIND As String = "CashKind"
    Private Const EMPLOYEE_ID As String = "EmployeeId"

    Private Sub CheckButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton1.CheckedChanged
        ' GroupIndex 0 makes cash kind the top grouping level; -1 removes the employee grouping,
        ' so only one grouping is active at a time.
        kassenbonView.Columns(CASHKIND).GroupIndex = 0
        kassenbonView.Columns(EMPLOYEE_ID).GroupIndex = -1

    End Sub

    Private Sub CheckButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton2.CheckedChanged
        kassenbonView.Columns(CASHKIND).GroupIndex = -1
        kassenbonView.Columns(EMPLOYEE_ID).GroupIndex = 0

    End Sub

    Private Sub MitarbeiterTauschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitarbeiterTauschenToolStripMenuItem.Click
        ExchangeEmployee()
    End Sub

    Private Sub ExchangeEmployee()
        ' Does nothing on an empty grid or without a selection. With several selected rows, only
        ' the first handle returned by GetSelectedRows is used.
        If kassenbonView.RowCount > 0 Then
            If kassenbonView.SelectedRowsCount > 0 Then
                Dim kassenbonId As Integer
                Dim rowhandles() As Integer = kassenbonView.GetSelectedRows

                ' The row's "id" cell identifies the receipt the dialog edits.
                kassenbonId = CInt(kassenbonView.GetRowCellValue(rowhandles(0), "id"))

                Using dlgCS As New DlgChangeSeller(kassenbonId)
                    If dlgCS.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' The whole range is reloaded so the grid shows the new seller.
                        Me.TimespanChanged()
                    End If
                End Using

            End If
        End If
    End Sub

    Private Sub ExchangeEmployeeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExchangeEmployeeButton.Click
        ExchangeEmployee()
    End Sub

    Public Sub Print() Implements IStatisticModule.Print

    End Sub

    Public ReadOnly Property ExportFileName() As String Implements IStatisticModule.ExportFileName
        Get
            ' Both dates use day.month.year format. For example, a range from 1 to 31 March 2024
            ' gives "Kassenbonliste 01.03.2024-31.03.2024", with the extension added by the
            ' callers.
            Return String.Format("Kassenbonliste {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", Me.DateFrom, Me.DateUntil)
        End Get
    End Property

End Class
