<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDiscount
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDiscount))
        Me.MwstsatzBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SmsprosystemDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.KindOfSum = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.dbPreis = New DevExpress.XtraEditors.TextEdit()
        Me.dbBrutto = New DevExpress.XtraEditors.TextEdit()
        Me.dbPercent = New DevExpress.XtraEditors.TextEdit()
        Me.dbBeschreibung = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lmwst = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lnetto = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbrutto = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.edSumEK = New System.Windows.Forms.Label()
        Me.edSUM = New System.Windows.Forms.Label()
        Me.radionetto = New DevExpress.XtraEditors.CheckButton()
        Me.radiobrutto = New DevExpress.XtraEditors.CheckButton()
        Me.VAT = New DevExpress.XtraEditors.LookUpEdit()
        Me.VATLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Mwst_satzTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.KindOfSum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbPreis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBrutto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBeschreibung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.VAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MwstsatzBindingSource
        '
        Me.MwstsatzBindingSource.DataMember = "mwst_satz"
        Me.MwstsatzBindingSource.DataSource = Me.SmsprosystemDataSetBindingSource
        '
        'SmsprosystemDataSetBindingSource
        '
        Me.SmsprosystemDataSetBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.SmsprosystemDataSetBindingSource.Position = 0
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.KindOfSum)
        Me.PanelControl1.Controls.Add(Me.dbPreis)
        Me.PanelControl1.Controls.Add(Me.dbBrutto)
        Me.PanelControl1.Controls.Add(Me.dbPercent)
        Me.PanelControl1.Controls.Add(Me.dbBeschreibung)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.edSumEK)
        Me.PanelControl1.Controls.Add(Me.edSUM)
        Me.PanelControl1.Controls.Add(Me.radionetto)
        Me.PanelControl1.Controls.Add(Me.radiobrutto)
        Me.PanelControl1.Controls.Add(Me.VAT)
        Me.PanelControl1.Controls.Add(Me.VATLabel)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.label1)
        Me.PanelControl1.Controls.Add(Me.Label10)
        Me.PanelControl1.Controls.Add(Me.Label9)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 2)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(616, 480)
        Me.PanelControl1.TabIndex = 3
        '
        'KindOfSum
        '
        Me.KindOfSum.Location = New System.Drawing.Point(320, 123)
        Me.KindOfSum.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.KindOfSum.Name = "KindOfSum"
        Me.KindOfSum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.KindOfSum.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Summe Dienstleistungen", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Summe Produktverkauf", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Gesamtsumme", 2, -1)})
        Me.KindOfSum.Size = New System.Drawing.Size(255, 26)
        Me.KindOfSum.TabIndex = 8
        '
        'dbPreis
        '
        Me.dbPreis.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.dbPreis.Location = New System.Drawing.Point(144, 188)
        Me.dbPreis.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbPreis.Name = "dbPreis"
        Me.dbPreis.Properties.Appearance.BackColor = System.Drawing.Color.MistyRose
        Me.dbPreis.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dbPreis.Properties.Appearance.Options.UseBackColor = True
        Me.dbPreis.Properties.Appearance.Options.UseFont = True
        Me.dbPreis.Properties.Appearance.Options.UseTextOptions = True
        Me.dbPreis.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbPreis.Properties.Mask.EditMask = "c"
        Me.dbPreis.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.dbPreis.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbPreis.Size = New System.Drawing.Size(120, 27)
        Me.dbPreis.TabIndex = 1
        '
        'dbBrutto
        '
        Me.dbBrutto.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.dbBrutto.Location = New System.Drawing.Point(458, 220)
        Me.dbBrutto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbBrutto.Name = "dbBrutto"
        Me.dbBrutto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dbBrutto.Properties.Appearance.Options.UseFont = True
        Me.dbBrutto.Properties.Appearance.Options.UseTextOptions = True
        Me.dbBrutto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbBrutto.Properties.Mask.EditMask = "c"
        Me.dbBrutto.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.dbBrutto.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbBrutto.Size = New System.Drawing.Size(117, 27)
        Me.dbBrutto.TabIndex = 7
        Me.dbBrutto.Visible = False
        '
        'dbPercent
        '
        Me.dbPercent.EditValue = 0.0!
        Me.dbPercent.Location = New System.Drawing.Point(144, 123)
        Me.dbPercent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbPercent.Name = "dbPercent"
        Me.dbPercent.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dbPercent.Properties.Appearance.Options.UseFont = True
        Me.dbPercent.Properties.Appearance.Options.UseTextOptions = True
        Me.dbPercent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbPercent.Properties.DisplayFormat.FormatString = "p"
        Me.dbPercent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbPercent.Properties.Mask.EditMask = "p"
        Me.dbPercent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.dbPercent.Size = New System.Drawing.Size(120, 27)
        Me.dbPercent.TabIndex = 0
        Me.dbPercent.Tag = "Percent (Numeric)"
        '
        'dbBeschreibung
        '
        Me.dbBeschreibung.Location = New System.Drawing.Point(144, 266)
        Me.dbBeschreibung.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbBeschreibung.Name = "dbBeschreibung"
        Me.dbBeschreibung.Size = New System.Drawing.Size(447, 26)
        Me.dbBeschreibung.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(20, 273)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 19)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Beschreibung"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lmwst)
        Me.GroupControl1.Controls.Add(Me.Label6)
        Me.GroupControl1.Controls.Add(Me.lnetto)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.lbrutto)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Location = New System.Drawing.Point(18, 324)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(573, 135)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Preisinfo"
        '
        'lmwst
        '
        Me.lmwst.AutoSize = True
        Me.lmwst.Location = New System.Drawing.Point(124, 100)
        Me.lmwst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lmwst.Name = "lmwst"
        Me.lmwst.Size = New System.Drawing.Size(24, 19)
        Me.lmwst.TabIndex = 3
        Me.lmwst.Text = "..."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 100)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 19)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "MWST:"
        '
        'lnetto
        '
        Me.lnetto.AutoSize = True
        Me.lnetto.Location = New System.Drawing.Point(124, 72)
        Me.lnetto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnetto.Name = "lnetto"
        Me.lnetto.Size = New System.Drawing.Size(24, 19)
        Me.lnetto.TabIndex = 3
        Me.lnetto.Text = "..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(26, 72)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 19)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "netto:"
        '
        'lbrutto
        '
        Me.lbrutto.AutoSize = True
        Me.lbrutto.Location = New System.Drawing.Point(124, 44)
        Me.lbrutto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbrutto.Name = "lbrutto"
        Me.lbrutto.Size = New System.Drawing.Size(24, 19)
        Me.lbrutto.TabIndex = 3
        Me.lbrutto.Text = "..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 44)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 19)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "brutto:"
        '
        'edSumEK
        '
        Me.edSumEK.AutoSize = True
        Me.edSumEK.BackColor = System.Drawing.Color.Transparent
        Me.edSumEK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.edSumEK.Location = New System.Drawing.Point(330, 44)
        Me.edSumEK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.edSumEK.Name = "edSumEK"
        Me.edSumEK.Size = New System.Drawing.Size(25, 21)
        Me.edSumEK.TabIndex = 3
        Me.edSumEK.Text = "..."
        Me.edSumEK.Visible = False
        '
        'edSUM
        '
        Me.edSUM.AutoSize = True
        Me.edSUM.BackColor = System.Drawing.Color.Transparent
        Me.edSUM.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.edSUM.Location = New System.Drawing.Point(330, 24)
        Me.edSUM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.edSUM.Name = "edSUM"
        Me.edSUM.Size = New System.Drawing.Size(25, 21)
        Me.edSUM.TabIndex = 3
        Me.edSUM.Text = "..."
        '
        'radionetto
        '
        Me.radionetto.GroupIndex = 1
        Me.radionetto.Location = New System.Drawing.Point(330, 184)
        Me.radionetto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.radionetto.Name = "radionetto"
        Me.radionetto.Size = New System.Drawing.Size(58, 34)
        Me.radionetto.TabIndex = 3
        Me.radionetto.TabStop = False
        Me.radionetto.Text = "netto"
        '
        'radiobrutto
        '
        Me.radiobrutto.Checked = True
        Me.radiobrutto.GroupIndex = 1
        Me.radiobrutto.Location = New System.Drawing.Point(274, 184)
        Me.radiobrutto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.radiobrutto.Name = "radiobrutto"
        Me.radiobrutto.Size = New System.Drawing.Size(58, 34)
        Me.radiobrutto.TabIndex = 2
        Me.radiobrutto.Text = "brutto"
        '
        'VAT
        '
        Me.VAT.Location = New System.Drawing.Point(144, 226)
        Me.VAT.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.VAT.Name = "VAT"
        Me.VAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VAT.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.VAT.Properties.DataSource = Me.MwstsatzBindingSource
        Me.VAT.Properties.DisplayMember = "bezeichnung"
        Me.VAT.Properties.NullText = ""
        Me.VAT.Properties.ShowFooter = False
        Me.VAT.Properties.ShowHeader = False
        Me.VAT.Properties.ValueMember = "id_intern"
        Me.VAT.Size = New System.Drawing.Size(120, 26)
        Me.VAT.TabIndex = 4
        '
        'VATLabel
        '
        Me.VATLabel.AutoSize = True
        Me.VATLabel.BackColor = System.Drawing.Color.Transparent
        Me.VATLabel.Location = New System.Drawing.Point(20, 234)
        Me.VATLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.VATLabel.Name = "VATLabel"
        Me.VATLabel.Size = New System.Drawing.Size(54, 19)
        Me.VATLabel.TabIndex = 3
        Me.VATLabel.Text = "MWST"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(21, 24)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(221, 19)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Die bisherige Summe beträgt:"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.BackColor = System.Drawing.Color.Transparent
        Me.label1.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.label1.Location = New System.Drawing.Point(20, 94)
        Me.label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(533, 21)
        Me.label1.TabIndex = 2
        Me.label1.Text = "Bitte geben Sie einen Rabatt und evtl. eine Beschreibung ein."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(276, 130)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 19)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "von"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(20, 130)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 19)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Rabatt in %"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(20, 195)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Rabatt absolut"
        '
        'Mwst_satzTableAdapter
        '
        Me.Mwst_satzTableAdapter.ClearBeforeFill = True
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.OK_Button.Location = New System.Drawing.Point(380, 495)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(105, 68)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(494, 495)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Schließen"
        '
        'DlgDiscount
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(616, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgDiscount"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rabatt"
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.KindOfSum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbPreis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBrutto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBeschreibung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.VAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MwstsatzBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SmsprosystemDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mwst_satzTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dbBrutto As DevExpress.XtraEditors.TextEdit
    Private WithEvents dbPercent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbBeschreibung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lmwst As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lnetto As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbrutto As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents edSUM As System.Windows.Forms.Label
    Friend WithEvents radionetto As DevExpress.XtraEditors.CheckButton
    Friend WithEvents radiobrutto As DevExpress.XtraEditors.CheckButton
    Friend WithEvents VAT As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents VATLabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dbPreis As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edSumEK As System.Windows.Forms.Label
    Friend WithEvents KindOfSum As DevExpress.XtraEditors.ImageComboBoxEdit

End Class
