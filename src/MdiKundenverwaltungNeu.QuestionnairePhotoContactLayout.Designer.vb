Partial Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiKundenverwaltungNeu))
        Me.LayoutControlItem17.Control = Me.XtraScrollableControl3
        Me.LayoutControlItem17.CustomizationFormText = "Besuchsbericht"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(480, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem2"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(524, 199)
        Me.LayoutControlItem17.Text = "Bemerkung"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.CurrentTreatmentStylist
        Me.LayoutControlItem18.CustomizationFormText = "Mitarbeiter"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(480, 199)
        Me.LayoutControlItem18.Name = "LayoutControlItem16"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(524, 22)
        Me.LayoutControlItem18.Text = "Mitarbeiter  "
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(58, 13)
        '
        'XtraTabPageQuestionaire
        '
        Me.XtraTabPageQuestionaire.AutoScroll = True
        Me.XtraTabPageQuestionaire.AutoScrollMinSize = New System.Drawing.Size(800, 560)
        Me.XtraTabPageQuestionaire.Controls.Add(Me.XtraScrollableControl5)
        Me.XtraTabPageQuestionaire.Name = "XtraTabPageQuestionaire"
        Me.XtraTabPageQuestionaire.Size = New System.Drawing.Size(1045, 494)
        Me.XtraTabPageQuestionaire.Text = "Fragebogen"
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.IdFragebogen)
        Me.XtraScrollableControl5.Controls.Add(Me.FragebogenPanel)
        Me.XtraScrollableControl5.Controls.Add(Me.HinweisFragebogen)
        Me.XtraScrollableControl5.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.LookAndFeel.UseWindowsXPTheme = True
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(1028, 560)
        Me.XtraScrollableControl5.TabIndex = 3
        '
        'IdFragebogen
        '
        Me.IdFragebogen.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Neukunden_fragebogenBindingSource, "id", True))
        Me.IdFragebogen.Location = New System.Drawing.Point(541, 15)
        Me.IdFragebogen.MenuManager = Me.BarManager1
        Me.IdFragebogen.Name = "IdFragebogen"
        Me.IdFragebogen.Size = New System.Drawing.Size(57, 20)
        Me.IdFragebogen.TabIndex = 10
        Me.IdFragebogen.Visible = False
        '
        'Neukunden_fragebogenBindingSource
        '
        Me.Neukunden_fragebogenBindingSource.DataMember = "neukunden_fragebogen"
        Me.Neukunden_fragebogenBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'FragebogenPanel
        '
        Me.FragebogenPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FragebogenPanel.BackColor = System.Drawing.Color.Transparent
        Me.FragebogenPanel.Controls.Add(Me.VGridFragebogen)
        Me.FragebogenPanel.Location = New System.Drawing.Point(3, 3)
        Me.FragebogenPanel.Name = "FragebogenPanel"
        Me.FragebogenPanel.Size = New System.Drawing.Size(432, 557)
        Me.FragebogenPanel.TabIndex = 8
        '
        'VGridFragebogen
        '
        Me.VGridFragebogen.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.VGridFragebogen.DataSource = Me.Neukunden_fragebogenBindingSource
        Me.VGridFragebogen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VGridFragebogen.LayoutStyle = DevExpress.XtraVerticalGrid.LayoutViewStyle.SingleRecordView
        Me.VGridFragebogen.Location = New System.Drawing.Point(0, 0)
        Me.VGridFragebogen.Name = "VGridFragebogen"
        Me.VGridFragebogen.RecordWidth = 87
        Me.VGridFragebogen.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryYesNo, Me.RepositoryYesNoLight, Me.RepositoryItemLookUpEdit16})
        Me.VGridFragebogen.RowHeaderWidth = 113
        Me.VGridFragebogen.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowid, Me.CatStyle, Me.CatWish, Me.CatLook, Me.CatRecommend})
        Me.VGridFragebogen.Size = New System.Drawing.Size(432, 557)
        Me.VGridFragebogen.TabIndex = 10
        '
        'RepositoryYesNoLight
        '
        Me.RepositoryYesNoLight.AutoHeight = False
        Me.RepositoryYesNoLight.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryYesNoLight.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "beschreibung", 74, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryYesNoLight.DataSource = Me.JaneinleichtluBindingSource
        Me.RepositoryYesNoLight.DisplayMember = "beschreibung"
        Me.RepositoryYesNoLight.Name = "RepositoryYesNoLight"
        Me.RepositoryYesNoLight.ShowFooter = False
        Me.RepositoryYesNoLight.ShowHeader = False
        Me.RepositoryYesNoLight.ShowLines = False
        Me.RepositoryYesNoLight.ValueMember = "id"
        '
        'JaneinleichtluBindingSource
        '
        Me.JaneinleichtluBindingSource.DataMember = "janeinleicht_lu"
        Me.JaneinleichtluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'RepositoryItemLookUpEdit16
        '
        Me.RepositoryItemLookUpEdit16.AutoHeight = False
        Me.RepositoryItemLookUpEdit16.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit16.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "beschreibung", 74, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit16.DataSource = Me.HaarlaengeluBindingSource
        Me.RepositoryItemLookUpEdit16.DisplayMember = "beschreibung"
        Me.RepositoryItemLookUpEdit16.Name = "RepositoryItemLookUpEdit16"
        Me.RepositoryItemLookUpEdit16.ShowFooter = False
        Me.RepositoryItemLookUpEdit16.ShowHeader = False
        Me.RepositoryItemLookUpEdit16.ShowLines = False
        Me.RepositoryItemLookUpEdit16.ValueMember = "id"
        '
        'HaarlaengeluBindingSource
        '
        Me.HaarlaengeluBindingSource.DataMember = "haarlaenge_lu"
        Me.HaarlaengeluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'rowid
        '
        Me.rowid.Name = "rowid"
        Me.rowid.Properties.Caption = "id"
        Me.rowid.Properties.FieldName = "id"
        Me.rowid.Visible = False
        '
        'CatStyle
        '
        Me.CatStyle.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowstil_klassisch, Me.rowstil_stylish, Me.rowstil_sportlich, Me.rowstil_feminin, Me.rowstil_maskulin, Me.rowstil_experimentell, Me.rowstil_natuerlich, Me.rowtaegliches_makeup, Me.rowtaegliches_haarewaschen, Me.rowdauer_hairstyling, Me.rowfrisur_seit_wann, Me.rowstil})
        Me.CatStyle.Height = 19
        Me.CatStyle.Name = "CatStyle"
        Me.CatStyle.Properties.Caption = "Mein Stil ist"
        '
        'rowstil_klassisch
        '
        Me.rowstil_klassisch.Name = "rowstil_klassisch"
        Me.rowstil_klassisch.Properties.Caption = "klassisch"
        Me.rowstil_klassisch.Properties.FieldName = "stil_klassisch"
        Me.rowstil_klassisch.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowstil_stylish
        '
        Me.rowstil_stylish.Name = "rowstil_stylish"
        Me.rowstil_stylish.Properties.Caption = "stylish"
        Me.rowstil_stylish.Properties.FieldName = "stil_stylish"
        Me.rowstil_stylish.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowstil_sportlich
        '
        Me.rowstil_sportlich.Name = "rowstil_sportlich"
        Me.rowstil_sportlich.Properties.Caption = "sportlich"
        Me.rowstil_sportlich.Properties.FieldName = "stil_sportlich"
        Me.rowstil_sportlich.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowstil_feminin
        '
        Me.rowstil_feminin.Name = "rowstil_feminin"
        Me.rowstil_feminin.Properties.Caption = "feminin"
        Me.rowstil_feminin.Properties.FieldName = "stil_feminin"
        Me.rowstil_feminin.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowstil_maskulin
        '
        Me.rowstil_maskulin.Name = "rowstil_maskulin"
        Me.rowstil_maskulin.Properties.Caption = "maskulin"
        Me.rowstil_maskulin.Properties.FieldName = "stil_maskulin"
        Me.rowstil_maskulin.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowstil_experimentell
        '
        Me.rowstil_experimentell.Name = "rowstil_experimentell"
        Me.rowstil_experimentell.Properties.Caption = "experimentierfreudig"
        Me.rowstil_experimentell.Properties.FieldName = "stil_experimentell"
        Me.rowstil_experimentell.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowstil_natuerlich
        '
        Me.rowstil_natuerlich.Name = "rowstil_natuerlich"
        Me.rowstil_natuerlich.Properties.Caption = "natürlich"
        Me.rowstil_natuerlich.Properties.FieldName = "stil_natuerlich"
        Me.rowstil_natuerlich.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowtaegliches_makeup
        '
        Me.rowtaegliches_makeup.Name = "rowtaegliches_makeup"
        Me.rowtaegliches_makeup.Properties.Caption = "Ich schminke mich täglich"
        Me.rowtaegliches_makeup.Properties.FieldName = "taegliches_makeup"
        Me.rowtaegliches_makeup.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowtaegliches_haarewaschen
        '
        Me.rowtaegliches_haarewaschen.Name = "rowtaegliches_haarewaschen"
        Me.rowtaegliches_haarewaschen.Properties.Caption = "Ich wasche meine Haare tägl."
        Me.rowtaegliches_haarewaschen.Properties.FieldName = "taegliches_haarewaschen"
        Me.rowtaegliches_haarewaschen.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowdauer_hairstyling
        '
        Me.rowdauer_hairstyling.Appearance.Options.UseTextOptions = True
        Me.rowdauer_hairstyling.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.rowdauer_hairstyling.Name = "rowdauer_hairstyling"
        Me.rowdauer_hairstyling.Properties.Caption = "Mein tägl. Styling dauert (Minuten)"
        Me.rowdauer_hairstyling.Properties.FieldName = "dauer_hairstyling"
        '
        'rowfrisur_seit_wann
        '
        Me.rowfrisur_seit_wann.Appearance.Options.UseTextOptions = True
        Me.rowfrisur_seit_wann.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.rowfrisur_seit_wann.Name = "rowfrisur_seit_wann"
        Me.rowfrisur_seit_wann.Properties.Caption = "Diese Frisur trage ich seit (Monaten)"
        Me.rowfrisur_seit_wann.Properties.FieldName = "frisur_seit_wann"
        '
        'rowstil
        '
        Me.rowstil.Appearance.Options.UseTextOptions = True
        Me.rowstil.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.rowstil.Name = "rowstil"
        Me.rowstil.Properties.Caption = "Bemerkung"
        Me.rowstil.Properties.FieldName = "stil"
        '
        'CatWish
        '
        Me.CatWish.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowveraederung_frisur, Me.rowveraenderung_farbe, Me.rowwunschfrisur, Me.rowhaarwunsch2_analyse, Me.rowhaarwunsch2_pflegeinfo, Me.rowhaarwunsch2_beratung, Me.rowhaarwunsch2_styling_tipps})
        Me.CatWish.Name = "CatWish"
        Me.CatWish.Properties.Caption = "Wunsch"
        '
        'rowveraederung_frisur
        '
        Me.rowveraederung_frisur.Name = "rowveraederung_frisur"
        Me.rowveraederung_frisur.Properties.Caption = "Änderung meiner Frisur"
        Me.rowveraederung_frisur.Properties.FieldName = "veraederung_frisur"
        Me.rowveraederung_frisur.Properties.RowEdit = Me.RepositoryYesNoLight
        '
        'rowveraenderung_farbe
        '
        Me.rowveraenderung_farbe.Name = "rowveraenderung_farbe"
        Me.rowveraenderung_farbe.Properties.Caption = "Änderng meiner Haarfarbe"
        Me.rowveraenderung_farbe.Properties.FieldName = "veraenderung_farbe"
        Me.rowveraenderung_farbe.Properties.RowEdit = Me.RepositoryYesNoLight
        '
        'rowwunschfrisur
        '
        Me.rowwunschfrisur.Name = "rowwunschfrisur"
        Me.rowwunschfrisur.Properties.Caption = "Meine Wunschfrisur"
        Me.rowwunschfrisur.Properties.FieldName = "wunschfrisur"
        Me.rowwunschfrisur.Properties.RowEdit = Me.RepositoryItemLookUpEdit16
        '
        'rowhaarwunsch2_analyse
        '
        Me.rowhaarwunsch2_analyse.Name = "rowhaarwunsch2_analyse"
        Me.rowhaarwunsch2_analyse.Properties.Caption = "Haar- und Kopfhautanalyse"
        Me.rowhaarwunsch2_analyse.Properties.FieldName = "haarwunsch2_analyse"
        Me.rowhaarwunsch2_analyse.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch2_pflegeinfo
        '
        Me.rowhaarwunsch2_pflegeinfo.Name = "rowhaarwunsch2_pflegeinfo"
        Me.rowhaarwunsch2_pflegeinfo.Properties.Caption = "Info über Pflege zu Hause"
        Me.rowhaarwunsch2_pflegeinfo.Properties.FieldName = "haarwunsch2_pflegeinfo"
        Me.rowhaarwunsch2_pflegeinfo.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch2_beratung
        '
        Me.rowhaarwunsch2_beratung.Name = "rowhaarwunsch2_beratung"
        Me.rowhaarwunsch2_beratung.Properties.Caption = "Ausführliche Typ- und Frisurenberatung"
        Me.rowhaarwunsch2_beratung.Properties.FieldName = "haarwunsch2_beratung"
        Me.rowhaarwunsch2_beratung.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch2_styling_tipps
        '
        Me.rowhaarwunsch2_styling_tipps.Name = "rowhaarwunsch2_styling_tipps"
        Me.rowhaarwunsch2_styling_tipps.Properties.Caption = "Styling-Tipps"
        Me.rowhaarwunsch2_styling_tipps.Properties.FieldName = "haarwunsch2_styling_tipps"
        Me.rowhaarwunsch2_styling_tipps.Properties.RowEdit = Me.RepositoryYesNo
        '
        'CatLook
        '
        Me.CatLook.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowhaarwunsch_modischer_look, Me.rowhaarwunsch_neuer_schnitt, Me.rowhaarwunsch_glanz, Me.rowhaarwunsch_volumen, Me.rowhaarwunsch_natuerliche_locken, Me.rowhaarwunsch_straehnen_natuerlich, Me.rowhaarwunsch_straehnen_auffallend, Me.rowhaarwunsch_intensive_naturhaarfarbe, Me.rowhaarwunsch_andere_haarfarbe, Me.rowhaarwunsch_variationsmoeglichkeit})
        Me.CatLook.Name = "CatLook"
        Me.CatLook.Properties.Caption = "Look"
        '
        'rowhaarwunsch_modischer_look
        '
        Me.rowhaarwunsch_modischer_look.Name = "rowhaarwunsch_modischer_look"
        Me.rowhaarwunsch_modischer_look.Properties.Caption = "Haarwunsch modischer Look"
        Me.rowhaarwunsch_modischer_look.Properties.FieldName = "haarwunsch_modischer_look"
        Me.rowhaarwunsch_modischer_look.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch_neuer_schnitt
        '
        Me.rowhaarwunsch_neuer_schnitt.Name = "rowhaarwunsch_neuer_schnitt"
        Me.rowhaarwunsch_neuer_schnitt.Properties.Caption = "Haarwunsch neuer Schnitt"
        Me.rowhaarwunsch_neuer_schnitt.Properties.FieldName = "haarwunsch_neuer_schnitt"
        Me.rowhaarwunsch_neuer_schnitt.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch_glanz
        '
        Me.rowhaarwunsch_glanz.Name = "rowhaarwunsch_glanz"
        Me.rowhaarwunsch_glanz.Properties.Caption = "Glanz"
        Me.rowhaarwunsch_glanz.Properties.FieldName = "haarwunsch_glanz"
        Me.rowhaarwunsch_glanz.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch_volumen
        '
        Me.rowhaarwunsch_volumen.Name = "rowhaarwunsch_volumen"
        Me.rowhaarwunsch_volumen.Properties.Caption = "Volumen"
        Me.rowhaarwunsch_volumen.Properties.FieldName = "haarwunsch_volumen"
        Me.rowhaarwunsch_volumen.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch_natuerliche_locken
        '
        Me.rowhaarwunsch_natuerliche_locken.Name = "rowhaarwunsch_natuerliche_locken"
        Me.rowhaarwunsch_natuerliche_locken.Properties.Caption = "natürliche Locken"
        Me.rowhaarwunsch_natuerliche_locken.Properties.FieldName = "haarwunsch_natuerliche_locken"
        Me.rowhaarwunsch_natuerliche_locken.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch_straehnen_natuerlich
        '
        Me.rowhaarwunsch_straehnen_natuerlich.Name = "rowhaarwunsch_straehnen_natuerlich"
        Me.rowhaarwunsch_straehnen_natuerlich.Properties.Caption = "natürliche Strähnen"
        Me.rowhaarwunsch_straehnen_natuerlich.Properties.FieldName = "haarwunsch_straehnen_natuerlich"
        Me.rowhaarwunsch_straehnen_natuerlich.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch_straehnen_auffallend
        '
        Me.rowhaarwunsch_straehnen_auffallend.Name = "rowhaarwunsch_straehnen_auffallend"
        Me.rowhaarwunsch_straehnen_auffallend.Properties.Caption = "auffallende Strähnen"
        Me.rowhaarwunsch_straehnen_auffallend.Properties.FieldName = "haarwunsch_straehnen_auffallend"
        Me.rowhaarwunsch_straehnen_auffallend.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch_intensive_naturhaarfarbe
        '
        Me.rowhaarwunsch_intensive_naturhaarfarbe.Name = "rowhaarwunsch_intensive_naturhaarfarbe"
        Me.rowhaarwunsch_intensive_naturhaarfarbe.Properties.Caption = "intensive Naturhaarfarbe"
        Me.rowhaarwunsch_intensive_naturhaarfarbe.Properties.FieldName = "haarwunsch_intensive_naturhaarfarbe"
        Me.rowhaarwunsch_intensive_naturhaarfarbe.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch_andere_haarfarbe
        '
        Me.rowhaarwunsch_andere_haarfarbe.Name = "rowhaarwunsch_andere_haarfarbe"
        Me.rowhaarwunsch_andere_haarfarbe.Properties.Caption = "andere Haarfarbe"
        Me.rowhaarwunsch_andere_haarfarbe.Properties.FieldName = "haarwunsch_andere_haarfarbe"
        Me.rowhaarwunsch_andere_haarfarbe.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowhaarwunsch_variationsmoeglichkeit
        '
        Me.rowhaarwunsch_variationsmoeglichkeit.Name = "rowhaarwunsch_variationsmoeglichkeit"
        Me.rowhaarwunsch_variationsmoeglichkeit.Properties.Caption = "Variationsmöglichkeiten"
        Me.rowhaarwunsch_variationsmoeglichkeit.Properties.FieldName = "haarwunsch_variationsmoeglichkeit"
        Me.rowhaarwunsch_variationsmoeglichkeit.Properties.RowEdit = Me.RepositoryYesNo
        '
        'CatRecommend
        '
        Me.CatRecommend.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.rowempfehlung_zeitung, Me.rowempfehlung_flyer, Me.rowempfehlung_telefonbuch, Me.rowempfehlung_lage, Me.rowempfehlung_schaufenster, Me.rowempfehlung_anschreiben, Me.rowempfehlung_internet, Me.MultiEditorRow1, Me.MultiEditorRow2})
        Me.CatRecommend.Name = "CatRecommend"
        Me.CatRecommend.Properties.Caption = "Über Salon erfahren durch"
        '
        'rowempfehlung_zeitung
        '
        Me.rowempfehlung_zeitung.Name = "rowempfehlung_zeitung"
        Me.rowempfehlung_zeitung.Properties.Caption = "Zeitungsannonce"
        Me.rowempfehlung_zeitung.Properties.FieldName = "empfehlung_zeitung"
        Me.rowempfehlung_zeitung.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowempfehlung_flyer
        '
        Me.rowempfehlung_flyer.Name = "rowempfehlung_flyer"
        Me.rowempfehlung_flyer.Properties.Caption = "Flyer"
        Me.rowempfehlung_flyer.Properties.FieldName = "empfehlung_flyer"
        Me.rowempfehlung_flyer.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowempfehlung_telefonbuch
        '
        Me.rowempfehlung_telefonbuch.Name = "rowempfehlung_telefonbuch"
        Me.rowempfehlung_telefonbuch.Properties.Caption = "Telefonbuch"
        Me.rowempfehlung_telefonbuch.Properties.FieldName = "empfehlung_telefonbuch"
        Me.rowempfehlung_telefonbuch.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowempfehlung_lage
        '
        Me.rowempfehlung_lage.Name = "rowempfehlung_lage"
        Me.rowempfehlung_lage.Properties.Caption = "Lage"
        Me.rowempfehlung_lage.Properties.FieldName = "empfehlung_lage"
        Me.rowempfehlung_lage.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowempfehlung_schaufenster
        '
        Me.rowempfehlung_schaufenster.Name = "rowempfehlung_schaufenster"
        Me.rowempfehlung_schaufenster.Properties.Caption = "Schaufenster"
        Me.rowempfehlung_schaufenster.Properties.FieldName = "empfehlung_schaufenster"
        Me.rowempfehlung_schaufenster.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowempfehlung_anschreiben
        '
        Me.rowempfehlung_anschreiben.Name = "rowempfehlung_anschreiben"
        Me.rowempfehlung_anschreiben.Properties.Caption = "Anschreiben"
        Me.rowempfehlung_anschreiben.Properties.FieldName = "empfehlung_anschreiben"
        Me.rowempfehlung_anschreiben.Properties.RowEdit = Me.RepositoryYesNo
        '
        'rowempfehlung_internet
        '
        Me.rowempfehlung_internet.Height = 16
        Me.rowempfehlung_internet.Name = "rowempfehlung_internet"
        Me.rowempfehlung_internet.Properties.Caption = "Internet/Homepage"
        Me.rowempfehlung_internet.Properties.FieldName = "empfehlung_internet"
        Me.rowempfehlung_internet.Properties.RowEdit = Me.RepositoryYesNo
        '
        'MultiEditorRow1
        '
        Me.MultiEditorRow1.Name = "MultiEditorRow1"
        Me.MultiEditorRow1.PropertiesCollection.AddRange(New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties() {Me.MultiEditorRowProperties1, Me.MultiEditorRowProperties2})
        '
        'MultiEditorRow2
        '
        Me.MultiEditorRow2.Name = "MultiEditorRow2"
        Me.MultiEditorRow2.PropertiesCollection.AddRange(New DevExpress.XtraVerticalGrid.Rows.MultiEditorRowProperties() {Me.MultiEditorRowProperties3, Me.MultiEditorRowProperties4})
        '
        'HinweisFragebogen
        '
        Me.HinweisFragebogen.AutoSize = True
        Me.HinweisFragebogen.BackColor = System.Drawing.Color.Transparent
        Me.HinweisFragebogen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HinweisFragebogen.ForeColor = System.Drawing.Color.DarkGray
        Me.HinweisFragebogen.Location = New System.Drawing.Point(155, 72)
        Me.HinweisFragebogen.Name = "HinweisFragebogen"
        Me.HinweisFragebogen.Size = New System.Drawing.Size(484, 15)
        Me.HinweisFragebogen.TabIndex = 9
        Me.HinweisFragebogen.Text = "Zum Anlegen eines Neukundefragebogens bitte in die leere Fläche klicken"
        Me.HinweisFragebogen.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(718, 539)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "grenzstein2"
        Me.LabelControl2.Visible = False
        '
        'XtraTabPageFoto
        '
        Me.XtraTabPageFoto.AutoScroll = True
        Me.XtraTabPageFoto.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.XtraTabPageFoto.Controls.Add(Me.SplitContainerControl4)
        Me.XtraTabPageFoto.Name = "XtraTabPageFoto"
        Me.XtraTabPageFoto.Size = New System.Drawing.Size(1045, 494)
        Me.XtraTabPageFoto.Text = "Fotos"
        '
        'SplitContainerControl4
        '
        Me.SplitContainerControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl4.Horizontal = False
        Me.SplitContainerControl4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl4.Name = "SplitContainerControl4"
        '
        'SplitContainerControl4.Panel1
        '
        Me.SplitContainerControl4.Panel1.Controls.Add(Me.PanelControl15)
        Me.SplitContainerControl4.Panel1.Text = "Panel1"
        '
        'SplitContainerControl4.Panel2
        '
        Me.SplitContainerControl4.Panel2.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl4.Panel2.Text = "Panel2"
        Me.SplitContainerControl4.Size = New System.Drawing.Size(1028, 600)
        Me.SplitContainerControl4.SplitterPosition = 381
        Me.SplitContainerControl4.TabIndex = 4
        Me.SplitContainerControl4.Text = "SplitContainerControl4"
        '
        'PanelControl15
        '
        Me.PanelControl15.Controls.Add(Me.PhotoControl)
        Me.PanelControl15.Controls.Add(Me.PanelControl14)
        Me.PanelControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl15.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl15.Name = "PanelControl15"
        Me.PanelControl15.Size = New System.Drawing.Size(1028, 381)
        Me.PanelControl15.TabIndex = 2
        '
        'PhotoControl
        '
        Me.PhotoControl.Controls.Add(Me.CustomerPhotoTempl)
        Me.PhotoControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PhotoControl.Location = New System.Drawing.Point(2, 2)
        Me.PhotoControl.Name = "PhotoControl"
        Me.PhotoControl.Size = New System.Drawing.Size(910, 377)
        Me.PhotoControl.TabIndex = 0
        '
        'CustomerPhotoTempl
        '
        Me.CustomerPhotoTempl.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustomerPhotoTempl.Location = New System.Drawing.Point(0, 0)
        Me.CustomerPhotoTempl.MenuManager = Me.BarManager1
        Me.CustomerPhotoTempl.Name = "CustomerPhotoTempl"
        Me.CustomerPhotoTempl.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.CustomerPhotoTempl.Size = New System.Drawing.Size(153, 377)
        Me.CustomerPhotoTempl.TabIndex = 0
        Me.CustomerPhotoTempl.Visible = False
        '
        'PanelControl14
        '
        Me.PanelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl14.Controls.Add(Me.cmdNewPhoto)
        Me.PanelControl14.Controls.Add(Me.cmdDelPhoto)
        Me.PanelControl14.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl14.Location = New System.Drawing.Point(912, 2)
        Me.PanelControl14.Name = "PanelControl14"
        Me.PanelControl14.Size = New System.Drawing.Size(114, 377)
        Me.PanelControl14.TabIndex = 1
        '
        'cmdNewPhoto
        '
        Me.cmdNewPhoto.Image = CType(resources.GetObject("cmdNewPhoto.Image"), System.Drawing.Image)
        Me.cmdNewPhoto.Location = New System.Drawing.Point(5, 5)
        Me.cmdNewPhoto.Name = "cmdNewPhoto"
        Me.cmdNewPhoto.Size = New System.Drawing.Size(97, 40)
        Me.cmdNewPhoto.TabIndex = 1
        Me.cmdNewPhoto.Text = "Neues Foto"
        '
        'cmdDelPhoto
        '
        Me.cmdDelPhoto.Image = CType(resources.GetObject("cmdDelPhoto.Image"), System.Drawing.Image)
        Me.cmdDelPhoto.Location = New System.Drawing.Point(5, 51)
        Me.cmdDelPhoto.Name = "cmdDelPhoto"
        Me.cmdDelPhoto.Size = New System.Drawing.Size(97, 40)
        Me.cmdDelPhoto.TabIndex = 1
        Me.cmdDelPhoto.Text = "Foto Löschen"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelPhotoData)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1028, 214)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Informationen zum Foto"
        '
        'PanelPhotoData
        '
        Me.PanelPhotoData.Controls.Add(Me.dbPhotoDate)
        Me.PanelPhotoData.Controls.Add(Me.dbPhotoRemark)
        Me.PanelPhotoData.Controls.Add(Me.LabelControl36)
        Me.PanelPhotoData.Controls.Add(Me.LabelControl4)
        Me.PanelPhotoData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPhotoData.Location = New System.Drawing.Point(2, 22)
        Me.PanelPhotoData.Name = "PanelPhotoData"
        Me.PanelPhotoData.Size = New System.Drawing.Size(1024, 190)
        Me.PanelPhotoData.TabIndex = 3
        '
        'dbPhotoDate
        '
        Me.dbPhotoDate.EditValue = New Date(2012, 9, 15, 17, 5, 16, 389)
        Me.dbPhotoDate.Location = New System.Drawing.Point(83, 15)
        Me.dbPhotoDate.MenuManager = Me.BarManager1
        Me.dbPhotoDate.Name = "dbPhotoDate"
        Me.dbPhotoDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbPhotoDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbPhotoDate.Size = New System.Drawing.Size(142, 20)
        Me.dbPhotoDate.TabIndex = 2
        '
        'dbPhotoRemark
        '
        Me.dbPhotoRemark.Location = New System.Drawing.Point(83, 38)
        Me.dbPhotoRemark.MenuManager = Me.BarManager1
        Me.dbPhotoRemark.Name = "dbPhotoRemark"
        Me.dbPhotoRemark.Size = New System.Drawing.Size(511, 102)
        Me.dbPhotoRemark.TabIndex = 1
        '
        'LabelControl36
        '
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl36.Location = New System.Drawing.Point(13, 36)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(53, 17)
        Me.LabelControl36.TabIndex = 0
        Me.LabelControl36.Text = "Bemerkung"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(13, 15)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(53, 17)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Datum"
        '
        'XtraTabPageContact
        '
        Me.XtraTabPageContact.AutoScroll = True
        Me.XtraTabPageContact.AutoScrollMinSize = New System.Drawing.Size(800, 560)
        Me.XtraTabPageContact.Controls.Add(Me.SplitContainerControl6)
        Me.XtraTabPageContact.Name = "XtraTabPageContact"
        Me.XtraTabPageContact.Size = New System.Drawing.Size(1045, 494)
        Me.XtraTabPageContact.Text = "Kontakt"
        '
        'SplitContainerControl6
        '
        Me.SplitContainerControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl6.Horizontal = False
        Me.SplitContainerControl6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl6.Name = "SplitContainerControl6"
        '
        'SplitContainerControl6.Panel1
        '
        Me.SplitContainerControl6.Panel1.Controls.Add(Me.GroupControl16)
        Me.SplitContainerControl6.Panel1.Text = "Panel1"
        '
        'SplitContainerControl6.Panel2
        '
        Me.SplitContainerControl6.Panel2.Controls.Add(Me.GroupControl17)
        Me.SplitContainerControl6.Panel2.Text = "Panel2"
        Me.SplitContainerControl6.Size = New System.Drawing.Size(1028, 560)
        Me.SplitContainerControl6.SplitterPosition = 279
        Me.SplitContainerControl6.TabIndex = 7
        Me.SplitContainerControl6.Text = "SplitContainerControl6"
        '
        'GroupControl16
        '
        Me.GroupControl16.Controls.Add(Me.PanelControl5)
        Me.GroupControl16.Controls.Add(Me.contactButtonPanel)
        Me.GroupControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl16.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(1028, 279)
        Me.GroupControl16.TabIndex = 6
        Me.GroupControl16.Text = "Übersicht Kontake ( Brief / Email )"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.contactListGrid)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(2, 22)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(935, 255)
        Me.PanelControl5.TabIndex = 6
        '
        'contactListGrid
        '
        Me.contactListGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contactListGrid.Location = New System.Drawing.Point(2, 2)
        Me.contactListGrid.MainView = Me.contactListGridView
        Me.contactListGrid.MenuManager = Me.BarManager1
        Me.contactListGrid.Name = "contactListGrid"
        Me.contactListGrid.Size = New System.Drawing.Size(931, 251)
        Me.contactListGrid.TabIndex = 2
        Me.contactListGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.contactListGridView})
        '
        'contactListGridView
        '
        Me.contactListGridView.GridControl = Me.contactListGrid
        Me.contactListGridView.Name = "contactListGridView"
        Me.contactListGridView.OptionsBehavior.Editable = False
        Me.contactListGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.contactListGridView.OptionsView.ShowDetailButtons = False
        Me.contactListGridView.OptionsView.ShowGroupPanel = False
        '
        'contactButtonPanel
        '
        Me.contactButtonPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.contactButtonPanel.Appearance.Options.UseBackColor = True
        Me.contactButtonPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.contactButtonPanel.Controls.Add(Me.cmdSendReplay)
        Me.contactButtonPanel.Controls.Add(Me.SimpleButton3)
        Me.contactButtonPanel.Controls.Add(Me.cmdEditContact)
        Me.contactButtonPanel.Controls.Add(Me.cmdDelContact)
        Me.contactButtonPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.contactButtonPanel.Location = New System.Drawing.Point(937, 22)
        Me.contactButtonPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.contactButtonPanel.LookAndFeel.UseWindowsXPTheme = True
        Me.contactButtonPanel.Name = "contactButtonPanel"
        Me.contactButtonPanel.Size = New System.Drawing.Size(89, 255)
        Me.contactButtonPanel.TabIndex = 5
        '
        'cmdSendReplay
        '
        Me.cmdSendReplay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSendReplay.Image = CType(resources.GetObject("cmdSendReplay.Image"), System.Drawing.Image)
        Me.cmdSendReplay.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSendReplay.Location = New System.Drawing.Point(8, 51)
        Me.cmdSendReplay.Name = "cmdSendReplay"
        Me.cmdSendReplay.Size = New System.Drawing.Size(75, 47)
        Me.cmdSendReplay.TabIndex = 3
        Me.cmdSendReplay.Text = "wdh. senden"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton3.Image = CType(resources.GetObject("SimpleButton3.Image"), System.Drawing.Image)
        Me.SimpleButton3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton3.Location = New System.Drawing.Point(8, 5)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(75, 47)
        Me.SimpleButton3.TabIndex = 3
        Me.SimpleButton3.Text = "Kontakt neu"
        Me.SimpleButton3.Visible = False
        '
        'cmdEditContact
        '
        Me.cmdEditContact.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEditContact.Image = CType(resources.GetObject("cmdEditContact.Image"), System.Drawing.Image)
        Me.cmdEditContact.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdEditContact.Location = New System.Drawing.Point(8, 97)
        Me.cmdEditContact.Name = "cmdEditContact"
        Me.cmdEditContact.Size = New System.Drawing.Size(75, 47)
        Me.cmdEditContact.TabIndex = 3
        Me.cmdEditContact.Text = "Bearbeiten"
        '
        'cmdDelContact
        '
        Me.cmdDelContact.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelContact.Image = CType(resources.GetObject("cmdDelContact.Image"), System.Drawing.Image)
        Me.cmdDelContact.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdDelContact.Location = New System.Drawing.Point(8, 205)
        Me.cmdDelContact.Name = "cmdDelContact"
        Me.cmdDelContact.Size = New System.Drawing.Size(75, 47)
        Me.cmdDelContact.TabIndex = 3
        Me.cmdDelContact.Text = "Entfernen"
        '
        'GroupControl17
        '
        Me.GroupControl17.Controls.Add(Me.LayoutControl2)
        Me.GroupControl17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl17.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Size = New System.Drawing.Size(1028, 276)
        Me.GroupControl17.TabIndex = 5
        Me.GroupControl17.Text = "Details zum ausgewählten Kontakt"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.KontaktTextBox)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(2, 22)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(1024, 252)
        Me.LayoutControl2.TabIndex = 4
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'KontaktTextBox
        '
        Me.KontaktTextBox.Location = New System.Drawing.Point(12, 28)
        Me.KontaktTextBox.Name = "KontaktTextBox"
        Me.KontaktTextBox.Size = New System.Drawing.Size(1000, 212)
        Me.KontaktTextBox.StyleController = Me.LayoutControl2
        Me.KontaktTextBox.TabIndex = 4
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1024, 252)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.KontaktTextBox
        Me.LayoutControlItem4.CustomizationFormText = "Inhalt"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1004, 232)
        Me.LayoutControlItem4.Text = "Inhalt"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(28, 13)
        '
        'PanelControl7
        '
        Me.PanelControl7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.PanelControl7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.PanelControl7.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl7.Appearance.Options.UseBackColor = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.changeDS)
        Me.PanelControl7.Controls.Add(Me.Label17)
        Me.PanelControl7.Controls.Add(Me.strRegister)
        Me.PanelControl7.Controls.Add(Me.strNachnameGross)
        Me.PanelControl7.Controls.Add(Me.strRegisterbuchstabe)
        Me.PanelControl7.Controls.Add(Me.strVornameGross)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl7.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1051, 59)
        Me.PanelControl7.TabIndex = 37
        '
        'changeDS
        '
        Me.changeDS.AutoSize = True
        Me.changeDS.BackColor = System.Drawing.Color.Transparent
        Me.changeDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changeDS.Location = New System.Drawing.Point(90, 28)
        Me.changeDS.Name = "changeDS"
        Me.changeDS.Size = New System.Drawing.Size(15, 20)
        Me.changeDS.TabIndex = 34
        Me.changeDS.Text = "*"
        Me.changeDS.Visible = False
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(905, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(139, 25)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Kundenkartei"
        '
        'strRegister
        '
        Me.strRegister.AcceptsReturn = True
        Me.strRegister.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.strRegister.Location = New System.Drawing.Point(13, 13)
        Me.strRegister.Name = "strRegister"
        Me.strRegister.Size = New System.Drawing.Size(40, 44)
        Me.strRegister.TabIndex = 4
        Me.strRegister.Visible = False
        '
        'strNachnameGross
        '
        Me.strNachnameGross.AutoSize = True
        Me.strNachnameGross.BackColor = System.Drawing.Color.Transparent
        Me.strNachnameGross.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold)
        Me.strNachnameGross.Location = New System.Drawing.Point(108, 25)
        Me.strNachnameGross.Name = "strNachnameGross"
        Me.strNachnameGross.Size = New System.Drawing.Size(89, 25)
        Me.strNachnameGross.TabIndex = 0
        Me.strNachnameGross.Text = "Label15"
        '
        'strRegisterbuchstabe
        '
        Me.strRegisterbuchstabe.AutoSize = True
        Me.strRegisterbuchstabe.BackColor = System.Drawing.Color.Transparent
        Me.strRegisterbuchstabe.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold)
        Me.strRegisterbuchstabe.ForeColor = System.Drawing.Color.Gray
        Me.strRegisterbuchstabe.Location = New System.Drawing.Point(11, 13)
        Me.strRegisterbuchstabe.Name = "strRegisterbuchstabe"
        Me.strRegisterbuchstabe.Size = New System.Drawing.Size(40, 37)
        Me.strRegisterbuchstabe.TabIndex = 3
        Me.strRegisterbuchstabe.Text = "A"
        '
        'strVornameGross
        '
        Me.strVornameGross.AutoSize = True
        Me.strVornameGross.BackColor = System.Drawing.Color.Transparent
        Me.strVornameGross.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.strVornameGross.Location = New System.Drawing.Point(110, 12)
        Me.strVornameGross.Name = "strVornameGross"
        Me.strVornameGross.Size = New System.Drawing.Size(45, 13)
        Me.strVornameGross.TabIndex = 1
        Me.strVornameGross.Text = "Label16"
        '
        'KundeBindingSource
        '
        Me.KundeBindingSource.DataMember = "kunde"
        Me.KundeBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'KontaktartluBindingSource
        '
        Me.KontaktartluBindingSource.DataMember = "kontaktart_lu"
        Me.KontaktartluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'KundeTableAdapter
        '
        Me.KundeTableAdapter.ClearBeforeFill = True
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'KontakteTableAdapter
        '
        Me.KontakteTableAdapter.ClearBeforeFill = True
        '
        'RibbonControlCustomer
        '
        Me.RibbonControlCustomer.ApplicationButtonText = Nothing
        Me.RibbonControlCustomer.ExpandCollapseItem.Id = 0
        Me.RibbonControlCustomer.ExpandCollapseItem.Name = ""
        Me.RibbonControlCustomer.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControlCustomer.ExpandCollapseItem, Me.RBarSave, Me.RBarNewCustomer, Me.RBarRemoveCustomer, Me.RBarClose, Me.RBarLetterWord, Me.RBarEmail, Me.RBarButtonListOn, Me.RBarFilterOn, Me.RBarFilterText, Me.RBarCListVisibility, Me.RBarButtonListOff, Me.RBarFilterOff, Me.RBarSerialSubMenu, Me.RBarSerialWord, Me.RBarSerialEmail, Me.RBarImport, Me.RBarExport, Me.RBarPrintCustomer, Me.RBarFilterMonth, Me.RBarSortierung, Me.RBarFlexCombo, Me.RBarFilterTyp, Me.BarStaticItem7, Me.BarStaticItem8, Me.BarSubItem1, Me.BarCheckItem1, Me.BarStaticItem9, Me.RBarSetMarked, Me.BarCheckItem3, Me.BarStaticItem10, Me.BarStaticItem11, Me.BarStaticItem12, Me.BarStaticItem13, Me.RBarAction1Set, Me.RBarAction2Set, Me.RBarAction3Set, Me.RBarUnsetMarked, Me.RBarSet_Marked, Me.RBarImExport, Me.RBarFreeFilterCombo, Me.RBarSerialRTF, Me.RBarLetterRTF, Me.RBarDeleteAllCustomers})
        Me.RibbonControlCustomer.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControlCustomer.MaxItemId = 73
        Me.RibbonControlCustomer.Name = "RibbonControlCustomer"
        Me.RibbonControlCustomer.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageCustomer})
        Me.RibbonControlCustomer.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit4, Me.RepositoryItemComboBox4, Me.RepositoryItemTextEdit1, Me.RepositoryItemComboBox5, Me.RepositoryItemLookUpEdit5, Me.RepositoryRBarFilterStylist, Me.RepositoryItemComboBox6, Me.RepositoryItemComboBox7, Me.RepositoryItemComboBox8, Me.RepositoryItemDateEdit2, Me.RepositoryItemMonth1, Me.RepositoryItemComboBox9, Me.RepositorySort, Me.RepositoryItemImageComboBox2, Me.RepositoryItemFreeFilter})
        Me.RibbonControlCustomer.SelectedPage = Me.RibbonPageCustomer
        Me.RibbonControlCustomer.Size = New System.Drawing.Size(1261, 146)
        '
        'RBarSave
        '
        Me.RBarSave.Caption = "Speichern"
        Me.RBarSave.Id = 0
        Me.RBarSave.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S))
        Me.RBarSave.LargeGlyph = CType(resources.GetObject("RBarSave.LargeGlyph"), System.Drawing.Image)
        Me.RBarSave.Name = "RBarSave"
    End Sub

End Class
