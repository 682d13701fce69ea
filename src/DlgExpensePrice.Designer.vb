<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgExpensePrice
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgExpensePrice))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.cmdSearchArticle = New DevExpress.XtraEditors.SimpleButton
        Me.dbPrice = New DevExpress.XtraEditors.TextEdit
        Me.dbBeschreibung = New DevExpress.XtraEditors.TextEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.radionetto = New DevExpress.XtraEditors.CheckButton
        Me.radiobrutto = New DevExpress.XtraEditors.CheckButton
        Me.VAT = New DevExpress.XtraEditors.LookUpEdit
        Me.MwstsatzBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SmsprosystemDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet
        Me.VATLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.edAccount = New DevExpress.XtraEditors.TextEdit
        Me.edAccountLU = New DevExpress.XtraEditors.LookUpEdit
        Me.SkrBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet1 = New calrodex.sms_pro_creditDataSet1
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.lmwst = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lnetto = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbrutto = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton
        Me.Mwst_satzTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter
        Me.SkrTableAdapter1 = New calrodex.sms_pro_creditDataSet1TableAdapters.skrTableAdapter
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.dbPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBeschreibung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.edAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAccountLU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkrBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(492, 351)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.Controls.Add(Me.cmdSearchArticle)
        Me.GroupControl3.Controls.Add(Me.dbPrice)
        Me.GroupControl3.Controls.Add(Me.dbBeschreibung)
        Me.GroupControl3.Controls.Add(Me.Label3)
        Me.GroupControl3.Controls.Add(Me.radionetto)
        Me.GroupControl3.Controls.Add(Me.radiobrutto)
        Me.GroupControl3.Controls.Add(Me.VAT)
        Me.GroupControl3.Controls.Add(Me.VATLabel)
        Me.GroupControl3.Controls.Add(Me.Label2)
        Me.GroupControl3.Location = New System.Drawing.Point(15, 131)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(456, 109)
        Me.GroupControl3.TabIndex = 1
        Me.GroupControl3.Text = "Beschreibung des Artikels"
        '
        'cmdSearchArticle
        '
        Me.cmdSearchArticle.Image = CType(resources.GetObject("cmdSearchArticle.Image"), System.Drawing.Image)
        Me.cmdSearchArticle.Location = New System.Drawing.Point(339, 26)
        Me.cmdSearchArticle.Name = "cmdSearchArticle"
        Me.cmdSearchArticle.Size = New System.Drawing.Size(96, 22)
        Me.cmdSearchArticle.TabIndex = 4
        Me.cmdSearchArticle.Text = "Artikelsuche"
        '
        'dbPrice
        '
        Me.dbPrice.Location = New System.Drawing.Point(102, 54)
        Me.dbPrice.Name = "dbPrice"
        Me.dbPrice.Properties.Appearance.BackColor = System.Drawing.Color.MistyRose
        Me.dbPrice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dbPrice.Properties.Appearance.Options.UseBackColor = True
        Me.dbPrice.Properties.Appearance.Options.UseFont = True
        Me.dbPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.dbPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbPrice.Properties.Mask.EditMask = "c"
        Me.dbPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.dbPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbPrice.Properties.ValidateOnEnterKey = True
        Me.dbPrice.Size = New System.Drawing.Size(80, 20)
        Me.dbPrice.TabIndex = 1
        '
        'dbBeschreibung
        '
        Me.dbBeschreibung.Location = New System.Drawing.Point(102, 28)
        Me.dbBeschreibung.Name = "dbBeschreibung"
        Me.dbBeschreibung.Size = New System.Drawing.Size(231, 20)
        Me.dbBeschreibung.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(20, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Bezeichung"
        '
        'radionetto
        '
        Me.radionetto.GroupIndex = 1
        Me.radionetto.Location = New System.Drawing.Point(226, 52)
        Me.radionetto.Name = "radionetto"
        Me.radionetto.Size = New System.Drawing.Size(39, 23)
        Me.radionetto.TabIndex = 3
        Me.radionetto.TabStop = False
        Me.radionetto.Text = "netto"
        '
        'radiobrutto
        '
        Me.radiobrutto.Checked = True
        Me.radiobrutto.GroupIndex = 1
        Me.radiobrutto.Location = New System.Drawing.Point(188, 52)
        Me.radiobrutto.Name = "radiobrutto"
        Me.radiobrutto.Size = New System.Drawing.Size(39, 23)
        Me.radiobrutto.TabIndex = 2
        Me.radiobrutto.Text = "brutto"
        '
        'VAT
        '
        Me.VAT.Location = New System.Drawing.Point(102, 80)
        Me.VAT.Name = "VAT"
        Me.VAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VAT.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.VAT.Properties.DataSource = Me.MwstsatzBindingSource
        Me.VAT.Properties.DisplayMember = "bezeichnung"
        Me.VAT.Properties.NullText = ""
        Me.VAT.Properties.ShowFooter = False
        Me.VAT.Properties.ShowHeader = False
        Me.VAT.Properties.ValueMember = "id_intern"
        Me.VAT.Size = New System.Drawing.Size(80, 20)
        Me.VAT.TabIndex = 2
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
        'VATLabel
        '
        Me.VATLabel.AutoSize = True
        Me.VATLabel.BackColor = System.Drawing.Color.Transparent
        Me.VATLabel.Location = New System.Drawing.Point(20, 86)
        Me.VATLabel.Name = "VATLabel"
        Me.VATLabel.Size = New System.Drawing.Size(37, 13)
        Me.VATLabel.TabIndex = 3
        Me.VATLabel.Text = "MWST"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Preis"
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.edAccount)
        Me.GroupControl2.Controls.Add(Me.edAccountLU)
        Me.GroupControl2.Controls.Add(Me.Label7)
        Me.GroupControl2.Controls.Add(Me.Label8)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Location = New System.Drawing.Point(15, 11)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(457, 112)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Buchungskonto"
        '
        'edAccount
        '
        Me.edAccount.Location = New System.Drawing.Point(102, 85)
        Me.edAccount.Name = "edAccount"
        Me.edAccount.Properties.MaxLength = 5
        Me.edAccount.Size = New System.Drawing.Size(80, 20)
        Me.edAccount.TabIndex = 1
        '
        'edAccountLU
        '
        Me.edAccountLU.Location = New System.Drawing.Point(102, 59)
        Me.edAccountLU.Name = "edAccountLU"
        Me.edAccountLU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edAccountLU.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("konto", "konto", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("kontoname", "bezeichung", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "bemerkung", 350, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.edAccountLU.Properties.DataSource = Me.SkrBindingSource
        Me.edAccountLU.Properties.DisplayMember = "kontoname"
        Me.edAccountLU.Properties.NullText = "Sonstiges"
        Me.edAccountLU.Properties.PopupWidth = 550
        Me.edAccountLU.Properties.ValueMember = "konto"
        Me.edAccountLU.Size = New System.Drawing.Size(333, 20)
        Me.edAccountLU.TabIndex = 0
        '
        'SkrBindingSource
        '
        Me.SkrBindingSource.DataMember = "skr"
        Me.SkrBindingSource.DataSource = Me.Sms_pro_creditDataSet1
        '
        'Sms_pro_creditDataSet1
        '
        Me.Sms_pro_creditDataSet1.DataSetName = "sms_pro_creditDataSet1"
        Me.Sms_pro_creditDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(20, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "DATEV Konto"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(20, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(391, 26)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Geben Sie an, wofür die Ausgabe bestimmt ist. Verwenden Sie hierzu die " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "vorgegebene Liste zur Angabe" & _
            " des Zwecks oder geben Sie ein DATEV Konto ein."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(20, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Zweck"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.lmwst)
        Me.GroupControl1.Controls.Add(Me.Label6)
        Me.GroupControl1.Controls.Add(Me.lnetto)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.lbrutto)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Location = New System.Drawing.Point(15, 251)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(456, 90)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Preisinfo"
        '
        'lmwst
        '
        Me.lmwst.AutoSize = True
        Me.lmwst.Location = New System.Drawing.Point(83, 70)
        Me.lmwst.Name = "lmwst"
        Me.lmwst.Size = New System.Drawing.Size(19, 13)
        Me.lmwst.TabIndex = 3
        Me.lmwst.Text = "..."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "MWST:"
        '
        'lnetto
        '
        Me.lnetto.AutoSize = True
        Me.lnetto.Location = New System.Drawing.Point(83, 51)
        Me.lnetto.Name = "lnetto"
        Me.lnetto.Size = New System.Drawing.Size(19, 13)
        Me.lnetto.TabIndex = 3
        Me.lnetto.Text = "..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "netto:"
        '
        'lbrutto
        '
        Me.lbrutto.AutoSize = True
        Me.lbrutto.Location = New System.Drawing.Point(83, 32)
        Me.lbrutto.Name = "lbrutto"
        Me.lbrutto.Size = New System.Drawing.Size(19, 13)
        Me.lbrutto.TabIndex = 3
        Me.lbrutto.Text = "..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "brutto:"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Cancel_Button)
        Me.Panel1.Controls.Add(Me.OK_Button)
        Me.Panel1.Location = New System.Drawing.Point(0, 347)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 75)
        Me.Panel1.TabIndex = 3
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.OK_Button.Location = New System.Drawing.Point(165, 10)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(70, 45)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.Cancel_Button.Location = New System.Drawing.Point(241, 10)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(70, 45)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbruch"
        '
        'Mwst_satzTableAdapter
        '
        Me.Mwst_satzTableAdapter.ClearBeforeFill = True
        '
        'SkrTableAdapter1
        '
        Me.SkrTableAdapter1.ClearBeforeFill = True
        '
        'DlgExpensePrice
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(492, 421)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(508, 460)
        Me.Name = "DlgExpensePrice"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dialogbuchen Ausgabe"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.dbPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBeschreibung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsprosystemDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.edAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAccountLU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkrBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lmwst As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lnetto As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbrutto As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dbBeschreibung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents radiobrutto As DevExpress.XtraEditors.CheckButton
    Friend WithEvents VAT As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MwstsatzBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SmsprosystemDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents VATLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mwst_satzTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents radionetto As DevExpress.XtraEditors.CheckButton
    Friend WithEvents dbPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edAccountLU As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents edAccount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmdSearchArticle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SkrBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_creditDataSet1 As calrodex.sms_pro_creditDataSet1
    Friend WithEvents SkrTableAdapter1 As calrodex.sms_pro_creditDataSet1TableAdapters.skrTableAdapter
End Class
