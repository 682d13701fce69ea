<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgImportAssistent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgImportAssistent))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Tab = New DevExpress.XtraTab.XtraTabControl()
        Me.Schritt_1 = New DevExpress.XtraTab.XtraTabPage()
        Me.ColumnSeparator = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ImportWithTitle = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdAssign = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.ListDatabase = New DevExpress.XtraEditors.ListBoxControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ListImport = New DevExpress.XtraEditors.ListBoxControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.assignmentGrid = New DevExpress.XtraGrid.GridControl()
        Me.assignmentGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.namecsv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.namedb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Schritt_2 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.ListStaffDatabase = New DevExpress.XtraEditors.ListBoxControl()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.assignmentStaffGrid = New DevExpress.XtraGrid.GridControl()
        Me.assignmentStaffGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.ListStaffImport = New DevExpress.XtraEditors.ListBoxControl()
        Me.cmdAssign2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdBack = New DevExpress.XtraEditors.SimpleButton()
        Me.NextStep = New DevExpress.XtraEditors.SimpleButton()
        Me.progress = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BelegnummernkreisTableAdapter1 = New calrodex.sms_pro_creditDataSetTableAdapters.belegnummernkreisTableAdapter()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.Tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab.SuspendLayout()
        Me.Schritt_1.SuspendLayout()
        CType(Me.ColumnSeparator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportWithTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.ListDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ListImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.assignmentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.assignmentGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Schritt_2.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.ListStaffDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.assignmentStaffGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.assignmentStaffGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.ListStaffImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.Tab)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Controls.Add(Me.cmdBack)
        Me.PanelControl1.Controls.Add(Me.NextStep)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1058, 850)
        Me.PanelControl1.TabIndex = 0
        '
        'Tab
        '
        Me.Tab.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Tab.Appearance.Options.UseBackColor = True
        Me.Tab.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Top
        Me.Tab.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Vertical
        Me.Tab.Location = New System.Drawing.Point(138, 220)
        Me.Tab.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tab.LookAndFeel.UseWindowsXPTheme = True
        Me.Tab.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedTabPage = Me.Schritt_1
        Me.Tab.Size = New System.Drawing.Size(771, 604)
        Me.Tab.TabIndex = 26
        Me.Tab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Schritt_1, Me.Schritt_2})
        '
        'Schritt_1
        '
        Me.Schritt_1.Controls.Add(Me.ColumnSeparator)
        Me.Schritt_1.Controls.Add(Me.LabelControl2)
        Me.Schritt_1.Controls.Add(Me.ImportWithTitle)
        Me.Schritt_1.Controls.Add(Me.cmdAssign)
        Me.Schritt_1.Controls.Add(Me.GroupControl2)
        Me.Schritt_1.Controls.Add(Me.GroupControl1)
        Me.Schritt_1.Controls.Add(Me.GroupControl3)
        Me.Schritt_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Schritt_1.Name = "Schritt_1"
        Me.Schritt_1.Size = New System.Drawing.Size(737, 596)
        Me.Schritt_1.Text = "Schritt 1"
        '
        'ColumnSeparator
        '
        Me.ColumnSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ColumnSeparator.EditValue = ";"
        Me.ColumnSeparator.Location = New System.Drawing.Point(152, 50)
        Me.ColumnSeparator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ColumnSeparator.Name = "ColumnSeparator"
        Me.ColumnSeparator.Size = New System.Drawing.Size(76, 26)
        Me.ColumnSeparator.TabIndex = 26
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Location = New System.Drawing.Point(51, 44)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(80, 19)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Feldtrenner"
        '
        'ImportWithTitle
        '
        Me.ImportWithTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ImportWithTitle.EditValue = True
        Me.ImportWithTitle.Location = New System.Drawing.Point(27, 20)
        Me.ImportWithTitle.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ImportWithTitle.Name = "ImportWithTitle"
        Me.ImportWithTitle.Properties.Caption = "Import Datei hat Überschriftenzeile"
        Me.ImportWithTitle.Size = New System.Drawing.Size(300, 24)
        Me.ImportWithTitle.TabIndex = 24
        '
        'cmdAssign
        '
        Me.cmdAssign.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAssign.Image = CType(resources.GetObject("cmdAssign.Image"), System.Drawing.Image)
        Me.cmdAssign.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdAssign.Location = New System.Drawing.Point(310, 285)
        Me.cmdAssign.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdAssign.Name = "cmdAssign"
        Me.cmdAssign.Size = New System.Drawing.Size(105, 68)
        Me.cmdAssign.TabIndex = 22
        Me.cmdAssign.Text = "Zuweisen"
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.ListDatabase)
        Me.GroupControl2.Location = New System.Drawing.Point(422, 99)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(280, 254)
        Me.GroupControl2.TabIndex = 23
        Me.GroupControl2.Text = "Datenbankfelder"
        '
        'ListDatabase
        '
        Me.ListDatabase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListDatabase.Location = New System.Drawing.Point(2, 28)
        Me.ListDatabase.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListDatabase.Name = "ListDatabase"
        Me.ListDatabase.Size = New System.Drawing.Size(276, 224)
        Me.ListDatabase.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.ListImport)
        Me.GroupControl1.Location = New System.Drawing.Point(26, 99)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(276, 256)
        Me.GroupControl1.TabIndex = 23
        Me.GroupControl1.Text = "Import Datei"
        '
        'ListImport
        '
        Me.ListImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListImport.Location = New System.Drawing.Point(2, 28)
        Me.ListImport.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListImport.Name = "ListImport"
        Me.ListImport.Size = New System.Drawing.Size(272, 226)
        Me.ListImport.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.Controls.Add(Me.assignmentGrid)
        Me.GroupControl3.Location = New System.Drawing.Point(28, 370)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(670, 194)
        Me.GroupControl3.TabIndex = 23
        Me.GroupControl3.Text = "Zugewiesene Felder"
        '
        'assignmentGrid
        '
        Me.assignmentGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.assignmentGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.assignmentGrid.Location = New System.Drawing.Point(2, 28)
        Me.assignmentGrid.MainView = Me.assignmentGridView
        Me.assignmentGrid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.assignmentGrid.Name = "assignmentGrid"
        Me.assignmentGrid.Size = New System.Drawing.Size(666, 164)
        Me.assignmentGrid.TabIndex = 0
        Me.assignmentGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.assignmentGridView})
        '
        'assignmentGridView
        '
        Me.assignmentGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.namecsv, Me.namedb})
        Me.assignmentGridView.GridControl = Me.assignmentGrid
        Me.assignmentGridView.Name = "assignmentGridView"
        Me.assignmentGridView.OptionsBehavior.Editable = False
        Me.assignmentGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.assignmentGridView.OptionsSelection.EnableAppearanceHideSelection = False
        Me.assignmentGridView.OptionsView.ShowDetailButtons = False
        Me.assignmentGridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.assignmentGridView.OptionsView.ShowGroupPanel = False
        Me.assignmentGridView.OptionsView.ShowIndicator = False
        Me.assignmentGridView.OptionsView.ShowPreviewLines = False
        '
        'namecsv
        '
        Me.namecsv.Caption = "Spalten Importdatei"
        Me.namecsv.Name = "namecsv"
        Me.namecsv.Visible = True
        Me.namecsv.VisibleIndex = 0
        '
        'namedb
        '
        Me.namedb.Caption = "Datenbankfelder"
        Me.namedb.Name = "namedb"
        Me.namedb.Visible = True
        Me.namedb.VisibleIndex = 1
        '
        'Schritt_2
        '
        Me.Schritt_2.Appearance.PageClient.BackColor2 = System.Drawing.Color.White
        Me.Schritt_2.Controls.Add(Me.LabelControl3)
        Me.Schritt_2.Controls.Add(Me.GroupControl4)
        Me.Schritt_2.Controls.Add(Me.GroupControl5)
        Me.Schritt_2.Controls.Add(Me.GroupControl6)
        Me.Schritt_2.Controls.Add(Me.cmdAssign2)
        Me.Schritt_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Schritt_2.Name = "Schritt_2"
        Me.Schritt_2.Size = New System.Drawing.Size(737, 596)
        Me.Schritt_2.Text = "Schritt 2"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(36, 28)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(393, 38)
        Me.LabelControl3.TabIndex = 28
        Me.LabelControl3.Text = "Bitte weisen Sie nun die Mitarbeiter aus der Importdatei" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "den Mitarbeitern in Ihrer Datenbank zu."
        '
        'GroupControl4
        '
        Me.GroupControl4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl4.Controls.Add(Me.ListStaffDatabase)
        Me.GroupControl4.Location = New System.Drawing.Point(423, 102)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(280, 254)
        Me.GroupControl4.TabIndex = 25
        Me.GroupControl4.Text = "Mitarbeiter in Datenbank"
        '
        'ListStaffDatabase
        '
        Me.ListStaffDatabase.DataSource = Me.MitarbeiterBindingSource
        Me.ListStaffDatabase.DisplayMember = "kuerzel"
        Me.ListStaffDatabase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListStaffDatabase.Location = New System.Drawing.Point(2, 28)
        Me.ListStaffDatabase.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListStaffDatabase.Name = "ListStaffDatabase"
        Me.ListStaffDatabase.Size = New System.Drawing.Size(276, 224)
        Me.ListStaffDatabase.TabIndex = 0
        Me.ListStaffDatabase.ValueMember = "id"
        '
        'MitarbeiterBindingSource
        '
        Me.MitarbeiterBindingSource.DataMember = "mitarbeiter"
        Me.MitarbeiterBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        '
        'Sms_pro_employeeDataSet
        '
        Me.Sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_employeeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupControl5
        '
        Me.GroupControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl5.Controls.Add(Me.assignmentStaffGrid)
        Me.GroupControl5.Location = New System.Drawing.Point(30, 374)
        Me.GroupControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(670, 194)
        Me.GroupControl5.TabIndex = 27
        Me.GroupControl5.Text = "Zuweisung"
        '
        'assignmentStaffGrid
        '
        Me.assignmentStaffGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.assignmentStaffGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.assignmentStaffGrid.Location = New System.Drawing.Point(2, 28)
        Me.assignmentStaffGrid.MainView = Me.assignmentStaffGridView
        Me.assignmentStaffGrid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.assignmentStaffGrid.Name = "assignmentStaffGrid"
        Me.assignmentStaffGrid.Size = New System.Drawing.Size(666, 164)
        Me.assignmentStaffGrid.TabIndex = 0
        Me.assignmentStaffGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.assignmentStaffGridView})
        '
        'assignmentStaffGridView
        '
        Me.assignmentStaffGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.assignmentStaffGridView.GridControl = Me.assignmentStaffGrid
        Me.assignmentStaffGridView.Name = "assignmentStaffGridView"
        Me.assignmentStaffGridView.OptionsBehavior.Editable = False
        Me.assignmentStaffGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.assignmentStaffGridView.OptionsSelection.EnableAppearanceHideSelection = False
        Me.assignmentStaffGridView.OptionsView.ShowDetailButtons = False
        Me.assignmentStaffGridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.assignmentStaffGridView.OptionsView.ShowGroupPanel = False
        Me.assignmentStaffGridView.OptionsView.ShowIndicator = False
        Me.assignmentStaffGridView.OptionsView.ShowPreviewLines = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Spalten Importdatei"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Datenbankfelder"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GroupControl6
        '
        Me.GroupControl6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl6.Controls.Add(Me.ListStaffImport)
        Me.GroupControl6.Location = New System.Drawing.Point(27, 102)
        Me.GroupControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(276, 256)
        Me.GroupControl6.TabIndex = 26
        Me.GroupControl6.Text = "Mitarbeiter aus Import"
        '
        'ListStaffImport
        '
        Me.ListStaffImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListStaffImport.Location = New System.Drawing.Point(2, 28)
        Me.ListStaffImport.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ListStaffImport.Name = "ListStaffImport"
        Me.ListStaffImport.Size = New System.Drawing.Size(272, 226)
        Me.ListStaffImport.TabIndex = 0
        '
        'cmdAssign2
        '
        Me.cmdAssign2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAssign2.Image = CType(resources.GetObject("cmdAssign2.Image"), System.Drawing.Image)
        Me.cmdAssign2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdAssign2.Location = New System.Drawing.Point(312, 288)
        Me.cmdAssign2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdAssign2.Name = "cmdAssign2"
        Me.cmdAssign2.Size = New System.Drawing.Size(105, 68)
        Me.cmdAssign2.TabIndex = 24
        Me.cmdAssign2.Text = "Zuweisen"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(177, 36)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(563, 171)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = resources.GetObject("PictureEdit1.EditValue")
        Me.PictureEdit1.Location = New System.Drawing.Point(18, 8)
        Me.PictureEdit1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Size = New System.Drawing.Size(150, 144)
        Me.PictureEdit1.TabIndex = 0
        '
        'cmdBack
        '
        Me.cmdBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdBack.Image = CType(resources.GetObject("cmdBack.Image"), System.Drawing.Image)
        Me.cmdBack.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdBack.Location = New System.Drawing.Point(32, 759)
        Me.cmdBack.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(108, 68)
        Me.cmdBack.TabIndex = 22
        Me.cmdBack.Text = "Zurück"
        Me.cmdBack.Visible = False
        '
        'NextStep
        '
        Me.NextStep.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextStep.Image = CType(resources.GetObject("NextStep.Image"), System.Drawing.Image)
        Me.NextStep.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.NextStep.Location = New System.Drawing.Point(928, 759)
        Me.NextStep.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NextStep.Name = "NextStep"
        Me.NextStep.Size = New System.Drawing.Size(105, 68)
        Me.NextStep.TabIndex = 22
        Me.NextStep.Text = "Weiter"
        '
        'progress
        '
        Me.progress.EditValue = 0
        Me.progress.Location = New System.Drawing.Point(183, 885)
        Me.progress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.progress.Name = "progress"
        Me.progress.Size = New System.Drawing.Size(214, 27)
        Me.progress.TabIndex = 3
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(resources.GetObject("CloseButton.Image"), System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CloseButton.Location = New System.Drawing.Point(928, 864)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(105, 68)
        Me.CloseButton.TabIndex = 23
        Me.CloseButton.Text = "Schließen"
        '
        'BelegnummernkreisTableAdapter1
        '
        Me.BelegnummernkreisTableAdapter1.ClearBeforeFill = True
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'DlgImportAssistent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(1059, 950)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.progress)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgImportAssistent"
        Me.Text = "Assistent zum Importieren von Kundendaten"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.Tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab.ResumeLayout(False)
        Me.Schritt_1.ResumeLayout(False)
        Me.Schritt_1.PerformLayout()
        CType(Me.ColumnSeparator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportWithTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.ListDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ListImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.assignmentGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.assignmentGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Schritt_2.ResumeLayout(False)
        Me.Schritt_2.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.ListStaffDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.assignmentStaffGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.assignmentStaffGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        CType(Me.ListStaffImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NextStep As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents progress As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListDatabase As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListImport As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents cmdAssign As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportWithTitle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColumnSeparator As DevExpress.XtraEditors.TextEdit
    Friend WithEvents assignmentGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents assignmentGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents namecsv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents namedb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Tab As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Schritt_1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Schritt_2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BelegnummernkreisTableAdapter1 As calrodex.sms_pro_creditDataSetTableAdapters.belegnummernkreisTableAdapter
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListStaffDatabase As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents assignmentStaffGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents assignmentStaffGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListStaffImport As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents cmdAssign2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents cmdBack As DevExpress.XtraEditors.SimpleButton
End Class
