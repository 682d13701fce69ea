' Shows service and product sales for one cash account in a pivot grid, loaded by a table adapter
' over a date range. The host sets DateFrom and DateUntil through the IStatisticModule properties,
' calls Register to dock the control into a panel, then calls FillData or TimespanChanged to
' reload the closeCashAccount table. The discount-coupon toggle reloads the same table with a
' different adapter query. The export methods write the pivot grid to PDF or Excel, either through
' a save dialog or to a given path. Mail exports a PDF named by ExportFileName into the export
' directory and opens a mail dialog with it attached.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports Gma.QrCodeNet.Encoding.Windows.Render
Imports DevExpress.XtraBars

Public Class ModStatisticsProductNService
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IStatisticModule

    Private _fromDate As Date
    Private _untilDate As Date
    Private _name As String
    ''' <summary>
    ''' Cash account id passed to both fill queries; it is set only in the constructor.
    ''' </summary>
    Private _acc As Integer
    Private _uid As Integer
    Private _employee As String
    ''' <summary>
    ''' Stored for the interface only; nothing in this class reads it.
    ''' </summary>
    Private _period As Byte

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
            ' Printing through the host acts on the pivot grid itself.
            Return Me.ProductNServicePivotGrid
        End Get
    End Property

    Public ReadOnly Property HasPrintMethod() As Boolean Implements IStatisticModule.HasPrintMethod
        Get
            ' Print has an empty body, and this property reports False to match.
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

    ''' <summary>
    ''' DateUntil is not set here, so it keeps the default Date value until the host assigns it. The
    ''' adapter's connection string is replaced before any fill, so all queries run against the
    ''' "rechnung" database string.
    ''' </summary>
    Public Sub New(ByVal myCashAccountId As Integer)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        DateFrom = Date.Today
        ModuleName = "Dienstleistungs- und Produktstatistik"
        _acc = myCashAccountId
        CloseCashAccountTableAdapter.Connection.ConnectionString = CDatabaseManager.this.GetConnectionString("rechnung", "")
    End Sub

    Public Shared Function Create(ByVal id As Integer) As IStatisticModule
        ' The id argument is not used; the module takes the current cash account's id at creation
        ' time.
        Return New ModStatisticsProductNService(CCashAccount.CurrentCashAccount.id)
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    Friend Shared Function UserGroup() As Integer
        ' The required group comes from the rights data stored under the "statistics" key.
        Dim cur As New CUserRightsData("statistics")
        Return cur.[group]
    End Function

    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        Dim result As Integer
        ' Both queries fill the same closeCashAccount table with the same date range and account.
        ' The coupon checkbox only decides which adapter query supplies the rows.
        If showDisountCoupon.Checked Then
            result = Me.CloseCashAccountTableAdapter.FillByTimespanArtServDiscCoup(Me.Sms_pro_creditDataSet1.closeCashAccount, DateFrom, DateUntil, _acc)
        Else
            result = Me.CloseCashAccountTableAdapter.FillByTimespanArtServ(Me.Sms_pro_creditDataSet1.closeCashAccount, DateFrom, DateUntil, _acc)
        End If

    End Sub


    Public Sub FillData() Implements IStatisticModule.FillData
        TimespanChanged()
    End Sub

    Public Sub Init() Implements IStatisticModule.Init

    End Sub

    Public Sub Register(ByVal dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        Me.Parent = dockingControl
        ' Dock takes effect against the new parent, so the control fills the whole panel.
        Me.Dock = DockStyle.Fill
    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        ' Only the file name part of this path is offered in the dialog; the dialog itself opens
        ' in CommonAppDataPath.
        Dim filepath As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        Dim fi As System.IO.FileInfo = New System.IO.FileInfo(filepath)
        With SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = fi.Name
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.ExportPDF(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        Dim filepath As String = String.Format("{0}\{1}.xlsx", CApplicationManager.ExportDirectory, ExportFileName)
        Dim fi As System.IO.FileInfo = New System.IO.FileInfo(filepath)
        With SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = fi.Name
            ' FilterIndex is 1-based, so 2 preselects the xlsx entry.
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.ExportExcel(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel(ByVal path As String) Implements IStatisticModule.ExportExcel
        Dim fi As New System.IO.FileInfo(path)
        ' Creating a missing directory first lets the grid exporter write to a fresh path.
        If Not System.IO.Directory.Exists(fi.DirectoryName) Then System.IO.Directory.CreateDirectory(fi.DirectoryName)

        ' The extension check ignores case, so ".XLS" is exported as xls too.
        If String.Equals(fi.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            Me.ProductNServicePivotGrid.ExportToXls(path)
        Else
            Me.ProductNServicePivotGrid.ExportToXlsx(path)
        End If
    End Sub

    Public Sub ExportPDF(ByVal path As String) Implements IStatisticModule.ExportPDF
        Dim fi As New System.IO.FileInfo(path)
        If Not System.IO.Directory.Exists(fi.DirectoryName) Then System.IO.Directory.CreateDirectory(fi.DirectoryName)

        Me.ProductNServicePivotGrid.ExportToPdf(path)
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        'when not exported yet, export
        Dim filepath As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        ' The PDF is written again on every call. The mail dialog opens only if the file exists
        ' afterwards.
        Me.ExportPDF(filepath)

        If System.IO.File.Exists(filepath) Then
            Using dlgSend As DlgSendNewEmail = New DlgSendNewEmail
                dlgSend.AddAttachmentToMail(filepath)
                dlgSend.MailSubject = ExportFileName
                dlgSend.ShowDialog()
            End Using
        End If
    End Sub

    Private Sub CheckButton1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckButton1.CheckedChanged
        ' The field is looked up by name, and a missing field returns Nothing, so the toggle then
        ' does nothing.
        If Not Me.ProductNServicePivotGrid.Fields.Item("bezeichnung") Is Nothing Then
            Me.ProductNServicePivotGrid.Fields.Item("bezeichnung").Visible = Me.CheckButton1.Checked
        End If
    End Sub

    Private Sub CheckButton2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckButton2.CheckedChanged
        ' This addresses the seventh field by position, so reordering the grid's fields changes
        ' which column this button hides.
        If Not Me.ProductNServicePivotGrid.Fields.Item(6) Is Nothing Then
            Me.ProductNServicePivotGrid.Fields.Item(6).Visible = Me.CheckButton2.Checked
        End If
    End Sub

    Public ReadOnly Property ExportFileName As String Implements IStatisticModule.ExportFileName
        Get
            ' The dates use a fixed pattern without path separators.
            Dim _filename As String = "DL + Produktverkauf {0:dd.MM.yyyy}-{1:dd.MM.yyyy}"
            ' In custom date formats "." is a literal character, unlike "/", so the dots do not
            ' change with culture. If DateUntil was never set, the second date renders as
            ' 01.01.0001.
            Return String.Format(_filename, DateFrom, DateUntil)
        End Get
    End Property

    Private Sub showDisountCoupon_CheckedChanged(sender As Object, e As EventArgs) Handles showDisountCoupon.CheckedChanged
        ' Toggling reloads at once with the current dates, so the grid switches queries without
        ' waiting for a timespan change.
        TimespanChanged()
    End Sub
End Class
