' Shows kassenbon rows for a date range in a grid and plugs into a host through the
' IStatisticModule contract. The host sets DateFrom and DateUntil, then calls FillData, which
' reloads the position, payment type and employee tables before TimespanChanged loads the
' kassenbon rows. All exports read from IncomeGrid. The parameterless export overloads ask for a
' target through SaveFileDialog and pass it to the path overloads, and Mail reuses the PDF path
' overload. Two check buttons switch the grid grouping, and a button or menu item opens a dialog
' to change the seller of a selected row.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports System.IO
Imports DevExpress.XtraBars

Public Class ModStatisticsTicketlist
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IStatisticModule

#Region "Private Members"
    Private _fromDate As Date
    Private _untilDate As Date
    Private _name As String
    Private _acc As Integer
    Private _uid As Integer
    Private _employee As String
    Private _period As Byte
#End Region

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

    Public Property ModuleName() As String Implements IStatisticModule.ModuleName
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    Public Property UID() As Integer Implements IStatisticModule.UID
        Get
            Return _uid
        End Get
        Set(ByVal value As Integer)
            _uid = value
        End Set
    End Property

    Public Property Employee() As String Implements IStatisticModule.Employee
        Get
            Return _employee
        End Get
        Set(ByVal value As String)
            _employee = value
        End Set
    End Property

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
            ' The same grid that the PDF and Excel exports write from is handed out for printing.
            Return Me.IncomeGrid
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
    ''' Only DateFrom is set here, so DateUntil keeps the default Date value until the host assigns
    ''' it. A TimespanChanged call made before that sees unequal dates and takes the FillByTimespan
    ''' branch.
    ''' </summary>
    Public Sub New(ByVal myCashAccountId As Integer)
        Me.InitializeComponent()
        DateFrom = Date.Today
        ModuleName = "Kassenbons"
        _acc = myCashAccountId

    End Sub

    ''' <summary>
    ''' The module is always built for the cash account that is current at call time, and the id
    ''' argument plays no part.
    ''' </summary>
    Public Shared Function Create(ByVal id As Integer) As IStatisticModule
        Return New ModStatisticsTicketlist(CCashAccount.CurrentCashAccount.id)
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Reads the group from the rights entry "lists".
    ''' </summary>
    Friend Shared Function UserGroup() As Integer
        Dim credit As New CUserRightsData("lists")
        Return credit.group
    End Function


    Public ReadOnly Property ExportFileName As String Implements IStatisticModule.ExportFileName
        Get
            ' Both dates use the dd.MM.yyyy form and are joined by a hyphen. The same text serves
            ' as the default export file name and as the mail subject.
            Return String.Format("Kassenbonliste {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", Me.DateFrom, Me.DateUntil)
        End Get
    End Property

    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        ' Equal dates load a single day through FillByDate, and any other pair goes to
        ' FillByTimespan. The comparison includes the time part of each Date.
        If Me.DateFrom = Me.DateUntil Then
            KassenbonTableAdapter.FillByDate(Sms_pro_creditDataSet.kassenbon, Me.DateFrom)
        Else
            KassenbonTableAdapter.FillByTimespan(Sms_pro_creditDataSet.kassenbon, Me.DateFrom, Me.DateUntil)
        End If
    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData

        ' The three lookup tables are refilled on every call, and TimespanChanged then reloads the
        ' kassenbon rows last.
        Me.PositionTableAdapter.Fill(Sms_pro_creditDataSet.position)
        Me.ZahlungsartTableAdapter.Fill(Sms_pro_creditDataSet.zahlungsart)
        Me.MitarbeiterTableAdapter.Fill(Sms_pro_employeeDataSet.mitarbeiter)
        Me.TimespanChanged()
    End Sub

    Public Sub Init() Implements IStatisticModule.Init
    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        ' The path is built only so the dialog can take its file name from it. The dialog itself
        ' opens in CommonAppDataPath and not in ExportDirectory.
        Dim path As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        Dim fi As New FileInfo(path)
        With SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = fi.Name
            .FilterIndex = 1
            .RestoreDirectory = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ExportPDF(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        Dim path As String = String.Format("{0}\{1}.xlsx", CApplicationManager.ExportDirectory, ExportFileName)
        Dim fi As New FileInfo(path)
        With SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = fi.Name
            ' Filter indexes start at 1, so 2 preselects the xlsx entry.
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ExportExcel(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel(ByVal path As String) Implements IStatisticModule.ExportExcel
        Dim file As New FileInfo(path)
        ' The missing folder is created first so that the grid export has a directory to write
        ' into.
        If Not Directory.Exists(file.DirectoryName) Then Directory.CreateDirectory(file.DirectoryName)
        ' The extension check ignores case, so ".XLS" is exported as xls too.
        If String.Equals(file.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            Me.IncomeGrid.ExportToXls(path)

        Else
            Me.IncomeGrid.ExportToXlsx(path)

        End If
    End Sub

    Public Sub ExportPDF(ByVal path As String) Implements IStatisticModule.ExportPDF
        Dim file As New FileInfo(path)
        If Not Directory.Exists(file.DirectoryName) Then Directory.CreateDirectory(file.DirectoryName)
        ' The target folder is created when absent, as in the Excel export.
        Me.IncomeGrid.ExportToPdf(path)
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        ' No dialog is shown here. The PDF goes straight to ExportDirectory under the
        ' ExportFileName name.
        Dim path As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        Me.ExportPDF(path)
        ' The mail dialog opens only if the export left a file at that path.
        If File.Exists(path) Then
            Using dialog As New DlgSendNewEmail
                dialog.AddAttachmentToMail(path)
                dialog.MailSubject = ExportFileName
                dialog.ShowDialog()
            End Using
        End If
    End Sub

    Public Sub Register(ByVal dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        ' Parenting and fill docking make the control take up the whole host panel.
        Me.Parent = dockingControl
        Me.Dock = DockStyle.Fill
    End Sub

    Private Sub CheckButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton1.CheckedChanged
        ' CheckedChanged also fires when the button is unchecked, so any toggle of this button
        ' groups by payment type and clears the employee grouping.
        Me.kassenbonView.Columns("zahlungsart").GroupIndex = 0
        Me.kassenbonView.Columns("mitarbeiter_id").GroupIndex = -1
    End Sub

    Private Sub CheckButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton2.CheckedChanged
        ' This mirrors the handler above, so any toggle groups by employee and removes the payment
        ' type grouping.
        Me.kassenbonView.Columns("zahlungsart").GroupIndex = -1
        Me.kassenbonView.Columns("mitarbeiter_id").GroupIndex = 0
    End Sub

    Private Sub MitarbeiterTauschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MitarbeiterTauschenToolStripMenuItem.Click
        ExchangeEmployee()
    End Sub

    Private Sub ExchangeEmployee()
        ' Both the grid and the selection must be non-empty. When several rows are selected, only
        ' the first index returned by GetSelectedRows is used.
        If Me.kassenbonView.RowCount > 0 Then
            If Me.kassenbonView.SelectedRowsCount > 0 Then
                Dim kassenbon_id As Integer
                Dim rows As Integer() = Me.kassenbonView.GetSelectedRows()

                kassenbon_id = Me.kassenbonView.GetRowCellValue(rows(0), "id")

                Using dlgExchangeEmployee As New DlgChangeSeller(kassenbon_id)
                    If dlgExchangeEmployee.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' After OK only the position table is reloaded, and the kassenbon rows
                        ' stay as they were loaded.
                        PositionTableAdapter.Fill(Sms_pro_creditDataSet.position)
                    End If
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button and the menu item share ExchangeEmployee, so both follow the same selection
    ''' rules.
    ''' </summary>
    Private Sub ExchangeEmployeeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExchangeEmployeeButton.Click
        ExchangeEmployee()
    End Sub

    ''' <summary>
    ''' Printing has no body here, and HasPrintMethod reports False.
    ''' </summary>
    Public Sub Print() Implements IStatisticModule.Print

    End Sub

End Class
