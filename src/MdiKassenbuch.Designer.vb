Partial Class MdiKassenbuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim PanelControl1 As DevExpress.XtraEditors.PanelControl
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiKassenbuch))
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim superToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim superToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim toolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim PanelControl3 As DevExpress.XtraEditors.PanelControl
        Dim PanelControl4 As DevExpress.XtraEditors.PanelControl
        Dim PanelControl5 As DevExpress.XtraEditors.PanelControl
        Dim PanelControl6 As DevExpress.XtraEditors.PanelControl
        Me.labelKasseStart = New DevExpress.XtraEditors.TextEdit()
        Me.dbCashAccount = New DevExpress.XtraEditors.LookUpEdit()
        Me.KasseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.labelTimespan = New DevExpress.XtraEditors.TextEdit()
        Me.labelKasseEnde = New DevExpress.XtraEditors.TextEdit()
        Me.labelHeadline = New DevExpress.XtraEditors.TextEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RButWeek = New DevExpress.XtraBars.BarButtonItem()
        Me.RButMonth = New DevExpress.XtraBars.BarButtonItem()
        Me.RButClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RButPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.RButExcel = New DevExpress.XtraBars.BarButtonItem()
        Me.RButExcelEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarIncomeDetail = New DevExpress.XtraBars.BarButtonItem()
        Me.RBar1Income = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarExpenseDetail = New DevExpress.XtraBars.BarButtonItem()
        Me.RButTextExport = New DevExpress.XtraBars.BarButtonItem()
        Me.RButTextEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.RButCumulated = New DevExpress.XtraBars.BarButtonItem()
        Me.RButDay = New DevExpress.XtraBars.BarButtonItem()
        Me.RButQuarter = New DevExpress.XtraBars.BarButtonItem()
        Me.RButYear = New DevExpress.XtraBars.BarButtonItem()
        Me.RButInterval = New DevExpress.XtraBars.BarButtonItem()
        Me.RDateYear = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RDateMonth = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMonth1 = New DevExpress.XtraScheduler.UI.RepositoryItemMonth()
        Me.RDateQuarter = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RDateDay = New DevExpress.XtraBars.BarEditItem()
        Me.RepItemDay = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RDateUntil = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RDateFrom = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSendAsEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarConfigCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.CmdGoDBExport = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageJournal = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibGrpCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpTimespan = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpExport = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpProperties = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemSpinEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.JournalGrid = New DevExpress.XtraGrid.GridControl()
        Me.JournalGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.KasseTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(Me.labelKasseStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl3.SuspendLayout()
        CType(Me.dbCashAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl4.SuspendLayout()
        CType(Me.labelTimespan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl5.SuspendLayout()
        CType(Me.labelKasseEnde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl6.SuspendLayout()
        CType(Me.labelHeadline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepItemDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepItemDay.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit5.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit6.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JournalGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JournalGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        PanelControl1.Appearance.Options.UseBackColor = True
        PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl1.Controls.Add(Me.labelKasseStart)
        PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl1.Location = New System.Drawing.Point(2, 28)
        PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        PanelControl1.LookAndFeel.UseWindowsXPTheme = True
        PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New System.Drawing.Size(182, 39)
        PanelControl1.TabIndex = 0
        '
        'labelKasseStart
        '
        Me.labelKasseStart.Enabled = False
        Me.labelKasseStart.Location = New System.Drawing.Point(0, 3)
        Me.labelKasseStart.Margin = New System.Windows.Forms.Padding(4)
        Me.labelKasseStart.Name = "labelKasseStart"
        Me.labelKasseStart.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.labelKasseStart.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.labelKasseStart.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.labelKasseStart.Properties.Appearance.Options.UseBackColor = True
        Me.labelKasseStart.Properties.Appearance.Options.UseFont = True
        Me.labelKasseStart.Properties.Appearance.Options.UseForeColor = True
        Me.labelKasseStart.Properties.Appearance.Options.UseTextOptions = True
        Me.labelKasseStart.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.labelKasseStart.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.labelKasseStart.Properties.DisplayFormat.FormatString = "c2"
        Me.labelKasseStart.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.labelKasseStart.Properties.ReadOnly = True
        Me.labelKasseStart.Size = New System.Drawing.Size(174, 29)
        Me.labelKasseStart.TabIndex = 3
        '
        'PanelControl3
        '
        PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        PanelControl3.Appearance.Options.UseBackColor = True
        PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl3.Controls.Add(Me.dbCashAccount)
        PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl3.Location = New System.Drawing.Point(2, 28)
        PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        PanelControl3.LookAndFeel.UseWindowsXPTheme = True
        PanelControl3.Margin = New System.Windows.Forms.Padding(4)
        PanelControl3.Name = "PanelControl3"
        PanelControl3.Size = New System.Drawing.Size(264, 39)
        PanelControl3.TabIndex = 0
        '
        'dbCashAccount
        '
        Me.dbCashAccount.Location = New System.Drawing.Point(4, 6)
        Me.dbCashAccount.Margin = New System.Windows.Forms.Padding(4)
        Me.dbCashAccount.Name = "dbCashAccount"
        Me.dbCashAccount.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dbCashAccount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dbCashAccount.Properties.Appearance.Options.UseBackColor = True
        Me.dbCashAccount.Properties.Appearance.Options.UseFont = True
        Me.dbCashAccount.Properties.Appearance.Options.UseTextOptions = True
        Me.dbCashAccount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.dbCashAccount.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dbCashAccount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbCashAccount.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dbCashAccount.Properties.DataSource = Me.KasseBindingSource
        Me.dbCashAccount.Properties.DisplayMember = "bezeichnung"
        Me.dbCashAccount.Properties.NullText = "[Bitte Kasse wählen]"
        Me.dbCashAccount.Properties.ShowFooter = False
        Me.dbCashAccount.Properties.ShowHeader = False
        Me.dbCashAccount.Properties.ValueMember = "id"
        Me.dbCashAccount.Size = New System.Drawing.Size(254, 25)
        Me.dbCashAccount.TabIndex = 2
        '
        'KasseBindingSource
        '
        Me.KasseBindingSource.DataMember = "kasse"
        Me.KasseBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanelControl4
        '
        PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        PanelControl4.Appearance.Options.UseBackColor = True
        PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl4.Controls.Add(Me.labelTimespan)
        PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl4.Location = New System.Drawing.Point(2, 28)
        PanelControl4.LookAndFeel.UseDefaultLookAndFeel = False
        PanelControl4.LookAndFeel.UseWindowsXPTheme = True
        PanelControl4.Margin = New System.Windows.Forms.Padding(4)
        PanelControl4.Name = "PanelControl4"
        PanelControl4.Size = New System.Drawing.Size(233, 39)
        PanelControl4.TabIndex = 0
        '
        'labelTimespan
        '
        Me.labelTimespan.Enabled = False
        Me.labelTimespan.Location = New System.Drawing.Point(4, 6)
        Me.labelTimespan.Margin = New System.Windows.Forms.Padding(4)
        Me.labelTimespan.Name = "labelTimespan"
        Me.labelTimespan.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.labelTimespan.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.labelTimespan.Properties.Appearance.Options.UseBackColor = True
        Me.labelTimespan.Properties.Appearance.Options.UseForeColor = True
        Me.labelTimespan.Properties.Appearance.Options.UseTextOptions = True
        Me.labelTimespan.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.labelTimespan.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.labelTimespan.Properties.DisplayFormat.FormatString = "c2"
        Me.labelTimespan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.labelTimespan.Properties.ReadOnly = True
        Me.labelTimespan.Size = New System.Drawing.Size(218, 24)
        Me.labelTimespan.TabIndex = 3
        '
        'PanelControl5
        '
        PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        PanelControl5.Appearance.Options.UseBackColor = True
        PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl5.Controls.Add(Me.labelKasseEnde)
        PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl5.Location = New System.Drawing.Point(2, 28)
        PanelControl5.LookAndFeel.UseDefaultLookAndFeel = False
        PanelControl5.LookAndFeel.UseWindowsXPTheme = True
        PanelControl5.Margin = New System.Windows.Forms.Padding(4)
        PanelControl5.Name = "PanelControl5"
        PanelControl5.Size = New System.Drawing.Size(182, 39)
        PanelControl5.TabIndex = 0
        '
        'labelKasseEnde
        '
        Me.labelKasseEnde.Enabled = False
        Me.labelKasseEnde.Location = New System.Drawing.Point(0, 3)
        Me.labelKasseEnde.Margin = New System.Windows.Forms.Padding(4)
        Me.labelKasseEnde.Name = "labelKasseEnde"
        Me.labelKasseEnde.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.labelKasseEnde.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.labelKasseEnde.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.labelKasseEnde.Properties.Appearance.Options.UseBackColor = True
        Me.labelKasseEnde.Properties.Appearance.Options.UseFont = True
        Me.labelKasseEnde.Properties.Appearance.Options.UseForeColor = True
        Me.labelKasseEnde.Properties.Appearance.Options.UseTextOptions = True
        Me.labelKasseEnde.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.labelKasseEnde.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.labelKasseEnde.Properties.DisplayFormat.FormatString = "c2"
        Me.labelKasseEnde.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.labelKasseEnde.Properties.ReadOnly = True
        Me.labelKasseEnde.Size = New System.Drawing.Size(174, 29)
        Me.labelKasseEnde.TabIndex = 3
        '
        'PanelControl6
        '
        PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        PanelControl6.Appearance.Options.UseBackColor = True
        PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl6.Controls.Add(Me.labelHeadline)
        PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl6.Location = New System.Drawing.Point(2, 28)
        PanelControl6.LookAndFeel.UseDefaultLookAndFeel = False
        PanelControl6.LookAndFeel.UseWindowsXPTheme = True
        PanelControl6.Margin = New System.Windows.Forms.Padding(4)
        PanelControl6.Name = "PanelControl6"
        PanelControl6.Size = New System.Drawing.Size(998, 39)
        PanelControl6.TabIndex = 0
        '
        'labelHeadline
        '
        Me.labelHeadline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelHeadline.Enabled = False
        Me.labelHeadline.Location = New System.Drawing.Point(0, 6)
        Me.labelHeadline.Margin = New System.Windows.Forms.Padding(4)
        Me.labelHeadline.Name = "labelHeadline"
        Me.labelHeadline.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.labelHeadline.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.labelHeadline.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.labelHeadline.Properties.Appearance.Options.UseBackColor = True
        Me.labelHeadline.Properties.Appearance.Options.UseFont = True
        Me.labelHeadline.Properties.Appearance.Options.UseForeColor = True
        Me.labelHeadline.Properties.Appearance.Options.UseTextOptions = True
        Me.labelHeadline.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.labelHeadline.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.labelHeadline.Properties.DisplayFormat.FormatString = "c2"
        Me.labelHeadline.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.labelHeadline.Properties.ReadOnly = True
        Me.labelHeadline.Size = New System.Drawing.Size(998, 25)
        Me.labelHeadline.TabIndex = 3
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonText = Nothing
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ExpandCollapseItem.Name = ""
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RButWeek, Me.RButMonth, Me.RButClose, Me.RButPrint, Me.RButExcel, Me.RButExcelEmail, Me.RBarIncomeDetail, Me.RBar1Income, Me.RBarExpenseDetail, Me.RButTextExport, Me.RButTextEmail, Me.RButCumulated, Me.RButDay, Me.RButQuarter, Me.RButYear, Me.RButInterval, Me.RDateYear, Me.RDateMonth, Me.RDateQuarter, Me.RDateDay, Me.RDateUntil, Me.RDateFrom, Me.BarButtonItem1, Me.RBarSendAsEmail, Me.RBarConfigCSV, Me.CmdGoDBExport})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.RibbonControl1.MaxItemId = 35
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageJournal})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemDateEdit3, Me.RepositoryItemSpinEdit1, Me.RepositoryItemMonth1, Me.RepositoryItemComboBox1, Me.RepItemDay, Me.RepositoryItemDateEdit5, Me.RepositoryItemDateEdit6, Me.RepositoryItemSpinEdit2})
        Me.RibbonControl1.SelectedPage = Me.RibbonPageJournal
        Me.RibbonControl1.Size = New System.Drawing.Size(1888, 171)
        '
        'RButWeek
        '
        Me.RButWeek.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButWeek.Caption = "Woche"
        Me.RButWeek.Glyph = CType(resources.GetObject("RButWeek.Glyph"), System.Drawing.Image)
        Me.RButWeek.GroupIndex = 1
        Me.RButWeek.Id = 0
        Me.RButWeek.Name = "RButWeek"
        toolTipTitleItem1.Text = "Wochenauswertung"
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = "Das Kassenbuch einer ausgewählten Woche wird angezeigt."
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        Me.RButWeek.SuperTip = superToolTip1
        '
        'RButMonth
        '
        Me.RButMonth.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButMonth.Caption = "Monat"
        Me.RButMonth.Glyph = CType(resources.GetObject("RButMonth.Glyph"), System.Drawing.Image)
        Me.RButMonth.GroupIndex = 1
        Me.RButMonth.Id = 1
        Me.RButMonth.Name = "RButMonth"
        toolTipTitleItem2.Text = "Auswertung im Zeitraum"
        toolTipItem2.LeftIndent = 6
        toolTipItem2.Text = "Das Kassenbuch eines ausgewählten Zeitraums wird angezeigt."
        superToolTip2.Items.Add(toolTipTitleItem2)
        superToolTip2.Items.Add(toolTipItem2)
        Me.RButMonth.SuperTip = superToolTip2
        '
        'RButClose
        '
        Me.RButClose.Caption = "Schließen"
        Me.RButClose.Id = 3
        Me.RButClose.LargeGlyph = CType(resources.GetObject("RButClose.LargeGlyph"), System.Drawing.Image)
        Me.RButClose.Name = "RButClose"
        toolTipTitleItem3.Text = "Schließen"
        toolTipItem3.LeftIndent = 6
        toolTipItem3.Text = "Schließen des Fensters"
        superToolTip3.Items.Add(toolTipTitleItem3)
        superToolTip3.Items.Add(toolTipItem3)
        Me.RButClose.SuperTip = superToolTip3
        '
        'RButPrint
        '
        Me.RButPrint.Caption = "Drucken"
        Me.RButPrint.Id = 4
        Me.RButPrint.LargeGlyph = CType(resources.GetObject("RButPrint.LargeGlyph"), System.Drawing.Image)
        Me.RButPrint.Name = "RButPrint"
        toolTipTitleItem4.Text = "Drucken"
        toolTipItem4.LeftIndent = 6
        toolTipItem4.Text = "Druckt das Kassenbuch des aktuell dargestellten Zeitraums auf dem Standarddrucker" & _
            " aus." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Die Druckdarstellung entspricht der Darstellung auf dem Monitor"
        superToolTip4.Items.Add(toolTipTitleItem4)
        superToolTip4.Items.Add(toolTipItem4)
        Me.RButPrint.SuperTip = superToolTip4
        '
        'RButExcel
        '
        Me.RButExcel.Caption = "Excel Export"
        Me.RButExcel.Glyph = CType(resources.GetObject("RButExcel.Glyph"), System.Drawing.Image)
        Me.RButExcel.Id = 5
        Me.RButExcel.Name = "RButExcel"
        toolTipTitleItem5.Text = "Excel Export"
        toolTipItem5.LeftIndent = 6
        toolTipItem5.Text = "Exportiert das Kassenbuch in der Normaldarstellung und als kumulierte Liste als Ex" & _
            "cel kompatible Datei."
        superToolTip5.Items.Add(toolTipTitleItem5)
        superToolTip5.Items.Add(toolTipItem5)
        Me.RButExcel.SuperTip = superToolTip5
        '
        'RButExcelEmail
        '
        Me.RButExcelEmail.Caption = "Excel Export + E-Mail"
        Me.RButExcelEmail.Glyph = CType(resources.GetObject("RButExcelEmail.Glyph"), System.Drawing.Image)
        Me.RButExcelEmail.Id = 6
        Me.RButExcelEmail.Name = "RButExcelEmail"
        toolTipTitleItem6.Text = "Excel Export und E-Mail"
        toolTipItem6.LeftIndent = 6
        toolTipItem6.Text = "Exportiert das Kassenbuch in der Normaldarstellung und als kumulierte Liste als Ex" & _
            "cel kompatible Datei und versendet die Dateien als E-Mail."
        superToolTip6.Items.Add(toolTipTitleItem6)
        superToolTip6.Items.Add(toolTipItem6)
        Me.RButExcelEmail.SuperTip = superToolTip6
        '
        'RBarIncomeDetail
        '
        Me.RBarIncomeDetail.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RBarIncomeDetail.Caption = "Einnahmen Detail ein"
        Me.RBarIncomeDetail.Glyph = CType(resources.GetObject("RBarIncomeDetail.Glyph"), System.Drawing.Image)
        Me.RBarIncomeDetail.Id = 7
        Me.RBarIncomeDetail.Name = "RBarIncomeDetail"
        toolTipTitleItem7.Text = "Einnahmen Datail ein"
        toolTipItem7.LeftIndent = 6
        toolTipItem7.Text = "Die Positionen der einzelnen Kassenbons werden dargestellt."
        superToolTip7.Items.Add(toolTipTitleItem7)
        superToolTip7.Items.Add(toolTipItem7)
        Me.RBarIncomeDetail.SuperTip = superToolTip7
        '
        'RBar1Income
        '
        Me.RBar1Income.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RBar1Income.Caption = "Nur 1 Tageseinnahme"
        Me.RBar1Income.Glyph = CType(resources.GetObject("RBar1Income.Glyph"), System.Drawing.Image)
        Me.RBar1Income.Id = 8
        Me.RBar1Income.Name = "RBar1Income"
        toolTipTitleItem8.Text = "Nur 1 Tageseinnahme"
        toolTipItem8.LeftIndent = 6
        toolTipItem8.Text = "Alle Tageseinnahmen werden zu einer einzigen Kasseneinnahme zusammengefasst"
        superToolTip8.Items.Add(toolTipTitleItem8)
        superToolTip8.Items.Add(toolTipItem8)
        Me.RBar1Income.SuperTip = superToolTip8
        '
        'RBarExpenseDetail
        '
        Me.RBarExpenseDetail.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RBarExpenseDetail.Caption = "Ausgaben Detail ein"
        Me.RBarExpenseDetail.Glyph = CType(resources.GetObject("RBarExpenseDetail.Glyph"), System.Drawing.Image)
        Me.RBarExpenseDetail.Id = 9
        Me.RBarExpenseDetail.Name = "RBarExpenseDetail"
        toolTipTitleItem9.Text = "Ausgaben Detail ein"
        toolTipItem9.LeftIndent = 6
        toolTipItem9.Text = "Die Positionen der einzelnen Ausgaben werden dargestellt."
        superToolTip9.Items.Add(toolTipTitleItem9)
        superToolTip9.Items.Add(toolTipItem9)
        Me.RBarExpenseDetail.SuperTip = superToolTip9
        '
        'RButTextExport
        '
        Me.RButTextExport.Caption = "Text Export (CSV)"
        Me.RButTextExport.Glyph = CType(resources.GetObject("RButTextExport.Glyph"), System.Drawing.Image)
        Me.RButTextExport.Id = 10
        Me.RButTextExport.Name = "RButTextExport"
        toolTipTitleItem10.Text = "Text Export"
        toolTipItem10.LeftIndent = 6
        toolTipItem10.Text = "Exportiert das Kassenbuch in der Normaldarstellung und als kumulierte Liste." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "D" & _
            "ie exportierten Dateien enthalten die Werte mit Semikolon voneinander getrennt."
        superToolTip10.Items.Add(toolTipTitleItem10)
        superToolTip10.Items.Add(toolTipItem10)
        Me.RButTextExport.SuperTip = superToolTip10
        '
        'RButTextEmail
        '
        Me.RButTextEmail.Caption = "Text Export + E-Mail"
        Me.RButTextEmail.Glyph = CType(resources.GetObject("RButTextEmail.Glyph"), System.Drawing.Image)
        Me.RButTextEmail.Id = 11
        Me.RButTextEmail.Name = "RButTextEmail"
        toolTipTitleItem11.Text = "Text Export und E-Mail"
        toolTipItem11.LeftIndent = 6
        toolTipItem11.Text = "Exportiert das Kassenbuch in der Normaldarstellung und als kumulierte Liste und v" & _
            "ersendet die Dateien als E-Mail." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Die exportierten Dateien enthalten die Werte mit " & _
            "Semikolon voneinander getrennt."
        superToolTip11.Items.Add(toolTipTitleItem11)
        superToolTip11.Items.Add(toolTipItem11)
        Me.RButTextEmail.SuperTip = superToolTip11
        '
        'RButCumulated
        '
        Me.RButCumulated.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButCumulated.Caption = "Darstellung kumuliert"
        Me.RButCumulated.Glyph = CType(resources.GetObject("RButCumulated.Glyph"), System.Drawing.Image)
        Me.RButCumulated.Id = 12
        Me.RButCumulated.Name = "RButCumulated"
        toolTipTitleItem12.Text = "Darstellung kumuliert"
        toolTipItem12.LeftIndent = 6
        toolTipItem12.Text = "Schaltet zwischen der Normaldarstellung des Kassenbuchs (Einnahmen/Ausgaben) und " & _
            "der kumulierten Darstellung (Kontenweise Gruppierung) um."
        superToolTip12.Items.Add(toolTipTitleItem12)
        superToolTip12.Items.Add(toolTipItem12)
        Me.RButCumulated.SuperTip = superToolTip12
        '
        'RButDay
        '
        Me.RButDay.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButDay.Caption = "Tag"
        Me.RButDay.Down = True
        Me.RButDay.Glyph = CType(resources.GetObject("RButDay.Glyph"), System.Drawing.Image)
        Me.RButDay.GroupIndex = 1
        Me.RButDay.Id = 13
        Me.RButDay.Name = "RButDay"
        toolTipTitleItem13.Text = "Tagesauswertung"
        toolTipItem13.LeftIndent = 6
        toolTipItem13.Text = "Das Kassenbuch eines ausgewählten Tages wird angezeigt."
        superToolTip13.Items.Add(toolTipTitleItem13)
        superToolTip13.Items.Add(toolTipItem13)
        Me.RButDay.SuperTip = superToolTip13
        '
        'RButQuarter
        '
        Me.RButQuarter.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButQuarter.Caption = "Quartal"
        Me.RButQuarter.Glyph = CType(resources.GetObject("RButQuarter.Glyph"), System.Drawing.Image)
        Me.RButQuarter.GroupIndex = 1
        Me.RButQuarter.Id = 14
        Me.RButQuarter.Name = "RButQuarter"
        toolTipTitleItem14.Text = "Quartalsauswertung"
        toolTipItem14.LeftIndent = 6
        toolTipItem14.Text = "Das Kassenbuch eines ausgewählten Quartals wird angezeigt."
        superToolTip14.Items.Add(toolTipTitleItem14)
        superToolTip14.Items.Add(toolTipItem14)
        Me.RButQuarter.SuperTip = superToolTip14
        '
        'RButYear
        '
        Me.RButYear.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButYear.Caption = "Jahr"
        Me.RButYear.Glyph = CType(resources.GetObject("RButYear.Glyph"), System.Drawing.Image)
        Me.RButYear.GroupIndex = 1
        Me.RButYear.Id = 15
        Me.RButYear.Name = "RButYear"
        toolTipTitleItem15.Text = "Jahresauswertung"
        toolTipItem15.LeftIndent = 6
        toolTipItem15.Text = "Das Kassenbuch eines ausgewählten Jahres wird angezeigt."
        superToolTip15.Items.Add(toolTipTitleItem15)
        superToolTip15.Items.Add(toolTipItem15)
        Me.RButYear.SuperTip = superToolTip15
        '
        'RButInterval
        '
        Me.RButInterval.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.RButInterval.Caption = "Zeitraum"
        Me.RButInterval.Glyph = CType(resources.GetObject("RButInterval.Glyph"), System.Drawing.Image)
        Me.RButInterval.GroupIndex = 1
        Me.RButInterval.Id = 34
        Me.RButInterval.Name = "RButInterval"
        '
        'RDateYear
        '
        Me.RDateYear.Caption = "Jahr     "
        Me.RDateYear.Edit = Me.RepositoryItemSpinEdit1
        Me.RDateYear.Id = 22
        Me.RDateYear.Name = "RDateYear"
        toolTipTitleItem16.Text = "Auswahl des Jahres"
        superToolTip16.Items.Add(toolTipTitleItem16)
        Me.RDateYear.SuperTip = superToolTip16
        Me.RDateYear.Width = 70
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'RDateMonth
        '
        Me.RDateMonth.Caption = "Monat  "
        Me.RDateMonth.Edit = Me.RepositoryItemMonth1
        Me.RDateMonth.Id = 23
        Me.RDateMonth.Name = "RDateMonth"
        toolTipTitleItem17.Text = "Auswahl des Monats"
        toolTipItem16.LeftIndent = 6
        toolTipItem16.Text = "Stellt Monat mittels Monatsliste ein."
        superToolTip17.Items.Add(toolTipTitleItem17)
        superToolTip17.Items.Add(toolTipItem16)
        Me.RDateMonth.SuperTip = superToolTip17
        Me.RDateMonth.Width = 70
        '
        'RepositoryItemMonth1
        '
        Me.RepositoryItemMonth1.AutoHeight = False
        Me.RepositoryItemMonth1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMonth1.Name = "RepositoryItemMonth1"
        '
        'RDateQuarter
        '
        Me.RDateQuarter.Caption = "Quartal"
        Me.RDateQuarter.Edit = Me.RepositoryItemComboBox1
        Me.RDateQuarter.Id = 24
        Me.RDateQuarter.Name = "RDateQuarter"
        toolTipTitleItem18.Text = "Auswahl des Quartals"
        toolTipItem17.LeftIndent = 6
        toolTipItem17.Text = "Stellt Quartal mittels Auswahlliste ein."
        superToolTip18.Items.Add(toolTipTitleItem18)
        superToolTip18.Items.Add(toolTipItem17)
        Me.RDateQuarter.SuperTip = superToolTip18
        Me.RDateQuarter.Width = 100
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"Q1 (Jan - März)", "Q2 (Apr - Juni)", "Q3 (Juli - Sept)", "Q4 (Okt - Dez)"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RDateDay
        '
        Me.RDateDay.Caption = "Tag"
        Me.RDateDay.Edit = Me.RepItemDay
        Me.RDateDay.Id = 25
        Me.RDateDay.Name = "RDateDay"
        toolTipTitleItem19.Text = "Auswahl des darzustellenden Tages"
        toolTipItem18.LeftIndent = 6
        toolTipItem18.Text = "Stellt den Tag mittels Kalender-Auswahl ein."
        superToolTip19.Items.Add(toolTipTitleItem19)
        superToolTip19.Items.Add(toolTipItem18)
        Me.RDateDay.SuperTip = superToolTip19
        Me.RDateDay.Width = 100
        '
        'RepItemDay
        '
        Me.RepItemDay.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepItemDay.AutoHeight = False
        Me.RepItemDay.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepItemDay.Name = "RepItemDay"
        Me.RepItemDay.ShowWeekNumbers = True
        Me.RepItemDay.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'RDateUntil
        '
        Me.RDateUntil.Caption = "bis  "
        Me.RDateUntil.Edit = Me.RepositoryItemDateEdit5
        Me.RDateUntil.Id = 26
        Me.RDateUntil.Name = "RDateUntil"
        toolTipTitleItem20.Text = "Ende des Zeitraums"
        toolTipItem19.LeftIndent = 6
        toolTipItem19.Text = "Stellt den Schlusstag des einzustellenden Wochenzeitraums mittels Kalender-Auswah" & _
            "l ein. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Die Änderung dieses Tages zieht die Änderung des Starttages nach sich."
        superToolTip20.Items.Add(toolTipTitleItem20)
        superToolTip20.Items.Add(toolTipItem19)
        Me.RDateUntil.SuperTip = superToolTip20
        Me.RDateUntil.Width = 100
        '
        'RepositoryItemDateEdit5
        '
        Me.RepositoryItemDateEdit5.AutoHeight = False
        Me.RepositoryItemDateEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit5.Name = "RepositoryItemDateEdit5"
        Me.RepositoryItemDateEdit5.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'RDateFrom
        '
        Me.RDateFrom.Caption = "von"
        Me.RDateFrom.Edit = Me.RepositoryItemDateEdit6
        Me.RDateFrom.Id = 27
        Me.RDateFrom.Name = "RDateFrom"
        toolTipTitleItem21.Text = "Start des Zeitraums"
        toolTipItem20.LeftIndent = 6
        toolTipItem20.Text = "Stellt den Starttag des einzustellenden Wochenzeitraums mittels Kalender-Auswahl e" & _
            "in." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Die Änderung dieses Tages zieht die Änderung des Starttages nach sich."
        superToolTip21.Items.Add(toolTipTitleItem21)
        superToolTip21.Items.Add(toolTipItem20)
        Me.RDateFrom.SuperTip = superToolTip21
        Me.RDateFrom.Width = 100
        '
        'RepositoryItemDateEdit6
        '
        Me.RepositoryItemDateEdit6.AutoHeight = False
        Me.RepositoryItemDateEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit6.Name = "RepositoryItemDateEdit6"
        Me.RepositoryItemDateEdit6.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 29
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'RBarSendAsEmail
        '
        Me.RBarSendAsEmail.Caption = "Report per E-Mail"
        Me.RBarSendAsEmail.Id = 31
        Me.RBarSendAsEmail.LargeGlyph = CType(resources.GetObject("RBarSendAsEmail.LargeGlyph"), System.Drawing.Image)
        Me.RBarSendAsEmail.Name = "RBarSendAsEmail"
        '
        'RBarConfigCSV
        '
        Me.RBarConfigCSV.Caption = "Text Export einstellen"
        Me.RBarConfigCSV.Glyph = CType(resources.GetObject("RBarConfigCSV.Glyph"), System.Drawing.Image)
        Me.RBarConfigCSV.Id = 32
        Me.RBarConfigCSV.Name = "RBarConfigCSV"
        '
        'CmdGoDBExport
        '
        Me.CmdGoDBExport.Caption = "Finanzamt Export"
        Me.CmdGoDBExport.Glyph = My.Resources.Resources.money
        Me.CmdGoDBExport.Id = 33
        Me.CmdGoDBExport.Name = "CmdGoDBExport"
        toolTipTitleItem22.Text = "Finanzamt Export"
        toolTipItem21.LeftIndent = 6
        toolTipItem21.Text = "Exportiert das Kassenbuch im GoBD kompatiblen Format für eine Steuerprüfung"
        superToolTip22.Items.Add(toolTipTitleItem22)
        superToolTip22.Items.Add(toolTipItem21)
        Me.CmdGoDBExport.SuperTip = superToolTip22
        '
        'RibbonPageJournal
        '
        Me.RibbonPageJournal.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibGrpCommon, Me.RibGrpTimespan, Me.RibGrpExport, Me.RibGrpProperties})
        Me.RibbonPageJournal.Image = CType(resources.GetObject("RibbonPageJournal.Image"), System.Drawing.Image)
        Me.RibbonPageJournal.Name = "RibbonPageJournal"
        Me.RibbonPageJournal.Text = "Kassenbuch"
        '
        'RibGrpCommon
        '
        Me.RibGrpCommon.ItemLinks.Add(Me.RButClose)
        Me.RibGrpCommon.ItemLinks.Add(Me.RButPrint, True)
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarSendAsEmail)
        Me.RibGrpCommon.Name = "RibGrpCommon"
        Me.RibGrpCommon.ShowCaptionButton = False
        Me.RibGrpCommon.Text = "Allgemein"
        '
        'RibGrpTimespan
        '
        Me.RibGrpTimespan.ItemLinks.Add(Me.RButDay)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RButWeek)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RButMonth)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RButQuarter)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RButYear)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RButInterval)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RDateFrom, True)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RDateUntil)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RDateDay, True)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RDateYear, True)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RDateMonth)
        Me.RibGrpTimespan.ItemLinks.Add(Me.RDateQuarter)
        Me.RibGrpTimespan.Name = "RibGrpTimespan"
        Me.RibGrpTimespan.ShowCaptionButton = False
        Me.RibGrpTimespan.Text = "Zeitraum"
        '
        'RibGrpExport
        '
        Me.RibGrpExport.ItemLinks.Add(Me.RBarConfigCSV)
        Me.RibGrpExport.ItemLinks.Add(Me.RButTextExport)
        Me.RibGrpExport.ItemLinks.Add(Me.RButTextEmail)
        Me.RibGrpExport.ItemLinks.Add(Me.RButExcel, True)
        Me.RibGrpExport.ItemLinks.Add(Me.RButExcelEmail)
        Me.RibGrpExport.ItemLinks.Add(Me.CmdGoDBExport)
        Me.RibGrpExport.Name = "RibGrpExport"
        Me.RibGrpExport.ShowCaptionButton = False
        Me.RibGrpExport.Text = "Export für Buchhaltung"
        '
        'RibGrpProperties
        '
        Me.RibGrpProperties.ItemLinks.Add(Me.RBar1Income)
        Me.RibGrpProperties.ItemLinks.Add(Me.RBarIncomeDetail)
        Me.RibGrpProperties.ItemLinks.Add(Me.RBarExpenseDetail)
        Me.RibGrpProperties.ItemLinks.Add(Me.RButCumulated, True)
        Me.RibGrpProperties.Name = "RibGrpProperties"
        Me.RibGrpProperties.ShowCaptionButton = False
        Me.RibGrpProperties.Text = "Einstellungen"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        Me.RepositoryItemDateEdit2.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        Me.RepositoryItemDateEdit3.ShowPopupShadow = False
        Me.RepositoryItemDateEdit3.ShowWeekNumbers = True
        Me.RepositoryItemDateEdit3.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'RepositoryItemSpinEdit2
        '
        Me.RepositoryItemSpinEdit2.AutoHeight = False
        Me.RepositoryItemSpinEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit2.Name = "RepositoryItemSpinEdit2"
        Me.RepositoryItemSpinEdit2.SpinStyle = DevExpress.XtraEditors.Controls.SpinStyles.Vertical
        '
        'JournalGrid
        '
        Me.JournalGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.JournalGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.JournalGrid.Location = New System.Drawing.Point(0, 241)
        Me.JournalGrid.MainView = Me.JournalGridView
        Me.JournalGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.JournalGrid.Name = "JournalGrid"
        Me.JournalGrid.Size = New System.Drawing.Size(1888, 659)
        Me.JournalGrid.TabIndex = 0
        Me.JournalGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.JournalGridView})
        '
        'JournalGridView
        '
        Me.JournalGridView.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.JournalGridView.AppearancePrint.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.JournalGridView.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.JournalGridView.AppearancePrint.EvenRow.Options.UseForeColor = True
        Me.JournalGridView.AppearancePrint.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JournalGridView.AppearancePrint.OddRow.ForeColor = System.Drawing.Color.Black
        Me.JournalGridView.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.JournalGridView.AppearancePrint.OddRow.Options.UseForeColor = True
        Me.JournalGridView.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.JournalGridView.AppearancePrint.Preview.ForeColor = System.Drawing.Color.Black
        Me.JournalGridView.AppearancePrint.Preview.Options.UseBackColor = True
        Me.JournalGridView.AppearancePrint.Preview.Options.UseForeColor = True
        Me.JournalGridView.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.JournalGridView.AppearancePrint.Row.ForeColor = System.Drawing.Color.Black
        Me.JournalGridView.AppearancePrint.Row.Options.UseBackColor = True
        Me.JournalGridView.AppearancePrint.Row.Options.UseForeColor = True
        Me.JournalGridView.GridControl = Me.JournalGrid
        Me.JournalGridView.Name = "JournalGridView"
        Me.JournalGridView.OptionsBehavior.Editable = False
        Me.JournalGridView.OptionsView.ShowGroupPanel = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.GroupControl3)
        Me.PanelControl2.Controls.Add(Me.GroupControl2)
        Me.PanelControl2.Controls.Add(Me.GroupControl5)
        Me.PanelControl2.Controls.Add(Me.GroupControl4)
        Me.PanelControl2.Controls.Add(Me.GroupControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 171)
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1888, 70)
        Me.PanelControl2.TabIndex = 3
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.Controls.Add(PanelControl4)
        Me.GroupControl3.Location = New System.Drawing.Point(270, 1)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(237, 69)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Zeitspanne"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Controls.Add(PanelControl3)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 1)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(268, 69)
        Me.GroupControl2.TabIndex = 4
        Me.GroupControl2.Text = "Kasse"
        '
        'GroupControl5
        '
        Me.GroupControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.Controls.Add(PanelControl6)
        Me.GroupControl5.Location = New System.Drawing.Point(510, 1)
        Me.GroupControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(1002, 69)
        Me.GroupControl5.TabIndex = 4
        '
        'GroupControl4
        '
        Me.GroupControl4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.Controls.Add(PanelControl5)
        Me.GroupControl4.Location = New System.Drawing.Point(1702, 1)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(186, 69)
        Me.GroupControl4.TabIndex = 4
        Me.GroupControl4.Text = "Endbestand"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Controls.Add(PanelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(1514, 1)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(186, 69)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "Startbestand"
        '
        'KasseTableAdapter
        '
        Me.KasseTableAdapter.ClearBeforeFill = True
        '
        'MdiKassenbuch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1888, 900)
        Me.Controls.Add(Me.JournalGrid)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MdiKassenbuch"
        Me.Text = "Kassenbuch"
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(Me.labelKasseStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        CType(Me.dbCashAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        CType(Me.labelTimespan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl5.ResumeLayout(False)
        CType(Me.labelKasseEnde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl6.ResumeLayout(False)
        CType(Me.labelHeadline.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepItemDay.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepItemDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit5.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit6.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JournalGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JournalGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
