Partial Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim LevelNode13 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiKundenverwaltungNeu))
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        CType(Me.RepositoryItemLookUpEdit17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.LayoutControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl7.SuspendLayout()
        CType(Me.CurrentTreatmentStylist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl2.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageQuestionaire.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.IdFragebogen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Neukunden_fragebogenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FragebogenPanel.SuspendLayout()
        CType(Me.VGridFragebogen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryYesNoLight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JaneinleichtluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HaarlaengeluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageFoto.SuspendLayout()
        CType(Me.SplitContainerControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl4.SuspendLayout()
        CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl15.SuspendLayout()
        Me.PhotoControl.SuspendLayout()
        CType(Me.CustomerPhotoTempl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl14.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelPhotoData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPhotoData.SuspendLayout()
        CType(Me.dbPhotoDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbPhotoDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbPhotoRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageContact.SuspendLayout()
        CType(Me.SplitContainerControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl6.SuspendLayout()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl16.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.contactListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.contactListGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.contactButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contactButtonPanel.SuspendLayout()
        CType(Me.GroupControl17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl17.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.KontaktTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.KundeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KontaktartluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControlCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositorySort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemFreeFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryRBarFilterStylist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl15.SuspendLayout()
        Me.XtraScrollableControl16.SuspendLayout()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCosmetics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MultiEditorRowProperties1
        '
        Me.MultiEditorRowProperties1.Caption = "Persönliche Empfehlung"
        Me.MultiEditorRowProperties1.FieldName = "empfehlung_person"
        Me.MultiEditorRowProperties1.RowEdit = Me.RepositoryYesNo
        Me.MultiEditorRowProperties1.Width = 130
        '
        'RepositoryYesNo
        '
        Me.RepositoryYesNo.AutoHeight = False
        Me.RepositoryYesNo.Caption = ""
        Me.RepositoryYesNo.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryYesNo.Name = "RepositoryYesNo"
        '
        'MultiEditorRowProperties2
        '
        Me.MultiEditorRowProperties2.Caption = "von"
        Me.MultiEditorRowProperties2.CellWidth = 150
        Me.MultiEditorRowProperties2.FieldName = "empfehlung_name_person"
        Me.MultiEditorRowProperties2.Width = 75
        '
        'MultiEditorRowProperties3
        '
        Me.MultiEditorRowProperties3.Caption = "Sonstige Gründe"
        Me.MultiEditorRowProperties3.FieldName = "empfehlung_sonstiges"
        Me.MultiEditorRowProperties3.RowEdit = Me.RepositoryYesNo
        Me.MultiEditorRowProperties3.Width = 130
        '
        'MultiEditorRowProperties4
        '
        Me.MultiEditorRowProperties4.Caption = "Beschreibung"
        Me.MultiEditorRowProperties4.CellWidth = 150
        Me.MultiEditorRowProperties4.FieldName = "empfehlung_sonstiges_text"
        Me.MultiEditorRowProperties4.Width = 75
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemImageComboBox1.DropDownRows = 10
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("myEmpty", 0, -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'SplitCustomer
        '
        Me.SplitCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitCustomer.Location = New System.Drawing.Point(0, 146)
        Me.SplitCustomer.Name = "SplitCustomer"
        '
        'SplitCustomer.Panel1
        '
        Me.SplitCustomer.Panel1.Controls.Add(Me.customerListGrid)
        Me.SplitCustomer.Panel1.Controls.Add(Me.PanelControl10)
        Me.SplitCustomer.Panel1.Controls.Add(Me.PanelControl11)
        Me.SplitCustomer.Panel1.Text = "Panel1"
        '
        'SplitCustomer.Panel2
        '
        Me.SplitCustomer.Panel2.Controls.Add(Me.Panel1)
        Me.SplitCustomer.Panel2.Text = "Panel2"
        Me.SplitCustomer.Size = New System.Drawing.Size(1261, 579)
        Me.SplitCustomer.SplitterPosition = 205
        Me.SplitCustomer.TabIndex = 0
        Me.SplitCustomer.Text = "SplitContainerControl1"
        '
        'customerListGrid
        '
        Me.customerListGrid.ContextMenuStrip = Me.ContextMenuKunde
        Me.customerListGrid.Dock = System.Windows.Forms.DockStyle.Fill
        LevelNode13.RelationName = "Level1"
        Me.customerListGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode13})
        Me.customerListGrid.Location = New System.Drawing.Point(0, 25)
        Me.customerListGrid.MainView = Me.customerListGridView
        Me.customerListGrid.Name = "customerListGrid"
        Me.customerListGrid.Size = New System.Drawing.Size(205, 528)
        Me.customerListGrid.TabIndex = 5
        Me.customerListGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.customerListGridView})
        '
        'ContextMenuKunde
        '
        Me.ContextMenuKunde.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuKunde.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.ToolStripMenuItem3, Me.LöschenToolStripMenuItem, Me.ToolStripMenuItem1, Me.BriefInWordToolStripMenuItem, Me.EMailToolStripMenuItem, Me.ToolStripMenuItem2, Me.DruckenKarteikarteToolStripMenuItem, Me.ToolStripMenuItem13, Me.ContextItemRemoveFromFilterlist})
        Me.ContextMenuKunde.Name = "ContextMenuKunde"
        Me.ContextMenuKunde.Size = New System.Drawing.Size(199, 160)
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.NeuToolStripMenuItem.Text = "Neu"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(195, 6)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.LöschenToolStripMenuItem.Text = "Löschen"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(195, 6)
        '
        'BriefInWordToolStripMenuItem
        '
        Me.BriefInWordToolStripMenuItem.Name = "BriefInWordToolStripMenuItem"
        Me.BriefInWordToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.BriefInWordToolStripMenuItem.Text = "Brief in Word"
        '
        'EMailToolStripMenuItem
        '
        Me.EMailToolStripMenuItem.Name = "EMailToolStripMenuItem"
        Me.EMailToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.EMailToolStripMenuItem.Text = "E-Mail"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(195, 6)
        '
        'DruckenKarteikarteToolStripMenuItem
        '
        Me.DruckenKarteikarteToolStripMenuItem.Name = "DruckenKarteikarteToolStripMenuItem"
        Me.DruckenKarteikarteToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.DruckenKarteikarteToolStripMenuItem.Text = "Drucken Karteikarte"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(195, 6)
        '
        'ContextItemRemoveFromFilterlist
        '
        Me.ContextItemRemoveFromFilterlist.Name = "ContextItemRemoveFromFilterlist"
        Me.ContextItemRemoveFromFilterlist.Size = New System.Drawing.Size(198, 22)
        Me.ContextItemRemoveFromFilterlist.Text = "Aus Filterliste entfernen"
        '
        'customerListGridView
        '
        Me.customerListGridView.GridControl = Me.customerListGrid
        Me.customerListGridView.Name = "customerListGridView"
        Me.customerListGridView.OptionsBehavior.Editable = False
        Me.customerListGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.customerListGridView.OptionsView.ShowColumnHeaders = False
        Me.customerListGridView.OptionsView.ShowDetailButtons = False
        Me.customerListGridView.OptionsView.ShowGroupPanel = False
        Me.customerListGridView.OptionsView.ShowHorzLines = False
        Me.customerListGridView.OptionsView.ShowIndicator = False
        Me.customerListGridView.OptionsView.ShowVertLines = False
        Me.customerListGridView.RowHeight = 14
        '
        'PanelControl10
        '
        Me.PanelControl10.Controls.Add(Me.amountCustomers)
        Me.PanelControl10.Controls.Add(Me.LabelControl31)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl10.Location = New System.Drawing.Point(0, 553)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(205, 26)
        Me.PanelControl10.TabIndex = 6
        '
        'amountCustomers
        '
        Me.amountCustomers.Enabled = False
        Me.amountCustomers.Location = New System.Drawing.Point(112, 4)
        Me.amountCustomers.Name = "amountCustomers"
        Me.amountCustomers.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.amountCustomers.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.amountCustomers.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.amountCustomers.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.amountCustomers.Size = New System.Drawing.Size(83, 20)
        Me.amountCustomers.TabIndex = 1
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(5, 7)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl31.TabIndex = 0
        Me.LabelControl31.Text = "gefundene Kunden:"
        '
        'PanelControl11
        '
        Me.PanelControl11.Controls.Add(Me.LabelControl6)
        Me.PanelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(205, 25)
        Me.PanelControl11.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(10, 6)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Kundenliste"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControlKunde)
        Me.Panel1.Controls.Add(Me.PanelControl7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1051, 579)
        Me.Panel1.TabIndex = 1
        '
        'TabControlKunde
        '
        Me.TabControlKunde.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabControlKunde.Appearance.Options.UseBackColor = True
        Me.TabControlKunde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlKunde.Location = New System.Drawing.Point(0, 59)
        Me.TabControlKunde.Name = "TabControlKunde"
        Me.TabControlKunde.SelectedTabPage = Me.XtraTabPageAddress
        Me.TabControlKunde.Size = New System.Drawing.Size(1051, 520)
        Me.TabControlKunde.TabIndex = 36
        Me.TabControlKunde.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageAddress, Me.XtraTabPageVisits, Me.XtraTabPageColoration, Me.XtraTabPageWave, Me.XtraTabPageCosmetics, Me.XtraTabPageQuestionaire, Me.XtraTabPageFoto, Me.XtraTabPageContact})
        '
        'XtraTabPageAddress
        '
        Me.XtraTabPageAddress.AutoScroll = True
        Me.XtraTabPageAddress.AutoScrollMinSize = New System.Drawing.Size(900, 600)
        Me.XtraTabPageAddress.Controls.Add(Me.GroupControl8)
        Me.XtraTabPageAddress.Controls.Add(Me.GroupControl18)
        Me.XtraTabPageAddress.Controls.Add(Me.TableLayoutPanel1)
        Me.XtraTabPageAddress.Controls.Add(Me.GroupControl5)
        Me.XtraTabPageAddress.Name = "XtraTabPageAddress"
        Me.XtraTabPageAddress.Size = New System.Drawing.Size(1045, 494)
        Me.XtraTabPageAddress.Text = "Adresse"
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.cmdPrintAppointments)
        Me.GroupControl8.Controls.Add(Me.AppointmentList)
        Me.GroupControl8.Controls.Add(Me.dbBemerkung)
        Me.GroupControl8.Controls.Add(Me.dbErsterBesuch)
        Me.GroupControl8.Controls.Add(Me.dbAnzahlBesuche)
        Me.GroupControl8.Controls.Add(Me.cmdGotoNextAppointment)
        Me.GroupControl8.Controls.Add(Me.LabelControl26)
        Me.GroupControl8.Controls.Add(Me.LabelControl27)
        Me.GroupControl8.Controls.Add(Me.dbLetzterTermin)
        Me.GroupControl8.Controls.Add(Me.LabelControl37)
        Me.GroupControl8.Controls.Add(Me.LabelControl28)
        Me.GroupControl8.Controls.Add(Me.LabelControl30)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl8.Location = New System.Drawing.Point(0, 462)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(1028, 140)
        Me.GroupControl8.TabIndex = 3
        Me.GroupControl8.Text = "Ergänzende Daten"
        '
        'cmdPrintAppointments
        '
        Me.cmdPrintAppointments.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdPrintAppointments.Appearance.Options.UseBackColor = True
        Me.cmdPrintAppointments.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdPrintAppointments.Image = CType(resources.GetObject("cmdPrintAppointments.Image"), System.Drawing.Image)
        Me.cmdPrintAppointments.Location = New System.Drawing.Point(913, 58)
        Me.cmdPrintAppointments.Name = "cmdPrintAppointments"
        Me.cmdPrintAppointments.Size = New System.Drawing.Size(22, 22)
        Me.cmdPrintAppointments.TabIndex = 60
        Me.cmdPrintAppointments.ToolTip = "Alle nächsten Termine als Kundenerinnerung drucken"
        '
        'AppointmentList
        '
        Me.AppointmentList.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.AppointmentList.DataSource = Me.CAppointmentDataBindingSource
        Me.AppointmentList.DisplayMember = "startDate"
        Me.AppointmentList.ItemHeight = 16
        Me.AppointmentList.Location = New System.Drawing.Point(779, 32)
        Me.AppointmentList.Name = "AppointmentList"
        Me.AppointmentList.Size = New System.Drawing.Size(127, 88)
        Me.AppointmentList.TabIndex = 59
        Me.AppointmentList.ValueMember = "id"
        '
        'CAppointmentDataBindingSource
        '
        Me.CAppointmentDataBindingSource.DataSource = GetType(calrodex.CAppointmentData)
        '
        'dbBemerkung
        '
        Me.dbBemerkung.Location = New System.Drawing.Point(129, 32)
        Me.dbBemerkung.Name = "dbBemerkung"
        Me.dbBemerkung.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbBemerkung.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBemerkung.Size = New System.Drawing.Size(282, 88)
        Me.dbBemerkung.TabIndex = 0
        Me.dbBemerkung.Tag = "bemerkungen"
        '
        'dbErsterBesuch
        '
        Me.dbErsterBesuch.EditValue = Nothing
        Me.dbErsterBesuch.Location = New System.Drawing.Point(523, 32)
        Me.dbErsterBesuch.Name = "dbErsterBesuch"
        Me.dbErsterBesuch.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dbErsterBesuch.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbErsterBesuch.Properties.AppearanceFocused.Options.UseBackColor = True
        ToolTipTitleItem5.Text = "59"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "60"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "61"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.dbErsterBesuch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject30, "", Nothing, SuperToolTip3, False)})
        Me.dbErsterBesuch.Properties.ShowWeekNumbers = True
        Me.dbErsterBesuch.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbErsterBesuch.Properties.WeekNumberRule = DevExpress.XtraEditors.Controls.WeekNumberRule.FirstDay
        Me.dbErsterBesuch.Size = New System.Drawing.Size(144, 20)
        Me.dbErsterBesuch.TabIndex = 1
        Me.dbErsterBesuch.Tag = "datum_erstbesuch"
        '
        'dbAnzahlBesuche
        '
        Me.dbAnzahlBesuche.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dbAnzahlBesuche.Location = New System.Drawing.Point(523, 76)
        Me.dbAnzahlBesuche.Name = "dbAnzahlBesuche"
        Me.dbAnzahlBesuche.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbAnzahlBesuche.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbAnzahlBesuche.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbAnzahlBesuche.Size = New System.Drawing.Size(100, 20)
        Me.dbAnzahlBesuche.TabIndex = 5
        Me.dbAnzahlBesuche.Tag = "anzahl_besuche"
        '
        'cmdGotoNextAppointment
        '
        Me.cmdGotoNextAppointment.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdGotoNextAppointment.Appearance.Options.UseBackColor = True
        Me.cmdGotoNextAppointment.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdGotoNextAppointment.Image = CType(resources.GetObject("cmdGotoNextAppointment.Image"), System.Drawing.Image)
        Me.cmdGotoNextAppointment.Location = New System.Drawing.Point(913, 36)
        Me.cmdGotoNextAppointment.Name = "cmdGotoNextAppointment"
        Me.cmdGotoNextAppointment.Size = New System.Drawing.Size(22, 22)
        Me.cmdGotoNextAppointment.TabIndex = 4
        Me.cmdGotoNextAppointment.ToolTip = "Gehe zum Terminkalender"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(24, 41)
        Me.LabelControl26.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl26.TabIndex = 58
        Me.LabelControl26.Text = "Bemerkung"
        '
        'LabelControl27
        '
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl27.Location = New System.Drawing.Point(425, 35)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl27.TabIndex = 58
        Me.LabelControl27.Text = "Erstbesuch am"
        '
        'dbLetzterTermin
        '
        Me.dbLetzterTermin.EditValue = Nothing
        Me.dbLetzterTermin.Location = New System.Drawing.Point(523, 53)
        Me.dbLetzterTermin.Name = "dbLetzterTermin"
        Me.dbLetzterTermin.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dbLetzterTermin.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbLetzterTermin.Properties.AppearanceFocused.Options.UseBackColor = True
        ToolTipTitleItem7.Text = "59"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "60"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "61"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.dbLetzterTermin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject31, "Datumsfeld leeren", Nothing, SuperToolTip4, False)})
        Me.dbLetzterTermin.Properties.ShowWeekNumbers = True
        Me.dbLetzterTermin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dbLetzterTermin.Properties.VistaEditTime = DevExpress.Utils.DefaultBoolean.[False]
        Me.dbLetzterTermin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbLetzterTermin.Properties.WeekNumberRule = DevExpress.XtraEditors.Controls.WeekNumberRule.FirstDay
        Me.dbLetzterTermin.Size = New System.Drawing.Size(144, 20)
        Me.dbLetzterTermin.TabIndex = 2
        Me.dbLetzterTermin.Tag = "letzter_besuch"
        '
        'LabelControl37
        '
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl37.Location = New System.Drawing.Point(687, 36)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl37.TabIndex = 58
        Me.LabelControl37.Text = "Nächste Termine"
        '
        'LabelControl28
        '
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl28.Location = New System.Drawing.Point(425, 57)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl28.TabIndex = 58
        Me.LabelControl28.Text = "Letzter Termin"
        '
        'LabelControl30
        '
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(425, 78)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl30.TabIndex = 58
        Me.LabelControl30.Text = "Anzahl Besuche"
        '
        'GroupControl18
        '
        Me.GroupControl18.Controls.Add(Me.PanelRabattValues)
        Me.GroupControl18.Controls.Add(Me.dbBonusSystem)
        Me.GroupControl18.Controls.Add(Me.LabelControl33)
        Me.GroupControl18.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl18.Location = New System.Drawing.Point(0, 384)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(1028, 78)
        Me.GroupControl18.TabIndex = 4
        Me.GroupControl18.Text = "Rabattierung"
        '
        'PanelRabattValues
        '
        Me.PanelRabattValues.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelRabattValues.Controls.Add(Me.SplitRabattPanel)
        Me.PanelRabattValues.Location = New System.Drawing.Point(356, 21)
        Me.PanelRabattValues.Name = "PanelRabattValues"
        Me.PanelRabattValues.Size = New System.Drawing.Size(551, 57)
        Me.PanelRabattValues.TabIndex = 73
        '
        'SplitRabattPanel
        '
        Me.SplitRabattPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitRabattPanel.Location = New System.Drawing.Point(0, 0)
        Me.SplitRabattPanel.Name = "SplitRabattPanel"
        '
        'SplitRabattPanel.Panel1
        '
        Me.SplitRabattPanel.Panel1.Controls.Add(Me.dbDiscount)
        Me.SplitRabattPanel.Panel1.Controls.Add(Me.LabelControl10)
        Me.SplitRabattPanel.Panel1.Controls.Add(Me.LabelControl3)
        Me.SplitRabattPanel.Panel1.Controls.Add(Me.dbDiscountProd)
        Me.SplitRabattPanel.Panel1.Text = "rabatt"
        '
        'SplitRabattPanel.Panel2
        '
        Me.SplitRabattPanel.Panel2.Controls.Add(Me.cmdEditBonusPoints)
        Me.SplitRabattPanel.Panel2.Controls.Add(Me.LabelControl34)
        Me.SplitRabattPanel.Panel2.Controls.Add(Me.dbBonusCredits)
        Me.SplitRabattPanel.Panel2.Controls.Add(Me.LabelControl35)
        Me.SplitRabattPanel.Panel2.Text = "bonus"
        Me.SplitRabattPanel.Size = New System.Drawing.Size(551, 57)
        Me.SplitRabattPanel.SplitterPosition = 256
        Me.SplitRabattPanel.TabIndex = 0
        Me.SplitRabattPanel.Text = "SplitContainerControl1"
        '
        'dbDiscount
        '
        Me.dbDiscount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dbDiscount.Location = New System.Drawing.Point(135, 8)
        Me.dbDiscount.Name = "dbDiscount"
        Me.dbDiscount.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbDiscount.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbDiscount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbDiscount.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.dbDiscount.Properties.Mask.EditMask = "p"
        Me.dbDiscount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbDiscount.Size = New System.Drawing.Size(65, 20)
        Me.dbDiscount.TabIndex = 2
        Me.dbDiscount.Tag = "rabatt_service"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(26, 11)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl10.TabIndex = 58
        Me.LabelControl10.Text = "Rabatt Dienstleistung"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(26, 36)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl3.TabIndex = 58
        Me.LabelControl3.Text = "Rabatt Produkte"
        '
        'dbDiscountProd
        '
        Me.dbDiscountProd.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dbDiscountProd.Location = New System.Drawing.Point(135, 33)
        Me.dbDiscountProd.Name = "dbDiscountProd"
        Me.dbDiscountProd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbDiscountProd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbDiscountProd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbDiscountProd.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.dbDiscountProd.Properties.Mask.EditMask = "p"
        Me.dbDiscountProd.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbDiscountProd.Size = New System.Drawing.Size(65, 20)
        Me.dbDiscountProd.TabIndex = 2
        Me.dbDiscountProd.Tag = "rabatt_prod"
        '
        'cmdEditBonusPoints
        '
        Me.cmdEditBonusPoints.Image = CType(resources.GetObject("cmdEditBonusPoints.Image"), System.Drawing.Image)
        Me.cmdEditBonusPoints.Location = New System.Drawing.Point(194, 8)
        Me.cmdEditBonusPoints.Name = "cmdEditBonusPoints"
        Me.cmdEditBonusPoints.Size = New System.Drawing.Size(23, 19)
        Me.cmdEditBonusPoints.TabIndex = 59
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(26, 11)
        Me.LabelControl34.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl34.TabIndex = 58
        Me.LabelControl34.Text = "Treuepunktekonto"
        '
        'dbBonusCredits
        '
        Me.dbBonusCredits.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dbBonusCredits.Enabled = False
        Me.dbBonusCredits.Location = New System.Drawing.Point(129, 8)
        Me.dbBonusCredits.Name = "dbBonusCredits"
        Me.dbBonusCredits.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbBonusCredits.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBonusCredits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbBonusCredits.Size = New System.Drawing.Size(66, 20)
        Me.dbBonusCredits.TabIndex = 5
        Me.dbBonusCredits.Tag = "bonus_credits"
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(223, 11)
        Me.LabelControl35.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl35.TabIndex = 58
        Me.LabelControl35.Text = "Punkte"
        '
        'dbBonusSystem
        '
        Me.dbBonusSystem.Location = New System.Drawing.Point(137, 28)
        Me.dbBonusSystem.Name = "dbBonusSystem"
        Me.dbBonusSystem.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbBonusSystem.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBonusSystem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dbBonusSystem.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dbBonusSystem.Properties.DataSource = Me.BonussystemluBindingSource
        Me.dbBonusSystem.Properties.DisplayMember = "bezeichnung"
        Me.dbBonusSystem.Properties.ShowFooter = False
        Me.dbBonusSystem.Properties.ShowHeader = False
        Me.dbBonusSystem.Properties.ValueMember = "id"
        Me.dbBonusSystem.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem9.Text = "Rabattierung"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Hier steht, ob der Kunde Rabatte erhält und wenn ja, ob er:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(1) feste Rabatte bekommt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(2) Treuepunkte für Bo" & _
    "nus/Prämiensystem"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dbBonusSystem.SuperTip = SuperToolTip5
        Me.dbBonusSystem.TabIndex = 4
        Me.dbBonusSystem.Tag = "bonus_system"
        '
        'BonussystemluBindingSource
        '
        Me.BonussystemluBindingSource.DataMember = "bonus_system_lu"
        Me.BonussystemluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(21, 31)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl33.TabIndex = 72
        Me.LabelControl33.Text = "Art der Rabattierung"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.54546!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.45454!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl7, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupControl6, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 285)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1028, 99)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.dbPlannedAction3)
        Me.GroupControl7.Controls.Add(Me.dbPlannedAction1)
        Me.GroupControl7.Controls.Add(Me.LabelControl13)
        Me.GroupControl7.Controls.Add(Me.LabelControl11)
        Me.GroupControl7.Controls.Add(Me.dbPlannedAction2)
        Me.GroupControl7.Controls.Add(Me.LabelControl12)
        Me.GroupControl7.Controls.Add(Me.dbMarkiert)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl7.Location = New System.Drawing.Point(560, 0)
        Me.GroupControl7.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(468, 99)
        Me.GroupControl7.TabIndex = 2
        Me.GroupControl7.Text = "Merker für Aktionen"
        '
        'dbPlannedAction3
        '
        Me.dbPlannedAction3.Location = New System.Drawing.Point(219, 77)
        Me.dbPlannedAction3.Name = "dbPlannedAction3"
        Me.dbPlannedAction3.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbPlannedAction3.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbPlannedAction3.Properties.MaxLength = 15
        Me.dbPlannedAction3.Size = New System.Drawing.Size(171, 20)
        Me.dbPlannedAction3.TabIndex = 3
        Me.dbPlannedAction3.Tag = "aktion_3"
        '
        'dbPlannedAction1
        '
        Me.dbPlannedAction1.Location = New System.Drawing.Point(219, 27)
        Me.dbPlannedAction1.Name = "dbPlannedAction1"
        Me.dbPlannedAction1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbPlannedAction1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbPlannedAction1.Properties.MaxLength = 15
        Me.dbPlannedAction1.Size = New System.Drawing.Size(171, 20)
        Me.dbPlannedAction1.TabIndex = 1
        Me.dbPlannedAction1.Tag = "aktion_1"
        '
        'LabelControl13
        '
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(152, 80)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl13.TabIndex = 58
        Me.LabelControl13.Text = "Aktion 3"
        '
        'LabelControl11
        '
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(152, 30)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl11.TabIndex = 58
        Me.LabelControl11.Text = "Aktion 1"
        '
        'dbPlannedAction2
        '
        Me.dbPlannedAction2.Location = New System.Drawing.Point(219, 53)
        Me.dbPlannedAction2.Name = "dbPlannedAction2"
        Me.dbPlannedAction2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbPlannedAction2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbPlannedAction2.Properties.MaxLength = 15
        Me.dbPlannedAction2.Size = New System.Drawing.Size(171, 20)
        Me.dbPlannedAction2.TabIndex = 2
        Me.dbPlannedAction2.Tag = "aktion_2"
        '
        'LabelControl12
        '
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Location = New System.Drawing.Point(152, 55)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl12.TabIndex = 58
        Me.LabelControl12.Text = "Aktion 2"
        '
        'dbMarkiert
        '
        Me.dbMarkiert.Location = New System.Drawing.Point(32, 27)
        Me.dbMarkiert.Name = "dbMarkiert"
        Me.dbMarkiert.Properties.Caption = "markiert"
        Me.dbMarkiert.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbMarkiert.Size = New System.Drawing.Size(88, 19)
        Me.dbMarkiert.TabIndex = 0
        Me.dbMarkiert.Tag = "markiert"
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.CreditPanel)
        Me.GroupControl6.Controls.Add(Me.dbLadengeschaeft)
        Me.GroupControl6.Controls.Add(Me.dbMitarbeiter)
        Me.GroupControl6.Controls.Add(Me.LabelControl25)
        Me.GroupControl6.Controls.Add(Me.dbActive)
        Me.GroupControl6.Controls.Add(Me.LabelControl24)
        Me.GroupControl6.Controls.Add(Me.dbStammkunde)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl6.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl6.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(557, 99)
        Me.GroupControl6.TabIndex = 1
        Me.GroupControl6.Text = "Zusatzdaten"
        '
        'CreditPanel
        '
        Me.CreditPanel.Appearance.BackColor = System.Drawing.Color.Tomato

    End Sub

End Class
