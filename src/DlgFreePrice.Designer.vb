<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFreePrice
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFreePrice))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.dbServiceGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.DienstleistungtypluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_serviceDataSet = New calrodex.sms_pro_serviceDataSet()
        Me.dbArticleGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.WarengruppeluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet()
        Me.l5 = New DevExpress.XtraEditors.LabelControl()
        Me.l4 = New DevExpress.XtraEditors.LabelControl()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.l6 = New DevExpress.XtraEditors.LabelControl()
        Me.dbAccountGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SkrBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.edProductKind = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelPrice = New DevExpress.XtraEditors.PanelControl()
        Me.dbPrice = New DevExpress.XtraEditors.TextEdit()
        Me.radionetto = New DevExpress.XtraEditors.CheckButton()
        Me.radiobrutto = New DevExpress.XtraEditors.CheckButton()
        Me.VAT = New DevExpress.XtraEditors.LookUpEdit()
        Me.MwstsatzBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VATLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SaveAsStandardText = New DevExpress.XtraEditors.SimpleButton()
        Me.dbDescription = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Code = New System.Windows.Forms.Label()
        Me.lmwst = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lnetto = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbrutto = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dbAmount = New DevExpress.XtraEditors.SpinEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CreateArticle_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.UpdateBarcode_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Warengruppe_luTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter()
        Me.Dienstleistung_typ_luTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter()
        Me.Mwst_satzTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter()
        Me.SkrTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.skrTableAdapter()
        CType(Me.dbServiceGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DienstleistungtypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbArticleGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarengruppeluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dbAccountGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkrBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edProductKind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrice.SuspendLayout()
        CType(Me.dbPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.dbAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dbServiceGroup
        '
        Me.dbServiceGroup.Location = New System.Drawing.Point(120, 182)
        Me.dbServiceGroup.Name = "dbServiceGroup"
        Me.dbServiceGroup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dbServiceGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbServiceGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.dbServiceGroup.Properties.DataSource = Me.DienstleistungtypluBindingSource
        Me.dbServiceGroup.Properties.DisplayMember = "bezeichnung"
        Me.dbServiceGroup.Properties.DropDownRows = 10
        Me.dbServiceGroup.Properties.NullText = "[Bitte auswählen]"
        Me.dbServiceGroup.Properties.ShowFooter = False
        Me.dbServiceGroup.Properties.ShowHeader = False
        Me.dbServiceGroup.Properties.SortColumnIndex = 1
        Me.dbServiceGroup.Properties.ValueMember = "id"
        Me.dbServiceGroup.Size = New System.Drawing.Size(278, 20)
        Me.dbServiceGroup.TabIndex = 6
        Me.dbServiceGroup.Visible = False
        '
        'DienstleistungtypluBindingSource
        '
        Me.DienstleistungtypluBindingSource.DataMember = "dienstleistung_typ_lu"
        Me.DienstleistungtypluBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'Sms_pro_serviceDataSet
        '
        Me.Sms_pro_serviceDataSet.DataSetName = "sms_pro_serviceDataSet"
        Me.Sms_pro_serviceDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dbArticleGroup
        '
        Me.dbArticleGroup.Location = New System.Drawing.Point(120, 182)
        Me.dbArticleGroup.Name = "dbArticleGroup"
        Me.dbArticleGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbArticleGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.dbArticleGroup.Properties.DataSource = Me.WarengruppeluBindingSource
        Me.dbArticleGroup.Properties.DisplayMember = "bezeichnung"
        Me.dbArticleGroup.Properties.DropDownRows = 10
        Me.dbArticleGroup.Properties.NullText = "[Bitte auswählen]"
        Me.dbArticleGroup.Properties.ShowFooter = False
        Me.dbArticleGroup.Properties.ShowHeader = False
        Me.dbArticleGroup.Properties.SortColumnIndex = 1
        Me.dbArticleGroup.Properties.ValueMember = "id"
        Me.dbArticleGroup.Size = New System.Drawing.Size(265, 20)
        Me.dbArticleGroup.TabIndex = 4
        '
        'WarengruppeluBindingSource
        '
        Me.WarengruppeluBindingSource.DataMember = "warengruppe_lu"
        Me.WarengruppeluBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'Sms_pro_artikelDataSet
        '
        Me.Sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_artikelDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'l5
        '
        Me.l5.Location = New System.Drawing.Point(20, 187)
        Me.l5.Name = "l5"
        Me.l5.Size = New System.Drawing.Size(86, 13)
        Me.l5.TabIndex = 0
        Me.l5.Text = "Dienstleistungsart"
        Me.l5.Visible = False
        '
        'l4
        '
        Me.l4.Location = New System.Drawing.Point(24, 184)
        Me.l4.Name = "l4"
        Me.l4.Size = New System.Drawing.Size(66, 13)
        Me.l4.TabIndex = 0
        Me.l4.Text = "Warengruppe"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(335, 336)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(70, 45)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbruch"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Ok_Button.Location = New System.Drawing.Point(259, 336)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(70, 45)
        Me.Ok_Button.TabIndex = 1
        Me.Ok_Button.Text = "OK"
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.l6)
        Me.PanelControl2.Controls.Add(Me.dbAccountGroup)
        Me.PanelControl2.Controls.Add(Me.edProductKind)
        Me.PanelControl2.Controls.Add(Me.PanelPrice)
        Me.PanelControl2.Controls.Add(Me.SaveAsStandardText)
        Me.PanelControl2.Controls.Add(Me.dbServiceGroup)
        Me.PanelControl2.Controls.Add(Me.dbArticleGroup)
        Me.PanelControl2.Controls.Add(Me.dbDescription)
        Me.PanelControl2.Controls.Add(Me.l5)
        Me.PanelControl2.Controls.Add(Me.Label3)
        Me.PanelControl2.Controls.Add(Me.l4)
        Me.PanelControl2.Controls.Add(Me.GroupControl1)
        Me.PanelControl2.Controls.Add(Me.dbAmount)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(419, 321)
        Me.PanelControl2.TabIndex = 0
        '
        'l6
        '
        Me.l6.Location = New System.Drawing.Point(20, 187)
        Me.l6.Name = "l6"
        Me.l6.Size = New System.Drawing.Size(86, 13)
        Me.l6.TabIndex = 14
        Me.l6.Text = "Sondereinnahmen"
        Me.l6.Visible = False
        '
        'dbAccountGroup
        '
        Me.dbAccountGroup.Location = New System.Drawing.Point(120, 182)
        Me.dbAccountGroup.Name = "dbAccountGroup"
        Me.dbAccountGroup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dbAccountGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbAccountGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("konto", "Konto", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("kontoname", 150, "Beschreibung")})
        Me.dbAccountGroup.Properties.DataSource = Me.SkrBindingSource
        Me.dbAccountGroup.Properties.DisplayMember = "kontoname"
        Me.dbAccountGroup.Properties.DropDownRows = 10
        Me.dbAccountGroup.Properties.NullText = "[Bitte auswählen]"
        Me.dbAccountGroup.Properties.ShowFooter = False
        Me.dbAccountGroup.Properties.ShowHeader = False
        Me.dbAccountGroup.Properties.SortColumnIndex = 1
        Me.dbAccountGroup.Properties.ValueMember = "konto"
        Me.dbAccountGroup.Size = New System.Drawing.Size(278, 20)
        Me.dbAccountGroup.TabIndex = 13
        Me.dbAccountGroup.Visible = False
        '
        'SkrBindingSource
        '
        Me.SkrBindingSource.DataMember = "skr"
        Me.SkrBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'edProductKind
        '
        Me.edProductKind.EditValue = 0
        Me.edProductKind.Location = New System.Drawing.Point(116, 113)
        Me.edProductKind.Name = "edProductKind"
        Me.edProductKind.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edProductKind.Properties.Appearance.Options.UseBackColor = True
        Me.edProductKind.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.edProductKind.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Dienstleistung"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Produktverkauf"), New DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Sondereinnahmen")})
        Me.edProductKind.Size = New System.Drawing.Size(135, 67)
        Me.edProductKind.TabIndex = 12
        '
        'PanelPrice
        '
        Me.PanelPrice.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelPrice.Appearance.Options.UseBackColor = True
        Me.PanelPrice.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelPrice.Controls.Add(Me.dbPrice)
        Me.PanelPrice.Controls.Add(Me.radionetto)
        Me.PanelPrice.Controls.Add(Me.radiobrutto)
        Me.PanelPrice.Controls.Add(Me.VAT)
        Me.PanelPrice.Controls.Add(Me.VATLabel)
        Me.PanelPrice.Controls.Add(Me.Label2)
        Me.PanelPrice.Location = New System.Drawing.Point(14, 36)
        Me.PanelPrice.Name = "PanelPrice"
        Me.PanelPrice.Size = New System.Drawing.Size(370, 53)
        Me.PanelPrice.TabIndex = 11
        '
        'dbPrice
        '
        Me.dbPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.dbPrice.Location = New System.Drawing.Point(106, 3)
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
        Me.dbPrice.Size = New System.Drawing.Size(80, 20)
        Me.dbPrice.TabIndex = 1
        '
        'radionetto
        '
        Me.radionetto.GroupIndex = 1
        Me.radionetto.Location = New System.Drawing.Point(230, 1)
        Me.radionetto.Name = "radionetto"
        Me.radionetto.Size = New System.Drawing.Size(39, 23)
        Me.radionetto.TabIndex = 9
        Me.radionetto.TabStop = False
        Me.radionetto.Text = "netto"
        '
        'radiobrutto
        '
        Me.radiobrutto.Checked = True
        Me.radiobrutto.GroupIndex = 1
        Me.radiobrutto.Location = New System.Drawing.Point(192, 1)
        Me.radiobrutto.Name = "radiobrutto"
        Me.radiobrutto.Size = New System.Drawing.Size(39, 23)
        Me.radiobrutto.TabIndex = 8
        Me.radiobrutto.Text = "brutto"
        '
        'VAT
        '
        Me.VAT.Location = New System.Drawing.Point(106, 29)
        Me.VAT.Name = "VAT"
        Me.VAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VAT.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.VAT.Properties.DataSource = Me.MwstsatzBindingSource
        Me.VAT.Properties.DisplayMember = "bezeichnung"
        Me.VAT.Properties.DropDownRows = 3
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
        Me.MwstsatzBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'VATLabel
        '
        Me.VATLabel.AutoSize = True
        Me.VATLabel.BackColor = System.Drawing.Color.Transparent
        Me.VATLabel.Location = New System.Drawing.Point(5, 32)
        Me.VATLabel.Name = "VATLabel"
        Me.VATLabel.Size = New System.Drawing.Size(37, 13)
        Me.VATLabel.TabIndex = 3
        Me.VATLabel.Text = "MWST"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(5, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Preis pro Stück"
        '
        'SaveAsStandardText
        '
        Me.SaveAsStandardText.Image = CType(resources.GetObject("SaveAsStandardText.Image"), System.Drawing.Image)
        Me.SaveAsStandardText.Location = New System.Drawing.Point(373, 89)
        Me.SaveAsStandardText.Name = "SaveAsStandardText"
        Me.SaveAsStandardText.Size = New System.Drawing.Size(25, 25)
        Me.SaveAsStandardText.TabIndex = 10
        Me.SaveAsStandardText.ToolTip = "Als Standardtext abspeichern"
        '
        'dbDescription
        '
        Me.dbDescription.Location = New System.Drawing.Point(120, 91)
        Me.dbDescription.Name = "dbDescription"
        Me.dbDescription.Size = New System.Drawing.Size(253, 20)
        Me.dbDescription.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(21, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Bezeichnung"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Code)
        Me.GroupControl1.Controls.Add(Me.lmwst)
        Me.GroupControl1.Controls.Add(Me.Label6)
        Me.GroupControl1.Controls.Add(Me.lnetto)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.lbrutto)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Location = New System.Drawing.Point(18, 214)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(380, 92)
        Me.GroupControl1.TabIndex = 7
        Me.GroupControl1.Text = "Zusatzinfo"
        '
        'Code
        '
        Me.Code.AutoSize = True
        Me.Code.BackColor = System.Drawing.Color.Transparent
        Me.Code.Font = New System.Drawing.Font("Code UPCA", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Code.Location = New System.Drawing.Point(203, 35)
        Me.Code.Name = "Code"
        Me.Code.Size = New System.Drawing.Size(49, 49)
        Me.Code.TabIndex = 35
        Me.Code.Text = "   "
        '
        'lmwst
        '
        Me.lmwst.AutoSize = True
        Me.lmwst.Location = New System.Drawing.Point(83, 73)
        Me.lmwst.Name = "lmwst"
        Me.lmwst.Size = New System.Drawing.Size(19, 13)
        Me.lmwst.TabIndex = 3
        Me.lmwst.Text = "..."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "MWST:"
        '
        'lnetto
        '
        Me.lnetto.AutoSize = True
        Me.lnetto.Location = New System.Drawing.Point(83, 54)
        Me.lnetto.Name = "lnetto"
        Me.lnetto.Size = New System.Drawing.Size(19, 13)
        Me.lnetto.TabIndex = 3
        Me.lnetto.Text = "..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "netto:"
        '
        'lbrutto
        '
        Me.lbrutto.AutoSize = True
        Me.lbrutto.Location = New System.Drawing.Point(83, 35)
        Me.lbrutto.Name = "lbrutto"
        Me.lbrutto.Size = New System.Drawing.Size(19, 13)
        Me.lbrutto.TabIndex = 3
        Me.lbrutto.Text = "..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "brutto:"
        '
        'dbAmount
        '
        Me.dbAmount.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbAmount.Location = New System.Drawing.Point(120, 13)
        Me.dbAmount.Name = "dbAmount"
        Me.dbAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbAmount.Properties.Mask.EditMask = "n0"
        Me.dbAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbAmount.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.dbAmount.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbAmount.Size = New System.Drawing.Size(80, 20)
        Me.dbAmount.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(21, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Anzahl in Stück"
        '
        'CreateArticle_Button
        '
        Me.CreateArticle_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CreateArticle_Button.Image = CType(resources.GetObject("CreateArticle_Button.Image"), System.Drawing.Image)
        Me.CreateArticle_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CreateArticle_Button.Location = New System.Drawing.Point(18, 336)
        Me.CreateArticle_Button.Name = "CreateArticle_Button"
        Me.CreateArticle_Button.Size = New System.Drawing.Size(86, 45)
        Me.CreateArticle_Button.TabIndex = 1
        Me.CreateArticle_Button.Text = "Artikel anlegen"
        Me.CreateArticle_Button.Visible = False
        '
        'UpdateBarcode_Button
        '
        Me.UpdateBarcode_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateBarcode_Button.Image = CType(resources.GetObject("UpdateBarcode_Button.Image"), System.Drawing.Image)
        Me.UpdateBarcode_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.UpdateBarcode_Button.Location = New System.Drawing.Point(110, 336)
        Me.UpdateBarcode_Button.Name = "UpdateBarcode_Button"
        Me.UpdateBarcode_Button.Size = New System.Drawing.Size(80, 45)
        ToolTipTitleItem1.Text = "Zuordnen zu Artikel"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Wenn der gescannte Barcode zu einem bekannten Artikel gehört, dann können Sie ih" & _
            "n hiermit als neuen Barcode zum Artikel hinzufügen."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.UpdateBarcode_Button.SuperTip = SuperToolTip1
        Me.UpdateBarcode_Button.TabIndex = 1
        Me.UpdateBarcode_Button.Text = "Art. bekannt"
        Me.UpdateBarcode_Button.Visible = False
        '
        'Warengruppe_luTableAdapter
        '
        Me.Warengruppe_luTableAdapter.ClearBeforeFill = True
        '
        'Dienstleistung_typ_luTableAdapter
        '
        Me.Dienstleistung_typ_luTableAdapter.ClearBeforeFill = True
        '
        'Mwst_satzTableAdapter
        '
        Me.Mwst_satzTableAdapter.ClearBeforeFill = True
        '
        'SkrTableAdapter
        '
        Me.SkrTableAdapter.ClearBeforeFill = True
        '
        'DlgFreePrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(417, 393)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.UpdateBarcode_Button)
        Me.Controls.Add(Me.CreateArticle_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgFreePrice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Eingabe freier Preis"
        CType(Me.dbServiceGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DienstleistungtypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbArticleGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarengruppeluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dbAccountGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkrBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edProductKind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrice.ResumeLayout(False)
        Me.PanelPrice.PerformLayout()
        CType(Me.dbPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.dbAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dbArticleGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    Friend WithEvents WarengruppeluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Warengruppe_luTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter
    Friend WithEvents dbServiceGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents l4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents l5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Sms_pro_serviceDataSet As calrodex.sms_pro_serviceDataSet
    Friend WithEvents DienstleistungtypluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Dienstleistung_typ_luTableAdapter As calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dbDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lmwst As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lnetto As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbrutto As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents radionetto As DevExpress.XtraEditors.CheckButton
    Friend WithEvents dbAmount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents radiobrutto As DevExpress.XtraEditors.CheckButton
    Friend WithEvents VAT As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents VATLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents MwstsatzBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Mwst_satzTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter
    Friend WithEvents dbPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CreateArticle_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveAsStandardText As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UpdateBarcode_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Code As System.Windows.Forms.Label
    Friend WithEvents PanelPrice As DevExpress.XtraEditors.PanelControl
    Friend WithEvents edProductKind As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents dbAccountGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SkrBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents SkrTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.skrTableAdapter
    Friend WithEvents l6 As DevExpress.XtraEditors.LabelControl
End Class
