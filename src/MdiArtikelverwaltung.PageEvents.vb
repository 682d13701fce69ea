Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class MdiArtikelverwaltung
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' The order being put together on the order page (orderId 0 until it is saved).
    ''' </summary>
    Private currentOrder As New COrder.COrderValue

#Region "Form"

    ''' <summary>
    ''' openingForm stays True while the lists and lookups are filled, so the change handlers that
    ''' check it ignore the values set here. The Finally block clears it even when a fill throws, so
    ''' later user edits are still tracked.
    ''' </summary>
    Private Sub MdiArtikelverwaltung_Load(sender As Object, e As EventArgs) Handles Me.Load
        openingForm = True
        Try
            ' Each typed table adapter fills its own table of the data set; the lookup editors
            ' bound to these tables show nothing useful until this has run.
            Warengruppe_luTableAdapter.Fill(sms_pro_artikelDataSet.warengruppe_lu)
            HerstellerTableAdapter.Fill(sms_pro_artikelDataSet.hersteller)
            LieferantTableAdapter.Fill(sms_pro_artikelDataSet.lieferant)
            ArtikeltypTableAdapter.Fill(sms_pro_artikelDataSet.artikeltyp)
            ' With no current cash account the ?. operator passes Nothing as the account frame
            ' instead of throwing a NullReferenceException.
            Mwst_satzTableAdapter.FillByAccountFrame(Sms_pro_systemDataSet.mwst_satz, CCashAccount.CurrentCashAccount?.accountFrame)
            MitarbeiterTableAdapter.Fill(Sms_pro_employeeDataSet.mitarbeiter)

            ' orderPos must exist before any order handler runs; MayDropOrder checks it for
            ' Nothing for the case where it has not been created yet.
            orderPos = New COrderPositions(OrderPositionsGridControl)
            ' The supplier lookup is bound only when it has no data source yet. EditValue then
            ' holds the supplier id, which OrderDistributorID reads, while the company name is
            ' what the user sees.
            If dbOrderDistributor.Properties.DataSource Is Nothing Then
                dbOrderDistributor.Properties.DataSource = Lieferant_LU_BindingSource
                dbOrderDistributor.Properties.DisplayMember = "firma"
                dbOrderDistributor.Properties.ValueMember = "id"
            End If

            ' The two group lists and the supplier list are filled while openingForm is still
            ' True, so their selection handlers do not load or ask anything yet.
            FillArticleGroupList()
            FillOrderArticleGroupList()
            FillDistributorList()
            ' Because openingForm is True, LookupDate_EditValueChanged does not load movements
            ' here; they are loaded when the movements page is shown.
            LookupDate.EditValue = GlobalCache.Today
            ' The panel is shown only when the StockManagement profile value, read in the
            ' constructor, switched stock management off.
            LagerhaltungOnOffPanel.Visible = Not hasArticleManagementOn

            ' Step 1 means no order is in progress, so MayDropOrder and ValidateAndClose do not
            ' ask about an unsaved order right after opening.
            currentStepno = 1
            GotoStepInventory(1)
            SetListMode()
        Finally
            openingForm = False
        End Try

        ' These lines run after openingForm is cleared. prevSelectedWareGroupIndex starts at 0, so
        ' setting index 0 makes the change handler exit at its equality test, and
        ' changeOrderArticleGroup is called directly so the first group loads whether or not a
        ' change event fired.
        If ListControlArticleGroups.ItemCount > 0 Then
            ListControlArticleGroups.SelectedIndex = 0
            prevSelectedWareGroupIndex = 0
            changeOrderArticleGroup(True)
        End If
        ' The order group handler has no openingForm guard, so selecting index 0 fills the order
        ' article grid with the first group.
        If ListControlOrderArticleGroups.ItemCount > 0 Then ListControlOrderArticleGroups.SelectedIndex = 0
        ' Values set while the controls were built are no edits.
        changedArticle = False
        changedDistributor = False
        TabChange()
    End Sub

    ''' <summary>
    ''' Coming back to this MDI child refreshes the ribbon in the same way as ActivateRibbon.
    ''' </summary>
    Private Sub MdiArtikelverwaltung_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        TabChange()
    End Sub

    ''' <summary>
    ''' Keeps the state of the modifier keys; in the counting step of an inventory the keys of the
    ''' scanner are read as a barcode (HandleInventoryScan).
    ''' </summary>
    Private Sub MdiArtikelverwaltung_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' The modifier flags are set on both KeyDown and KeyUp, so they follow the current state
        ' of Ctrl, Alt and Shift rather than only the last key pressed.
        StrgPressed = e.Control
        AltPressed = e.Alt
        ShiftPressed = e.Shift
        ' All three conditions must hold: inventory scan mode, inventory step 2 and the inventory
        ' page on top. HandleInventoryScan's return value decides whether the key is swallowed or
        ' passed on.
        If scanmode = EScanmode.inventory AndAlso InventoryStep = 2 AndAlso Artikeltab.SelectedTabPage Is TABInventory Then
            e.Handled = HandleInventoryScan(e.KeyCode)
        End If
    End Sub

    Private Sub MdiArtikelverwaltung_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        StrgPressed = e.Control
        AltPressed = e.Alt
        ShiftPressed = e.Shift
    End Sub

    ''' <summary>
    ''' A scan that does not end in time is dropped.
    ''' </summary>
    Private Sub ScanTimer_Tick(sender As Object, e As EventArgs) Handles ScanTimer.Tick
        ' Stopping the timer first makes the tick run once for each started wait; the scanner
        ' object is then reset so a partial input is not joined to the next scan.
        ScanTimer.Stop()
        ScanTimer.Enabled = False
        CScan.Create.Init()
    End Sub

    ''' <summary>
    ''' Both close buttons share this handler; ValidateAndClose closes the form itself, so its
    ''' return value is not needed here.
    ''' </summary>
    Private Sub RBarClose3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarClose3.ItemClick, RBarClose4.ItemClick
        ValidateAndClose()
    End Sub

    ''' <summary>
    ''' Leaving a page with unsaved changes asks first; Cancel stays on the page.
    ''' </summary>
    Private Sub Artikeltab_SelectedPageChanging(sender As Object, e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles Artikeltab.SelectedPageChanging
        ' No question is asked during loading or before the handle exists. Each page with editable
        ' data has its own save question, and leaving any other page keeps result at None, so that
        ' change always goes through.
        If openingForm OrElse Not IsHandleCreated Then Exit Sub
        Dim result As DialogResult = DialogResult.None
        If e.PrevPage Is TABArticles Then
            result = SpeicherAbfrage()
        ElseIf e.PrevPage Is TABStock Then
            result = SpeicherAbfrageOverview()
        ElseIf e.PrevPage Is TABDistributor Then
            result = SaveQuestionDistributor()
        End If
        ' Only Cancel blocks the change; Yes or No let the new page open.
        If result = DialogResult.Cancel Then e.Cancel = True
    End Sub

    Private Sub Artikeltab_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles Artikeltab.SelectedPageChanged
        ' Each page reloads its data every time it is shown, so changes made on another page, such
        ' as a booked delivery, appear without a manual refresh.
        If openingForm OrElse Not IsHandleCreated Then Exit Sub
        If e.Page Is TABStock Then
            FillStockGrid()
        ElseIf e.Page Is TABArticleMove Then
            FillArticleMoves()
        ElseIf e.Page Is TABDistributor Then
            FillDistributorList()
        ElseIf e.Page Is TABInventory Then
            FillInventoryList()
        End If
        TabChange()
    End Sub

#End Region

#Region "Articles"

    Private Sub ListControlArticleGroups_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListControlArticleGroups.SelectedIndexChanged
        ' A change to the index already recorded as current is skipped, so setting the same index
        ' again does not reload the group.
        If openingForm OrElse ListControlArticleGroups.SelectedIndex = prevSelectedWareGroupIndex Then Exit Sub
        changeOrderArticleGroup(True)
    End Sub

    Private Sub ListControlArticleGroups_Enter(sender As Object, e As EventArgs) Handles ListControlArticleGroups.Enter
        ' changeOrderArticleGroup tells the program of the group change and clears it again.
        comesToFront = True
    End Sub

    Private Function SelectedArticleID() As Integer
        ' Val reads the leading number of the text, and Convert.ToString of Nothing gives an empty
        ' string. So "17" gives 17, while no selection gives 0, which callers treat as no article.
        Return CInt(Val(Convert.ToString(artGrid.GetSelectedRowColumnValue("id"))))
    End Function

    Private Sub ArtSelectView_BeforeLeaveRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles ArtSelectView.BeforeLeaveRow
        ' Leaving a row with unsaved article edits asks first; Cancel sets Allow to False and
        ' keeps the focus on the current row.
        If openingForm Then Exit Sub
        If SpeicherAbfrage() = DialogResult.Cancel Then e.Allow = False
    End Sub

    Private Sub ArtSelectView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles ArtSelectView.FocusedRowChanged
        ' artGrid is checked because the event can arrive before initArtGrid has created the
        ' wrapper.
        If openingForm OrElse artGrid Is Nothing Then Exit Sub
        Dim id As Integer = SelectedArticleID()
        ' An id of 0 means no row. Refocusing the article already shown does not reload the form,
        ' so unsaved values in the fields stay.
        If id <= 0 OrElse (currentArticle IsNot Nothing AndAlso currentArticle.id = id) Then Exit Sub
        ' The form is filled first, then currentArticle is read again from the database by its id,
        ' so later edits go into a fresh object.
        LoadArticleToForm(id)
        currentArticle = New CArticleData(id)
        PanelControlArticle.Enabled = True
    End Sub

    Private Sub RBarSearchArticle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarSearchArticle.ItemClick
        ' The save question comes before the dialog, so an unsaved article is dealt with before
        ' another one is shown; an empty articleID means nothing was chosen.
        If SpeicherAbfrage() = DialogResult.Cancel Then Exit Sub
        Using dlg As New DlgFindArticle
            If dlg.ShowDialog() = DialogResult.OK AndAlso dlg.articleID <> "" Then SetCurrentArticle(dlg.articleID)
        End Using
    End Sub

    ''' <summary>
    ''' The current article once more as a new article of the same group, without barcode and stock.
    ''' </summary>
    Private Sub RBarCopyArticle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarCopyArticle.ItemClick
        ' The copy is read from the database by id, not from the form, so unsaved field values are
        ' not part of it; the save question before it gives the user the chance to store them.
        If currentArticle Is Nothing OrElse SpeicherAbfrage() = DialogResult.Cancel Then Exit Sub
        Dim art As New CArticleData(currentArticle.id)
        ' Id 0 makes insert create a new record. Barcode and number are cleared so two articles do
        ' not share them, and stock and amount ordered start at zero; for example a name "Seife"
        ' becomes "Seife (Kopie)".
        art.id = 0
        art.ean = ""
        art.bnc = ""
        art.name = art.name & " (Kopie)"
        art.stockAmount = 0
        art.amountOrdered = 0
        ' Errors from insert are not checked here; ShowNewArticle reads hasError and shows the
        ' message instead of loading the article.
        art.insert()
        ShowNewArticle(art)
    End Sub

    ''' <summary>
    ''' Stores what the article fields show as a new article; the shown article stays as it was.
    ''' </summary>
    Private Sub RBarAsNewArticle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarAsNewArticle.ItemClick
        ' There is no save question here, because the edited field values are what is wanted. The
        ' stored record is copied and cleared, inserted, then made current, so SaveArticleFromForm
        ' writes the fields onto the new record and the original keeps its stored values.
        If currentArticle Is Nothing Then Exit Sub
        Dim art As New CArticleData(currentArticle.id)
        art.id = 0
        art.ean = ""
        art.bnc = ""
        art.stockAmount = 0
        art.amountOrdered = 0
        art.insert()
        If art.hasError Then
            MsgBox(art.errMessage, MsgBoxStyle.OkOnly, "Artikel")
            Exit Sub
        End If
        currentArticle = art
        ' The emptied numbers are put into the fields before saving; otherwise the form would
        ' write the original article's barcode and number onto the new record.
        dbArtikelnummer.EditValue = art.ean
        dbBnc_nummer.EditValue = art.bnc
        SaveArticleFromForm()
        ShowNewArticle(art)
    End Sub

    Private Sub RBarNewArticle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarNewArticle.ItemClick
        If SpeicherAbfrage() = DialogResult.Cancel Then Exit Sub
        ' The new article gets a placeholder name and lands in the article group selected in the
        ' list.
        Dim art As New CArticleData("Neuer Artikel", GetSelectedArticleGroupID())
        art.insert()
        ShowNewArticle(art)
    End Sub

    ''' <summary>
    ''' Saves what the shown tab edits: the supplier, the stock list or the article.
    ''' </summary>
    Private Sub RBarSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarSave.ItemClick
        ' The Save button acts on the page on top. After a supplier save, the lookup table and the
        ' list are refilled so the order page's supplier lookup shows the changed data.
        If Artikeltab.SelectedTabPage Is TABDistributor Then
            SaveDistributor()
            LieferantTableAdapter.Fill(sms_pro_artikelDataSet.lieferant)
            FillDistributorList()
        ElseIf Artikeltab.SelectedTabPage Is TABStock Then
            ' Only articles edited in the stock grid are written. Ids no longer found in
            ' ArticleList are skipped, and the list is cleared so the next save does not write
            ' them again.
            For Each id As Integer In changedArticleList
                Dim art As CArticleData = ArticleList.FirstOrDefault(Function(a) a.id = id)
                If art IsNot Nothing Then art.update()
            Next
            changedArticleList.Clear()
        ElseIf currentArticle IsNot Nothing Then
            ' After saving, ShowNewArticle reloads the list and grid so a changed name or group is
            ' shown at once.
            SaveArticleFromForm()
            ShowNewArticle(currentArticle)
        End If
    End Sub

    Private Sub RBarRemoveArticle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarRemoveArticle.ItemClick
        If currentArticle Is Nothing Then Exit Sub
        ' Only an explicit Yes deletes; any other answer leaves the article.
        If MsgBox(String.Format("Möchten Sie den Artikel {0} wirklich löschen?", currentArticle.name), MsgBoxStyle.YesNo, "Löschen") <> MsgBoxResult.Yes Then Exit Sub
        ' After removing, the form is cleared and the list is reloaded before the grid is
        ' refilled, because FillArtGrid reads from the loaded list.
        CArticleData.remove(currentArticle.id)
        ClearArticle()
        LoadArticleList()
        FillArtGrid(GetSelectedArticleGroupID())
        RibbonButtonVisibility()
    End Sub

    Private Sub ShowNewArticle(ByVal art As CArticleData)
        ' If the preceding insert or update set hasError, the message is shown and the form keeps
        ' what it shows.
        If art.hasError Then
            MsgBox(art.errMessage, MsgBoxStyle.OkOnly, "Artikel")
            Exit Sub
        End If
        ' The order matters: the list must be reloaded before FillArtGrid filters it, and the grid
        ' must be filled before SetCurrentArticle can select the new row. Focus goes to the name
        ' field for typing.
        LoadArticleList()
        FillArtGrid(GetSelectedArticleGroupID())
        LoadArticleToForm(art.id)
        SetCurrentArticle(art.id)
        RibbonButtonVisibility()
        dbBezeichnung.Focus()
    End Sub

    ''' <summary>
    ''' Prints the stock list of all articles.
    ''' </summary>
    Private Sub RBarPrintArticleList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarPrintArticleList.ItemClick
        ' The grid is refreshed first and is printed as FillStockGrid leaves it, so the printout
        ' follows the stock filter set on the stock page.
        FillStockGrid()
        PrintGrid(GridControlStock, "ARTIKELLISTE", True)
    End Sub

    Private Sub PrintGrid(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal title As String, ByVal landscape As Boolean)
        ' The component link prints whatever grid is passed in, on A4, in portrait or landscape as
        ' asked.
        PrintableComponentLinkGrid1.SetDataObject(grid)
        PrintableComponentLinkGrid1.PaperKind = Drawing.Printing.PaperKind.A4
        PrintableComponentLinkGrid1.Landscape = landscape
        Dim pageFoots As DevExpress.XtraPrinting.PageHeaderFooter = PrintableComponentLinkGrid1.PageHeaderFooter
        pageFoots.Header.Content.Clear()
        ' The header's three parts are placed left, centre and right: the program name, the title
        ' and the current time in the general short format "g".
        pageFoots.Header.Content.AddRange({"SMS Pro", title, String.Format("{0:g}", GlobalCache.Now)})
        pageFoots.Footer.Content.Clear()
        ' The bracketed placeholder is replaced by the printing library with the page number and
        ' page count on each page.
        pageFoots.Footer.Content.AddRange({"[Page # of Pages #]", "", ""})
        ' CreateDocument must build the pages before ShowPreview can show them.
        PrintableComponentLinkGrid1.CreateDocument()
        PrintableComponentLinkGrid1.ShowPreview()
    End Sub

    ''' <summary>
    ''' Any edit of an article field marks the article as changed.
    ''' </summary>
    Private Sub artField_EditValueChanged(sender As Object, e As EventArgs) Handles _
            dbBestellnummer.EditValueChanged, dbBnc_nummer.EditValueChanged, dbBonusCredits.EditValueChanged, _
            dbEinheit.EditValueChanged, dbLagerhaltung.EditValueChanged, dbLieferant.EditValueChanged, _
            dbMindestmenge.EditValueChanged, dbMwst_satz.EditValueChanged, dbPreisEK.EditValueChanged, _
            dbPreisErfragen.EditValueChanged, dbPreisVK.EditValueChanged, dbWarengruppe.EditValueChanged
        ' Values set while openingForm is True come from loading, not from the user, and do not
        ' count as edits.
        If Not openingForm Then changedArticle = True
    End Sub

    Private Sub dbBezeichnung_EditValueChanged(sender As Object, e As EventArgs) Handles dbBezeichnung.EditValueChanged
        ' The header follows the name field even during loading, before the guard, so it always
        ' shows the loaded name.
        ArtnameHeader.Text = dbBezeichnung.Text
        If Not openingForm Then changedArticle = True
    End Sub

    Private Sub dbArtikeltyp_EditValueChanged(sender As Object, e As EventArgs) Handles dbArtikeltyp.EditValueChanged
        If openingForm Then Exit Sub
        ' The article type is written straight into currentArticle, but only when an article is
        ' shown and a type is chosen; CByte throws for a value outside 0 to 255.
        If currentArticle IsNot Nothing AndAlso dbArtikeltyp.EditValue IsNot Nothing Then currentArticle.articletypeByte = CByte(dbArtikeltyp.EditValue)
        changedArticle = True
    End Sub

    ''' <summary>
    ''' Stock amount, minimum and amount ordered count only for an article kept on stock.
    ''' </summary>
    Private Sub dbLagerhaltung_CheckedChanged(sender As Object, e As EventArgs) Handles dbLagerhaltung.CheckedChanged
        ' The three fields are enabled on every change, including during loading, so a loaded
        ' article shows the right state; onStock is changed only by a user edit. This handler does
        ' not set changedArticle, because the artField handler does that for this control.
        dbLagermenge.Enabled = dbLagerhaltung.Checked
        dbMindestmenge.Enabled = dbLagerhaltung.Checked
        dbImZulauf.Enabled = dbLagerhaltung.Checked
        If Not openingForm AndAlso currentArticle IsNot Nothing Then currentArticle.onStock = dbLagerhaltung.Checked
    End Sub

    Private Sub bonusOn_CheckedChanged(sender As Object, e As EventArgs) Handles bonusOn.CheckedChanged
        ' Visibility follows the check box at all times. On a user click the credits become 1 or
        ' 0, which also fires the artField handler.
        dbBonusCredits.Visible = bonusOn.Checked
        If openingForm Then Exit Sub
        dbBonusCredits.EditValue = If(bonusOn.Checked, 1, 0)
        changedArticle = True
    End Sub

    ''' <summary>
    ''' The amount ordered is read-only; a double-click opens it for a correction.
    ''' </summary>
    Private Sub dbImZulauf_DoubleClick(sender As Object, e As EventArgs) Handles dbImZulauf.DoubleClick
        If currentArticle Is Nothing Then Exit Sub
        ' Clearing ReadOnly lets the amount be typed; dbImZulauf_EditValueChanged then writes each
        ' new value into currentArticle.
        dbImZulauf.Properties.ReadOnly = False
        dbImZulauf.Focus()
    End Sub

    Private Sub dbImZulauf_EditValueChanged(sender As Object, e As EventArgs) Handles dbImZulauf.EditValueChanged
        If openingForm OrElse currentArticle Is Nothing Then Exit Sub
        ' CInt rounds a fractional value to the nearest integer, with halves going to the even
        ' neighbour.
        currentArticle.amountOrdered = CInt(dbImZulauf.Value)
        changedArticle = True
    End Sub

    ''' <summary>
    ''' The stock amount is read-only; a double-click opens it, Enter books the difference as a stock
    ''' correction and Escape drops it.
    ''' </summary>
    Private Sub dbLagermenge_DoubleClick(sender As Object, e As EventArgs) Handles dbLagermenge.DoubleClick
        ' Stock corrections are possible only with stock management on. colorMore marks the field
        ' as open for a correction.
        If currentArticle Is Nothing OrElse Not hasArticleManagementOn Then Exit Sub
        dbLagermenge.Properties.ReadOnly = False
        dbLagermenge.BackColor = colorMore
        dbLagermenge.Focus()
    End Sub

    Private Sub dbLagermenge_KeyDown(sender As Object, e As KeyEventArgs) Handles dbLagermenge.KeyDown
        If dbLagermenge.Properties.ReadOnly OrElse currentArticle Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            ' The typed amount minus the stored amount is booked as a stock movement. For example,
            ' stored 10 and typed 14 gives delta 4, an inward movement of 4; typed 7 gives -3, an
            ' outward movement of 3; an equal amount books nothing. Staff id 0 is passed.
            Dim delta As Integer = CInt(dbLagermenge.Value) - currentArticle.stockAmount
            If delta > 0 Then
                CArticle.Create.InwardGoodsMovement(currentArticle.ean, delta, GlobalCache.Now, 0, CStockArticleProtocol.ACTIONS.other, "Korrektur Lagermenge")
            ElseIf delta < 0 Then
                CArticle.Create.OutwardGoodsMovement(currentArticle.ean, -delta, GlobalCache.Now, 0, CStockArticleProtocol.ACTIONS.other, "Korrektur Lagermenge")
            End If
            ' The article is read again after booking, so stockAmount reflects the movement before
            ' LockStockAmount writes it back into the field.
            currentArticle = New CArticleData(currentArticle.id)
            LockStockAmount()
            e.Handled = True
        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape books nothing; LockStockAmount puts the stored amount back.
            LockStockAmount()
            e.Handled = True
        End If
    End Sub

    Private Sub LockStockAmount()
        ' openingForm is raised only while the field is set, so dbLagermenge_EditValueChanged
        ' ignores that value. The earlier value is restored rather than set to False, so a call
        ' during loading keeps the load guard in place.
        Dim wasOpening As Boolean = openingForm
        openingForm = True
        dbLagermenge.EditValue = currentArticle.stockAmount
        openingForm = wasOpening
        dbLagermenge.Properties.ReadOnly = True
        ' Color.Empty gives the field its default back colour again.
        dbLagermenge.BackColor = Color.Empty
    End Sub

    Private Sub dbLagermenge_EditValueChanged(sender As Object, e As EventArgs) Handles dbLagermenge.EditValueChanged
        ' A typed amount is marked until it is booked (Enter) or dropped (Escape).
        If openingForm OrElse dbLagermenge.Properties.ReadOnly OrElse currentArticle Is Nothing Then Exit Sub
        ' While the field is open, an unchanged amount keeps colorMore and any other amount turns
        ' colorLess, until Enter or Escape locks the field.
        dbLagermenge.BackColor = If(CInt(dbLagermenge.Value) = currentArticle.stockAmount, colorMore, colorLess)
    End Sub

    Private Sub dbHersteller_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles dbHersteller.ButtonClick
        ' Only the button with index 1 opens the manufacturer dialog. The lookup table is refilled
        ' whatever the dialog result, so new or changed entries appear.
        If e.Button.Index = 1 Then
            Using dlg As New DlgManufacturer
                dlg.ShowDialog()
            End Using
            HerstellerTableAdapter.Fill(sms_pro_artikelDataSet.hersteller)
        End If
    End Sub

    ''' <summary>
    ''' The internal article number follows the barcode while ArtEQBar is checked.
    ''' </summary>
    Private Sub ArtEQBar_Paint(sender As Object, e As PaintEventArgs) Handles ArtEQBar.Paint
        ' The enabled state is refreshed each time the check box paints, so the article number
        ' cannot be typed while it follows the barcode.
        dbArtikelnummer.Enabled = Not ArtEQBar.Checked
    End Sub

    Private Sub ArtEQBar_Click(sender As Object, e As EventArgs) Handles ArtEQBar.Click
        ' Clicking copies the barcode only when the box ends up checked and the barcode is not
        ' empty.
        If ArtEQBar.Checked AndAlso dbBnc_nummer.Text <> "" Then dbArtikelnummer.Text = dbBnc_nummer.Text
    End Sub

    Private Sub ArtikelnummerBarcodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArtikelnummerBarcodeToolStripMenuItem.Click
        ' This menu item copies in the other direction, from article number to barcode.
        dbBnc_nummer.Text = dbArtikelnummer.Text
    End Sub

    Private Sub dbBnc_nummer_TextChanged(sender As Object, e As EventArgs) Handles dbBnc_nummer.TextChanged
        ' Only lengths 8 or 12 and more are checked as barcodes.
        If dbBnc_nummer.Text.Length >= 12 Or dbBnc_nummer.Text.Length = 8 Then
            ' CBarCode supplies the code shown in the label, and IsBarcode decides which of the
            ' two icons is visible.
            Dim cb As New CBarCode(dbBnc_nummer.Text)
            Code.Text = cb.Code
            barcodeOK.Visible = cb.IsBarcode()
            barcodeFails.Visible = Not barcodeOK.Visible
            If ArtEQBar.Checked Then dbArtikelnummer.Text = dbBnc_nummer.Text
        Else
            Code.Text = ""
            barcodeOK.Visible = False
            barcodeFails.Visible = dbBnc_nummer.Text <> ""
        End If
    End Sub

    ''' <summary>
    ''' Proposes an EAN-13 from article group and article id.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        If currentArticle Is Nothing Then Exit Sub
        ' The seed is "40", the group id modulo 1000 in three digits and the article id in seven
        ' digits. For example, group 5 and article 123 give "400050000123", and group 1234
        ' contributes "234". generateEAN13 turns the seed into the text put in the field.
        Dim cb As New CBarCode(String.Format("40{0:000}{1:0000000}", GetSelectedArticleGroupID() Mod 1000, currentArticle.id))
        dbBnc_nummer.Text = cb.generateEAN13()
    End Sub

    ''' <summary>
    ''' Reads the barcode from the scanner.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click, barcodeFails.Click
        ' The same dialog also opens from a click on the failure icon; only OK copies the scanned
        ' barcode and its code into the form.
        Using dlg As New barcodeErfassen(False)
            If dlg.ShowDialog() = DialogResult.OK Then
                dbBnc_nummer.Text = dlg.barcodenummer.Text
                Code.Text = dlg.Code.Text
            End If
        End Using
    End Sub

    Private Sub openArtPhoto_Click(sender As Object, e As EventArgs) Handles openArtPhoto.Click
        If currentArticle Is Nothing Then Exit Sub
        ' The chosen file is copied into the Artikel folder of the image directory, overwriting a
        ' file of the same name. Only the file name is stored with the article.
        OpenFileDialog.Filter = "Bilder (*.jpg;*.jpeg;*.png;*.bmp;*.gif)|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        OpenFileDialog.FileName = ""
        If OpenFileDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim folder As String = CApplicationManager.ImageDirectory & "Artikel\"
        If Not System.IO.Directory.Exists(folder) Then System.IO.Directory.CreateDirectory(folder)
        Dim name As String = System.IO.Path.GetFileName(OpenFileDialog.FileName)
        System.IO.File.Copy(OpenFileDialog.FileName, folder & name, True)
        ' The image is built from the file's bytes in a MemoryStream, so the copied file is not
        ' kept open by the Image.
        artPhoto.Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(folder & name)))
        foto = name
        currentArticle.foto = name
        changedArticle = True
    End Sub

    Private Sub delArtPhoto_Click(sender As Object, e As EventArgs) Handles delArtPhoto.Click
        If currentArticle Is Nothing Then Exit Sub
        ' Only the reference is cleared; the copied file stays in the image folder.
        artPhoto.Image = Nothing
        foto = ""
        currentArticle.foto = ""
        changedArticle = True
    End Sub

    ''' <summary>
    ''' EditIt renames the selected article group in place; Enter keeps, Escape drops the new name.
    ''' </summary>
    Private Sub EditIt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles EditIt.KeyPress
        ' Return moves focus to the list, which runs EditIt_Leave and stores the name. Escape
        ' first restores edittext, so Leave sees unchanged text and stores nothing.
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            ListControlArticleGroups.Focus()
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            EditIt.Text = edittext
            ListControlArticleGroups.Focus()
        End If
    End Sub

    Private Sub EditIt_Leave(sender As Object, e As EventArgs) Handles EditIt.Leave
        ' Nothing is stored when no group is selected, the text is unchanged, or it is blank; the
        ' stored name is trimmed.
        EditIt.Visible = False
        Dim id As Integer = GetSelectedArticleGroupID()
        If id <= 0 OrElse EditIt.Text = edittext OrElse EditIt.Text.Trim() = "" Then Exit Sub
        Dim grp As New CArticleGroupData(id)
        grp.name = EditIt.Text.Trim()
        grp.update()
        ' The group list is reloaded from the database and both lists are refilled with
        ' openingForm set, so their selection handlers stay quiet. The old index is then selected
        ' again by position.
        Dim index As Integer = ListControlArticleGroups.SelectedIndex
        LoadArticleGroupList()
        openingForm = True
        FillArticleGroupList()
        FillOrderArticleGroupList()
        ListControlArticleGroups.SelectedIndex = index
        openingForm = False
        labelWarengruppe.Text = GetSelectedArticleGroupName()
    End Sub

#End Region

#Region "Filters"

    Private Sub ButtonMasterFilter_CheckedChanged(sender As Object, e As EventArgs) Handles ButtonMasterAllArticles.CheckedChanged, ButtonMasterFilterStockArticles.CheckedChanged, ButtonMasterFilterArticlesAmountOrOrdered.CheckedChanged, ButtonMasterFilterName.CheckedChanged
        ' Unchecking a button in the group also fires this handler; only the newly checked sender
        ' acts, so each switch is handled once. ButtonMasterAllArticles falls through to ALL.
        If Not CType(sender, CheckButton).Checked Then Exit Sub
        If sender Is ButtonMasterFilterStockArticles Then
            filterModeArticle = FilterMode.STOCK
        ElseIf sender Is ButtonMasterFilterArticlesAmountOrOrdered Then
            filterModeArticle = FilterMode.AMOUNT_ORDERED
        ElseIf sender Is ButtonMasterFilterName Then
            filterModeArticle = FilterMode.NAME
        Else
            filterModeArticle = FilterMode.ALL
        End If
        ' The grid is refilled only after loading, so the filter buttons' initial states do not
        ' fill it early.
        If Not openingForm AndAlso IsHandleCreated Then FillArtGrid(GetSelectedArticleGroupID())
    End Sub

    Private Sub TextMasterFilterName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextMasterFilterName.KeyPress
        ' Enter applies the name filter. If the name button is already checked, no CheckedChanged
        ' event will follow, so the grid is refilled here; otherwise checking the button fires the
        ' handler, which refills it.
        If e.KeyChar <> ChrW(Keys.Return) Then Exit Sub
        e.Handled = True
        filterModeArticle = FilterMode.NAME
        If ButtonMasterFilterName.Checked Then
            FillArtGrid(GetSelectedArticleGroupID())
        Else
            ButtonMasterFilterName.Checked = True
        End If
    End Sub

    Private Sub ButtonStockFilter_CheckedChanged(sender As Object, e As EventArgs) Handles ButtonStockFilterAllArticles.CheckedChanged, ButtonStockFilterStockArticles.CheckedChanged, ButtonStockFilterArticlesAmountOrOrdered.CheckedChanged, ButtonStockFilterName.CheckedChanged
        ' Same pattern as the master filter, but for the stock grid's own filterModeStock;
        ' unchecking events are ignored.
        If Not CType(sender, CheckButton).Checked Then Exit Sub
        If sender Is ButtonStockFilterStockArticles Then
            filterModeStock = FilterMode.STOCK
        ElseIf sender Is ButtonStockFilterArticlesAmountOrOrdered Then
            filterModeStock = FilterMode.AMOUNT_ORDERED
        ElseIf sender Is ButtonStockFilterName Then
            filterModeStock = FilterMode.NAME
        Else
            filterModeStock = FilterMode.ALL
        End If
        If Not openingForm AndAlso IsHandleCreated Then FillStockGrid()
    End Sub

    Private Sub TextStockFilterName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextStockFilterName.KeyPress
        ' As for the master name box: refill directly if the button is already checked, otherwise
        ' let its CheckedChanged handler do it.
        If e.KeyChar <> ChrW(Keys.Return) Then Exit Sub
        e.Handled = True
        filterModeStock = FilterMode.NAME
        If ButtonStockFilterName.Checked Then
            FillStockGrid()
        Else
            ButtonStockFilterName.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The stock list: all articles, those kept on stock, those with stock, minimum or order, or
    ''' those whose name holds the filter text.
    ''' </summary>
    Private Sub FillStockGrid()
        ' A Cancel on the overview save question leaves the grid and its pending edits untouched.
        ' Otherwise the table is refilled from the database and bound once.
        If SpeicherAbfrageOverview() = DialogResult.Cancel Then Exit Sub
        ArtikelTableAdapter.Fill(sms_pro_artikelDataSet.artikel)
        If GridControlStock.DataSource Is Nothing Then
            ArtikelBindingSource1.DataSource = sms_pro_artikelDataSet
            ArtikelBindingSource1.DataMember = "artikel"
            GridControlStock.DataSource = ArtikelBindingSource1
        End If
        ' The filters are DataColumn expressions on the table's column names. The name filter
        ' matches article names, unlike the master name filter, which matches group names.
        Select Case filterModeStock
            Case FilterMode.STOCK
                ArtikelBindingSource1.Filter = "lagerhaltung = true"
            Case FilterMode.AMOUNT_ORDERED
                ArtikelBindingSource1.Filter = "lagermenge > 0 OR im_zulauf > 0 OR mindest_lagermenge > 0"
            Case FilterMode.NAME
                ' Quotes are doubled and [, * and % are wrapped in brackets so they match
                ' literally in LIKE. "[" must be replaced first, or the brackets added for * and %
                ' would be escaped again. For example, "50% Rabatt's" becomes "50[%] Rabatt''s".
                Dim text As String = TextStockFilterName.Text.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
                ArtikelBindingSource1.Filter = "bezeichnung LIKE '%" & text & "%'"
            Case Else
                ArtikelBindingSource1.Filter = ""
        End Select
        ' ArticleListInternal is reloaded as well, so the ArticleList that CellValueChanging and
        ' RBarSave search comes from the same read as the table.
        LoadArticleList()
    End Sub

    ''' <summary>
    ''' An edit in the stock list goes into the article; SpeicherAbfrageOverview stores it.
    ''' </summary>
    Private Sub GridControlStockView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridControlStockView.CellValueChanging
        ' The row's id finds the matching article object. A row without id, such as a new or
        ' DBNull row, is ignored.
        Dim v As Object = GridControlStockView.GetRowCellValue(e.RowHandle, "id")
        If v Is Nothing OrElse IsDBNull(v) Then Exit Sub
        Dim id As Integer = CInt(v)
        Dim art As CArticleData = ArticleList.FirstOrDefault(Function(a) a.id = id)
        If art Is Nothing Then Exit Sub
        ' The grid column's field name selects the article property that is set. The id is added
        ' to changedArticleList only once, however many cells of the row change.
        art.SetValue(e.Column.FieldName, e.Value)
        If Not changedArticleList.Contains(id) Then changedArticleList.Add(id)
    End Sub

    ''' <summary>
    ''' Stock movements of the chosen day.
    ''' </summary>
    Private Sub LookupDate_EditValueChanged(sender As Object, e As EventArgs) Handles LookupDate.EditValueChanged
        ' The movements are reloaded only after loading, when the date changes.
        If Not openingForm AndAlso IsHandleCreated Then FillArticleMoves()
    End Sub

    Private Sub FillArticleMoves()
        ' The range runs from 00:00:00 to 23:59:59 of the chosen day, so every movement of that
        ' day is included.
        If LookupDate.EditValue Is Nothing Then Exit Sub
        Dim day As Date = CDate(LookupDate.EditValue).Date
        ArticleTransferListInternal = CStockArticleProtocol.retrieveList(day, day.AddDays(1).AddSeconds(-1))
        ' If retrieveList gives Nothing, an empty list is used, so the binding shows an empty grid
        ' instead of the previous day. ToList gives the binding source a fixed list.
        If ArticleTransferListInternal Is Nothing Then ArticleTransferListInternal = New List(Of CDbSessionObject)
        CStockArticleProtocolBindingSource.DataSource = ArticleTransferList.ToList()
        If GridControlGoodMovement.DataSource Is Nothing Then GridControlGoodMovement.DataSource = CStockArticleProtocolBindingSource
    End Sub

#End Region

#Region "Distributor"

    Private Sub FillDistributorList()
        ' The old index is remembered, and the list is rebuilt with openingForm set so clearing
        ' and adding items do not run the selection handler. Each item holds the supplier id as
        ' its value and the company as its text.
        Dim index As Integer = DistributorList.SelectedIndex
        Dim wasOpening As Boolean = openingForm
        openingForm = True
        DistributorList.Items.Clear()
        Dim list As List(Of CDistributorData) = CDistributorData.retrieveList()
        If list IsNot Nothing Then
            For Each d As CDistributorData In list
                DistributorList.Items.Add(New ImageListBoxItem(d.id, d.company, -1))
            Next
        End If
        openingForm = wasOpening
        If DistributorList.ItemCount > 0 Then
            ' The old index is clamped to the new list: with index 5 and 3 items, 2 is selected;
            ' with -1 (no selection), 0 is selected. ShowDistributor is then called directly so
            ' the fields are refreshed even when the index did not change.
            DistributorList.SelectedIndex = Math.Max(0, Math.Min(index, DistributorList.ItemCount - 1))
            prevSelectedDistributorIndex = -1
            ShowDistributor()
        End If
    End Sub

    Private Sub DistributorList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DistributorList.SelectedIndexChanged
        ' On Cancel the previous index is selected again; that assignment fires this handler once
        ' more, but the index then equals prevSelectedDistributorIndex and it exits at once.
        If openingForm OrElse DistributorList.SelectedIndex = prevSelectedDistributorIndex Then Exit Sub
        If SaveQuestionDistributor() = DialogResult.Cancel Then
            DistributorList.SelectedIndex = prevSelectedDistributorIndex
            Exit Sub
        End If
        ShowDistributor()
    End Sub

    Private Sub ShowDistributor()
        ' The supplier is read again from the database by the item's id. The fields are filled
        ' with openingForm set so distField does not mark them, and the flag is then cleared,
        ' which also hides the changeDeliv marker.
        Dim item As ImageListBoxItem = TryCast(DistributorList.SelectedItem, ImageListBoxItem)
        If item Is Nothing OrElse item.Value Is Nothing Then Exit Sub
        prevSelectedDistributorIndex = DistributorList.SelectedIndex
        _currentDistributor = New CDistributorData(CInt(item.Value))
        Dim wasOpening As Boolean = openingForm
        openingForm = True
        With _currentDistributor
            dbDistFirma.Text = .company
            dbDistStrasse.Text = .street
            dbDistPlz.Text = .zip
            dbDistOrt.Text = .city
            dbDistTelefon.Text = .fon
            dbDistTelefax.Text = .fax
            dbDistKundennummer.Text = .customerNo
            dbDistAnsprechpartner.Text = .contactPerson
            dbDistTelefon_ansprechpartner.Text = .contactPersonFon
            dbDistEmail.Text = .email
            dbDistHomepage.Text = .homepage
            dbDistBestellshop.Text = .shop
            dbDistBemerkungen.Text = .remark
        End With
        openingForm = wasOpening
        changedDistributor = False
    End Sub

    Private Sub distField_EditValueChanged(sender As Object, e As EventArgs) Handles _
            dbDistAnsprechpartner.EditValueChanged, dbDistBemerkungen.EditValueChanged, dbDistBestellshop.EditValueChanged, _
            dbDistEmail.EditValueChanged, dbDistFirma.EditValueChanged, dbDistHomepage.EditValueChanged, _
            dbDistKundennummer.EditValueChanged, dbDistOrt.EditValueChanged, dbDistPlz.EditValueChanged, _
            dbDistStrasse.EditValueChanged, dbDistTelefax.EditValueChanged, dbDistTelefon.EditValueChanged, _
            dbDistTelefon_ansprechpartner.EditValueChanged
        ' Any user edit of a supplier field marks the supplier as changed for the save questions.
        If Not openingForm Then changedDistributor = True
    End Sub

    Private Sub RBarNewDistributor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarNewDistributor.ItemClick
        ' The new supplier is stored with a placeholder company. After refilling, the loop selects
        ' it by id, which runs the selection handler to show it.
        If SaveQuestionDistributor() = DialogResult.Cancel Then Exit Sub
        Dim newDistributor As New CDistributorData With {.company = "Neuer Lieferant"}
        newDistributor.insert()
        LieferantTableAdapter.Fill(sms_pro_artikelDataSet.lieferant)
        FillDistributorList()
        For i As Integer = 0 To DistributorList.ItemCount - 1
            If CInt(DistributorList.Items(i).Value) = newDistributor.id Then DistributorList.SelectedIndex = i
        Next
    End Sub

    Private Sub RBarRemoveDistributor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarRemoveDistributor.ItemClick
        ' An empty supplier object has id 0, so nothing is removed until a stored supplier is
        ' shown. After deleting, an empty object takes its place and the refilled list selects a
        ' neighbouring entry by clamped index.
        If _currentDistributor Is Nothing OrElse _currentDistributor.id <= 0 Then Exit Sub
        If MsgBox(String.Format("Möchten Sie den Lieferanten {0} wirklich löschen?", _currentDistributor.company), MsgBoxStyle.YesNo, "Löschen") <> MsgBoxResult.Yes Then Exit Sub
        _currentDistributor.delete()
        _currentDistributor = New CDistributorData
        changedDistributor = False
        LieferantTableAdapter.Fill(sms_pro_artikelDataSet.lieferant)
        FillDistributorList()
    End Sub

#End Region

#Region "Orders"

    Private Sub ListControlOrderArticleGroups_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListControlOrderArticleGroups.SelectedIndexChanged
        ' Each item's value is the group id; the index is recorded after the grid is filled.
        Dim item As ImageListBoxItem = TryCast(ListControlOrderArticleGroups.SelectedItem, ImageListBoxItem)
        If item Is Nothing OrElse item.Value Is Nothing Then Exit Sub
        FillOrderArtGrid(CInt(item.Value))
        prevSelectedOrderArtGroupIndex = ListControlOrderArticleGroups.SelectedIndex
    End Sub

    ''' <summary>
    ''' Address and e-mail of the supplier the order goes to.
    ''' </summary>
    Private Sub dbOrderDistributor_EditValueChanged(sender As Object, e As EventArgs) Handles dbOrderDistributor.EditValueChanged
        ' The three fields are cleared first, so clearing the lookup leaves them empty. Setting
        ' the lookup in StartOrder also runs this handler and marks the order unsaved, which is
        ' why StartOrder sets savedOrder after the lookup.
        dbOrderAddress.Text = ""
        dbOrderEmail.Text = ""
        dbCustomerID.Text = ""
        If dbOrderDistributor.EditValue Is Nothing OrElse IsDBNull(dbOrderDistributor.EditValue) Then Exit Sub
        Dim d As New CDistributorData(CInt(dbOrderDistributor.EditValue))
        ' The address has three lines: company, street, and zip with city. Trim removes the space
        ' left when zip or city is empty.
        dbOrderAddress.Text = String.Format("{0}{3}{1}{3}{2}", d.company, d.street, (d.zip & " " & d.city).Trim(), ControlChars.NewLine)
        dbOrderEmail.Text = d.email
        dbCustomerID.Text = d.customerNo
        currentOrder.distributorId = d.id
        savedOrder = False
    End Sub

    Private Function OrderDistributorID() As Integer
        ' A return value of 0 means no supplier is chosen; SaveOrder and the automatic order
        ' refuse to go on with it.
        If dbOrderDistributor.EditValue Is Nothing OrElse IsDBNull(dbOrderDistributor.EditValue) Then Return 0
        Return CInt(dbOrderDistributor.EditValue)
    End Function

    ''' <summary>
    ''' An unsaved order is only dropped after asking.
    ''' </summary>
    Private Function MayDropOrder() As Boolean
        ' The question comes only while an order is in step 2 or later and unsaved; only Yes
        ' allows dropping it. orderPos is Nothing until the form has loaded.
        If currentStepno > 1 AndAlso Not savedOrder AndAlso orderPos IsNot Nothing Then
            Return MsgBox("Die aktuelle Bestellung ist nicht gespeichert. Möchten Sie sie verwerfen?", MsgBoxStyle.YesNo, "Bestellung") = MsgBoxResult.Yes
        End If
        Return True
    End Function

    Private Sub StartOrder(ByVal orderId As Integer, ByVal distributorId As Integer)
        ' A new value object starts the order. orderId 0 makes the next save create a record, and
        ' a positive id makes it update that order.
        currentOrder = New COrder.COrderValue
        currentOrder.orderId = orderId
        currentOrder.saveDate = GlobalCache.Now
        currentOrder.distributorId = distributorId
        If distributorId > 0 Then dbOrderDistributor.EditValue = distributorId
        currentStepno = 2
        ' This is set after the lookup, because setting the lookup clears savedOrder. Switching to
        ' the order page runs the page-changing save question.
        savedOrder = orderId > 0
        Artikeltab.SelectedTabPage = TABOrder
    End Sub

    Private Sub RBarNewOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarNewOrder.ItemClick, RBarOrderNew.ItemClick
        If Not MayDropOrder() Then Exit Sub
        ' The positions are cleared, while the supplier chosen in the lookup is kept for the new
        ' order.
        orderPos.ClearGrid()
        StartOrder(0, OrderDistributorID())
        savedOrder = False
    End Sub

    Private Function ChooseOrder() As Integer
        Using dlg As New DlgOpenOrder
            If dlg.ShowDialog() = DialogResult.OK Then Return dlg.selectedOrder
        End Using
        Return 0
    End Function

    Private Sub RBarNewOrderAsCopy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarNewOrderAsCopy.ItemClick
        If Not MayDropOrder() Then Exit Sub
        Dim id As Integer = ChooseOrder()
        If id <= 0 Then Exit Sub
        Dim ord As COrder.COrderValue = COrder.Create.GetOrder(id)
        ' Positions of the chosen order are loaded, but StartOrder(0) makes saving create a new
        ' order. The supplier comes from the stored order, or 0 when it is not found.
        orderPos.FillData(COrder.Create.GetPositions(id), True)
        StartOrder(0, If(ord Is Nothing, 0, ord.distributorId))
        savedOrder = False
    End Sub

    Private Sub RBarEditOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarEditOrder.ItemClick
        If Not MayDropOrder() Then Exit Sub
        Dim id As Integer = ChooseOrder()
        If id <= 0 Then Exit Sub
        Dim ord As COrder.COrderValue = COrder.Create.GetOrder(id)
        ' The order keeps its id, so saving updates it; StartOrder marks it saved until something
        ' changes.
        orderPos.FillData(COrder.Create.GetPositions(id), False)
        StartOrder(id, If(ord Is Nothing, 0, ord.distributorId))
    End Sub

    ''' <summary>
    ''' Adds the positions of a stored order to the order being put together.
    ''' </summary>
    Private Sub RButUseOrderList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RButUseOrderList.ItemClick
        Dim id As Integer = ChooseOrder()
        If id <= 0 Then Exit Sub
        ' Positions of a stored order are added to the current list. An order is started only when
        ' none is in progress, and nothing is dropped, so MayDropOrder is not asked.
        orderPos.FillData(COrder.Create.GetPositions(id), True, False)
        If currentStepno < 2 Then StartOrder(0, OrderDistributorID())
        savedOrder = False
    End Sub

    Private Function SaveOrder(ByVal ordered As Boolean) As Integer
        ' Closing the editor and updating the row push a value still being typed into the data;
        ' without this the last typed amount would not be saved.
        OrderPositionsGridView.CloseEditor()
        OrderPositionsGridView.UpdateCurrentRow()
        If OrderDistributorID() <= 0 Then
            MsgBox("Bitte wählen Sie zuerst den Lieferanten aus.", MsgBoxStyle.OkOnly, "Bestellung")
            Return 0
        End If
        currentOrder.saveDate = GlobalCache.Now
        currentOrder.distributorId = OrderDistributorID()
        ' Only finishing the order sets orderDate; a plain save leaves it unset.
        If ordered Then currentOrder.orderDate = GlobalCache.Today
        ' orderPos.Save returns the stored order id; a positive id counts as success and marks the
        ' order saved.
        currentOrder.orderId = orderPos.Save(currentOrder)
        savedOrder = currentOrder.orderId > 0
        Return currentOrder.orderId
    End Function

    Private Sub RBarSaveOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarSaveOrder.ItemClick
        ' Before step 2 there is no order to save.
        If currentStepno < 2 Then Exit Sub
        SaveOrder(False)
    End Sub

    ''' <summary>
    ''' Stores the order as ordered today; its amounts count as ordered for the articles.
    ''' </summary>
    Private Sub RBarFinishOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarFinishOrder.ItemClick
        ' The article amounts ordered are set only after a successful save. The article list is
        ' then reloaded to show them, and the page goes back to step 1.
        If currentStepno < 2 Then Exit Sub
        If SaveOrder(True) <= 0 Then Exit Sub
        orderPos.SetOrderAmountOfArticles()
        LoadArticleList()
        orderPos.ClearGrid()
        currentStepno = 1
    End Sub

    Private Sub RBarCancelOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarCancelOrder.ItemClick
        ' MayDropOrder asks only when the order is unsaved; a saved order is closed without a
        ' question.
        If Not MayDropOrder() Then Exit Sub
        orderPos.ClearGrid()
        currentOrder = New COrder.COrderValue
        currentStepno = 1
        savedOrder = False
    End Sub

    Private Sub RBarOrderRemove_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarOrderRemove.ItemClick
        ' A non-empty message from RemoveOrder is shown. If the removed order is the one open, the
        ' page is reset to step 1.
        Dim id As Integer = ChooseOrder()
        If id <= 0 Then Exit Sub
        If MsgBox("Möchten Sie die gewählte Bestellung wirklich löschen?", MsgBoxStyle.YesNo, "Löschen") <> MsgBoxResult.Yes Then Exit Sub
        Dim msg As String = COrder.Create.RemoveOrder(id)
        If msg <> "" Then MsgBox(msg, MsgBoxStyle.OkOnly, "Bestellung")
        If currentOrder.orderId = id Then
            orderPos.ClearGrid()
            currentOrder = New COrder.COrderValue
            currentStepno = 1
        End If
    End Sub

    Private Sub RBarOrderPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarOrderPrint.ItemClick
        ' The title includes the supplier name shown in the lookup.
        PrintGrid(OrderPositionsGridControl, "BESTELLUNG " & dbOrderDistributor.Text, False)
    End Sub

    ''' <summary>
    ''' Sends the order list as PDF to the supplier's e-mail address.
    ''' </summary>
    Private Sub RBarOrderEmail_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarOrderEmail.ItemClick
        ' The subject holds today's date in short format, and the file name is built from it, so a
        ' second export on the same day overwrites the earlier file.
        Dim subject As String = String.Format("Bestellung {0:d}", GlobalCache.Today)
        Dim path As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, subject)
        Dim fi As New System.IO.FileInfo(path)
        ' The export folder is created when missing, and the mail dialog opens only if the PDF
        ' file exists afterwards.
        If Not System.IO.Directory.Exists(fi.DirectoryName) Then System.IO.Directory.CreateDirectory(fi.DirectoryName)
        OrderPositionsGridControl.ExportToPdf(path)
        If Not System.IO.File.Exists(path) Then Exit Sub
        Using dlg As New DlgSendNewEmail()
            dlg.AdrTO = dbOrderEmail.Text
            ' The customer number is appended to the subject only when the supplier has one.
            dlg.MailSubject = If(dbCustomerID.Text <> "", subject & ", Kundennummer " & dbCustomerID.Text, subject)
            dlg.AddAttachmentToMail(path)
            dlg.ShowDialog()
        End Using
    End Sub

    Private Sub RBarAutoOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarAutoOrder.ItemClick
        ' FillAutoArticles needs the supplier id, so nothing happens without a chosen supplier.
        If OrderDistributorID() <= 0 Then
            MsgBox("Bitte wählen Sie zuerst den Lieferanten aus.", MsgBoxStyle.OkOnly, "Bestellung")
            Exit Sub
        End If
        If currentStepno < 2 Then StartOrder(0, OrderDistributorID())
        orderPos.FillAutoArticles(OrderDistributorID())
        savedOrder = False
    End Sub

    Private Sub RBarScanOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarScanOrder.ItemClick
        ' As in the other add buttons, an order is started on demand, and every addition marks it
        ' unsaved.
        If currentStepno < 2 Then StartOrder(0, OrderDistributorID())
        orderPos.ScanOrderPos()
        savedOrder = False
    End Sub

    Private Sub RBarOrderNotRegisteredArticle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarOrderNotRegisteredArticle.ItemClick
        If currentStepno < 2 Then StartOrder(0, OrderDistributorID())
        orderPos.ManualOrderPos()
        savedOrder = False
    End Sub

    Private Sub RBarSearchArticleForOrder_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarSearchArticleForOrder.ItemClick
        Using dlg As New DlgFindArticle
            ' The found article is added by its articleID with amount 1.
            If dlg.ShowDialog() = DialogResult.OK AndAlso dlg.articleID <> "" Then
                If currentStepno < 2 Then StartOrder(0, OrderDistributorID())
                orderPos.AddToList(dlg.articleID, 1)
                savedOrder = False
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Adds the article chosen in the order's article list, one piece.
    ''' </summary>
    Private Sub cmdAddArticleToOrder_Click(sender As Object, e As EventArgs) Handles cmdAddArticleToOrder.Click, OrderArtSelect.DoubleClick
        ' The id comes from the order article grid, with 0 for no row. A new order takes the
        ' lookup supplier, or else the article's own supplier; for example, with the lookup empty
        ' and an article of supplier 7, the order starts with supplier 7.
        Dim id As Integer = CInt(Val(Convert.ToString(orderArtGrid.GetSelectedRowColumnValue("id"))))
        If id <= 0 Then Exit Sub
        Dim art As New CArticleData(id)
        If currentStepno < 2 Then StartOrder(0, If(OrderDistributorID() > 0, OrderDistributorID(), art.distributor))
        orderPos.AddToList(art.ean, 1)
        savedOrder = False
    End Sub

    Private Sub DelButton_Click(sender As Object, e As EventArgs) Handles DelButton.Click
        ' The focused row's data source index is -1 when no row is focused, in which case nothing
        ' is removed.
        Dim index As Integer = OrderPositionsGridView.GetFocusedDataSourceRowIndex()
        If index < 0 Then Exit Sub
        orderPos.Remove(index)
        savedOrder = False
    End Sub

    Private Sub RBarRemoveList_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarRemoveList.ItemClick
        If OrderPositionsGridView.RowCount = 0 Then Exit Sub
        If MsgBox("Möchten Sie alle Positionen der Bestellung entfernen?", MsgBoxStyle.YesNo, "Bestellung") <> MsgBoxResult.Yes Then Exit Sub
        orderPos.RemoveAll()
        savedOrder = False
    End Sub

    Private Sub OrderPositionsGridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles OrderPositionsGridView.CellValueChanged
        ' Only amount and price changes recalculate the row sum, but any cell change marks the
        ' order unsaved.
        If e.Column.FieldName = "Anzahl" OrElse e.Column.FieldName = "Preis" Then orderPos.calcSumOfFocusedRow()
        savedOrder = False
    End Sub

#End Region

#Region "Goods receipt"

    ''' <summary>
    ''' Only the delivered amount of an order position can be edited.
    ''' </summary>
    Private Sub DeliveryOrderPosGridView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles DeliveryOrderPosGridView.ShowingEditor
        ' Every column except the delivered amount refuses its editor; with no focused column,
        ' none opens.
        If DeliveryOrderPosGridView.FocusedColumn Is Nothing OrElse DeliveryOrderPosGridView.FocusedColumn.FieldName <> "gelieferte_menge" Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Opens an ordered, not yet delivered order for its goods receipt.
    ''' </summary>
    Private Sub RBarOpenStockEntry_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarOpenStockEntry.ItemClick
        ' The question comes only when the goods receipt list has unsaved changes.
        If changedStockEntry AndAlso MsgBox("Die Änderungen der Wareneingangsliste gehen verloren. Fortfahren?", MsgBoxStyle.YesNo, "Wareneingang") <> MsgBoxResult.Yes Then Exit Sub
        Dim id As Integer
        Dim distributorId As Integer
        Using dlg As New DlgOpenOrder
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            id = dlg.selectedOrder
            distributorId = dlg.Distributor
        End Using
        If id <= 0 Then Exit Sub

        ' The positions table is refilled and filtered to the chosen order id, so the grid shows
        ' only that order's positions.
        Bestellung_positionTableAdapter.Fill(sms_pro_artikelDataSet.bestellung_position)
        BestellungbestellungpositionBindingSource2.DataSource = sms_pro_artikelDataSet
        BestellungbestellungpositionBindingSource2.DataMember = "bestellung_position"
        BestellungbestellungpositionBindingSource2.Filter = "bestelllisten_id = " & id.ToString()
        DeliveryOrderPosGrid.MainView = DeliveryOrderPosGridView
        DeliveryOrderPosGrid.DataSource = BestellungbestellungpositionBindingSource2

        ' Order date and staff are taken from the stored order when it is found; the delivery date
        ' starts as today.
        Dim ord As COrder.COrderValue = COrder.Create.GetOrder(id)
        MyDelivery = New CDeliveryData
        MyDelivery.orderId = id
        MyDelivery.distributorId = distributorId
        If ord IsNot Nothing Then
            MyDelivery.orderDate = ord.orderDate
            MyDelivery.staffId = ord.staffId
        End If
        MyDelivery.deliveryDate = GlobalCache.Today
        changedStockEntry = False
        currentStepnoIncomingGoods = 2
        RibPgGrpStep2.Visible = True
    End Sub

    Private Sub RBarSaveStockEntry_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarSaveStockEntry.ItemClick
        SaveStockEntry()
    End Sub

    ''' <summary>
    ''' Books the delivered amounts of the opened order into stock, stores the delivery and marks the
    ''' order delivered.
    ''' </summary>
    Private Sub RBarDeliveryComplete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarDeliveryComplete.ItemClick
        ' This requires an order opened through RBarOpenStockEntry. SaveStockEntry stores the
        ' edited amounts first.
        If MyDelivery Is Nothing OrElse MyDelivery.orderId <= 0 Then Exit Sub
        If MsgBox("Ist die Lieferung vollständig? Die gelieferten Mengen werden in das Lager gebucht.", MsgBoxStyle.YesNo, "Wareneingang") <> MsgBoxResult.Yes Then Exit Sub
        SaveStockEntry()

        ' BookDelivery starts a new MyDelivery, so the order id is kept for marking it delivered.
        Dim orderId As Integer = MyDelivery.orderId
        Dim positions As New List(Of CDeliveryPosition)
        ' The positions are read from the data set rows of the order. A DBNull amount or price
        ' counts as 0, and the sum is price times delivered amount: 2.50 times 4 gives 10.00.
        For Each row As DataRow In sms_pro_artikelDataSet.bestellung_position.Select("bestelllisten_id = " & MyDelivery.orderId.ToString())
            Dim pos As New CDeliveryPosition
            pos.ean = Convert.ToString(row("artikelnummer"))
            pos.barcode = Convert.ToString(row("barcode"))
            pos.orderID = Convert.ToString(row("bestellnummer"))
            pos.name = Convert.ToString(row("bezeichnung"))
            pos.amount = If(IsDBNull(row("gelieferte_menge")), 0, CInt(row("gelieferte_menge")))
            pos.orderedAmount = If(IsDBNull(row("menge")), 0, CInt(row("menge")))
            pos.price = If(IsDBNull(row("ek_preis")), 0D, CDec(row("ek_preis")))
            pos.sum = pos.price * pos.amount
            positions.Add(pos)
        Next
        ' The remark is built before BookDelivery resets MyDelivery; the kept orderId then marks
        ' the order delivered.
        BookDelivery(positions, String.Format("Lieferung zur Bestellung {0}", MyDelivery.orderId))
        COrder.Create.MarkOrderAsDelivered(orderId, GlobalCache.Today)
        DeliveryOrderPosGrid.DataSource = Nothing
        SetListMode()
    End Sub

    ''' <summary>
    ''' Stores MyDelivery with its positions and books each delivered amount into stock; the amount
    ''' ordered of the article goes down by what was ordered.
    ''' </summary>
    Private Sub BookDelivery(ByVal positions As List(Of CDeliveryPosition), ByVal remark As String)
        ' A missing delivery date defaults to today. If insert reports an error, nothing is booked
        ' and MyDelivery is kept.
        MyDelivery.saveDate = GlobalCache.Now
        If MyDelivery.deliveryDate Is Nothing Then MyDelivery.deliveryDate = GlobalCache.Today
        MyDelivery.deliveryOk = True
        MyDelivery.insert()
        If MyDelivery.hasError Then
            MsgBox(MyDelivery.errMessage, MsgBoxStyle.OkOnly, "Wareneingang")
            Exit Sub
        End If
        For Each pos As CDeliveryPosition In positions
            pos.deliveryID = MyDelivery.id
            pos.insert()
            ' An article not found by EAN keeps its stored delivery position but gets no stock
            ' booking.
            Dim art As New CArticleData(pos.ean, ESearchKind.byEAN)
            If art.id <= 0 Then Continue For
            If pos.orderedAmount > 0 AndAlso art.amountOrdered > 0 Then
                ' The amount ordered never goes below 0: 10 ordered on the article with 4 on the
                ' position gives 6, while 5 and 8 give 0.
                art.amountOrdered = Math.Max(0, art.amountOrdered - pos.orderedAmount)
                art.update(True)
            End If
            ' Only positive delivered amounts are booked, with the delivery's staff id and the
            ' delivery action.
            If pos.amount > 0 Then CArticle.Create.InwardGoodsMovement(pos.ean, pos.amount, GlobalCache.Now, MyDelivery.staffId, CStockArticleProtocol.ACTIONS.delivery, remark)
        Next
        changedStockEntry = False
        LoadArticleList()
        ' The flags are reset, the article list is reloaded, and a fresh MyDelivery is set up so
        ' the next receipt starts empty.
        MyDelivery = New CDeliveryData
    End Sub

    Private Sub RBarViewDelivery_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarViewDelivery.ItemClick
        Using dlg As New DlgViewDelivery
            dlg.ShowMode = 2
            dlg.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Starts a goods receipt without order: supplier, date, employee and delivery note.
    ''' </summary>
    Private Sub RBarStart_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarStart.ItemClick
        ' The question comes only when the list has rows.
        If GridWareneingang.Rows.Count > 0 AndAlso MsgBox("Die begonnene Warenannahme wird verworfen. Fortfahren?", MsgBoxStyle.YesNo, "Wareneingang") <> MsgBoxResult.Yes Then Exit Sub
        Using dlg As New DlgDeliveryStart
            dlg.deliveryDate = GlobalCache.Today
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' MyDelivery is replaced only on OK, so a cancelled dialog keeps the earlier receipt.
            MyDelivery = New CDeliveryData
            MyDelivery.staffId = dlg.employee
            MyDelivery.deliveryDate = dlg.deliveryDate
            MyDelivery.distributorId = dlg.distributorID
            MyDelivery.receiptNo = dlg.deliveryReceipt
        End Using
        ' The list is cleared and the ribbon groups switch from step 1 to step 2 before the
        ' receipt page is shown.
        GridWareneingang.Rows.Clear()
        currentStepnoIncomingGoods = 2
        RibPgGrpStep1.Visible = False
        RibPgGrpStep2.Visible = True
        Artikeltab.SelectedTabPage = TABStockentry
    End Sub

    ''' <summary>
    ''' Adds an article to the receipt list, or its amount to the row it already has.
    ''' </summary>
    Private Sub AddIncoming(ByVal art As CArticleData, ByVal amount As Integer, Optional ByVal ordered As Integer = 0)
        ' For an unknown article, three short beeps sound and nothing is added.
        If art Is Nothing OrElse art.id <= 0 Then
            For i As Integer = 1 To 3
                Console.Beep(660, 60)
            Next
            Exit Sub
        End If
        ' Rows are matched by EAN. A row already in the list has its amounts raised, so an amount
        ' of 3 plus a scan of 2 gives 5.
        For Each row As DataGridViewRow In GridWareneingang.Rows
            If Convert.ToString(row.Cells("InArtikelnr").Value) = art.ean Then
                row.Cells("inMenge").Value = CInt(Val(Convert.ToString(row.Cells("inMenge").Value))) + amount
                row.Cells("orderedAmount").Value = CInt(Val(Convert.ToString(row.Cells("orderedAmount").Value))) + ordered
                GridWareneingang.CurrentCell = row.Cells("inMenge")
                Exit Sub
            End If
        Next
        ' A new row also shows the current stock for reference. The current cell moves to the
        ' amount so it can be corrected at once.
        Dim index As Integer = GridWareneingang.Rows.Add()
        With GridWareneingang.Rows(index)
            .Cells("lagermenge").Value = art.stockAmount
            .Cells("orderedAmount").Value = ordered
            .Cells("inMenge").Value = amount
            .Cells("InArtikelnr").Value = art.ean
            .Cells("barcode").Value = art.bnc
            .Cells("beschreibung").Value = art.name
            .Cells("einheit").Value = art.entity
        End With
        GridWareneingang.CurrentCell = GridWareneingang.Rows(index).Cells("inMenge")
    End Sub

    Private Function IncomingStarted() As Boolean
        ' The message is shown only when the receipt has not started.
        If currentStepnoIncomingGoods < 2 Then MsgBox("Bitte beginnen Sie zuerst die Warenannahme.", MsgBoxStyle.OkOnly, "Wareneingang")
        Return currentStepnoIncomingGoods >= 2
    End Function

    ''' <summary>
    ''' Scans articles one after the other; each scan adds its amount.
    ''' </summary>
    Private Sub RBarScanWare_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarScanWare.ItemClick
        If Not IncomingStarted() Then Exit Sub
        Using dlg As New barcodeErfassen(True)
            ' The dialog opens again after every OK until it is closed another way. An amount
            ' below 1 counts as 1, and the text is cleared for the next scan.
            Do While dlg.ShowDialog() = DialogResult.OK
                AddIncoming(New CArticleData(dlg.barcodenummer.Text, ESearchKind.byBARCODE), Math.Max(1, dlg.Amount))
                dlg.barcodenummer.Text = ""
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Amounts are typed into the list by hand.
    ''' </summary>
    Private Sub RBarManuelWare_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarManuelWare.ItemClick
        If Not IncomingStarted() Then Exit Sub
        ' The amount column becomes editable, and then an article is chosen through the search.
        inMenge.ReadOnly = False
        listAppend_Click(sender, EventArgs.Empty)
    End Sub

    Private Sub listAppend_Click(sender As Object, e As EventArgs) Handles listAppend.Click
        If Not IncomingStarted() Then Exit Sub
        Using dlg As New DlgFindArticle
            ' The search returns an EAN, so the article is looked up by EAN and added with amount
            ' 1.
            If dlg.ShowDialog() = DialogResult.OK AndAlso dlg.articleID <> "" Then AddIncoming(New CArticleData(dlg.articleID, ESearchKind.byEAN), 1)
        End Using
    End Sub

    ''' <summary>
    ''' Takes the positions of an order into the receipt list, with the ordered amounts.
    ''' </summary>
    Private Sub RBarUse_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarUse.ItemClick
        If Not IncomingStarted() Then Exit Sub
        Dim id As Integer
        Using dlg As New DlgOpenOrder
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            id = dlg.selectedOrder
        End Using
        If id <= 0 Then Exit Sub
        ' Each position enters with its ordered amount as both the delivered and the ordered
        ' amount. Setting orderId makes RBarOK mark that order delivered.
        Dim list As List(Of COrder.COPosValue) = COrder.Create.GetPositions(id)
        If list Is Nothing Then Exit Sub
        MyDelivery.orderId = id
        For Each p As COrder.COPosValue In list
            AddIncoming(New CArticleData(p.artno, ESearchKind.byEAN), p.amount, p.amount)
        Next
    End Sub

    Private Function SelectedIncomingRow() As DataGridViewRow
        ' The placeholder row for new entries does not count as a selection.
        If GridWareneingang.CurrentRow Is Nothing OrElse GridWareneingang.CurrentRow.IsNewRow Then Return Nothing
        Return GridWareneingang.CurrentRow
    End Function

    Private Sub listInc_Click(sender As Object, e As EventArgs) Handles listInc.Click, listDec.Click
        Dim row As DataGridViewRow = SelectedIncomingRow()
        If row Is Nothing Then Exit Sub
        ' The amount goes up or down by one and never below 0, so 0 minus one stays 0.
        Dim amount As Integer = CInt(Val(Convert.ToString(row.Cells("inMenge").Value))) + If(sender Is listInc, 1, -1)
        row.Cells("inMenge").Value = Math.Max(0, amount)
    End Sub

    Private Sub listRemove_Click(sender As Object, e As EventArgs) Handles listRemove.Click
        Dim row As DataGridViewRow = SelectedIncomingRow()
        If row IsNot Nothing Then GridWareneingang.Rows.Remove(row)
    End Sub

    Private Sub GridWareneingang_SelectionChanged(sender As Object, e As EventArgs) Handles GridWareneingang.SelectionChanged
        ' The three buttons are enabled only when a real row is selected.
        Dim has As Boolean = SelectedIncomingRow() IsNot Nothing
        listInc.Enabled = has
        listDec.Enabled = has
        listRemove.Enabled = has
    End Sub

    ''' <summary>
    ''' Ends the goods receipt: the amounts are booked into stock and the delivery is stored.
    ''' </summary>
    Private Sub RBarOK_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarOK.ItemClick
        If currentStepnoIncomingGoods < 2 Then Exit Sub
        ' EndEdit commits a cell still being edited. The placeholder row is skipped, and Val turns
        ' empty cells into 0.
        GridWareneingang.EndEdit()
        Dim positions As New List(Of CDeliveryPosition)
        For Each row As DataGridViewRow In GridWareneingang.Rows
            If row.IsNewRow Then Continue For
            Dim pos As New CDeliveryPosition
            pos.ean = Convert.ToString(row.Cells("InArtikelnr").Value)
            pos.barcode = Convert.ToString(row.Cells("barcode").Value)
            pos.name = Convert.ToString(row.Cells("beschreibung").Value)
            pos.amount = CInt(Val(Convert.ToString(row.Cells("inMenge").Value)))
            pos.orderedAmount = CInt(Val(Convert.ToString(row.Cells("orderedAmount").Value)))
            Dim art As New CArticleData(pos.ean, ESearchKind.byEAN)
            ' The price is the article's purchase price at booking time, so the sum is that price
            ' times the delivered amount.
            pos.price = art.pricePurchase
            pos.sum = pos.price * pos.amount
            positions.Add(pos)
        Next
        ' An empty list books nothing.
        If positions.Count = 0 Then Exit Sub
        ' The order id is kept because BookDelivery replaces MyDelivery; only a receipt linked to
        ' an order through RBarUse marks one delivered.
        Dim orderId As Integer = MyDelivery.orderId
        BookDelivery(positions, "Wareneingang " & MyDelivery.receiptNo)
        If orderId > 0 Then COrder.Create.MarkOrderAsDelivered(orderId, GlobalCache.Today)
        GridWareneingang.Rows.Clear()
        inMenge.ReadOnly = True
        RibPgGrpStep1.Visible = True
        SetListMode()
    End Sub

    Private Sub RBarCancel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RBarCancel.ItemClick
        ' The question comes only when the list has rows; the list and the delivery are then
        ' discarded and the ribbon goes back to step 1.
        If GridWareneingang.Rows.Count > 0 AndAlso MsgBox("Möchten Sie die Warenannahme abbrechen? Die Liste wird verworfen.", MsgBoxStyle.YesNo, "Wareneingang") <> MsgBoxResult.Yes Then Exit Sub
        GridWareneingang.Rows.Clear()
        MyDelivery = New CDeliveryData
        inMenge.ReadOnly = True
        RibPgGrpStep1.Visible = True
        SetListMode()
    End Sub

#End Region

End Class
