Partial Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim SuperToolTip144 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem144 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem144 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip145 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem145 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem145 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BackgroundLogo.Size = New System.Drawing.Size(234, 164)
        Me.BackgroundLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BackgroundLogo.TabIndex = 11
        Me.BackgroundLogo.TabStop = False
        '
        'cmdRemoveBackgroundLogo
        '
        Me.cmdRemoveBackgroundLogo.Location = New System.Drawing.Point(380, 180)
        Me.cmdRemoveBackgroundLogo.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdRemoveBackgroundLogo.Name = "cmdRemoveBackgroundLogo"
        Me.cmdRemoveBackgroundLogo.Size = New System.Drawing.Size(94, 29)
        Me.cmdRemoveBackgroundLogo.TabIndex = 12
        Me.cmdRemoveBackgroundLogo.Tag = "241"
        Me.cmdRemoveBackgroundLogo.Text = "Löschen"
        '
        'cmdOpenBackgroundLogo
        '
        Me.cmdOpenBackgroundLogo.Location = New System.Drawing.Point(279, 180)
        Me.cmdOpenBackgroundLogo.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdOpenBackgroundLogo.Name = "cmdOpenBackgroundLogo"
        Me.cmdOpenBackgroundLogo.Size = New System.Drawing.Size(94, 29)
        Me.cmdOpenBackgroundLogo.TabIndex = 12
        Me.cmdOpenBackgroundLogo.Tag = "240"
        Me.cmdOpenBackgroundLogo.Text = "Öffnen"
        '
        'GroupControl30
        '
        Me.GroupControl30.Controls.Add(Me.UseSkinButton)
        Me.GroupControl30.Controls.Add(Me.SkinList)
        Me.GroupControl30.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl30.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl30.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl30.Name = "GroupControl30"
        Me.GroupControl30.Size = New System.Drawing.Size(734, 304)
        Me.GroupControl30.TabIndex = 13
        Me.GroupControl30.Tag = "337"
        Me.GroupControl30.Text = "Desktop Themen"
        '
        'UseSkinButton
        '
        Me.UseSkinButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.UseSkinButton.Location = New System.Drawing.Point(280, 254)
        Me.UseSkinButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UseSkinButton.Name = "UseSkinButton"
        Me.UseSkinButton.Size = New System.Drawing.Size(195, 29)
        Me.UseSkinButton.TabIndex = 4
        Me.UseSkinButton.Tag = "338"
        Me.UseSkinButton.Text = "Sofort Verwenden"
        '
        'SkinList
        '
        Me.SkinList.Location = New System.Drawing.Point(22, 42)
        Me.SkinList.Margin = New System.Windows.Forms.Padding(4)
        Me.SkinList.Name = "SkinList"
        Me.SkinList.Size = New System.Drawing.Size(234, 239)
        Me.SkinList.TabIndex = 3
        '
        'XtraTabPageFilialist
        '
        Me.XtraTabPageFilialist.Controls.Add(Me.XtraScrollableControl6)
        Me.XtraTabPageFilialist.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPageFilialist.Name = "XtraTabPageFilialist"
        Me.XtraTabPageFilialist.PageVisible = False
        Me.XtraTabPageFilialist.Size = New System.Drawing.Size(1391, 707)
        Me.XtraTabPageFilialist.Tag = "149"
        Me.XtraTabPageFilialist.Text = "Einstellungen Filialbetrieb"
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Controls.Add(Me.GroupControl18)
        Me.XtraScrollableControl6.Controls.Add(Me.GroupControl20)
        Me.XtraScrollableControl6.Controls.Add(Me.GroupControl19)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl6.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(1391, 707)
        Me.XtraScrollableControl6.TabIndex = 3
        '
        'GroupControl18
        '
        Me.GroupControl18.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl18.AppearanceCaption.Options.UseFont = True
        Me.GroupControl18.Controls.Add(Me.LabelControl44)
        Me.GroupControl18.Controls.Add(Me.PanelControlSyncTime)
        Me.GroupControl18.Controls.Add(Me.CheckedListBoxControl2)
        Me.GroupControl18.Controls.Add(Me.SyncType)
        Me.GroupControl18.Controls.Add(Me.DefaultScheduleReceiveSync)
        Me.GroupControl18.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl18.Location = New System.Drawing.Point(0, 405)
        Me.GroupControl18.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl18.Name = "GroupControl18"
        Me.GroupControl18.Size = New System.Drawing.Size(1391, 269)
        Me.GroupControl18.TabIndex = 0
        Me.GroupControl18.Tag = "352"
        Me.GroupControl18.Text = "Empfang von Synchronisationsdaten"
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl44.Location = New System.Drawing.Point(22, 142)
        Me.LabelControl44.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(634, 16)
        Me.LabelControl44.TabIndex = 14
        Me.LabelControl44.Tag = "356"
        Me.LabelControl44.Text = "Folgende Daten sollen empfangen werden"
        Me.LabelControl44.Visible = False
        '
        'PanelControlSyncTime
        '
        Me.PanelControlSyncTime.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlSyncTime.Controls.Add(Me.LabelControl41)
        Me.PanelControlSyncTime.Controls.Add(Me.SyncTime)
        Me.PanelControlSyncTime.Location = New System.Drawing.Point(322, 94)
        Me.PanelControlSyncTime.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControlSyncTime.Name = "PanelControlSyncTime"
        Me.PanelControlSyncTime.Size = New System.Drawing.Size(144, 42)
        Me.PanelControlSyncTime.TabIndex = 12
        '
        'LabelControl41
        '
        Me.LabelControl41.Location = New System.Drawing.Point(85, 6)
        Me.LabelControl41.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(45, 16)
        Me.LabelControl41.TabIndex = 10
        Me.LabelControl41.Tag = "355"
        Me.LabelControl41.Text = "Minuten"
        '
        'SyncTime
        '
        Me.SyncTime.EditValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.SyncTime.Location = New System.Drawing.Point(0, 2)
        Me.SyncTime.Margin = New System.Windows.Forms.Padding(4)
        Me.SyncTime.Name = "SyncTime"
        Me.SyncTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SyncTime.Properties.Mask.EditMask = "n0"
        Me.SyncTime.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SyncTime.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.SyncTime.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SyncTime.Size = New System.Drawing.Size(78, 22)
        ToolTipTitleItem144.Text = "Postausgang automatisch versenden"
        ToolTipItem144.LeftIndent = 6
        SuperToolTip144.Items.Add(ToolTipTitleItem144)
        SuperToolTip144.Items.Add(ToolTipItem144)
        Me.SyncTime.SuperTip = SuperToolTip144
        Me.SyncTime.TabIndex = 11
        '
        'CheckedListBoxControl2
        '
        Me.CheckedListBoxControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.CheckedListBoxControl2.Appearance.Options.UseBackColor = True
        Me.CheckedListBoxControl2.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("1", "Termine"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("2", "Mitarbeiterdaten"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("3", "Kundendaten"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("4", "Umsätze")})
        Me.CheckedListBoxControl2.Location = New System.Drawing.Point(36, 161)
        Me.CheckedListBoxControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckedListBoxControl2.Name = "CheckedListBoxControl2"
        Me.CheckedListBoxControl2.Size = New System.Drawing.Size(221, 85)
        Me.CheckedListBoxControl2.TabIndex = 13
        Me.CheckedListBoxControl2.Tag = "351"
        Me.CheckedListBoxControl2.Visible = False
        '
        'SyncType
        '
        Me.SyncType.EditValue = 0
        Me.SyncType.Location = New System.Drawing.Point(39, 64)
        Me.SyncType.Margin = New System.Windows.Forms.Padding(4)
        Me.SyncType.Name = "SyncType"
        Me.SyncType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SyncType.Properties.Appearance.Options.UseBackColor = True
        Me.SyncType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SyncType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Manuelle Synchronisation"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Automatische Synchronisation alle")})
        Me.SyncType.Size = New System.Drawing.Size(275, 59)
        Me.SyncType.TabIndex = 5
        Me.SyncType.Tag = "354"
        '
        'DefaultScheduleReceiveSync
        '
        Me.DefaultScheduleReceiveSync.Location = New System.Drawing.Point(18, 41)
        Me.DefaultScheduleReceiveSync.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultScheduleReceiveSync.Name = "DefaultScheduleReceiveSync"
        Me.DefaultScheduleReceiveSync.Properties.Caption = "Synchronisationsdaten per E-Mail empfangen (Postfach wird in Tab E-Mail eingestel" & _
    "lt)"
        Me.DefaultScheduleReceiveSync.Size = New System.Drawing.Size(558, 21)
        Me.DefaultScheduleReceiveSync.TabIndex = 3
        Me.DefaultScheduleReceiveSync.Tag = "353"
        '
        'GroupControl20
        '
        Me.GroupControl20.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl20.AppearanceCaption.Options.UseFont = True
        Me.GroupControl20.Controls.Add(Me.LabelControl43)
        Me.GroupControl20.Controls.Add(Me.CheckedListBoxControl1)
        Me.GroupControl20.Controls.Add(Me.DefaultScheduleSendSyncTo)
        Me.GroupControl20.Controls.Add(Me.SendSyncMode)
        Me.GroupControl20.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl20.Location = New System.Drawing.Point(0, 99)
        Me.GroupControl20.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(1391, 306)
        Me.GroupControl20.TabIndex = 2
        Me.GroupControl20.Tag = "348"
        Me.GroupControl20.Text = "Versand von Synchronisationsdaten"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl43.Location = New System.Drawing.Point(22, 182)
        Me.LabelControl43.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(660, 16)
        Me.LabelControl43.TabIndex = 14
        Me.LabelControl43.Tag = "350"
        Me.LabelControl43.Text = "Folgende Daten sollen versendet werden"
        Me.LabelControl43.Visible = False
        '
        'CheckedListBoxControl1
        '
        Me.CheckedListBoxControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.CheckedListBoxControl1.Appearance.Options.UseBackColor = True
        Me.CheckedListBoxControl1.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("1", "Termine"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("2", "Mitarbeiterdaten"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("3", "Kundendaten"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("4", "Umsätze")})
        Me.CheckedListBoxControl1.Location = New System.Drawing.Point(42, 205)
        Me.CheckedListBoxControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckedListBoxControl1.Name = "CheckedListBoxControl1"
        Me.CheckedListBoxControl1.Size = New System.Drawing.Size(221, 85)
        Me.CheckedListBoxControl1.TabIndex = 13
        Me.CheckedListBoxControl1.Tag = "351"
        Me.CheckedListBoxControl1.Visible = False
        '
        'DefaultScheduleSendSyncTo
        '
        Me.DefaultScheduleSendSyncTo.Location = New System.Drawing.Point(42, 142)
        Me.DefaultScheduleSendSyncTo.Margin = New System.Windows.Forms.Padding(4)
        Me.DefaultScheduleSendSyncTo.Name = "DefaultScheduleSendSyncTo"
        Me.DefaultScheduleSendSyncTo.Properties.Mask.EditMask = ".+@.+\..+"
        Me.DefaultScheduleSendSyncTo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.DefaultScheduleSendSyncTo.Size = New System.Drawing.Size(380, 22)
        Me.DefaultScheduleSendSyncTo.TabIndex = 4
        '
        'SendSyncMode
        '
        Me.SendSyncMode.EditValue = 0
        Me.SendSyncMode.Location = New System.Drawing.Point(22, 31)
        Me.SendSyncMode.Margin = New System.Windows.Forms.Padding(4)
        Me.SendSyncMode.Name = "SendSyncMode"
        Me.SendSyncMode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SendSyncMode.Properties.Appearance.Options.UseBackColor = True
        Me.SendSyncMode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SendSyncMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Keine Daten senden"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Sende alle Daten nur an die Filialrechner (alle Filialen haben dieselben Daten)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Sende nur die Daten für die jeweilige Filiale (nur Zentrale kennt alle Daten/Te" & _
                    "rmine)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Sende alles nur an eine E-Mail Adresse. E-Mail Adresse ist:")})
        Me.SendSyncMode.Size = New System.Drawing.Size(589, 110)
        Me.SendSyncMode.TabIndex = 5
        Me.SendSyncMode.Tag = "349"
        '
        'GroupControl19
        '
        Me.GroupControl19.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupControl19.AppearanceCaption.Options.UseFont = True
        Me.GroupControl19.Controls.Add(Me.WhoAmI)
        Me.GroupControl19.Controls.Add(Me.LabelControl42)
        Me.GroupControl19.Controls.Add(Me.OperationalType)
        Me.GroupControl19.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl19.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl19.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl19.Name = "GroupControl19"
        Me.GroupControl19.Size = New System.Drawing.Size(1391, 99)
        Me.GroupControl19.TabIndex = 1
        Me.GroupControl19.Tag = "345"
        Me.GroupControl19.Text = "Allgemein"
        '
        'WhoAmI
        '
        Me.WhoAmI.Location = New System.Drawing.Point(204, 39)
        Me.WhoAmI.Margin = New System.Windows.Forms.Padding(4)
        Me.WhoAmI.Name = "WhoAmI"
        Me.WhoAmI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.WhoAmI.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("strasse", "strasse", 41, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("plz", "plz", 19, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ort", "ort", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.WhoAmI.Properties.DataSource = Me.CompanyBindingSource
        Me.WhoAmI.Properties.DisplayMember = "bezeichnung"
        Me.WhoAmI.Properties.ShowHeader = False
        Me.WhoAmI.Properties.ValueMember = "id"
        Me.WhoAmI.Size = New System.Drawing.Size(326, 22)
        Me.WhoAmI.TabIndex = 7
        '
        'LabelControl42
        '
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl42.Location = New System.Drawing.Point(22, 42)
        Me.LabelControl42.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(174, 16)
        Me.LabelControl42.TabIndex = 6
        Me.LabelControl42.Tag = "346"
        Me.LabelControl42.Text = "Dieser Rechner ist:"
        '
        'OperationalType
        '
        Me.OperationalType.EditValue = 0
        Me.OperationalType.Location = New System.Drawing.Point(552, 29)
        Me.OperationalType.Margin = New System.Windows.Forms.Padding(4)
        Me.OperationalType.Name = "OperationalType"
        Me.OperationalType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.OperationalType.Properties.Appearance.Options.UseBackColor = True
        Me.OperationalType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.OperationalType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Zentrale"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Filiale")})
        Me.OperationalType.Size = New System.Drawing.Size(104, 59)
        Me.OperationalType.TabIndex = 5
        Me.OperationalType.Tag = "347"
        '
        'RightsBindingSource1
        '
        Me.RightsBindingSource1.DataMember = "rights"
        Me.RightsBindingSource1.DataSource = Me.Sms_pro_systemGRDataSet
        '
        'Land_luTableAdapter
        '
        Me.Land_luTableAdapter.ClearBeforeFill = True
        '
        'Bundesland_luTableAdapter
        '
        Me.Bundesland_luTableAdapter.ClearBeforeFill = True
        '
        'EmailadressbuchTableAdapter1
        '
        Me.EmailadressbuchTableAdapter1.ClearBeforeFill = True
        '
        'Pers_discount_luTableAdapter
        '
        Me.Pers_discount_luTableAdapter.ClearBeforeFill = True
        '
        'RightsTableAdapter
        '
        Me.RightsTableAdapter.ClearBeforeFill = True
        '
        'Bondruck_luTableAdapter
        '
        Me.Bondruck_luTableAdapter.ClearBeforeFill = True
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(299, 32)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl39.TabIndex = 7
        Me.LabelControl39.Text = "Minuten"
        '
        'LabelControl40
        '
        Me.LabelControl40.Location = New System.Drawing.Point(23, 32)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(196, 13)
        Me.LabelControl40.TabIndex = 6
        Me.LabelControl40.Text = "Postausgang automatisch versenden alle"
        '
        'SpinEdit1
        '
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(231, 29)
        Me.SpinEdit1.Name = "SpinEdit1"
        Me.SpinEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit1.Properties.Mask.EditMask = "n0"
        Me.SpinEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEdit1.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.SpinEdit1.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEdit1.Size = New System.Drawing.Size(62, 22)
        ToolTipTitleItem145.Text = "Postausgang automatisch versenden"
        ToolTipItem145.LeftIndent = 6
        SuperToolTip145.Items.Add(ToolTipTitleItem145)
        SuperToolTip145.Items.Add(ToolTipItem145)
        Me.SpinEdit1.SuperTip = SuperToolTip145
        Me.SpinEdit1.TabIndex = 8
        '
        'CompanyTableAdapter
        '
        Me.CompanyTableAdapter.ClearBeforeFill = True
        '
        'Skr_accountframe_luTableAdapter
        '
        Me.Skr_accountframe_luTableAdapter.ClearBeforeFill = True
        '
        'GroupTableAdapter
        '
        Me.GroupTableAdapter.ClearBeforeFill = True
        '
        'SkrTableAdapter
        '
        Me.SkrTableAdapter.ClearBeforeFill = True
        '
        'Skr_function_luTableAdapter
        '
        Me.Skr_function_luTableAdapter.ClearBeforeFill = True
        '
        'CostElementDefinitionsTableAdapter
        '
        Me.CostElementDefinitionsTableAdapter.ClearBeforeFill = True
        '
        'MdiSystemeinstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1554, 864)
        Me.Controls.Add(Me.XtraTabControlSystem)
        Me.Controls.Add(Me.RibbonControlSystem)
        Me.LookAndFeel.SkinName = "Black"
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MdiSystemeinstellungen"
        Me.Tag = "129"
        Me.Text = "Systemeinstellungen"
        Me.ContextMenuDienstleistungsart.ResumeLayout(False)
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuDienstleistung.ResumeLayout(False)
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemeinstellungenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormatstringluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.conti.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControlSystem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControlSystem.ResumeLayout(False)
        Me.XtraTabPageCompany.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.companyList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_pabDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GroupControl24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl24.ResumeLayout(False)
        Me.GroupControl24.PerformLayout()
        CType(Me.CompGuid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompSyncAdr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl21.ResumeLayout(False)
        Me.GroupControl21.PerformLayout()
        CType(Me.SteuernummerTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BetriebsnummerTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl22.ResumeLayout(False)
        Me.GroupControl22.PerformLayout()
        CType(Me.Inhaber_nameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Inhaber_vornameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl23.ResumeLayout(False)
        Me.GroupControl23.PerformLayout()
        CType(Me.SmallBusiness.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControlSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompHeadquarter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bezeichnung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WwwTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StrasseTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlzTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrtTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelefonTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LandLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LandluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BundeslandLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BundeslandluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.XtraTabCashAccounts.ResumeLayout(False)
        CType(Me.SplitContainerControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl4.ResumeLayout(False)
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        CType(Me.KassenListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CADetailPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CADetailPanel.ResumeLayout(False)
        Me.CADetailPanel.PerformLayout()
        CType(Me.CADefault.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAAccountFrame.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountFrameBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CACompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CADescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAuid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        Me.XtraTabPageSkr.ResumeLayout(False)
        CType(Me.SplitContainerControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl5.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CostElementDefinitionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkrBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountFrameListBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkrGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkrGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkrfunctionluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageUsers.ResumeLayout(False)
        CType(Me.SplitContainerUserManagement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerUserManagement.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.dbUserAdministration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        CType(Me.PanelUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUser.ResumeLayout(False)
        Me.PanelUser.PerformLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.RightControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemGRDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightControlView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gruppeLU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageEmail.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.PanelControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl14.ResumeLayout(False)
        Me.PanelControl14.PerformLayout()
        CType(Me.EmailReceiveScheduleSyncPwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailReceiveScheduleSyncUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailReceiveServerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl16.ResumeLayout(False)
        CType(Me.DefaultEmailSyncTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.emailSignature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.emailSMTPtlsMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailIdentify.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailSMTPsslMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailPortnumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailSMTPServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailUserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailFromName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailFromAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailSMTPAuthMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabImportantEmail.ResumeLayout(False)
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.GridControlEmailAdr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailadressbuchBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageFormatting.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        CType(Me.GroupControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl13.ResumeLayout(False)
        Me.GroupControl13.PerformLayout()
        CType(Me.OpenDrawerWithPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DrawerPin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DrawerT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DrawerOpen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DrawerT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl11.ResumeLayout(False)
        Me.GroupControl11.PerformLayout()
        CType(Me.BonFreeFormatString, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BonFreeFormatString.ResumeLayout(False)
        Me.BonFreeFormatString.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowBon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonReceiptFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonReceiptNumberCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl27.ResumeLayout(False)
        CType(Me.BonBankTransferText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl15.ResumeLayout(False)
        Me.PanelControl15.PerformLayout()
        CType(Me.BonBankTransferTextSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl16.ResumeLayout(False)
        CType(Me.GroupControl29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl29.ResumeLayout(False)
        Me.GroupControl29.PerformLayout()
        CType(Me.BonTseProtocol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl26.ResumeLayout(False)
        CType(Me.BonFooterText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.BonFooterTextSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl13.ResumeLayout(False)
        CType(Me.BonFooterThankYou.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BonHeader.ResumeLayout(False)
        Me.BonHeader.PerformLayout()
        CType(Me.GroupControl35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl35.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.BonHeaderTextSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        CType(Me.BonHeaderText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonLogoHeaderSideBySide.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonIssueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonReceiptPrefix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl10.ResumeLayout(False)
        Me.GroupControl10.PerformLayout()
        CType(Me.PanelScale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelScale.ResumeLayout(False)
        Me.PanelScale.PerformLayout()
        CType(Me.BonLogoScaleRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonLogoScaleOnOff.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl12.ResumeLayout(False)
        CType(Me.BonLogoPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        Me.GroupControl12.PerformLayout()
        CType(Me.BonMarginLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonMarginRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonMarginBottom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonMarginTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonExpertGrp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BonExpertGrp.ResumeLayout(False)
        Me.BonExpertGrp.PerformLayout()
        CType(Me.BonPOSCpl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonPOSFont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonPrinter, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
