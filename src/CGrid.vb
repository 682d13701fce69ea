''' <summary>
''' Holds three classes that work apart from each other. CEvalData keeps customer, product and
''' service counts and sales sums, which can be cleared, added up and copied. CMultiColumnSimpleGrid
''' binds a DevExpress GridControl to a DataTable of string columns. Its constructor stores the
''' header and caption lists, builds the table from them in InitData and binds it in
''' InitGridColumns; the other methods then fill, filter, query and export rows through the table or
''' the grid view. CPlanServiceData is a planservice_lu record that reads and writes itself through
''' a shared CDbSession. That session is either a connected one or a default "termin" session, and
''' target group names come from a shared lookup dictionary loaded once through a "system" session.
''' </summary>
Public Class CEvalData
    Public customerAmount As Integer
    Public productAmount As Integer
    Public productSales As Decimal
    Public serviceAmount As Integer
    Public serviceSales As Decimal
    ''' <summary>
    ''' Kept apart from the counters: clear, Add and Copy leave this field as it is, and totalSales
    ''' reads only its own argument of the same name.
    ''' </summary>
    Public discounts As Decimal

    Public Sub clear()
        customerAmount = 0
        productAmount = 0
        serviceAmount = 0
        productSales = 0
        serviceSales = 0
    End Sub

    ''' <summary>
    ''' The discount is subtracted by its absolute value, so either sign lowers the total:
    ''' productSales 100, serviceSales 50 and discounts -20 or 20 both give 130.
    ''' </summary>
    Public Function totalSales(Optional ByVal discounts As Decimal = 0) As Decimal
        Return productSales + serviceSales - Math.Abs(discounts)
    End Function

    ''' <summary>
    ''' Addiert die Daten aus dem angegebenen Parameter auf das aktuelle Objekt
    ''' </summary>
    ''' <param name="value">Daten, die dem Objekt aufaddiert werden sollen</param>
    Public Sub Add(ByVal value As CEvalData)
        ' Each counter and sum is increased by the matching value; a Nothing argument throws a
        ' NullReferenceException when the With block reads its fields.
        With value
            customerAmount += .customerAmount
            productAmount += .productAmount
            serviceAmount += .serviceAmount
            productSales += .productSales
            serviceSales += .serviceSales
        End With
    End Sub

    ''' <summary>
    ''' Overwrites the counters and sums with those of value, while discounts stays unchanged.
    ''' </summary>
    Public Sub Copy(ByVal value As CEvalData)
        With value
            customerAmount = .customerAmount
            productAmount = .productAmount
            serviceAmount = .serviceAmount
            productSales = .productSales
            serviceSales = .serviceSales
        End With
    End Sub
End Class

''' <summary>
''' Wraps a DevExpress grid whose main view must be a GridView. Rows live in a DataTable with one
''' String column per header, and the view shows that table.
''' </summary>
Public Class CMultiColumnSimpleGrid

#Region "Member"
    ''' <summary>
    ''' Counts the rows of the underlying table. This can differ from gridView.RowCount, which
    ''' GetColumnIndexOf and exportToCSV use, when a filter hides rows.
    ''' </summary>
    Public ReadOnly Property RowCount As Integer
        Get
            Return data.Rows.Count
        End Get
    End Property
    Public Sub Redraw()
        gridView.RefreshData()
    End Sub

    ''' <summary>
    ''' Lies die Anzahl an Spalten im Grid
    ''' </summary>
    ''' <remarks>Anzahl an Spalten (kann variieren)</remarks>
    Public columnCount As Integer
    ''' <summary>
    ''' Field names of the table columns, in column order; columnCount is taken from its length.
    ''' </summary>
    Public columnHeader As List(Of String)
    ''' <summary>
    ''' Captions read by the same index as columnHeader, so this list needs at least as many entries
    ''' as the headers or InitData throws.
    ''' </summary>
    Public columnCaption As List(Of String)
    ''' <summary>
    ''' Replaced by a new table in InitData; the grid is bound to that new instance.
    ''' </summary>
    Private data As New DataTable
    Private grid As DevExpress.XtraGrid.GridControl
    Private gridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Entspricht der Anzahl von Rows aus der DB
    ''' Nötig um zu Prüfen was zu speichern ist
    ''' </summary>
    ''' <remarks>Anzahl der Rows aus der DB</remarks>
    Public rowsOnLoad As Integer
#End Region
    ''' <summary>
    ''' Initialisiert ein Multi-Column-Grid
    ''' </summary>
    ''' <param name="_columnHeader">
    '''     Auflistung aller Spaltenheader
    '''     Die Anzahl ergibt die Anzahl an Spalten
    '''     ACHTUNG: Nicht mehr doppelt vergeben
    ''' </param>
    Public Sub New(ByRef _grid As DevExpress.XtraGrid.GridControl,
                   ByVal _columnHeader As List(Of String),
                   ByVal _columnCaption As List(Of String))
        grid = _grid
        ' The cast throws an InvalidCastException when the grid's main view is not a GridView.
        gridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        rowsOnLoad = 0
        columnCount = _columnHeader.Count
        columnHeader = _columnHeader
        columnCaption = _columnCaption

        ' The table must exist before InitGridColumns binds it as the grid's data source.
        InitData()
        InitGridColumns()
    End Sub

    Friend Sub ClearGrid()
        data.Clear()
    End Sub
    Friend Sub RemoveAll()
        data.Rows.Clear()
    End Sub
    ''' <summary>
    ''' The index is the row's position in the DataTable, which can differ from its position in a
    ''' sorted or filtered view.
    ''' </summary>
    Friend Sub Remove(ByVal idx As Integer)
        data.Rows.RemoveAt(idx)
    End Sub
    Friend Sub Remove(ByVal row As DataRow)
        data.Rows.Remove(row)
    End Sub
    Friend Sub RemoveSelected()
        ' Works on the view's selection; the deleted rows also leave the bound DataTable.
        gridView.DeleteSelectedRows()
    End Sub

    Friend Sub AddToList(ByVal pos As String())
        ' Values fill the columns in order. An array longer than the column count is rejected by
        ' the DataRowCollection, while a shorter one leaves the trailing cells at their defaults.
        data.Rows.Add(pos)
    End Sub
    Friend Sub AddToList(ByVal DataObject As List(Of String))
        ' Copies exactly the first columnCount entries. The loop over columnHeader only counts
        ' columns, so a shorter DataObject throws ArgumentOutOfRangeException and extra entries
        ' are ignored.
        Dim addDefRecord(columnCount - 1) As String
        Dim idx As Integer = 0

        For Each hdr As String In columnHeader
            addDefRecord(idx) = DataObject(idx)
            idx += 1
        Next

        data.Rows.Add(addDefRecord)
    End Sub

    ''' <summary>
    ''' Filtern nach Gültigkeit eines Ausdruckes auf eine einzelne Spalte (and by column possible)
    ''' </summary>
    ''' <param name="column">Spalte, Filtere nur gegen Spalte</param>
    ''' <param name="filter">Filterausdruck</param>
    ''' <remarks>Filterung auf beliebige Spalte des Grids</remarks>
    Friend Sub SetSimpleFilter(ByVal column As String, ByVal filter As String)
        ' Replaces any earlier filter on that column with a custom filter expression.
        gridView.Columns(column).FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Custom, filter)
    End Sub

    ''' <summary>
    ''' Füllt die Rows des Grids
    ''' </summary>
    Friend Sub FillData(ByRef tlist As List(Of List(Of String)))
        Dim count As Integer = 0
        Dim idx As Integer = 0

        ' Existing rows are removed first, so FillData replaces rather than appends.
        data.Clear()

        ' A Nothing list leaves the table empty and rowsOnLoad unchanged.
        If tlist Is Nothing Then
        Else
            For Each l As List(Of String) In tlist
                If l Is Nothing Then
                    data.Rows.Add(l)
                Else
                    data.Rows.Add(l.ToArray())
                End If
                count += 1
            Next

            ' Counts every entry of tlist, so three lists give rowsOnLoad 3, matching the rows
            ' just added.
            rowsOnLoad = count
        End If
    End Sub

    ''' <summary>
    ''' Add columnd to datatable
    ''' </summary>
    ''' <param name="data">table to add</param>
    ''' <param name="name">Name of the column</param>
    ''' <param name="caption">Caption of the column</param>
    ''' <param name="type">Data type</param>
    ''' <param name="ro">Whether column is read-only</param>
    Public Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal caption As String, type As Type, Optional ByVal ro As Boolean = False)
        Dim col As New DataColumn(name, type)
        col.Caption = caption
        col.ReadOnly = ro
        data.Columns.Add(col)
    End Sub
    Public Sub AddColumn(ByVal column As DataColumn)
        ' Adds to the current bound table. Such a column lies beyond columnCount, so
        ' ReadOnlyAllColumns and exportToCSV do not reach it.
        data.Columns.Add(column)
    End Sub

    ''' <summary>
    ''' Set column visibility
    ''' </summary>
    ''' <param name="columnname">Name of column or field name</param>
    ''' <param name="visible">indicates visibility</param>
    Public Sub VisibilityColumn(ByVal columnname As String, ByVal visible As Boolean)
        gridView.Columns(columnname).Visible = visible
    End Sub

    ''' <summary>
    ''' Set alignment of text inside ReadOnly column
    ''' </summary>
    ''' <param name="columnname">Name of column or field name</param>
    ''' <param name="alignmentValue">DevExpress Alignment setting</param>
    Public Sub SetAlignment(ByVal columnname As String, ByVal alignmentValue As DevExpress.Utils.HorzAlignment)
        gridView.Columns(columnname).AppearanceCell.TextOptions.HAlignment = alignmentValue
        ' The same alignment is set for cells and header so both line up.
        gridView.Columns(columnname).AppearanceHeader.TextOptions.HAlignment = alignmentValue
    End Sub

    ''' <summary>
    ''' Set column of specific row to read-only
    ''' </summary>
    ''' <param name="columnname">Name of column or field name within the datarow</param>
    ''' <param name="_readOnly">Inidcates readonly or readwrite column</param>
    Public Sub ReadOnlyColumn(ByVal columnname As String, ByVal _readOnly As Boolean)
        ' Applies to the whole column in every row, through the view's column options rather than
        ' the DataColumn.
        gridView.Columns(columnname).OptionsColumn.ReadOnly = _readOnly
    End Sub
    ''' <summary>
    ''' Set all columns of specific row to read-only
    ''' </summary>
    Public Sub ReadOnlyAllColumns(ByVal _readOnly As Boolean)
        Dim i As Integer
        Dim maxColumn = columnCount - 1
        ' Walks view columns 0 to columnCount - 1, relying on PopulateColumns having created them
        ' in header order.
        For i = 0 To maxColumn
            gridView.Columns(i).OptionsColumn.ReadOnly = _readOnly
        Next
    End Sub

    ''' <summary>
    ''' Selektiere spezifische Zeile
    ''' </summary>
    Public Sub SelectRow(ByVal rowIndex As Integer)
        ' Moves focus to the row whose view handle is rowIndex.
        gridView.FocusedRowHandle = rowIndex
    End Sub

    ''' <summary>
    ''' Selektiere spezifische Zeile
    ''' </summary>
    ''' <remarks>Strike by Column index</remarks>
    Public Sub SelectCell(ByVal rowIndex As Integer, ByVal column As Integer)
        gridView.SelectCell(rowIndex, gridView.Columns(column))
    End Sub

    ''' <summary>
    ''' Selektiere spezifische Zeile
    ''' </summary>
    ''' <remarks>Strike by Column name</remarks>
    Public Sub SelectCell(ByVal rowIndex As Integer, ByVal column As String)
        gridView.SelectCell(rowIndex, gridView.Columns(column))
    End Sub

    ''' <summary>
    ''' Ermittle if Index einer Spalte für den angegebenen Itemwert
    ''' </summary>
    ''' <returns>Index oder Anzahl der Zeilen, wenn nicht gefunden</returns>
    Public Function GetColumnIndexOf(ByVal columnname As String, ByVal value As String) As Integer
        Dim created As String = ""
        Dim row As DataRow
        Dim idx As Integer = 0

        ' Returns the position among the view's rows of the first row whose cell text in
        ' columnname equals value. With rows A, B, C and value B the result is 1; with value X the
        ' loop runs out and returns 3, the row count.
        For rowIdx = 0 To gridView.RowCount - 1
            row = gridView.GetDataRow(rowIdx)
            created = row.Item(columnname).ToString()
            If created = value Then
                Exit For
            End If

            idx += 1
        Next

        Return idx
    End Function

    Public Function GetRowColumnItem(ByVal row As Integer, ByVal column As Integer) As String
        Dim item As String = ""

        ' rowIndex is a view row handle. When GetDataRow gives Nothing, the empty string is
        ' returned.
        Dim r As DataRow = gridView.GetDataRow(row)
        If Not r Is Nothing Then
            item = r.Item(column).ToString()
        End If

        Return item
    End Function
    Public Function GetRowColumnItem(ByVal row As Integer, ByVal columnName As String) As String
        Dim item As String = ""

        ' Same as the index overload, but the column is looked up by field name.
        Dim r As DataRow = gridView.GetDataRow(row)
        If Not r Is Nothing Then
            item = r.Item(columnName).ToString()
        End If

        Return item
    End Function

    ''' <summary>
    ''' Initialisieren der Grid-Datenquelle
    ''' </summary>
    ''' <remarks>
    ''' Anzahl an spalten passend zur Anzahl der Spaltenheader setzen
    ''' </remarks>
    Protected Sub InitData()
        Dim hdr As String = ""
        Dim captn As String = ""

        ' A new empty table with one writable String column per header; the grid is bound to it
        ' afterwards.
        data = New DataTable("ColumnsTable")
        Dim maxcolumns = columnCount - 1
        For idx = 0 To maxcolumns
            hdr = columnHeader(idx)
            captn = columnCaption(idx)
            AddColumn(data, hdr, captn, Type.GetType("System.String"), False)
        Next

        data.EndInit()
    End Sub
    ''' <summary>
    ''' Initialisieren der Grid-Spalten
    ''' </summary>
    ''' <remarks>Spalten in den Grid-Header einsetzen</remarks>
    Private Sub InitGridColumns()
        grid.DataSource = data
        ' Creates one view column per table column, in table order. BestFitColumns then sizes them
        ' while the table is still empty.
        grid.DefaultView.PopulateColumns()
        gridView.BestFitColumns()
        With gridView
            ' Turns off the extra highlight of the focused cell, so only row focus is shown.
            .OptionsSelection.EnableAppearanceFocusedCell = False
        End With
    End Sub

    ''' <summary>
    ''' Export the current grid into a CSV file
    ''' </summary>
    ''' <param name="filename">Destination filename</param>
    Public Sub exportToCSV(ByVal filename As String)
        ' Overwrites an existing file and writes in the system's default ANSI encoding. The writer
        ' is created before the Try, so a failure to open the file throws without reaching the
        ' Finally.
        Dim sw As New IO.StreamWriter(filename, False, System.Text.Encoding.Default)
        Dim row As DataRow
        Dim rowtext As String
        Dim sep As Object = ";"
        Dim colItem As String = ""

        Try
            ' export headers
            rowtext = ""
            Dim idx As Integer = 1
            For Each colHdr As String In columnHeader
                ' The 1-based idx adds a separator after every header except the last, so headers
                ' a, b and c give a;b;c. Headers themselves are never quoted.
                rowtext += colHdr + IIf(idx < columnCount, sep, "")
                idx += 1
            Next
            sw.WriteLine(rowtext)

            ' export rows
            For rl = 0 To gridView.RowCount - 1
                row = gridView.GetDataRow(rl)
                rowtext = ""
                idx = 1
                For ci = 0 To columnCount - 1
                    ' Cells are read by DataRow column index, so only the first columnCount
                    ' columns are written.
                    colItem = row(ci).ToString()
                    ' Cell values holding the separator, a quote or a line break are quoted, with
                    ' inner quotes doubled.
                    If colItem.IndexOfAny(New Char() {";"c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
                        ' A cell holding a"b;c is written as "a""b;c".
                        colItem = """" + colItem.Replace("""", """""") + """"
                    End If
                    rowtext += colItem + IIf(idx < columnCount, sep, "")
                    idx += 1
                Next
                sw.WriteLine(rowtext)
            Next
        Finally
            ' Closes the file even when writing a row fails.
            sw.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Export into Excel file
    ''' </summary>
    ''' <param name="filename">Destination filename</param>
    ''' <param name="sheetName">Name of the sheet to write</param>
    Public Sub exportToExcel(ByVal filename As String, ByVal sheetName As String)
    End Sub

End Class

''' <summary>
''' Plandienstleistungsdatenklasse
''' </summary>
Public Class CPlanServiceData
    Inherits CDbSessionObject

    Private Shared _targetGroupDict As Dictionary(Of Integer, String)
    ''' <summary>
    ''' Resolves a target group number to its description from the shared dictionary, loaded as
    ''' described below.
    ''' </summary>
    Private Shared ReadOnly Property _targetGroupName(ByVal key As Integer) As String
        Get
            Dim retval = ""
            Dim sess As CDbSession
            Dim luList As List(Of CLookup)

            ' Loaded once, on the first access that returns entries, through a separate "system"
            ' session. It is then shared by all instances and never reloaded, so later edits to
            ' zielgruppe_lu are not seen.
            If _targetGroupDict Is Nothing Then
                sess = New CDbSession("system")
                luList = sess.GetLookupWithBez("zielgruppe_lu")

                If luList IsNot Nothing AndAlso luList.Count > 0 Then
                    Dim dict As New Dictionary(Of Integer, String)
                    For Each l As CLookup In luList
                        ' A duplicate id in the lookup keeps the description that comes last.
                        dict(l.id) = l.description
                    Next
                    _targetGroupDict = dict
                End If
            End If

            ' A key not in the dictionary, or a dictionary still Nothing because the lookup gave
            ' no entries, throws here and is swallowed, so the name comes back empty.
            Try
                retval = _targetGroupDict(key)
            Catch ex As Exception

            End Try

            Return retval
        End Get
    End Property

    Public name As String
    Public description As String
    Public used As Integer
    Public tempID As Integer

    Public targetGroup As Integer
    Public ReadOnly Property targetGroupName As String
        Get
            Return _targetGroupName(targetGroup)
        End Get
    End Property

    ''' <summary>
    ''' When set, this session replaces the default one for every instance and for the shared
    ''' retrieveList calls, until DisconnectFromSession.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    ''' <summary>
    ''' Created once per process for the "termin" connection and used whenever no session is
    ''' connected.
    ''' </summary>
    Friend Shared __session As New CDbSession("termin")
    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If _connectedSession Is Nothing Then
                Return __session
            Else
                Return _connectedSession
            End If
        End Get
    End Property
    Protected Shared ReadOnly Property _tablename() As String
        Get
            Return "planservice_lu"
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session
        End Get
    End Property

    ''' <summary>
    ''' Geplante Aufgaben / Pläne
    ''' </summary>
    ''' <remarks>
    ''' Captured nur die Pläne, die gerade von Neuen gehalten werden (Memory)
    ''' relaod der Pläne nachdem insert, ... wird momentan vorausgesetzt
    ''' </remarks>
    Private _plannedTasks As List(Of CTaskPlanningData) = Nothing
    ''' <summary>
    ''' Loaded on first access from CTaskPlanningData by this record's id, which is 0 for an unsaved
    ''' record. If the load yields Nothing, the next access tries again.
    ''' </summary>
    Public ReadOnly Property plannedTasks As List(Of CTaskPlanningData)
        Get
            If _plannedTasks Is Nothing Then
                _plannedTasks = CTaskPlanningData.retrieveList(id, "")
            End If
            Return _plannedTasks
        End Get
    End Property

    ''' <summary>
    ''' Füge einen Plan einer geplanten Dienstleistung an
    ''' </summary>
    ''' <remarks>
    ''' WICHTIG: Pläne werden erst _nach_ dem Einfügen des Kopf-Eintrages angehängt!
    ''' </remarks>
    Public Sub addTask(ByVal task As CTaskPlanningData)
        ' Reading plannedTasks first loads the stored tasks, so a task added to a saved record
        ' joins those already stored.
        If plannedTasks Is Nothing Then
            _plannedTasks = New List(Of CTaskPlanningData)
        End If
        _plannedTasks.Add(task)
    End Sub
    ''' <summary>
    ''' Returns the first task whose tempID matches, or Nothing.
    ''' </summary>
    Public Function findTask(ByVal transientID As Integer) As CTaskPlanningData
        If Not plannedTasks Is Nothing AndAlso plannedTasks.Count > 0 Then
            For Each t As CTaskPlanningData In plannedTasks
                If t.tempID = transientID Then
                    Return t
                End If
            Next
        End If

        Return Nothing
    End Function
    Public Sub removeTask(ByVal transientID As Integer)
        If Not plannedTasks Is Nothing AndAlso plannedTasks.Count > 0 Then
            For Each t As CTaskPlanningData In plannedTasks
                If t.tempID = transientID Then
                    ' Leaving the loop right after Remove is needed because changing the list
                    ' inside For Each would throw on the next step; only the first match is
                    ' removed.
                    plannedTasks.Remove(t)
                    Exit For
                End If
            Next
        End If
    End Sub

    Public Sub New()
        clear()
        ' A transient key from the hash of the current long time string, until insert or readData
        ' replace it with the id. Objects created at the same displayed time get the same value.
        tempID = GlobalCache.Now.ToLongTimeString.GetHashCode
    End Sub
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        ' For stored records tempID mirrors id, as in readData and retrieveList.
        tempID = id
        retrieve()
    End Sub

    Public Sub New(ByVal _name As String, _
                   ByVal _description As String, _
                   ByVal _used As Boolean, _
                   ByVal _targetGroup As Integer)
        clear()
        id = 0
        name = _name
        description = _description
        ' CInt of True is -1 in Visual Basic, so used becomes -1 or 0.
        used = CInt(_used)
        targetGroup = _targetGroup
        tempID = GlobalCache.Now.ToLongTimeString.GetHashCode
    End Sub

    Public Overrides Sub clear()
        id = 0
        tempID = 0
        name = ""
        description = ""
        targetGroup = 0
        used = 0
    End Sub

    ''' <summary>
    ''' Kopiere alle Members in das geklonte Objekt
    ''' </summary>
    ''' <returns>Kopie</returns>
    Public Overrides Function clone() As CDbSessionObject
        ' The constructor gives the clone a fresh tempID. Setting id to 0 makes it save as a new
        ' record.
        Dim such As New CPlanServiceData
        With such
            .id = 0
            .name = name
            .description = description
            .used = used
            .targetGroup = targetGroup
        End With

        Return such
    End Function
    Public Function copy(ByRef copyInto As CPlanServiceData) As CPlanServiceData
        With copyInto
            ' As with clone, id is reset. tempID of copyInto keeps its previous value.
            .id = 0
            .name = name
            .description = description
            .used = used
            .targetGroup = targetGroup
        End With
        Return copyInto
    End Function

#Region "fields and values"
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
        ' German and English field names both map to the same member. "id" is accepted but
        ' ignored, and unknown names change nothing.
        Select Case fieldName
            Case "id"
            Case "name", "bezeichnung"
                name = value
            Case "description", "beschreibung"
                description = value
            Case "used"
                used = value
            Case "target_group", "zielgruppe"
                targetGroup = value
        End Select
    End Sub
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "name", "bezeichnung"
                Return name
            Case "description", "beschreibung"
                Return description
            Case "used"
                Return used
            Case "tempid"
                Return tempID
            Case "target_group", "zielgruppe"
                Return targetGroup
        End Select
        ' Unknown field names, and only those, give an empty string rather than Nothing.
        Return ""
    End Function
#End Region

#Region "CRUD"
    ''' <summary>
    ''' Einfügen ohne Planerfassung
    ''' </summary>
    Public Sub insert()
        ' Errors are recorded in hasError and errMessage instead of being thrown, so callers must
        ' check hasError after the call.
        hasError = False

        With session
            Try
                .PrepareSelect("INSERT INTO " + tablename + _
                               " (bezeichnung,beschreibung,used,zielgruppe)" + _
                               " VALUES (@p1,@p2,@p3,@p4)")
                ' Parameters are bound in the order of the placeholders @p1 to @p4; keep that
                ' order when changing the column list.
                .AddParam("bezeichnung", name, System.Data.DbType.AnsiString, System.Data.DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                .AddParam("beschreibung", description, System.Data.DbType.AnsiString, System.Data.DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                .AddParam("used", used, System.Data.DbType.Boolean, System.Data.DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                .AddParam("zielgruppe", targetGroup, System.Data.DbType.Int32, System.Data.DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                .ExecuteSelect()

                ' The new key is read before FinishSelect. tempID follows it, so tasks added after
                ' insert can be found by the stored id.
                id = .GetId
                tempID = id

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", System.Data.DbType.Int32)
            name = .Value("bezeichnung", System.Data.DbType.AnsiString)
            description = .Value("beschreibung", System.Data.DbType.AnsiString)
            ' The Boolean column is stored in an Integer field, so True becomes -1.
            used = .Value("used", System.Data.DbType.Boolean)
            targetGroup = .Value("zielgruppe", System.Data.DbType.Int32)

            tempID = id
        End With
    End Sub

    Public Shared Function retrieveList(ByVal whereTargetGroup As Integer, _
                                        Optional ByVal comparer As String = "=", _
                                        Optional ByVal withCommon As Boolean = True, _
                                        Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim retList As List(Of CDbSessionObject) = Nothing
        Dim data As CPlanServiceData = Nothing

        ' Any comparer outside the six listed operators becomes "=", and the regex lets through
        ' only word characters, spaces, commas, dots and brackets. "bezeichnung DESC" passes,
        ' while "name;x" is dropped and the list stays unsorted.
        If comparer IsNot Nothing AndAlso Not {"=", "<>", "<", ">", "<=", ">="}.Contains(comparer.Trim) Then comparer = "="
        If orderByField IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]*$") Then orderByField = ""

        _hasError = False
        With _session
            ' For group 3, comparer "<>" and withCommon True this yields WHERE ((zielgruppe<>@p1)
            ' OR (zielgruppe=@p2)), where @p2 is bound to 0 so group 0 rows count as common. A
            ' Nothing or empty orderByField compares equal to "" and adds no ORDER BY.
            Dim sql As String = "SELECT * FROM " + _tablename + " WHERE ((zielgruppe" + comparer + "@p1) " + IIf(withCommon, "OR (zielgruppe=@p2))", ")") + _
                                IIf(Not (orderByField = ""), " ORDER BY " + orderByField, "")
            Try
                .PrepareSelect(sql)
                .AddParam("zielgruppe", whereTargetGroup, System.Data.DbType.Int32, System.Data.DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                If withCommon Then
                    .AddParam("zielgruppe", 0, System.Data.DbType.Int32, System.Data.DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                End If
                ' Callers get Nothing when the select did not run, an empty list after an
                ' exception, and a filled list otherwise; _hasError tells the cases apart.
                If .ExecuteSelect Then
                    retList = New List(Of CDbSessionObject)
                    While .Read
                        data = New CPlanServiceData
                        data.id = .Value("id", System.Data.DbType.Int32)
                        data.name = .Value("bezeichnung", System.Data.DbType.AnsiString)
                        data.description = .Value("beschreibung", System.Data.DbType.AnsiString)
                        data.used = .Value("used", System.Data.DbType.Boolean)
                        data.targetGroup = .Value("zielgruppe", System.Data.DbType.Int32)

                        data.tempID = data.id
                        retList.Add(data)
                    End While
                End If

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                _hasError = True
                _errMessage = ex.Message

                If Not IsNothing(retList) Then
                    retList.Clear()
                End If
            End Try
        End With

        Return retList
    End Function
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim retList As List(Of CDbSessionObject) = Nothing
        Dim data As CPlanServiceData = Nothing

        If orderByField IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]*$") Then orderByField = ""

        _hasError = False
        With _session
            ' Same reading loop as the filtered overload, over every row of the table.
            Dim sql As String = "SELECT * FROM " + _tablename + _
                                IIf(Not (orderByField = ""), " ORDER BY " + orderByField, "")
            Try
                .PrepareSelect(sql)
                If .ExecuteSelect Then
                    retList = New List(Of CDbSessionObject)
                    While .Read
                        data = New CPlanServiceData
                        data.id = .Value("id", System.Data.DbType.Int32)
                        data.name = .Value("bezeichnung", System.Data.DbType.AnsiString)
                        data.description = .Value("beschreibung", System.Data.DbType.AnsiString)
                        data.used = .Value("used", System.Data.DbType.Boolean)
                        data.targetGroup = .Value("zielgruppe", System.Data.DbType.Int32)

                        data.tempID = data.id
                        retList.Add(data)
                    End While
                End If

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                _hasError = True
                _errMessage = ex.Message

                If Not IsNothing(retList) Then
                    retList.Clear()
                End If
            End Try
        End With

        Return retList
    End Function

    Public Sub update()
        hasError = False

        With session
            Try
                .PrepareSelect("UPDATE " + tablename + " SET " + _
                               "bezeichnung=@p1," + _
                               "beschreibung=@p2," + _
                               "used=@p3," + _
                               "zielgruppe=@p4 " + _
                               "WHERE id=@p20")

                .AddParam("bezeichnung", name, System.Data.DbType.AnsiString, System.Data.DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                .AddParam("beschreibung", description, System.Data.DbType.AnsiString, System.Data.DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                .AddParam("used", used, System.Data.DbType.Boolean, System.Data.DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                .AddParam("zielgruppe", targetGroup, System.Data.DbType.Int32, System.Data.DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                ' The id is bound last for @p20 and is the only parameter marked with the Original
                ' row version.
                .AddParam("id", id, System.Data.DbType.Int32, System.Data.DataRowVersion.Original, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()

                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
#End Region

    Public Overrides Function ToString() As String
        ' With name X, description Y and group name Z this gives "X (Y)  -  für Z". The first call
        ' may load the target group lookup.
        Return String.Format("{2} ({1})  -  für {0}", targetGroupName, description, name)
    End Function
End Class
