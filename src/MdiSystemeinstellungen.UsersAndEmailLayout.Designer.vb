Partial Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.AccountFrameListBox.DisplayMember = "bezeichnung"
        Me.AccountFrameListBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AccountFrameListBox.Location = New System.Drawing.Point(0, 0)
        Me.AccountFrameListBox.Margin = New System.Windows.Forms.Padding(4)
        Me.AccountFrameListBox.Name = "AccountFrameListBox"
        Me.AccountFrameListBox.Size = New System.Drawing.Size(244, 234)
        Me.AccountFrameListBox.TabIndex = 1
        Me.AccountFrameListBox.ValueMember = "id"
        '
        'SkrGridControl
        '
        Me.SkrGridControl.DataSource = Me.SkrBindingSource
        Me.SkrGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SkrGridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.SkrGridControl.Location = New System.Drawing.Point(0, 0)
        Me.SkrGridControl.MainView = Me.SkrGridView
        Me.SkrGridControl.Margin = New System.Windows.Forms.Padding(4)
        Me.SkrGridControl.MenuManager = Me.RibbonControlSystem
        Me.SkrGridControl.Name = "SkrGridControl"
        Me.SkrGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemLookUpEdit1})
        Me.SkrGridControl.Size = New System.Drawing.Size(1134, 681)
        Me.SkrGridControl.TabIndex = 0
        Me.SkrGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SkrGridView})
        '
        'SkrGridView
        '
        Me.SkrGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID2, Me.colkonto, Me.colkontoname, Me.colvat, Me.colkontenrahmen, Me.coleinnahme, Me.colauswahl, Me.colfunktion})
        Me.SkrGridView.GridControl = Me.SkrGridControl
        Me.SkrGridView.Name = "SkrGridView"
        Me.SkrGridView.OptionsBehavior.Editable = False
        Me.SkrGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SkrGridView.OptionsView.ShowGroupPanel = False
        Me.SkrGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colkonto, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID2
        '
        Me.colID2.FieldName = "ID"
        Me.colID2.Name = "colID2"
        '
        'colkonto
        '
        Me.colkonto.Caption = "Buchungskonto"
        Me.colkonto.FieldName = "konto"
        Me.colkonto.Name = "colkonto"
        Me.colkonto.Visible = True
        Me.colkonto.VisibleIndex = 0
        '
        'colkontoname
        '
        Me.colkontoname.Caption = "Beschreibung"
        Me.colkontoname.FieldName = "kontoname"
        Me.colkontoname.Name = "colkontoname"
        Me.colkontoname.Visible = True
        Me.colkontoname.VisibleIndex = 1
        '
        'colvat
        '
        Me.colvat.Caption = "MwSt/USt"
        Me.colvat.FieldName = "vat"
        Me.colvat.Name = "colvat"
        Me.colvat.Visible = True
        Me.colvat.VisibleIndex = 2
        '
        'colkontenrahmen
        '
        Me.colkontenrahmen.Caption = "Kontenrahmen"
        Me.colkontenrahmen.FieldName = "kontenrahmen"
        Me.colkontenrahmen.Name = "colkontenrahmen"
        Me.colkontenrahmen.Visible = True
        Me.colkontenrahmen.VisibleIndex = 3
        '
        'coleinnahme
        '
        Me.coleinnahme.Caption = "Einnahme"
        Me.coleinnahme.FieldName = "einnahme"
        Me.coleinnahme.Name = "coleinnahme"
        Me.coleinnahme.Visible = True
        Me.coleinnahme.VisibleIndex = 4
        '
        'colauswahl
        '
        Me.colauswahl.Caption = "Erscheint in Auswahl"
        Me.colauswahl.FieldName = "auswahl"
        Me.colauswahl.Name = "colauswahl"
        Me.colauswahl.Visible = True
        Me.colauswahl.VisibleIndex = 5
        '
        'colfunktion
        '
        Me.colfunktion.Caption = "Kostenart"
        Me.colfunktion.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colfunktion.FieldName = "funktion"
        Me.colfunktion.Name = "colfunktion"
        Me.colfunktion.Visible = True
        Me.colfunktion.VisibleIndex = 6
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.SkrfunctionluBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
        '
        'SkrfunctionluBindingSource
        '
        Me.SkrfunctionluBindingSource.DataMember = "skr_function_lu"
        Me.SkrfunctionluBindingSource.DataSource = Me.SmsprosystemDataSetBindingSource
        '
        'SmsprosystemDataSetBindingSource
        '
        Me.SmsprosystemDataSetBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.SmsprosystemDataSetBindingSource.Position = 0
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'XtraTabPageUsers
        '
        Me.XtraTabPageUsers.Controls.Add(Me.SplitContainerUserManagement)
        Me.XtraTabPageUsers.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPageUsers.Name = "XtraTabPageUsers"
        Me.XtraTabPageUsers.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabPageUsers.Tag = "140"
        Me.XtraTabPageUsers.Text = "Benutzerverwaltung"
        '
        'SplitContainerUserManagement
        '
        Me.SplitContainerUserManagement.Cursor = System.Windows.Forms.Cursors.Default
        Me.SplitContainerUserManagement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerUserManagement.Horizontal = False
        Me.SplitContainerUserManagement.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerUserManagement.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerUserManagement.Name = "SplitContainerUserManagement"
        '
        'SplitContainerUserManagement.Panel1
        '
        Me.SplitContainerUserManagement.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerUserManagement.Panel1.Controls.Add(Me.SplitContainerControl2)
        Me.SplitContainerUserManagement.Panel1.ShowCaption = True
        Me.SplitContainerUserManagement.Panel1.Text = "Benutzer"
        '
        'SplitContainerUserManagement.Panel2
        '
        Me.SplitContainerUserManagement.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.SplitContainerUserManagement.Panel2.Controls.Add(Me.RightControl)
        Me.SplitContainerUserManagement.Panel2.ShowCaption = True
        Me.SplitContainerUserManagement.Panel2.Text = "Berechtigungen"
        Me.SplitContainerUserManagement.Size = New System.Drawing.Size(1391, 707)
        Me.SplitContainerUserManagement.SplitterPosition = 292
        Me.SplitContainerUserManagement.TabIndex = 2
        Me.SplitContainerUserManagement.Tag = "190|199"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.UserList)
        Me.SplitContainerControl2.Panel1.Controls.Add(Me.PanelControl7)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.PanelControl9)
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.PanelControl8)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1387, 266)
        Me.SplitContainerControl2.SplitterPosition = 209
        Me.SplitContainerControl2.TabIndex = 1
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.dbUserAdministration)
        Me.PanelControl7.Controls.Add(Me.LabelControl12)
        Me.PanelControl7.Controls.Add(Me.LabelControl11)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(209, 74)
        Me.PanelControl7.TabIndex = 2
        '
        'dbUserAdministration
        '
        Me.dbUserAdministration.Enabled = False
        Me.dbUserAdministration.Location = New System.Drawing.Point(190, 8)
        Me.dbUserAdministration.Margin = New System.Windows.Forms.Padding(4)
        Me.dbUserAdministration.Name = "dbUserAdministration"
        Me.dbUserAdministration.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbUserAdministration.Properties.Items.AddRange(New Object() {"AN", "AUS"})
        Me.dbUserAdministration.Size = New System.Drawing.Size(60, 22)
        Me.dbUserAdministration.TabIndex = 1
        Me.dbUserAdministration.Tag = "192"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(6, 11)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(157, 16)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Tag = "191"
        Me.LabelControl12.Text = "Die Benutzerverwaltung ist:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(6, 50)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(50, 16)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Tag = "190"
        Me.LabelControl11.Text = "Benutzer"
        '
        'PanelControl9
        '
        Me.PanelControl9.Controls.Add(Me.PanelUser)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl9.Location = New System.Drawing.Point(0, 74)
        Me.PanelControl9.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(1173, 192)
        Me.PanelControl9.TabIndex = 2
        '
        'PanelUser
        '
        Me.PanelUser.Controls.Add(Me.LabelControl59)
        Me.PanelUser.Controls.Add(Me.dbUsername)
        Me.PanelUser.Controls.Add(Me.LabelControl61)
        Me.PanelUser.Controls.Add(Me.dbUser)
        Me.PanelUser.Controls.Add(Me.LabelControl60)
        Me.PanelUser.Controls.Add(Me.LabelControl58)
        Me.PanelUser.Controls.Add(Me.dbUserGroupCombo)
        Me.PanelUser.Controls.Add(Me.LabelControl57)
        Me.PanelUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelUser.Location = New System.Drawing.Point(2, 2)
        Me.PanelUser.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelUser.Name = "PanelUser"
        Me.PanelUser.Size = New System.Drawing.Size(1169, 188)
        Me.PanelUser.TabIndex = 25
        Me.PanelUser.Tag = "193"
        Me.PanelUser.Text = "Identifikation"
        '
        'LabelControl59
        '
        Me.LabelControl59.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl59.Location = New System.Drawing.Point(34, 151)
        Me.LabelControl59.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(96, 16)
        Me.LabelControl59.TabIndex = 24
        Me.LabelControl59.Tag = "197"
        Me.LabelControl59.Text = "Benutzergruppe"
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl61.Location = New System.Drawing.Point(171, 195)
        Me.LabelControl61.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(386, 16)
        Me.LabelControl61.TabIndex = 24
        Me.LabelControl61.Tag = "198"
        Me.LabelControl61.Text = "Das Passwort wird bei der ersten Anmeldung vergeben"
        '
        'LabelControl60
        '
        Me.LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl60.Location = New System.Drawing.Point(171, 110)
        Me.LabelControl60.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(398, 16)
        Me.LabelControl60.TabIndex = 24
        Me.LabelControl60.Tag = "196"
        Me.LabelControl60.Text = "Hier sollte die Ausweisnummer des Mitarbeiters verwendet werden"
        '
        'LabelControl58
        '
        Me.LabelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl58.Location = New System.Drawing.Point(34, 80)
        Me.LabelControl58.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(105, 16)
        Me.LabelControl58.TabIndex = 24
        Me.LabelControl58.Tag = "195"
        Me.LabelControl58.Text = "Benutzerkennung"
        '
        'LabelControl57
        '
        Me.LabelControl57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl57.Location = New System.Drawing.Point(34, 49)
        Me.LabelControl57.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(86, 16)
        Me.LabelControl57.TabIndex = 24
        Me.LabelControl57.Tag = "194"
        Me.LabelControl57.Text = "Benutzername"
        '
        'PanelControl8
        '
        Me.PanelControl8.Appearance.BackColor = System.Drawing.Color.Silver
        Me.PanelControl8.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelControl8.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl8.Appearance.Options.UseBackColor = True
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.changeUser)
        Me.PanelControl8.Controls.Add(Me.Label12)
        Me.PanelControl8.Controls.Add(Me.UserNameLabel)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl8.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl8.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1173, 74)
        Me.PanelControl8.TabIndex = 1
        '
        'RightControl
        '
        Me.RightControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RightControl.DataSource = Me.RightsBindingSource
        Me.RightControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.RightControl.Location = New System.Drawing.Point(36, 21)
        Me.RightControl.MainView = Me.RightControlView
        Me.RightControl.Margin = New System.Windows.Forms.Padding(4)
        Me.RightControl.MenuManager = Me.RibbonControlSystem
        Me.RightControl.Name = "RightControl"
        Me.RightControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gruppeLU})
        Me.RightControl.Size = New System.Drawing.Size(758, 623)
        Me.RightControl.TabIndex = 0
        Me.RightControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RightControlView})
        '
        'RightsBindingSource
        '
        Me.RightsBindingSource.DataMember = "rights"
        Me.RightsBindingSource.DataSource = Me.Sms_pro_systemGRDataSet
        '
        'Sms_pro_systemGRDataSet
        '
        Me.Sms_pro_systemGRDataSet.DataSetName = "sms_pro_systemGRDataSet"
        Me.Sms_pro_systemGRDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RightControlView
        '
        Me.RightControlView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid1, Me.colbezeichnung, Me.colgruppe})
        Me.RightControlView.GridControl = Me.RightControl
        Me.RightControlView.Name = "RightControlView"
        Me.RightControlView.OptionsView.ShowGroupPanel = False
        Me.RightControlView.OptionsView.ShowIndicator = False
        '
        'colid1
        '
        Me.colid1.FieldName = "id"
        Me.colid1.Name = "colid1"
        Me.colid1.OptionsColumn.ReadOnly = True
        '
        'colbezeichnung
        '
        Me.colbezeichnung.Caption = "salonpilot Bereich"
        Me.colbezeichnung.FieldName = "bezeichnung"
        Me.colbezeichnung.Name = "colbezeichnung"
        Me.colbezeichnung.OptionsColumn.ReadOnly = True
        Me.colbezeichnung.Tag = 200
        Me.colbezeichnung.Visible = True
        Me.colbezeichnung.VisibleIndex = 0
        Me.colbezeichnung.Width = 449
        '
        'colgruppe
        '
        Me.colgruppe.Caption = "Nutzungsrechte ab Gruppe"
        Me.colgruppe.ColumnEdit = Me.gruppeLU
        Me.colgruppe.FieldName = "gruppe"
        Me.colgruppe.Name = "colgruppe"
        Me.colgruppe.OptionsColumn.FixedWidth = True
        Me.colgruppe.Tag = 201
        Me.colgruppe.Visible = True
        Me.colgruppe.VisibleIndex = 1
        Me.colgruppe.Width = 180
        '
        'gruppeLU
        '
        Me.gruppeLU.AutoHeight = False
        Me.gruppeLU.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gruppeLU.DataSource = Me.GroupBindingSource
        Me.gruppeLU.DisplayMember = "bezeichnung"
        Me.gruppeLU.Name = "gruppeLU"
        Me.gruppeLU.ValueMember = "id"
        '
        'GroupBindingSource
        '
        Me.GroupBindingSource.DataMember = "group"
        Me.GroupBindingSource.DataSource = Me.Sms_pro_systemGRDataSet
        '
        'XtraTabPageEmail
        '
        Me.XtraTabPageEmail.AutoScroll = True
        Me.XtraTabPageEmail.Controls.Add(Me.XtraScrollableControl4)
        Me.XtraTabPageEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPageEmail.Name = "XtraTabPageEmail"
        Me.XtraTabPageEmail.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabPageEmail.Tag = "142"
        Me.XtraTabPageEmail.Text = "E-Mail"
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.AutoScroll = False
        Me.XtraScrollableControl4.Controls.Add(Me.GroupControl3)
        Me.XtraScrollableControl4.Controls.Add(Me.GroupControl16)
        Me.XtraScrollableControl4.Controls.Add(Me.GroupControl4)
        Me.XtraScrollableControl4.Controls.Add(Me.GroupControl2)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(1391, 839)
        Me.XtraScrollableControl4.TabIndex = 10
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.XtraScrollableControl1)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Controls.Add(Me.EmailReceiveServerName)
        Me.GroupControl3.Controls.Add(Me.emailTestConnectionReceive)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Location = New System.Drawing.Point(0, 687)
        Me.GroupControl3.LookAndFeel.SkinName = "Black"
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1391, 398)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Tag = "215"
        Me.GroupControl3.Text = "E-Mail Einstellungen EMPFANGEN"
        Me.GroupControl3.Visible = False
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl14)
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(34, 76)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(782, 104)
        Me.XtraScrollableControl1.TabIndex = 2
        '
        'PanelControl14
        '
        Me.PanelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl14.Controls.Add(Me.LabelControl29)
        Me.PanelControl14.Controls.Add(Me.LabelControl8)
        Me.PanelControl14.Controls.Add(Me.LabelControl9)
        Me.PanelControl14.Controls.Add(Me.EmailReceiveScheduleSyncPwd)
        Me.PanelControl14.Controls.Add(Me.EmailReceiveScheduleSyncUser)
        Me.PanelControl14.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl14.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl14.Name = "PanelControl14"
        Me.PanelControl14.Size = New System.Drawing.Size(606, 92)
        Me.PanelControl14.TabIndex = 0
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(30, 26)
        Me.LabelControl29.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(82, 16)
        Me.LabelControl29.TabIndex = 1
        Me.LabelControl29.Tag = "207"
        Me.LabelControl29.Text = "Benutzername"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(469, 26)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl8.TabIndex = 1
        Me.LabelControl8.Tag = "289"
        Me.LabelControl8.Text = "Passwort"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(5, 4)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(333, 16)
        Me.LabelControl9.TabIndex = 1
        Me.LabelControl9.Tag = "218"
        Me.LabelControl9.Text = "Postfach-Einstellungen für Synchronisation bei Filialbetrieb"
        '
        'EmailReceiveScheduleSyncPwd
        '
        Me.EmailReceiveScheduleSyncPwd.Location = New System.Drawing.Point(531, 24)
        Me.EmailReceiveScheduleSyncPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.EmailReceiveScheduleSyncPwd.Name = "EmailReceiveScheduleSyncPwd"
        Me.EmailReceiveScheduleSyncPwd.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EmailReceiveScheduleSyncPwd.Size = New System.Drawing.Size(179, 22)
        Me.EmailReceiveScheduleSyncPwd.TabIndex = 3
        '
        'EmailReceiveScheduleSyncUser
        '
        Me.EmailReceiveScheduleSyncUser.Location = New System.Drawing.Point(126, 24)
        Me.EmailReceiveScheduleSyncUser.Margin = New System.Windows.Forms.Padding(4)
        Me.EmailReceiveScheduleSyncUser.Name = "EmailReceiveScheduleSyncUser"
        Me.EmailReceiveScheduleSyncUser.Size = New System.Drawing.Size(324, 22)
        Me.EmailReceiveScheduleSyncUser.TabIndex = 2
        '
        'LabelControl10
        '
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(30, 44)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(76, 16)
        Me.LabelControl10.TabIndex = 1
        Me.LabelControl10.Tag = "216"
        Me.LabelControl10.Text = "POP3 Server"
        '
        'EmailReceiveServerName
        '
        Me.EmailReceiveServerName.Location = New System.Drawing.Point(160, 40)
        Me.EmailReceiveServerName.Margin = New System.Windows.Forms.Padding(4)
        Me.EmailReceiveServerName.Name = "EmailReceiveServerName"
        Me.EmailReceiveServerName.Size = New System.Drawing.Size(324, 22)
        Me.EmailReceiveServerName.TabIndex = 1
        '
        'emailTestConnectionReceive
        '
        Me.emailTestConnectionReceive.Location = New System.Drawing.Point(491, 38)
        Me.emailTestConnectionReceive.Margin = New System.Windows.Forms.Padding(4)
        Me.emailTestConnectionReceive.Name = "emailTestConnectionReceive"
        Me.emailTestConnectionReceive.Size = New System.Drawing.Size(142, 29)
        Me.emailTestConnectionReceive.TabIndex = 6
        Me.emailTestConnectionReceive.Tag = "217"
        Me.emailTestConnectionReceive.Text = "Testverbindung"
        '
        'GroupControl16
        '
        Me.GroupControl16.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl16.AppearanceCaption.Options.UseFont = True
        Me.GroupControl16.Controls.Add(Me.LabelControl38)
        Me.GroupControl16.Controls.Add(Me.LabelControl37)
        Me.GroupControl16.Controls.Add(Me.DefaultEmailSyncTime)
        Me.GroupControl16.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl16.Location = New System.Drawing.Point(0, 557)
        Me.GroupControl16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(1391, 130)
        Me.GroupControl16.TabIndex = 9
        Me.GroupControl16.Tag = "212"
        Me.GroupControl16.Text = "Postausgang"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Location = New System.Drawing.Point(374, 46)
        Me.LabelControl38.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl38.TabIndex = 7
        Me.LabelControl38.Tag = "214"
        Me.LabelControl38.Text = "Minuten"
        '
        'LabelControl37
        '
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl37.Location = New System.Drawing.Point(29, 46)
        Me.LabelControl37.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(245, 16)
        Me.LabelControl37.TabIndex = 6
        Me.LabelControl37.Tag = "213"
        Me.LabelControl37.Text = "Postausgang automatisch versenden alle"
        '
        'DefaultEmailSyncTime
        '
        Me.DefaultEmailSyncTime.EditValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.DefaultEmailSyncTime.Location = New System.Drawing.Point(289, 42)
        Me.DefaultEmailSyncTime.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultEmailSyncTime.Name = "DefaultEmailSyncTime"
        Me.DefaultEmailSyncTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DefaultEmailSyncTime.Properties.Mask.EditMask = "n0"
        Me.DefaultEmailSyncTime.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DefaultEmailSyncTime.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.DefaultEmailSyncTime.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DefaultEmailSyncTime.Size = New System.Drawing.Size(78, 22)
        ToolTipTitleItem1.Text = "Postausgang automatisch versenden"
        ToolTipItem1.LeftIndent = 6
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.DefaultEmailSyncTime.SuperTip = SuperToolTip1
        Me.DefaultEmailSyncTime.TabIndex = 8
        '
        'GroupControl4
        '
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.emailSignature)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl4.Location = New System.Drawing.Point(0, 316)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(1391, 241)
        Me.GroupControl4.TabIndex = 5
        Me.GroupControl4.Tag = "211"
        Me.GroupControl4.Text = "Standard Signatur für neue E-Mails"
        '
        'emailSignature
        '
        Me.emailSignature.Location = New System.Drawing.Point(29, 44)
        Me.emailSignature.Margin = New System.Windows.Forms.Padding(4)
        Me.emailSignature.Name = "emailSignature"
        Me.emailSignature.Size = New System.Drawing.Size(498, 130)
        Me.emailSignature.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.PanelControl1)
        Me.GroupControl2.Controls.Add(Me.emailSMTPServer)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.emailPassword)
        Me.GroupControl2.Controls.Add(Me.emailUserName)
        Me.GroupControl2.Controls.Add(Me.emailFromName)
        Me.GroupControl2.Controls.Add(Me.emailFromAddress)
        Me.GroupControl2.Controls.Add(Me.emailSMTPAuthMode)
        Me.GroupControl2.Controls.Add(Me.emailTestConnection)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl72)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.LookAndFeel.SkinName = "Black"
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1391, 316)
        Me.GroupControl2.TabIndex = 3
        Me.GroupControl2.Tag = "205"
        Me.GroupControl2.Text = "E-Mail Einstellungen SENDEN"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.emailSMTPtlsMode)
        Me.PanelControl1.Controls.Add(Me.emailIdentify)
        Me.PanelControl1.Controls.Add(Me.CheckEdit2)
        Me.PanelControl1.Controls.Add(Me.emailSMTPsslMode)
        Me.PanelControl1.Controls.Add(Me.LabelControl71)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.emailPortnumber)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 199)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(549, 109)
        Me.PanelControl1.TabIndex = 5
        '
        'emailSMTPtlsMode
        '
        Me.emailSMTPtlsMode.Location = New System.Drawing.Point(362, 44)
        Me.emailSMTPtlsMode.Margin = New System.Windows.Forms.Padding(4)
        Me.emailSMTPtlsMode.Name = "emailSMTPtlsMode"
        Me.emailSMTPtlsMode.Properties.Caption = "TSL"
        Me.emailSMTPtlsMode.Size = New System.Drawing.Size(94, 21)
        Me.emailSMTPtlsMode.TabIndex = 3
        Me.emailSMTPtlsMode.Tag = "219"
        '
        'emailIdentify
        '
        Me.emailIdentify.EditValue = 0
        Me.emailIdentify.Location = New System.Drawing.Point(225, 74)
        Me.emailIdentify.Margin = New System.Windows.Forms.Padding(4)
        Me.emailIdentify.MenuManager = Me.RibbonControlSystem
        Me.emailIdentify.Name = "emailIdentify"
        Me.emailIdentify.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.emailIdentify.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ohne", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Kennwort", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Klartext", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Kerberos Version 5 (GSSAPI)", 3, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("NTLM", 4, -1)})
        Me.emailIdentify.Size = New System.Drawing.Size(281, 22)
        Me.emailIdentify.TabIndex = 4
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(222, 11)
        Me.CheckEdit2.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = "Standard"
        Me.CheckEdit2.Size = New System.Drawing.Size(94, 21)
        Me.CheckEdit2.TabIndex = 0
        Me.CheckEdit2.Tag = "202"
        '
        'emailSMTPsslMode
        '
        Me.emailSMTPsslMode.Location = New System.Drawing.Point(222, 44)
        Me.emailSMTPsslMode.Margin = New System.Windows.Forms.Padding(4)
        Me.emailSMTPsslMode.Name = "emailSMTPsslMode"
        Me.emailSMTPsslMode.Properties.Caption = "SSL"
        Me.emailSMTPsslMode.Size = New System.Drawing.Size(94, 21)
        Me.emailSMTPsslMode.TabIndex = 2
        Me.emailSMTPsslMode.Tag = "204"
        '
        'LabelControl71
        '
        Me.LabelControl71.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl71.Location = New System.Drawing.Point(21, 79)
        Me.LabelControl71.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(196, 16)
        Me.LabelControl71.TabIndex = 1
        Me.LabelControl71.Tag = "193"
        Me.LabelControl71.Text = "Identifizierung"
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(22, 14)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(192, 16)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Tag = "203"
        Me.LabelControl7.Text = "Port"
        '
        'emailPortnumber
        '
        Me.emailPortnumber.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.emailPortnumber.Location = New System.Drawing.Point(365, 10)
        Me.emailPortnumber.Margin = New System.Windows.Forms.Padding(4)
        Me.emailPortnumber.MenuManager = Me.RibbonControlSystem
        Me.emailPortnumber.Name = "emailPortnumber"
        Me.emailPortnumber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.emailPortnumber.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.emailPortnumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.emailPortnumber.Properties.MaxLength = 5
        Me.emailPortnumber.Properties.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.emailPortnumber.Size = New System.Drawing.Size(141, 22)
        Me.emailPortnumber.TabIndex = 1
        Me.emailPortnumber.TabStop = False
        '
        'emailSMTPServer
        '
        Me.emailSMTPServer.Location = New System.Drawing.Point(232, 142)
        Me.emailSMTPServer.Margin = New System.Windows.Forms.Padding(4)
        Me.emailSMTPServer.Name = "emailSMTPServer"
        Me.emailSMTPServer.Size = New System.Drawing.Size(281, 22)
        Me.emailSMTPServer.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(30, 146)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(195, 16)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Tag = "206"
        Me.LabelControl1.Text = "SMTP Server"
        '
        'emailPassword
        '
        Me.emailPassword.Location = New System.Drawing.Point(232, 174)
        Me.emailPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.emailPassword.Name = "emailPassword"
        Me.emailPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.emailPassword.Size = New System.Drawing.Size(281, 22)
        Me.emailPassword.TabIndex = 4
        '
        'emailUserName
        '
        Me.emailUserName.Location = New System.Drawing.Point(232, 111)
        Me.emailUserName.Margin = New System.Windows.Forms.Padding(4)
        Me.emailUserName.Name = "emailUserName"
        Me.emailUserName.Size = New System.Drawing.Size(281, 22)
        Me.emailUserName.TabIndex = 2
        '
        'emailFromName
        '
        Me.emailFromName.Location = New System.Drawing.Point(232, 48)
        Me.emailFromName.Margin = New System.Windows.Forms.Padding(4)
        Me.emailFromName.Name = "emailFromName"
        Me.emailFromName.Size = New System.Drawing.Size(281, 22)
        Me.emailFromName.TabIndex = 0
        '
        'emailFromAddress
        '
        Me.emailFromAddress.Location = New System.Drawing.Point(232, 79)
        Me.emailFromAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.emailFromAddress.Name = "emailFromAddress"
        Me.emailFromAddress.Size = New System.Drawing.Size(281, 22)
        Me.emailFromAddress.TabIndex = 1
        '
        'emailSMTPAuthMode
        '
        Me.emailSMTPAuthMode.Location = New System.Drawing.Point(28, 175)
        Me.emailSMTPAuthMode.Margin = New System.Windows.Forms.Padding(4)
        Me.emailSMTPAuthMode.MenuManager = Me.RibbonControlSystem
        Me.emailSMTPAuthMode.Name = "emailSMTPAuthMode"
        Me.emailSMTPAuthMode.Properties.Caption = "Passwort f. SMTP Server"
        Me.emailSMTPAuthMode.Size = New System.Drawing.Size(198, 21)
        Me.emailSMTPAuthMode.TabIndex = 7
        Me.emailSMTPAuthMode.Tag = "208"
        '
        'emailTestConnection
        '
        Me.emailTestConnection.Location = New System.Drawing.Point(565, 44)
        Me.emailTestConnection.Margin = New System.Windows.Forms.Padding(4)
        Me.emailTestConnection.Name = "emailTestConnection"
        Me.emailTestConnection.Size = New System.Drawing.Size(152, 29)
        Me.emailTestConnection.TabIndex = 6
        Me.emailTestConnection.Tag = "217"
        Me.emailTestConnection.Text = "Testverbindung"
        Me.emailTestConnection.Visible = False
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(30, 80)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(195, 16)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Tag = "210"
        Me.LabelControl5.Text = "E-Mail Adresse Absender"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(30, 48)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(195, 16)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Tag = "209"
        Me.LabelControl4.Text = "Name Absender"
        '
        'LabelControl72
        '
        Me.LabelControl72.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl72.Location = New System.Drawing.Point(642, 259)
        Me.LabelControl72.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(194, 16)
        Me.LabelControl72.TabIndex = 1
        Me.LabelControl72.Tag = "208"
        Me.LabelControl72.Text = "Kennwort"
        Me.LabelControl72.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(30, 114)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(195, 16)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Tag = "207"
        Me.LabelControl2.Text = "Benutzername"
        '
        'XtraTabImportantEmail
        '
        Me.XtraTabImportantEmail.Controls.Add(Me.PanelControl10)
        Me.XtraTabImportantEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabImportantEmail.Name = "XtraTabImportantEmail"
        Me.XtraTabImportantEmail.PageVisible = False
        Me.XtraTabImportantEmail.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabImportantEmail.Tag = ""
        Me.XtraTabImportantEmail.Text = "Wichtige E-Mail Adressen"
        '
        'PanelControl10
        '
        Me.PanelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl10.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelControl10.Appearance.Options.UseBackColor = True
        Me.PanelControl10.Controls.Add(Me.GridControlEmailAdr)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl10.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl10.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1391, 707)
        Me.PanelControl10.TabIndex = 0
        '
        'GridControlEmailAdr
        '
        Me.GridControlEmailAdr.DataSource = Me.EmailadressbuchBindingSource1
        Me.GridControlEmailAdr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlEmailAdr.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridControlEmailAdr.EmbeddedNavigator.TextStringFormat = "Eintrag {0} von {1}"
        Me.GridControlEmailAdr.Location = New System.Drawing.Point(4, 4)
        Me.GridControlEmailAdr.MainView = Me.GridView1
        Me.GridControlEmailAdr.Margin = New System.Windows.Forms.Padding(4)
        Me.GridControlEmailAdr.Name = "GridControlEmailAdr"
        Me.GridControlEmailAdr.Size = New System.Drawing.Size(1383, 698)
        Me.GridControlEmailAdr.TabIndex = 0
        Me.GridControlEmailAdr.UseEmbeddedNavigator = True
        Me.GridControlEmailAdr.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'EmailadressbuchBindingSource1
        '
        Me.EmailadressbuchBindingSource1.DataMember = "emailadressbuch"
        Me.EmailadressbuchBindingSource1.DataSource = Me.Sms_pro_pabDataSet
    End Sub

End Class
