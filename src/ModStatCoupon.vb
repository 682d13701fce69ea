' Shows the open coupons for the statistics host, in two views: a coupon list and chart filled
' from the coupon table for DateFrom to DateUntil, and a grid of coupons retrieved for DateUntil
' with the total of their remaining values. The host sets the dates and calls FillData or
' TimespanChanged. That call refills the dataset, resets the list filter to open coupons and then
' rebuilds the grid and its total through setOpenCouponsOfTimespan. The constructor must run first
' because it builds the grid layout and sets the table adapter's connection. The PDF, Excel and
' mail actions all write the grid, each through the path overloads of ExportPDF and ExportExcel.
Imports DevExpress.Data
Public Class ModStatCoupon
    Implements IStatisticModule
    ''' <summary>
    ''' TimespanChanged, ExportFileName and setOpenCouponsOfTimespan all read these two dates.
    ''' </summary>
    Private _fromDate As Date
    Private _untilDate As Date
    Private _name As String
    Private _acc As Integer
    Private _uid As Integer
    Private _employee As String
    Private _period As CStatisticPeriod
    ''' <summary>
    ''' Wraps openCouponsGrit; the constructor builds it once and setOpenCouponsOfTimespan refills
    ''' it.
    ''' </summary>
    Private couponGrid As CMultiColumnDataGrid

    Public Property DateFrom As Date Implements IStatisticModule.DateFrom
        Get
            Return _fromDate
        End Get
        Set(value As Date)
            _fromDate = value
        End Set
    End Property

    Public Property DateUntil As Date Implements IStatisticModule.DateUntil
        Get
            Return _untilDate
        End Get
        Set(value As Date)
            _untilDate = value
        End Set
    End Property

    Public Property ModuleName As String Implements IStatisticModule.ModuleName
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

    ''' <summary>
    ''' Printing and exporting use the open coupons grid, not the coupon list view that the toggle
    ''' buttons filter.
    ''' </summary>
    Public ReadOnly Property PrintableControl As DevExpress.XtraPrinting.IPrintable Implements IStatisticModule.PrintableControl
        Get
            Return Me.openCouponsGrit
        End Get
    End Property

    Public Property Period As Byte Implements IStatisticModule.Period
        Get
            Return _period
        End Get
        Set(value As Byte)
            _period = value
        End Set
    End Property

    Public ReadOnly Property HasPrintMethod As Boolean Implements IStatisticModule.HasPrintMethod
        Get
            Return False 'no extra visitation sheet to offer
        End Get
    End Property

    Public ReadOnly Property ReportHeader As String Implements IStatisticModule.ReportHeader
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' The three lists below are matched by index, so column i gets caption i and type i; index 5,
    ''' for example, is billingValue with caption Einlösewert and type Decimal. Adding a column
    ''' means adding to all three lists at the same position.
    ''' </summary>
    Public Sub New(myCashAccountId As Integer)
        InitializeComponent()
        ' DateUntil is not set here and keeps the default Date value until the host assigns it.
        DateFrom = Date.Today
        ModuleName = "Gutschein-Auswertungen (offene Gutscheine)"
        _acc = myCashAccountId
        ' Set before any fill, because FillByTimespan uses this connection.
        CouponTableAdapter.Connection.ConnectionString = CDatabaseManager.this.GetConnectionString("coupon", "")
        Dim columnsToGet As New List(Of String)
        columnsToGet.Add("id")
        columnsToGet.Add("sellingDate")
        columnsToGet.Add("couponNumber")
        columnsToGet.Add("containsVat")
        columnsToGet.Add("remark")
        columnsToGet.Add("billingValue")
        columnsToGet.Add("remainingValue")
        columnsToGet.Add("validForCustomerName")
        Dim captions As New List(Of String)
        captions.Add("id")
        captions.Add("Verk.Datum")
        captions.Add("Gutscheinnr.")
        captions.Add("Einzweck")
        captions.Add("Aktion")
        captions.Add("Einlösewert")
        captions.Add("Restwert")
        captions.Add("für Kunde")
        Dim couponTypes As New List(Of System.Type)
        couponTypes.Add(System.Type.GetType("System.Int32"))
        couponTypes.Add(System.Type.GetType("System.DateTime"))
        couponTypes.Add(System.Type.GetType("System.String"))
        couponTypes.Add(System.Type.GetType("System.Boolean"))
        couponTypes.Add(System.Type.GetType("System.String"))
        couponTypes.Add(System.Type.GetType("System.Decimal"))
        couponTypes.Add(System.Type.GetType("System.Decimal"))
        couponTypes.Add(System.Type.GetType("System.String"))

        couponGrid = New CMultiColumnDataGrid(openCouponsGrit, columnsToGet, captions, Nothing, False, couponTypes)

        ' The id column stays in the data but is hidden from the user.
        couponGrid.VisibilityColumn("id", False)
        couponGrid.ReadOnlyAllColumns(True)
        couponGrid.WidthColumn("containsVat", 55)
        couponGrid.WidthColumn("couponNumber", 120)
        couponGrid.WidthColumn("remark", 150)
        couponGrid.WidthColumn("billingValue", 80)
        couponGrid.WidthColumn("remainingValue", 80)

        couponGrid.WidthColumn("sellingDate", 85)
        couponGrid.SetColumnDisplayFormat("sellingDate", "d", DevExpress.Utils.FormatType.DateTime)
        couponGrid.SetColumnDisplayFormat("billingValue", "c2", DevExpress.Utils.FormatType.Numeric)
        couponGrid.SetColumnDisplayFormat("remainingValue", "c2", DevExpress.Utils.FormatType.Numeric)
        ' Adds a footer sum of remaining values in currency format, so the grid shows its own
        ' total too.
        couponGrid.SetColumnSumVisibility("remainingValue", "{0:c2}")
        couponGrid.SortOrderColumn("sellingDate", DevExpress.Data.ColumnSortOrder.Ascending)
    End Sub

    Public Shared Function Create(id As Integer) As IStatisticModule
        ' The module is tied to the current cash account's id.
        Return New ModStatCoupon(CCashAccount.CurrentCashAccount.id)
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    Friend Shared Function UserGroup() As Integer
        Return 2
    End Function

    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        ' Fills the dataset's coupon table for the chosen span; the chart is refreshed afterwards
        ' so it draws the new rows. The list filter is then forced back to open coupons on every
        ' refresh.
        Dim rowsChanged As Integer = Me.CouponTableAdapter.FillByTimespan(Me.Sms_pro_couponDataSet.coupon, DateFrom, DateUntil)
        CouponChart.RefreshData()
        CouponListGridView.ActiveFilterString = "[encashed] = false"
        setOpenCouponsOfTimespan()
    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData
        ' Filling data and changing the timespan do the same work.
        Me.TimespanChanged()
    End Sub

    Public Sub Init() Implements IStatisticModule.Init
        'not needed here
    End Sub

    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        ' Drops one trailing backslash so the format below doesn't produce a doubled separator;
        ' "C:\Export\" becomes "C:\Export". If the directory is Nothing, String.Format inserts an
        ' empty string and the path starts with "\".
        Dim directory As String = CApplicationManager.ExportDirectory
        If Not directory Is Nothing Then
            If directory.EndsWith("\") Then
                directory = Mid(directory, 1, directory.Length - 1)
            End If
        End If
        Dim filename As String = String.Format("{0}\{1}.pdf", directory, ExportFileName)
        With Me.SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = filename
            .FilterIndex = 1
            .RestoreDirectory = True

            ' The file is exported only on OK; cancelling writes nothing.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ExportPDF(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        Dim directory As String = CApplicationManager.ExportDirectory
        If Not directory Is Nothing Then
            If directory.EndsWith("\") Then
                directory = Mid(directory, 1, directory.Length - 1)
            End If
        End If
        Dim filename As String = String.Format("{0}\{1}.xlsx", directory, ExportFileName)
        filename.Replace("\\", "\")
        With Me.SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = filename
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The path overload chooses xls or xlsx from the extension of the chosen file, not
                ' from the filter index.
                ExportExcel(.FileName)
            End If
        End With
    End Sub

    Public Sub ExportExcel(path As String) Implements IStatisticModule.ExportExcel
        ' Creates the target folder if it is missing, so the export call doesn't fail for lack of
        ' a directory.
        Dim fileInfo As New System.IO.FileInfo(path)
        If Not System.IO.Directory.Exists(fileInfo.DirectoryName) Then
            System.IO.Directory.CreateDirectory(fileInfo.DirectoryName)
        End If

        ' The extension check ignores case, so ".XLS" is exported as xls too.
        If String.Equals(fileInfo.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            openCouponsGrit.ExportToXls(path)
        Else
            ' Any other extension, including none, is written as xlsx.
            openCouponsGrit.ExportToXlsx(path)
        End If
    End Sub


    Public Sub ExportPDF(path As String) Implements IStatisticModule.ExportPDF
        Dim fileInfo As New System.IO.FileInfo(path)
        If Not System.IO.Directory.Exists(fileInfo.DirectoryName) Then
            System.IO.Directory.CreateDirectory(fileInfo.DirectoryName)
        End If
        ' Always writes PDF, whatever extension the path has.
        openCouponsGrit.ExportToPdf(path)
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        Dim directory As String = CApplicationManager.ExportDirectory
        If Not directory Is Nothing Then
            If directory.EndsWith("\") Then
                directory = Mid(directory, 1, directory.Length - 1)
            End If
        End If
        Dim filename As String = String.Format("{0}\{1}.pdf", directory, ExportFileName)
        ' Writes the PDF straight into the export directory with no dialog; the mail dialog opens
        ' only if the file exists afterwards.
        ExportPDF(filename)

        If System.IO.File.Exists(filename) Then
            ' Using disposes the mail dialog once its modal run ends.
            Using d As New DlgSendNewEmail
                d.AddAttachmentToMail(filename)
                d.MailSubject = ExportFileName
                d.ShowDialog()
            End Using
        End If
    End Sub

    Public Sub Register(dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        ' Puts the module inside the host panel and fills it.
        Me.Parent = dockingControl
        Me.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' The two toggles are kept opposite. Checking this one sets Open to False, and Open's handler
    ''' then sets this one to Not False, which is True. That value is unchanged, so no further event
    ''' fires and the recursion stops. Both handlers set the filter to "[encashed] = true".
    ''' </summary>
    Private Sub CheckButEncashedCoupon_CheckedChanged(sender As Object, e As EventArgs) Handles CheckButEncashedCoupon.CheckedChanged
        CheckButOpenCoupon.Checked = Not CheckButEncashedCoupon.Checked
        CouponListGridView.ActiveFilterString = If(CheckButEncashedCoupon.Checked, "[encashed] = true", "[encashed] = false")
    End Sub

    ''' <summary>
    ''' Mirror of the handler above; the same trace applies, with the roles of the two buttons
    ''' swapped.
    ''' </summary>
    Private Sub CheckButOpenCoupon_CheckedChanged(sender As Object, e As EventArgs) Handles CheckButOpenCoupon.CheckedChanged
        CheckButEncashedCoupon.Checked = Not CheckButOpenCoupon.Checked
        CouponListGridView.ActiveFilterString = If(CheckButOpenCoupon.Checked, "[encashed] = false", "[encashed] = true")
    End Sub

    Public Sub Print() Implements IStatisticModule.Print
        'nothing to do!
    End Sub

    ''' <summary>
    ''' Runs on every CheckedChanged, so both checking and unchecking the button print. It reads the
    ''' coupon number of the focused row in the open coupons grid. A missing value compares equal to
    ''' "" in VB, so no coupon is loaded then.
    ''' </summary>
    Private Sub cmdPrint_CheckedChanged(sender As Object, e As EventArgs) Handles cmdPrint.CheckedChanged
        Dim rowId As Integer = openCouponsGritView.FocusedRowHandle
        Dim couponNumber As String = CStr(openCouponsGritView.GetRowCellValue(rowId, "couponNumber"))
        If couponNumber <> "" Then
            Dim myCoupon As New CCouponData(couponNumber)
            If Not myCoupon Is Nothing Then
                ' An encashed coupon is never reprinted.
                If Not myCoupon.encashed Then
                    myCoupon.print()
                End If
            End If
        End If
    End Sub

    Public ReadOnly Property ExportFileName As String Implements IStatisticModule.ExportFileName
        Get
            ' Gives a name such as "OffeneGutscheine " followed by the two dates in dd.MM.yyyy
            ' form, joined by a hyphen; Mail also uses it as the subject line.
            Return String.Format("OffeneGutscheine {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", DateFrom, DateUntil)
        End Get
    End Property

    ''' <summary>
    ''' Only DateUntil is passed to the query; DateFrom plays no part in the grid or its total.
    ''' </summary>
    Public Sub setOpenCouponsOfTimespan()
        'Alle Gutscheine, die im Zeitraum gekauft aber nicht mehr eingelöst wurden... (unabhängig vom Kaufdatum ggf. auch früher gekauft)
        Dim couponsQueryList As List(Of CDbSessionObject) = CCouponData.retrieveAllCouponsThatAreNotEncashedInATimespan(DateUntil, "")

        ' Sums the remaining values; for example, coupons with 20.00 and 5.50 left give 25.50. A
        ' Nothing list leaves the total at 0 and is still passed to FillData.
        Dim openCouponsTotal As Decimal = 0
        If Not couponsQueryList Is Nothing Then
            ' Each element is cast to CCouponData, so any other session object in the list raises
            ' an InvalidCastException.
            For Each c As CCouponData In couponsQueryList
                openCouponsTotal += c.remainingValue
            Next
        End If

        Me.couponGrid.FillData(couponsQueryList)

        Me.SumOpenCoupons.EditValue = openCouponsTotal
        ' Shows the date that the total refers to next to the sum.
        Me.SumOpenCouponsDate.EditValue = DateUntil
    End Sub

End Class
