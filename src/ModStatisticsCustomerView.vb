' Loads daily sales positions for one cash account and date range into the dailyPositions table of
' a dataset, and shows, exports or mails them through a pivot grid. The host sets DateFrom and
' DateUntil through the IStatisticModule properties, then calls FillData or TimespanChanged, which
' picks one of two table adapter queries depending on the discount coupon toggle. The PDF and
' Excel exports and Mail all take their file name from ExportFileName, so both dates should be set
' before exporting. A dictionary built in the constructor turns numeric customer group codes in
' the geschlecht field into readable captions when the grid draws field values.
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient

Public Class ModStatisticsCustomerView
    Inherits XtraUserControl
    Implements IStatisticModule

    Private _fromDate As DateTime
    Private _untilDate As DateTime
    Private _name As String
    ''' <summary>
    ''' Cash account id passed to both fill queries; it is set only in the constructor.
    ''' </summary>
    Private _acc As Integer
    Private _uid As Integer
    Private _employee As String
    Private _period As Byte

    ''' <summary>
    ''' Maps codes 0 to 4 to customer group captions; it is read only by FieldValueDisplayText.
    ''' </summary>
    Private customerTyp As Dictionary(Of Integer, String)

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
    ''' The pivot grid is what the host receives for printing.
    ''' </summary>
    Public ReadOnly Property PrintableControl() As IPrintable Implements IStatisticModule.PrintableControl
        Get
            Return CustomViewPivotGrid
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
    ''' DateFrom starts at today, while DateUntil keeps the default DateTime value until the caller
    ''' sets it.
    ''' </summary>
    Public Sub New(ByVal myCashAccountId As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DateFrom = Date.Today

        ModuleName = "Auswertung Kundengruppen und Umsätze"
        _acc = myCashAccountId

        ' The adapter is pointed at the "rechnung" connection here, before any fill query can run.
        Me.DailyPositionsTableAdapter.Connection.ConnectionString = CDatabaseManager.this.GetConnectionString("rechnung", "")

        customerTyp = New Dictionary(Of Integer, String)
        customerTyp.Add(0, "Unbekannt")
        customerTyp.Add(1, "Herren")
        customerTyp.Add(2, "Damen")
        customerTyp.Add(3, "Kinder")
        customerTyp.Add(4, "Familie")
    End Sub

    ''' <summary>
    ''' The module is built for the id of CCashAccount.CurrentCashAccount, not for the id argument.
    ''' </summary>
    Public Shared Function Create(ByVal id As Integer) As IStatisticModule
        Return New ModStatisticsCustomerView(CCashAccount.CurrentCashAccount.id)
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    Friend Shared Function UserGroup() As Integer
        ' The group comes from the rights entry named "statistics".
        Dim ro As New CUserRightsData("statistics")
        Return ro.group
    End Function


    ''' <summary>
    ''' Reloads the rows for DateFrom to DateUntil and the stored account; the row count in ret is
    ''' not used afterwards.
    ''' </summary>
    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        Dim ret As Integer

        ' With the coupon toggle checked, the Disc2 query is used; otherwise the ArtServ query
        ' runs with the same three arguments.
        If showDisountCoupon.Checked Then
            ret = Me.DailyPositionsTableAdapter.FillByTimespanArtServDisc2(Me.Sms_pro_creditDataSet1.dailyPositions, DateFrom, DateUntil, _acc)
        Else
            ret = Me.DailyPositionsTableAdapter.FillByTimespanArtServ(Me.Sms_pro_creditDataSet1.dailyPositions, DateFrom, DateUntil, _acc)
        End If

    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData
        TimespanChanged()
    End Sub

    Public Sub Init() Implements IStatisticModule.Init
    End Sub

    Public Sub Register(ByVal dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        ' Fills the given panel, so the module takes the panel's full size.
        Me.Parent = dockingControl
        Me.Dock = DockStyle.Fill
    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        ' The full path is built only so FileInfo can give the bare file name; the dialog itself
        ' opens in CommonAppDataPath.
        Dim path As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        Dim ff As New FileInfo(path)

        With SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = ff.Name
            .FilterIndex = 1
            .RestoreDirectory = True
            ' Only OK starts the export; cancelling writes nothing.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ExportPDF(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        Dim path As String = String.Format("{0}\{1}.xlsx", CApplicationManager.ExportDirectory, ExportFileName)
        Dim ff As New FileInfo(path)

        With SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = ff.Name
            ' Filter indexes start at 1, so 2 preselects the xlsx entry.
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ExportExcel(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel(ByVal path As String) Implements IStatisticModule.ExportExcel
        Dim ff As New FileInfo(path)
        ' A missing target folder is created first, so the grid export does not fail on a new
        ' path.
        If Not Directory.Exists(ff.DirectoryName) Then
            Directory.CreateDirectory(ff.DirectoryName)
        End If

        ' The extension check ignores case, so ".XLS" is exported as xls.
        If String.Equals(ff.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            CustomViewPivotGrid.ExportToXls(path)
        Else
            ' Any other extension, including none, gets the xlsx format.
            CustomViewPivotGrid.ExportToXlsx(path)
        End If
    End Sub

    Public Sub ExportPDF(ByVal path As String) Implements IStatisticModule.ExportPDF
        Dim ff As New FileInfo(path)
        If Not Directory.Exists(ff.DirectoryName) Then
            Directory.CreateDirectory(ff.DirectoryName)
        End If

        CustomViewPivotGrid.ExportToPdf(path)
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        ' The PDF is written under ExportFileName with a .pdf extension.
        Dim path As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        ' No dialog is shown here; the PDF goes straight to the export directory.
        ExportPDF(path)

        ' The mail dialog opens only if the PDF file exists after the export.
        If File.Exists(path) Then
            ' The Using block disposes the dialog once it is closed.
            Using df As New DlgSendNewEmail
                df.AddAttachmentToMail(path)
                df.MailSubject = ExportFileName
                df.ShowDialog()
            End Using
        End If
    End Sub


    Private Sub CheckButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton1.CheckedChanged
        ' The lookup by name is checked before use, so the button only changes the field when it
        ' can be found in the grid.
        If CustomViewPivotGrid.Fields("produktgruppe") IsNot Nothing Then
            CustomViewPivotGrid.Fields("produktgruppe").Visible = CheckButton1.Checked
        End If

    End Sub

    Private Sub CheckButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton2.CheckedChanged
        ' Addresses the fifth field by position, so reordering the grid fields changes which field
        ' this button toggles.
        If CustomViewPivotGrid.Fields(4) IsNot Nothing Then
            CustomViewPivotGrid.Fields(4).Visible = CheckButton2.Checked
        End If
    End Sub

    Public ReadOnly Property ExportFileName() As String Implements IStatisticModule.ExportFileName
        Get
            ' The dates use a fixed pattern without path separators.
            Return String.Format("Auswertung Kundengruppen {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", DateFrom, DateUntil)
        End Get
    End Property

    Private Sub showDisountCoupon_CheckedChanged(sender As Object, e As EventArgs) Handles showDisountCoupon.CheckedChanged
        ' Toggling the coupon option reloads the data at once with the current dates.
        TimespanChanged()
    End Sub

    Private Sub CustomViewPivotGrid_FieldValueDisplayText(sender As Object, e As PivotFieldDisplayTextEventArgs) Handles CustomViewPivotGrid.FieldValueDisplayText
        ' Events without a field, such as grand total headers, are left unchanged.
        If e.Field Is Nothing Then Return
        If CType(e.Field, PivotGridField).FieldName = "geschlecht" Then
            ' Only keys 0 to 4 exist. Null values and other keys keep their default display text.
            Dim caption As String = Nothing
            ' Example: a value of 2 shows "Damen", while 7 or a null value keeps the grid's own
            ' text.
            If e.Value IsNot Nothing AndAlso Not IsDBNull(e.Value) AndAlso customerTyp.TryGetValue(CInt(e.Value), caption) Then
                e.DisplayText = caption
            End If
        End If

    End Sub
End Class
