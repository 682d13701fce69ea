' Stand-in for the DevExpress suite (XtraPivotGrid and Data.PivotGrid: a plain cross table of the DataSource, row
' fields down, column fields across, data fields summed; shown in a hosted DataGridView).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.Data.PivotGrid

    Public Enum PivotSummaryDisplayType
        [Default]
        AbsoluteVariation
        PercentVariation
        PercentOfColumn
        PercentOfRow
        PercentOfColumnGrandTotal
        PercentOfRowGrandTotal
        PercentOfGrandTotal
    End Enum

End Namespace

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotSortOrder
        Ascending
        Descending
    End Enum

    Public Enum PivotSortMode
        [Default]
        Value
        DisplayText
        Custom
        Key
        None
    End Enum

    Public Enum PivotTotalsVisibility
        AutomaticTotals
        CustomTotals
        None
    End Enum

    Public Class PivotGridFieldOptions
        Public Property ShowCustomTotals As Boolean = True
        Public Property ShowGrandTotal As Boolean = True
        Public Property ShowTotals As Boolean = True
        Public Property AllowEdit As Boolean = True
    End Class

    Public Class PivotGridFieldSortBySummaryInfo
        Public Property Field As PivotGridField
    End Class

    ''' <summary>A field of the pivot grid: which data column, in which area.</summary>
    Public Class PivotGridField
        Inherits Component

        Friend Owner As PivotGridControl

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Area As PivotArea = PivotArea.FilterArea
        Public Property AreaIndex As Integer = -1
        Public Property Visible As Boolean = True
        Public Property Width As Integer = 100
        Public Property SortOrder As PivotSortOrder
        Public Property SortMode As PivotSortMode
        Public Property TotalsVisibility As PivotTotalsVisibility
        Public Property SummaryDisplayType As DevExpress.Data.PivotGrid.PivotSummaryDisplayType
        Public Property Tag As Object
        Public Property GrandTotalText As String = ""
        Public Property TopValueCount As Integer
        Public ReadOnly Property SortBySummaryInfo As New PivotGridFieldSortBySummaryInfo()
        Public ReadOnly Property CellFormat As New FormatInfo()
        Public ReadOnly Property ValueFormat As New FormatInfo()
        Public ReadOnly Property GrandTotalCellFormat As New FormatInfo()
        Public ReadOnly Property Options As New PivotGridFieldOptions()
        Public ReadOnly Property Appearance As New AppearanceObject()

        Public Sub New()
        End Sub

        Public Sub New(fieldName As String, area As PivotArea)
            Me.FieldName = fieldName
            Me.Area = area
        End Sub

        Public Overrides Function ToString() As String
            Return If(Caption <> "", Caption, FieldName)
        End Function
    End Class

    Public Class PivotGridFieldCollection
        Inherits DXCollection(Of PivotGridField)

        Default Public Overloads ReadOnly Property Item(name As String) As PivotGridField
            Get
                For Each f In Me
                    If String.Equals(f.FieldName, name, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase) Then Return f
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class PivotGridGroup
        Public ReadOnly Property Fields As New List(Of PivotGridField)
        Public Property Hierarchy As String
        Public Property Caption As String = ""
    End Class

    Public Class PivotGridGroupCollection
        Inherits DXCollection(Of PivotGridGroup)
    End Class

    Public Class PivotFieldDisplayTextEventArgs
        Inherits EventArgs
        Public ReadOnly Property Field As PivotGridField
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String

        Public Sub New(field As PivotGridField, value As Object, text As String)
            Me.Field = field
            Me.Value = value
            DisplayText = text
        End Sub
    End Class

    ''' <summary>
    ''' Of these options, this stub reads only ShowRowTotals. The header options change nothing,
    ''' whereas in DevExpress they show or hide the field header areas.
    ''' </summary>
    Public Class PivotGridOptionsView
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDataHeaders As Boolean = True
        Public Property ShowFilterHeaders As Boolean = True
        Public Property ShowRowHeaders As Boolean = True
        Public Property ShowRowTotals As Boolean = True
    End Class

    Public Class PivotPageSettings
        Public Property Landscape As Boolean
        Public Property PaperKind As Drawing.Printing.PaperKind = Drawing.Printing.PaperKind.A4
    End Class

    Public Class PivotGridOptionsPrint
        Public ReadOnly Property PageSettings As New PivotPageSettings()
        Public Property PrintFilterHeaders As DefaultBoolean = DefaultBoolean.Default
        Public Property PrintHeadersOnEveryPage As Boolean
        Public Property PrintUnusedFilterFields As Boolean = True
    End Class

    ''' <summary>The pivot grid: groups the rows of its DataSource by the row and column fields and sums the data fields.</summary>
    Public Class PivotGridControl
        Inherits Control
        Implements ISupportInitialize, DevExpress.XtraPrinting.IPrintable

        Private ReadOnly _grid As New DataGridView()
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _init As Integer
        Private _bound As IBindingList

        Public ReadOnly Property Fields As New PivotGridFieldCollection()
        Public ReadOnly Property Groups As New PivotGridGroupCollection()
        Public ReadOnly Property RepositoryItems As New DXCollection(Of RepositoryItem)()
        Public ReadOnly Property OptionsView As New PivotGridOptionsView()
        Public ReadOnly Property OptionsPrint As New PivotGridOptionsPrint()

        Public Event FieldValueDisplayText As EventHandler(Of PivotFieldDisplayTextEventArgs)

        Public Sub New()
            _grid.Dock = DockStyle.Fill
            _grid.ReadOnly = True
            _grid.AllowUserToAddRows = False
            _grid.AllowUserToDeleteRows = False
            _grid.RowHeadersVisible = False
            _grid.BackgroundColor = SystemColors.Window
            _grid.SelectionMode = DataGridViewSelectionMode.CellSelect
            Controls.Add(_grid)
            AddHandler _grid.Click, Sub(s, e) OnClick(e)
            AddHandler _grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            Fields.ItemAdded = Sub(f)
                                   f.Owner = Me
                                   RefreshData()
                               End Sub
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RefreshData()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                RefreshData()
            End Set
        End Property

        Private Function Rows() As IList
            If _dataSource Is Nothing Then Return Nothing
            Try
                Return TryCast(ListBindingHelper.GetList(_dataSource, _dataMember), IList)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Private Shared Function Field(row As Object, name As String) As Object
            Dim pd = TypeDescriptor.GetProperties(row).Find(name, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(row))
        End Function

        Private Function ValueText(f As PivotGridField, v As Object) As String
            Dim t = If(v Is Nothing OrElse TypeOf v Is DBNull, "", If(f.ValueFormat.FormatType <> FormatType.None, f.ValueFormat.GetDisplayText(v), Convert.ToString(v)))
            Dim e As New PivotFieldDisplayTextEventArgs(f, v, t)
            Try
                RaiseEvent FieldValueDisplayText(Me, e)
            Catch ex As Exception
            End Try
            Return e.DisplayText
        End Function

        Private Function Ordered(area As PivotArea) As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Visible AndAlso f.Area = area).OrderBy(Function(f) f.AreaIndex).ToList()
        End Function

        Private Shared Function KeyOf(row As Object, fields As List(Of PivotGridField)) As Object()
            Return fields.Select(Function(f) Field(row, f.FieldName)).ToArray()
        End Function

        Private Class KeyComparer
            Implements IEqualityComparer(Of Object())

            Public Overloads Function Equals(x As Object(), y As Object()) As Boolean Implements IEqualityComparer(Of Object()).Equals
                If x.Length <> y.Length Then Return False
                For i = 0 To x.Length - 1
                    If Not Object.Equals(x(i), y(i)) Then Return False
                Next
                Return True
            End Function

            Public Overloads Function GetHashCode(obj As Object()) As Integer Implements IEqualityComparer(Of Object()).GetHashCode
                Dim h As Long = 17
                For Each o In obj
                    h = (h * 31 + If(o Is Nothing, 0, o.GetHashCode())) And &H7FFFFFFFL
                Next
                Return CInt(h)
            End Function
        End Class

        Private Shared Function ToNumber(v As Object) As Decimal
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return 0
            Try
                Return Convert.ToDecimal(v)
            Catch ex As Exception
                Return 0
            End Try
        End Function

        Private Function SortKeys(keys As List(Of Object()), fields As List(Of PivotGridField)) As List(Of Object())
            Dim cmp As Comparison(Of Object()) =
                Function(a, b)
                    For i = 0 To fields.Count - 1
                        If fields(i).SortMode = PivotSortMode.None Then Continue For
                        Dim r = DevExpress.XtraGrid.Views.Base.ColumnView.CompareValues(a(i), b(i))
                        If fields(i).SortOrder = PivotSortOrder.Descending Then r = -r
                        If r <> 0 Then Return r
                    Next
                    Return 0
                End Function
            Dim l = keys.ToList()
            l.Sort(cmp)
            Return l
        End Function

        ''' <summary>Builds the cross table: one line per row-field combination, per column-field combination one column per data field.</summary>
        Public Sub RefreshData()
            If _init > 0 Then Return
            Dim list = Rows()
            Dim bl = TryCast(list, IBindingList)
            If bl IsNot _bound Then
                If _bound IsNot Nothing Then RemoveHandler _bound.ListChanged, AddressOf OnListChanged
                _bound = bl
                If _bound IsNot Nothing Then AddHandler _bound.ListChanged, AddressOf OnListChanged
            End If
            _grid.Columns.Clear()
            _grid.Rows.Clear()
            If list Is Nothing Then Return
            Dim rowFields = Ordered(PivotArea.RowArea)
            Dim colFields = Ordered(PivotArea.ColumnArea)
            Dim dataFields = Ordered(PivotArea.DataArea)
            Dim kc As New KeyComparer()
            Dim rowKeys As New List(Of Object())
            Dim colKeys As New List(Of Object())
            Dim seenR As New HashSet(Of Object())(kc), seenC As New HashSet(Of Object())(kc)
            Dim sums As New Dictionary(Of Object(), Decimal())(kc)
            ' Fields in FilterArea take no part here, so they neither filter nor show. In
            ' DevExpress, filter-area fields appear as headers whose values can filter the data.
            For Each r In list
                Dim rk = KeyOf(r, rowFields), ck = KeyOf(r, colFields)
                If seenR.Add(rk) Then rowKeys.Add(rk)
                If seenC.Add(ck) Then colKeys.Add(ck)
                Dim k = rk.Concat({"|"}).Concat(ck).ToArray()
                Dim s As Decimal() = Nothing
                If Not sums.TryGetValue(k, s) Then
                    s = New Decimal(dataFields.Count - 1) {}
                    sums(k) = s
                End If
                For i = 0 To dataFields.Count - 1
                    s(i) += ToNumber(Field(r, dataFields(i).FieldName))
                Next
            Next
            rowKeys = SortKeys(rowKeys, rowFields)
            ' a field ranked by a summary (e.g. the top products within their area) is ranked inside the groups of the fields before it
            Dim ranked = rowFields.FirstOrDefault(Function(f) f.SortBySummaryInfo.Field IsNot Nothing)
            Dim j = If(ranked Is Nothing, 0, rowFields.IndexOf(ranked))
            If j > 0 Then
                rowKeys = rowKeys.GroupBy(Function(k) String.Join("|", k.Take(j).Select(Function(o) Convert.ToString(o)))).SelectMany(Function(g) SortBySummary(g.ToList(), ranked, dataFields, sums, colKeys)).ToList()
            ElseIf rowFields.Count > 0 Then
                rowKeys = SortBySummary(rowKeys, rowFields(0), dataFields, sums, colKeys)
            End If
            colKeys = SortKeys(colKeys, colFields)
            For Each f In rowFields
                _grid.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = f.ToString(), .Width = f.Width})
            Next
            Dim showTotals = OptionsView.ShowRowTotals AndAlso colFields.Count > 0
            For Each ck In colKeys
                For Each f In dataFields
                    Dim head = String.Join(" / ", colFields.Select(Function(c, i) ValueText(c, ck(i))))
                    _grid.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = If(head = "", f.ToString(), If(dataFields.Count > 1, head & " " & f.ToString(), head)), .Width = f.Width})
                Next
            Next
            If showTotals Then
                For Each f In dataFields
                    _grid.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = "Σ " & f.ToString(), .Width = f.Width})
                Next
            End If
            For Each c As DataGridViewColumn In _grid.Columns
                c.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            If _grid.Columns.Count = 0 Then Return
            ' a data field shown as a share of its column: its totals are parts of the field's whole
            Dim percent = Function(f As PivotGridField) f.SummaryDisplayType = DevExpress.Data.PivotGrid.PivotSummaryDisplayType.PercentOfColumn
            Dim whole = New Decimal(dataFields.Count - 1) {}
            For Each s In sums.Values
                For i = 0 To dataFields.Count - 1
                    whole(i) += s(i)
                Next
            Next
            For Each rk In rowKeys
                Dim cells As New List(Of Object)
                For i = 0 To rowFields.Count - 1
                    cells.Add(ValueText(rowFields(i), rk(i)))
                Next
                Dim rowTotal = New Decimal(dataFields.Count - 1) {}
                For Each ck In colKeys
                    Dim s As Decimal() = Nothing
                    sums.TryGetValue(rk.Concat({"|"}).Concat(ck).ToArray(), s)
                    For i = 0 To dataFields.Count - 1
                        Dim v = If(s Is Nothing, 0D, s(i))
                        rowTotal(i) += v
                        cells.Add(If(s Is Nothing, "", FormatCell(dataFields(i), v, ck, colKeys, sums, rowKeys, i)))
                    Next
                Next
                If showTotals Then
                    For i = 0 To dataFields.Count - 1
                        If percent(dataFields(i)) Then
                            cells.Add(If(whole(i) = 0, "", (rowTotal(i) / whole(i)).ToString("P2")))
                        Else
                            cells.Add(dataFields(i).CellFormat.GetDisplayText(rowTotal(i)))
                        End If
                    Next
                End If
                _grid.Rows.Add(cells.ToArray())
            Next
            ' grand total line
            If dataFields.Count > 0 AndAlso rowKeys.Count > 1 Then
                Dim cells As New List(Of Object)
                For i = 0 To rowFields.Count - 1
                    cells.Add(If(i = 0, "Σ", ""))
                Next
                Dim grand = New Decimal(dataFields.Count - 1) {}
                For Each ck In colKeys
                    For i = 0 To dataFields.Count - 1
                        Dim t = 0D
                        For Each rk In rowKeys
                            Dim s As Decimal() = Nothing
                            If sums.TryGetValue(rk.Concat({"|"}).Concat(ck).ToArray(), s) Then t += s(i)
                        Next
                        grand(i) += t
                        cells.Add(If(percent(dataFields(i)), 1D.ToString("P2"), dataFields(i).GrandTotalCellFormat.GetDisplayText(t)))
                    Next
                Next
                If showTotals Then
                    For i = 0 To dataFields.Count - 1
                        cells.Add(If(percent(dataFields(i)), 1D.ToString("P2"), dataFields(i).GrandTotalCellFormat.GetDisplayText(grand(i))))
                    Next
                End If
                Dim idx = _grid.Rows.Add(cells.ToArray())
                _grid.Rows(idx).DefaultCellStyle.Font = New Font(Font, FontStyle.Bold)
            End If
        End Sub

        ''' <summary>Orders the row lines by a data field's total (SortBySummaryInfo) and keeps the first TopValueCount.</summary>
        Private Function SortBySummary(rowKeys As List(Of Object()), f As PivotGridField, dataFields As List(Of PivotGridField), sums As Dictionary(Of Object(), Decimal()), colKeys As List(Of Object())) As List(Of Object())
            Dim di = If(f.SortBySummaryInfo.Field Is Nothing, -1, dataFields.IndexOf(f.SortBySummaryInfo.Field))
            If di >= 0 Then
                Dim total As Func(Of Object(), Decimal) =
                    Function(rk)
                        Dim t = 0D
                        For Each ck In colKeys
                            Dim s As Decimal() = Nothing
                            If sums.TryGetValue(rk.Concat({"|"}).Concat(ck).ToArray(), s) Then t += s(di)
                        Next
                        Return t
                    End Function
                rowKeys = If(f.SortOrder = PivotSortOrder.Descending, rowKeys.OrderByDescending(total), rowKeys.OrderBy(total)).ToList()
            End If
            If f.TopValueCount > 0 AndAlso rowKeys.Count > f.TopValueCount Then rowKeys = rowKeys.Take(f.TopValueCount).ToList()
            Return rowKeys
        End Function

        Private Function FormatCell(f As PivotGridField, v As Decimal, ck As Object(), colKeys As List(Of Object()), sums As Dictionary(Of Object(), Decimal()), rowKeys As List(Of Object()), i As Integer) As String
            ' PercentOfColumn is the only SummaryDisplayType that changes the cell text in this
            ' stub. Every other type, such as PercentOfRow or AbsoluteVariation, shows the plain
            ' sum, while DevExpress computes those shares and variations.
            If f.SummaryDisplayType = DevExpress.Data.PivotGrid.PivotSummaryDisplayType.PercentOfColumn Then
                Dim t = 0D
                For Each rk In rowKeys
                    Dim s As Decimal() = Nothing
                    If sums.TryGetValue(rk.Concat({"|"}).Concat(ck).ToArray(), s) Then t += s(i)
                Next
                Return If(t = 0, "", (v / t).ToString("P2"))
            End If
            If f.CellFormat.FormatType = FormatType.None Then Return v.ToString()
            Return f.CellFormat.GetDisplayText(v)
        End Function

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            RefreshData()
        End Sub

        Public Sub BeginUpdate()
            _init += 1
        End Sub

        Public Sub EndUpdate()
            _init = Math.Max(0, _init - 1)
            RefreshData()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = Math.Max(0, _init - 1)
            RefreshData()
        End Sub

        ' ---- export ----

        Private Function Table() As List(Of Object())
            Dim res As New List(Of Object())
            res.Add(_grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) CObj(c.HeaderText)).ToArray())
            For Each r As DataGridViewRow In _grid.Rows
                res.Add(r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray())
            Next
            Return res
        End Function

        Private Sub ToExcel(path As String)
            Dim wb As NPOI.SS.UserModel.IWorkbook
            If path.EndsWith("x", StringComparison.OrdinalIgnoreCase) Then wb = New NPOI.XSSF.UserModel.XSSFWorkbook() Else wb = New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim sheet = wb.CreateSheet("Sheet1")
            Dim rowNo = 0
            For Each line In Table()
                Dim row = sheet.CreateRow(rowNo)
                rowNo += 1
                For c = 0 To line.Length - 1
                    Dim s = Convert.ToString(line(c))
                    Dim d As Decimal
                    If rowNo > 1 AndAlso Decimal.TryParse(s, Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.CurrentCulture, d) Then
                        row.CreateCell(c).SetCellValue(CDbl(d))
                    Else
                        row.CreateCell(c).SetCellValue(s)
                    End If
                Next
            Next
            Using fs As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                wb.Write(fs)
            End Using
        End Sub

        ''' <summary>
        ''' In this stub ExportToXls and ExportToXlsx both go to ToExcel, which writes XLSX whenever
        ''' the path ends in x. So the file name sets the format, not the method called. In
        ''' DevExpress, ExportToXls writes XLS and ExportToXlsx writes XLSX.
        ''' </summary>
        Public Sub ExportToXls(filePath As String)
            ToExcel(filePath)
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            ToExcel(filePath)
        End Sub

        Public Sub ExportToPdf(filePath As String)
            Dim layout As New DevExpress.XtraPrinting.LinkLayout(OptionsPrint.PageSettings.PaperKind, OptionsPrint.PageSettings.Landscape)
            DevExpress.XtraPrinting.PdfExport.Write(layout.Build(Me), filePath)
        End Sub
    End Class

End Namespace
