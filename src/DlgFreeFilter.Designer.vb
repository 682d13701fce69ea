<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFreeFilter
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFreeFilter))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.FilterGrid = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.MyContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.activate4Filter = New System.Windows.Forms.ToolStripMenuItem()
        Me.NichtVerwendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.KriteriumBearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoescheAlternativeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.KriteriumBearbeitenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterdetailsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_customerDataSet = New calrodex.sms_pro_customerDataSet()
        Me.YesNoEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.MonthEdit = New DevExpress.XtraScheduler.UI.RepositoryItemMonth()
        Me.Ellipse = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.stylistLU = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SmsproemployeeDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.TriState = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GeschlechtluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.visitPeriodCombo = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.AdresseGrp = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.sex = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.christianName = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.familyName = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.zip = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.city = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.state = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.eMail = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.mobil = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.birthday = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.age = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.AdditionalDataGrp = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.stylist = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.regularCustomer = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.action1 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.action2 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.action3 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.marked = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.visitDate = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.lastVisitSince = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.lastVisitLongerThan = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.amountVisit = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.hasNewAppointment = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.customerForColoration = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.customerForWaves = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.customerForCosmetics = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.id = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.filterName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Geschlecht_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.geschlecht_luTableAdapter()
        Me.cmdNewAlternative = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDeleteAlternative = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.KundeTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.kundeTableAdapter()
        Me.Filter_detailsTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.filter_detailsTableAdapter()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.FilterGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MyContextMenu.SuspendLayout()
        CType(Me.FilterdetailsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YesNoEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonthEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ellipse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stylistLU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsproemployeeDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeschlechtluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.visitPeriodCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.filterName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.FilterGrid)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 86)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1038, 712)
        Me.PanelControl1.TabIndex = 1
        '
        'FilterGrid
        '
        Me.FilterGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FilterGrid.Appearance.DisabledRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.FilterGrid.Appearance.DisabledRow.Options.UseBackColor = True
        Me.FilterGrid.ContextMenuStrip = Me.MyContextMenu
        Me.FilterGrid.DataSource = Me.FilterdetailsBindingSource
        Me.FilterGrid.Location = New System.Drawing.Point(3, 9)
        Me.FilterGrid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.FilterGrid.Name = "FilterGrid"
        Me.FilterGrid.RecordWidth = 133
        Me.FilterGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.YesNoEdit, Me.MonthEdit, Me.Ellipse, Me.stylistLU, Me.TriState, Me.RepositoryItemLookUpEdit1, Me.visitPeriodCombo})
        Me.FilterGrid.RowHeaderWidth = 170
        Me.FilterGrid.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.AdresseGrp, Me.AdditionalDataGrp, Me.visitDate, Me.id})
        Me.FilterGrid.Size = New System.Drawing.Size(1035, 696)
        Me.FilterGrid.TabIndex = 0
        '
        'MyContextMenu
        '
        Me.MyContextMenu.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MyContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.activate4Filter, Me.NichtVerwendenToolStripMenuItem, Me.ToolStripMenuItem1, Me.KriteriumBearbeitenToolStripMenuItem, Me.LoescheAlternativeToolStripMenuItem, Me.ToolStripMenuItem2, Me.KriteriumBearbeitenToolStripMenuItem1})
        Me.MyContextMenu.Name = "ContextMenu"
        Me.MyContextMenu.Size = New System.Drawing.Size(258, 166)
        '
        'activate4Filter
        '
        Me.activate4Filter.Image = CType(resources.GetObject("activate4Filter.Image"), System.Drawing.Image)
        Me.activate4Filter.Name = "activate4Filter"
        Me.activate4Filter.Size = New System.Drawing.Size(257, 30)
        Me.activate4Filter.Text = "für Filter verwenden"
        '
        'NichtVerwendenToolStripMenuItem
        '
        Me.NichtVerwendenToolStripMenuItem.Image = CType(resources.GetObject("NichtVerwendenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NichtVerwendenToolStripMenuItem.Name = "NichtVerwendenToolStripMenuItem"
        Me.NichtVerwendenToolStripMenuItem.Size = New System.Drawing.Size(257, 30)
        Me.NichtVerwendenToolStripMenuItem.Text = "nicht verwenden"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(254, 6)
        '
        'KriteriumBearbeitenToolStripMenuItem
        '
        Me.KriteriumBearbeitenToolStripMenuItem.Image = CType(resources.GetObject("KriteriumBearbeitenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KriteriumBearbeitenToolStripMenuItem.Name = "KriteriumBearbeitenToolStripMenuItem"
        Me.KriteriumBearbeitenToolStripMenuItem.Size = New System.Drawing.Size(257, 30)
        Me.KriteriumBearbeitenToolStripMenuItem.Text = "Neue Alternative"
        '
        'LoescheAlternativeToolStripMenuItem
        '
        Me.LoescheAlternativeToolStripMenuItem.Image = CType(resources.GetObject("LoescheAlternativeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LoescheAlternativeToolStripMenuItem.Name = "LoescheAlternativeToolStripMenuItem"
        Me.LoescheAlternativeToolStripMenuItem.Size = New System.Drawing.Size(257, 30)
        Me.LoescheAlternativeToolStripMenuItem.Text = "Entferne Alternative"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(254, 6)
        '
        'KriteriumBearbeitenToolStripMenuItem1
        '
        Me.KriteriumBearbeitenToolStripMenuItem1.Image = CType(resources.GetObject("KriteriumBearbeitenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.KriteriumBearbeitenToolStripMenuItem1.Name = "KriteriumBearbeitenToolStripMenuItem1"
        Me.KriteriumBearbeitenToolStripMenuItem1.Size = New System.Drawing.Size(257, 30)
        Me.KriteriumBearbeitenToolStripMenuItem1.Text = "Kriterium bearbeiten"
        '
        'FilterdetailsBindingSource
        '
        Me.FilterdetailsBindingSource.DataMember = "filter_details"
        Me.FilterdetailsBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'Sms_pro_customerDataSet
        '
        Me.Sms_pro_customerDataSet.DataSetName = "sms_pro_customerDataSet"
        Me.Sms_pro_customerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'YesNoEdit
        '
        Me.YesNoEdit.AutoHeight = False
        Me.YesNoEdit.Name = "YesNoEdit"
        '
        'MonthEdit
        '
        Me.MonthEdit.AutoHeight = False
        Me.MonthEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MonthEdit.Name = "MonthEdit"
        '
        'Ellipse
        '
        Me.Ellipse.AutoHeight = False
        Me.Ellipse.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Ellipse.Name = "Ellipse"
        '
        'stylistLU
        '
        Me.stylistLU.AutoHeight = False
        Me.stylistLU.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.stylistLU.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 14, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("kuerzel", "kuerzel", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.stylistLU.DataSource = Me.MitarbeiterBindingSource
        Me.stylistLU.DisplayMember = "kuerzel"
        Me.stylistLU.Name = "stylistLU"
        Me.stylistLU.ShowFooter = False
        Me.stylistLU.ShowHeader = False
        Me.stylistLU.ShowLines = False
        Me.stylistLU.ValueMember = "id"
        '
        'MitarbeiterBindingSource
        '
        Me.MitarbeiterBindingSource.DataMember = "mitarbeiter"
        Me.MitarbeiterBindingSource.DataSource = Me.SmsproemployeeDataSetBindingSource
        '
        'SmsproemployeeDataSetBindingSource
        '
        Me.SmsproemployeeDataSetBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        Me.SmsproemployeeDataSetBindingSource.Position = 0
        '
        'Sms_pro_employeeDataSet
        '
        Me.Sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_employeeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TriState
        '
        Me.TriState.AutoHeight = False
        Me.TriState.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TriState.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem(" ", -1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ja", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Nein", 2, -1)})
        Me.TriState.Name = "TriState"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "beschreibung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.GeschlechtluBindingSource
        Me.RepositoryItemLookUpEdit1.DisplayMember = "beschreibung"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ShowFooter = False
        Me.RepositoryItemLookUpEdit1.ShowHeader = False
        Me.RepositoryItemLookUpEdit1.ShowLines = False
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
        '
        'GeschlechtluBindingSource
        '
        Me.GeschlechtluBindingSource.DataMember = "geschlecht_lu"
        Me.GeschlechtluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'visitPeriodCombo
        '
        Me.visitPeriodCombo.AutoHeight = False
        Me.visitPeriodCombo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.visitPeriodCombo.Name = "visitPeriodCombo"
        '
        'AdresseGrp
        '
        Me.AdresseGrp.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.sex, Me.christianName, Me.familyName, Me.zip, Me.city, Me.state, Me.eMail, Me.mobil, Me.birthday, Me.age})
        Me.AdresseGrp.Name = "AdresseGrp"
        Me.AdresseGrp.Properties.Caption = "Persönliche Daten"
        Me.AdresseGrp.Tag = "52"
        '
        'sex
        '
        Me.sex.Height = 16
        Me.sex.Name = "sex"
        Me.sex.Properties.Caption = "Geschlecht"
        Me.sex.Properties.FieldName = "sex"
        Me.sex.Properties.RowEdit = Me.RepositoryItemLookUpEdit1
        Me.sex.Tag = "30"
        '
        'christianName
        '
        Me.christianName.Height = 16
        Me.christianName.Name = "christianName"
        Me.christianName.Properties.Caption = "Vorname"
        Me.christianName.Properties.FieldName = "christianName"
        Me.christianName.Tag = "31"
        '
        'familyName
        '
        Me.familyName.Name = "familyName"
        Me.familyName.Properties.Caption = "Nachname"
        Me.familyName.Properties.FieldName = "familyName"
        Me.familyName.Tag = "32"
        '
        'zip
        '
        Me.zip.Name = "zip"
        Me.zip.Properties.Caption = "PLZ"
        Me.zip.Properties.FieldName = "zip"
        Me.zip.Tag = "33"
        '
        'city
        '
        Me.city.Height = 16
        Me.city.Name = "city"
        Me.city.Properties.Caption = "Ort"
        Me.city.Properties.FieldName = "city"
        Me.city.Tag = "34"
        '
        'state
        '
        Me.state.Name = "state"
        Me.state.Properties.Caption = "Bundesland"
        Me.state.Properties.FieldName = "state"
        Me.state.Tag = "35"
        Me.state.Visible = False
        '
        'eMail
        '
        Me.eMail.Name = "eMail"
        Me.eMail.Properties.Caption = "E-Mail Adresse"
        Me.eMail.Properties.FieldName = "eMail"
        Me.eMail.Properties.RowEdit = Me.TriState
        Me.eMail.Tag = "36"
        '
        'mobil
        '
        Me.mobil.Name = "mobil"
        Me.mobil.Properties.Caption = "Mobiltelefon"
        Me.mobil.Properties.FieldName = "mobil"
        Me.mobil.Properties.RowEdit = Me.TriState
        Me.mobil.Tag = "37"
        '
        'birthday
        '
        Me.birthday.Name = "birthday"
        Me.birthday.Properties.Caption = "Geburtstag"
        Me.birthday.Properties.FieldName = "birthdayMonth"
        Me.birthday.Properties.RowEdit = Me.MonthEdit
        Me.birthday.Tag = "38"
        '
        'age
        '
        Me.age.Name = "age"
        Me.age.Properties.Caption = "Alter"
        Me.age.Properties.FieldName = "age"
        Me.age.Properties.RowEdit = Me.Ellipse
        Me.age.Tag = "39"
        '
        'AdditionalDataGrp
        '
        Me.AdditionalDataGrp.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.stylist, Me.regularCustomer, Me.action1, Me.action2, Me.action3, Me.marked})
        Me.AdditionalDataGrp.Name = "AdditionalDataGrp"
        Me.AdditionalDataGrp.Properties.Caption = "Zusätzliche Salondaten"
        Me.AdditionalDataGrp.Tag = "53"
        '
        'stylist
        '
        Me.stylist.Name = "stylist"
        Me.stylist.Properties.Caption = "Stylist"
        Me.stylist.Properties.FieldName = "stylist"
        Me.stylist.Properties.RowEdit = Me.stylistLU
        Me.stylist.Tag = "40"
        '
        'regularCustomer
        '
        Me.regularCustomer.Name = "regularCustomer"
        Me.regularCustomer.Properties.Caption = "Stammkunde"
        Me.regularCustomer.Properties.FieldName = "regularCustomer"
        Me.regularCustomer.Properties.RowEdit = Me.TriState
        Me.regularCustomer.Tag = "41"
        '
        'action1
        '
        Me.action1.Name = "action1"
        Me.action1.Properties.Caption = "Aktion 1"
        Me.action1.Properties.FieldName = "action1"
        Me.action1.Tag = "42"
        '
        'action2
        '
        Me.action2.Name = "action2"
        Me.action2.Properties.Caption = "Aktion 2"
        Me.action2.Properties.FieldName = "action2"
        Me.action2.Tag = "43"
        '
        'action3
        '
        Me.action3.Name = "action3"
        Me.action3.Properties.Caption = "Aktion 3"
        Me.action3.Properties.FieldName = "action3"
        Me.action3.Tag = "44"
        '
        'marked
        '
        Me.marked.Name = "marked"
        Me.marked.Properties.Caption = "markiert"
        Me.marked.Properties.FieldName = "marked"
        Me.marked.Properties.RowEdit = Me.TriState
        Me.marked.Tag = "45"
        '
        'visitDate
        '
        Me.visitDate.ChildRows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.lastVisitSince, Me.lastVisitLongerThan, Me.amountVisit, Me.hasNewAppointment, Me.customerForColoration, Me.customerForWaves, Me.customerForCosmetics})
        Me.visitDate.Name = "visitDate"
        Me.visitDate.Properties.Caption = "Besuchsdaten"
        Me.visitDate.Tag = "54"
        '
        'lastVisitSince
        '
        Me.lastVisitSince.Height = 16
        Me.lastVisitSince.Name = "lastVisitSince"
        Me.lastVisitSince.Properties.Caption = "Besuch in letzten"
        Me.lastVisitSince.Properties.FieldName = "lastVisitSince"
        Me.lastVisitSince.Properties.RowEdit = Me.visitPeriodCombo
        Me.lastVisitSince.Tag = "46"
        '
        'lastVisitLongerThan
        '
        Me.lastVisitLongerThan.Name = "lastVisitLongerThan"
        Me.lastVisitLongerThan.Properties.Caption = "letzter Besuch länger als"
        Me.lastVisitLongerThan.Properties.FieldName = "lastVisitLongerThan"
        Me.lastVisitLongerThan.Properties.RowEdit = Me.visitPeriodCombo
        Me.lastVisitLongerThan.Tag = "47"
        '
        'amountVisit
        '
        Me.amountVisit.Name = "amountVisit"
        Me.amountVisit.Properties.Caption = "Anzahl Besuche"
        Me.amountVisit.Properties.FieldName = "amountVisits"
        Me.amountVisit.Properties.RowEdit = Me.Ellipse
        Me.amountVisit.Tag = "48"
        '
        'hasNewAppointment
        '
        Me.hasNewAppointment.Name = "hasNewAppointment"
        Me.hasNewAppointment.Properties.Caption = "hat neuen Termin"
        Me.hasNewAppointment.Properties.FieldName = "hasNewAppointment"
        Me.hasNewAppointment.Properties.RowEdit = Me.TriState
        Me.hasNewAppointment.Tag = "49"
        '
        'customerForColoration
        '
        Me.customerForColoration.Name = "customerForColoration"
        Me.customerForColoration.Properties.Caption = "Colorationskunde"
        Me.customerForColoration.Properties.FieldName = "customerForColoration"
        Me.customerForColoration.Properties.RowEdit = Me.TriState
        Me.customerForColoration.Tag = "50"
        '
        'customerForWaves
        '
        Me.customerForWaves.Name = "customerForWaves"
        Me.customerForWaves.Properties.Caption = "Wellen-/Glättungskunde"
        Me.customerForWaves.Properties.FieldName = "customerForWaves"
        Me.customerForWaves.Properties.RowEdit = Me.TriState
        Me.customerForWaves.Tag = "51"
        '
        'customerForCosmetics
        '
        Me.customerForCosmetics.Name = "customerForCosmetics"
        Me.customerForCosmetics.Properties.Caption = "Kosmetik-/Nagelkunde"
        Me.customerForCosmetics.Properties.FieldName = "customerForCosmetics"
        Me.customerForCosmetics.Properties.RowEdit = Me.TriState
        '
        'id
        '
        Me.id.Name = "id"
        Me.id.Properties.Caption = "id"
        Me.id.Properties.FieldName = "id"
        Me.id.Visible = False
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'filterName
        '
        Me.filterName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.filterName.Location = New System.Drawing.Point(100, 8)
        Me.filterName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.filterName.Name = "filterName"
        Me.filterName.Size = New System.Drawing.Size(922, 26)
        Me.filterName.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 12)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(74, 19)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Tag = "56"
        Me.LabelControl1.Text = "Filtername"
        '
        'Geschlecht_luTableAdapter
        '
        Me.Geschlecht_luTableAdapter.ClearBeforeFill = True
        '
        'cmdNewAlternative
        '
        Me.cmdNewAlternative.Image = CType(resources.GetObject("cmdNewAlternative.Image"), System.Drawing.Image)
        Me.cmdNewAlternative.Location = New System.Drawing.Point(16, 42)
        Me.cmdNewAlternative.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdNewAlternative.Name = "cmdNewAlternative"
        Me.cmdNewAlternative.Size = New System.Drawing.Size(177, 34)
        Me.cmdNewAlternative.TabIndex = 7
        Me.cmdNewAlternative.Tag = "57"
        Me.cmdNewAlternative.Text = "Neue Alternative"
        '
        'cmdDeleteAlternative
        '
        Me.cmdDeleteAlternative.Image = CType(resources.GetObject("cmdDeleteAlternative.Image"), System.Drawing.Image)
        Me.cmdDeleteAlternative.Location = New System.Drawing.Point(202, 42)
        Me.cmdDeleteAlternative.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdDeleteAlternative.Name = "cmdDeleteAlternative"
        Me.cmdDeleteAlternative.Size = New System.Drawing.Size(177, 34)
        Me.cmdDeleteAlternative.TabIndex = 7
        Me.cmdDeleteAlternative.Tag = "58"
        Me.cmdDeleteAlternative.Text = "Altern. entfernen"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.Cancel_Button.Location = New System.Drawing.Point(916, 813)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "Abbruch"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.Ok_Button.Location = New System.Drawing.Point(802, 813)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 68)
        Me.Ok_Button.TabIndex = 3
        Me.Ok_Button.Text = "OK"
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.filterName)
        Me.PanelControl2.Controls.Add(Me.cmdNewAlternative)
        Me.PanelControl2.Controls.Add(Me.cmdDeleteAlternative)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1038, 86)
        Me.PanelControl2.TabIndex = 8
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "kunde"
        Me.BindingSource1.DataSource = Me.Sms_pro_customerDataSet
        '
        'KundeTableAdapter
        '
        Me.KundeTableAdapter.ClearBeforeFill = True
        '
        'Filter_detailsTableAdapter
        '
        Me.Filter_detailsTableAdapter.ClearBeforeFill = True
        '
        'DlgFreeFilter
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1040, 898)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgFreeFilter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "55"
        Me.Text = "Definition freier Filter"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.FilterGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MyContextMenu.ResumeLayout(False)
        CType(Me.FilterdetailsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YesNoEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonthEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ellipse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stylistLU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsproemployeeDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeschlechtluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.visitPeriodCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.filterName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_customerDataSet As calrodex.sms_pro_customerDataSet
    Friend WithEvents KundeTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.kundeTableAdapter
    Friend WithEvents FilterGrid As DevExpress.XtraVerticalGrid.VGridControl
    Friend WithEvents AdresseGrp As DevExpress.XtraVerticalGrid.Rows.CategoryRow
    Friend WithEvents sex As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents christianName As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents familyName As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents zip As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents city As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents state As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents eMail As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents YesNoEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents mobil As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents MonthEdit As DevExpress.XtraScheduler.UI.RepositoryItemMonth
    Friend WithEvents birthday As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents AdditionalDataGrp As DevExpress.XtraVerticalGrid.Rows.CategoryRow
    Friend WithEvents stylist As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents regularCustomer As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents action1 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents action2 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents action3 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents marked As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents visitDate As DevExpress.XtraVerticalGrid.Rows.CategoryRow
    Friend WithEvents lastVisitSince As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents lastVisitLongerThan As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents Ellipse As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents amountVisit As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents hasNewAppointment As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents customerForColoration As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents customerForWaves As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents stylistLU As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SmsproemployeeDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents TriState As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents filterName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents GeschlechtluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Geschlecht_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.geschlecht_luTableAdapter
    Friend WithEvents FilterdetailsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Filter_detailsTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.filter_detailsTableAdapter
    Friend WithEvents age As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents MyContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents activate4Filter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NichtVerwendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KriteriumBearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KriteriumBearbeitenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNewAlternative As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDeleteAlternative As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents id As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents LoescheAlternativeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents visitPeriodCombo As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents customerForCosmetics As DevExpress.XtraVerticalGrid.Rows.EditorRow
End Class
