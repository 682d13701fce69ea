' Stand-in for the DevExpress suite (XtraGrid helpers: cell editors' texts, filter criteria, export of a view's rows).
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    ''' <summary>What a column's repository editor means for a grid cell.</summary>
    Friend Module GridEditorHelper
        Public Function IsLookup(item As RepositoryItem) As Boolean
            Return TypeOf item Is RepositoryItemLookUpEditBase OrElse TypeOf item Is RepositoryItemImageComboBox
        End Function

        Public Function LookupText(item As RepositoryItem, value As Object) As String
            If IsLookup(item) Then Return item.GetDisplayText(value)
            Return Nothing
        End Function

        Public Function FormatText(item As RepositoryItem, value As Object) As String
            If TypeOf item Is RepositoryItemTimeEdit OrElse (item.DisplayFormat.FormatType <> FormatType.None AndAlso item.DisplayFormat.FormatString <> "") Then Return item.GetDisplayText(value)
            Return Nothing
        End Function

        ''' <summary>The texts a cell editor offers to choose from (lookup display texts, combo items), or Nothing.</summary>
        Public Function ChoiceTexts(item As RepositoryItem) As List(Of String)
            Dim lu = TryCast(item, RepositoryItemLookUpEditBase)
            If lu IsNot Nothing Then
                Dim res As New List(Of String)
                For Each r In lu.GetRows()
                    res.Add(Convert.ToString(lu.GetField(r, If(lu.DisplayMember <> "", lu.DisplayMember, lu.ValueMember))))
                Next
                Return res
            End If
            Dim ic = TryCast(item, RepositoryItemImageComboBox)
            If ic IsNot Nothing Then Return ic.Items.Cast(Of Object)().Select(Function(i) item.GetDisplayText(i.Value)).ToList()
            Dim cb = TryCast(item, RepositoryItemComboBox)
            If cb IsNot Nothing Then Return cb.Items.Cast(Of Object)().Select(Function(i) Convert.ToString(i)).ToList()
            Return Nothing
        End Function

        ''' <summary>A column shown as a check box: a Boolean field or a check editor.</summary>
        Public Function IsCheck(c As GridColumn) As Boolean
            Return c.ColumnType Is GetType(Boolean) OrElse TypeOf c.ColumnEdit Is RepositoryItemCheckEdit
        End Function

        ''' <summary>The value for a text typed into a cell: a lookup's display text gives its value, a time editor's
        ''' time goes onto the date of the cell's value.</summary>
        Public Function ParseText(item As RepositoryItem, v As Object, Optional cellValue As Object = Nothing) As Object
            Dim te = TryCast(item, RepositoryItemTimeEdit)
            If te IsNot Nothing AndAlso TypeOf v Is String Then Return te.ParseTime(CStr(v), cellValue)
            Dim lu = TryCast(item, RepositoryItemLookUpEditBase)
            If lu IsNot Nothing AndAlso TypeOf v Is String Then
                For Each r In lu.GetRows()
                    Dim shown = Convert.ToString(lu.GetField(r, If(lu.DisplayMember <> "", lu.DisplayMember, lu.ValueMember)))
                    If String.Equals(shown, CStr(v), StringComparison.CurrentCultureIgnoreCase) Then Return lu.GetField(r, lu.ValueMember)
                Next
                If CStr(v) = "" Then Return DBNull.Value
            End If
            Dim ic = TryCast(item, RepositoryItemImageComboBox)
            If ic IsNot Nothing AndAlso TypeOf v Is String Then
                For Each i In ic.Items
                    If item.GetDisplayText(i.Value) = CStr(v) Then Return i.Value
                Next
            End If
            Return v
        End Function
    End Module

    ''' <summary>Turns the filter criteria the program writes ([field] = 'x', Contains(...), Is Null ...) into DataColumn expressions.</summary>
    Friend Module GridCriteria
        Public Function ToDataExpression(criteria As String) As String
            Dim s = criteria
            s = Regex.Replace(s, "Contains\(\s*(\[[^\]]+\])\s*,\s*'([^']*)'\s*\)", "$1 LIKE '%$2%'", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "StartsWith\(\s*(\[[^\]]+\])\s*,\s*'([^']*)'\s*\)", "$1 LIKE '$2%'", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "EndsWith\(\s*(\[[^\]]+\])\s*,\s*'([^']*)'\s*\)", "$1 LIKE '%$2'", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "IsNullOrEmpty\(\s*(\[[^\]]+\])\s*\)", "($1 IS NULL OR Convert($1, 'System.String') = '')", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "IsNull\(\s*(\[[^\]]+\])\s*\)", "$1 IS NULL", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "(\[[^\]]+\])\s+Is\s+Not\s+Null", "$1 IS NOT NULL", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "(\[[^\]]+\])\s+Is\s+Null", "$1 IS NULL", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "(?<![<>!])==", "=")
            s = s.Replace("!=", "<>")
            Return s
        End Function

        Public Function TableOf(list As IList) As DataTable
            If TypeOf list Is DataView Then Return DirectCast(list, DataView).Table
            If list IsNot Nothing AndAlso list.Count > 0 AndAlso TypeOf list(0) Is DataRowView Then Return DirectCast(list(0), DataRowView).Row.Table
            Dim bs = TryCast(list, BindingSource)
            If bs IsNot Nothing AndAlso TypeOf bs.List Is DataView Then Return DirectCast(bs.List, DataView).Table
            Return Nothing
        End Function

        ''' <summary>Filters a list of objects: the fields the expression names are copied into a table and filtered there.</summary>
        Public Function FilterObjects(view As ColumnView, expr As String) As HashSet(Of Integer)
            Dim t As New DataTable()
            Dim fields = Regex.Matches(expr, "\[([^\]]+)\]").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).Distinct(StringComparer.OrdinalIgnoreCase).ToList()
            For Each f In fields
                Dim pd = view.Data.FindProperty(f)
                Dim tp = If(pd Is Nothing, GetType(String), If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType))
                If tp.IsClass AndAlso tp IsNot GetType(String) Then tp = GetType(String)
                t.Columns.Add(f, tp)
            Next
            Dim indexColumn = t.Columns.Add("__index", GetType(Integer))
            For i = 0 To view.Data.SourceCount - 1
                Dim r = t.NewRow()
                For Each f In fields
                    Dim pd = view.Data.FindProperty(f)
                    Dim v = If(pd Is Nothing, Nothing, pd.GetValue(view.Data.List(i)))
                    r(f) = If(v, DBNull.Value)
                Next
                r(indexColumn) = i
                t.Rows.Add(r)
            Next
            Dim res As New HashSet(Of Integer)
            Try
                For Each r In t.Select(expr)
                    res.Add(CInt(r(indexColumn)))
                Next
            Catch ex As Exception
                Return Nothing
            End Try
            Return res
        End Function
    End Module

    ''' <summary>Writes the rows and visible columns of a view to Excel, PDF, text or HTML files.</summary>
    Friend Module GridExport
        Private Function Cols(v As ColumnView) As List(Of GridColumn)
            Return v.DisplayedColumns
        End Function

        Public Sub ToExcel(v As ColumnView, path As String)
            Dim xlsx = path.EndsWith("x", StringComparison.OrdinalIgnoreCase)
            Dim wb As NPOI.SS.UserModel.IWorkbook
            If xlsx Then wb = New NPOI.XSSF.UserModel.XSSFWorkbook() Else wb = New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim sheet = wb.CreateSheet(If(String.IsNullOrEmpty(v.ViewCaption), "Sheet1", v.ViewCaption))
            Dim bold = wb.CreateFont()
            bold.IsBold = True
            Dim headStyle = wb.CreateCellStyle()
            headStyle.SetFont(bold)
            Dim dateStyle = wb.CreateCellStyle()
            dateStyle.DataFormat = wb.CreateDataFormat().GetFormat("dd.mm.yyyy hh:mm")
            Dim columns = Cols(v)
            Dim head = sheet.CreateRow(0)
            For c = 0 To columns.Count - 1
                Dim cell = head.CreateCell(c)
                cell.SetCellValue(columns(c).GetCaption())
                cell.CellStyle = headStyle
            Next
            For h = 0 To v.RowCount - 1
                Dim row = sheet.CreateRow(h + 1)
                For c = 0 To columns.Count - 1
                    Dim value = v.GetRowCellValue(h, columns(c))
                    Dim cell = row.CreateCell(c)
                    Dim isLookup = columns(c).ColumnEdit IsNot Nothing AndAlso GridEditorHelper.IsLookup(columns(c).ColumnEdit)
                    If value Is Nothing OrElse TypeOf value Is DBNull Then
                        Continue For
                    ElseIf isLookup Then
                        cell.SetCellValue(v.DisplayText(columns(c), value))
                    ElseIf TypeOf value Is DateTime Then
                        cell.SetCellValue(CDate(value))
                        cell.CellStyle = dateStyle
                    ElseIf TypeOf value Is Boolean Then
                        cell.SetCellValue(CBool(value))
                    ElseIf IsNumber(value) Then
                        cell.SetCellValue(Convert.ToDouble(value))
                    Else
                        cell.SetCellValue(v.DisplayText(columns(c), value))
                    End If
                Next
            Next
            Using fs As New IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
                wb.Write(fs)
            End Using
        End Sub

        Private Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse
                   TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single
        End Function

        Private Function Table(v As ColumnView) As List(Of String())
            Dim columns = Cols(v)
            Dim res As New List(Of String())
            res.Add(columns.Select(Function(c) c.GetCaption()).ToArray())
            For h = 0 To v.RowCount - 1
                Dim hh = h
                res.Add(columns.Select(Function(c) v.GetRowCellDisplayText(hh, c)).ToArray())
            Next
            Return res
        End Function

        Public Sub ToText(v As ColumnView, path As String)
            IO.File.WriteAllLines(path, Table(v).Select(Function(r) String.Join(vbTab, r)), Text.Encoding.UTF8)
        End Sub

        Public Sub ToHtml(v As ColumnView, path As String)
            Dim sb As New Text.StringBuilder("<html><head><meta charset=""utf-8""></head><body><table border=""1"">")
            Dim first = True
            For Each r In Table(v)
                sb.Append("<tr>")
                For Each c In r
                    sb.Append(If(first, "<th>", "<td>")).Append(Net.WebUtility.HtmlEncode(c)).Append(If(first, "</th>", "</td>"))
                Next
                sb.Append("</tr>")
                first = False
            Next
            sb.Append("</table></body></html>")
            IO.File.WriteAllText(path, sb.ToString(), Text.Encoding.UTF8)
        End Sub

        Public Sub ToPdf(v As ColumnView, path As String)
            If v.GridControl Is Nothing Then Return
            Dim layout As New DevExpress.XtraPrinting.LinkLayout(Drawing.Printing.PaperKind.A4, Cols(v).Count > 6)
            DevExpress.XtraPrinting.PdfExport.Write(layout.Build(v.GridControl), path)
        End Sub

        Public Sub Print(v As ColumnView)
            If v.GridControl Is Nothing Then Return
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink()
            link.Component = v.GridControl
            link.CreateDocument()
            link.ShowPreview()
        End Sub
    End Module

End Namespace
