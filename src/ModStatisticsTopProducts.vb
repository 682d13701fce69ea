''' <summary>
''' A Windows Forms statistics module that shows top products for one cash account in a DevExpress
''' pivot grid. TimespanChanged, which FillData calls, refills the dataset's closeCashAccount table
''' for DateFrom–DateUntil and the account given to the constructor. The TopCount editor and the
''' Count and Turnaround checks change how many values the bezeichnung field shows and which summary
''' field ranks them. The same grid is printed through PrintableControl, exported to PDF or Excel,
''' and mailed as a PDF. The constructor must set the adapter's connection string before any fill.
''' </summary>
Public Class ModStatisticsTopProducts
    Implements IStatisticModule

    ''' <summary>
    ''' Bounds for the fill query. The constructor sets only the start to today, so the end stays at
    ''' the DateTime default until a host assigns DateUntil.
    ''' </summary>
    Private _fromDate, _untilDate As DateTime
    Private _name As String
    ''' <summary>
    ''' Cash account id from the constructor, passed as the last argument of every fill.
    ''' </summary>
    Private _acc As Integer
    Private _uid As Integer
    Private _employee As String
    Private _period As Byte

#Region "IStatisticModule Member"

    Property DateFrom() As System.DateTime Implements IStatisticModule.DateFrom
        Get
            Return _fromDate
        End Get
        Set(ByVal value As System.DateTime)
            _fromDate = value
        End Set
    End Property

    Property DateUntil() As System.DateTime Implements IStatisticModule.DateUntil
        Get
            Return _untilDate
        End Get
        Set(ByVal value As System.DateTime)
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

    ''' <summary>
    ''' Hands the pivot grid itself to the host as the printable control.
    ''' </summary>
    Public ReadOnly Property PrintableControl() As DevExpress.XtraPrinting.IPrintable Implements IStatisticModule.PrintableControl
        Get
            Return TopProductsPivotGrid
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

    ''' <summary>
    ''' The connection string is set after InitializeComponent, because the designer code creates
    ''' the adapter, and before any TimespanChanged call can use it.
    ''' </summary>
    Public Sub New(ByVal myCashAccountId As Integer)
        InitializeComponent()
        DateFrom = Date.Today
        ModuleName = "TOP Produkte"
        _acc = myCashAccountId
        CloseCashAccountTableAdapter.Connection.ConnectionString = CDatabaseManager.this.GetConnectionString("rechnung", "")
    End Sub

    ''' <summary>
    ''' Builds the module for the current cash account's id, whatever id is passed in.
    ''' </summary>
    Public Shared Function Create(ByVal id As Integer) As IStatisticModule
        Return New ModStatisticsTopProducts(CCashAccount.CurrentCashAccount.id)
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Returns the group of the "statistics" rights entry.
    ''' </summary>
    Friend Shared Function UserGroup() As Integer
        Dim storno As New CUserRightsData("statistics")
        Return storno.group
    End Function

    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        ' Loads the rows for the current range and account into the dataset's closeCashAccount
        ' table.
        CloseCashAccountTableAdapter.FillByTimespanArtServ(Sms_pro_creditDataSet1.closeCashAccount, DateFrom, DateUntil, _acc)
    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData
        TimespanChanged()
    End Sub

    Public Sub Init() Implements IStatisticModule.Init
        ' Setting 10 raises EditValueChanged when the value changes, so the product field also
        ' ends up limited to 10 values.
        TopCount.EditValue = 10
    End Sub

    Public Sub Register(ByVal dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        Me.Parent = dockingControl
        ' Parents the control to the host panel and docks it to fill all of it.
        Me.Dock = DockStyle.Fill
    End Sub

#End Region

    Private Sub TopCount_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TopCount.EditValueChanged
        ' With 10 entered, the field shows its top 10 values. CInt turns a Nothing edit value into
        ' 0.
        fieldbezeichnung.TopValueCount = CInt(TopCount.EditValue)
    End Sub

    Private Sub Count_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Count.CheckedChanged
        ' This runs on every change of Count's checked state, unchecking included, and ranks
        ' products by fieldanzahl's summary.
        fieldbezeichnung.SortBySummaryInfo.Field = fieldanzahl
    End Sub

    Private Sub Turnaround_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Turnaround.CheckedChanged
        ' Same as above, but ranks products by fieldsumme.
        fieldbezeichnung.SortBySummaryInfo.Field = fieldsumme
    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF

        ' Only the file name of this path is used, as the dialog's suggested name. The dialog
        ' opens in CommonAppDataPath.
        Dim path As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        Dim fi As New IO.FileInfo(path)

        With Me.SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = fi.Name
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = DialogResult.OK Then
                ExportPDF(.FileName)
            Else
                ' Cancelling leaves without exporting anything.
                Exit Sub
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
            ' FilterIndex is 1-based, so 2 preselects the xlsx entry.
            .FilterIndex = 2
            .RestoreDirectory = True

            If .ShowDialog() = DialogResult.OK Then
                ExportExcel(.FileName)
            Else
                Exit Sub
            End If
        End With


    End Sub

    Public Sub ExportExcel(ByVal path As String) Implements IStatisticModule.ExportExcel
        ' Creates any missing folder first, then picks the format from the extension. Anything
        ' other than ".xls", including no extension, is written as xlsx.
        Dim fi As New IO.FileInfo(path)

        If IO.Directory.Exists(fi.DirectoryName) = False Then
            IO.Directory.CreateDirectory(fi.DirectoryName)
        End If

        ' The extension check ignores case, so ".XLS" is exported as xls too.
        If String.Equals(fi.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            TopProductsPivotGrid.ExportToXls(path)
        Else
            TopProductsPivotGrid.ExportToXlsx(path)
        End If
    End Sub

    Public Sub ExportPDF(ByVal path As String) Implements IStatisticModule.ExportPDF
        Dim fi As New IO.FileInfo(path)

        ' A missing target folder is created so the grid export can write the file.
        If IO.Directory.Exists(fi.DirectoryName) = False Then
            IO.Directory.CreateDirectory(fi.DirectoryName)
        End If
        TopProductsPivotGrid.ExportToPdf(path)
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        Dim path As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        ' Writes the PDF to the export directory under ExportFileName. If no file exists
        ' afterwards, the mail dialog is skipped.
        ExportPDF(path)
        If IO.File.Exists(path) = False Then
            Exit Sub
        End If
        ' The Using block disposes the dialog after it closes.
        Using dlg As New DlgSendNewEmail
            dlg.AddAttachmentToMail(path)
            dlg.MailSubject = ExportFileName
            dlg.ShowDialog()
        End Using
    End Sub

    Public ReadOnly Property ExportFileName() As String Implements IStatisticModule.ExportFileName
        Get
            ' Each date has a two-digit day and month and a four-digit year, with dots between
            ' them. Callers append ".pdf" or ".xlsx" themselves.
            Return String.Format("Top X {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", DateFrom, DateUntil)
        End Get
    End Property

End Class
