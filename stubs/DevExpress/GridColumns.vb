' Stand-in for the DevExpress suite (XtraGrid: columns, summaries, level tree, localizer, grid enums).
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraGrid

    Public Enum ColumnGroupInterval
    [Default]
        Value
        [Date]
        DateMonth
        DateYear
        DateRange
        Alphabetical
        DisplayText
    End Enum

    Public Enum ColumnSortMode
    [Default]
        Value
        DisplayText
        Custom
    End Enum

    Public Enum ColumnFilterMode
        Value
        DisplayText
    End Enum

    ''' <summary>A total shown under a column or in a group row.</summary>
    Public Class GridSummaryItem
        Public Property SummaryType As SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object
        Friend Column As Columns.GridColumn

        ''' <summary>The total over the view's rows (the item's field, else its column's field).</summary>
        Public ReadOnly Property SummaryValue As Object
            Get
                If Column Is Nothing OrElse Column.View Is Nothing Then Return Nothing
                Dim v = Column.View
                Dim field = If(String.IsNullOrEmpty(FieldName), Column.FieldName, FieldName)
                Dim col = If(v.Columns.ColumnByFieldName(field), Column)
                Dim vals As New List(Of Decimal)
                For h = 0 To v.RowCount - 1
                    Dim x = v.GetRowCellValue(h, col)
                    If x Is Nothing OrElse TypeOf x Is DBNull Then Continue For
                    Try
                        vals.Add(Convert.ToDecimal(x))
                    Catch ex As Exception
                    End Try
                Next
                ' In this stub, Min, Max, Average and Sum use only the values that convert to
                ' Decimal, and values that do not convert are skipped without notice.
                ' SummaryItemType.Custom also falls through to Sum here. In DevExpress, Min and
                ' Max also work on columns such as dates, and a Custom total comes from the view's
                ' CustomSummaryCalculate event.
                Select Case SummaryType
                    Case SummaryItemType.Count : Return v.RowCount
                    Case SummaryItemType.Min : Return If(vals.Count = 0, Nothing, CObj(vals.Min()))
                    Case SummaryItemType.Max : Return If(vals.Count = 0, Nothing, CObj(vals.Max()))
                    Case SummaryItemType.Average : Return If(vals.Count = 0, Nothing, CObj(vals.Average()))
                    Case SummaryItemType.None : Return Nothing
                    Case Else : Return vals.Sum()
                End Select
            End Get
        End Property

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Property ShowInGroupColumnFooter As Columns.GridColumn

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As Columns.GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As Columns.GridColumn, displayFormat As String, tag As Object)
            Me.New(summaryType, fieldName, showInGroupColumnFooter, displayFormat)
            Me.Tag = tag
        End Sub
    End Class

    ''' <summary>A detail level (master-detail); the stand-in keeps it and shows only the main level.</summary>
    Public Class GridLevelNode
        Public Property RelationName As String = ""
        Public Property LevelTemplate As Views.Base.BaseView
        Public ReadOnly Property Nodes As New GridLevelNodeCollection()
    End Class

    Public Class GridLevelNodeCollection
        Inherits DXCollection(Of GridLevelNode)
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Enum ColumnFilterType
        None
        Value
        Custom
        AutoFilter
        [Like]
    End Enum

    Public Enum AutoFilterCondition
    [Default]
        [Like]
        Equals
        Contains
    End Enum

    Public Class ColumnFilterInfo
        Public Property FilterString As String = ""
        Public Property Type As ColumnFilterType

        Public Sub New()
        End Sub

        Public Sub New(type As ColumnFilterType, filterString As String)
            Me.FilterString = If(filterString, "")
            Me.Type = type
        End Sub
    End Class

    Public Class OptionsColumn
        Friend Column As GridColumn
        Private _allowEdit As Boolean = True

        ''' <summary>A change rebuilds the shown columns, so a column made editable later can be edited.</summary>
        Public Property AllowEdit As Boolean
            Get
                Return _allowEdit
            End Get
            Set(value As Boolean)
                _allowEdit = value
                If Column IsNot Nothing Then Column.Changed()
            End Set
        End Property
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSize As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property FixedWidth As Boolean
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AutoFilterCondition As AutoFilterCondition
    End Class

    ''' <summary>A column of a grid view: which field it shows, how, and where.</summary>
    Public Class GridColumn
        Inherits Component

        Private _visibleIndex As Integer = -1
        Private _fieldName As String = ""
        Private _sortOrder As ColumnSortOrder = ColumnSortOrder.None
        Private _groupIndex As Integer = -1
        Private _width As Integer = 75
        Private _caption As String = ""
        Friend Owner As Views.Base.ColumnView

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property CustomizationCaption As String = ""
        Private _columnEdit As RepositoryItem

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As RepositoryItem)
                _columnEdit = value
                Changed()
            End Set
        End Property
        Public Property UnboundType As UnboundColumnType = UnboundColumnType.Bound
        Public Property UnboundExpression As String = ""
        Public Property SortMode As ColumnSortMode = ColumnSortMode.Default
        Public Property GroupInterval As ColumnGroupInterval = ColumnGroupInterval.Default
        Public Property FilterMode As ColumnFilterMode = ColumnFilterMode.Value
        Private _filterInfo As New ColumnFilterInfo()

        Public Property FilterInfo As ColumnFilterInfo
            Get
                Return _filterInfo
            End Get
            Set(value As ColumnFilterInfo)
                _filterInfo = If(value, New ColumnFilterInfo())
                DataChanged()
            End Set
        End Property

        Public Property SortIndex As Integer = -1
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
        Public ReadOnly Property AppearanceCell As New AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()
        Public ReadOnly Property SummaryItem As New GridSummaryItem()

        Public Sub New()
            SummaryItem.Column = Me
            OptionsColumn.Column = Me
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = If(value < 0, -1, value)
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                If value Then
                    Dim n = 0
                    If Owner IsNot Nothing Then n = Owner.Columns.Where(Function(c) c.Visible).Count()
                    _visibleIndex = n
                Else
                    _visibleIndex = -1
                End If
                Changed()
            End Set
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As ColumnSortOrder)
                _sortOrder = value
                If value <> ColumnSortOrder.None AndAlso SortIndex < 0 AndAlso Owner IsNot Nothing Then
                    SortIndex = Owner.Columns.Where(Function(c) c.SortIndex >= 0).Count()
                End If
                If value = ColumnSortOrder.None Then SortIndex = -1
                DataChanged()
            End Set
        End Property

        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                _groupIndex = value
                If value >= 0 AndAlso _sortOrder = ColumnSortOrder.None Then _sortOrder = ColumnSortOrder.Ascending
                DataChanged()
            End Set
        End Property

        ''' <summary>The type of the column's values (its data field's type, or the unbound type).</summary>
        Public ReadOnly Property ColumnType As Type
            Get
                Select Case UnboundType
                    Case UnboundColumnType.Integer : Return GetType(Integer)
                    Case UnboundColumnType.Decimal : Return GetType(Decimal)
                    Case UnboundColumnType.DateTime : Return GetType(DateTime)
                    Case UnboundColumnType.String : Return GetType(String)
                    Case UnboundColumnType.Boolean : Return GetType(Boolean)
                    Case UnboundColumnType.Object : Return GetType(Object)
                End Select
                If Owner IsNot Nothing Then
                    Dim pd = Owner.Data.FindProperty(FieldName)
                    If pd IsNot Nothing Then Return pd.PropertyType
                End If
                Return GetType(Object)
            End Get
        End Property

        Public ReadOnly Property View As Views.Base.ColumnView
            Get
                Return Owner
            End Get
        End Property

        Public Function GetCaption() As String
            If Not String.IsNullOrEmpty(Caption) Then Return Caption
            Return FieldName
        End Function

        Public Overrides Function ToString() As String
            Return GetCaption()
        End Function

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.OnColumnsChanged()
        End Sub

        Private Sub DataChanged()
            If Owner IsNot Nothing Then Owner.OnDataLayoutChanged()
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Property Column As GridColumn
        Public Property SortOrder As ColumnSortOrder

        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
    End Class

    ''' <summary>The sorted columns of a view; adding an entry sorts the view by that column.</summary>
    Public Class GridColumnSortInfoCollection
        Inherits DXCollection(Of GridColumnSortInfo)

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSortInfo)
            MyBase.InsertItem(index, item)
            If item.Column IsNot Nothing Then
                item.Column.SortIndex = Count - 1
                item.Column.SortOrder = item.SortOrder
            End If
        End Sub

        Protected Overrides Sub ClearItems()
            For Each i In Me
                If i.Column IsNot Nothing Then i.Column.SortOrder = ColumnSortOrder.None
            Next
            MyBase.ClearItems()
        End Sub
    End Class

    ''' <summary>The columns of a view; by index, by field name or by column name.</summary>
    Public Class GridColumnCollection
        Inherits DXCollection(Of GridColumn)

        Private ReadOnly _view As Views.Base.ColumnView

        Friend Sub New(view As Views.Base.ColumnView)
            _view = view
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Overloads Function Add() As GridColumn
            Dim c As New GridColumn()
            Add(c)
            Return c
        End Function

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return ColumnByName(fieldName)
        End Function

        Friend Function ColumnByName(name As String) As GridColumn
            For Each c In Me
                If String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.Owner = _view
            MyBase.InsertItem(index, item)
            _view.OnColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _view.OnColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _view.OnColumnsChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Localization

    ''' <summary>Texts of the grid's own captions and menus; a subclass set as Active replaces them.</summary>
    Public Class GridLocalizer
        Inherits DevExpress.Utils.Localization.XtraLocalizer(Of GridStringId)
    End Class

End Namespace
