' Keeps the positions of one order in an in-memory DataTable that is bound to a DevExpress grid,
' and moves them between dialogs, article lookups and the order store. The constructor must run
' InitData before InitGridColumns, because the grid columns are generated from the table's
' columns. Positions arrive by barcode scan, by manual entry, from an automatic proposal per
' distributor, or from a loaded list through FillData. All of them pass through one of the
' AddToList overloads, which merge rows that share an article number. Save turns the rows back
' into position values for the order store, and SetOrderAmountOfArticles adds the ordered amounts
' to the stock articles.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data

Friend Class COrderPositions
    ''' <summary>
    ''' One row per order position; its column order is fixed by InitData and is relied on by
    ''' positional Rows.Add calls and by index-based lookups.
    ''' </summary>
    Private data As New DataTable
    Private grid As DevExpress.XtraGrid.GridControl
    Private gridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Number of rows that the last FillData call created as new rows; positions merged into an
    ''' existing row are not counted.
    ''' </summary>
    Public rowsOnLoad As Integer = 0

    Sub New(ByRef _grid As DevExpress.XtraGrid.GridControl)
        Me.grid = _grid
        ' The grid's main view must be a GridView, otherwise DirectCast throws.
        Me.gridView = DirectCast(Me.grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Order matters: the table's columns have to exist before InitGridColumns binds and
        ' populates the grid.
        InitData()
        InitGridColumns()
    End Sub

    Friend Sub ClearGrid()
        ' Removes all rows but keeps the columns, so the grid binding and its generated columns
        ' stay intact.
        Me.data.Clear()
    End Sub

    Friend Sub RemoveAll()
        Me.data.Rows.Clear()
    End Sub

    Friend Sub Remove(idx As Integer)
        ' idx is a position in the DataTable, not a grid row handle; with the grid sorted or
        ' filtered the two can differ.
        Me.data.Rows.RemoveAt(idx)
    End Sub

    Friend Sub ScanOrderPos()
        Dim bcd As New barcodeErfassen(False)
        Dim r As DialogResult = bcd.ShowDialog()
        Dim EAN As String

        ' Keeps reopening the scan dialog until it is closed with something other than OK, so
        ' several articles can be scanned in one go.
        Do While r = DialogResult.OK
            Dim bc As String = bcd.barcodenummer.Text

            ' The barcode is resolved to an EAN; an empty result makes AddToList show its "not in
            ' database" message instead of adding a row.
            EAN = CArticle.Create().FindEANByBarcode(bc)

            ' Each scan counts one piece; scanning the same article again raises the amount of its
            ' existing row.
            AddToList(EAN, 1)

            bcd.barcodenummer.Text = ""
            r = bcd.ShowDialog()
        Loop

        bcd.Dispose()
    End Sub

    Friend Sub ManualOrderPos()
        Using spc As New DlgSpecialArticleOrder
            ' One value object is refilled for every entry; this works because Rows.Add copies its
            ' fields into a new row.
            Dim pos As New COrder.COPosValue
            Dim r As DialogResult = spc.ShowDialog()

            Do While r = DialogResult.OK
                pos.amount = spc.Amount.EditValue
                pos.name = spc.ArtName.Text
                pos.orderno = spc.OrderNo.Text
                pos.price = spc.Price.EditValue

                ' Manual positions carry the article number "<keine>", which makes AddToList
                ' always add a new row instead of merging.
                pos.artno = "<keine>"
                pos.barcode = ""
                pos.id = 0
                pos.sum = pos.amount * pos.price

                ' And binds tighter than Or: the loop ends when the amount is 0, or when order
                ' number and name are both empty; amount 2 with only a name is still added.
                If pos.amount = 0 Or pos.orderno = "" And pos.name = "" Then
                    r = DialogResult.Cancel
                Else
                    AddToList(pos)
                    r = spc.ShowDialog()
                End If
            Loop
        End Using
    End Sub

#Region "Calculations"
    ''' <summary>
    ''' Returns True only when a new row was added; for a known article number the amount is added
    ''' to the existing row and Summe is recomputed from Preis times the new Anzahl, e.g. 2 + 3
    ''' pieces at 4.00 gives 20.00.
    ''' </summary>
    Friend Function AddToList(pos As COrder.COPosValue) As Boolean
        Dim art As CArticle = CArticle.Create

        Dim neu As Boolean = False
        Dim r As DataRow = If(pos.artno = "<keine>", Nothing, findPosition(pos.artno))

        If Not r Is Nothing Then
            r("Anzahl") += pos.amount
            r("Summe") = r("Preis") * r("Anzahl")
        Else
            ' Values go in column order: ID, Anzahl, Artikelnr., Barcode, Bezeichnung, Best.nr.,
            ' Preis, Summe.
            data.Rows.Add(pos.id, pos.amount, pos.artno, pos.barcode, pos.name,
                        pos.orderno, pos.price, pos.price * pos.amount)
            neu = True
        End If

        Return neu
    End Function

    ''' <summary>
    ''' Adds amount pieces of the article with EAN t_id, merging with an existing row of that
    ''' article number; returns True only for a new row.
    ''' </summary>
    Friend Function AddToList(t_id As String, amount As Integer) As Boolean
        Dim neu As Boolean = False

        If t_id <> "" Then
            Dim r As DataRow = findPosition(t_id)

            If Not r Is Nothing Then
                r("Anzahl") += amount
                r("Summe") = r("Preis") * r("Anzahl")
            Else
                ' Article data is loaded only for a new row; the shown name joins name and entity,
                ' and the purchase price becomes Preis.
                Dim art As CArticleData = CArticle.Create.GetDataByEAN(t_id)

                data.Rows.Add(0, amount, t_id, art.bnc, art.name & ", " & art.entity, art.orderNo, art.pricePurchase, art.pricePurchase * amount)
                neu = True
            End If
        Else
            ' An empty EAN means the article was not found, so nothing is added and False is
            ' returned.
            MsgBox("Artikel existiert nicht in der Artikeldatenbank", MsgBoxStyle.OkOnly, "Hinweis")
        End If

        Return neu
    End Function

    ''' <summary>
    ''' Adds each row's amount to the ordered amount of its article, only for articles that exist
    ''' (id above 0) and are kept on stock; all updates run between one session Begin and Finish.
    ''' </summary>
    Friend Sub SetOrderAmountOfArticles()
        Dim pos As DataRow
        Dim r_Id As String
        Dim amt As Integer
        Dim art As New CArticleData

        If Me.data.Rows.Count > 0 Then
            CArticleData._session.Begin()
            Dim maxRows As Integer = data.Rows.Count - 1
            For idx As Integer = 0 To maxRows
                pos = data.Rows(idx)

                amt = pos.Item("Anzahl")
                ' For scanned positions this column holds the EAN, which is what retrieveByEAN
                ' expects.
                r_Id = pos.Item("Artikelnr.")

                ' The one article object is reused for every row, so it is cleared before each
                ' lookup.
                art.clear()
                art.retrieveByEAN(r_Id)

                If art.id > 0 AndAlso art.onStock Then
                    art.amountOrdered += amt
                    art.update(False)
                End If
            Next
            CArticleData._session.Finish()
        End If
    End Sub

    ''' <summary>
    ''' Returns the new id for an order whose orderId is 0, otherwise the existing id. An empty grid
    ''' gives an empty orderList, so the stored positions are removed.
    ''' </summary>
    Friend Function Save(orderData As COrder.COrderValue) As Integer
        Dim orderId As Integer = 0
        Dim pos As DataRow
        Dim posData As COrder.COPosValue

        Dim ord As COrder = COrder.Create
        Dim orderList As New List(Of COrder.COPosValue)

        If Me.data.Rows.Count > 0 Then
            Dim maxRows As Integer = data.Rows.Count - 1

            For idx As Integer = 0 To maxRows
                posData = New COrder.COPosValue
                pos = data.Rows(idx)

                posData.id = pos.Item("ID")
                posData.amount = pos.Item("Anzahl")
                posData.artno = pos.Item("Artikelnr.")
                posData.barcode = pos.Item("Barcode")
                posData.name = pos.Item("Bezeichnung")
                posData.orderno = pos.Item("Best.Nr.")
                If posData.orderno = "" Then
                    posData.orderno = "-"
                End If
                posData.price = pos.Item("Preis")
                posData.sum = pos.Item("Summe")

                orderList.Add(posData)
            Next
        End If

        'is new or changed order
        If orderData.orderId = 0 Then
            orderId = ord.AddNew(orderData, orderList)
        Else
            ord.UpdateOrder(orderData, orderList)
            orderId = orderData.orderId
        End If

        ord = Nothing
        Return orderId
    End Function

    ''' <summary>
    ''' Scans every row and returns the last one whose article number (column index 2) equals t_id,
    ''' or Nothing; an empty table gives Nothing.
    ''' </summary>
    Private Function findPosition(t_id As String) As DataRow
        Dim pos As DataRow
        Dim position As DataRow = Nothing

        Dim maxRows As Integer = data.Rows.Count - 1

        For idx As Integer = 0 To maxRows
            pos = data.Rows(idx)

            If pos(2) = t_id Then
                position = pos
            End If
        Next

        Return position
    End Function

    ''' <summary>
    ''' Scans every row and returns the last one whose column at index 4 equals order, or Nothing if
    ''' none does.
    ''' </summary>
    Private Function findPositionByOrderNo(order As String) As DataRow
        Dim pos As DataRow
        Dim position As DataRow = Nothing

        Dim maxRows As Integer = data.Rows.Count - 1

        For idx As Integer = 0 To maxRows
            pos = data.Rows(idx)

            If pos(4) = order Then
                position = pos
            End If
        Next

        Return position
    End Function

    ''' <summary>
    ''' Asks for an extra quantity, gets the articles of the distributor that need ordering and
    ''' loads them as copies with id 0.
    ''' </summary>
    Friend Sub FillAutoArticles(distributor As Integer)
        Dim amount As Integer
        Dim roundToBundle As Boolean
        Dim dtext As String = "Bitte geben Sie Menge an, die Sie mehr als die" & ControlChars.NewLine &
                              "erforderliche Mindestmenge bestellen möchten."

        Using insp As New DlgAutoOrder(dtext)
            ' If the dialog is not confirmed, amount stays 0 and roundToBundle stays False, and
            ' the search below still runs with these values.
            If insp.ShowDialog() = DialogResult.OK Then
                amount = insp.Value
                roundToBundle = insp.RoundToBundle
            End If
        End Using

        Dim list As List(Of COrder.COPosValue) = COrder.Create.FindArticlesToOrder(distributor, amount, roundToBundle)

        If list Is Nothing OrElse list.Count = 0 Then
            MsgBox("Es wurden keine Artikel ermittelt, die bestellt werden müssen.", MsgBoxStyle.Information, "Hinweis")
        Else
            ' No is the default so that an empty grid simply receives the list; answering Cancel
            ' adds nothing.
            Dim clear As DialogResult = DialogResult.No

            If gridView.RowCount > 0 Then
                clear = MsgBox("Möchten Sie, dass die Bestellliste vorher geleert wird?", MsgBoxStyle.YesNoCancel, "Achtung")
            End If

            If clear = DialogResult.Yes Then
                ' Yes empties the table first; No appends, merging rows with matching article
                ' numbers.
                FillData(list, True, True)
            End If

            If clear = DialogResult.No Then
                FillData(list, True, False)
            End If

            list.Clear()
        End If
    End Sub


    ''' <summary>
    ''' asCopy sets every position id to 0 before adding; the caller's list is emptied at the end.
    ''' </summary>
    Friend Sub FillData(ByRef tlist As List(Of COrder.COPosValue), asCopy As Boolean, Optional clearList As Boolean = True)
        If clearList Then
            data.Clear()
        End If

        Dim rows As Integer = 0
        Dim id As Integer = 0

        For Each pos As COrder.COPosValue In tlist
            id = IIf(asCopy, 0, pos.id)
            pos.id = id

            If (AddToList(pos)) Then
                rows += 1
            End If
        Next

        ' Example: three positions where two share an article number add two rows, so rowsOnLoad
        ' becomes 2.
        rowsOnLoad = rows
        tlist.Clear()
    End Sub
#End Region

    '-------- grid layout
#Region "Grid layout"
    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As System.Type, Optional ro As Boolean = False)
        Dim col As New DataColumn(name, type)

        col.Caption = name
        col.ReadOnly = ro
        data.Columns.Add(col)
    End Sub

    Private Sub InitData()
        data = New DataTable("ColumnsTable")
        data.BeginInit()

        ' ID and the descriptive columns are read-only; Anzahl, Preis and Summe stay writable
        ' because AddToList and calcSumOfFocusedRow change them on existing rows, which a
        ' read-only column would reject.
        Me.AddColumn(data, "ID", System.Type.GetType("System.Int32"), True)
        Me.AddColumn(data, "Anzahl", System.Type.GetType("System.Int32"))
        Me.AddColumn(data, "Artikelnr.", System.Type.GetType("System.String"), True)
        Me.AddColumn(data, "Barcode", System.Type.GetType("System.String"), True)
        Me.AddColumn(data, "Bezeichnung", System.Type.GetType("System.String"), True)
        Me.AddColumn(data, "Best.nr.", System.Type.GetType("System.String"), True)
        Me.AddColumn(data, "Preis", System.Type.GetType("System.Decimal"))
        Me.AddColumn(data, "Summe", System.Type.GetType("System.Decimal"))

        Me.data.EndInit()
    End Sub

    Private Sub InitGridColumns()
        grid.DataSource = data
        ' Grid columns are generated from the table, so their field names match the DataTable
        ' column names used below.
        grid.DefaultView.PopulateColumns()
        gridView.BestFitColumns()

        With gridView
            .Columns("ID").Visible = False

            'Preis
            .Columns("Preis").DisplayFormat.FormatType = FormatType.Numeric
            .Columns("Preis").DisplayFormat.FormatString = "c2"
            .Columns("Preis").Width = 75

            'Summe
            .Columns("Summe").DisplayFormat.FormatType = FormatType.Numeric
            .Columns("Summe").DisplayFormat.FormatString = "c2"
            .Columns("Summe").Width = 75

            'Anzahl spin edit, ganze Zahl
            .Columns("Anzahl").DisplayFormat.FormatType = FormatType.Numeric
            .Columns("Anzahl").DisplayFormat.FormatString = "n0"
            .Columns("Anzahl").Width = 50

            Dim spin As New RepositoryItemSpinEdit()

            ' Anzahl is the only visible column left editable, through this spin editor.
            .Columns("Anzahl").ColumnEdit = spin

            'Bezeichnung
            .Columns("Bezeichnung").Width = 300
            .OptionsSelection.EnableAppearanceFocusedCell = False

            'nur Datenanzeige
            .Columns("Barcode").OptionsColumn.AllowEdit = False
            .Columns("Best.nr.").OptionsColumn.AllowEdit = False
            .Columns("Artikelnr.").OptionsColumn.AllowEdit = False
            .Columns("Summe").OptionsColumn.AllowEdit = False
            .Columns("Bezeichnung").OptionsColumn.AllowEdit = False
            .Columns("Preis").OptionsColumn.AllowEdit = False

        End With

        Dim col As DevExpress.XtraGrid.Columns.GridColumn
        col = gridView.Columns("Summe")

        If Not col Is Nothing Then
            ' Adds a footer total over Summe, formatted as currency like the cells.
            With col.SummaryItem
                .FieldName = "Summe"
                .SummaryType = DevExpress.Data.SummaryItemType.Sum
                .DisplayFormat = "{0:c2}"
            End With
        End If
    End Sub

    ''' <summary>
    ''' Recomputes Summe as Anzahl times Preis for the focused row, e.g. 4 at 1.25 gives 5.00.
    ''' </summary>
    Friend Sub calcSumOfFocusedRow()
        ' The data source index, unlike a visible row handle, still points to the right DataTable
        ' row when the grid is sorted or filtered.
        Dim rowIdx As Integer = gridView.GetFocusedDataSourceRowIndex()
        Dim r As DataRow = data.Rows(rowIdx)

        Dim value As Decimal = r("Anzahl") * r("Preis")
        r("Summe") = value
    End Sub
#End Region

End Class
