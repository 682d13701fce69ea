' Switches the article list when the order article group changes, colours and guards the
' delivery-order grids, runs article import and CSV/TXT export, and drives the inventory workflow.
' The inventory part is a three-step state machine set by GotoStepInventory: step 1 has no
' inventory open, step 2 edits an open one, and step 3 shows a closed one for printing only.
' OpenedInventory is the shared state. Start and Open set it; FillInventoryList, SaveInventory,
' Finish and the print and remark handlers read it; Cancel and Ready dispose it and clear it.
' Finishing books stock differences first and marks the inventory closed only after that booking
' succeeds.
Imports System.IO
Imports DevExpress.XtraBars
Imports System.ComponentModel


Partial Public Class MdiArtikelverwaltung
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

#Region "OrderArticleGroupCode"

    ''' <summary>
    ''' Refills the article grid for the selected group. It runs only when the selected index
    ''' differs from prevSelectedOrderArtGroupIndex, or when force is True, which lets a caller
    ''' reload the same group.
    ''' </summary>
    Private Sub changeOrderArticleGroup(Optional ByVal force As Boolean = False)

        Try
            'Falls die Funktion nicht durch Wechsel des Reiters im Navigationspanel aufgerufen wurde:
            If (ListControlOrderArticleGroups.SelectedIndex <> prevSelectedOrderArtGroupIndex) OrElse force Then
                'Artikelgruppen-Wechsel dem Programm mitteilen.
                comesToFront = False
                ' SpeicherAbfrage is asked first, so pending article edits are resolved before the
                ' grid is refilled. Any answer other than Cancel goes on to reload the grid.
                If (SpeicherAbfrage() <> DialogResult.Cancel) Then

                    FillArtGrid(GetSelectedArticleGroupID())
                    If artGrid.RowCount > 0 Then
                        PanelControlArticle.Enabled = True
                    Else
                        ' With no articles in the group, the form is cleared and locked, and
                        ' changedArticle is reset so the cleared form is not later treated as an
                        ' unsaved edit.
                        ClearArticle()
                        PanelControlArticle.Enabled = False
                        changedArticle = False
                    End If

                    labelWarengruppe.Text = GetSelectedArticleGroupName()
                    RibbonButtonVisibility()
                    prevSelectedWareGroupIndex = ListControlArticleGroups.SelectedIndex

                    ' The first entry of artList is loaded into the form and made the current
                    ' article. An empty list leaves currentArticle as Nothing, so later code sees
                    ' that no article is selected.
                    If artList.Count > 0 Then
                        Dim item = artList.First

                        LoadArticleToForm(item.id)
                        SetCurrentArticle(item.id)
                    Else
                        currentArticle = Nothing
                    End If
                Else
                    ' Falls der Benutzer abgebrochen hat: alten Index setzen
                    ListControlArticleGroups.SelectedIndex = prevSelectedWareGroupIndex
                End If
            End If
        Catch ex As Exception
            ' Any exception is shown and swallowed, so selection and panel state may be left as
            ' far as the steps got before the error.
            MsgBox("Die Artikel konnten nicht geladen werden. Grund: " & ex.Message)
        End Try
    End Sub

#End Region

#Region "DeliveryOrderCode"

    ''' <summary>
    ''' Only the gelieferte_menge cell is coloured, by comparing the ordered amount menge with the
    ''' delivered amount. For example, menge 10 and delivered 12 gives colorMore, 10 gives colorOK,
    ''' and 8 gives colorLess. The focused row uses the dark variant of each colour so it stays
    ''' readable against the focus highlight.
    ''' </summary>
    Private Sub DeliveryOrderPosGridView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles DeliveryOrderPosGridView.RowCellStyle
        If e.Column.FieldName = "gelieferte_menge" Then
            Dim _sollMenge As Integer = DeliveryOrderPosGridView.GetRowCellValue(e.RowHandle, "menge")
            Dim _istMenge As Integer = DeliveryOrderPosGridView.GetRowCellValue(e.RowHandle, "gelieferte_menge")
            If e.RowHandle = DeliveryOrderPosGridView.FocusedRowHandle Then
                If _sollMenge < _istMenge Then
                    e.Appearance.BackColor = colorMoredark
                ElseIf _sollMenge = _istMenge Then
                    e.Appearance.BackColor = colorOKdark
                Else
                    e.Appearance.BackColor = colorLessdark
                End If
            Else
                If _sollMenge < _istMenge Then
                    e.Appearance.BackColor = colorMore
                ElseIf _sollMenge = _istMenge Then
                    e.Appearance.BackColor = colorOK
                Else
                    e.Appearance.BackColor = colorLess
                End If

            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs only when changedStockEntry is set by a position edit. Yes saves and No discards, and
    ''' both reset the flag and return to list mode before the row change goes ahead. Cancel sets
    ''' e.Allow to False, so focus stays on the current delivery order.
    ''' </summary>
    Private Sub DeliveryOrderListGridView_BeforeLeaveRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles DeliveryOrderListGridView.BeforeLeaveRow
        If changedStockEntry Then
            Dim _result As DialogResult = MsgBox("Möchten Sie vorher den aktuellen Zustand der Wareneingangslisten speichern?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton1, "Wareneingang")
            If _result = DialogResult.Yes Then
                SaveStockEntry()
                SetListMode()
                changedStockEntry = False
            ElseIf _result = DialogResult.No Then
                SetListMode()
                changedStockEntry = False
            ElseIf _result = DialogResult.Cancel Then
                e.Allow = False
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any edited position cell marks the stock entry as changed, which is what makes leaving the
    ''' row prompt for saving.
    ''' </summary>
    Private Sub DeliveryOrderPosGridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DeliveryOrderPosGridView.CellValueChanged
        changedStockEntry = True
    End Sub

#End Region

#Region "ArticleExport"

    ''' <summary>
    ''' Wired to a double-click on RBarImport and a click on RBarImportCommon. After the import
    ''' dialog closes, the supplier, manufacturer and group tables are refilled before the article
    ''' and group lists are rebuilt, so the lists can show records the import added.
    ''' </summary>
    Private Sub RBarImport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarImport.ItemDoubleClick,
        RBarImportCommon.ItemClick
        Dim _dlg As New DlgImportAssistentArticles
        _dlg.ShowDialog()
        _dlg.Dispose()
        ' Lieferanten, Hersteller, Warengruppen erneut einlesen:
        Me.LieferantTableAdapter.Fill(Me.sms_pro_artikelDataSet.lieferant)
        Me.HerstellerTableAdapter.Fill(Me.sms_pro_artikelDataSet.hersteller)
        Me.Warengruppe_luTableAdapter.FillOrderd(Me.sms_pro_artikelDataSet.warengruppe_lu)
        LoadArticleList()
        LoadArticleGroupList()
        FillArticleGroupList()
        FillOrderArticleGroupList()
    End Sub

    ''' <summary>
    ''' Default export path. The chosen name gets the extension of the selected filter when its last
    ''' three characters do not already match. For example, "bestand" with filter 1 ends in "and"
    ''' and becomes "bestand.csv".
    ''' </summary>
    Private Sub RBarExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarExportAll.ItemClick
        Using dlg As New SaveFileDialog()
            Try
                Dim fileName As String = ""

                With dlg
                    .DefaultExt = "csv"
                    .InitialDirectory = CApplicationManager.UserDataDirectory
                    .Filter = "CSV Dateien (*.csv)|*.csv|Text Dateien (*.txt)|*.txt"
                    .FilterIndex = 1
                    .RestoreDirectory = True
                    .FileName = ""
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso .FileName <> "" Then
                        Dim extension As String = .FileName.Substring(.FileName.Length - 3)
                        fileName = .FileName
                        If .FilterIndex = 1 Then
                            If extension <> "csv" Then fileName = fileName + ".csv"
                        Else
                            If extension <> "txt" Then fileName = fileName + ".txt"
                        End If
                        ' With StrgPressed False, all articles go through CArticleData.export with
                        ' -1 where the group export passes a group ID. Otherwise the export is
                        ' handed to the plugins.
                        If StrgPressed = False Then
                            CArticleData.export(fileName, -1)
                        Else
                            ExportManufacturerArticles(fileName)

                        End If
                    End If
                End With
            Catch ex As Exception
                ' Errors from the file name handling, CArticleData.export or a plugin that
                ' ExportManufacturerArticles rethrows all end here as a message. No partial file
                ' is removed.
                MsgBox("Der Export war nicht erfolgreich. Grund: " & ex.Message)
            End Try

        End Using
    End Sub

    ''' <summary>
    ''' Same dialog and extension handling as RBarExport_ItemClick, but only the group returned by
    ''' GetSelectedArticleGroupID is exported.
    ''' </summary>
    Private Sub RBarExportByGroup_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarExportGroup.ItemClick
        Using dlg As New SaveFileDialog()
            Try
                Dim fileName As String = ""
                With dlg
                    .DefaultExt = "csv"
                    .InitialDirectory = CApplicationManager.UserDataDirectory
                    .Filter = "CSV Dateien (*.csv)|*.csv|Text Dateien (*.txt)|*.txt"
                    .FilterIndex = 1
                    .RestoreDirectory = True
                    .FileName = ""
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso .FileName <> "" Then
                        Dim extension As String = .FileName.Substring(.FileName.Length - 3)
                        fileName = .FileName
                        If .FilterIndex = 1 Then
                            If extension <> "csv" Then fileName = fileName + ".csv"
                        Else
                            If extension <> "txt" Then fileName = fileName + ".txt"
                        End If
                        CArticleData.export(fileName, GetSelectedArticleGroupID())
                    End If
                End With
            Catch ex As Exception
                MsgBox("Der Export war nicht erfolgreich. Grund: " & ex.Message)
            End Try

        End Using
    End Sub

    ''' <summary>
    ''' When no plugin offers ExportArticleData, importPlugins is Nothing and the method returns
    ''' without writing anything. Otherwise every article is converted once with transientClone, and
    ''' each plugin receives the same file path and the same list in turn.
    ''' </summary>
    Private Sub ExportManufacturerArticles(ByVal _file As String)
        Dim importPlugins = CPlugInConnector.GetPluginsForFunction("ExportArticleData")
        If importPlugins IsNot Nothing Then
            ' The session is opened before the articles are retrieved and closed on both paths. On
            ' failure it is finished before the exception is rethrown to the caller's message box.
            CArticleData._session.Begin()
            Try
                Dim conv_data As List(Of SalonpilotPluginInterface.CArticleImportData) = New List(Of SalonpilotPluginInterface.CArticleImportData)
                Dim article_data As IList(Of CArticleData) = CType(CArticleData.retrieveList(""), System.Collections.IEnumerable).Cast(Of CArticleData)()
                For Each a In article_data
                    conv_data.Add(a.transientClone)
                Next
                For Each _plugin In importPlugins
                    _plugin.ExportArticleData(_file, conv_data)
                Next
                CArticleData._session.Finish()
                conv_data.Clear()
                article_data.Clear()
            Catch
                CArticleData._session.Finish()
                Throw
            End Try
        End If
    End Sub

#End Region

#Region "Inventory Functions"


    Private Sub RBarStartInventory_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInventoryStart.ItemClick
        ' Only active employees are offered. The Finally block disposes the dialog even if
        ' creating or filling the inventory throws.
        Dim dlg As New DlgEmployeeIdentification(DlgEmployeeIdentification.EMode.ActiveEmployees)
        Dim _selectedResponsible As String

        Try
            If dlg.ShowDialog() = DialogResult.OK Then
                _selectedResponsible = dlg.SelectedEmployee
                ' The new inventory is stamped with GlobalCache.Now and the chosen employee, then
                ' loaded into the grid. Going to step 2 unlocks editing and saving.
                OpenedInventory = CInventory.Create.NewInventory(GlobalCache.Now(), _selectedResponsible)
                FillInventoryList()
                GotoStepInventory(2)
            End If
        Finally
            If dlg IsNot Nothing Then dlg.Dispose()
        End Try
    End Sub

    Private Sub RBarOpenInventory_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInventoryOpen.ItemClick
        Using dlg As New DlgOpenInventory(DlgOpenInventory.ButtonState.open)
        Dim _selectedInventory As Integer
        If dlg.ShowDialog() = DialogResult.OK Then
            _selectedInventory = dlg.selectedInventory
            ' A selection of 0 or below does nothing. A closed inventory opens in step 3, so it
            ' can only be printed, while an open one goes to step 2 for counting.
            If _selectedInventory > 0 Then
                OpenedInventory = CInventory.Create.GetInventory(_selectedInventory)
                FillInventoryList()
                If OpenedInventory.closed Then
                    MsgBox("Die ausgewählte Inventur ist bereits abgeschlossen. Sie können die Inventur nur drucken.", MsgBoxStyle.OkOnly, "Inventur öffnen")
                    GotoStepInventory(3)
                Else
                    GotoStepInventory(2)
                End If
            End If
        End If
        End Using
    End Sub

    Private Sub RBarInventoryDelete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInventoryDelete.ItemClick
        Using dlg As New DlgOpenInventory(DlgOpenInventory.ButtonState.delete)
        Dim _selectedInventory As Integer
        If dlg.ShowDialog() = DialogResult.OK Then
            _selectedInventory = dlg.selectedInventory
            ' The removal happens only after an explicit Yes. The currently opened inventory and
            ' grid are not refreshed here.
            If MsgBox("Möchten Sie die gewählte Inventur wiklich löschen? ", MsgBoxStyle.YesNo, "Löschen") = MsgBoxResult.Yes Then
                CInventory.Create.RemoveInventory(_selectedInventory)
            End If
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Same colouring scheme as the delivery grid, applied to ist against soll. Because ist is read
    ''' as Decimal, a fractional count such as 4.5 against soll 5 is coloured colorLess.
    ''' </summary>
    Private Sub InventoryPositionsGridView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles InventoryPositionsGridView.RowCellStyle
        If e.Column.FieldName = "ist" Then
            Dim _istMenge As Decimal = InventoryPositionsGridView.GetRowCellValue(e.RowHandle, "ist")
            Dim _sollMenge As Integer = InventoryPositionsGridView.GetRowCellValue(e.RowHandle, "soll")
            If e.RowHandle = InventoryPositionsGridView.FocusedRowHandle Then
                If _sollMenge < _istMenge Then
                    e.Appearance.BackColor = colorMoredark
                ElseIf _sollMenge = _istMenge Then
                    e.Appearance.BackColor = colorOKdark
                Else
                    e.Appearance.BackColor = colorLessdark
                End If
            Else
                If _sollMenge < _istMenge Then
                    e.Appearance.BackColor = colorMore
                ElseIf _sollMenge = _istMenge Then
                    e.Appearance.BackColor = colorOK
                Else
                    e.Appearance.BackColor = colorLess
                End If
            End If
        End If
    End Sub

    Private Sub FillInventoryList()
        ' The article table is always refilled so article data shown beside the positions stays
        ' current, whether or not an inventory is open.
        Me.ArtikelTableAdapter.Fill(Me.sms_pro_artikelDataSet.artikel)
        If OpenedInventory IsNot Nothing Then
            Me.Inventur_positionTableAdapter.FillByInventoryID(Me.sms_pro_artikelDataSet.inventur_position, OpenedInventory.id)
            InvDay.EditValue = OpenedInventory.dateInventory
            ' Setting InvEmployee and InvRemark fires their EditValueChanged handlers, which write
            ' the same values back into OpenedInventory.
            InvEmployee.Text = OpenedInventory.responsible
            InvRemark.Text = OpenedInventory.remark
            InvValue.EditValue = OpenedInventory.value
            InvActual.EditValue = OpenedInventory.countedValue
        Else
            ' With no inventory open, positions are loaded for ID 0 and the header fields are
            ' blanked. The handlers skip the write-back here because OpenedInventory is Nothing.
            Me.Inventur_positionTableAdapter.FillByInventoryID(Me.sms_pro_artikelDataSet.inventur_position, 0)
            InvDay.Text = ""
            InvEmployee.Text = ""
            InvRemark.Text = ""
            InvValue.EditValue = Nothing
            InvActual.EditValue = Nothing
        End If
    End Sub

    Private Sub RBarSaveInventory_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInventorySave.ItemClick
        SaveInventory()
    End Sub

    Private Sub SaveInventory()
        ' The inventory header is written first, then the position rows. BeginDataUpdate and
        ' EndDataUpdate keep the grid from redrawing while the table is updated, and AcceptChanges
        ' resets the row states afterwards.
        CInventory.Create.UpdateInventory(OpenedInventory)
        InventoryPositionsGridView.BeginDataUpdate()
        Inventur_positionTableAdapter.Update(Me.sms_pro_artikelDataSet.inventur_position)
        Me.sms_pro_artikelDataSet.inventur_position.AcceptChanges()
        InventoryPositionsGridView.EndDataUpdate()
    End Sub

    Private Sub RBarCancelInventory_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInventoryCancel.ItemClick
        ' This button is enabled only in step 2, where an inventory has been set. Position edits
        ' made since the last save are dropped when the list is refilled.
        OpenedInventory.Dispose()
        OpenedInventory = Nothing
        FillInventoryList()
        GotoStepInventory(1)
    End Sub

    ''' <summary>
    ''' Sums the rounded value of ek_preis times ist over every grid row and writes the total into
    ''' InvActual. For example, price 3.99 and ist 3 adds 11.97. Rows in collapsed groups are not
    ''' reached, which is why the finish handler expands the groups first.
    ''' </summary>
    Private Function CalculateActualValue() As Decimal
        Dim _value As Decimal = 0
        Dim _calcValue As Decimal = 0
        Dim _price As Decimal = 0
        With InventoryPositionsGridView
            For i As Integer = 0 To .RowCount - 1
                _price = .GetRowCellValue(i, "ek_preis")
                _value += Math.Round(_price * .GetRowCellValue(i, "ist"), 2)
                _calcValue += Math.Round(_price * .GetRowCellValue(i, "soll"), 2)
            Next
        End With
        InvActual.EditValue = _value
        Return _value
    End Function

    Private Sub RBarInventoryFinish_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInventoryFinish.ItemClick
        If OpenedInventory IsNot Nothing Then
            ' An empty remark is asked for once before closing. Cancelling the dialog leaves the
            ' remark empty and the finish still goes on.
            If OpenedInventory.remark = "" Then
                Using _dlg As New DlgEingabetextMultiline("Geben Sie eine Inventur-Bemerkung ein.")
                    If _dlg.ShowDialog = DialogResult.OK Then
                        OpenedInventory.remark = _dlg.Eingabe
                        InvRemark.Text = OpenedInventory.remark
                    End If
                End Using
            End If
            Dim _ist As Decimal = 0
            Dim _soll As Decimal = 0
            Dim _EAN As String
            Dim _responsible As Integer
            ' The responsible field holds an employee short code, which is resolved to an employee
            ' ID for the stock booking.
            _responsible = CEmployee.Create().GetEmployeeIdByKuerzel(OpenedInventory.responsible)
            Dim _plus As New List(Of CArticle.CArticleAmount)
            Dim _minus As New List(Of CArticle.CArticleAmount)
            Dim _inoutValue As CArticle.CArticleAmount
            Dim _result As Boolean = False
            Try
                With InventoryPositionsGridView
                    ' Groups are expanded so that row handles 0 to RowCount - 1 cover the data
                    ' rows of every group.
                    .ExpandAllGroups()
                    For i As Integer = 0 To .RowCount - 1
                        _ist = .GetRowCellValue(i, "ist")
                        _soll = .GetRowCellValue(i, "soll")
                        _EAN = .GetRowCellValue(i, "interne_artikel_nr")
                        ' The difference between ist and soll is split into two lists, and equal
                        ' rows are skipped. For example, soll 10 and ist 7 adds a minus entry of
                        ' 3, and soll 10 and ist 12 adds a plus entry of 2. Both entries carry
                        ' soll as the third argument.
                        If _ist < _soll Then  ' ist kleiner als soll, wir haben zu wenig, d.h. Minusposten
                            _inoutValue = New CArticle.CArticleAmount(_EAN, _soll - _ist, _soll)
                            _minus.Add(_inoutValue)
                        ElseIf _ist > _soll Then
                            _inoutValue = New CArticle.CArticleAmount(_EAN, _ist - _soll, _soll)
                            _plus.Add(_inoutValue)
                        End If
                    Next
                End With
                _result = CArticle.Create().InOutWardGoodsMovementList(_plus, _minus,
                                                                       OpenedInventory.dateInventory,
                                                                       _responsible, "Inventur Mehrbestand",
                                                                       "Inventur Fehlbestand", 2)
                ' A False result is turned into an exception so that a failed booking reaches the
                ' same message and the inventory stays open.
                If _result = False Then Throw New Exception
                ' The counted value, the closed flag and the save happen only after the booking
                ' succeeded. The switch to step 3 then locks the ist column.
                OpenedInventory.countedValue = CalculateActualValue()
                OpenedInventory.closed = True
                SaveInventory()
                GotoStepInventory(3)
            Catch ex As Exception
                MsgBox("Der Abschluss Ihrer Inventur konnte nicht durchgeführt werden. " _
                       & "Bitte speichern Sie die Inventur und untersuchen Sie Ihre Inventur auf fehlende Eingaben." & vbCrLf & vbCrLf _
                       & "Evtl. fehlen auch im Artikelstamm einige Daten. Bitte überprüfen Sie auch das.", MsgBoxStyle.OkOnly, "Hinweis")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enables the ribbon buttons for the given step and records it in InventoryStep. Only steps 1
    ''' and 3 change whether the ist column can be edited, so step 2 keeps the edit state that step
    ''' 1 set. Any other value changes no button but is still stored.
    ''' </summary>
    Private Sub GotoStepInventory(ByVal _step As Integer)
        Select Case _step
            Case 1
                RBarInventoryStart.Enabled = True
                RBarInventoryOpen.Enabled = True
                RBarInventoryDelete.Enabled = True
                RBarInventorySave.Enabled = False
                RBarInventoryListPrint.Enabled = False
                RBarInventoryCancel.Enabled = False
                RBarInventoryFinish.Enabled = False
                RBarInventoryAllOK.Enabled = False
                RBarInventoryPrintResult.Enabled = False
                RBarInventoryReady.Enabled = False
                colist.OptionsColumn.AllowEdit = True
                ' Step 1 switches scanning into inventory mode. Steps 2 and 3 do not change the
                ' scan mode.
                scanmode = EScanmode.inventory
            Case 2
                RBarInventoryStart.Enabled = False
                RBarInventoryOpen.Enabled = False
                RBarInventoryDelete.Enabled = False
                RBarInventorySave.Enabled = True
                RBarInventoryListPrint.Enabled = True
                RBarInventoryCancel.Enabled = True
                RBarInventoryFinish.Enabled = True
                RBarInventoryAllOK.Enabled = True
                RBarInventoryPrintResult.Enabled = False
                RBarInventoryReady.Enabled = False
            Case 3
                RBarInventoryStart.Enabled = False
                RBarInventoryOpen.Enabled = False
                RBarInventoryDelete.Enabled = False
                RBarInventorySave.Enabled = False
                RBarInventoryListPrint.Enabled = False
                RBarInventoryCancel.Enabled = False
                RBarInventoryFinish.Enabled = False
                RBarInventoryAllOK.Enabled = False
                RBarInventoryPrintResult.Enabled = True
                RBarInventoryReady.Enabled = True
                colist.OptionsColumn.AllowEdit = False
        End Select
        InventoryStep = _step
    End Sub

    Private Sub RBarInventoryListPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInventoryListPrint.ItemClick
        ' For the printed counting list, the ist, price and bnc_nummer columns are hidden and
        ' colprintCounted is shown. The four columns are switched back after the preview is shown.
        colbnc_nummer1.Visible = False
        colek_preis2.Visible = False
        colist.Visible = False
        colprintCounted.Visible = True
        PrintableComponentLinkGrid1.SetDataObject(InventoryPositionsGrid)

        PrintableComponentLinkGrid1.PaperKind = Drawing.Printing.PaperKind.A4
        PrintableComponentLinkGrid1.Landscape = False
        Dim _pageFoots As DevExpress.XtraPrinting.PageHeaderFooter = PrintableComponentLinkGrid1.PageHeaderFooter
        ' Only the header content is cleared before the three header parts are added. The footer
        ' gets the page counter, a signature label and an empty right-hand part.
        _pageFoots.Header.Content.Clear()
        Dim _date As String = String.Format("{0:g}", GlobalCache.Now)
        _pageFoots.Header.Content.AddRange({"SMS Pro", "INVENTUR LISTE", _date})
        _pageFoots.Footer.Content.AddRange({"[Page # of Pages #]", "Unterschrift:", ""})
        PrintableComponentLinkGrid1.CreateDocument()
        PrintableComponentLinkGrid1.ShowPreview()
        colbnc_nummer1.Visible = True
        colek_preis2.Visible = True
        colist.Visible = True
        colprintCounted.Visible = False

    End Sub

    Private Sub RBarClose5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarClose5.ItemClick
        ValidateAndClose()
    End Sub


    ''' <summary>
    ''' Keeps the open inventory's remark in step with the text box, so SaveInventory writes
    ''' whatever is currently typed.
    ''' </summary>
    Private Sub InvRemark_EditValueChanged(sender As Object, e As EventArgs) Handles InvRemark.EditValueChanged
        If OpenedInventory IsNot Nothing Then
            OpenedInventory.remark = InvRemark.Text
        End If
    End Sub

    ''' <summary>
    ''' The responsible short code typed here is what the finish handler later resolves to an
    ''' employee ID.
    ''' </summary>
    Private Sub InvEmployee_EditValueChanged(sender As Object, e As EventArgs) Handles InvEmployee.EditValueChanged
        If OpenedInventory IsNot Nothing Then
            OpenedInventory.responsible = InvEmployee.Text
        End If
    End Sub

    ''' <summary>
    ''' Only colinterne_artikel_nr2 is handled; other columns keep the grid's default sort. Display
    ''' texts are compared as strings, so "A10" sorts before "A9" because "1" comes before "9".
    ''' </summary>
    Private Sub InventoryPositionsGridView_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs)
        ' fuer das Sortieren von Artikelnummern, die sonst nicht vergleichbar waeren.
        If e.Column.Name = "colinterne_artikel_nr2" Then
            e.Handled = True
            Dim nr1 As String = InventoryPositionsGridView.GetRowCellDisplayText(e.ListSourceRowIndex1, e.Column)
            Dim nr2 As String = InventoryPositionsGridView.GetRowCellDisplayText(e.ListSourceRowIndex2, e.Column)
            If nr1 > nr2 Then
                e.Result = 1
            ElseIf nr1 = nr2 Then
                e.Result = 0
            Else
                e.Result = -1
            End If
        End If

    End Sub


    ''' <summary>
    ''' Recalculates from the rows as they are now and updates InvActual.
    ''' OpenedInventory.countedValue is not changed.
    ''' </summary>
    Private Sub InvRecalcActualValue_Click(sender As Object, e As EventArgs) Handles InvRecalcActualValue.Click
        CalculateActualValue()
    End Sub


    ''' <summary>
    ''' Copies soll into ist for every row after expanding the groups. Focusing each row in turn
    ''' scrolls the grid through all positions, and focus then returns to the first row.
    ''' </summary>
    Private Sub RBarAllOK_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInventoryAllOK.ItemClick
        With Me.InventoryPositionsGridView
            .ExpandAllGroups()
            For i As Integer = 0 To .RowCount - 1
                .SetRowCellValue(i, "ist", .GetRowCellValue(i, "soll"))
                'gleichzeitig werden alle gescrollt
                .FocusedRowHandle = i
            Next
            .FocusedRowHandle = 0
        End With

    End Sub

    Private Sub RBarInventoryReady_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInventoryReady.ItemClick
        ' Reached only in step 3, after a finished or closed inventory was loaded. Clears it and
        ' returns to step 1.
        OpenedInventory.Dispose()
        OpenedInventory = Nothing
        FillInventoryList()
        GotoStepInventory(1)
    End Sub

    Private Sub RBarInventoryPrintResult_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarInventoryPrintResult.ItemClick
        If OpenedInventory IsNot Nothing Then
            ' The report receives only the inventory ID through its InvID parameter.
            Dim _report As New RepInventory()
            _report.Parameters("InvID").Value = OpenedInventory.id
            _report.ShowPreview()
        End If
    End Sub

    Private Sub InventoryPositionsGridView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles InventoryPositionsGridView.ShowingEditor
        ' Remembers ist before editing starts, so HandleInventoryScan can restore it if scanner
        ' keystrokes were typed into the editor.
        prevCellValue = InventoryPositionsGridView.GetFocusedRowCellValue("ist")
    End Sub

    ''' <summary>
    ''' Returns True once CScan yields a code, even if that code is not a barcode. Without a code,
    ''' it starts ScanTimer and returns False.
    ''' </summary>
    Private Function HandleInventoryScan(ByVal KeyCode As Keys) As Boolean
        Dim _code As String = CScan.Create.GetCode(KeyCode)
        Dim _result As Boolean = False
        ' In VB, a Nothing string compares equal to "", so a Nothing code also takes the timer
        ' branch instead of throwing.
        If _code IsNot Nothing And _code <> "" Then
            Dim _bc As New CBarCode(_code)
            If _bc.IsBarcode Then
                Dim _ean As String = CArticle.Create().FindEANByBarcode(_bc.FullNumber)
                ' A known barcode increments that article's counted amount. An unknown one gives
                ' ten alternating 880/660 Hz beeps of 30 ms each, about 0.6 seconds in total.
                If _ean <> "" Then
                    InventoryIncArticleAmount(_ean)
                Else
                    For i As Integer = 1 To 10
                        Console.Beep(880, 30)
                        Console.Beep(660, 30)
                    Next
                End If
                ' After any barcode, the scanner buffer is reset and the timer is stopped, so the
                ' next key starts a new code.
                CScan.Create.Init()
                ScanTimer.Stop()
                ScanTimer.Enabled = False
                If InventoryPositionsGridView.IsFocusedView Then
                    Dim _col As DevExpress.XtraGrid.Columns.GridColumn = InventoryPositionsGridView.FocusedColumn
                    ' When the ist editor had focus, the scanned digits went into it. The value
                    ' saved when the editor opened is restored, the editor is closed, and focus
                    ' moves to colsoll so further scans do not land in ist.
                    If _col.Name = "colist" Then
                        InventoryPositionsGridView.SetFocusedValue(prevCellValue)
                        InventoryPositionsGridView.CloseEditor()
                        prevCellValue = 0
                        InventoryPositionsGridView.FocusedColumn = colsoll
                    End If
                End If
            End If
            _result = True
        Else
            ' The guard leaves an already running timer untouched while more key codes arrive.
            If Not ScanTimer.Enabled Then
                ScanTimer.Enabled = True
                ScanTimer.Start()
            End If
        End If
        Return _result
    End Function

#End Region

End Class
