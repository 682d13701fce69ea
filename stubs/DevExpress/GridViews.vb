' Stand-in for the DevExpress suite (XtraGrid views: BaseView, ColumnView, GridView and their event arguments).
' A view reads its rows from the GridControl's DataSource, filters and sorts them itself and shows them in the
' DataGridView the GridControl hosts (virtual mode: the view supplies every cell and takes back every edit).
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowFilterPanelMode
    [Default]
        ShowAlways
        Never
    End Enum

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer

        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object

        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
    End Class

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public Property RowHandle As Integer = XtraGrid.GridControl.InvalidRowHandle
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property Row As Object
        Public Property Value As Object

        Public Sub New(column As GridColumn, listSourceRowIndex As Integer, row As Object, value As Object, isGetData As Boolean)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Row = row
            Me.Value = value
            Me.IsGetData = isGetData
        End Sub
    End Class


    Public Class CustomColumnSortEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex1 As Integer
        Public ReadOnly Property ListSourceRowIndex2 As Integer
        Public Property Result As Integer
        Public Property Handled As Boolean
    End Class

    Public Class RowAllowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Property Allow As Boolean = True

        Public Sub New(rowHandle As Integer, allow As Boolean)
            Me.RowHandle = rowHandle
            Me.Allow = allow
        End Sub
    End Class

    ''' <summary>The base of the grid's views.</summary>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl
        Protected UpdateLock As Integer

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ViewCaption As String = ""
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
                If _grid IsNot Nothing AndAlso _grid.MainView Is Nothing Then _grid.MainView = Me
            End Set
        End Property

        Public ReadOnly Property IsFocusedView As Boolean
            Get
                Return _grid IsNot Nothing AndAlso _grid.MainView Is Me AndAlso _grid.ContainsFocus
            End Get
        End Property

        Public Sub Focus()
            If _grid IsNot Nothing Then _grid.Inner.Focus()
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            UpdateLock += 1
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            UpdateLock = Math.Max(0, UpdateLock - 1)
            If UpdateLock = 0 Then RefreshData()
        End Sub

        Public Sub BeginUpdate()
            UpdateLock += 1
        End Sub

        Public Sub EndUpdate()
            UpdateLock = Math.Max(0, UpdateLock - 1)
            If UpdateLock = 0 Then RefreshData()
        End Sub

        Public Sub BeginDataUpdate()
            BeginUpdate()
        End Sub

        Public Sub EndDataUpdate()
            EndUpdate()
        End Sub

        Public MustOverride Sub RefreshData()

        Public Overridable Sub PopulateColumns()
        End Sub

        ''' <summary>Called by the GridControl when its data source or main view changes.</summary>
        Friend MustOverride Sub Attach()
    End Class

    ''' <summary>Holds the rows a view shows: the source list, its fields, and the source indexes after filter and sort.</summary>
    Friend Class ViewData
        Friend List As IList
        Friend Props As PropertyDescriptorCollection
        Friend Rows As New List(Of Integer)
        Private _bindingList As IBindingList

        Friend Event ListChanged As EventHandler

        Friend Sub Bind(list As IList)
            If _bindingList IsNot Nothing Then RemoveHandler _bindingList.ListChanged, AddressOf OnListChanged
            Me.List = list
            _bindingList = TryCast(list, IBindingList)
            If _bindingList IsNot Nothing Then AddHandler _bindingList.ListChanged, AddressOf OnListChanged
            Props = If(list Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(list))
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType = ListChangedType.PropertyDescriptorDeleted OrElse
               e.ListChangedType = ListChangedType.PropertyDescriptorChanged OrElse e.ListChangedType = ListChangedType.Reset Then
                Props = ListBindingHelper.GetListItemProperties(List)
            End If
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Friend Function FindProperty(name As String) As PropertyDescriptor
            If Props Is Nothing OrElse String.IsNullOrEmpty(name) Then Return Nothing
            Return Props.Find(name, True)
        End Function

        Friend ReadOnly Property SourceCount As Integer
            Get
                Return If(List Is Nothing, 0, List.Count)
            End Get
        End Property
    End Class

    ''' <summary>A view with columns over the rows of the data source.</summary>
    Public MustInherit Class ColumnView
        Inherits BaseView

        Friend ReadOnly Data As New ViewData()
        Private _focused As Integer = XtraGrid.GridControl.InvalidRowHandle
        Private ReadOnly _selected As New List(Of Integer)
        Private _filter As String = ""
        Private _filterEnabled As Boolean = True
        Private _inEvent As Boolean
        Private _cm As CurrencyManager

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection()
        Public Property FocusedColumn As GridColumn
        Public Property ActiveEditor As DevExpress.XtraEditors.BaseEdit

        Public Event FocusedRowChanged As EventHandler(Of FocusedRowChangedEventArgs)
        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event CellValueChanging As EventHandler(Of CellValueChangedEventArgs)
        Public Event CustomUnboundColumnData As EventHandler(Of CustomColumnDataEventArgs)
        Public Event BeforeLeaveRow As EventHandler(Of RowAllowEventArgs)
        Public Event ShowingEditor As CancelEventHandler
        Public Event SelectionChanged As EventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler

        Protected Sub New()
            Columns = New GridColumnCollection(Me)
            AddHandler Data.ListChanged, Sub() If Not _inEvent Then RefreshData()
        End Sub

        Public Property ActiveFilterString As String
            Get
                Return _filter
            End Get
            Set(value As String)
                _filter = If(value, "")
                RefreshData()
            End Set
        End Property

        Public Property ActiveFilterEnabled As Boolean
            Get
                Return _filterEnabled
            End Get
            Set(value As Boolean)
                _filterEnabled = value
                RefreshData()
            End Set
        End Property

        ' ---- rows ----

        Public ReadOnly Property RowCount As Integer
            Get
                ' In the suite RowCount also counts group rows; this stub shows no group rows, so
                ' RowCount always equals DataRowCount.
                Return Data.Rows.Count
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return Data.Rows.Count
            End Get
        End Property

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < Data.Rows.Count
        End Function

        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            If Not IsValidRowHandle(rowHandle) Then Return -1
            Return Data.Rows(rowHandle)
        End Function

        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            Dim i = Data.Rows.IndexOf(dataSourceIndex)
            Return If(i < 0, XtraGrid.GridControl.InvalidRowHandle, i)
        End Function

        ''' <summary>Rows show in handle order and groups are shown as sorting only, so no handle is a group row.</summary>
        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Returns the handle unchanged, which fits only because no group rows are shown here; in
        ''' the suite, group rows above a data row shift its visible index.
        ''' </summary>
        Public Function GetVisibleIndex(rowHandle As Integer) As Integer
            Return rowHandle
        End Function

        Public Function GetFocusedDataSourceRowIndex() As Integer
            Return GetDataSourceRowIndex(_focused)
        End Function

        Public Function GetRow(rowHandle As Integer) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return Data.List(Data.Rows(rowHandle))
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(_focused)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim r = GetRow(rowHandle)
            If TypeOf r Is DataRowView Then Return DirectCast(r, DataRowView).Row
            Return TryCast(r, DataRow)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(_focused)
        End Function

        ' ---- cell values ----

        Friend Function ValueOf(sourceIndex As Integer, col As GridColumn) As Object
            If col Is Nothing OrElse Data.List Is Nothing OrElse sourceIndex < 0 OrElse sourceIndex >= Data.List.Count Then Return Nothing
            Dim row = Data.List(sourceIndex)
            Dim pd = Data.FindProperty(col.FieldName)
            If pd IsNot Nothing AndAlso col.UnboundType = UnboundColumnType.Bound Then Return pd.GetValue(row)
            If col.UnboundExpression <> "" Then Return Global.DevExpress.XtraGrid.Columns.UnboundExpression.Evaluate(col.UnboundExpression, Function(n) Data.FindProperty(n)?.GetValue(row))
            Dim e As New CustomColumnDataEventArgs(col, sourceIndex, row, Nothing, True)
            Dim h = Data.Rows.IndexOf(sourceIndex)
            If h >= 0 Then e.RowHandle = h
            RaiseEvent CustomUnboundColumnData(Me, e)
            If e.Value Is Nothing AndAlso pd IsNot Nothing Then Return pd.GetValue(row)
            Return e.Value
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Return ValueOf(Data.Rows(rowHandle), column)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            Dim col = Columns.ColumnByFieldName(fieldName)
            If col IsNot Nothing Then Return ValueOf(Data.Rows(rowHandle), col)
            Dim pd = Data.FindProperty(fieldName)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(Data.List(Data.Rows(rowHandle)))
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(_focused, column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Return DisplayText(column, GetRowCellValue(rowHandle, column))
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Return DisplayText(Columns.ColumnByFieldName(fieldName), GetRowCellValue(rowHandle, fieldName))
        End Function

        ''' <summary>The text a cell shows: a lookup editor's display member, else the column's display format.</summary>
        Friend Function DisplayText(col As GridColumn, value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If col IsNot Nothing AndAlso col.ColumnEdit IsNot Nothing Then
                Dim t = GridEditorHelper.LookupText(col.ColumnEdit, value)
                If t IsNot Nothing Then Return t
            End If
            If col IsNot Nothing AndAlso col.DisplayFormat.FormatType <> FormatType.None Then Return col.DisplayFormat.GetDisplayText(value)
            If col IsNot Nothing AndAlso col.ColumnEdit IsNot Nothing Then
                Dim t = GridEditorHelper.FormatText(col.ColumnEdit, value)
                If t IsNot Nothing Then Return t
            End If
            If TypeOf value Is Boolean Then Return If(CBool(value), "X", "")
            Return Convert.ToString(value)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing OrElse Not IsValidRowHandle(rowHandle) Then Return
            Dim src = Data.Rows(rowHandle)
            Dim row = Data.List(src)
            Dim pd = Data.FindProperty(column.FieldName)
            _inEvent = True
            Try
                If pd IsNot Nothing AndAlso Not pd.IsReadOnly Then
                    Dim v = value
                    If v Is Nothing Then v = DBNull.Value
                    If TypeOf row Is DataRowView Then
                        Dim drv = DirectCast(row, DataRowView)
                        If Not TypeOf v Is DBNull Then v = ConvertTo(v, drv.Row.Table.Columns(pd.Name).DataType)
                        drv.Row(pd.Name) = v
                    Else
                        If TypeOf v Is DBNull Then v = Nothing
                        pd.SetValue(row, ConvertTo(v, pd.PropertyType))
                    End If
                Else
                    RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(column, src, row, value, False))
                End If
            Finally
                _inEvent = False
            End Try
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            InvalidateRows()
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim col = Columns.ColumnByFieldName(fieldName)
            If col Is Nothing Then col = New GridColumn() With {.FieldName = fieldName}
            SetRowCellValue(rowHandle, col, value)
        End Sub

        Public Sub SetFocusedValue(value As Object)
            SetRowCellValue(_focused, FocusedColumn, value)
        End Sub

        Friend Shared Function ConvertTo(v As Object, t As Type) As Object
            If v Is Nothing OrElse t Is Nothing OrElse TypeOf v Is DBNull Then Return v
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            If u.IsInstanceOfType(v) Then Return v
            If TypeOf v Is String AndAlso CStr(v) = "" AndAlso u IsNot GetType(String) Then Return DBNull.Value
            Try
                Return Convert.ChangeType(v, u, Globalization.CultureInfo.CurrentCulture)
            Catch ex As Exception
                Dim tc = TypeDescriptor.GetConverter(u)
                If tc.CanConvertFrom(v.GetType()) Then Return tc.ConvertFrom(v)
                Throw
            End Try
        End Function

        ''' <summary>The first row handle from startRowHandle on whose column holds the value.</summary>
        Public Function LocateByValue(startRowHandle As Integer, column As GridColumn, value As Object) As Integer
            For h = Math.Max(0, startRowHandle) To Data.Rows.Count - 1
                Dim v = GetRowCellValue(h, column)
                If Object.Equals(v, value) OrElse (v IsNot Nothing AndAlso value IsNot Nothing AndAlso Convert.ToString(v) = Convert.ToString(value)) Then Return h
            Next
            Return XtraGrid.GridControl.InvalidRowHandle
        End Function

        Public Function LocateByValue(fieldName As String, value As Object) As Integer
            For h = 0 To Data.Rows.Count - 1
                If Object.Equals(GetRowCellValue(h, fieldName), value) Then Return h
                Dim v = GetRowCellValue(h, fieldName)
                If v IsNot Nothing AndAlso value IsNot Nothing AndAlso Convert.ToString(v) = Convert.ToString(value) Then Return h
            Next
            Return XtraGrid.GridControl.InvalidRowHandle
        End Function

        ' ---- focus and selection ----

        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                If value <> XtraGrid.GridControl.InvalidRowHandle AndAlso Not IsValidRowHandle(value) Then
                    If Data.Rows.Count = 0 Then value = XtraGrid.GridControl.InvalidRowHandle Else value = Math.Max(0, Math.Min(value, Data.Rows.Count - 1))
                End If
                If value = _focused Then Return
                If IsValidRowHandle(_focused) Then
                    Dim a As New RowAllowEventArgs(_focused, True)
                    RaiseEvent BeforeLeaveRow(Me, a)
                    If Not a.Allow Then Return
                End If
                Dim prev = _focused
                _focused = value
                SyncCurrency()
                ShowFocus()
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, value))
            End Set
        End Property

        Public Sub MoveNext()
            If _focused < Data.Rows.Count - 1 Then FocusedRowHandle = _focused + 1
        End Sub

        Friend Overridable ReadOnly Property IsMultiSelect As Boolean
            Get
                Return False
            End Get
        End Property

        Public Function GetSelectedRows() As Integer()
            If Not IsMultiSelect Then Return If(IsValidRowHandle(_focused), New Integer() {_focused}, New Integer() {})
            If _selected.Count = 0 AndAlso IsValidRowHandle(_focused) Then Return New Integer() {_focused}
            Return _selected.Where(Function(h) IsValidRowHandle(h)).OrderBy(Function(h) h).ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub SelectRow(rowHandle As Integer)
            If IsValidRowHandle(rowHandle) AndAlso Not _selected.Contains(rowHandle) Then _selected.Add(rowHandle)
            ShowSelection()
        End Sub

        Public Sub SelectAll()
            _selected.Clear()
            _selected.AddRange(Enumerable.Range(0, Data.Rows.Count))
            ShowSelection()
        End Sub

        Public Sub ClearSelection()
            _selected.Clear()
            ShowSelection()
        End Sub

        Public Sub SelectCell(rowHandle As Integer, column As GridColumn)
            _selected.Clear()
            If column IsNot Nothing Then FocusedColumn = column
            FocusedRowHandle = rowHandle
            SelectRow(rowHandle)
        End Sub

        Public Function GetSelectedCells(rowHandle As Integer) As GridColumn()
            If Not GetSelectedRows().Contains(rowHandle) Then Return New GridColumn() {}
            Dim c = If(FocusedColumn, DisplayedColumns.FirstOrDefault())
            Return If(c Is Nothing, New GridColumn() {}, New GridColumn() {c})
        End Function

        ' ---- changes of rows ----

        Public Sub AddNewRow()
            If Data.List Is Nothing Then Return
            Dim bl = TryCast(Data.List, IBindingList)
            Dim idx As Integer
            _inEvent = True
            Try
                If bl IsNot Nothing AndAlso bl.AllowNew Then
                    Dim o = bl.AddNew()
                    idx = Data.List.IndexOf(o)
                Else
                    Return
                End If
            Finally
                _inEvent = False
            End Try
            Reload()
            If Not Data.Rows.Contains(idx) Then Data.Rows.Add(idx) : UpdateRowCount()
            Dim h = Data.Rows.IndexOf(idx)
            FocusedRowHandle = h
            OnInitNewRow(h)
        End Sub

        Friend Overridable Sub OnInitNewRow(rowHandle As Integer)
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If Not IsValidRowHandle(rowHandle) Then Return
            Dim row = Data.List(Data.Rows(rowHandle))
            _inEvent = True
            Try
                If TypeOf row Is DataRowView Then
                    DirectCast(row, DataRowView).Row.Delete()
                Else
                    Data.List.Remove(row)
                End If
            Finally
                _inEvent = False
            End Try
            _selected.Clear()
            RefreshData()
        End Sub

        Public Sub DeleteSelectedRows()
            Dim rows = GetSelectedRows().Select(Function(h) Data.List(Data.Rows(h))).ToList()
            _inEvent = True
            Try
                For Each row In rows
                    If TypeOf row Is DataRowView Then DirectCast(row, DataRowView).Row.Delete() Else Data.List.Remove(row)
                Next
            Finally
                _inEvent = False
            End Try
            _selected.Clear()
            RefreshData()
        End Sub

        Public Function CloseEditor() As Boolean
            If GridControl IsNot Nothing AndAlso GridControl.Inner.IsCurrentCellInEditMode Then Return GridControl.Inner.EndEdit()
            Return True
        End Function

        ''' <summary>Writes the value being edited to the data source now (inside CellValueChanging too).</summary>
        Public Sub PostEditor()
            If _pending Is Nothing Then
                CloseEditor()
                Return
            End If
            Dim p = _pending
            _pending = Nothing
            SetRowCellValue(p.RowHandle, p.Column, p.Value)
        End Sub

        ''' <summary>
        ''' This always returns True and swallows any exception from EndCurrentEdit, whereas the
        ''' suite returns False when the focused row cannot be saved.
        ''' </summary>
        Public Function UpdateCurrentRow() As Boolean
            CloseEditor()
            Dim r = GetFocusedRow()
            If TypeOf r Is IEditableObject Then DirectCast(r, IEditableObject).EndEdit()
            If _cm IsNot Nothing Then
                Try
                    _cm.EndCurrentEdit()
                Catch ex As Exception
                End Try
            End If
            Return True
        End Function

        Public Overrides Sub PopulateColumns()
            Columns.Clear()
            Reload()
            If Data.Props Is Nothing Then Return
            Dim i = 0
            Dim table = GridCriteria.TableOf(Data.List)
            For Each pd As PropertyDescriptor In Data.Props
                If GetType(IList).IsAssignableFrom(pd.PropertyType) Then Continue For
                ' A table's columns bring their captions.
                Dim caption = If(table IsNot Nothing AndAlso table.Columns.Contains(pd.Name), table.Columns(pd.Name).Caption, pd.DisplayName)
                Columns.Add(New GridColumn() With {.FieldName = pd.Name, .Caption = caption, .Name = "col" & pd.Name, .VisibleIndex = i})
                i += 1
            Next
        End Sub

        Public Sub BestFitColumns()
            If GridControl Is Nothing Then Return
            Try
                GridControl.Inner.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            Catch ex As InvalidOperationException
            End Try
        End Sub

        ' ---- data: filter, sort ----

        Public Overrides Sub RefreshData()
            If UpdateLock > 0 Then Return
            Dim keep = GetFocusedDataSourceRowIndex()
            Reload()
            Dim h = If(keep >= 0, Data.Rows.IndexOf(keep), -1)
            If h < 0 AndAlso Data.Rows.Count > 0 Then h = Math.Max(0, Math.Min(_focused, Data.Rows.Count - 1))
            If h < 0 Then h = XtraGrid.GridControl.InvalidRowHandle
            _selected.RemoveAll(Function(x) x >= Data.Rows.Count)
            If h <> _focused Then
                FocusedRowHandle = h
            Else
                ShowFocus()
            End If
        End Sub

        Friend Sub Reload()
            Dim list As IList = Nothing
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then list = GridControl.ResolveList()
            If list IsNot Data.List Then
                Data.Bind(list)
                HookCurrency()
            End If
            Data.Rows.Clear()
            If list IsNot Nothing Then
                Dim pass = FilterRows()
                For i = 0 To list.Count - 1
                    If pass Is Nothing OrElse pass.Contains(i) Then Data.Rows.Add(i)
                Next
                SortRows()
            End If
            UpdateRowCount()
        End Sub

        ''' <summary>The source indexes that pass the active filter and the column filters; Nothing when nothing filters.</summary>
        Private Function FilterRows() As HashSet(Of Integer)
            Dim parts As New List(Of String)
            If _filterEnabled AndAlso Not String.IsNullOrWhiteSpace(_filter) Then parts.Add("(" & GridCriteria.ToDataExpression(_filter) & ")")
            For Each c In Columns
                Dim fi = c.FilterInfo
                If fi Is Nothing OrElse String.IsNullOrEmpty(fi.FilterString) OrElse fi.Type = ColumnFilterType.None Then Continue For
                If fi.Type = ColumnFilterType.Like Then
                    parts.Add("(Convert([" & c.FieldName & "], 'System.String') LIKE '" & fi.FilterString.Replace("'", "''") & "')")
                Else
                    parts.Add("(" & GridCriteria.ToDataExpression(fi.FilterString) & ")")
                End If
            Next
            If parts.Count = 0 Then Return Nothing
            Dim expr = String.Join(" AND ", parts)
            Dim result As New HashSet(Of Integer)
            Dim table = GridCriteria.TableOf(Data.List)
            If table IsNot Nothing Then
                Dim matching As New HashSet(Of DataRow)
                Try
                    For Each r In table.Select(expr, "", DataViewRowState.CurrentRows)
                        matching.Add(r)
                    Next
                Catch ex As Exception
                    Return Nothing
                End Try
                For i = 0 To Data.List.Count - 1
                    Dim drv = TryCast(Data.List(i), DataRowView)
                    If drv IsNot Nothing AndAlso matching.Contains(drv.Row) Then result.Add(i)
                Next
                Return result
            End If
            Return GridCriteria.FilterObjects(Me, expr)
        End Function

        Private Sub SortRows()
            Dim sorted = Columns.Where(Function(c) c.SortOrder <> ColumnSortOrder.None).
                OrderBy(Function(c) If(c.GroupIndex >= 0, -1000 + c.GroupIndex, If(c.SortIndex < 0, 1000, c.SortIndex))).ToList()
            If sorted.Count = 0 Then Return
            Dim keys = Data.Rows.ToDictionary(Function(i) i, Function(i) sorted.Select(Function(c) ValueOf(i, c)).ToArray())
            Dim cmp As Comparison(Of Integer) =
                Function(a, b)
                    For k = 0 To sorted.Count - 1
                        Dim r = CompareValues(keys(a)(k), keys(b)(k))
                        If sorted(k).SortOrder = ColumnSortOrder.Descending Then r = -r
                        If r <> 0 Then Return r
                    Next
                    Return a.CompareTo(b)
                End Function
            Data.Rows.Sort(cmp)
        End Sub

        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim an = a Is Nothing OrElse TypeOf a Is DBNull, bn = b Is Nothing OrElse TypeOf b Is DBNull
            If an AndAlso bn Then Return 0
            If an Then Return -1
            If bn Then Return 1
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
            If TypeOf a Is IComparable AndAlso a.GetType() Is b.GetType() Then Return DirectCast(a, IComparable).CompareTo(b)
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase)
        End Function

        ' ---- the currency manager of the data source (keeps bound detail fields on the focused row) ----

        Private Sub HookCurrency()
            If _cm IsNot Nothing Then RemoveHandler _cm.PositionChanged, AddressOf OnCurrencyPosition
            _cm = Nothing
            If GridControl Is Nothing OrElse GridControl.DataSource Is Nothing Then Return
            Try
                Dim bs = TryCast(GridControl.DataSource, BindingSource)
                If bs IsNot Nothing AndAlso String.IsNullOrEmpty(GridControl.DataMember) Then
                    _cm = bs.CurrencyManager
                ElseIf GridControl.BindingContext IsNot Nothing Then
                    _cm = TryCast(GridControl.BindingContext(GridControl.DataSource, If(GridControl.DataMember, "")), CurrencyManager)
                End If
            Catch ex As Exception
                _cm = Nothing
            End Try
            If _cm IsNot Nothing Then AddHandler _cm.PositionChanged, AddressOf OnCurrencyPosition
        End Sub

        Private _syncing As Boolean

        Private Sub SyncCurrency()
            If _cm Is Nothing OrElse _syncing OrElse Not IsValidRowHandle(_focused) Then Return
            Dim src = Data.Rows(_focused)
            If _cm.List Is Data.List AndAlso src < _cm.Count AndAlso _cm.Position <> src Then
                _syncing = True
                Try
                    _cm.Position = src
                Catch ex As Exception
                Finally
                    _syncing = False
                End Try
            End If
        End Sub

        Private Sub OnCurrencyPosition(sender As Object, e As EventArgs)
            If _syncing OrElse _cm Is Nothing OrElse _cm.List IsNot Data.List Then Return
            Dim h = Data.Rows.IndexOf(_cm.Position)
            If h >= 0 AndAlso h <> _focused Then
                _syncing = True
                Try
                    FocusedRowHandle = h
                Finally
                    _syncing = False
                End Try
            End If
        End Sub

        ' ---- the display (the GridControl's DataGridView) ----

        Friend Sub OnColumnsChanged()
            If UpdateLock = 0 Then BuildDisplayColumns()
        End Sub

        Friend Sub OnDataLayoutChanged()
            If UpdateLock = 0 Then RefreshData()
        End Sub

        Friend Overrides Sub Attach()
            BuildDisplayColumns()
            If Data.List IsNot Nothing Then HookCurrency()
            RefreshData()
        End Sub

        Friend ReadOnly Property DisplayedColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property

        Private ReadOnly Property Showing As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.MainView Is Me
            End Get
        End Property

        Friend Overridable Sub BuildDisplayColumns()
            If Not Showing Then Return
            Dim g = GridControl.Inner
            g.SuspendLayout()
            g.Columns.Clear()
            For Each c In DisplayedColumns
                Dim dc As DataGridViewColumn
                If GridEditorHelper.IsCheck(c) Then
                    dc = New DataGridViewCheckBoxColumn()
                ElseIf CanEdit(c) AndAlso CanEditView() AndAlso GridEditorHelper.ChoiceTexts(c.ColumnEdit) IsNot Nothing Then
                    Dim cc As New DataGridViewComboBoxColumn() With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, .FlatStyle = FlatStyle.Flat}
                    cc.Items.Add("")
                    For Each t In GridEditorHelper.ChoiceTexts(c.ColumnEdit)
                        If Not cc.Items.Contains(t) Then cc.Items.Add(t)
                    Next
                    dc = cc
                Else
                    dc = New DataGridViewTextBoxColumn()
                End If
                dc.HeaderText = c.GetCaption()
                dc.Name = If(String.IsNullOrEmpty(c.Name), c.FieldName, c.Name)
                dc.Width = Math.Max(20, c.Width)
                dc.Tag = c
                dc.ToolTipText = c.ToolTip
                dc.SortMode = DataGridViewColumnSortMode.Programmatic
                dc.ReadOnly = Not CanEdit(c)
                g.Columns.Add(dc)
            Next
            ApplyViewOptions(g)
            g.ResumeLayout()
            UpdateRowCount()
        End Sub

        Friend Overridable Sub ApplyViewOptions(g As DataGridView)
        End Sub

        Friend Overridable Function CanEdit(c As GridColumn) As Boolean
            Return c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly
        End Function

        Friend Sub UpdateRowCount()
            If Not Showing Then Return
            Dim g = GridControl.Inner
            If g.Columns.Count = 0 Then Return
            Try
                If g.RowCount <> Data.Rows.Count Then
                    g.RowCount = 0
                    g.RowCount = Data.Rows.Count
                End If
                g.Invalidate()
            Catch ex As InvalidOperationException
            End Try
        End Sub

        Friend Sub InvalidateRows()
            If Showing Then GridControl.Inner.Invalidate()
        End Sub

        Private _showing As Boolean

        Private Sub ShowFocus()
            If Not Showing OrElse _showing Then Return
            Dim g = GridControl.Inner
            _showing = True
            Try
                If IsValidRowHandle(_focused) AndAlso _focused < g.RowCount AndAlso g.Columns.Count > 0 Then
                    Dim colIdx = If(g.CurrentCell IsNot Nothing, g.CurrentCell.ColumnIndex, 0)
                    If g.CurrentCell Is Nothing OrElse g.CurrentCell.RowIndex <> _focused Then g.CurrentCell = g.Rows(_focused).Cells(Math.Max(0, colIdx))
                End If
            Catch ex As Exception
            Finally
                _showing = False
            End Try
        End Sub

        Private Sub ShowSelection()
            If Not Showing Then Return
            Dim g = GridControl.Inner
            _showing = True
            Try
                For Each r As DataGridViewRow In g.Rows
                    Dim want = _selected.Contains(r.Index)
                    If r.Selected <> want Then r.Selected = want
                Next
            Catch ex As Exception
            Finally
                _showing = False
            End Try
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        ' Handlers of the hosted DataGridView (wired by the GridControl).

        Friend Overridable Sub OnCellValueNeeded(e As DataGridViewCellValueEventArgs)
            Dim c = TryCast(GridControl.Inner.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing OrElse Not IsValidRowHandle(e.RowIndex) Then Return
            Dim v = GetRowCellValue(e.RowIndex, c)
            If TypeOf GridControl.Inner.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                e.Value = (TypeOf v Is Boolean AndAlso CBool(v)) OrElse (v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso Not TypeOf v Is Boolean AndAlso Convert.ToString(v) <> "0" AndAlso Convert.ToString(v) <> "")
            Else
                e.Value = DisplayText(c, v)
            End If
        End Sub

        Private _pending As CellValueChangedEventArgs

        Friend Overridable Sub OnCellValuePushed(e As DataGridViewCellValueEventArgs)
            Dim c = TryCast(GridControl.Inner.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing OrElse Not IsValidRowHandle(e.RowIndex) Then Return
            Dim v = e.Value
            If c.ColumnEdit IsNot Nothing Then v = GridEditorHelper.ParseText(c.ColumnEdit, v, GetRowCellValue(e.RowIndex, c))
            Dim a As New CellValueChangedEventArgs(e.RowIndex, c, v)
            _pending = a
            RaiseEvent CellValueChanging(Me, a)
            If _pending Is Nothing Then Return
            _pending = Nothing
            Try
                SetRowCellValue(e.RowIndex, c, v)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub

        Friend Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            Dim c = TryCast(GridControl.Inner.Columns(e.ColumnIndex).Tag, GridColumn)
            FocusedColumn = c
            Dim a As New CancelEventArgs()
            If Not CanEditView() OrElse c Is Nothing OrElse Not CanEdit(c) Then a.Cancel = True
            If Not a.Cancel Then RaiseEvent ShowingEditor(Me, a)
            e.Cancel = a.Cancel
        End Sub

        Friend Overridable Function CanEditView() As Boolean
            Return True
        End Function

        Friend Sub OnCurrentCellChanged()
            Dim g = GridControl.Inner
            If _showing OrElse g.CurrentCell Is Nothing Then Return
            FocusedColumn = TryCast(g.Columns(g.CurrentCell.ColumnIndex).Tag, GridColumn)
            Dim r = g.CurrentCell.RowIndex
            If r <> _focused Then
                _showing = True
                Try
                    FocusedRowHandle = r
                Finally
                    _showing = False
                End Try
            End If
        End Sub

        Friend Sub OnGridSelectionChanged()
            If _showing Then Return
            _selected.Clear()
            For Each r As DataGridViewRow In GridControl.Inner.SelectedRows
                _selected.Add(r.Index)
            Next
            If _selected.Count = 0 Then
                For Each cell As DataGridViewCell In GridControl.Inner.SelectedCells
                    If Not _selected.Contains(cell.RowIndex) Then _selected.Add(cell.RowIndex)
                Next
            End If
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Friend Overridable Sub OnGridCellClick(e As DataGridViewCellMouseEventArgs)
        End Sub

        Friend Overridable Sub OnGridCellFormatting(e As DataGridViewCellFormattingEventArgs)
        End Sub

        Friend Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Friend Sub RaiseKeyPress(e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
        End Sub

        ' ---- export ----

        Public Sub ExportToXls(filePath As String)
            ' ExportToXls and ExportToXlsx both make the same GridExport.ToExcel call here, while
            ' the suite writes the older binary XLS format for ExportToXls and the Open XML format
            ' for ExportToXlsx.
            GridExport.ToExcel(Me, filePath)
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            GridExport.ToExcel(Me, filePath)
        End Sub

        Public Sub ExportToPdf(filePath As String)
            GridExport.ToPdf(Me, filePath)
        End Sub

        Public Sub ExportToText(filePath As String)
            GridExport.ToText(Me, filePath)
        End Sub

        Public Sub ExportToHtml(filePath As String)
            GridExport.ToHtml(Me, filePath)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer

        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Property Handled As Boolean

        Public Sub New(e As MouseEventArgs, rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    Public Class RowCellClickEventArgs
        Inherits MouseEventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property Handled As Boolean

        Public Sub New(e As MouseEventArgs, rowHandle As Integer, column As GridColumn)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As New AppearanceObject()

        Public Sub New(rowHandle As Integer, column As GridColumn)
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub
    End Class

    Public Class GridOptionsView
        Public Property AutoCalcPreviewLineCount As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property RowAutoHeight As Boolean
        Public Property ShowChildrenInGroupPanel As Boolean
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowFilterPanelMode As Base.ShowFilterPanelMode
        Public Property ShowFooter As Boolean
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowPreviewLines As Boolean = True
        Public Property ShowVertLines As Boolean = True
    End Class

    Public Class GridOptionsBehavior
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AutoExpandAllGroups As Boolean
        Public Property Editable As Boolean = True
        Public Property EditorShowMode As EditorShowMode
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowGroup As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsDetail
        Public Property AllowExpandEmptyDetails As Boolean
        Public Property AllowOnlyOneMasterRowExpanded As Boolean
        Public Property EnableMasterViewMode As Boolean = True
        Public Property ShowDetailTabs As Boolean = True
    End Class

    Public Class GridOptionsFilter
        Public Property AllowColumnMRUFilterList As Boolean = True
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowMRUFilterList As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
        Public Property MultiSelect As Boolean
        Public Property UseIndicatorForSelection As Boolean = True
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property EvenRow As New AppearanceObject()
        Public ReadOnly Property OddRow As New AppearanceObject()
        Public ReadOnly Property Row As New AppearanceObject()
        Public ReadOnly Property Preview As New AppearanceObject()
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits DXCollection(Of GridSummaryItem)
    End Class

    ''' <summary>The table view of the grid.</summary>
    Public Class GridView
        Inherits Base.ColumnView

        Public ReadOnly Property OptionsView As New GridOptionsView()
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior()
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail()
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter()
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation()
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection()
        Public ReadOnly Property Appearance As New GridViewAppearances()
        Public ReadOnly Property AppearancePrint As New GridViewAppearances()
        Public ReadOnly Property GroupSummary As New GridGroupSummaryItemCollection()
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property GroupFormat As String = "{0}: [#image]{1} {2}"
        Public Property GroupPanelText As String = ""
        Public Property Images As Object
        Public Property CustomizationFormBounds As Rectangle
        Public Property RowHeight As Integer = -1

        Public Event RowCellStyle As EventHandler(Of RowCellStyleEventArgs)
        Public Event RowCellClick As EventHandler(Of RowCellClickEventArgs)
        Public Event RowClick As EventHandler(Of RowClickEventArgs)
        Public Event InitNewRow As EventHandler(Of InitNewRowEventArgs)

        Public Sub New()
        End Sub

        Public Sub New(grid As GridControl)
            GridControl = grid
        End Sub

        ''' <summary>The number of grouped columns (the designer sets it after the columns' GroupIndex).</summary>
        Public Property GroupCount As Integer
            Get
                Return Columns.Where(Function(c) c.GroupIndex >= 0).Count()
            End Get
            Set(value As Integer)
            End Set
        End Property

        Public Property TopRowIndex As Integer
            Get
                If GridControl Is Nothing Then Return 0
                Return Math.Max(0, GridControl.Inner.FirstDisplayedScrollingRowIndex)
            End Get
            Set(value As Integer)
                If GridControl Is Nothing Then Return
                Try
                    If value >= 0 AndAlso value < GridControl.Inner.RowCount Then GridControl.Inner.FirstDisplayedScrollingRowIndex = value
                Catch ex As Exception
                End Try
            End Set
        End Property

        ''' <summary>
        ''' The body is empty, as is CollapseAllGroups, since this stub has no group rows; in the
        ''' suite these expand or collapse every group row.
        ''' </summary>
        Public Sub ExpandAllGroups()
        End Sub

        Public Sub CollapseAllGroups()
        End Sub

        ''' <summary>
        ''' This only repaints the rows, while the suite recalculates the view's total summaries.
        ''' </summary>
        Public Sub UpdateTotalSummary()
            InvalidateRows()
        End Sub

        Friend Overrides Sub OnInitNewRow(rowHandle As Integer)
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(rowHandle))
        End Sub

        Friend Overrides Function CanEditView() As Boolean
            Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly
        End Function

        ' A view whose editors open by click leaves the check boxes to its RowCellClick: the program sets the mark.
        Friend Overrides Function CanEdit(c As GridColumn) As Boolean
            If OptionsBehavior.EditorShowMode = EditorShowMode.Click AndAlso GridEditorHelper.IsCheck(c) Then Return False
            Return MyBase.CanEdit(c)
        End Function

        Friend Overrides ReadOnly Property IsMultiSelect As Boolean
            Get
                Return OptionsSelection.MultiSelect
            End Get
        End Property

        Friend Overrides Sub ApplyViewOptions(g As DataGridView)
            g.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
            g.RowHeadersVisible = OptionsView.ShowIndicator
            g.MultiSelect = OptionsSelection.MultiSelect
            g.ReadOnly = Not CanEditView()
            g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            g.CellBorderStyle = If(OptionsView.ShowHorzLines AndAlso OptionsView.ShowVertLines, DataGridViewCellBorderStyle.Single,
                                 If(OptionsView.ShowHorzLines, DataGridViewCellBorderStyle.SingleHorizontal,
                                    If(OptionsView.ShowVertLines, DataGridViewCellBorderStyle.SingleVertical, DataGridViewCellBorderStyle.None)))
            ' A row lower than the font plus the cell's padding shows no text at all in the DataGridView under Mono.
            If RowHeight > 0 Then g.RowTemplate.Height = Math.Max(RowHeight, g.Font.Height + 5)
            If OptionsView.ColumnAutoWidth Then
                For Each dc As DataGridViewColumn In g.Columns
                    dc.FillWeight = Math.Max(1, dc.Width)
                Next
            End If
        End Sub

        Friend Overrides Sub OnGridCellClick(e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            Dim c As GridColumn = Nothing
            If e.ColumnIndex >= 0 Then c = TryCast(GridControl.Inner.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim mouseArgs As New MouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            RaiseEvent RowCellClick(Me, New RowCellClickEventArgs(mouseArgs, e.RowIndex, c))
            RaiseEvent RowClick(Me, New RowClickEventArgs(mouseArgs, e.RowIndex))
        End Sub

        Friend Overrides Sub OnGridCellFormatting(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c = TryCast(GridControl.Inner.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing Then Return
            Dim odd = (e.RowIndex Mod 2) = 1
            If OptionsView.EnableAppearanceEvenRow AndAlso Not odd AndAlso Appearance.EvenRow.Options.UseBackColor Then e.CellStyle.BackColor = Appearance.EvenRow.BackColor
            If OptionsView.EnableAppearanceEvenRow AndAlso odd AndAlso Appearance.OddRow.Options.UseBackColor Then e.CellStyle.BackColor = Appearance.OddRow.BackColor
            ApplyAppearance(c.AppearanceCell, e.CellStyle)
            Select Case c.AppearanceCell.TextOptions.HAlignment
                Case HorzAlignment.Far : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case HorzAlignment.Center : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End Select
            Dim a As New RowCellStyleEventArgs(e.RowIndex, c)
            RaiseEvent RowCellStyle(Me, a)
            ApplyAppearance(a.Appearance, e.CellStyle)
        End Sub

        Private Shared Sub ApplyAppearance(a As AppearanceObject, s As DataGridViewCellStyle)
            If a.Options.UseBackColor AndAlso Not a.BackColor.IsEmpty Then s.BackColor = a.BackColor
            If a.Options.UseForeColor AndAlso Not a.ForeColor.IsEmpty Then s.ForeColor = a.ForeColor
            If a.Options.UseFont AndAlso a.HasFont Then s.Font = a.Font
        End Sub
    End Class

End Namespace
