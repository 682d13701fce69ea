Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class MdiArtikelverwaltung
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Tabs and ribbon"
    ''' <summary>
    ''' Shows the ribbon page that belongs to the selected tab.
    ''' </summary>
    Private Sub TabChange()
        Dim page As DevExpress.XtraBars.Ribbon.RibbonPage = RibbonPageArticle
        If Artikeltab.SelectedTabPage Is TABStockentry Then
            page = RibbonPageStockEntry
        ElseIf Artikeltab.SelectedTabPage Is TABOrder OrElse Artikeltab.SelectedTabPage Is TABOrderView Then
            page = RibbonPageOrder
        ElseIf Artikeltab.SelectedTabPage Is TABInventory Then
            page = RibbonPageInventory
        End If
        ' Every tab not named above, the article tab included, falls back to the article ribbon
        ' page. The button states are then refreshed for whichever page is now shown.
        RibbonControlArticle.SelectedPage = page
        RibbonButtonVisibility()
    End Sub

    ''' <summary>
    ''' The buttons that act on one article are enabled only while the group shows articles.
    ''' </summary>
    Private Sub RibbonButtonVisibility()
        ' With no grid, or a grid with zero rows, all four article buttons are disabled together.
        Dim haveArticles As Boolean = artGrid IsNot Nothing AndAlso artGrid.RowCount > 0
        RBarRemoveArticle.Enabled = haveArticles
        RBarCopyArticle.Enabled = haveArticles
        RBarAsNewArticle.Enabled = haveArticles
        RBarExportGroup.Enabled = haveArticles
    End Sub
#End Region

#Region "Article groups"
    ''' <summary>
    ''' Both group lists are filled by the same helper, so they always show the same groups in the
    ''' same order.
    ''' </summary>
    Private Sub FillArticleGroupList()
        FillGroupList(ListControlArticleGroups)
    End Sub

    Private Sub FillOrderArticleGroupList()
        FillGroupList(ListControlOrderArticleGroups)
    End Sub

    Private Sub FillGroupList(ByVal list As ImageListBoxControl)
        ' The list is cleared first so repeated calls never add duplicates. When ArticleGroupList
        ' is Nothing, the list stays empty.
        list.Items.Clear()
        If ArticleGroupList Is Nothing Then Return
        For Each g As CArticleGroupData In ArticleGroupList
            ' The group id goes into Value and the name into Description. Index -1 means no image
            ' is shown.
            list.Items.Add(New ImageListBoxItem(g.id, g.name, -1))
        Next
    End Sub

    ''' <summary>
    ''' Id of the group selected in the article group list, 0 when none is selected.
    ''' </summary>
    Private Function GetSelectedArticleGroupID() As Integer
        Dim item As ImageListBoxItem = ListControlArticleGroups.SelectedItem
        ' Callers must treat 0 as "no group selected".
        If item Is Nothing OrElse item.Value Is Nothing Then Return 0
        Return CInt(item.Value)
    End Function

    Private Function GetSelectedArticleGroupName() As String
        Dim item As ImageListBoxItem = ListControlArticleGroups.SelectedItem
        ' An empty string means no group is selected.
        If item Is Nothing Then Return ""
        Return item.Description
    End Function
#End Region

#Region "Article"
    Private Sub ClearArticle()
        ' The text and number editors are emptied in one loop. The check boxes, photo and header
        ' are reset separately below.
        For Each c As BaseEdit In {dbArtikelnummer, dbBnc_nummer, dbBestellnummer, dbBezeichnung, dbEinheit, dbPreisEK, dbPreisVK,
                                   dbHersteller, dbLieferant, dbWarengruppe, dbArtikeltyp, dbMwst_satz, dbLagermenge, dbMindestmenge,
                                   dbImZulauf, dbBonusCredits, dbGebinde}
            c.EditValue = Nothing
        Next
        dbPreisErfragen.Checked = False
        dbLagerhaltung.Checked = False
        bonusOn.Checked = False
        artPhoto.Image = Nothing
        ArtnameHeader.Text = ""
        ' Without a current article, SaveArticleFromForm returns without storing anything.
        currentArticle = Nothing
    End Sub

    ''' <summary>
    ''' Reads the article and shows it in the article fields.
    ''' </summary>
    Private Sub LoadArticleToForm(ByVal id As Integer)
        Dim art As New CArticleData(id)
        ' If the article cannot be read, the form keeps its previous content and changedArticle is
        ' left as it was.
        If art.hasError Then Return
        ' The flag is True only while the fields are filled. The Finally block resets it even if
        ' an assignment throws, so it is never left True.
        openingForm = True
        Try
            dbArtikelnummer.EditValue = art.ean
            dbBnc_nummer.EditValue = art.bnc
            dbBestellnummer.EditValue = art.orderNo
            dbBezeichnung.EditValue = art.name
            dbEinheit.EditValue = art.entity
            dbPreisEK.EditValue = art.pricePurchase
            dbPreisVK.EditValue = art.price
            dbHersteller.EditValue = art.manufacturer
            dbLieferant.EditValue = art.distributor
            dbWarengruppe.EditValue = art.groupid
            ' The type is held as a byte and handed to the editor as an Integer.
            dbArtikeltyp.EditValue = CInt(art.articletypeByte)
            dbMwst_satz.EditValue = art.vat
            dbLagermenge.EditValue = art.stockAmount
            dbMindestmenge.EditValue = art.minStockAmount
            dbImZulauf.EditValue = art.amountOrdered
            dbGebinde.EditValue = art.bundle
            dbPreisErfragen.Checked = art.askForPrice
            dbLagerhaltung.Checked = art.onStock
            ' The bonus box follows the stored credits: 5 credits checks it, 0 leaves it
            ' unchecked.
            bonusOn.Checked = art.bonusCredits > 0
            dbBonusCredits.EditValue = art.bonusCredits
            ArtnameHeader.Text = art.name
            foto = art.foto
            ' The old picture is removed first, so a missing file never leaves the previous
            ' article's photo on screen.
            artPhoto.Image = Nothing
            If Not String.IsNullOrEmpty(foto) Then
                ' A name such as "shampoo.jpg" is looked up under the image directory's "Artikel\"
                ' folder. A value containing ":\", such as "C:\pics\x.jpg", is used as it stands.
                Dim path As String = If(foto.Contains(":\"), foto, CApplicationManager.ImageDirectory & "Artikel\" & foto)
                ' The bytes are read into memory rather than opened with Image.FromFile, so the
                ' image file is not kept locked. A missing file simply shows no photo.
                If System.IO.File.Exists(path) Then artPhoto.Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(path)))
            End If
        Finally
            openingForm = False
        End Try
        ' After loading, the form counts as unchanged, so SpeicherAbfrage will not ask to save.
        changedArticle = False
    End Sub

    ''' <summary>
    ''' Writes the article fields into the current article and stores it.
    ''' </summary>
    Private Sub SaveArticleFromForm()
        ' currentArticle is set by SetCurrentArticle, not by LoadArticleToForm. Without it,
        ' nothing is written.
        If currentArticle Is Nothing Then Return
        With currentArticle
            .ean = Convert.ToString(dbArtikelnummer.EditValue)
            .bnc = Convert.ToString(dbBnc_nummer.EditValue)
            .orderNo = Convert.ToString(dbBestellnummer.EditValue)
            .name = Convert.ToString(dbBezeichnung.EditValue)
            .entity = Convert.ToString(dbEinheit.EditValue)
            ' An empty price field is stored as 0.
            .pricePurchase = If(dbPreisEK.EditValue Is Nothing, 0D, CDec(dbPreisEK.EditValue))
            .price = If(dbPreisVK.EditValue Is Nothing, 0D, CDec(dbPreisVK.EditValue))
            ' For these fields, an empty editor keeps the value the article already had. Stock
            ' amount, amount ordered, stock keeping and article type are not written back here.
            If dbHersteller.EditValue IsNot Nothing Then .manufacturer = CInt(dbHersteller.EditValue)
            If dbLieferant.EditValue IsNot Nothing Then .distributor = CInt(dbLieferant.EditValue)
            If dbWarengruppe.EditValue IsNot Nothing Then .groupid = CInt(dbWarengruppe.EditValue)
            If dbMwst_satz.EditValue IsNot Nothing Then .vat = CDec(dbMwst_satz.EditValue)
            If dbMindestmenge.EditValue IsNot Nothing Then .minStockAmount = CInt(dbMindestmenge.EditValue)
            If dbGebinde.EditValue IsNot Nothing Then .bundle = CInt(dbGebinde.EditValue)
            .askForPrice = dbPreisErfragen.Checked
            ' Credits are stored only while the bonus box is checked. Checked with 3 gives 3;
            ' unchecked gives 0, even if the field still holds a number.
            .bonusCredits = If(bonusOn.Checked AndAlso dbBonusCredits.EditValue IsNot Nothing, CInt(dbBonusCredits.EditValue), 0)
            .update()
            ' The storage error text is appended to the message.
            If .hasError Then MsgBox("Der Artikel konnte nicht gespeichert werden. " & .errMessage, MsgBoxStyle.OkOnly, "Artikel")
        End With
        changedArticle = False
    End Sub

    ''' <summary>
    ''' Makes the article with this id the current one and focuses it in the article grid.
    ''' </summary>
    Private Sub SetCurrentArticle(ByVal id As Integer)
        ' The article is read fresh from its id, independent of what the form fields currently
        ' show.
        currentArticle = New CArticleData(id)
        If artGrid Is Nothing Then Return
        For r As Integer = 0 To artGrid.RowCount - 1
            ' The grid is searched row by row and the first match is focused. If no row matches,
            ' the focus is not changed.
            If Val(artGrid.GetRowColumnValue(r, "id")) = id Then
                ArtSelectView.FocusedRowHandle = r
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the article with this internal article number: its group is selected and the article
    ''' shown.
    ''' </summary>
    Friend Sub SetCurrentArticle(ByVal artNo As String)
        ' The lookup is by EAN. An id of 0 or less means no article was found, and nothing on
        ' screen changes.
        Dim art As New CArticleData(artNo, ESearchKind.byEAN)
        If art.id <= 0 Then Return
        Artikeltab.SelectedTabPage = TABArticles
        ' The article's group is selected in the list when present. Otherwise the previous
        ' selection stays.
        For i As Integer = 0 To ListControlArticleGroups.ItemCount - 1
            Dim item As ImageListBoxItem = ListControlArticleGroups.Items(i)
            If item.Value IsNot Nothing AndAlso CInt(item.Value) = art.groupid Then
                ListControlArticleGroups.SelectedIndex = i
                Exit For
            End If
        Next
        ' The order matters. The grid must hold the group's rows before the article can be
        ' focused, and SetCurrentArticle must run so that a later save has a currentArticle.
        FillArtGrid(art.groupid)
        LoadArticleToForm(art.id)
        SetCurrentArticle(art.id)
        RibbonButtonVisibility()
    End Sub

    ''' <summary>
    ''' Asks whether a changed article is to be saved. Yes saves, No drops the changes.
    ''' </summary>
    Private Function SpeicherAbfrage() As DialogResult
        ' None means nothing was changed, and the caller can carry on.
        If Not changedArticle Then Return DialogResult.None
        ' The MsgBox result is cast directly, since Yes, No and Cancel share their numeric values
        ' with DialogResult.
        Dim result As DialogResult = CType(MsgBox("Der Artikel wurde geändert. Möchten Sie die Änderungen speichern?", MsgBoxStyle.YesNoCancel, "Artikel"), DialogResult)
        If result = DialogResult.Yes Then
            SaveArticleFromForm()
        ElseIf result = DialogResult.No Then
            changedArticle = False
        End If
        Return result
    End Function

    ''' <summary>
    ''' The same question for edits made in the stock overview list.
    ''' </summary>
    Private Function SpeicherAbfrageOverview() As DialogResult
        ' The list holds the ids of articles edited in the stock overview.
        If changedArticleList.Count = 0 Then Return DialogResult.None
        Dim result As DialogResult = CType(MsgBox("Die Lagerliste wurde geändert. Möchten Sie die Änderungen speichern?", MsgBoxStyle.YesNoCancel, "Lager"), DialogResult)
        If result = DialogResult.Yes Then
            For Each id As Integer In changedArticleList
                ' Only articles found in ArticleList are stored. Ids missing there are skipped.
                Dim art As CArticleData = ArticleList.FirstOrDefault(Function(a) a.id = id)
                If art IsNot Nothing Then art.update()
            Next
        End If
        ' Yes and No both end with an empty list. Cancel keeps it, so the question can be asked
        ' again.
        If result <> DialogResult.Cancel Then changedArticleList.Clear()
        Return result
    End Function
#End Region

#Region "Distributor"
    ''' <summary>
    ''' Asks whether the changed supplier is to be saved. Yes saves, No drops the changes.
    ''' </summary>
    Private Function SaveQuestionDistributor() As DialogResult
        If Not changedDistributor Then Return DialogResult.None
        Dim result As DialogResult = CType(MsgBox("Der Lieferant wurde geändert. Möchten Sie die Änderungen speichern?", MsgBoxStyle.YesNoCancel, "Lieferant"), DialogResult)
        If result = DialogResult.Yes Then SaveDistributor()
        ' As with articles, only Cancel leaves the changed flag set.
        If result <> DialogResult.Cancel Then changedDistributor = False
        Return result
    End Function

    Private Sub SaveDistributor()
        With _currentDistributor
            .company = dbDistFirma.Text
            .street = dbDistStrasse.Text
            .zip = dbDistPlz.Text
            .city = dbDistOrt.Text
            .fon = dbDistTelefon.Text
            .fax = dbDistTelefax.Text
            .customerNo = dbDistKundennummer.Text
            .contactPerson = dbDistAnsprechpartner.Text
            .contactPersonFon = dbDistTelefon_ansprechpartner.Text
            .email = dbDistEmail.Text
            .homepage = dbDistHomepage.Text
            .shop = dbDistBestellshop.Text
            .remark = dbDistBemerkungen.Text
            ' An id of 0 marks a supplier that is not stored yet, so it is inserted; otherwise it
            ' is updated.
            If .id = 0 Then .insert() Else .update()
        End With
        changedDistributor = False
    End Sub
#End Region

#Region "Goods receipt"
    ''' <summary>
    ''' Stores the delivered amounts of the goods receipt list.
    ''' </summary>
    Private Sub SaveStockEntry()
        ' Closing the editor commits a cell that is still being edited. Without this, the last
        ' typed amount would be missing from the update.
        DeliveryOrderPosGridView.CloseEditor()
        ' The table adapter writes the changed rows of the position table back to the database.
        Bestellung_positionTableAdapter.Update(sms_pro_artikelDataSet.bestellung_position)
        changedStockEntry = False
    End Sub

    ''' <summary>
    ''' Back to the list of deliveries: step 1 of the goods receipt.
    ''' </summary>
    Private Sub SetListMode()
        ' Step 1 shows only the first ribbon group. Step 2's group is hidden until the next step
        ' is entered.
        currentStepnoIncomingGoods = 1
        RibPgGrpStep1.Visible = True
        RibPgGrpStep2.Visible = False
    End Sub
#End Region

#Region "Inventory and import"
    ''' <summary>
    ''' A scanned article counts one more piece in the open inventory.
    ''' </summary>
    Private Sub InventoryIncArticleAmount(ByVal ean As String)
        With InventoryPositionsGridView
            For i As Integer = 0 To .RowCount - 1
                ' The scanned code is compared with the internal article number column, and the
                ' first matching row wins.
                If Convert.ToString(.GetRowCellValue(i, "interne_artikel_nr")) = ean Then
                    Dim ist As Object = .GetRowCellValue(i, "ist")
                    ' An empty or DBNull count is treated as 0, so the first scan gives 1, and a
                    ' count of 4 becomes 5.
                    .SetRowCellValue(i, "ist", If(ist Is Nothing OrElse IsDBNull(ist), 0, CInt(ist)) + 1)
                    .FocusedRowHandle = i
                    Return
                End If
            Next
        End With
        ' A scan that matches no row changes nothing and gives a 200 ms beep at 440 Hz.
        Console.Beep(440, 200)
    End Sub

    ''' <summary>
    ''' Takes article data downloaded by a manufacturer plug-in: known articles (same internal
    ''' number) are updated, new ones inserted.
    ''' </summary>
    Friend Shared Sub Import3rdPartyArticleList(ByVal list As List(Of SalonpilotPluginInterface.CArticleImportData))
        If list Is Nothing Then Return
        Dim errors As Integer = 0
        ' All inserts and updates in the loop run between Begin and Finish on the shared article
        ' session.
        CArticleData._session.Begin()
        For Each dat As SalonpilotPluginInterface.CArticleImportData In list
            ' A match by EAN with an id above 0 is an existing article and gets updated. Otherwise
            ' a new article is filled from the same data and inserted.
            Dim art As New CArticleData(dat.ean, ESearchKind.byEAN)
            If art.id > 0 Then
                art.Assign(dat, False)
                art.update()
            Else
                art = New CArticleData()
                art.Assign(dat, False)
                art.insert()
            End If
            ' Failures are counted rather than stopping the import, so the remaining articles are
            ' still stored.
            If art.hasError Then errors += 1
        Next
        CArticleData._session.Finish()
        ' With 10 items and 2 failures, the message reports 8 articles taken over and 2 that could
        ' not be saved. Without failures, the second sentence is left out.
        MsgBox(String.Format("{0} Artikel wurden übernommen.{1}", list.Count - errors, If(errors > 0, String.Format(" {0} Artikel konnten nicht gespeichert werden.", errors), "")),
               MsgBoxStyle.OkOnly, "Artikeldaten")
    End Sub
#End Region

End Class
