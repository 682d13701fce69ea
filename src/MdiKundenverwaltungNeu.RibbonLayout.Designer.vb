Partial Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiKundenverwaltungNeu))
    Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    '
    'ToolTipTitleItem1
    '
    CType(ToolTipTitleItem1, DevExpress.Utils.ToolTipItem).Text = "Speichern"
    '
    'ToolTipItem1
    '
    ToolTipItem1.LeftIndent = 6
    ToolTipItem1.Text = "Speichert die Änderung in der Kundenkartei ab." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Listeneinträge in die Colorati" & _
        "ons-/Wellenrezepturen müssen nich" & _
        "t explizit gespeichert werden."
    '
    'ToolTipTitleItem2
    '
    ToolTipTitleItem2.LeftIndent = 6
    ToolTipTitleItem2.Text = "Abkürzung: <Strg> + S"
    '
    'SuperToolTip1
    '
    SuperToolTip1.Items.Add(ToolTipTitleItem1)
    SuperToolTip1.Items.Add(ToolTipItem1)
    SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
    SuperToolTip1.Items.Add(ToolTipTitleItem2)
    Me.RBarSave.SuperTip = SuperToolTip1
    '
    'RBarNewCustomer
    '
    Me.RBarNewCustomer.Caption = "Neuer Kunde"
    Me.RBarNewCustomer.Glyph = CType(resources.GetObject("RBarNewCustomer.Glyph"), System.Drawing.Image)
    Me.RBarNewCustomer.Id = 1
    Me.RBarNewCustomer.Name = "RBarNewCustomer"
    '
    'ToolTipTitleItem3
    '
    CType(ToolTipTitleItem3, DevExpress.Utils.ToolTipItem).Text = "Neuer Kunde"
    '
    'ToolTipItem2
    '
    ToolTipItem2.LeftIndent = 6
    ToolTipItem2.Text = "Legt einen neuen Kunden an und gibt ihm den Namen ""Neuer Kunde""."
    '
    'SuperToolTip2
    '
    SuperToolTip2.Items.Add(ToolTipTitleItem3)
    SuperToolTip2.Items.Add(ToolTipItem2)
    Me.RBarNewCustomer.SuperTip = SuperToolTip2
    '
    'RBarRemoveCustomer
    '
    Me.RBarRemoveCustomer.Caption = "Kunde löschen"
    Me.RBarRemoveCustomer.Glyph = CType(resources.GetObject("RBarRemoveCustomer.Glyph"), System.Drawing.Image)
    Me.RBarRemoveCustomer.Id = 2
    Me.RBarRemoveCustomer.Name = "RBarRemoveCustomer"
    '
    'ToolTipTitleItem4
    '
    CType(ToolTipTitleItem4, DevExpress.Utils.ToolTipItem).Text = "Kunde löschen"
    '
    'ToolTipItem3
    '
    ToolTipItem3.LeftIndent = 6
    ToolTipItem3.Text = "Löscht einen Kunden aus der Kundenliste." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dies sollte wirklich nur dann gesch" & _
        "ehen, wenn die Kundenkartei nicht" & _
        " mehr benötigt wird."
    '
    'SuperToolTip3
    '
    SuperToolTip3.Items.Add(ToolTipTitleItem4)
    SuperToolTip3.Items.Add(ToolTipItem3)
    Me.RBarRemoveCustomer.SuperTip = SuperToolTip3
    '
    'RBarClose
    '
    Me.RBarClose.Caption = "Schließen"
    Me.RBarClose.Id = 6
    Me.RBarClose.LargeGlyph = CType(resources.GetObject("RBarClose.LargeGlyph"), System.Drawing.Image)
    Me.RBarClose.Name = "RBarClose"
    '
    'ToolTipTitleItem5
    '
    CType(ToolTipTitleItem5, DevExpress.Utils.ToolTipItem).Text = "Schließen"
    '
    'ToolTipItem4
    '
    ToolTipItem4.LeftIndent = 6
    ToolTipItem4.Text = "Schließen des Fensters"
    '
    'SuperToolTip4
    '
    SuperToolTip4.Items.Add(ToolTipTitleItem5)
    SuperToolTip4.Items.Add(ToolTipItem4)
    Me.RBarClose.SuperTip = SuperToolTip4
    '
    'RBarLetterWord
    '
    Me.RBarLetterWord.Caption = "Word Brief"
    Me.RBarLetterWord.Glyph = CType(resources.GetObject("RBarLetterWord.Glyph"), System.Drawing.Image)
    Me.RBarLetterWord.Id = 7
    Me.RBarLetterWord.Name = "RBarLetterWord"
    '
    'ToolTipTitleItem6
    '
    CType(ToolTipTitleItem6, DevExpress.Utils.ToolTipItem).Text = "Word Brief"
    '
    'ToolTipItem5
    '
    ToolTipItem5.LeftIndent = 6
    ToolTipItem5.Text = "Öffnet Word zum Schreiben eines Briefes an den Kunden. Es wird automatisch die Ku" & _
        "ndenadresse eingetragen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es muss eine Briefvorlage existieren."
    '
    'SuperToolTip5
    '
    SuperToolTip5.Items.Add(ToolTipTitleItem6)
    SuperToolTip5.Items.Add(ToolTipItem5)
    Me.RBarLetterWord.SuperTip = SuperToolTip5
    '
    'RBarEmail
    '
    Me.RBarEmail.Caption = "E-Mail"
    Me.RBarEmail.Glyph = CType(resources.GetObject("RBarEmail.Glyph"), System.Drawing.Image)
    Me.RBarEmail.Id = 8
    Me.RBarEmail.Name = "RBarEmail"
    '
    'ToolTipTitleItem7
    '
    CType(ToolTipTitleItem7, DevExpress.Utils.ToolTipItem).Text = "E-Mail"
    '
    'ToolTipItem6
    '
    ToolTipItem6.LeftIndent = 6
    ToolTipItem6.Text = "Öffnet den E-Mail Editor, um eine Email an den Kunden zu verfassen. Die E-Mailad" & _
        "resse wird automatisch als Empfänger eingetragen."
    '
    'SuperToolTip6
    '
    SuperToolTip6.Items.Add(ToolTipTitleItem7)
    SuperToolTip6.Items.Add(ToolTipItem6)
    Me.RBarEmail.SuperTip = SuperToolTip6
    '
    'RBarButtonListOn
    '
    Me.RBarButtonListOn.Caption = "Kundenliste ein"
    Me.RBarButtonListOn.Glyph = CType(resources.GetObject("RBarButtonListOn.Glyph"), System.Drawing.Image)
    Me.RBarButtonListOn.Id = 11
    Me.RBarButtonListOn.Name = "RBarButtonListOn"
    '
    'RBarFilterOn
    '
    Me.RBarFilterOn.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
    Me.RBarFilterOn.Caption = "Filter anwenden"
    Me.RBarFilterOn.Id = 14
    Me.RBarFilterOn.LargeGlyph = CType(resources.GetObject("RBarFilterOn.LargeGlyph"), System.Drawing.Image)
    Me.RBarFilterOn.Name = "RBarFilterOn"
    '
    'ToolTipTitleItem8
    '
    CType(ToolTipTitleItem8, DevExpress.Utils.ToolTipItem).Text = "Filter anwenden"
    '
    'ToolTipItem7
    '
    ToolTipItem7.LeftIndent = 6
    ToolTipItem7.Text = "Wendet die eingestellten Filter für die Kundenliste an. Die Anzahl der Kunden, a" & _
        "uf die der Filter zutrifft, wird unter der Kundenliste angezeigt."
    '
    'SuperToolTip7
    '
    SuperToolTip7.Items.Add(ToolTipTitleItem8)
    SuperToolTip7.Items.Add(ToolTipItem7)
    Me.RBarFilterOn.SuperTip = SuperToolTip7
    '
    'RBarFilterText
    '
    Me.RBarFilterText.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.RBarFilterText.Caption = "Inhalt"
    Me.RBarFilterText.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.RBarFilterText.Edit = Me.RepositoryItemTextEdit1
    Me.RBarFilterText.Id = 16
    Me.RBarFilterText.Name = "RBarFilterText"
    Me.RBarFilterText.Width = 170
    '
    'RepositoryItemTextEdit1
    '
    Me.RepositoryItemTextEdit1.AutoHeight = False
    Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
    '
    'RBarCListVisibility
    '
    Me.RBarCListVisibility.Caption = "Darstellung"
    Me.RBarCListVisibility.Glyph = CType(resources.GetObject("RBarCListVisibility.Glyph"), System.Drawing.Image)
    Me.RBarCListVisibility.Id = 31
    Me.RBarCListVisibility.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarButtonListOn), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarButtonListOff)})
    Me.RBarCListVisibility.Name = "RBarCListVisibility"
    '
    'ToolTipTitleItem9
    '
    CType(ToolTipTitleItem9, DevExpress.Utils.ToolTipItem).Text = "Darstellung"
    '
    'ToolTipItem8
    '
    ToolTipItem8.LeftIndent = 6
    ToolTipItem8.Text = "Anzeige der Kundenliste ein-/ausschalten"
    '
    'SuperToolTip8
    '
    SuperToolTip8.Items.Add(ToolTipTitleItem9)
    SuperToolTip8.Items.Add(ToolTipItem8)
    Me.RBarCListVisibility.SuperTip = SuperToolTip8
    '
    'RBarButtonListOff
    '
    Me.RBarButtonListOff.Caption = "Kundenliste unsichtbar"
    Me.RBarButtonListOff.Glyph = CType(resources.GetObject("RBarButtonListOff.Glyph"), System.Drawing.Image)
    Me.RBarButtonListOff.Id = 32
    Me.RBarButtonListOff.Name = "RBarButtonListOff"
    '
    'RBarFilterOff
    '
    Me.RBarFilterOff.Caption = "Filter aus"
    Me.RBarFilterOff.Id = 33
    Me.RBarFilterOff.LargeGlyph = CType(resources.GetObject("RBarFilterOff.LargeGlyph"), System.Drawing.Image)
    Me.RBarFilterOff.Name = "RBarFilterOff"
    '
    'ToolTipTitleItem10
    '
    CType(ToolTipTitleItem10, DevExpress.Utils.ToolTipItem).Text = "Filter aus"
    '
    'ToolTipItem9
    '
    ToolTipItem9.LeftIndent = 6
    ToolTipItem9.Text = "Es werden wieder alle Kunden in der Kundenliste dargestellt."
    '
    'SuperToolTip9
    '
    SuperToolTip9.Items.Add(ToolTipTitleItem10)
    SuperToolTip9.Items.Add(ToolTipItem9)
    Me.RBarFilterOff.SuperTip = SuperToolTip9
    '
    'RBarSerialSubMenu
    '
    Me.RBarSerialSubMenu.Caption = "Serien Aktionen"
    Me.RBarSerialSubMenu.Id = 35
    Me.RBarSerialSubMenu.LargeGlyph = CType(resources.GetObject("RBarSerialSubMenu.LargeGlyph"), System.Drawing.Image)
    Me.RBarSerialSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem11), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarSerialWord, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarSerialRTF), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarSerialEmail), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarSet_Marked, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarUnsetMarked), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarAction1Set, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarAction2Set), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarAction3Set), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarDeleteAllCustomers, True)})
    Me.RBarSerialSubMenu.Name = "RBarSerialSubMenu"
    '
    'ToolTipTitleItem11
    '
    CType(ToolTipTitleItem11, DevExpress.Utils.ToolTipItem).Text = "Serienaktionen"
    '
    'ToolTipItem10
    '
    ToolTipItem10.LeftIndent = 6
    ToolTipItem10.Text = "An alle Kunden, die in der Kundenliste dargestellt werden, können Serienbriefe od" & _
        "er Serienemails verschickt werden."
    '
    'SuperToolTip10
    '
    SuperToolTip10.Items.Add(ToolTipTitleItem11)
    SuperToolTip10.Items.Add(ToolTipItem10)
    Me.RBarSerialSubMenu.SuperTip = SuperToolTip10
    '
    'BarStaticItem11
    '
    Me.BarStaticItem11.Caption = "- Für alle gefundenen Adressen -"
    Me.BarStaticItem11.Enabled = False
    Me.BarStaticItem11.Id = 58
    Me.BarStaticItem11.Name = "BarStaticItem11"
    Me.BarStaticItem11.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'RBarSerialWord
    '
    Me.RBarSerialWord.Caption = "Word Serienbrief "
    Me.RBarSerialWord.Glyph = CType(resources.GetObject("RBarSerialWord.Glyph"), System.Drawing.Image)
    Me.RBarSerialWord.Id = 36
    Me.RBarSerialWord.Name = "RBarSerialWord"
    '
    'RBarSerialRTF
    '
    Me.RBarSerialRTF.Caption = "Einfacher Serienbrief (interne Textverarbeitung)"
    Me.RBarSerialRTF.Glyph = CType(resources.GetObject("RBarSerialRTF.Glyph"), System.Drawing.Image)
    Me.RBarSerialRTF.Id = 69
    Me.RBarSerialRTF.Name = "RBarSerialRTF"
    '
    'RBarSerialEmail
    '
    Me.RBarSerialEmail.Caption = "Serien-E-Mails "
    Me.RBarSerialEmail.Glyph = CType(resources.GetObject("RBarSerialEmail.Glyph"), System.Drawing.Image)
    Me.RBarSerialEmail.Id = 37
    Me.RBarSerialEmail.Name = "RBarSerialEmail"
    '
    'RBarSet_Marked
    '
    Me.RBarSet_Marked.Caption = """Markiert"" Häkchen setzen"
    Me.RBarSet_Marked.Glyph = CType(resources.GetObject("RBarSet_Marked.Glyph"), System.Drawing.Image)
    Me.RBarSet_Marked.Id = 65
    Me.RBarSet_Marked.Name = "RBarSet_Marked"
    '
    'RBarUnsetMarked
    '
    Me.RBarUnsetMarked.Caption = """Markiert"" Häkchen entfernen"
    Me.RBarUnsetMarked.Glyph = CType(resources.GetObject("RBarUnsetMarked.Glyph"), System.Drawing.Image)
    Me.RBarUnsetMarked.Id = 64
    Me.RBarUnsetMarked.Name = "RBarUnsetMarked"
    '
    'RBarAction1Set
    '
    Me.RBarAction1Set.Caption = "Aktion 1 setzen"
    Me.RBarAction1Set.Id = 61
    Me.RBarAction1Set.Name = "RBarAction1Set"
    '
    'RBarAction2Set
    '
    Me.RBarAction2Set.Caption = "Aktion 2 setzen"
    Me.RBarAction2Set.Id = 62
    Me.RBarAction2Set.Name = "RBarAction2Set"
    '
    'RBarAction3Set
    '
    Me.RBarAction3Set.Caption = "Aktion 3 setzen"
    Me.RBarAction3Set.Id = 63
    Me.RBarAction3Set.Name = "RBarAction3Set"
    '
    'RBarDeleteAllCustomers
    '
    Me.RBarDeleteAllCustomers.Caption = "Alle gefundenen Kunden löschen"
    Me.RBarDeleteAllCustomers.Glyph = CType(resources.GetObject("RBarDeleteAllCustomers.Glyph"), System.Drawing.Image)
    Me.RBarDeleteAllCustomers.Id = 72
    Me.RBarDeleteAllCustomers.Name = "RBarDeleteAllCustomers"
    '
    'RBarImport
    '
    Me.RBarImport.Caption = "Importiere Kundendaten"
    Me.RBarImport.Glyph = CType(resources.GetObject("RBarImport.Glyph"), System.Drawing.Image)
    Me.RBarImport.Id = 38
    Me.RBarImport.Name = "RBarImport"
    '
    'RBarExport
    '
    Me.RBarExport.Caption = "Exportiere Kundendaten"
    Me.RBarExport.Glyph = CType(resources.GetObject("RBarExport.Glyph"), System.Drawing.Image)
    Me.RBarExport.Id = 39
    Me.RBarExport.Name = "RBarExport"
    '
    'RBarPrintCustomer
    '
    Me.RBarPrintCustomer.Caption = "Drucke Kartei"
    Me.RBarPrintCustomer.Glyph = CType(resources.GetObject("RBarPrintCustomer.Glyph"), System.Drawing.Image)
    Me.RBarPrintCustomer.Id = 40
    Me.RBarPrintCustomer.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
    Me.RBarPrintCustomer.Name = "RBarPrintCustomer"
    '
    'ToolTipTitleItem12
    '
    CType(ToolTipTitleItem12, DevExpress.Utils.ToolTipItem).Text = "Drucke Kartei"
    '
    'ToolTipItem11
    '
    ToolTipItem11.LeftIndent = 6
    ToolTipItem11.Text = "Druckt die Kundendaten auf dem Standarddrucker als Report aus."
    '
    'SuperToolTip11
    '
    SuperToolTip11.Items.Add(ToolTipTitleItem12)
    SuperToolTip11.Items.Add(ToolTipItem11)
    Me.RBarPrintCustomer.SuperTip = SuperToolTip11
    '
    'RBarFilterMonth
    '
    Me.RBarFilterMonth.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.RBarFilterMonth.Caption = "Monat"
    Me.RBarFilterMonth.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.RBarFilterMonth.Edit = Me.RepositoryItemMonth1
    Me.RBarFilterMonth.Id = 45
    Me.RBarFilterMonth.Name = "RBarFilterMonth"
    Me.RBarFilterMonth.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
    Me.RBarFilterMonth.Width = 170
    '
    'RepositoryItemMonth1
    '
    Me.RepositoryItemMonth1.AutoHeight = False
    Me.RepositoryItemMonth1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemMonth1.Name = "RepositoryItemMonth1"
    '
    'RBarSortierung
    '
    Me.RBarSortierung.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.RBarSortierung.Caption = "Sortierung"
    Me.RBarSortierung.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.RBarSortierung.Edit = Me.RepositorySort
    Me.RBarSortierung.Id = 47
    Me.RBarSortierung.Name = "RBarSortierung"
    Me.RBarSortierung.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
    Me.RBarSortierung.Width = 170
    '
    'RepositorySort
    '
    Me.RepositorySort.AutoHeight = False
    Me.RepositorySort.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositorySort.Items.AddRange(New Object() {"nach Name", "nach Geburtstag"})
    Me.RepositorySort.Name = "RepositorySort"
    '
    'RBarFlexCombo
    '
    Me.RBarFlexCombo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.RBarFlexCombo.Caption = "Inhalt"
    Me.RBarFlexCombo.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.RBarFlexCombo.Edit = Me.RepositoryItemImageComboBox1
    Me.RBarFlexCombo.Id = 48
    Me.RBarFlexCombo.Name = "RBarFlexCombo"
    Me.RBarFlexCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
    Me.RBarFlexCombo.Width = 170
    '
    'RBarFilterTyp
    '
    Me.RBarFilterTyp.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.RBarFilterTyp.Caption = "Filtern nach"
    Me.RBarFilterTyp.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.RBarFilterTyp.Edit = Me.RepositoryItemImageComboBox2
    Me.RBarFilterTyp.Id = 49
    Me.RBarFilterTyp.Name = "RBarFilterTyp"
    Me.RBarFilterTyp.Width = 170
    '
    'RepositoryItemImageComboBox2
    '
    Me.RepositoryItemImageComboBox2.AutoHeight = False
    Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
    '
    'BarStaticItem7
    '
    Me.BarStaticItem7.Id = 50
    Me.BarStaticItem7.Name = "BarStaticItem7"
    Me.BarStaticItem7.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'BarStaticItem8
    '
    Me.BarStaticItem8.Caption = "BarStaticItem8"
    Me.BarStaticItem8.Id = 51
    Me.BarStaticItem8.Name = "BarStaticItem8"
    Me.BarStaticItem8.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'BarSubItem1
    '
    Me.BarSubItem1.Caption = "Zurücksetzen"
    Me.BarSubItem1.Id = 52
    Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem9)})
    Me.BarSubItem1.Name = "BarSubItem1"
    '
    'BarStaticItem9
    '
    Me.BarStaticItem9.Caption = "kein markiert Häkchen"
    Me.BarStaticItem9.Id = 54
    Me.BarStaticItem9.Name = "BarStaticItem9"
    Me.BarStaticItem9.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'BarCheckItem1
    '
    Me.BarCheckItem1.Caption = "BarCheckItem1"
    Me.BarCheckItem1.Id = 53
    Me.BarCheckItem1.Name = "BarCheckItem1"
    '
    'RBarSetMarked
    '
    Me.RBarSetMarked.Caption = """Markiert"" Häkchen setzen"
    Me.RBarSetMarked.Id = 55
    Me.RBarSetMarked.Name = "RBarSetMarked"
    '
    'BarCheckItem3
    '
    Me.BarCheckItem3.Caption = "BarCheckItem3"
    Me.BarCheckItem3.Id = 56
    Me.BarCheckItem3.Name = "BarCheckItem3"
    '
    'BarStaticItem10
    '
    Me.BarStaticItem10.Caption = "Aktion 1 setzen"
    Me.BarStaticItem10.Id = 57
    Me.BarStaticItem10.Name = "BarStaticItem10"
    Me.BarStaticItem10.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'BarStaticItem12
    '
    Me.BarStaticItem12.Caption = "Aktion 2 setzen"
    Me.BarStaticItem12.Id = 59
    Me.BarStaticItem12.Name = "BarStaticItem12"
    Me.BarStaticItem12.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'BarStaticItem13
    '
    Me.BarStaticItem13.Caption = "Aktion 3 setzenAktion 1 setzen"
    Me.BarStaticItem13.Id = 60
    Me.BarStaticItem13.Name = "BarStaticItem13"
    Me.BarStaticItem13.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'RBarImExport
    '
    Me.RBarImExport.Caption = "Im-/Export"
    Me.RBarImExport.Id = 66
    Me.RBarImExport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RBarImport), New DevExpress.XtraBars.LinkPersistInfo(Me.RBarExport)})
    Me.RBarImExport.Name = "RBarImExport"
    '
    'ToolTipTitleItem13
    '
    CType(ToolTipTitleItem13, DevExpress.Utils.ToolTipItem).Text = "Import"
    '
    'ToolTipItem12
    '
    ToolTipItem12.LeftIndent = 6
    ToolTipItem12.Text = "Importfunktion zum Einlesen von Kundendaten aus vorhandenen Textdateien (oder aus" & _
        " Scel exportierten Kundendaten)."
    '
    'ToolTipTitleItem14
    '
    ToolTipTitleItem14.LeftIndent = 6
    ToolTipTitleItem14.Text = "Dient der Übernahme von Kundendaten"
    '
    'SuperToolTip12
    '
    SuperToolTip12.Items.Add(ToolTipTitleItem13)
    SuperToolTip12.Items.Add(ToolTipItem12)
    SuperToolTip12.Items.Add(ToolTipSeparatorItem2)
    SuperToolTip12.Items.Add(ToolTipTitleItem14)
    Me.RBarImExport.SuperTip = SuperToolTip12
    '
    'RBarFreeFilterCombo
    '
    Me.RBarFreeFilterCombo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.RBarFreeFilterCombo.Caption = "Filtername"
    Me.RBarFreeFilterCombo.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.RBarFreeFilterCombo.Edit = Me.RepositoryItemFreeFilter
    Me.RBarFreeFilterCombo.Id = 67
    Me.RBarFreeFilterCombo.Name = "RBarFreeFilterCombo"
    Me.RBarFreeFilterCombo.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
    Me.RBarFreeFilterCombo.Width = 170
    '
    'RepositoryItemFreeFilter
    '
    Me.RepositoryItemFreeFilter.AutoHeight = False
    Me.RepositoryItemFreeFilter.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
    Me.RepositoryItemFreeFilter.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", 100, "Name")})
    Me.RepositoryItemFreeFilter.DataSource = Me.FilterBindingSource
    Me.RepositoryItemFreeFilter.DisplayMember = "name"
    Me.RepositoryItemFreeFilter.Name = "RepositoryItemFreeFilter"
    Me.RepositoryItemFreeFilter.NullText = "[bitte wählen]"
    Me.RepositoryItemFreeFilter.ValueMember = "id"
    '
    'FilterBindingSource
    '
    Me.FilterBindingSource.DataMember = "filter"
    Me.FilterBindingSource.DataSource = Me.Sms_pro_customerDataSet
    '
    'RBarLetterRTF
    '
    Me.RBarLetterRTF.Caption = "Einfacher Brief"
    Me.RBarLetterRTF.Glyph = CType(resources.GetObject("RBarLetterRTF.Glyph"), System.Drawing.Image)
    Me.RBarLetterRTF.Id = 70
    Me.RBarLetterRTF.Name = "RBarLetterRTF"
    '
    'RibbonPageCustomer
    '
    Me.RibbonPageCustomer.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibCustomerCard, Me.RibCustomerContact, Me.RibFilter, Me.RibImExport})
    Me.RibbonPageCustomer.Image = CType(resources.GetObject("RibbonPageCustomer.Image"), System.Drawing.Image)
    Me.RibbonPageCustomer.Name = "RibbonPageCustomer"
    Me.RibbonPageCustomer.Text = "Kundenverwaltung"
    '
    'RibbonPageGroup1
    '
    Me.RibbonPageGroup1.ItemLinks.Add(Me.RBarClose)
    Me.RibbonPageGroup1.ItemLinks.Add(Me.RBarSave)
    Me.RibbonPageGroup1.ItemLinks.Add(Me.RBarCListVisibility, True)
    Me.RibbonPageGroup1.ItemLinks.Add(Me.RBarPrintCustomer)
    Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
    Me.RibbonPageGroup1.ShowCaptionButton = False
    Me.RibbonPageGroup1.Text = "Allgemein"
    '
    'RibCustomerCard
    '
    Me.RibCustomerCard.ItemLinks.Add(Me.RBarNewCustomer)
    Me.RibCustomerCard.ItemLinks.Add(Me.RBarRemoveCustomer)
    Me.RibCustomerCard.Name = "RibCustomerCard"
    Me.RibCustomerCard.ShowCaptionButton = False
    Me.RibCustomerCard.Text = "Kundenkarte"
    '
    'RibCustomerContact
    '
    Me.RibCustomerContact.ItemLinks.Add(Me.RBarLetterWord)
    Me.RibCustomerContact.ItemLinks.Add(Me.RBarLetterRTF)
    Me.RibCustomerContact.ItemLinks.Add(Me.RBarEmail)
    Me.RibCustomerContact.Name = "RibCustomerContact"
    Me.RibCustomerContact.ShowCaptionButton = False
    Me.RibCustomerContact.Text = "Kontakt"
    '
    'RibFilter
    '
    Me.RibFilter.ItemLinks.Add(Me.RBarFilterOn)
    Me.RibFilter.ItemLinks.Add(Me.RBarFilterOff)
    Me.RibFilter.ItemLinks.Add(Me.RBarFilterTyp, True)
    Me.RibFilter.ItemLinks.Add(Me.RBarFilterText)
    Me.RibFilter.ItemLinks.Add(Me.RBarFilterMonth)
    Me.RibFilter.ItemLinks.Add(Me.RBarFlexCombo)
    Me.RibFilter.ItemLinks.Add(Me.RBarFreeFilterCombo)
    Me.RibFilter.ItemLinks.Add(Me.RBarSortierung)
    Me.RibFilter.ItemLinks.Add(Me.RBarSerialSubMenu, True)
    Me.RibFilter.Name = "RibFilter"
    Me.RibFilter.ShowCaptionButton = False
    Me.RibFilter.Text = "Einfache Filter"
    '
    'RibImExport
    '
    Me.RibImExport.ItemLinks.Add(Me.RBarImExport)
    Me.RibImExport.Name = "RibImExport"
    Me.RibImExport.ShowCaptionButton = False
    Me.RibImExport.Text = "Extras"
    '
    'RepositoryItemLookUpEdit4
    '
    Me.RepositoryItemLookUpEdit4.AutoHeight = False
    Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
    Me.RepositoryItemLookUpEdit4.NullText = "[Wählen]"
    Me.RepositoryItemLookUpEdit4.PopupWidth = 200
    '
    'RepositoryItemComboBox4
    '
    Me.RepositoryItemComboBox4.AutoHeight = False
    Me.RepositoryItemComboBox4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemComboBox4.DropDownRows = 10
    Me.RepositoryItemComboBox4.Items.AddRange(New Object() {"Nachname", "Vorname", "Ort", "Geschlecht", "Geburtstag", "-------------------", "Stylist", "Ohne Stylist/Allg. Kunde", "Stammkunde", "Mailingliste", "markiert", "Letzer Besuch in letzten", "Letzer Besuch länger als", "Aktion 1", "Aktion 2", "Aktion 3"})
    Me.RepositoryItemComboBox4.Name = "RepositoryItemComboBox4"
    '
    'RepositoryItemComboBox5
    '
    Me.RepositoryItemComboBox5.AutoHeight = False
    Me.RepositoryItemComboBox5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemComboBox5.Name = "RepositoryItemComboBox5"
    '
    'RepositoryItemLookUpEdit5
    '
    Me.RepositoryItemLookUpEdit5.AutoHeight = False
    Me.RepositoryItemLookUpEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemLookUpEdit5.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "Vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "Nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
    Me.RepositoryItemLookUpEdit5.DataSource = Me.Mitarbeiter_LU_BindingSource
    Me.RepositoryItemLookUpEdit5.DisplayMember = "kuerzel"
    Me.RepositoryItemLookUpEdit5.Name = "RepositoryItemLookUpEdit5"
    Me.RepositoryItemLookUpEdit5.NullText = "[Stylisten wählen]"
    Me.RepositoryItemLookUpEdit5.ValueMember = "id"
    '
    'RepositoryRBarFilterStylist
    '
    Me.RepositoryRBarFilterStylist.AutoHeight = False
    Me.RepositoryRBarFilterStylist.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryRBarFilterStylist.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "Beschreibung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
    Me.RepositoryRBarFilterStylist.DisplayMember = "beschreibung"
    Me.RepositoryRBarFilterStylist.Name = "RepositoryRBarFilterStylist"
    Me.RepositoryRBarFilterStylist.NullText = "[Geschlecht wählen]"
    Me.RepositoryRBarFilterStylist.ValueMember = "id"
    '
    'RepositoryItemComboBox6
    '
    Me.RepositoryItemComboBox6.AutoHeight = False
    Me.RepositoryItemComboBox6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemComboBox6.Items.AddRange(New Object() {"7 Tagen", "2 Wochen", "3 Wochen", "4 Wochen", "2 Monate", "3 Monate", "4 Monate", "6 Monate", "1 Jahr", "2 Jahre"})
    Me.RepositoryItemComboBox6.Name = "RepositoryItemComboBox6"
    Me.RepositoryItemComboBox6.NullText = "[Zeitraum wählen]"
    '
    'RepositoryItemComboBox7
    '
    Me.RepositoryItemComboBox7.AutoHeight = False
    Me.RepositoryItemComboBox7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemComboBox7.Items.AddRange(New Object() {"Ja", "Nein"})
    Me.RepositoryItemComboBox7.Name = "RepositoryItemComboBox7"
    Me.RepositoryItemComboBox7.NullText = "[Ja/Nein]"
    '
    'RepositoryItemComboBox8
    '
    Me.RepositoryItemComboBox8.AutoHeight = False
    Me.RepositoryItemComboBox8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemComboBox8.Name = "RepositoryItemComboBox8"
    '
    'RepositoryItemDateEdit2
    '
    Me.RepositoryItemDateEdit2.AutoHeight = False
    Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
    '
    'RepositoryItemDateEdit2.VistaTimeProperties
    '
    Me.RepositoryItemDateEdit2.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    '
    'RepositoryItemComboBox9
    '
    Me.RepositoryItemComboBox9.AutoHeight = False
    Me.RepositoryItemComboBox9.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemComboBox9.Items.AddRange(New Object() {"nach Name", "nach Geburtstag"})
    Me.RepositoryItemComboBox9.Name = "RepositoryItemComboBox9"
    '
    'BarEditItem1
    '
    Me.BarEditItem1.Caption = "BarEditItem1"
    Me.BarEditItem1.Edit = Me.RepositoryItemComboBox8
    Me.BarEditItem1.Id = 29
    Me.BarEditItem1.Name = "BarEditItem1"
    '
    'Janeinleicht_luTableAdapter
    '
    Me.Janeinleicht_luTableAdapter.ClearBeforeFill = True
    '
    'Haarlaenge_luTableAdapter
    '
    Me.Haarlaenge_luTableAdapter.ClearBeforeFill = True
    '
    'Kontaktart_luTableAdapter
    '
    Me.Kontaktart_luTableAdapter.ClearBeforeFill = True
    '
    'Farbtyp_luTableAdapter
    '
    Me.Farbtyp_luTableAdapter.ClearBeforeFill = True
    '
    'PanelControl1
    '
    Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
    Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.PanelControl1.Appearance.Options.UseBackColor = True
    Me.PanelControl1.Controls.Add(Me.GridControl1)
    Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
    Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
    Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
    Me.PanelControl1.Name = "PanelControl1"
    Me.PanelControl1.Size = New System.Drawing.Size(200, 100)
    Me.PanelControl1.TabIndex = 0
    '
    'GridControl1
    '
    Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GridControl1.ContextMenuStrip = Me.ContextMenuColorTreatment
    Me.GridControl1.Location = New System.Drawing.Point(41, 32)
    Me.GridControl1.MainView = Me.GridView1
    Me.GridControl1.Name = "GridControl1"
    Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit7, Me.RepositoryItemLookUpEdit8, Me.RepositoryItemLookUpEdit6})
    Me.GridControl1.Size = New System.Drawing.Size(916, 210)
    Me.GridControl1.TabIndex = 10
    Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
    '
    'GridView1
    '
    Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10})
    Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(906, 536, 216, 199)
    Me.GridView1.GridControl = Me.GridControl1
    Me.GridView1.Name = "GridView1"
    Me.GridView1.OptionsBehavior.Editable = False
    Me.GridView1.OptionsDetail.EnableMasterViewMode = False
    Me.GridView1.OptionsDetail.ShowDetailTabs = False
    Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.GridView1.OptionsSelection.UseIndicatorForSelection = False
    Me.GridView1.OptionsView.ShowGroupPanel = False
    Me.GridView1.OptionsView.ShowIndicator = False
    Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn3, DevExpress.Data.ColumnSortOrder.Ascending)})
    '
    'GridColumn1
    '
    Me.GridColumn1.Caption = "id"
    Me.GridColumn1.FieldName = "id"
    Me.GridColumn1.Name = "GridColumn1"
    '
    'GridColumn2
    '
    Me.GridColumn2.Caption = "kunden_id"
    Me.GridColumn2.FieldName = "kunden_id"
    Me.GridColumn2.Name = "GridColumn2"
    '
    'GridColumn3
    '
    Me.GridColumn3.Caption = "Datum"
    Me.GridColumn3.FieldName = "datum"
    Me.GridColumn3.Name = "GridColumn3"
    Me.GridColumn3.Visible = True
    Me.GridColumn3.VisibleIndex = 0
    Me.GridColumn3.Width = 105
    '
    'GridColumn4
    '
    Me.GridColumn4.Caption = "Typ"
    Me.GridColumn4.ColumnEdit = Me.RepositoryItemLookUpEdit6
    Me.GridColumn4.FieldName = "typ"
    Me.GridColumn4.Name = "GridColumn4"
    Me.GridColumn4.Visible = True
    Me.GridColumn4.VisibleIndex = 2
    Me.GridColumn4.Width = 96
    '
    'RepositoryItemLookUpEdit6
    '
    Me.RepositoryItemLookUpEdit6.AutoHeight = False
    Me.RepositoryItemLookUpEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemLookUpEdit6.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
    Me.RepositoryItemLookUpEdit6.DataSource = Me.FarbtypluBindingSource
    Me.RepositoryItemLookUpEdit6.DisplayMember = "bezeichnung"
    Me.RepositoryItemLookUpEdit6.Name = "RepositoryItemLookUpEdit6"
    Me.RepositoryItemLookUpEdit6.ShowFooter = False
    Me.RepositoryItemLookUpEdit6.ShowHeader = False
    Me.RepositoryItemLookUpEdit6.ValueMember = "id"
    '
    'GridColumn5
    '
    Me.GridColumn5.Caption = "Stylist"
    Me.GridColumn5.ColumnEdit = Me.RepositoryItemLookUpEdit7
    Me.GridColumn5.FieldName = "mitarbeiter_id"
    Me.GridColumn5.Name = "GridColumn5"
    Me.GridColumn5.Visible = True
    Me.GridColumn5.VisibleIndex = 1
    Me.GridColumn5.Width = 90
    '
    'RepositoryItemLookUpEdit7
    '
    Me.RepositoryItemLookUpEdit7.AutoHeight = False
    Me.RepositoryItemLookUpEdit7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemLookUpEdit7.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
    Me.RepositoryItemLookUpEdit7.DataSource = Me.Mitarbeiter_LU_BindingSource
    Me.RepositoryItemLookUpEdit7.DisplayMember = "kuerzel"
    Me.RepositoryItemLookUpEdit7.Name = "RepositoryItemLookUpEdit7"
    Me.RepositoryItemLookUpEdit7.ShowFooter = False
    Me.RepositoryItemLookUpEdit7.ShowHeader = False
    Me.RepositoryItemLookUpEdit7.ValueMember = "id"
    '
    'GridColumn6
    '
    Me.GridColumn6.Caption = "Technik"
    Me.GridColumn6.ColumnEdit = Me.RepositoryItemLookUpEdit8
    Me.GridColumn6.FieldName = "technik"
    Me.GridColumn6.Name = "GridColumn6"
    Me.GridColumn6.Visible = True
    Me.GridColumn6.VisibleIndex = 3
    Me.GridColumn6.Width = 111
    '
    'RepositoryItemLookUpEdit8
    '
    Me.RepositoryItemLookUpEdit8.AutoHeight = False
    Me.RepositoryItemLookUpEdit8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemLookUpEdit8.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
    Me.RepositoryItemLookUpEdit8.DisplayMember = "bezeichnung"
    Me.RepositoryItemLookUpEdit8.Name = "RepositoryItemLookUpEdit8"
    Me.RepositoryItemLookUpEdit8.ShowFooter = False
    Me.RepositoryItemLookUpEdit8.ShowHeader = False
    Me.RepositoryItemLookUpEdit8.ValueMember = "id"
    '
    'GridColumn7
    '
    Me.GridColumn7.Caption = "EWZ"
    Me.GridColumn7.FieldName = "ewz"
    Me.GridColumn7.Name = "GridColumn7"
    Me.GridColumn7.Visible = True
    Me.GridColumn7.VisibleIndex = 4
    Me.GridColumn7.Width = 63
    '
    'GridColumn8
    '
    Me.GridColumn8.Caption = "Wärme"
    Me.GridColumn8.FieldName = "waerme"
    Me.GridColumn8.Name = "GridColumn8"
    Me.GridColumn8.Visible = True
    Me.GridColumn8.VisibleIndex = 5
    Me.GridColumn8.Width = 59
    '
    'GridColumn9
    '
    Me.GridColumn9.Caption = "Bemerkung"
    Me.GridColumn9.FieldName = "bemerkung"
    Me.GridColumn9.Name = "GridColumn9"
    Me.GridColumn9.Visible = True
    Me.GridColumn9.VisibleIndex = 6
    Me.GridColumn9.Width = 315
    '
    'GridColumn10
    '
    Me.GridColumn10.Caption = "Preis"
    Me.GridColumn10.DisplayFormat.FormatString = "c2"
    Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.GridColumn10.FieldName = "preis"
    Me.GridColumn10.Name = "GridColumn10"
    Me.GridColumn10.Visible = True
    Me.GridColumn10.VisibleIndex = 7
    '
    'LayoutControl5
    '
    Me.LayoutControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LayoutControl5.Controls.Add(Me.LookUpEdit3)
    Me.LayoutControl5.Controls.Add(Me.XtraScrollableControl15)
    Me.LayoutControl5.Controls.Add(Me.XtraScrollableControl16)
    Me.LayoutControl5.Location = New System.Drawing.Point(41, 263)
    Me.LayoutControl5.Name = "LayoutControl5"
    Me.LayoutControl5.Root = Me.LayoutControlGroup5
    Me.LayoutControl5.Size = New System.Drawing.Size(916, 153)
    Me.LayoutControl5.TabIndex = 9
    Me.LayoutControl5.Text = "LayoutControl4"
    '
    'LookUpEdit3
    '
    Me.LookUpEdit3.Enabled = False
    Me.LookUpEdit3.Location = New System.Drawing.Point(604, 121)
    Me.LookUpEdit3.Name = "LookUpEdit3"
    Me.LookUpEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.LookUpEdit3.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "Vorname"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "Nachname")})
    Me.LookUpEdit3.Properties.DataSource = Me.Mitarbeiter_LU_BindingSource
    Me.LookUpEdit3.Properties.DisplayMember = "kuerzel"
    Me.LookUpEdit3.Properties.ValueMember = "id"
    Me.LookUpEdit3.Size = New System.Drawing.Size(300, 20)
    Me.LookUpEdit3.StyleController = Me.LayoutControl5
    Me.LookUpEdit3.TabIndex = 4
    '
    'XtraScrollableControl15
    '
    Me.XtraScrollableControl15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
    Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
    Me.XtraScrollableControl15.ContextMenuStrip = Me.ContextMenuColorTreatment
    Me.XtraScrollableControl15.Controls.Add(Me.LabelControl7)
    Me.XtraScrollableControl15.Location = New System.Drawing.Point(12, 28)
    Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
    Me.XtraScrollableControl15.Size = New System.Drawing.Size(522, 113)
    Me.XtraScrollableControl15.TabIndex = 0
    '
    'LabelControl7
    '
    Me.LabelControl7.ContextMenuStrip = Me.ContextMenuColorTreatment
    Me.LabelControl7.Location = New System.Drawing.Point(3, 3)
    Me.LabelControl7.Name = "LabelControl7"
    Me.LabelControl7.Size = New System.Drawing.Size(0, 13)
    Me.LabelControl7.TabIndex = 1
    '
    'XtraScrollableControl16
    '
    Me.XtraScrollableControl16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
    Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
    Me.XtraScrollableControl16.ContextMenuStrip = Me.ContextMenuColorTreatment
    Me.XtraScrollableControl16.Controls.Add(Me.LabelControl9)
    Me.XtraScrollableControl16.Location = New System.Drawing.Point(538, 28)
    Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
    Me.XtraScrollableControl16.Size = New System.Drawing.Size(366, 89)
    Me.XtraScrollableControl16.TabIndex = 0
    '
    'LabelControl9
    '
    Me.LabelControl9.Location = New System.Drawing.Point(3, 3)
    Me.LabelControl9.Name = "LabelControl9"
    Me.LabelControl9.Size = New System.Drawing.Size(0, 13)
    Me.LabelControl9.TabIndex = 1
    '
    'LayoutControlGroup5
    '
    Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup1"
    Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
    Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup5.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup5.Size = New System.Drawing.Size(916, 153)
    Me.LayoutControlGroup5.Text = "LayoutControlGroup1"
    Me.LayoutControlGroup5.TextVisible = False
    '
    'LayoutControlItem10
    '
    Me.LayoutControlItem10.Control = Me.XtraScrollableControl15
    Me.LayoutControlItem10.CustomizationFormText = "Positionen"
    Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem10.Name = "LayoutControlItem1"
    Me.LayoutControlItem10.Size = New System.Drawing.Size(526, 133)
End Sub

End Class
