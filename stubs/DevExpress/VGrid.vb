' Stand-in for the DevExpress suite (XtraVerticalGrid: a transposed grid, one row per field, one column per record
' of the DataSource; shown in a hosted DataGridView whose edits are written to the records).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraVerticalGrid.Rows

Namespace DevExpress.XtraVerticalGrid

    Public Enum LayoutViewStyle
        BandsView
        SingleRecordView
        MultiRecordView
    End Enum

    Public Enum ShowButtonModeEnum
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowForFocusedRecord
        ShowOnlyInEditor
    End Enum

    Public Enum TreeButtonStyle
        [Default]
        ExplorerBar
        TreeView
    End Enum

    Public Class VGridAppearances
        Public ReadOnly Property DisabledRecordValue As New AppearanceObject()
        Public ReadOnly Property DisabledRow As New AppearanceObject()
        Public ReadOnly Property Empty As New AppearanceObject()
        Public ReadOnly Property FocusedCell As New AppearanceObject()
        Public ReadOnly Property FocusedRecord As New AppearanceObject()
        Public ReadOnly Property RecordValue As New AppearanceObject()
    End Class

    Public Class VGridOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class VGridOptionsView
        Public Property ShowFocusedFrame As Boolean = True
    End Class

    ''' <summary>The vertical grid.</summary>
    Public Class VGridControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _grid As New DataGridView()
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _list As IList
        Private _init As Integer
        Private _focusedRecord As Integer
        Private _focusedRow As BaseRow
        Private _filling As Boolean

        Public ReadOnly Property Rows As VGridRows
        Public ReadOnly Property RepositoryItems As New DXCollection(Of RepositoryItem)()
        ''' <summary>
        ''' In this stub Appearance, RepositoryItems, BorderStyle, ShowButtonMode, TreeButtonStyle
        ''' and OptionsView.ShowFocusedFrame are only stored. The hosted DataGridView draws with its
        ''' own look, while DevExpress applies them to the vertical grid.
        ''' </summary>
        Public ReadOnly Property Appearance As New VGridAppearances()
        Public ReadOnly Property OptionsBehavior As New VGridOptionsBehavior()
        Public ReadOnly Property OptionsView As New VGridOptionsView()
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property LayoutStyle As LayoutViewStyle = LayoutViewStyle.MultiRecordView
        Public Property ShowButtonMode As ShowButtonModeEnum
        Public Property TreeButtonStyle As TreeButtonStyle
        Public Property RecordWidth As Integer = 100
        Public Property RowHeaderWidth As Integer = 100

        Public Event FocusedRowChanged As EventHandler(Of Events.FocusedRowChangedEventArgs)

        Public Sub New()
            Rows = New VGridRows(Me)
            _grid.Dock = DockStyle.Fill
            _grid.AllowUserToAddRows = False
            _grid.AllowUserToDeleteRows = False
            _grid.RowHeadersVisible = False
            _grid.SelectionMode = DataGridViewSelectionMode.CellSelect
            _grid.BackgroundColor = SystemColors.Window
            _grid.EditMode = DataGridViewEditMode.EditOnEnter
            Controls.Add(_grid)
            AddHandler _grid.CellValueChanged, AddressOf OnCellEdited
            AddHandler _grid.CurrentCellChanged, AddressOf OnCurrentCell
            AddHandler _grid.CurrentCellDirtyStateChanged, Sub(s, e) If TypeOf _grid.CurrentCell Is DataGridViewCheckBoxCell Then _grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            AddHandler _grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler _grid.Click, Sub(s, e) OnClick(e)
            AddHandler _grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler _grid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _grid.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler _grid.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler _grid.CellBeginEdit, Sub(s, e) e.Cancel = Not RowAt(e.RowIndex).Enabled
            AddHandler _grid.CellFormatting, AddressOf OnCellFormatting
            AddHandler _grid.CellContentClick, AddressOf OnCellButton
        End Sub

        Private Function RowAt(index As Integer) As BaseRow
            Return DirectCast(_grid.Rows(index).Tag, BaseRow)
        End Function

        ''' <summary>A row's colour as it is now (the program colours enabled and disabled rows).</summary>
        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 1 Then Return
            Dim row = RowAt(e.RowIndex)
            If row.Appearance.Options.UseBackColor Then e.CellStyle.BackColor = row.Appearance.BackColor
        End Sub

        ''' <summary>The button of a button-editor row: its ButtonClick gets an editor with the cell's text, whose text then goes into the cell.</summary>
        Private Sub OnCellButton(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 1 OrElse Not TypeOf _grid.Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewButtonCell Then Return
            Dim row = RowAt(e.RowIndex)
            If Not row.Enabled Then Return
            Dim item = DirectCast(row.Properties.RowEdit, RepositoryItemButtonEdit)
            Using ed = item.CreateEditor()
                ed.Text = Convert.ToString(_grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                item.RaiseButtonClick(ed, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(item.Buttons(0)))
                _grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ed.Text
            End Using
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            ' ItemChanged is not handled, so a field changed in the data by other code keeps its
            ' old text in the cells until the next Rebuild. A bound DevExpress grid refreshes that
            ' cell.
            If e.ListChangedType = ListChangedType.Reset OrElse e.ListChangedType = ListChangedType.ItemAdded OrElse e.ListChangedType = ListChangedType.ItemDeleted Then Rebuild()
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Rebuild()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Rebuild()
            End Set
        End Property

        Friend ReadOnly Property RecordCount As Integer
            Get
                Return If(_list Is Nothing, 0, _list.Count)
            End Get
        End Property

        Public Property FocusedRecord As Integer
            Get
                Return _focusedRecord
            End Get
            Set(value As Integer)
                _focusedRecord = value
                ShowFocus()
            End Set
        End Property

        Public Property FocusedRow As BaseRow
            Get
                Return _focusedRow
            End Get
            Set(value As BaseRow)
                If value Is _focusedRow Then Return
                Dim old = _focusedRow
                _focusedRow = value
                ShowFocus()
                RaiseEvent FocusedRowChanged(Me, New Events.FocusedRowChangedEventArgs(value, old))
            End Set
        End Property

        ''' <summary>The value of a row's field in a record.</summary>
        Public Function GetCellValue(row As BaseRow, recordIndex As Integer) As Object
            If row Is Nothing OrElse _list Is Nothing OrElse recordIndex < 0 OrElse recordIndex >= _list.Count Then Return Nothing
            Return ReadField(_list(recordIndex), row.Properties.FieldName)
        End Function

        Private Shared Function ReadField(rec As Object, field As String) As Object
            If rec Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim pd = TypeDescriptor.GetProperties(rec).Find(field, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(rec))
        End Function

        Private Shared Sub WriteField(rec As Object, field As String, value As Object)
            If rec Is Nothing OrElse String.IsNullOrEmpty(field) Then Return
            Dim drv = TryCast(rec, DataRowView)
            If drv IsNot Nothing AndAlso drv.Row.Table.Columns.Contains(field) Then
                Dim col = drv.Row.Table.Columns(field)
                Dim v = If(value, DBNull.Value)
                If TypeOf v Is String AndAlso CStr(v) = "" AndAlso col.DataType IsNot GetType(String) Then v = DBNull.Value
                If Not TypeOf v Is DBNull AndAlso Not col.DataType.IsInstanceOfType(v) Then v = Convert.ChangeType(v, col.DataType)
                drv.Row(field) = v
                Return
            End If
            Dim pd = TypeDescriptor.GetProperties(rec).Find(field, True)
            If pd IsNot Nothing AndAlso Not pd.IsReadOnly Then pd.SetValue(rec, Convert.ChangeType(value, If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType)))
        End Sub

        Friend Sub Rebuild()
            If _init > 0 Then Return
            If TypeOf _list Is IBindingList Then RemoveHandler DirectCast(_list, IBindingList).ListChanged, AddressOf OnListChanged
            _list = Nothing
            If _dataSource IsNot Nothing Then
                Try
                    _list = TryCast(ListBindingHelper.GetList(_dataSource, _dataMember), IList)
                Catch ex As Exception
                End Try
            End If
            ' Records filled in later (a table adapter's Fill) show up.
            If TypeOf _list Is IBindingList Then AddHandler DirectCast(_list, IBindingList).ListChanged, AddressOf OnListChanged
            _filling = True
            Try
                _grid.Rows.Clear()
                _grid.Columns.Clear()
                Dim head As New DataGridViewTextBoxColumn With {.HeaderText = "", .ReadOnly = True, .Width = RowHeaderWidth, .Frozen = True}
                head.DefaultCellStyle.BackColor = SystemColors.Control
                _grid.Columns.Add(head)
                Dim n = Math.Max(1, RecordCount)
                ' In this stub SingleRecordView always shows record 0. Setting FocusedRecord above
                ' 0 moves nothing there, because ShowFocus finds no such column. BandsView is laid
                ' out like MultiRecordView, while in DevExpress both of these views show only the
                ' focused record.
                If LayoutStyle = LayoutViewStyle.SingleRecordView Then n = 1
                For r = 0 To n - 1
                    _grid.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = If(RecordCount > 1, (r + 1).ToString(), ""), .Width = RecordWidth,
                                      .AutoSizeMode = If(n = 1, DataGridViewAutoSizeColumnMode.Fill, DataGridViewAutoSizeColumnMode.NotSet)})
                Next
                _grid.ColumnHeadersVisible = RecordCount > 1 AndAlso LayoutStyle <> LayoutViewStyle.SingleRecordView
                ' Child rows follow their parent as plain rows, with no indent and no expand
                ' button. The DevExpress vertical grid nests them under a parent that can be
                ' collapsed.
                For Each row In Rows.Flatten()
                    AddGridRow(row, n)
                Next
            Finally
                _filling = False
            End Try
        End Sub

        Private Sub AddGridRow(row As BaseRow, records As Integer)
            If Not row.Visible Then Return
            Dim idx = _grid.Rows.Add()
            Dim gr = _grid.Rows(idx)
            gr.Tag = row
            gr.Cells(0).Value = row.Properties.Caption
            If TypeOf row Is CategoryRow Then
                gr.DefaultCellStyle.BackColor = SystemColors.ControlLight
                gr.DefaultCellStyle.Font = New Font(Font, FontStyle.Bold)
                gr.ReadOnly = True
                Return
            End If
            For r = 0 To records - 1
                Dim v = If(RecordCount = 0, Nothing, GetCellValue(row, r))
                Dim edit = row.Properties.RowEdit
                If (v IsNot Nothing AndAlso TypeOf v Is Boolean) OrElse TypeOf edit Is RepositoryItemCheckEdit Then
                    gr.Cells(r + 1) = New DataGridViewCheckBoxCell()
                    gr.Cells(r + 1).Value = TypeOf v Is Boolean AndAlso CBool(v)
                Else
                    If TypeOf edit Is RepositoryItemButtonEdit AndAlso Not TypeOf edit Is RepositoryItemPopupBase Then gr.Cells(r + 1) = New DataGridViewButtonCell()
                    Dim text As String
                    If edit IsNot Nothing Then
                        text = edit.GetDisplayText(v)
                    ElseIf row.Properties.Format.FormatType <> FormatType.None Then
                        text = row.Properties.Format.GetDisplayText(v)
                    Else
                        text = If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v))
                    End If
                    gr.Cells(r + 1).Value = text
                End If
                gr.Cells(r + 1).ReadOnly = Not OptionsBehavior.Editable OrElse row.Properties.ReadOnly OrElse RecordCount = 0
            Next
        End Sub

        Private Sub OnCellEdited(sender As Object, e As DataGridViewCellEventArgs)
            If _filling OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 1 Then Return
            Dim row = TryCast(_grid.Rows(e.RowIndex).Tag, BaseRow)
            If row Is Nothing OrElse _list Is Nothing Then Return
            Dim rec = e.ColumnIndex - 1
            Dim v = _grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            Dim lu = TryCast(row.Properties.RowEdit, RepositoryItemLookUpEditBase)
            If lu IsNot Nothing AndAlso TypeOf v Is String Then v = DevExpress.XtraGrid.GridEditorHelper.ParseText(lu, v)
            Try
                WriteField(_list(rec), row.Properties.FieldName, v)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub

        Private Sub OnCurrentCell(sender As Object, e As EventArgs)
            If _filling OrElse _grid.CurrentCell Is Nothing Then Return
            _focusedRecord = Math.Max(0, _grid.CurrentCell.ColumnIndex - 1)
            Dim row = TryCast(_grid.Rows(_grid.CurrentCell.RowIndex).Tag, BaseRow)
            If row IsNot _focusedRow Then
                Dim old = _focusedRow
                _focusedRow = row
                RaiseEvent FocusedRowChanged(Me, New Events.FocusedRowChangedEventArgs(row, old))
            End If
        End Sub

        Private Sub ShowFocus()
            If _focusedRow Is Nothing Then Return
            For Each gr As DataGridViewRow In _grid.Rows
                If gr.Tag Is _focusedRow AndAlso _focusedRecord + 1 < _grid.Columns.Count Then
                    _filling = True
                    Try
                        _grid.CurrentCell = gr.Cells(_focusedRecord + 1)
                    Catch ex As Exception
                    Finally
                        _filling = False
                    End Try
                    Exit For
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = Math.Max(0, _init - 1)
            Rebuild()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraVerticalGrid.Events

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As BaseRow
        Public ReadOnly Property OldRow As BaseRow

        Public Sub New(row As BaseRow, oldRow As BaseRow)
            Me.Row = row
            Me.OldRow = oldRow
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraVerticalGrid.Rows

    Public Enum RowTypeEnum
        RowCategory = 0
        RowEditor = 1
        RowMultiEditor = 2
    End Enum

    Public Class RowProperties
        Friend Owner As BaseRow

        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property RowEdit As RepositoryItem
        Public Property [ReadOnly] As Boolean
        ''' <summary>
        ''' This stub's grid never reads ImageIndex, Width, CellWidth, UnboundType or Value. It
        ''' shows no row images and no unbound values, and it takes cell widths only from
        ''' RecordWidth and RowHeaderWidth.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public Property Width As Integer
        Public Property CellWidth As Integer
        Public Property UnboundType As DevExpress.Data.UnboundColumnType
        Public ReadOnly Property Format As New FormatInfo()
        Public Property Value As Object
    End Class

    Public Class MultiEditorRowProperties
        Inherits RowProperties
    End Class

    Public Class MultiEditorRowPropertiesCollection
        Inherits DXCollection(Of MultiEditorRowProperties)
    End Class

    ''' <summary>The rows of a vertical grid or the child rows of a row; by index or by name.</summary>
    Public Class VGridRows
        Inherits DXCollection(Of BaseRow)

        Private ReadOnly _grid As VGridControl

        Friend Sub New(grid As VGridControl)
            _grid = grid
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As BaseRow
            Get
                For Each r In Flatten()
                    If String.Equals(r.Name, name, StringComparison.OrdinalIgnoreCase) Then Return r
                Next
                For Each r In Flatten()
                    If String.Equals(r.Properties.FieldName, name, StringComparison.OrdinalIgnoreCase) Then Return r
                Next
                Return Nothing
            End Get
        End Property

        Friend Iterator Function Flatten() As IEnumerable(Of BaseRow)
            For Each r In Me
                Yield r
                For Each c In r.ChildRows.Flatten()
                    Yield c
                Next
            Next
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As BaseRow)
            MyBase.InsertItem(index, item)
            If _grid IsNot Nothing Then _grid.Rebuild()
        End Sub
    End Class

    Public MustInherit Class BaseRow
        Inherits Component

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        ''' <summary>
        ''' In this stub Height is stored but never applied to the hosted grid row.
        ''' </summary>
        Public Property Height As Integer = -1
        Public ReadOnly Property Appearance As New AppearanceObject()
        ''' <summary>
        ''' ChildRows is built with no grid, so adding a child row after its parent is in the grid
        ''' triggers no Rebuild here. A changed Visible or Caption likewise shows only after the
        ''' next Rebuild, while DevExpress updates the grid at once.
        ''' </summary>
        Public ReadOnly Property ChildRows As New VGridRows(Nothing)
        Public ReadOnly Property Properties As RowProperties
        Public MustOverride ReadOnly Property XtraRowTypeID As Integer

        Protected Sub New(props As RowProperties)
            Properties = props
            props.Owner = Me
        End Sub
    End Class

    Public Class EditorRow
        Inherits BaseRow

        Public Sub New()
            MyBase.New(New RowProperties())
        End Sub

        Public Sub New(fieldName As String)
            Me.New()
            Properties.FieldName = fieldName
        End Sub

        Public Overrides ReadOnly Property XtraRowTypeID As Integer
            Get
                Return RowTypeEnum.RowEditor
            End Get
        End Property
    End Class

    Public Class CategoryRow
        Inherits BaseRow

        Public Sub New()
            MyBase.New(New RowProperties())
        End Sub

        Public Sub New(caption As String)
            Me.New()
            Properties.Caption = caption
        End Sub

        Public Overrides ReadOnly Property XtraRowTypeID As Integer
            Get
                Return RowTypeEnum.RowCategory
            End Get
        End Property
    End Class

    Public Class MultiEditorRow
        Inherits BaseRow

        ''' <summary>
        ''' In this stub the items of PropertiesCollection are never shown: a multi-editor row gets
        ''' one cell per record, taken from its own Properties. DevExpress shows each item of the
        ''' collection as a separate cell.
        ''' </summary>
        Public ReadOnly Property PropertiesCollection As New MultiEditorRowPropertiesCollection()

        Public Sub New()
            MyBase.New(New MultiEditorRowProperties())
        End Sub

        Public Overrides ReadOnly Property XtraRowTypeID As Integer
            Get
                Return RowTypeEnum.RowMultiEditor
            End Get
        End Property
    End Class

End Namespace
