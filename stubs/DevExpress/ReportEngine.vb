' Stand-in for the DevExpress suite (reports: the renderer that fills the bands from the data and lays out pages).
Imports System.Drawing
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>
    ''' Lays a report out on pages: margins and page header/footer on each page, the report header once,
    ''' group headers when a group value changes, the detail band once per data row and detail reports
    ''' below it. Pages are in 1/100 inch.
    ''' </summary>
    Friend Class ReportRenderer
        Private ReadOnly _r As XtraReport
        Private ReadOnly _doc As New PrintDoc()
        Private _page As DocPage
        Private ReadOnly _k As Single
        Private ReadOnly _pageW As Single
        Private ReadOnly _pageH As Single
        Private ReadOnly _left As Single
        Private ReadOnly _top As Single
        Private ReadOnly _marginBottom As Single
        Private _y As Single
        Private _pageEmpty As Boolean
        Private _breakPending As Boolean
        Private ReadOnly _cancelled As New HashSet(Of XRControl)

        Public Sub New(r As XtraReport)
            _r = r
            _k = 100.0F / If(r.Dpi > 0, r.Dpi, 100.0F)
            _pageW = r.PageWidth * _k
            _pageH = r.PageHeight * _k
            _left = r.Margins.Left * _k
            _top = r.Margins.Top * _k
            _marginBottom = r.Margins.Bottom * _k
        End Sub

        Private Function BandOf(Of T As Band)() As T
            Return _r.Bands.OfType(Of T)().FirstOrDefault()
        End Function

        Private ReadOnly Property ContentBottom As Single
            Get
                Dim pf = BandOf(Of PageFooterBand)()
                Return _pageH - _marginBottom - If(pf IsNot Nothing AndAlso pf.Visible, pf.H * _k, 0)
            End Get
        End Property

        Public Function Render() As PrintDoc
            PrepareData(_r, Nothing)
            NewPage()
            For Each b In _r.Bands.OfType(Of ReportHeaderBand)()
                RenderBand(b)
            Next
            ' No group footer or report footer bands are printed after the body in this stub.
            ' DevExpress prints each group footer when its group ends and the report footer after
            ' the last row.
            RenderBody(_r)
            EndPage()
            Return _doc
        End Function

#Region "Pages"
        Private Sub NewPage()
            _page = New DocPage With {.Width = _pageW, .Height = _pageH}
            _doc.Pages.Add(_page)
            Dim tm = BandOf(Of TopMarginBand)()
            If tm IsNot Nothing Then RenderAt(tm, 0)
            _y = _top
            Dim ph = BandOf(Of PageHeaderBand)()
            If ph IsNot Nothing AndAlso ph.Visible Then _y += RenderAt(ph, _y)
            _pageEmpty = True
        End Sub

        Private Sub EndPage()
            Dim pf = BandOf(Of PageFooterBand)()
            If pf IsNot Nothing AndAlso pf.Visible Then RenderAt(pf, ContentBottom)
            Dim bm = BandOf(Of BottomMarginBand)()
            If bm IsNot Nothing Then RenderAt(bm, _pageH - _marginBottom)
        End Sub
#End Region

#Region "Data"
        Private Sub RenderBody(owner As XtraReportBase)
            Dim detail = owner.Bands.OfType(Of DetailBand)().FirstOrDefault()
            Dim groups = owner.Bands.OfType(Of GroupHeaderBand)().ToList()
            Dim subs = owner.Bands.OfType(Of DetailReportBand)().OrderBy(Function(d) d.Level).ToList()
            Dim hasData = owner.DataSource IsNot Nothing OrElse (TypeOf owner Is DetailReportBand AndAlso Not String.IsNullOrEmpty(owner.DataMember))
            If Not hasData Then
                ' Without a data source the detail band prints once.
                owner.RowIndex = -1
                If detail IsNot Nothing Then RenderBand(detail)
                For Each d In subs
                    PrepareData(d, owner)
                    RenderBody(d)
                Next
                Return
            End If
            Dim prevKeys As String() = Nothing
            For i = 0 To owner.Rows.Count - 1
                owner.RowIndex = i
                Dim row = owner.Rows(i)
                Dim keys = groups.Select(Function(g) GroupKey(row, g)).ToArray()
                For gi = 0 To groups.Count - 1
                    If prevKeys Is Nothing OrElse keys(gi) <> prevKeys(gi) Then
                        For gj = gi To groups.Count - 1
                            RenderBand(groups(gj))
                        Next
                        Exit For
                    End If
                Next
                prevKeys = keys
                If detail IsNot Nothing Then RenderBand(detail)
                For Each d In subs
                    PrepareData(d, owner)
                    RenderBody(d)
                Next
            Next
        End Sub

        Private Shared Function GroupKey(row As DataRowView, g As GroupHeaderBand) As String
            Return String.Join(ChrW(1), g.GroupFields.Select(Function(f) If(row.Row.Table.Columns.Contains(f.FieldName), Convert.ToString(row(f.FieldName)), "")))
        End Function

        ''' <summary>Resolves, fills, filters and sorts the rows of a report or detail report.</summary>
        Private Sub PrepareData(owner As XtraReportBase, master As XtraReportBase)
            owner.Rows = New List(Of DataRowView)
            owner.RowIndex = -1
            Dim ds = owner.DataSource
            Dim member = If(owner.DataMember, "")
            Dim table As DataTable = Nothing
            Dim relationRows As DataView = Nothing
            If ds Is Nothing AndAlso master IsNot Nothing Then
                ' A detail report without its own source reads the master's: a relation of the master table or another table.
                Dim masterRow = TryCast(master.GetCurrentRow(), DataRowView)
                If masterRow IsNot Nothing Then
                    Dim relName = member.Substring(member.LastIndexOf("."c) + 1)
                    If masterRow.Row.Table.ChildRelations.Contains(relName) Then
                        relationRows = masterRow.CreateChildView(relName)
                        table = relationRows.Table
                    ElseIf masterRow.Row.Table.DataSet IsNot Nothing AndAlso masterRow.Row.Table.DataSet.Tables.Contains(relName) Then
                        table = masterRow.Row.Table.DataSet.Tables(relName)
                    End If
                End If
            Else
                table = ResolveTable(ds, member)
            End If
            If table Is Nothing Then Return
            If table.Rows.Count = 0 AndAlso owner.DataAdapter IsNot Nothing Then FillFromAdapter(owner.DataAdapter, table)
            ' The stub adds each calculated field to the source DataTable as a Decimal expression
            ' column, and skips any field whose expression the DataView syntax rejects. DevExpress
            ' evaluates calculated fields in its own engine with their FieldType, without adding
            ' columns to the data source.
            If owner Is _r Then AddCalculatedFields(table)

            ' Only ?Parameter references are rewritten here. The rest of the criteria goes to the
            ' DataView filter syntax unchanged, and a filter that the DataView rejects shows every
            ' row. DevExpress parses its own criteria language.
            Dim filter = ToRowFilter(owner.FilterString)
            Dim sort = SortOf(owner)
            Dim view As DataView
            Try
                view = New DataView(table, filter, sort, DataViewRowState.CurrentRows)
            Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException OrElse TypeOf ex Is IndexOutOfRangeException
                view = New DataView(table)
            End Try
            If relationRows IsNot Nothing Then
                Dim ids As New HashSet(Of DataRow)(relationRows.Cast(Of DataRowView)().Select(Function(r) r.Row))
                owner.Rows = view.Cast(Of DataRowView)().Where(Function(r) ids.Contains(r.Row)).ToList()
            Else
                owner.Rows = view.Cast(Of DataRowView)().ToList()
            End If
            If owner.Rows.Count > 0 Then owner.RowIndex = 0
        End Sub

        Friend Shared Function ResolveTable(ds As Object, member As String) As DataTable
            If TypeOf ds Is Windows.Forms.BindingSource Then
                Dim v = TryCast(DirectCast(ds, Windows.Forms.BindingSource).List, DataView)
                Return If(v Is Nothing, Nothing, v.Table)
            End If
            If TypeOf ds Is DataView Then Return DirectCast(ds, DataView).Table
            If TypeOf ds Is DataTable Then Return DirectCast(ds, DataTable)
            If TypeOf ds Is DataSet Then
                Dim tableSet = DirectCast(ds, DataSet)
                Dim name = If(member.Contains("."), member.Substring(0, member.IndexOf("."c)), member)
                If name = "" Then Return If(tableSet.Tables.Count > 0, tableSet.Tables(0), Nothing)
                Return If(tableSet.Tables.Contains(name), tableSet.Tables(name), Nothing)
            End If
            Return Nothing
        End Function

        ''' <summary>Calls the table adapter's Fill(table), as the report does when its table is empty.</summary>
        Friend Shared Sub FillFromAdapter(adapter As Object, table As DataTable)
            For Each m In adapter.GetType().GetMethods()
                If m.Name <> "Fill" Then Continue For
                Dim ps = m.GetParameters()
                If ps.Length = 1 AndAlso ps(0).ParameterType.IsAssignableFrom(table.GetType()) Then
                    Try
                        m.Invoke(adapter, New Object() {table})
                    Catch ex As Reflection.TargetInvocationException When ex.InnerException IsNot Nothing
                        Throw ex.InnerException
                    End Try
                    Return
                End If
            Next
        End Sub

        Private Sub AddCalculatedFields(table As DataTable)
            For Each cf In _r.CalculatedFields
                If String.IsNullOrEmpty(cf.Name) OrElse table.Columns.Contains(cf.Name) Then Continue For
                Try
                    table.Columns.Add(cf.Name, GetType(Decimal), ToRowFilter(cf.Expression))
                Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException
                End Try
            Next
        End Sub

        Private Shared Function SortOf(owner As XtraReportBase) As String
            Dim parts As New List(Of String)
            Dim fields = owner.Bands.OfType(Of GroupHeaderBand)().SelectMany(Function(g) g.GroupFields).
                Concat(owner.Bands.OfType(Of DetailBand)().SelectMany(Function(d) d.SortFields))
            For Each f In fields
                If f.SortOrder = XRColumnSortOrder.None Then Continue For
                parts.Add("[" & f.FieldName & "]" & If(f.SortOrder = XRColumnSortOrder.Descending, " DESC", " ASC"))
            Next
            Return String.Join(", ", parts)
        End Function

        ''' <summary>Turns a criteria string with ?Parameter references into a DataView row filter.</summary>
        Private Function ToRowFilter(criteria As String) As String
            If String.IsNullOrEmpty(criteria) Then Return ""
            Return Regex.Replace(criteria, "\?(\w+)",
                Function(m)
                    Dim p = _r.Parameters(m.Groups(1).Value)
                    Return Literal(If(p Is Nothing, Nothing, p.Value))
                End Function)
        End Function

        Private Shared Function Literal(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return "NULL"
            If TypeOf v Is Date Then Return "#" & DirectCast(v, Date).ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#"
            If TypeOf v Is String Then Return "'" & DirectCast(v, String).Replace("'", "''") & "'"
            If TypeOf v Is Boolean Then Return If(DirectCast(v, Boolean), "True", "False")
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function
#End Region

#Region "Bands and controls"
        ''' <summary>Prints a band at the running position, starting a new page when it does not fit.</summary>
        Private Sub RenderBand(b As Band)
            If Not b.Visible Then Return
            Dim h = b.H * _k
            If _breakPending OrElse (Not _pageEmpty AndAlso _y + h > ContentBottom) Then
                _breakPending = False
                EndPage()
                NewPage()
            End If
            _y += RenderAt(b, _y)
            _pageEmpty = False
            ' The stub breaks the page only after the whole band that contains the XRPageBreak.
            ' DevExpress breaks at the page break control's position inside the band.
            If HasPageBreak(b) Then _breakPending = True
        End Sub

        Private Shared Function HasPageBreak(c As XRControl) As Boolean
            For Each ch In c.Controls
                If TypeOf ch Is XRPageBreak OrElse HasPageBreak(ch) Then Return True
            Next
            Return False
        End Function

        ''' <summary>Binds, raises BeforePrint and draws a band at <paramref name="y"/>; returns the height used.</summary>
        Private Function RenderAt(b As Band, y As Single) As Single
            _cancelled.Clear()
            ApplyBindings(b)
            RaiseBeforePrint(b)
            If _cancelled.Contains(b) Then Return 0
            Dim bottom = Emit(b, _left, y)
            Return Math.Max(b.H * _k, bottom - y)
        End Function

        Private Shared Function Children(c As XRControl) As IEnumerable(Of XRControl)
            If TypeOf c Is XRTable Then Return DirectCast(c, XRTable).Rows.Cast(Of XRControl)()
            If TypeOf c Is XRTableRow Then Return DirectCast(c, XRTableRow).Cells.Cast(Of XRControl)()
            Return c.Controls
        End Function

        Private Sub ApplyBindings(c As XRControl)
            For Each bnd In c.DataBindings
                If Not String.Equals(bnd.PropertyName, "Text", StringComparison.OrdinalIgnoreCase) Then Continue For
                c.Text = FormatValue(FieldValue(c.Report, bnd.DataMember), bnd.FormatString)
            Next
            For Each ch In Children(c)
                ApplyBindings(ch)
            Next
        End Sub

        Private Sub RaiseBeforePrint(c As XRControl)
            If Not c.OnBeforePrint() Then
                _cancelled.Add(c)
                Return
            End If
            For Each ch In Children(c)
                RaiseBeforePrint(ch)
            Next
        End Sub

        ''' <summary>A bound field's value from the current row of the owning report or of a report above it.</summary>
        Private Shared Function FieldValue(owner As XtraReportBase, member As String) As Object
            If String.IsNullOrEmpty(member) Then Return Nothing
            Dim field = member.Substring(member.LastIndexOf("."c) + 1)
            While owner IsNot Nothing
                Dim row = TryCast(owner.GetCurrentRow(), DataRowView)
                If row IsNot Nothing AndAlso row.Row.Table.Columns.Contains(field) Then Return row(field)
                owner = If(owner.Parent Is Nothing, Nothing, owner.Parent.Report)
            End While
            Return Nothing
        End Function

        Private Shared Function FormatValue(v As Object, fmt As String) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If String.IsNullOrEmpty(fmt) Then Return Convert.ToString(v)
            Try
                If fmt.Contains("{0") Then Return String.Format(fmt, v)
                If TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(fmt, Nothing)
            Catch ex As FormatException
            End Try
            Return Convert.ToString(v)
        End Function

        ''' <summary>Adds the items of a control's children placed at (ox, oy); returns the lowest bottom.</summary>
        Private Function Emit(parent As XRControl, ox As Single, oy As Single) As Single
            Dim bottom = oy
            For Each c In parent.Controls
                If Not c.Visible OrElse _cancelled.Contains(c) Then Continue For
                Dim r As New RectangleF(ox + c.X * _k, oy + c.Y * _k, c.W * _k, c.H * _k)
                bottom = Math.Max(bottom, EmitControl(c, r))
            Next
            Return bottom
        End Function

        Private Function EmitControl(c As XRControl, r As RectangleF) As Single
            Dim special = c.RenderContent(r, _k, _page.Items)
            If special >= 0 Then Return r.Top + special
            If TypeOf c Is XRPageBreak Then Return r.Top
            If TypeOf c Is XRLine Then
                Dim mid = r.Top + r.Height / 2
                _page.Items.Add(New DocItem With {.Kind = DocItemKind.Line, .ForeColor = c.ForeColor, .BorderWidth = 1,
                    .Bounds = RectangleF.FromLTRB(r.Left, mid, r.Right, mid)})
                Return r.Bottom
            End If
            If TypeOf c Is XRTable Then
                Dim rows = DirectCast(c, XRTable).Rows.Where(Function(x) x.Visible).ToList()
                Dim totalW = Math.Max(rows.Sum(Function(x) x.Weight), 0.0001)
                Dim y = r.Top
                For Each row In rows
                    Dim rh = CSng(r.Height * row.Weight / totalW)
                    Dim cells = row.Cells.ToList()
                    Dim cw = Math.Max(cells.Sum(Function(x) x.Weight), 0.0001)
                    Dim x0 = r.Left
                    For Each cell In cells
                        Dim w = CSng(r.Width * cell.Weight / cw)
                        If cell.Visible AndAlso Not _cancelled.Contains(cell) AndAlso Not _cancelled.Contains(row) Then
                            EmitText(cell, New RectangleF(x0, y, w, rh))
                        End If
                        x0 += w
                    Next
                    y += rh
                Next
                Return r.Bottom
            End If
            If TypeOf c Is XRPanel Then
                EmitBox(c, r)
                Return Math.Max(r.Bottom, Emit(c, r.Left, r.Top))
            End If
            ' Text is drawn word-wrapped inside the control's fixed rectangle, so a band never
            ' grows to fit longer text. DevExpress labels grow by default through CanGrow.
            EmitText(c, r)
            Return r.Bottom
        End Function

        Private Function StyleOf(c As XRControl) As XRControlStyle
            If String.IsNullOrEmpty(c.StyleName) Then Return Nothing
            Return _r.StyleSheet.FirstOrDefault(Function(s) s.Name = c.StyleName)
        End Function

        Private Sub EmitBox(c As XRControl, r As RectangleF)
            Dim st = StyleOf(c)
            Dim borders = If(Not c.BordersSet AndAlso st IsNot Nothing, st.Borders, c.Borders)
            Dim back = If(c.BackSet.IsEmpty AndAlso st IsNot Nothing AndAlso Not st.BackColor.IsEmpty, st.BackColor, c.BackColor)
            If borders = BorderSide.None AndAlso back.A = 0 Then Return
            _page.Items.Add(New DocItem With {.Kind = DocItemKind.Box, .Bounds = r, .Borders = borders, .BackColor = back,
                .BorderColor = c.BorderColor, .BorderWidth = c.BorderWidth})
        End Sub

        Private Sub EmitText(c As XRControl, r As RectangleF)
            EmitBox(c, r)
            Dim st = StyleOf(c)
            Dim font = If(c.FontSet Is Nothing AndAlso st IsNot Nothing AndAlso st.Font IsNot Nothing, st.Font, c.Font)
            Dim fore = If(c.ForeSet.IsEmpty AndAlso st IsNot Nothing AndAlso Not st.ForeColor.IsEmpty, st.ForeColor, c.ForeColor)
            Dim pk = 100.0F / If(c.Padding.Dpi > 0, c.Padding.Dpi, If(_r.Dpi > 0, _r.Dpi, 100.0F))
            Dim inner = RectangleF.FromLTRB(r.Left + c.Padding.Left * pk, r.Top + c.Padding.Top * pk,
                                            r.Right - c.Padding.Right * pk, r.Bottom - c.Padding.Bottom * pk)
            Dim it As New DocItem With {.Kind = DocItemKind.Text, .Bounds = inner, .Font = font, .ForeColor = fore, .WordWrap = True}
            Dim a = c.TextAlignment
            it.HAlign = If(a = TextAlignment.TopCenter OrElse a = TextAlignment.MiddleCenter, StringAlignment.Center,
                        If(a = TextAlignment.TopRight OrElse a = TextAlignment.MiddleRight, StringAlignment.Far, StringAlignment.Near))
            it.VAlign = If(a >= TextAlignment.MiddleLeft, StringAlignment.Center, StringAlignment.Near)
            If TypeOf c Is XRPageInfo Then
                Dim pi = DirectCast(c, XRPageInfo)
                it.PageInfo = pi.PageInfo
                it.Format = pi.Format
            Else
                it.Text = If(c.Text, "")
            End If
            _page.Items.Add(it)
        End Sub
#End Region
    End Class

End Namespace
