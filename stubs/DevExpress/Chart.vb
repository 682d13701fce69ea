' Stand-in for the DevExpress suite (charts: ChartControl with bar and line series, drawn plainly with GDI+).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraCharts

    Public Enum NumericFormat
        General = 0
        Currency = 3
    End Enum

    Public Enum DateTimeFormat
        ShortDate = 0
        MonthAndYear = 6
    End Enum

    Public Enum ScaleType
        DateTime = 2
        Auto = 3
    End Enum

    Public Enum SortingMode
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum SeriesPointKey
        Argument = 0
        Value_1 = 1
    End Enum

    Public Enum LegendAlignmentVertical
        Top = 0
        Bottom = 3
    End Enum

    Public Enum DataFilterCondition
        Equal = 0
    End Enum

    ''' <summary>Base of the chart's designer-configured parts (all ISupportInitialize).</summary>
    Public Class ChartElement
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class NumericOptions
        Public Property Format As NumericFormat

        Friend Function FormatValue(v As Double) As String
            If Format = NumericFormat.Currency Then Return v.ToString("C2")
            ' General is written with thousands separators and no decimals here, so fractions are
            ' rounded away; DevExpress shows general numbers in full.
            Return v.ToString("N0")
        End Function
    End Class

    Public Class DateTimeOptions
        Public Property Format As DateTimeFormat
    End Class

    Public Class PointOptions
        Public ReadOnly Property ArgumentDateTimeOptions As New DateTimeOptions()
        Public ReadOnly Property ValueNumericOptions As New NumericOptions()
    End Class

    Public Class SeriesLabelBase
        Inherits ChartElement

        Public Property Visible As Boolean = True
        Public Property LineVisible As Boolean
    End Class

    Public Class SideBySideBarSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class StackedBarSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class PointSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class Line3DSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class SeriesViewBase
        Inherits ChartElement
    End Class

    Public Class StackedBarSeriesView
        Inherits SeriesViewBase
    End Class

    Public Class MarkerOptions
        Public Property Size As Integer = 6
        Public Property Visible As Boolean = True
    End Class

    Public Class LineStyle
        Public Property Thickness As Integer = 2
    End Class

    Public Class SeriesPointArgument
        Public Property ArgumentSerializable As String
    End Class

    Public Class Indicator
        Inherits ChartElement

        Public Property Name As String
    End Class

    Public Class TrendLine
        Inherits Indicator

        Public ReadOnly Property Point1 As New SeriesPointArgument()
        Public ReadOnly Property Point2 As New SeriesPointArgument()
    End Class

    Public Class LineSeriesView
        Inherits SeriesViewBase

        Public ReadOnly Property LineMarkerOptions As New MarkerOptions()
        Public ReadOnly Property LineStyle As New LineStyle()
        Public ReadOnly Property Indicators As New DXCollection(Of Indicator)
    End Class

    Public Class Line3DSeriesView
        Inherits SeriesViewBase
    End Class

    Public Class DataFilter
        Friend ReadOnly ColumnName As String
        Friend ReadOnly Condition As DataFilterCondition
        Friend ReadOnly Value As Object

        ''' <summary>
        ''' The dataType argument is dropped, and Compute matches each filter by comparing both
        ''' sides as strings, whatever its condition is; DevExpress takes the data type into
        ''' account.
        ''' </summary>
        Public Sub New(columnName As String, dataType As String, condition As DataFilterCondition, value As Object)
            Me.ColumnName = columnName
            Me.Condition = condition
            Me.Value = value
        End Sub
    End Class

    Public Class DataFilterCollection
        Inherits DXCollection(Of DataFilter)

        Public Sub ClearAndAddRange(filters As DataFilter())
            Clear()
            AddRange(filters)
        End Sub
    End Class

    ''' <summary>Settings shared by series and the chart's series template.</summary>
    Public Class SeriesBase
        Inherits ChartElement

        Public Property ArgumentDataMember As String = ""
        Public Property ArgumentScaleType As ScaleType = ScaleType.Auto
        Public Property Label As SeriesLabelBase = New SideBySideBarSeriesLabel()
        Public Property PointOptions As New PointOptions()
        Public Property SummaryFunction As String = ""
        Public Property View As SeriesViewBase
        Public ReadOnly Property ValueDataMembers As New DXCollection(Of String)
    End Class

    Public Class Series
        Inherits SeriesBase

        Public Property Name As String = ""
        Public Property LegendText As String = ""
        Public Property DataSource As Object
        Public Property SeriesPointsSorting As SortingMode
        Public Property SeriesPointsSortingKey As SeriesPointKey
        Public ReadOnly Property DataFilters As New DataFilterCollection()

        ''' <summary>Points worked out from the data: argument and value.</summary>
        Friend ReadOnly Points As New List(Of KeyValuePair(Of Object, Double))
        Friend Rows As IEnumerable(Of Object) = New Object() {}
    End Class

    Public Class SeriesCollection
        Inherits DXCollection(Of Series)
    End Class

    Public Class ChartTitle
        Inherits ChartElement

        Public Property Text As String = ""
    End Class

    Public Class Legend
        Public Property AlignmentVertical As LegendAlignmentVertical = LegendAlignmentVertical.Top
    End Class

    Public Class AxisLabel
        Public Property Angle As Integer
        Public Property Antialiasing As Boolean
        Public Property Visible As Boolean = True
    End Class

    Public Class Tickmarks
        Public Property Visible As Boolean = True
    End Class

    Public Class ScrollingRange
        Public Property SideMarginsEnabled As Boolean
    End Class

    Public Class AxisRange
        Public Property SideMarginsEnabled As Boolean
        Public ReadOnly Property ScrollingRange As New ScrollingRange()
    End Class

    Public Class Axis
        Public ReadOnly Property Label As New AxisLabel()
        Public ReadOnly Property Tickmarks As New Tickmarks()
        Public ReadOnly Property NumericOptions As New NumericOptions()
        Public ReadOnly Property Range As New AxisRange()
        Public Property VisibleInPanesSerializable As String
    End Class

    Public Class Diagram
        Inherits ChartElement

        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
    End Class

    Public Class XYDiagram
        Inherits Diagram
    End Class

    Public Class XYDiagram3D
        Inherits Diagram

        Public Property RotationMatrixSerializable As String
    End Class

    Public Class PaletteEntry
        Public ReadOnly Property Color As Color
        Public ReadOnly Property Color2 As Color

        Friend Sub New(c As Color, c2 As Color)
            Color = c
            Color2 = c2
        End Sub
    End Class

    Public Class Palette
        Private ReadOnly _entries As PaletteEntry()

        Friend Sub New(colors As Color())
            _entries = colors.Select(Function(c) New PaletteEntry(c, ControlPaint.Light(c))).ToArray()
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As PaletteEntry
            Get
                Return _entries(index Mod _entries.Length)
            End Get
        End Property
    End Class

    Public Class PaletteRepository
        Default Public ReadOnly Property Item(name As String) As Palette
            Get
                ' Every name other than "Grayscale" gets the same seven colours, while DevExpress
                ' has separate named palettes.
                Return New Palette(ChartControl.ColorsOf(name))
            End Get
        End Property
    End Class

    ''' <summary>A chart drawn with GDI+ from its series, or from its data source through the series template.</summary>
    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize, IPrintable, IDrawable

        Private _dataSource As Object
        Private _seriesDataMember As String = ""
        Private ReadOnly _series As New SeriesCollection()
        Private ReadOnly _auto As New List(Of Series)
        Private _dirty As Boolean

        ''' <summary>
        ''' AppearanceName is stored but never read, so no appearance is applied, unlike DevExpress.
        ''' </summary>
        Public Property AppearanceName As String = ""
        Public Property PaletteName As String = ""
        Public Property DataAdapter As Object
        Public Property Diagram As Diagram = New XYDiagram()
        Public Property SeriesSorting As SortingMode
        Public ReadOnly Property SeriesTemplate As New SeriesBase()
        Public ReadOnly Property Titles As New DXCollection(Of ChartTitle)
        Public ReadOnly Property Legend As New Legend()
        Public ReadOnly Property PaletteRepository As New PaletteRepository()

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                ' a binding source tells of changes itself (its list is replaced when its data source is set later)
                Dim oldList = If(TryCast(_dataSource, IBindingList), TryCast(ListOf(_dataSource), IBindingList))
                If oldList IsNot Nothing Then RemoveHandler oldList.ListChanged, AddressOf DataChanged
                _dataSource = value
                _dirty = True
                Dim newList = If(TryCast(value, IBindingList), TryCast(ListOf(value), IBindingList))
                If newList IsNot Nothing Then AddHandler newList.ListChanged, AddressOf DataChanged
                Invalidate()
            End Set
        End Property

        Public Property SeriesDataMember As String
            Get
                Return _seriesDataMember
            End Get
            Set(value As String)
                _seriesDataMember = If(value, "")
                _dirty = True
                Invalidate()
            End Set
        End Property

        Public WriteOnly Property SeriesSerializable As Series()
            Set(value As Series())
                _series.Clear()
                _series.AddRange(value)
            End Set
        End Property

        ''' <summary>The designer's series, or those made from the data source per SeriesDataMember value.</summary>
        Public ReadOnly Property Series As SeriesCollection
            Get
                Bind()
                Return _series
            End Get
        End Property

        Private Sub DataChanged(sender As Object, e As ListChangedEventArgs)
            _dirty = True
            Invalidate()
        End Sub

        Public Sub RefreshData()
            _dirty = True
            Invalidate()
        End Sub

        Private Shared Function ListOf(ds As Object) As IList
            If TypeOf ds Is BindingSource Then Return DirectCast(ds, BindingSource).List
            If TypeOf ds Is DataTable Then Return DirectCast(ds, DataTable).DefaultView
            If TypeOf ds Is DataView Then Return DirectCast(ds, DataView)
            If TypeOf ds Is DataSet AndAlso DirectCast(ds, DataSet).Tables.Count > 0 Then Return DirectCast(ds, DataSet).Tables(0).DefaultView
            Return TryCast(ds, IList)
        End Function

        Private Shared Function Field(row As Object, name As String) As Object
            If String.IsNullOrEmpty(name) Then Return Nothing
            Dim rv = TryCast(row, DataRowView)
            If rv IsNot Nothing Then
                Return If(rv.Row.Table.Columns.Contains(name), rv(name), Nothing)
            End If
            Dim p = TypeDescriptor.GetProperties(row)(name)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        ''' <summary>The column a value comes from: the first value member, or the column in "SUM([col])".</summary>
        Private Shared Function ValueMember(s As SeriesBase) As String
            If s.ValueDataMembers.Count > 0 Then Return s.ValueDataMembers(0)
            ' Only the column name inside the brackets is used. The function name before it has no
            ' effect, because Compute always adds up the values.
            Dim m = System.Text.RegularExpressions.Regex.Match(If(s.SummaryFunction, ""), "\[([^\]]+)\]")
            Return If(m.Success, m.Groups(1).Value, "")
        End Function

        ''' <summary>Makes the template series from the data (when it changed) and works out every series' points.</summary>
        Private Sub Bind()
            Dim rows = ListOf(_dataSource)
            If _dirty Then
                _dirty = False
                Dim old = _auto.ToList()
                For Each s In old
                    _series.Remove(s)
                Next
                _auto.Clear()
                If rows IsNot Nothing AndAlso _seriesDataMember <> "" AndAlso SeriesTemplate.ArgumentDataMember <> "" Then
                    Dim groups As New Dictionary(Of String, List(Of Object))
                    For Each r In rows
                        Dim key = Convert.ToString(Field(r, _seriesDataMember))
                        If Not groups.ContainsKey(key) Then groups(key) = New List(Of Object)
                        groups(key).Add(r)
                    Next
                    Dim keys = groups.Keys.ToList()
                    If SeriesSorting <> SortingMode.None Then keys.Sort()
                    If SeriesSorting = SortingMode.Descending Then keys.Reverse()
                    For Each k In keys
                        Dim s As New Series With {.Name = k, .ArgumentDataMember = SeriesTemplate.ArgumentDataMember,
                            .ArgumentScaleType = SeriesTemplate.ArgumentScaleType, .Label = SeriesTemplate.Label,
                            .PointOptions = SeriesTemplate.PointOptions, .SummaryFunction = SeriesTemplate.SummaryFunction, .View = SeriesTemplate.View}
                        s.ValueDataMembers.AddRange(SeriesTemplate.ValueDataMembers)
                        Dim prev = old.FirstOrDefault(Function(o) o.Name = k)
                        If prev IsNot Nothing Then
                            s.SeriesPointsSorting = prev.SeriesPointsSorting
                            s.SeriesPointsSortingKey = prev.SeriesPointsSortingKey
                        End If
                        s.Rows = groups(k)
                        _auto.Add(s)
                        _series.Add(s)
                    Next
                End If
            End If
            For Each s In _series
                If _auto.Contains(s) Then
                    Compute(s, s.Rows)
                Else
                    Dim src = ListOf(If(s.DataSource, _dataSource))
                    If src IsNot Nothing AndAlso s.ArgumentDataMember <> "" Then Compute(s, src.Cast(Of Object)())
                End If
            Next
        End Sub

        Private Shared Sub Compute(s As Series, rows As IEnumerable(Of Object))
            s.Points.Clear()
            Dim vm = ValueMember(s)
            Dim sums As New Dictionary(Of Object, Double)
            Dim order As New List(Of Object)
            For Each r In rows
                Dim skip = False
                For Each f In s.DataFilters
                    If Convert.ToString(Field(r, f.ColumnName)) <> Convert.ToString(f.Value) Then skip = True
                Next
                If skip Then Continue For
                Dim arg = Field(r, s.ArgumentDataMember)
                If arg Is Nothing OrElse TypeOf arg Is DBNull Then Continue For
                If s.ArgumentScaleType = ScaleType.DateTime AndAlso TypeOf arg Is Date Then arg = DirectCast(arg, Date).Date
                Dim v = Field(r, vm)
                Dim d As Double = 0
                If v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then Double.TryParse(Convert.ToString(v), d)
                If Not sums.ContainsKey(arg) Then
                    sums(arg) = 0
                    order.Add(arg)
                End If
                ' Rows that share an argument are always summed, whatever aggregate
                ' SummaryFunction names, whereas DevExpress applies the named summary such as
                ' AVERAGE or COUNT. For example, values 2 and 3 on one date become a single point
                ' of 5 here.
                sums(arg) += d
            Next
            If s.ArgumentScaleType = ScaleType.DateTime Then
                order = order.OrderBy(Function(a) a).ToList()
            End If
            For Each a In order
                s.Points.Add(New KeyValuePair(Of Object, Double)(a, sums(a)))
            Next
            If s.SeriesPointsSorting <> SortingMode.None Then
                Dim sorted = If(s.SeriesPointsSortingKey = SeriesPointKey.Value_1,
                    s.Points.OrderBy(Function(p) p.Value).ToList(), s.Points.OrderBy(Function(p) Convert.ToString(p.Key)).ToList())
                If s.SeriesPointsSorting = SortingMode.Descending Then sorted.Reverse()
                s.Points.Clear()
                s.Points.AddRange(sorted)
            End If
        End Sub

        Friend Shared Function ColorsOf(name As String) As Color()
            Select Case If(name, "")
                Case "Grayscale" : Return {Color.DimGray, Color.Gray, Color.DarkGray, Color.Silver, Color.Gainsboro}
                Case Else : Return {Color.SteelBlue, Color.IndianRed, Color.OliveDrab, Color.Goldenrod, Color.MediumPurple, Color.Teal, Color.Chocolate}
            End Select
        End Function

        Private Function ArgText(s As Series, a As Object) As String
            If TypeOf a Is Date Then
                Dim d = DirectCast(a, Date)
                Return If(s.PointOptions.ArgumentDateTimeOptions.Format = DateTimeFormat.MonthAndYear, d.ToString("MMM yyyy"), d.ToShortDateString())
            End If
            Return Convert.ToString(a)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            DrawTo(e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>Draws titles, axes, bars or lines and the legend into <paramref name="bounds"/>.</summary>
        Friend Sub DrawTo(g As Graphics, bounds As Rectangle) Implements IDrawable.DrawTo
            Bind()
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim font = Me.Font
            Dim colors = ColorsOf(PaletteName)
            Dim area = bounds
            For Each t In Titles
                Using tf As New Font(font.FontFamily, font.Size + 4, FontStyle.Bold)
                    Dim h = CInt(g.MeasureString(t.Text, tf).Height) + 4
                    Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                        g.DrawString(t.Text, tf, Brushes.Black, New RectangleF(area.X, area.Y, area.Width, h), sf)
                    End Using
                    area = New Rectangle(area.X, area.Y + h, area.Width, area.Height - h)
                End Using
            Next
            Dim visible = _series.Where(Function(x) x.Points.Count > 0).ToList()
            ' Legend: one line of coloured boxes and names, at the bottom or the top.
            Dim legH = CInt(font.GetHeight(g)) + 8
            Dim legY = If(Legend.AlignmentVertical = LegendAlignmentVertical.Bottom, area.Bottom - legH, area.Y)
            Dim lx = area.X + 10
            For i = 0 To _series.Count - 1
                Dim s = _series(i)
                Dim txt = If(s.LegendText <> "", s.LegendText, s.Name)
                Using b As New SolidBrush(colors(i Mod colors.Length))
                    g.FillRectangle(b, lx, legY + 4, 10, 10)
                End Using
                g.DrawString(txt, font, Brushes.Black, lx + 14, legY + 2)
                lx += 24 + CInt(g.MeasureString(txt, font).Width)
            Next
            If _series.Count > 0 Then
                area = If(Legend.AlignmentVertical = LegendAlignmentVertical.Bottom,
                          New Rectangle(area.X, area.Y, area.Width, area.Height - legH),
                          New Rectangle(area.X, area.Y + legH, area.Width, area.Height - legH))
            End If
            If visible.Count = 0 Then Return

            Dim args As New List(Of Object)
            For Each s In visible
                For Each p In s.Points
                    If Not args.Contains(p.Key) Then args.Add(p.Key)
                Next
            Next
            If args.All(Function(a) TypeOf a Is Date) Then args = args.OrderBy(Function(a) a).ToList()
            Dim stacked = visible.Any(Function(x) TypeOf x.View Is StackedBarSeriesView)
            Dim maxV As Double = 0, minV As Double = 0
            For Each a In args
                Dim pos As Double = 0, neg As Double = 0
                For Each s In visible
                    For Each p In s.Points.Where(Function(q) Object.Equals(q.Key, a))
                        If stacked Then
                            If p.Value >= 0 Then pos += p.Value Else neg += p.Value
                        Else
                            maxV = Math.Max(maxV, p.Value)
                            minV = Math.Min(minV, p.Value)
                        End If
                    Next
                Next
                maxV = Math.Max(maxV, pos)
                minV = Math.Min(minV, neg)
            Next
            If maxV = minV Then maxV = minV + 1
            Dim yAxis = Diagram.AxisY
            Dim yLabelW = CInt(g.MeasureString(yAxis.NumericOptions.FormatValue(maxV), font).Width) + 8
            Dim xLabelH = CInt(font.GetHeight(g)) + 6
            Dim plot = New Rectangle(area.X + yLabelW, area.Y + 8, Math.Max(area.Width - yLabelW - 12, 10), Math.Max(area.Height - xLabelH - 12, 10))
            Dim yOf = Function(v As Double) CSng(plot.Bottom - (v - minV) / (maxV - minV) * plot.Height)
            ' Grid and value labels.
            For i = 0 To 5
                Dim v = minV + (maxV - minV) * i / 5
                Dim yy = yOf(v)
                g.DrawLine(Pens.Gainsboro, plot.Left, yy, plot.Right, yy)
                If yAxis.Label.Visible Then
                    Dim t = yAxis.NumericOptions.FormatValue(v)
                    g.DrawString(t, font, Brushes.Black, plot.Left - g.MeasureString(t, font).Width - 2, yy - font.GetHeight(g) / 2)
                End If
            Next
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, yOf(0), plot.Right, yOf(0))
            Dim slot = CSng(plot.Width / args.Count)
            Dim labelEvery = Math.Max(1, CInt(Math.Ceiling(args.Count * 60.0 / Math.Max(plot.Width, 1))))
            For i = 0 To args.Count - 1 Step labelEvery
                Dim t = ArgText(visible(0), args(i))
                g.DrawString(t, font, Brushes.Black, plot.Left + slot * i + slot / 2 - g.MeasureString(t, font).Width / 2, plot.Bottom + 3)
            Next
            ' Series.
            Dim bars = visible.Where(Function(x) Not TypeOf x.View Is LineSeriesView AndAlso Not TypeOf x.View Is Line3DSeriesView).ToList()
            Dim baseTop As New Dictionary(Of Integer, Double)
            Dim baseBottom As New Dictionary(Of Integer, Double)
            For si = 0 To visible.Count - 1
                Dim s = visible(si)
                Dim color = colors(_series.IndexOf(s) Mod colors.Length)
                Dim pts As New List(Of PointF)
                For ai = 0 To args.Count - 1
                    Dim a = args(ai)
                    Dim hit = s.Points.Where(Function(q) Object.Equals(q.Key, a)).ToList()
                    If hit.Count = 0 Then Continue For
                    Dim v = hit(0).Value
                    If bars.Contains(s) Then
                        Dim x0 As Single, w As Single, y0 As Double, y1 As Double
                        If stacked Then
                            w = slot * 0.6F
                            x0 = plot.Left + slot * ai + (slot - w) / 2
                            Dim dict = If(v >= 0, baseTop, baseBottom)
                            If Not dict.ContainsKey(ai) Then dict(ai) = 0
                            y0 = dict(ai)
                            y1 = y0 + v
                            dict(ai) = y1
                        Else
                            w = slot * 0.8F / bars.Count
                            x0 = plot.Left + slot * ai + slot * 0.1F + w * bars.IndexOf(s)
                            y0 = 0
                            y1 = v
                        End If
                        Dim top = Math.Min(yOf(y0), yOf(y1))
                        Dim hgt = Math.Abs(yOf(y0) - yOf(y1))
                        Using b As New SolidBrush(color)
                            g.FillRectangle(b, x0, top, Math.Max(w, 1), Math.Max(hgt, 1))
                        End Using
                        If s.Label.Visible Then
                            Dim t = s.PointOptions.ValueNumericOptions.FormatValue(v)
                            g.DrawString(t, font, Brushes.Black, x0, top - font.GetHeight(g))
                        End If
                    Else
                        pts.Add(New PointF(plot.Left + slot * ai + slot / 2, yOf(v)))
                    End If
                Next
                If pts.Count > 0 Then
                    Dim lv = TryCast(s.View, LineSeriesView)
                    Using p As New Pen(color, If(lv Is Nothing, 2, lv.LineStyle.Thickness))
                        If pts.Count > 1 Then g.DrawLines(p, pts.ToArray())
                    End Using
                    If lv Is Nothing OrElse lv.LineMarkerOptions.Visible Then
                        Using b As New SolidBrush(color)
                            For Each pt In pts
                                g.FillEllipse(b, pt.X - 3, pt.Y - 3, 6, 6)
                            Next
                        End Using
                    End If
                End If
            Next
        End Sub

        Private Function ChartDocument(asPicture As Boolean) As PrintDoc
            Dim doc As New PrintDoc()
            Dim size = PageSizes.SizeOf(Printing.PaperKind.A4)
            Dim page As New DocPage With {.Width = size.Height, .Height = size.Width}
            doc.Pages.Add(page)
            If asPicture Then
                Dim w = page.Width - 100
                Dim h = page.Height - 100
                Dim bmp As New Bitmap(CInt(w * 2), CInt(h * 2))
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    DrawTo(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                page.Items.Add(New DocItem With {.Kind = DocItemKind.Picture, .Image = bmp, .Bounds = New RectangleF(50, 50, w, h)})
            Else
                Bind()
                Dim y As Single = 0
                Dim add = Sub(a As String, b As String, c As String)
                              page.Items.Add(New DocItem With {.Kind = DocItemKind.Text, .Text = a, .Bounds = New RectangleF(0, y, 100, 20)})
                              page.Items.Add(New DocItem With {.Kind = DocItemKind.Text, .Text = b, .Bounds = New RectangleF(100, y, 100, 20)})
                              page.Items.Add(New DocItem With {.Kind = DocItemKind.Text, .Text = c, .Bounds = New RectangleF(200, y, 100, 20)})
                              y += 20
                          End Sub
                For Each s In _series
                    For Each p In s.Points
                        add(If(s.LegendText <> "", s.LegendText, s.Name), ArgText(s, p.Key), p.Value.ToString())
                    Next
                Next
            End If
            Return doc
        End Function

        Public Sub ExportToPdf(path As String)
            PdfExport.Write(ChartDocument(True), path)
        End Sub

        ''' <summary>
        ''' This writes a table with one row per point (series name, argument text, value) rather
        ''' than a picture of the chart as DevExpress's XLS export does.
        ''' </summary>
        Public Sub ExportToXls(path As String)
            XlsExport.Write(ChartDocument(False), path, False)
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing, so each property set takes effect at once instead of
        ''' being held until EndInit as in DevExpress.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
