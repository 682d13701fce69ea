' Shows customers (hidden id, surname Nachname, first name Vorname) in a DevExpress grid, using a
' DataTable that the constructor builds and binds. FillData unbinds the grid, optionally clears
' the table, appends each item via Add, writes the row count into the amount box, empties the
' caller's list and rebinds. The grid's main view must be a GridView.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Public Class CCustomerList

    Private grid As GridControl
    Private gridView As GridView
    Public data As New DataTable
    Private sorder As DevExpress.Data.ColumnSortOrder
    Private amount As TextEdit

    Friend WriteOnly Property SortOrder() As DevExpress.Data.ColumnSortOrder
        Set(ByVal value As DevExpress.Data.ColumnSortOrder)
            sorder = value
            ' Applying the order to the Nachname column re-sorts the view at once. This needs the
            ' constructor to have run, since gridView is set there.
            gridView.Columns("Nachname").SortOrder = sorder
        End Set
    End Property

    Friend ReadOnly Property Count() As Integer
        Get
            Return data.Rows.Count
        End Get
    End Property

    Public Sub New(ByRef _grid As GridControl, ByRef _amount As DevExpress.XtraEditors.TextEdit, Optional ByVal _sortorder As DevExpress.Data.ColumnSortOrder = Nothing)
        grid = _grid
        gridView = grid.MainView

        InitData()
        ' Stored before InitGridColumns, which applies it to the Nachname column.
        sorder = _sortorder
        InitGridColumns()
        amount = _amount
    End Sub

    Friend Sub Add(ByVal pos As CCustomerDataXS)
        Dim autoadd As Boolean = False

        data.Rows.Add(pos.id, pos.nachname, pos.vorname)

    End Sub

    Friend Sub FillData(ByRef tlist As List(Of CCustomerDataXS), Optional ByVal clearList As Boolean = True)

        ' The grid is unbound while rows are added and bound again afterwards, so it picks up the
        ' updated table.
        grid.DataSource = Nothing
        If clearList = True Then data.Clear()
        Dim i As Integer = 0
        Dim k As Integer = 0

        For Each pos As CCustomerDataXS In tlist
            Add(pos)
        Next
        updateAmount()

        ' The caller's list is emptied, so the same list cannot be loaded twice.
        tlist.Clear()

        grid.DataSource = data
    End Sub

    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type, Optional ByVal ro As Boolean = False)
        Dim newColumn As New DataColumn(name, type)

        newColumn.Caption = name
        newColumn.ReadOnly = ro
        data.Columns.Add(newColumn)
    End Sub

    Private Sub InitData()
        data = New DataTable("ColumnsTable")
        data.BeginInit()
        AddColumn(data, "id", Type.GetType("System.Int32"), True)
        AddColumn(data, "Nachname", Type.GetType("System.String"))
        AddColumn(data, "Vorname", Type.GetType("System.String"))

        data.EndInit()
    End Sub



    Private Sub InitGridColumns()

        grid.DataSource = data
        ' PopulateColumns creates one grid column per table column, so the names used below exist.
        grid.DefaultView.PopulateColumns()
        gridView.BestFitColumns()

        With gridView
            .Columns("id").Visible = False

            .Columns("Nachname").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Nachname").Width = 120
            .Columns("Nachname").SortOrder = sorder

            .Columns("Vorname").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Columns("Vorname").Width = 80

            .OptionsBehavior.Editable = False
            .OptionsSelection.EnableAppearanceFocusedCell = False
        End With
    End Sub

    Public Sub removeDataRow(ByVal idx As Integer)
        ' DeleteRow takes a view row handle, which can differ from the table index once sorted.
        ' The bound DataRow is removed, so Count is already lower when updateAmount runs.
        gridView.DeleteRow(idx)
        updateAmount()
    End Sub

    Private Sub updateAmount()
        amount.Text = Count.ToString
    End Sub
End Class
