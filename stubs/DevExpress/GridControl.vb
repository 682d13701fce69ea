' Stand-in for the DevExpress suite (XtraGrid: the GridControl, which hosts a DataGridView that its main view fills).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Class EmbeddedNavigatorSettings
        Public Property Margin As Padding
        Public Property TextStringFormat As String = ""
    End Class

    Public Class ViewRepositoryCollection
        Inherits DXCollection(Of BaseView)
    End Class

    ''' <summary>The grid: shows the main view's visible columns over the rows of its DataSource.</summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize, DevExpress.XtraPrinting.IPrintable

        Friend Const InvalidRowHandle As Integer = Integer.MinValue

        Friend ReadOnly Inner As New DataGridView()
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _keptMember As KeptDataMember
        Private _mainView As BaseView
        Private _init As Integer

        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection()
        Public ReadOnly Property RepositoryItems As New DXCollection(Of RepositoryItem)()
        Public ReadOnly Property LevelTree As New GridLevelNode()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public ReadOnly Property EmbeddedNavigator As New EmbeddedNavigatorSettings()
        Public Property UseEmbeddedNavigator As Boolean
        Public Property MenuManager As Object
        Public Property AllowRestoreSelectionAndFocusedRow As DefaultBoolean = DefaultBoolean.Default

        Public Sub New()
            Inner.Dock = DockStyle.Fill
            Inner.VirtualMode = True
            Inner.AllowUserToAddRows = False
            Inner.AllowUserToDeleteRows = False
            Inner.AllowUserToResizeRows = False
            Inner.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Inner.BackgroundColor = SystemColors.Window
            Inner.BorderStyle = BorderStyle.None
            Inner.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            Controls.Add(Inner)
            AddHandler Inner.CellValueNeeded, Sub(s, e) If ColumnMain IsNot Nothing Then ColumnMain.OnCellValueNeeded(e)
            AddHandler Inner.CellValuePushed, Sub(s, e) If ColumnMain IsNot Nothing Then ColumnMain.OnCellValuePushed(e)
            AddHandler Inner.CellBeginEdit, Sub(s, e) If ColumnMain IsNot Nothing Then ColumnMain.OnCellBeginEdit(e)
            AddHandler Inner.CurrentCellChanged, Sub(s, e) If ColumnMain IsNot Nothing Then ColumnMain.OnCurrentCellChanged()
            AddHandler Inner.SelectionChanged, Sub(s, e) If ColumnMain IsNot Nothing Then ColumnMain.OnGridSelectionChanged()
            AddHandler Inner.CellMouseClick, Sub(s, e) If ColumnMain IsNot Nothing Then ColumnMain.OnGridCellClick(e)
            AddHandler Inner.CellFormatting, Sub(s, e) If ColumnMain IsNot Nothing Then ColumnMain.OnGridCellFormatting(e)
            AddHandler Inner.CurrentCellDirtyStateChanged, AddressOf OnDirtyState
            ' Mono toggles a check box cell on its content click without telling it dirty: the click ends the edit.
            AddHandler Inner.CellContentClick, Sub(s, e) If TypeOf Inner.CurrentCell Is DataGridViewCheckBoxCell AndAlso Inner.IsCurrentCellInEditMode Then Inner.EndEdit()
            AddHandler Inner.ColumnHeaderMouseClick, AddressOf OnHeaderClick
            AddHandler Inner.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Inner.Click, Sub(s, e)
                                        OnClick(e)
                                        If ColumnMain IsNot Nothing Then ColumnMain.RaiseClick(e)
                                    End Sub
            AddHandler Inner.DoubleClick, Sub(s, e)
                                              OnDoubleClick(e)
                                              If ColumnMain IsNot Nothing Then ColumnMain.RaiseDoubleClick(e)
                                          End Sub
            AddHandler Inner.KeyDown, Sub(s, e)
                                          OnKeyDown(e)
                                          If ColumnMain IsNot Nothing AndAlso Not e.Handled Then ColumnMain.RaiseKeyDown(e)
                                      End Sub
            AddHandler Inner.KeyPress, Sub(s, e)
                                           OnKeyPress(e)
                                           If ColumnMain IsNot Nothing AndAlso Not e.Handled Then ColumnMain.RaiseKeyPress(e)
                                       End Sub
            AddHandler Inner.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler Inner.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler Inner.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler Inner.MouseMove, Sub(s, e) OnMouseMove(e)
        End Sub

        Private ReadOnly Property ColumnMain As ColumnView
            Get
                Return TryCast(_mainView, ColumnView)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _keptMember = KeptDataMember.Of(value)
                Rebind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Rebind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    If value.GridControl IsNot Me Then value.GridControl = Me
                End If
                Rebind()
            End Set
        End Property

        Public ReadOnly Property DefaultView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public ReadOnly Property Views As ViewRepositoryCollection
            Get
                Return ViewCollection
            End Get
        End Property

        ''' <summary>The list behind DataSource and DataMember (a DataView for a table, the BindingSource itself...).</summary>
        Friend Function ResolveList() As IList
            If _dataSource Is Nothing Then Return Nothing
            Try
                _keptMember?.Restore()
                Return TryCast(ListBindingHelper.GetList(_dataSource, _dataMember), IList)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Private Sub Rebind()
            If _init > 0 OrElse _mainView Is Nothing Then Return
            _mainView.Attach()
        End Sub

        Public Sub RefreshDataSource()
            If _mainView IsNot Nothing Then _mainView.RefreshData()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = Math.Max(0, _init - 1)
            Rebind()
        End Sub

        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            MyBase.OnBindingContextChanged(e)
            Rebind()
        End Sub

        Private Sub OnDirtyState(sender As Object, e As EventArgs)
            If TypeOf Inner.CurrentCell Is DataGridViewCheckBoxCell AndAlso Inner.IsCurrentCellDirty Then Inner.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub OnHeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim v = ColumnMain
            If v Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            Dim c = TryCast(Inner.Columns(e.ColumnIndex).Tag, Columns.GridColumn)
            If c Is Nothing OrElse c.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            ' In this stub, a left click always sorts by the clicked column alone, toggling
            ' between ascending and descending, and ignores Shift and Ctrl. In DevExpress,
            ' Shift+click adds the column to the existing sort and Ctrl+click clears its sort.
            Dim newOrder = If(c.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Data.ColumnSortOrder.Ascending)
            v.BeginUpdate()
            For Each other In v.Columns
                If other IsNot c AndAlso other.GroupIndex < 0 Then other.SortOrder = DevExpress.Data.ColumnSortOrder.None
            Next
            c.SortIndex = 0
            c.SortOrder = newOrder
            v.EndUpdate()
            Inner.Columns(e.ColumnIndex).HeaderCell.SortGlyphDirection = If(newOrder = DevExpress.Data.ColumnSortOrder.Ascending, SortOrder.Ascending, SortOrder.Descending)
        End Sub

        ' ---- export and print ----

        Public Sub ExportToXls(filePath As String)
            If ColumnMain IsNot Nothing Then ColumnMain.ExportToXls(filePath)
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            If ColumnMain IsNot Nothing Then ColumnMain.ExportToXlsx(filePath)
        End Sub

        Public Sub ExportToPdf(filePath As String)
            If ColumnMain IsNot Nothing Then ColumnMain.ExportToPdf(filePath)
        End Sub

        Public Sub ExportToText(filePath As String)
            If ColumnMain IsNot Nothing Then ColumnMain.ExportToText(filePath)
        End Sub

        Public Sub ExportToHtml(filePath As String)
            If ColumnMain IsNot Nothing Then ColumnMain.ExportToHtml(filePath)
        End Sub

        Public Sub Print()
            ' In this stub, Print opens a print preview of the grid. In DevExpress,
            ' GridControl.Print sends the grid straight to the default printer without a preview.
            If ColumnMain IsNot Nothing Then GridExport.Print(ColumnMain)
        End Sub
    End Class

End Namespace
