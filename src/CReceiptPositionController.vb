' Keeps a receipt's list of sale positions and a DevExpress grid in step. The constructor sets up
' the columns through CMultiColumnDataGrid. Positions enter through FillData or the AddToList
' methods, which append them both to posList and to the grid. Later changes to amount, price or
' staff are made on the CIncomePositionValue object and pushed to the grid with posGrid.UpdateRow.
' Grid rows are matched back to positions by comparing each position's Tag with the DataRow by
' reference, so calls by row index or selection depend on that link. Totals come from walking
' posList, and the edit dialogs update or remove a position depending on what they return.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Public Class CReceiptPositionController
    Private grid As DevExpress.XtraGrid.GridControl
    Private gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _defaultEmployee As String
    ''' <summary>
    ''' Column helper that owns the grid's rows; every row add, update and removal in this class
    ''' goes through it.
    ''' </summary>
    Private posGrid As CMultiColumnDataGrid
    ''' <summary>
    ''' Positions in receipt order; FillData replaces it with the caller's list, so after that both
    ''' sides share the same List object.
    ''' </summary>
    Private posList As New List(Of CDbSessionObject)
    Public rowsOnLoad As Integer
    Private Class CPosPair
        Public row As DataRow
        Public orig As CIncomePositionValue
        Public index As Integer
    End Class

    Friend ReadOnly Property positions As List(Of CDbSessionObject)
        Get
            Return posList
        End Get
    End Property

    Friend Property DefaultEmployee As String
        Get
            Return _defaultEmployee
        End Get
        Set(value As String)
            _defaultEmployee = value
        End Set
    End Property

    ''' <summary>
    ''' The three lists are index-aligned: entry i of list_values, list_headers and list_formats
    ''' describe the same column, so a column added to one must be added at the same place in the
    ''' other two.
    ''' </summary>
    Public Sub New(ByRef _grid As DevExpress.XtraGrid.GridControl)
        Dim list_values As New List(Of String)
        Dim list_headers As New List(Of String)
        Dim list_formats As New List(Of String)

        grid = _grid
        gridView = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)

        list_values.Add("id")
        list_values.Add("anzahl")
        list_values.Add("artikelnummer")
        list_values.Add("bezeichnung")
        list_values.Add("preis")
        list_values.Add("summe")
        list_values.Add("mitarbeiter")
        list_values.Add("assistent")

        list_headers.Add("ID")
        list_headers.Add("Anz")
        list_headers.Add("Artikelnr")
        list_headers.Add("Bezeichnung")
        list_headers.Add("Preis")
        list_headers.Add("Summe")
        list_headers.Add("Stylist")
        list_headers.Add("Assistent")

        list_formats.Add("")
        list_formats.Add("")
        list_formats.Add("")
        list_formats.Add("")
        ' "{0:C}" shows the price and sum columns as currency; the other columns use an empty
        ' format.
        list_formats.Add("{0:C}")
        list_formats.Add("{0:C}")
        list_formats.Add("")
        list_formats.Add("")

        posGrid = New CMultiColumnDataGrid(_grid, list_values, list_headers,
                                           list_formats, False, Nothing)
        ' The id column is hidden and every column except artikelnummer starts read-only;
        ' createLookupCombos later makes the two staff columns editable.
        posGrid.VisibilityColumn("id", False)
        posGrid.AllowEditColumn("anzahl", False)
        posGrid.AllowEditColumn("bezeichnung", False)
        posGrid.AllowEditColumn("preis", False)
        posGrid.AllowEditColumn("summe", False)
        posGrid.AllowEditColumn("mitarbeiter", False)
        posGrid.AllowEditColumn("assistent", False)

        posGrid.WidthColumn("anzahl", 40)
        posGrid.WidthColumn("artikelnummer", 85)
        posGrid.WidthColumn("bezeichnung", 300)
        posGrid.WidthColumn("preis", 100)
        posGrid.WidthColumn("summe", 100)
        posGrid.WidthColumn("mitarbeiter", 80)
        posGrid.WidthColumn("assistent", 80)

        posGrid.SetAlignment("summe", DevExpress.Utils.HorzAlignment.Far)
        posGrid.SetAlignment("preis", DevExpress.Utils.HorzAlignment.Far)

        posGrid.SetAlignment("anzahl", DevExpress.Utils.HorzAlignment.Far)

    End Sub

    ''' <summary>
    ''' Combo editors for the stylist and assistant columns; createLookupCombos replaces both with
    ''' fresh instances each time it runs.
    ''' </summary>
    Dim Mitarbeiter As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Dim Assistent As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    ''' <summary>
    ''' Builds dropdown editors listing the active employees and attaches them to the mitarbeiter
    ''' and assistent columns, then unlocks those two columns for editing.
    ''' </summary>
    Public Sub createLookupCombos()
        Dim span As String()

        Mitarbeiter = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Assistent = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Dim names As List(Of String) = CEmployee.Create().GetAllEmployeesByActivityKind(CEmployee.EmployeeState.Active)

        Dim first As Integer = 1
        ' ReDim span(n) gives n+1 slots, so slot 0 can hold an empty choice that clears the field;
        ' with 3 employees the list is "", name1, name2, name3.
        ReDim span(names.Count)
        span(0) = ""
        For Each n As String In names
            span(first) = n
            first = first + 1
        Next

        Mitarbeiter.Items.AddRange(span)
        Assistent.Items.AddRange(span)

        gridView.Columns("mitarbeiter").ColumnEdit = Mitarbeiter
        gridView.Columns("assistent").ColumnEdit = Assistent

        posGrid.AllowEditColumn("mitarbeiter", True)
        posGrid.AllowEditColumn("assistent", True)
    End Sub

    ''' <summary>
    ''' The list is stored by reference, not copied, so later Add and Remove calls here also change
    ''' the caller's list.
    ''' </summary>
    Friend Sub FillData(ByRef _posList As List(Of CDbSessionObject))
        posList = _posList
        posGrid.FillData(posList)
    End Sub

    Friend Sub ClearGrid()
        posGrid.ClearGrid()
    End Sub

    ''' <summary>
    ''' Clears the grid and then the position list, so both end up empty together.
    ''' </summary>
    Friend Sub RemoveAll()
        posGrid.RemoveAll()
        posList.Clear()
    End Sub

    ''' <summary>
    ''' Merges the new position into an existing one with the same article number, category,
    ''' description and price by adding the amounts and recomputing the sum. Otherwise it appends
    ''' the position as a new row, using DefaultEmployee when no employee is set.
    ''' </summary>
    Friend Function AddToListWithCheck(ByRef pos As CIncomePositionValue) As Boolean
        Dim cancel As Boolean = False
        Dim existing As CIncomePositionValue
        existing = FindPositionObject(pos.ArticleNo, pos.Category,
                                             pos.Description,
                                            pos.Price, True, False)
        If Not (existing Is Nothing) Then
            If existing.Price = pos.Price Then
                existing.Amount += pos.Amount
                ' The sum is recomputed here as price times amount; for example, 2 merged with 3
                ' at 4.50 gives 5 × 4.50 = 22.50.
                existing.Sum = existing.Price * existing.Amount
                posGrid.UpdateRow(existing)
            End If
        Else
            pos.Employee = IIf(pos.Employee = "", DefaultEmployee, pos.Employee)
            pos.Assistent = IIf(pos.Assistent = "", "", pos.Assistent)
            ' Position numbers are 1-based and follow the grid's row count, so a position added to
            ' 3 rows gets number 4.
            pos.PositionNo = posGrid.RowCount + 1
            posGrid.AddToList(pos)
            posList.Add(pos)
        End If

        Return cancel
    End Function
    ''' <summary>
    ''' Appends without looking for a duplicate and without applying DefaultEmployee, so the same
    ''' article can appear on several rows.
    ''' </summary>
    Friend Function AddToList(pos As CIncomePositionValue) As Boolean
        pos.Assistent = IIf(pos.Assistent = "", "", pos.Assistent)
        pos.PositionNo = posGrid.RowCount + 1
        posGrid.AddToList(pos)
        posList.Add(pos)
        Return True
    End Function
    ''' <summary>
    ''' Finds the position by article number, category, description and exact price, then removes
    ''' its grid row (when its Tag holds one) and the position itself.
    ''' </summary>
    Friend Sub RemoveFromList(t_id As String, kat As Integer, description As String, price As Decimal)
        Dim existing As CIncomePositionValue
        existing = FindPositionObject(t_id, kat, description, price, True, False)
        If Not (existing Is Nothing) Then
            Dim row As DataRow
            row = TryCast(existing.Tag, DataRow)
            If Not (row Is Nothing) Then
                posGrid.Remove(row)
            End If
            posList.Remove(existing)
        End If
    End Sub

    ''' <summary>
    ''' Numbers the positions 1..n in list order; after the second of three positions is removed,
    ''' the remaining two become 1 and 2.
    ''' </summary>
    Private Sub renumberPositions()
        Dim ctr As Integer = 1
        For Each pos As CIncomePositionValue In posList
            pos.PositionNo = ctr
            ctr = ctr + 1
        Next
    End Sub

    ''' <summary>
    ''' Maps a grid row index to its DataRow, then searches posList for the position whose Tag is
    ''' that same row object.
    ''' </summary>
    Friend Sub RemoveFromList(idx As Integer)
        Dim row As DataRow
        row = posGrid.GetRow(idx)
        Dim pos As CIncomePositionValue
        Dim rowDB As DataRow = Nothing

        If Not (posList Is Nothing) Then
            For Each pos In posList
                rowDB = TryCast(pos.Tag, DataRow)
                If Not (rowDB Is Nothing) Then
                    If rowDB Is row Then
                        posGrid.Remove(row)
                        posList.Remove(pos)
                        renumberPositions()
                        ' Leaving the loop right after posList.Remove is needed because the For
                        ' Each enumerator cannot continue after the list has changed.
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when the position's Tag holds no DataRow, so a position that never reached the
    ''' grid stays in posList.
    ''' </summary>
    Friend Sub RemoveFromList(ByRef pos As CIncomePositionValue)

        Dim row As DataRow
        row = TryCast(pos.Tag, DataRow)
        If Not (row Is Nothing) Then
            posGrid.Remove(row)
            posList.Remove(pos)
            renumberPositions()
        End If
    End Sub


    ''' <summary>
    ''' Matches on article number, category and description; an article number of "-" or empty never
    ''' matches. With priceCheck the price must also be equal, and the first hit ends the search.
    ''' Without it, the loop keeps going and the last match is returned. With
    ''' checkBonusCreditNotZero, a match whose bonusCredits is 0 resets the result to Nothing.
    ''' </summary>
    Friend Function FindPositionObject(ArticleNo As String, category As Integer, description As String, price As Decimal, Optional priceCheck As Boolean = False, Optional checkBonusCreditNotZero As Boolean = False) As CIncomePositionValue
        Dim result As CIncomePositionValue = Nothing
        Dim pos As CIncomePositionValue

        If ArticleNo <> "-" AndAlso ArticleNo <> "" Then
            If Not (posList Is Nothing) Then
                For Each pos In posList
                    If pos.ArticleNo = ArticleNo AndAlso pos.Category = category AndAlso
                        pos.Description = description Then
                        If priceCheck Then
                            If pos.Price = price Then
                                result = pos
                                Exit For
                            End If
                        Else
                            result = pos
                        End If
                        If checkBonusCreditNotZero Then
                            If pos.bonusCredits = 0 Then
                                result = Nothing
                            End If
                        End If
                    End If
                Next
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Resolves a grid row index to its position by reference comparison with each position's Tag;
    ''' returns Nothing when no position matches.
    ''' </summary>
    Friend Function FindPositionObject(rowIndex As Integer) As CIncomePositionValue
        Dim row As DataRow
        Dim rowDB As DataRow = Nothing

        row = posGrid.GetRow(rowIndex)
        If Not (posList Is Nothing) Then
            Dim pos As CIncomePositionValue
            For Each pos In posList
                rowDB = TryCast(pos.Tag, DataRow)
                If Not (rowDB Is Nothing) Then
                    If rowDB Is row Then
                        Return pos
                    End If
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Positions whose Tag is Nothing are skipped; the first position whose Tag is the same DataRow
    ''' object as row is returned.
    ''' </summary>
    Friend Function FindPositionObject(row As DataRow) As CIncomePositionValue
        Dim rowDB As DataRow = Nothing
        Dim function_result As CIncomePositionValue = Nothing

        If Not (posList Is Nothing) Then
            Dim pos As CIncomePositionValue
            For Each pos In posList
                If pos.Tag IsNot Nothing Then
                    rowDB = TryCast(pos.Tag, DataRow)
                    If rowDB Is row Then
                        function_result = pos
                        Exit For
                    End If
                End If
            Next
        End If
        Return function_result
    End Function

    Friend Sub FocusRow(ByVal rowIndex As Integer)
        gridView.FocusedRowHandle = rowIndex
    End Sub

    ''' <summary>
    ''' Returns the 0-based index in posList of the first position with the given article number and
    ''' category. Returns -1 when there is none or when the article number is "-" or empty.
    ''' </summary>
    Friend Function FindRow(ArticleNo As String, category As Integer, Optional checkBonusCreditNotZero As Boolean = False) As Integer
        Dim result As Integer = -1

        If Not (posList Is Nothing) AndAlso ArticleNo <> "-" AndAlso ArticleNo <> "" Then
            Dim i As Integer = 0
            For Each pos As CIncomePositionValue In posList
                If pos.ArticleNo = ArticleNo AndAlso pos.Category = category Then
                    result = i
                    Exit For
                End If
                If checkBonusCreditNotZero Then
                    If pos.bonusCredits = 0 Then
                        result = -1
                    End If
                End If
                i = i + 1
            Next
        End If

        Return result
    End Function

    ''' <summary>
    ''' The SetAmount overloads narrow row index to DataRow to position; this one sets the amount,
    ''' lets the position recompute its sum, and refreshes its row.
    ''' </summary>
    Friend Sub SetAmount(ByRef pos As CIncomePositionValue, value As Decimal)
        pos.Amount = value
        pos.calculateSum()
        posGrid.UpdateRow(pos)
    End Sub

    ''' <summary>
    ''' When no position is linked to the row, nothing is changed.
    ''' </summary>
    Friend Sub SetAmount(row As DataRow, value As Decimal)
        Dim pos As CIncomePositionValue
        pos = FindPositionObject(row)
        If Not (pos Is Nothing) Then
            SetAmount(pos, value)
        End If
    End Sub

    Friend Sub SetAmount(rowIndex As Integer, value As Decimal)
        Dim row As DataRow
        row = posGrid.GetRow(rowIndex)
        SetAmount(row, value)
    End Sub

    Friend Sub IncrementSelectedRow(value As Decimal)
        Dim row As DataRow
        row = posGrid.GetSelectedDataRow()
        IncrementRow(row, value)
    End Sub
    Friend Sub IncrementRow(rowIndex As Integer, value As Decimal)
        Dim row As DataRow
        row = posGrid.GetRow(rowIndex)
        IncrementRow(row, value)
    End Sub

    ''' <summary>
    ''' Changes the size of the amount while keeping its sign, so returned (negative) quantities
    ''' grow away from zero. For example, -2 incremented by 1 gives -1 × (2 + 1) = -3. An amount of
    ''' 0 stays 0, because Math.Sign(0) is 0.
    ''' </summary>
    Friend Sub IncrementRow(ByRef pos As CIncomePositionValue, value As Decimal)
        Dim orig_amount As Decimal
        orig_amount = pos.Amount
        pos.Amount = Math.Sign(orig_amount) * (Math.Abs(orig_amount) + value)
        pos.calculateSum()
        posGrid.UpdateRow(pos)
    End Sub

    Private Sub IncrementRow(ByRef row As DataRow, value As Decimal)
        Dim pos As CIncomePositionValue
        pos = FindPositionObject(row)
        IncrementRow(pos, value)
    End Sub

    ''' <summary>
    ''' Returns False when the selected position was removed because its amount reached zero, and
    ''' True otherwise.
    ''' </summary>
    Friend Function DecrementSelectedRow(value As Decimal) As Boolean
        Dim row As DataRow
        Dim ret As Boolean

        row = posGrid.GetSelectedDataRow()
        ret = DecrementRow(row, value)

        Return ret
    End Function

    Friend Function DecrementRow(rowIndex As Integer, value As Decimal) As Boolean
        Dim row As DataRow
        Dim ret As Boolean

        row = posGrid.GetRow(rowIndex)
        ret = DecrementRow(row, value)

        Return ret
    End Function

    ''' <summary>
    ''' Shrinks the amount toward zero with its sign kept; for example, 3 decremented by 1 gives 2,
    ''' and -1 decremented by 1 gives -1 × 0 = 0. A result of 0 removes the row and returns False. A
    ''' Nothing position returns True and changes nothing.
    ''' </summary>
    Friend Function DecrementRow(ByRef pos As CIncomePositionValue, value As Decimal) As Boolean
        Dim ret As Boolean = True
        Dim tempAmount As Decimal

        If pos IsNot Nothing Then
            tempAmount = pos.Amount
            pos.Amount = Math.Sign(tempAmount) * (Math.Abs(tempAmount) - value)
            If pos.Amount = 0 Then
                RemoveFromList(pos)
                ret = False
            Else
                pos.calculateSum()
                posGrid.UpdateRow(pos)
            End If
        End If

        Return ret
    End Function

    Private Function DecrementRow(ByRef row As DataRow, value As Decimal) As Boolean
        Dim pos As CIncomePositionValue
        pos = FindPositionObject(row)
        Return DecrementRow(pos, value)
    End Function

    ''' <summary>
    ''' Adds up the amounts of every position with this article number and category, including
    ''' positions spread over several rows; "-" or empty article numbers give 0.
    ''' </summary>
    Friend Function GetAmountOfAll(artno As String, kat As Integer) As Decimal
        Dim value As Decimal = 0

        If artno <> "-" And artno <> "" Then
            If Not (posList Is Nothing) Then
                For Each pos As CIncomePositionValue In posList
                    If pos.ArticleNo = artno And pos.Category = kat Then
                        value = value + pos.Amount
                    End If
                Next
            End If
        End If
        Return value
    End Function

    ''' <summary>
    ''' Returns 0 when the row index has no linked position.
    ''' </summary>
    Friend Function GetAmount(rowIndex As Integer) As Decimal
        Dim pos As CIncomePositionValue
        Dim row As DataRow
        row = posGrid.GetRow(rowIndex)
        pos = FindPositionObject(row)
        Return If(Not (pos Is Nothing), pos.Amount, 0)
    End Function

    Friend Function GetSelectedRowIndex() As Integer
        Return posGrid.GetSelectedRow()
    End Function

    Friend Function GetSelectedRow() As DataRow
        Return posGrid.GetSelectedDataRow()
    End Function

    Friend Function RowCount() As Integer
        Return posGrid.RowCount
    End Function

    ''' <summary>
    ''' Total of all position sums; an exception during the walk ends the loop and returns the
    ''' partial total reached so far.
    ''' </summary>
    Friend Function CalculateSum() As Decimal
        Dim value As Decimal = 0
        Try
            If Not (posList Is Nothing) Then
                For Each pos As CIncomePositionValue In posList
                    value = value + pos.Sum
                Next
            End If
        Catch ex As Exception

        End Try
        Return value
    End Function

    ''' <summary>
    ''' Totals purchase cost for article positions only, looking each one up by EAN inside a
    ''' CArticleData session. When VATset is positive, only articles whose vat equals VATset count,
    ''' each as amount × purchase price × (1 + vatValue/100); for example, 2 × 10.00 at vatValue 19
    ''' gives 23.80. Otherwise each found article adds its per-item purchase price once.
    ''' </summary>
    Public Function CalculateSumsWithPurchasePrize(VATset As Integer) As Decimal
        Dim i As Integer = 0

        Dim SumPurchase As Decimal = 0
        Dim SumPurchasePerPart As Decimal = 0
        Dim PurchasePricePerItem As Decimal = 0
        Dim iVATset As Integer

        Dim article As New CArticleData

        If (posList IsNot Nothing) Then
            Try
                ' The session is started before the loop and finished after it; on an exception it
                ' is aborted and the partial total is still rounded and returned.
                CArticleData._session.Begin()
                For Each pos As CIncomePositionValue In posList
                    If (pos.ProductKind = EProductKind.article) Then
                        article.clear()
                        article.retrieveByEAN(pos.ArticleNo)
                        If article.id > 0 Then
                            PurchasePricePerItem = article.pricePurchase
                            If VATset > 0 Then
                                If VATset = article.vat Then
                                    iVATset = article.vat

                                    ' GetAmount(i) looks up grid row i, so this relies on grid row
                                    ' order matching posList order.
                                    SumPurchasePerPart = GetAmount(i) * PurchasePricePerItem * (1 + article.vatValue / 100)
                                    SumPurchase = SumPurchase + SumPurchasePerPart
                                End If
                            Else
                                SumPurchase = SumPurchase + PurchasePricePerItem
                            End If
                        End If
                    End If
                    ' i advances for every position, not only for articles, so it keeps counting
                    ' in step with posList.
                    i = i + 1
                Next
                CArticleData._session.Finish()
            Catch ex As Exception
                CArticleData._session.AbortSelect()
            End Try
        End If

        ' Rounded to two decimals, for example 23.805 to 23.8 under Decimal's default banker's
        ' rounding.
        Return Math.Round(SumPurchase, 2)
    End Function

    ''' <summary>
    ''' Like CalculateSum but adds only the sums of positions whose ProductKind equals positionType.
    ''' </summary>
    Friend Function CalculateSumsTypeSpecific(positionType As EProductKind) As Decimal
        Dim value As Decimal = 0
        Try
            If Not (posList Is Nothing) Then
                For Each pos As CIncomePositionValue In posList
                    If pos.ProductKind = positionType Then
                        value = value + pos.Sum
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
        Return value
    End Function

    Friend Sub focus()
        gridView.Focus()
    End Sub

    ''' <summary>
    ''' Opens a value dialog with the current amount; a returned 0 removes the position, and any
    ''' other value replaces the amount and recomputes the sum.
    ''' </summary>
    Friend Sub ChangeAmountofRowInDialog(rowIndex As Integer)
        Dim row As DataRow
        Dim pos As CIncomePositionValue
        Dim dlg As DlgEingabeValue
        row = posGrid.GetRow(rowIndex)

        pos = FindPositionObject(row)
        dlg = New DlgEingabeValue
        dlg.Value = pos.Amount
        If dlg.ShowDialog() = DialogResult.OK Then
            If dlg.Value = 0 Then
                RemoveFromList(pos)
            Else
                pos.Amount = dlg.Value
                pos.calculateSum()
                posGrid.UpdateRow(pos)
            End If
            CalculateSum()
        End If
        dlg.Dispose()
    End Sub

    Friend Sub ChangeValuesOfRowInDialog(rowIndex As Integer)
        Dim row As DataRow
        Dim pos As CIncomePositionValue
        row = posGrid.GetRow(rowIndex)

        pos = FindPositionObject(row)

        ' bonusCredits is used as a truth value, so any nonzero credit on a position with article
        ' number "-" is treated as a bonus discount line.
        If pos.bonusCredits AndAlso (pos.ArticleNo = "-") Then
            EditBonusDiscount(pos)
        Else
            Select Case pos.ProductKind
                Case EProductKind.coupon
                    Dim couponData As New CCouponData(pos.ArticleNo)

                    Dim dlg = New DlgCouponEncash(couponData)
                    Try
                        ' Redeemed coupons are stored with a negative price, while the dialog
                        ' works with a positive value; for example, a price of -20 is shown as 20
                        ' and a returned 15 is stored as -15.
                        dlg.EncashValue = -pos.Price
                        If dlg.ShowDialog() = DialogResult.OK Then
                            pos.Price = -dlg.EncashValue
                            pos.calculateSum()
                            posGrid.UpdateRow(pos)
                            CalculateSum()
                        End If
                    Finally
                        dlg?.Dispose()
                    End Try
                ' Selling a coupon takes price, description and article number from the coupon the
                ' dialog returns, and saves the coupon with update() after the row is refreshed.
                Case EProductKind.couponSelling
                    Dim couponData As New CCouponData(pos.ArticleNo)
                    Dim dlg = New DlgCoupon(couponData, CCashAccount.CurrentCashAccount)
                    Try
                        If dlg.ShowDialog() = DialogResult.OK Then
                            ' The user clicked OK.
                            Dim coupon As CCouponData = dlg.CouponData
                            pos.Price = coupon.sellingValue
                            Dim couponText As String = String.Format("{0} - Wert: {1:c}", coupon.remark, coupon.billingValue)
                            pos.Description = couponText
                            pos.calculateSum()
                            pos.ArticleNo = coupon.couponNumber
                            posGrid.UpdateRow(pos)
                            CalculateSum()
                            coupon.update()
                            coupon = Nothing
                        End If
                    Finally
                        dlg?.Dispose()
                    End Try
                Case Else
                    Using dlg As DlgReceiptPositionChange = New DlgReceiptPositionChange()
                        dlg.Amount = pos.Amount
                        dlg.AssistentID = pos.AssistentId
                        dlg.StylistID = pos.EmployeeId
                        dlg.Price = pos.Price
                        If pos.bonusCredits Then
                            dlg.edPrice.Visible = False
                        End If
                        If dlg.ShowDialog() = DialogResult.OK Then
                            If dlg.Amount = 0.0 Then
                                RemoveFromList(pos)
                            Else
                                ' The dialog amount is converted to Integer, so a fractional
                                ' quantity entered here is rounded to a whole number.
                                pos.Amount = CType(dlg.Amount, Integer)
                                pos.Employee = dlg.Stylist
                                pos.EmployeeId = dlg.StylistID
                                pos.Assistent = dlg.Assistent
                                pos.AssistentId = dlg.AssistentID
                                pos.Price = dlg.Price
                                pos.calculateSum()
                                posGrid.UpdateRow(pos)
                            End If
                            CalculateSum()
                        End If
                    End Using
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Edits a bonus-point discount line. It uses the register's standard premium when the position
    ''' has no premiumId, and that specific premium otherwise. The result is accepted only when its
    ''' value fits the limit from checkTurnaroundForBonus.
    ''' </summary>
    Friend Sub EditBonusDiscount(pos As CIncomePositionValue)
        Dim dlg As DlgPremiumStandard
        ' The register form is found by walking up the grid's parent controls.
        Dim kasse = findMdiKasse(grid)
        Dim customer As CCustomerData = kasse.currentCustomer
        Dim prem As CPremium = Nothing
        Dim cps As CPremiumSystem
        Dim typ As Integer
        Dim limitForPremiumValue As Decimal

        If pos.premiumId = 0 Then
            cps = kasse.currentPremiumSystem
            dlg = New DlgPremiumStandard(customer, cps)
            typ = cps.standardPremium
            dlg.HeaderText.Text = "Ändern Sie bitte hier Ihren Rabatt aus der Standardprämie."
        Else
            prem = New CPremium(pos.premiumId)
            dlg = New DlgPremiumStandard(customer, prem)
            typ = prem.typ
            dlg.HeaderText.Text = "Ändern Sie bitte hier Ihren Rabatt aus der" & vbCrLf &
                                  "ausgewählten Prämie."
        End If
        ' The position's own credits are added back because they are already counted in
        ' xChangedPremiumPoints; for example, 100 on the account - 30 exchanged + 10 on this line
        ' gives 80 available.
        dlg.bonusCreditsAvailable = customer.bonus_credits - kasse.xChangedPremiumPoints + pos.bonusCredits
        dlg.xChangeCredits = pos.bonusCredits

        limitForPremiumValue = kasse.checkTurnaroundForBonus(typ)

        If (dlg.ShowDialog() = DialogResult.OK) Then
            If (dlg.valueOfPremium <= limitForPremiumValue) Then
                pos.bonusCredits = dlg.xChangeCredits
                ' The discount is stored as a negative price, so the line lowers the receipt
                ' total.
                pos.Price = -dlg.valueOfPremium
                pos.Sum = pos.Amount * pos.Price
                kasse.updateXChangedPremiumPoints()
                posGrid.UpdateRow(pos)
                CalculateSum()
            Else
                ' Tells the user how many points the limit allows; for example, a limit of 25 at 2
                ' points per euro gives Floor(12.5) = 12 points.
                Dim AmountOfPointsPossible As Decimal = Math.Floor(limitForPremiumValue / dlg.pointsPerEuro)

                MsgBox($"Es ist zu wenig {kasse.discountAsText(typ)} eingetragen, um alle Treuepunkte abzurechnen. Momentan sind maximal {Math.Floor(limitForPremiumValue):c} für {AmountOfPointsPossible} Punkte als Rabatt möglich. ", MsgBoxStyle.OkOnly, )

            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Recursively climbs the parent chain and returns the first parent whose Name is "MdiKasse",
    ''' cast to MdiKasse.
    ''' </summary>
    Private Function findMdiKasse(c As Control) As MdiKasse
        If c.Parent IsNot Nothing AndAlso c.Parent.Name = "MdiKasse" Then
            Return c.Parent
        Else
            Return findMdiKasse(c.Parent)
        End If
    End Function

End Class
