Partial Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiKundenverwaltungNeu))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.CreditPanel.Appearance.Options.UseBackColor = True
        Me.CreditPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.CreditPanel.Controls.Add(Me.dbCredit)
        Me.CreditPanel.Controls.Add(Me.LabelControl32)
        Me.CreditPanel.Location = New System.Drawing.Point(319, 53)
        Me.CreditPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CreditPanel.LookAndFeel.UseWindowsXPTheme = True
        Me.CreditPanel.Name = "CreditPanel"
        Me.CreditPanel.Size = New System.Drawing.Size(201, 36)
        Me.CreditPanel.TabIndex = 73
        '
        'dbCredit
        '
        Me.dbCredit.Enabled = False
        Me.dbCredit.Location = New System.Drawing.Point(61, 8)
        Me.dbCredit.Name = "dbCredit"
        Me.dbCredit.Properties.Appearance.Options.UseTextOptions = True
        Me.dbCredit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbCredit.Properties.Mask.EditMask = "c2"
        Me.dbCredit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.dbCredit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbCredit.Size = New System.Drawing.Size(120, 20)
        Me.dbCredit.TabIndex = 59
        Me.dbCredit.Tag = "credit"
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(13, 13)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl32.TabIndex = 58
        Me.LabelControl32.Text = "Kredit"
        '
        'dbLadengeschaeft
        '
        Me.dbLadengeschaeft.Location = New System.Drawing.Point(319, 27)
        Me.dbLadengeschaeft.Name = "dbLadengeschaeft"
        Me.dbLadengeschaeft.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbLadengeschaeft.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbLadengeschaeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbLadengeschaeft.Size = New System.Drawing.Size(201, 20)
        Me.dbLadengeschaeft.TabIndex = 4
        Me.dbLadengeschaeft.Tag = "ladengeschaeft"
        Me.dbLadengeschaeft.Visible = False
        '
        'dbMitarbeiter
        '
        Me.dbMitarbeiter.Location = New System.Drawing.Point(138, 27)
        Me.dbMitarbeiter.Name = "dbMitarbeiter"
        Me.dbMitarbeiter.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbMitarbeiter.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbMitarbeiter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbMitarbeiter.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 14, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("kuerzel", "kuerzel", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dbMitarbeiter.Properties.DataSource = Me.Mitarbeiter_LU_BindingSource
        Me.dbMitarbeiter.Properties.DisplayMember = "kuerzel"
        Me.dbMitarbeiter.Properties.NullText = "[Auswahl]"
        Me.dbMitarbeiter.Properties.ShowFooter = False
        Me.dbMitarbeiter.Properties.ShowHeader = False
        Me.dbMitarbeiter.Properties.ShowLines = False
        Me.dbMitarbeiter.Properties.ValueMember = "id"
        Me.dbMitarbeiter.Size = New System.Drawing.Size(133, 20)
        Me.dbMitarbeiter.TabIndex = 0
        Me.dbMitarbeiter.Tag = "mitarbeiter"
        '
        'Mitarbeiter_LU_BindingSource
        '
        Me.Mitarbeiter_LU_BindingSource.AllowNew = False
        Me.Mitarbeiter_LU_BindingSource.DataMember = "mitarbeiter"
        Me.Mitarbeiter_LU_BindingSource.DataSource = Me.sms_pro_employeeDataSet
        '
        'sms_pro_employeeDataSet
        '
        Me.sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.sms_pro_employeeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(286, 31)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl25.TabIndex = 72
        Me.LabelControl25.Text = "Filiale"
        Me.LabelControl25.Visible = False
        '
        'dbActive
        '
        Me.dbActive.Location = New System.Drawing.Point(18, 77)
        Me.dbActive.Name = "dbActive"
        Me.dbActive.Properties.Caption = "aktiver Kunde"
        Me.dbActive.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbActive.Size = New System.Drawing.Size(134, 19)
        Me.dbActive.TabIndex = 3
        Me.dbActive.Tag = "aktiv"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(21, 29)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(114, 13)
        Me.LabelControl24.TabIndex = 72
        Me.LabelControl24.Text = "Mitarbeiter (Kunde von)"
        '
        'dbStammkunde
        '
        Me.dbStammkunde.Location = New System.Drawing.Point(18, 53)
        Me.dbStammkunde.Name = "dbStammkunde"
        Me.dbStammkunde.Properties.Appearance.Options.UseTextOptions = True
        Me.dbStammkunde.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.dbStammkunde.Properties.Caption = "Stammkunde"
        Me.dbStammkunde.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbStammkunde.Size = New System.Drawing.Size(134, 19)
        Me.dbStammkunde.TabIndex = 1
        Me.dbStammkunde.Tag = "stammkunde"
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.Red
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.Controls.Add(Me.dbLabelDsgvoDoc)
        Me.GroupControl5.Controls.Add(Me.Panel2)
        Me.GroupControl5.Controls.Add(Me.DSGVOPanel)
        Me.GroupControl5.Controls.Add(Me.dbAnrede)
        Me.GroupControl5.Controls.Add(Me.LabelControl15)
        Me.GroupControl5.Controls.Add(Me.IdKunde)
        Me.GroupControl5.Controls.Add(Me.LabelControl8)
        Me.GroupControl5.Controls.Add(Me.LabelControl20)
        Me.GroupControl5.Controls.Add(Me.Bild)
        Me.GroupControl5.Controls.Add(Me.LabelControl19)
        Me.GroupControl5.Controls.Add(Me.IdKundeBarCode)
        Me.GroupControl5.Controls.Add(Me.dbGeschlecht)
        Me.GroupControl5.Controls.Add(Me.dbMailinglist)
        Me.GroupControl5.Controls.Add(Me.LabelControl23)
        Me.GroupControl5.Controls.Add(Me.LabelControl22)
        Me.GroupControl5.Controls.Add(Me.dbVorname)
        Me.GroupControl5.Controls.Add(Me.LabelControl21)
        Me.GroupControl5.Controls.Add(Me.dbNachname)
        Me.GroupControl5.Controls.Add(Me.LabelControl18)
        Me.GroupControl5.Controls.Add(Me.dbStrasse)
        Me.GroupControl5.Controls.Add(Me.LabelControl17)
        Me.GroupControl5.Controls.Add(Me.dbPlz)
        Me.GroupControl5.Controls.Add(Me.LabelControl16)
        Me.GroupControl5.Controls.Add(Me.dbOrt)
        Me.GroupControl5.Controls.Add(Me.LabelControl14)
        Me.GroupControl5.Controls.Add(Me.dbTelefon)
        Me.GroupControl5.Controls.Add(Me.LabelControl5)
        Me.GroupControl5.Controls.Add(Me.dbTelefon_office)
        Me.GroupControl5.Controls.Add(Me.LabelControl1)
        Me.GroupControl5.Controls.Add(Me.dbIban)
        Me.GroupControl5.Controls.Add(Me.dbMobil)
        Me.GroupControl5.Controls.Add(Me.dbEmail)
        Me.GroupControl5.Controls.Add(Me.dbGeburtstag)
        Me.GroupControl5.Controls.Add(Me.dbBriefanrede)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl5.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(1028, 285)
        Me.GroupControl5.TabIndex = 0
        Me.GroupControl5.Text = "Adressdaten"
        '
        'dbLabelDsgvoDoc
        '
        Me.dbLabelDsgvoDoc.Location = New System.Drawing.Point(544, 262)
        Me.dbLabelDsgvoDoc.Name = "dbLabelDsgvoDoc"
        Me.dbLabelDsgvoDoc.Size = New System.Drawing.Size(0, 13)
        Me.dbLabelDsgvoDoc.TabIndex = 76
        Me.dbLabelDsgvoDoc.Tag = "dsgvoDoc"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.cmdOpenDsgvoDoc)
        Me.Panel2.Controls.Add(Me.cmdDeleteDsgvoDoc)
        Me.Panel2.Controls.Add(Me.cmdAttachDsgvoDoc)
        Me.Panel2.Location = New System.Drawing.Point(456, 258)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(73, 22)
        Me.Panel2.TabIndex = 75
        '
        'cmdOpenDsgvoDoc
        '
        Me.cmdOpenDsgvoDoc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOpenDsgvoDoc.Appearance.Options.UseBackColor = True
        Me.cmdOpenDsgvoDoc.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOpenDsgvoDoc.Image = My.Resources.Resources.fileopen
        Me.cmdOpenDsgvoDoc.Location = New System.Drawing.Point(51, 0)
        Me.cmdOpenDsgvoDoc.Name = "cmdOpenDsgvoDoc"
        Me.cmdOpenDsgvoDoc.Size = New System.Drawing.Size(22, 22)
        ToolTipTitleItem1.Text = "Öffnen"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Einverständniserklärung öffnen"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdOpenDsgvoDoc.SuperTip = SuperToolTip1
        Me.cmdOpenDsgvoDoc.TabIndex = 18
        '
        'cmdDeleteDsgvoDoc
        '
        Me.cmdDeleteDsgvoDoc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdDeleteDsgvoDoc.Appearance.Options.UseBackColor = True
        Me.cmdDeleteDsgvoDoc.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdDeleteDsgvoDoc.Image = My.Resources.Resources.eraser
        Me.cmdDeleteDsgvoDoc.Location = New System.Drawing.Point(26, 0)
        Me.cmdDeleteDsgvoDoc.Name = "cmdDeleteDsgvoDoc"
        Me.cmdDeleteDsgvoDoc.Size = New System.Drawing.Size(22, 22)
        ToolTipTitleItem2.Text = "Löschen"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Entfernen der Einverständniserklärung"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdDeleteDsgvoDoc.SuperTip = SuperToolTip2
        Me.cmdDeleteDsgvoDoc.TabIndex = 17
        '
        'cmdAttachDsgvoDoc
        '
        Me.cmdAttachDsgvoDoc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdAttachDsgvoDoc.Appearance.Options.UseBackColor = True
        Me.cmdAttachDsgvoDoc.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdAttachDsgvoDoc.Image = My.Resources.Resources.attach
        Me.cmdAttachDsgvoDoc.Location = New System.Drawing.Point(0, 0)
        Me.cmdAttachDsgvoDoc.Name = "cmdAttachDsgvoDoc"
        Me.cmdAttachDsgvoDoc.Size = New System.Drawing.Size(22, 22)
        ToolTipTitleItem3.Text = "Anhängen Erklärung"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Anhängen der unterschriebenen Einverständniserklärung als PDF oder Bild"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmdAttachDsgvoDoc.SuperTip = SuperToolTip3
        Me.cmdAttachDsgvoDoc.TabIndex = 16
        '
        'DSGVOPanel
        '
        Me.DSGVOPanel.BackColor = System.Drawing.Color.Transparent
        Me.DSGVOPanel.Controls.Add(Me.dbDsgvo)
        Me.DSGVOPanel.Location = New System.Drawing.Point(351, 255)
        Me.DSGVOPanel.Name = "DSGVOPanel"
        Me.DSGVOPanel.Size = New System.Drawing.Size(99, 27)
        Me.DSGVOPanel.TabIndex = 74
        '
        'dbDsgvo
        '
        Me.dbDsgvo.Location = New System.Drawing.Point(3, 3)
        Me.dbDsgvo.Name = "dbDsgvo"
        Me.dbDsgvo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dbDsgvo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbDsgvo.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.dbDsgvo.Properties.Appearance.Options.UseBackColor = True
        Me.dbDsgvo.Properties.Appearance.Options.UseFont = True
        Me.dbDsgvo.Properties.Appearance.Options.UseForeColor = True
        Me.dbDsgvo.Properties.Caption = "DSGVO"
        Me.dbDsgvo.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbDsgvo.Size = New System.Drawing.Size(86, 19)
        ToolTipTitleItem4.Text = "Achtung DSGVO unbedingt unterschreiben lassen"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem7.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dbDsgvo.SuperTip = SuperToolTip4
        Me.dbDsgvo.TabIndex = 15
        Me.dbDsgvo.Tag = "dsgvo"
        '
        'dbAnrede
        '
        Me.dbAnrede.Location = New System.Drawing.Point(96, 83)
        Me.dbAnrede.Name = "dbAnrede"
        Me.dbAnrede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbAnrede.Properties.Items.AddRange(New Object() {"Frau", "Herr", "Familie", "Herr Doktor", "Herr Professor", "Herr Direktor", "Frau Doktor", "Frau Professor", "Frau Direktor"})
        Me.dbAnrede.Size = New System.Drawing.Size(100, 20)
        Me.dbAnrede.TabIndex = 73
        Me.dbAnrede.Tag = "anrede"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(232, 111)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl15.TabIndex = 72
        Me.LabelControl15.Text = "Nachname"
        '
        'IdKunde
        '
        Me.IdKunde.Enabled = False
        Me.IdKunde.Location = New System.Drawing.Point(96, 31)
        Me.IdKunde.Name = "IdKunde"
        Me.IdKunde.Size = New System.Drawing.Size(100, 20)
        Me.IdKunde.TabIndex = 0
        Me.IdKunde.Tag = "id"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(24, 262)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl8.TabIndex = 72
        Me.LabelControl8.Text = "IBAN"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(24, 236)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl20.TabIndex = 72
        Me.LabelControl20.Text = "Mobil"
        '
        'Bild
        '
        Me.Bild.BackColor = System.Drawing.Color.Transparent
        Me.Bild.InitialImage = Nothing
        Me.Bild.Location = New System.Drawing.Point(217, 46)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(32, 31)
        Me.Bild.TabIndex = 60
        Me.Bild.TabStop = False
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(24, 211)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl19.TabIndex = 72
        Me.LabelControl19.Text = "Fon gesch."
        '
        'IdKundeBarCode
        '
        Me.IdKundeBarCode.AutoSize = True
        Me.IdKundeBarCode.BackColor = System.Drawing.Color.Transparent
        Me.IdKundeBarCode.Font = New System.Drawing.Font("Code 128", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.IdKundeBarCode.Location = New System.Drawing.Point(304, 45)
        Me.IdKundeBarCode.Name = "IdKundeBarCode"
        Me.IdKundeBarCode.Size = New System.Drawing.Size(94, 39)
        Me.IdKundeBarCode.TabIndex = 62
        Me.IdKundeBarCode.Text = "K000001"
        Me.IdKundeBarCode.Visible = False
        '
        'dbGeschlecht
        '
        Me.dbGeschlecht.Location = New System.Drawing.Point(97, 57)
        Me.dbGeschlecht.Name = "dbGeschlecht"
        Me.dbGeschlecht.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbGeschlecht.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbGeschlecht.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbGeschlecht.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "beschreibung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dbGeschlecht.Properties.DataSource = Me.GeschlechtluBindingSource
        Me.dbGeschlecht.Properties.DisplayMember = "beschreibung"
        Me.dbGeschlecht.Properties.NullText = "[Auswahl]"
        Me.dbGeschlecht.Properties.ShowFooter = False
        Me.dbGeschlecht.Properties.ShowHeader = False
        Me.dbGeschlecht.Properties.ShowLines = False
        Me.dbGeschlecht.Properties.ValueMember = "id"
        Me.dbGeschlecht.Size = New System.Drawing.Size(99, 20)
        Me.dbGeschlecht.TabIndex = 1
        Me.dbGeschlecht.Tag = "geschlecht"
        '
        'GeschlechtluBindingSource
        '
        Me.GeschlechtluBindingSource.DataMember = "geschlecht_lu"
        Me.GeschlechtluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'dbMailinglist
        '
        Me.dbMailinglist.Location = New System.Drawing.Point(654, 184)
        Me.dbMailinglist.Name = "dbMailinglist"
        Me.dbMailinglist.Properties.Caption = "Mailingliste"
        Me.dbMailinglist.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbMailinglist.Size = New System.Drawing.Size(93, 19)
        Me.dbMailinglist.TabIndex = 12
        Me.dbMailinglist.Tag = "mailinglist"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(356, 236)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl23.TabIndex = 72
        Me.LabelControl23.Text = "Briefanrede"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(356, 211)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl22.TabIndex = 72
        Me.LabelControl22.Text = "Geburtstag"
        '
        'dbVorname
        '
        Me.dbVorname.Location = New System.Drawing.Point(96, 107)
        Me.dbVorname.Name = "dbVorname"
        Me.dbVorname.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbVorname.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbVorname.Properties.MaxLength = 50
        Me.dbVorname.Size = New System.Drawing.Size(100, 20)
        Me.dbVorname.TabIndex = 3
        Me.dbVorname.Tag = "vorname"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(356, 187)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl21.TabIndex = 72
        Me.LabelControl21.Text = "E-Mail"
        '
        'dbNachname
        '
        Me.dbNachname.Location = New System.Drawing.Point(288, 107)
        Me.dbNachname.Name = "dbNachname"
        Me.dbNachname.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbNachname.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbNachname.Properties.MaxLength = 50
        Me.dbNachname.Size = New System.Drawing.Size(139, 20)
        Me.dbNachname.TabIndex = 4
        Me.dbNachname.Tag = "nachname"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(24, 186)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl18.TabIndex = 72
        Me.LabelControl18.Text = "Fon privat"
        '
        'dbStrasse
        '
        Me.dbStrasse.Location = New System.Drawing.Point(96, 131)
        Me.dbStrasse.Name = "dbStrasse"
        Me.dbStrasse.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbStrasse.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbStrasse.Properties.MaxLength = 50
        Me.dbStrasse.Size = New System.Drawing.Size(186, 20)
        Me.dbStrasse.TabIndex = 5
        Me.dbStrasse.Tag = "strasse"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(24, 159)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl17.TabIndex = 72
        Me.LabelControl17.Text = "PLZ / Ort"
        '
        'dbPlz
        '
        Me.dbPlz.Location = New System.Drawing.Point(96, 157)
        Me.dbPlz.Name = "dbPlz"
        Me.dbPlz.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbPlz.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbPlz.Properties.MaxLength = 8
        Me.dbPlz.Size = New System.Drawing.Size(66, 20)
        Me.dbPlz.TabIndex = 6
        Me.dbPlz.Tag = "plz"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(24, 135)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl16.TabIndex = 72
        Me.LabelControl16.Text = "Straße"
        '
        'dbOrt
        '
        Me.dbOrt.Location = New System.Drawing.Point(168, 157)
        Me.dbOrt.Name = "dbOrt"
        Me.dbOrt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbOrt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbOrt.Properties.MaxLength = 50
        Me.dbOrt.Size = New System.Drawing.Size(259, 20)
        Me.dbOrt.TabIndex = 7
        Me.dbOrt.Tag = "ort"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(24, 110)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl14.TabIndex = 72
        Me.LabelControl14.Text = "Vorname"
        '
        'dbTelefon
        '
        Me.dbTelefon.Location = New System.Drawing.Point(96, 182)
        Me.dbTelefon.Name = "dbTelefon"
        Me.dbTelefon.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbTelefon.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbTelefon.Properties.MaxLength = 50
        Me.dbTelefon.Size = New System.Drawing.Size(137, 20)
        Me.dbTelefon.TabIndex = 8
        Me.dbTelefon.Tag = "telefon"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(24, 85)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl5.TabIndex = 72
        Me.LabelControl5.Text = "Anrede"
        '
        'dbTelefon_office
        '
        Me.dbTelefon_office.Location = New System.Drawing.Point(96, 207)
        Me.dbTelefon_office.Name = "dbTelefon_office"
        Me.dbTelefon_office.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbTelefon_office.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbTelefon_office.Properties.MaxLength = 50
        Me.dbTelefon_office.Size = New System.Drawing.Size(137, 20)
        Me.dbTelefon_office.TabIndex = 9
        Me.dbTelefon_office.Tag = "telefon_office"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(24, 34)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl1.TabIndex = 72
        Me.LabelControl1.Text = "Kundennr."
        '
        'dbIban
        '
        Me.dbIban.Location = New System.Drawing.Point(96, 259)
        Me.dbIban.Name = "dbIban"
        Me.dbIban.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbIban.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbIban.Properties.MaxLength = 50
        Me.dbIban.Size = New System.Drawing.Size(227, 20)
        Me.dbIban.TabIndex = 10
        Me.dbIban.Tag = "bankAccount"
        '
        'dbMobil
        '
        Me.dbMobil.Location = New System.Drawing.Point(96, 233)
        Me.dbMobil.Name = "dbMobil"
        Me.dbMobil.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbMobil.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbMobil.Properties.MaxLength = 50
        Me.dbMobil.Size = New System.Drawing.Size(136, 20)
        Me.dbMobil.TabIndex = 10
        Me.dbMobil.Tag = "mobil"
        '
        'dbEmail
        '
        Me.dbEmail.Location = New System.Drawing.Point(425, 182)
        Me.dbEmail.Name = "dbEmail"
        Me.dbEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbEmail.Properties.Mask.EditMask = ".+@.+\..+"
        Me.dbEmail.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.dbEmail.Properties.MaxLength = 50
        Me.dbEmail.Size = New System.Drawing.Size(200, 20)
        Me.dbEmail.TabIndex = 11
        Me.dbEmail.Tag = "email"
        '
        'dbGeburtstag
        '
        Me.dbGeburtstag.Location = New System.Drawing.Point(425, 207)
        Me.dbGeburtstag.Name = "dbGeburtstag"
        Me.dbGeburtstag.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbGeburtstag.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbGeburtstag.Properties.MaxLength = 50
        Me.dbGeburtstag.Size = New System.Drawing.Size(200, 20)
        Me.dbGeburtstag.TabIndex = 13
        Me.dbGeburtstag.Tag = "geburtstag"
        '
        'dbBriefanrede
        '
        Me.dbBriefanrede.Location = New System.Drawing.Point(425, 233)
        Me.dbBriefanrede.MenuManager = Me.BarManager1
        Me.dbBriefanrede.Name = "dbBriefanrede"
        Me.dbBriefanrede.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbBriefanrede.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBriefanrede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbBriefanrede.Properties.MaxLength = 50
        Me.dbBriefanrede.Size = New System.Drawing.Size(331, 20)
        Me.dbBriefanrede.TabIndex = 14
        Me.dbBriefanrede.TabStop = False
        Me.dbBriefanrede.Tag = "briefanrede"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarStaticItem1, Me.BarStaticItem2, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarStaticItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarStaticItem4, Me.BarStaticItem5, Me.BarStaticItem6, Me.BarButtonItem6, Me.BarButtonItem7})
        Me.BarManager1.MaxItemId = 26
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemComboBox1, Me.SuchstringTextEdit, Me.RepositoryItemCheckEdit1, Me.RepositoryItemDateEdit1, Me.RepositoryItemComboBox2, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemComboBox3})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1261, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 725)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1261, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 725)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1261, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 725)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Speichern"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "BarStaticItem1"
        Me.BarStaticItem1.Glyph = CType(resources.GetObject("BarStaticItem1.Glyph"), System.Drawing.Image)
        Me.BarStaticItem1.Id = 3
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Id = 4
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Neuer Kunde"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 5
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Kunde löschen"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 6
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Id = 7
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Word Brief"
        Me.BarButtonItem4.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"), System.Drawing.Image)
        Me.BarButtonItem4.Id = 8
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "E-Mail"
        Me.BarButtonItem5.Glyph = CType(resources.GetObject("BarButtonItem5.Glyph"), System.Drawing.Image)
        Me.BarButtonItem5.Id = 9
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Caption = "Kundenliste"
        Me.BarStaticItem4.Id = 10
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem5
        '
        Me.BarStaticItem5.Id = 14
        Me.BarStaticItem5.Name = "BarStaticItem5"
        Me.BarStaticItem5.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem6
        '
        Me.BarStaticItem6.Id = 23
        Me.BarStaticItem6.Name = "BarStaticItem6"
        Me.BarStaticItem6.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Serienbrief"
        Me.BarButtonItem6.Glyph = CType(resources.GetObject("BarButtonItem6.Glyph"), System.Drawing.Image)
        Me.BarButtonItem6.Id = 24
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Serien E-Mail"
        Me.BarButtonItem7.Glyph = CType(resources.GetObject("BarButtonItem7.Glyph"), System.Drawing.Image)
        Me.BarButtonItem7.Id = 25
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.DropDownRows = 10
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"Nachname", "Vorname", "Ort", "Geschlecht", "Stylist", "Stammkunde", "Letzer Besuch in letzten", "Letzer Besuch länger als"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'SuchstringTextEdit
        '
        Me.SuchstringTextEdit.AutoHeight = False
        Me.SuchstringTextEdit.Name = "SuchstringTextEdit"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.ShowWeekNumbers = True
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "Vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "Nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit2.DataSource = Me.Mitarbeiter_LU_BindingSource
        Me.RepositoryItemLookUpEdit2.DisplayMember = "kuerzel"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = "[Stylisten wählen]"
        Me.RepositoryItemLookUpEdit2.ValueMember = "id"
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "Geschlecht")})
        Me.RepositoryItemLookUpEdit3.DisplayMember = "beschreibung"
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.NullText = "[Auswahl]"
        Me.RepositoryItemLookUpEdit3.ValueMember = "id"
        '
        'RepositoryItemComboBox3
        '
        Me.RepositoryItemComboBox3.AutoHeight = False
        Me.RepositoryItemComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox3.DropDownRows = 10
        Me.RepositoryItemComboBox3.Items.AddRange(New Object() {"7 Tagen", "2 Wochen", "3 Wochen", "4 Wochen", "2 Monate", "3 Monate", "4 Monate", "6 Monate", "1 Jahr", "2 Jahre"})
        Me.RepositoryItemComboBox3.Name = "RepositoryItemComboBox3"
        Me.RepositoryItemComboBox3.NullText = "[Zeitraum wählen]"
        '
        'XtraTabPageVisits
        '
        Me.XtraTabPageVisits.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.XtraTabPageVisits.Appearance.PageClient.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.XtraTabPageVisits.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPageVisits.AutoScroll = True
        Me.XtraTabPageVisits.AutoScrollMinSize = New System.Drawing.Size(800, 600)
        Me.XtraTabPageVisits.Controls.Add(Me.SplitContainerControl5)
        Me.XtraTabPageVisits.Name = "XtraTabPageVisits"
        Me.XtraTabPageVisits.Size = New System.Drawing.Size(1045, 494)
        Me.XtraTabPageVisits.Text = "Besuche"
        '
        'SplitContainerControl5
        '
        Me.SplitContainerControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl5.Horizontal = False
        Me.SplitContainerControl5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl5.Name = "SplitContainerControl5"
        '
        'SplitContainerControl5.Panel1
        '
        Me.SplitContainerControl5.Panel1.Controls.Add(Me.GroupControl9)
        Me.SplitContainerControl5.Panel1.Text = "Panel1"
        '
        'SplitContainerControl5.Panel2
        '
        Me.SplitContainerControl5.Panel2.Controls.Add(Me.GroupControl10)
        Me.SplitContainerControl5.Panel2.Controls.Add(Me.GroupControl11)
        Me.SplitContainerControl5.Panel2.Text = "Panel2"
        Me.SplitContainerControl5.Size = New System.Drawing.Size(1028, 600)
        Me.SplitContainerControl5.SplitterPosition = 232
        Me.SplitContainerControl5.TabIndex = 16
        Me.SplitContainerControl5.Text = "SplitContainerControl5"
        '
        'GroupControl9
        '
        Me.GroupControl9.Controls.Add(Me.PanelControl3)
        Me.GroupControl9.Controls.Add(Me.PanelControl9)
        Me.GroupControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl9.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(1028, 232)
        Me.GroupControl9.TabIndex = 14
        Me.GroupControl9.Text = "Besuchsübersicht"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.TreatmentList)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 22)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(931, 208)
        Me.PanelControl3.TabIndex = 14
        '
        'TreatmentList
        '
        Me.TreatmentList.DataSource = Me.BehandlungBindingSource
        Me.TreatmentList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreatmentList.Location = New System.Drawing.Point(0, 0)
        Me.TreatmentList.MainView = Me.TreatmentListView
        Me.TreatmentList.Name = "TreatmentList"
        Me.TreatmentList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit12, Me.RepositoryItemLookUpEdit13, Me.RepositoryItemLookUpEdit14, Me.RepositoryItemLookUpEdit15})
        Me.TreatmentList.Size = New System.Drawing.Size(931, 208)
        Me.TreatmentList.TabIndex = 13
        Me.TreatmentList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TreatmentListView})
        '
        'BehandlungBindingSource
        '
        Me.BehandlungBindingSource.DataMember = "behandlung"
    End Sub

End Class
