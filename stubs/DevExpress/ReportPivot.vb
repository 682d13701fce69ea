' Stand-in for the DevExpress suite (reports: the pivot grid report control, a cross table of its data source).
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI.PivotGrid

    Public Class XRPivotGridField
        Inherits PivotGridField

        Public Property EmptyValueText As String = ""
        Public ReadOnly Property TotalValueFormat As New FormatInfo()
    End Class

    Public Class XRPivotGridAppearances
        Public ReadOnly Property Cell As New AppearanceObject()
        Public ReadOnly Property CustomTotalCell As New AppearanceObject()
        Public ReadOnly Property FieldHeader As New AppearanceObject()
        Public ReadOnly Property FieldValue As New AppearanceObject()
        Public ReadOnly Property FieldValueGrandTotal As New AppearanceObject()
        Public ReadOnly Property FieldValueTotal As New AppearanceObject()
        Public ReadOnly Property FilterSeparator As New AppearanceObject()
        Public ReadOnly Property GrandTotalCell As New AppearanceObject()
        Public ReadOnly Property HeaderGroupLine As New AppearanceObject()
        Public ReadOnly Property Lines As New AppearanceObject()
        Public ReadOnly Property TotalCell As New AppearanceObject()
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    ''' <summary>A pivot table in a report: row fields down, column fields across, the data field summed, with totals.</summary>
    Public Class XRPivotGrid
        Inherits XRControl

        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property DataAdapter As Object
        Public ReadOnly Property Fields As New DXCollection(Of PivotGridField)
        Public ReadOnly Property Appearance As New PivotGrid.XRPivotGridAppearances()

        Private Function InArea(a As PivotArea) As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Area = a AndAlso f.Visible).OrderBy(Function(f) f.AreaIndex).ToList()
        End Function

        Private Shared Function Key(r As DataRowView, fs As List(Of PivotGridField)) As String
            Return String.Join(" / ", fs.Select(Function(f) If(r.Row.Table.Columns.Contains(f.FieldName), Convert.ToString(r(f.FieldName)), "")))
        End Function

        Friend Overrides Function RenderContent(r As RectangleF, k As Single, items As List(Of DocItem)) As Single
            Dim table = ReportRenderer.ResolveTable(DataSource, If(DataMember, ""))
            If table Is Nothing Then Return 0
            If table.Rows.Count = 0 AndAlso DataAdapter IsNot Nothing Then ReportRenderer.FillFromAdapter(DataAdapter, table)
            Dim rowsF = InArea(PivotArea.RowArea)
            Dim colsF = InArea(PivotArea.ColumnArea)
            ' Only the first visible data field is used, and its values are always summed, with
            ' text that does not parse counting as zero. DevExpress shows every data field with
            ' its own SummaryType.
            Dim dataF = InArea(PivotArea.DataArea).FirstOrDefault()
            Dim cells As New Dictionary(Of String, Decimal)
            Dim rowKeys As New SortedSet(Of String)
            Dim colKeys As New SortedSet(Of String)
            For Each rv As DataRowView In table.DefaultView
                Dim rk = Key(rv, rowsF), ck = Key(rv, colsF)
                rowKeys.Add(rk)
                colKeys.Add(ck)
                Dim v As Decimal = 0
                If dataF IsNot Nothing AndAlso table.Columns.Contains(dataF.FieldName) AndAlso Not IsDBNull(rv(dataF.FieldName)) Then
                    Decimal.TryParse(Convert.ToString(rv(dataF.FieldName)), v)
                End If
                For Each kk In {rk & ChrW(1) & ck, rk & ChrW(1) & ChrW(2), ChrW(2) & ChrW(1) & ck, ChrW(2) & ChrW(1) & ChrW(2)}
                    Dim old As Decimal = 0
                    cells.TryGetValue(kk, old)
                    cells(kk) = old + v
                Next
            Next
            Dim cellFont = If(Appearance.Cell.HasFont, Appearance.Cell.Font, Font)
            Dim headFont = If(Appearance.FieldHeader.HasFont, Appearance.FieldHeader.Font, New Font(cellFont, FontStyle.Bold))
            Dim rowH = CSng(cellFont.GetHeight() * 100 / 96) + 6
            Dim headW As Single = 120
            Dim colW As Single = 80
            Dim fmt = Function(v As Decimal) If(dataF Is Nothing, v.ToString(), dataF.CellFormat.GetDisplayText(v))
            Dim add = Sub(text As String, x As Single, y As Single, w As Single, bold As Boolean, align As StringAlignment)
                          items.Add(New DocItem With {.Kind = DocItemKind.Text, .Text = text, .Font = If(bold, headFont, cellFont),
                              .Bounds = New RectangleF(x, y, w, rowH), .HAlign = align, .VAlign = StringAlignment.Center,
                              .Borders = BorderSide.All, .BorderColor = Color.Gray})
                      End Sub
            Dim cols = colKeys.ToList()
            Dim yy = r.Top
            add(String.Join(" / ", rowsF.Select(Function(f) f.ToString())), r.Left, yy, headW, True, StringAlignment.Near)
            For i = 0 To cols.Count - 1
                add(cols(i), r.Left + headW + i * colW, yy, colW, True, StringAlignment.Center)
            Next
            ' The total column and row labels are fixed text, and columns use fixed widths of 80
            ' and 120. DevExpress takes total labels from its localizer and sizes columns from the
            ' fields' Width.
            add("Gesamt", r.Left + headW + cols.Count * colW, yy, colW, True, StringAlignment.Center)
            yy += rowH
            For Each rk In rowKeys.Concat({ChrW(2).ToString()})
                Dim total = rk = ChrW(2)
                add(If(total, "Gesamt", rk), r.Left, yy, headW, total, StringAlignment.Near)
                For i = 0 To cols.Count - 1
                    Dim v As Decimal
                    add(If(cells.TryGetValue(rk & ChrW(1) & cols(i), v), fmt(v), ""), r.Left + headW + i * colW, yy, colW, total, StringAlignment.Far)
                Next
                Dim t As Decimal
                cells.TryGetValue(rk & ChrW(1) & ChrW(2), t)
                add(fmt(t), r.Left + headW + cols.Count * colW, yy, colW, True, StringAlignment.Far)
                yy += rowH
            Next
            Return yy - r.Top
        End Function
    End Class

End Namespace
