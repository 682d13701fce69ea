<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiAusgaben
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Dim parent As calrodex.ApplicationFrame = CType(MyBase.MdiParent, calrodex.ApplicationFrame)
        parent.disposeAusgaben()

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiAusgaben))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SkrauswahlBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.AusgabeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.dbBeschreibungAusgabe = New DevExpress.XtraEditors.TextEdit()
        Me.dbDate = New DevExpress.XtraEditors.DateEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.aktDatum = New System.Windows.Forms.Label()
        Me.dbSumme = New DevExpress.XtraEditors.TextEdit()
        Me.dbVATSum = New DevExpress.XtraEditors.TextEdit()
        Me.Skr_auswahlTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.skr_auswahlTableAdapter()
        Me.AusgabeTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.ausgabeTableAdapter()
        Me.RibbonControlExpense = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RBarCloseE = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarBook = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarNewExpense = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarCancel = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarDeletePosition = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarAddArticle = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarCreditVoucher = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageExpense = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibPgGrpCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpStep1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpStep2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgGrpStep3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarClose = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GridAusgabenAktuell = New DevExpress.XtraGrid.GridControl()
        Me.GridAusgabenAktuellView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbelegnummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbelegdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbeschreibung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsumme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmwst1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkassen_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dbKassenbestand = New System.Windows.Forms.Label()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PositionHeaderPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.CreditListGrid = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuPosition = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PositionDazuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PositionEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PositionDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditListGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(Me.SkrauswahlBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AusgabeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBeschreibungAusgabe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbSumme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbVATSum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControlExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GridAusgabenAktuell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAusgabenAktuellView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PositionHeaderPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PositionHeaderPanel.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.CreditListGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuPosition.SuspendLayout()
        CType(Me.CreditListGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SkrauswahlBindingSource
        '
        Me.SkrauswahlBindingSource.DataMember = "skr_auswahl"
        Me.SkrauswahlBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(1073, 186)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 64)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Storno"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'AusgabeBindingSource
        '
        Me.AusgabeBindingSource.DataMember = "ausgabe"
        Me.AusgabeBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dbBeschreibungAusgabe
        '
        Me.dbBeschreibungAusgabe.Location = New System.Drawing.Point(130, 9)
        Me.dbBeschreibungAusgabe.Margin = New System.Windows.Forms.Padding(4)
        Me.dbBeschreibungAusgabe.Name = "dbBeschreibungAusgabe"
        Me.dbBeschreibungAusgabe.Properties.MaxLength = 50
        Me.dbBeschreibungAusgabe.Size = New System.Drawing.Size(380, 22)
        Me.dbBeschreibungAusgabe.TabIndex = 3
        '
        'dbDate
        '
        Me.dbDate.EditValue = Nothing
        Me.dbDate.Location = New System.Drawing.Point(639, 9)
        Me.dbDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dbDate.Name = "dbDate"
        Me.dbDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dbDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbDate.Size = New System.Drawing.Size(114, 22)
        Me.dbDate.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(966, 19)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 31)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Bar Ausgaben"
        '
        'aktDatum
        '
        Me.aktDatum.AutoSize = True
        Me.aktDatum.BackColor = System.Drawing.Color.Transparent
        Me.aktDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.aktDatum.ForeColor = System.Drawing.Color.White
        Me.aktDatum.Location = New System.Drawing.Point(15, 19)
        Me.aktDatum.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.aktDatum.Name = "aktDatum"
        Me.aktDatum.Size = New System.Drawing.Size(150, 31)
        Me.aktDatum.TabIndex = 2
        Me.aktDatum.Text = "01.01.2008"
        '
        'dbSumme
        '
        Me.dbSumme.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbSumme.EditValue = ""
        Me.dbSumme.Location = New System.Drawing.Point(887, 38)
        Me.dbSumme.Margin = New System.Windows.Forms.Padding(4)
        Me.dbSumme.Name = "dbSumme"
        Me.dbSumme.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.dbSumme.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbSumme.Properties.Appearance.Options.UseBackColor = True
        Me.dbSumme.Properties.Appearance.Options.UseFont = True
        Me.dbSumme.Properties.Appearance.Options.UseTextOptions = True
        Me.dbSumme.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbSumme.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.dbSumme.Properties.DisplayFormat.FormatString = "c2"
        Me.dbSumme.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbSumme.Properties.EditFormat.FormatString = "c2"
        Me.dbSumme.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbSumme.Properties.Mask.EditMask = "c2"
        Me.dbSumme.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.dbSumme.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbSumme.Properties.ReadOnly = True
        Me.dbSumme.Size = New System.Drawing.Size(178, 38)
        Me.dbSumme.TabIndex = 3
        '
        'dbVATSum
        '
        Me.dbVATSum.Location = New System.Drawing.Point(146, 41)
        Me.dbVATSum.Margin = New System.Windows.Forms.Padding(4)
        Me.dbVATSum.Name = "dbVATSum"
        Me.dbVATSum.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dbVATSum.Properties.Appearance.Options.UseBackColor = True
        Me.dbVATSum.Properties.Appearance.Options.UseTextOptions = True
        Me.dbVATSum.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dbVATSum.Properties.DisplayFormat.FormatString = "c2"
        Me.dbVATSum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbVATSum.Properties.EditFormat.FormatString = "c2"
        Me.dbVATSum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dbVATSum.Properties.ReadOnly = True
        Me.dbVATSum.Size = New System.Drawing.Size(109, 22)
        Me.dbVATSum.TabIndex = 26
        '
        'Skr_auswahlTableAdapter
        '
        Me.Skr_auswahlTableAdapter.ClearBeforeFill = True
        '
        'AusgabeTableAdapter
        '
        Me.AusgabeTableAdapter.ClearBeforeFill = True
        '
        'RibbonControlExpense
        '
        Me.RibbonControlExpense.ApplicationButtonText = Nothing
        Me.RibbonControlExpense.ExpandCollapseItem.Id = 0
        Me.RibbonControlExpense.ExpandCollapseItem.Name = ""
        Me.RibbonControlExpense.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControlExpense.ExpandCollapseItem, Me.RBarCloseE, Me.RBarBook, Me.RBarNewExpense, Me.RBarCancel, Me.RBarDeletePosition, Me.RBarAddArticle, Me.RBarCreditVoucher})
        Me.RibbonControlExpense.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControlExpense.Margin = New System.Windows.Forms.Padding(4)
        Me.RibbonControlExpense.MaxItemId = 7
        Me.RibbonControlExpense.Name = "RibbonControlExpense"
        Me.RibbonControlExpense.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageExpense})
        Me.RibbonControlExpense.SelectedPage = Me.RibbonPageExpense
        Me.RibbonControlExpense.Size = New System.Drawing.Size(1161, 153)
        '
        'RBarCloseE
        '
        Me.RBarCloseE.Caption = "Schließen"
        Me.RBarCloseE.Id = 0
        Me.RBarCloseE.LargeGlyph = CType(resources.GetObject("RBarCloseE.LargeGlyph"), System.Drawing.Image)
        Me.RBarCloseE.Name = "RBarCloseE"
        ToolTipTitleItem1.Text = "Schließen"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Schließen des Fensters"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RBarCloseE.SuperTip = SuperToolTip1
        '
        'RBarBook
        '
        Me.RBarBook.Caption = "Ausgabe Buchen (F12)"
        Me.RBarBook.Id = 1
        Me.RBarBook.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.RBarBook.LargeGlyph = CType(resources.GetObject("RBarBook.LargeGlyph"), System.Drawing.Image)
        Me.RBarBook.Name = "RBarBook"
        ToolTipTitleItem2.Text = "Ausgabe Buchen"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Verbucht alle Positionen alsAusgabe im Kassenbuch."
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Abkürzung: <F12>"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.RBarBook.SuperTip = SuperToolTip2
        '
        'RBarNewExpense
        '
        Me.RBarNewExpense.Caption = "Neue Ausgabe (Einfg)"
        Me.RBarNewExpense.Id = 2
        Me.RBarNewExpense.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Insert)
        Me.RBarNewExpense.LargeGlyph = CType(resources.GetObject("RBarNewExpense.LargeGlyph"), System.Drawing.Image)
        Me.RBarNewExpense.Name = "RBarNewExpense"
        ToolTipTitleItem4.Text = "Neue Ausgabe (Splitbuchung) anlegen"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Legt eine neue Ausgabe an. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Eine Ausgabe bes" &
    "teht aus mindestens einer Position. Bei mehreren Positionen wird automatisch ei" &
    "ne Splitbuchung vorgenommen."
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Abkürzung: <Einfg>"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        Me.RBarNewExpense.SuperTip = SuperToolTip3
        '
        'RBarCancel
        '
        Me.RBarCancel.Caption = "Abbruch"
        Me.RBarCancel.Id = 3
        Me.RBarCancel.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Escape), System.Windows.Forms.Keys))
        Me.RBarCancel.LargeGlyph = CType(resources.GetObject("RBarCancel.LargeGlyph"), System.Drawing.Image)
        Me.RBarCancel.Name = "RBarCancel"
        ToolTipTitleItem6.Text = "Abbruch"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Abbruch des aktuellen Buchungsvorgangs"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Abkürzung: <Shift>+<Esc>"
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        Me.RBarCancel.SuperTip = SuperToolTip4
        '
        'RBarDeletePosition
        '
        Me.RBarDeletePosition.Caption = "Lösche Position (Strg+Entf)"
        Me.RBarDeletePosition.Id = 4
        Me.RBarDeletePosition.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys))
        Me.RBarDeletePosition.LargeGlyph = CType(resources.GetObject("RBarDeletePosition.LargeGlyph"), System.Drawing.Image)
        Me.RBarDeletePosition.Name = "RBarDeletePosition"
        ToolTipTitleItem8.Text = "Position löschen"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Löscht die in der Positionsliste ausgewählte Position."
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Abkürzung: <Strg>+<Entf>"
        SuperToolTip5.Items.Add(ToolTipTitleItem8)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        Me.RBarDeletePosition.SuperTip = SuperToolTip5
        '
        'RBarAddArticle
        '
        Me.RBarAddArticle.Caption = "Position dazu (Strg+Einfg)"
        Me.RBarAddArticle.Id = 5
        Me.RBarAddArticle.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys))
        Me.RBarAddArticle.LargeGlyph = CType(resources.GetObject("RBarAddArticle.LargeGlyph"), System.Drawing.Image)
        Me.RBarAddArticle.Name = "RBarAddArticle"
        ToolTipTitleItem10.Text = "Position dazufügen"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Fügt weitere Positionen hinzu (Splitbuchung)"
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Abkürzung <Strg>+<Einf>"
        SuperToolTip6.Items.Add(ToolTipTitleItem10)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        Me.RBarAddArticle.SuperTip = SuperToolTip6
        '
        'RBarCreditVoucher
        '
        Me.RBarCreditVoucher.Caption = "Gutschrift"
        Me.RBarCreditVoucher.Id = 6
        Me.RBarCreditVoucher.LargeGlyph = CType(resources.GetObject("RBarCreditVoucher.LargeGlyph"), System.Drawing.Image)
        Me.RBarCreditVoucher.Name = "RBarCreditVoucher"
        ToolTipTitleItem12.Text = "Gutschrift erteilen"
        ToolTipItem7.LeftIndent = 6
        SuperToolTip7.Items.Add(ToolTipTitleItem12)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.RBarCreditVoucher.SuperTip = SuperToolTip7
        '
        'RibbonPageExpense
        '
        Me.RibbonPageExpense.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibPgGrpCommon, Me.RibPgGrpStep1, Me.RibPgGrpStep2, Me.RibPgGrpStep3})
        Me.RibbonPageExpense.Image = CType(resources.GetObject("RibbonPageExpense.Image"), System.Drawing.Image)
        Me.RibbonPageExpense.Name = "RibbonPageExpense"
        Me.RibbonPageExpense.Text = "Ausgaben"
        '
        'RibPgGrpCommon
        '
        Me.RibPgGrpCommon.ItemLinks.Add(Me.RBarCloseE)
        Me.RibPgGrpCommon.ItemLinks.Add(Me.RBarCancel, True)
        Me.RibPgGrpCommon.Name = "RibPgGrpCommon"
        Me.RibPgGrpCommon.ShowCaptionButton = False
        Me.RibPgGrpCommon.Text = "Allgemein"
        '
        'RibPgGrpStep1
        '
        Me.RibPgGrpStep1.ItemLinks.Add(Me.RBarNewExpense)
        Me.RibPgGrpStep1.ItemLinks.Add(Me.RBarCreditVoucher)
        Me.RibPgGrpStep1.Name = "RibPgGrpStep1"
        Me.RibPgGrpStep1.ShowCaptionButton = False
        Me.RibPgGrpStep1.Text = "Schritt 1"
        '
        'RibPgGrpStep2
        '
        Me.RibPgGrpStep2.ItemLinks.Add(Me.RBarAddArticle)
        Me.RibPgGrpStep2.ItemLinks.Add(Me.RBarDeletePosition, True)
        Me.RibPgGrpStep2.Name = "RibPgGrpStep2"
        Me.RibPgGrpStep2.ShowCaptionButton = False
        Me.RibPgGrpStep2.Text = "Schritt 2"
        '
        'RibPgGrpStep3
        '
        Me.RibPgGrpStep3.ItemLinks.Add(Me.RBarBook)
        Me.RibPgGrpStep3.Name = "RibPgGrpStep3"
        Me.RibPgGrpStep3.ShowCaptionButton = False
        Me.RibPgGrpStep3.Text = "Abschluss"
        '
        'RBarClose
        '
        Me.RBarClose.Caption = "Schließen"
        Me.RBarClose.Id = 1
        Me.RBarClose.LargeGlyph = CType(resources.GetObject("RBarClose.LargeGlyph"), System.Drawing.Image)
        Me.RBarClose.Name = "RBarClose"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Schließen"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.GridAusgabenAktuell)
        Me.GroupControl3.Controls.Add(Me.Button1)
        Me.GroupControl3.Controls.Add(Me.dbKassenbestand)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Location = New System.Drawing.Point(0, 389)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1161, 266)
        Me.GroupControl3.TabIndex = 45
        Me.GroupControl3.Text = "Heute gebuchte Ausgaben / Einkäufe"
        '
        'GridAusgabenAktuell
        '
        Me.GridAusgabenAktuell.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridAusgabenAktuell.DataSource = Me.AusgabeBindingSource
        Me.GridAusgabenAktuell.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridAusgabenAktuell.Location = New System.Drawing.Point(0, 26)
        Me.GridAusgabenAktuell.MainView = Me.GridAusgabenAktuellView
        Me.GridAusgabenAktuell.Margin = New System.Windows.Forms.Padding(4)
        Me.GridAusgabenAktuell.Name = "GridAusgabenAktuell"
        Me.GridAusgabenAktuell.Size = New System.Drawing.Size(1060, 239)
        Me.GridAusgabenAktuell.TabIndex = 43
        Me.GridAusgabenAktuell.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridAusgabenAktuellView, Me.GridView2})
        '
        'GridAusgabenAktuellView
        '
        Me.GridAusgabenAktuellView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colbelegnummer, Me.coldatum, Me.colbelegdatum, Me.colbeschreibung, Me.colsumme, Me.colmwst1, Me.colkassen_id})
        Me.GridAusgabenAktuellView.GridControl = Me.GridAusgabenAktuell
        Me.GridAusgabenAktuellView.Name = "GridAusgabenAktuellView"
        Me.GridAusgabenAktuellView.OptionsBehavior.Editable = False
        Me.GridAusgabenAktuellView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridAusgabenAktuellView.OptionsView.ShowDetailButtons = False
        Me.GridAusgabenAktuellView.OptionsView.ShowGroupPanel = False
        Me.GridAusgabenAktuellView.OptionsView.ShowIndicator = False
        Me.GridAusgabenAktuellView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.coldatum, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colbelegnummer
        '
        Me.colbelegnummer.Caption = "Beleg"
        Me.colbelegnummer.FieldName = "belegnummer"
        Me.colbelegnummer.Name = "colbelegnummer"
        Me.colbelegnummer.OptionsColumn.FixedWidth = True
        Me.colbelegnummer.Visible = True
        Me.colbelegnummer.VisibleIndex = 0
        Me.colbelegnummer.Width = 100
        '
        'coldatum
        '
        Me.coldatum.Caption = "Gebucht am"
        Me.coldatum.FieldName = "datum"
        Me.coldatum.Name = "coldatum"
        Me.coldatum.OptionsColumn.FixedWidth = True
        Me.coldatum.OptionsFilter.AllowFilter = False
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 1
        Me.coldatum.Width = 80
        '
        'colbelegdatum
        '
        Me.colbelegdatum.Caption = "Belegdatum"
        Me.colbelegdatum.FieldName = "belegdatum"
        Me.colbelegdatum.Name = "colbelegdatum"
        Me.colbelegdatum.OptionsColumn.FixedWidth = True
        Me.colbelegdatum.Visible = True
        Me.colbelegdatum.VisibleIndex = 2
        Me.colbelegdatum.Width = 80
        '
        'colbeschreibung
        '
        Me.colbeschreibung.Caption = "Beschreibung"
        Me.colbeschreibung.FieldName = "beschreibung"
        Me.colbeschreibung.Name = "colbeschreibung"
        Me.colbeschreibung.OptionsFilter.AllowFilter = False
        Me.colbeschreibung.Visible = True
        Me.colbeschreibung.VisibleIndex = 3
        Me.colbeschreibung.Width = 434
        '
        'colsumme
        '
        Me.colsumme.Caption = "Summe"
        Me.colsumme.DisplayFormat.FormatString = "c2"
        Me.colsumme.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colsumme.FieldName = "summe"
        Me.colsumme.Name = "colsumme"
        Me.colsumme.OptionsColumn.FixedWidth = True
        Me.colsumme.OptionsFilter.AllowFilter = False
        Me.colsumme.Visible = True
        Me.colsumme.VisibleIndex = 4
        '
        'colmwst1
        '
        Me.colmwst1.Caption = "MwSt"
        Me.colmwst1.DisplayFormat.FormatString = "c2"
        Me.colmwst1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colmwst1.FieldName = "mwst1"
        Me.colmwst1.Name = "colmwst1"
        Me.colmwst1.OptionsColumn.FixedWidth = True
        Me.colmwst1.OptionsFilter.AllowFilter = False
        Me.colmwst1.Visible = True
        Me.colmwst1.VisibleIndex = 5
        '
        'colkassen_id
        '
        Me.colkassen_id.Caption = "kassen_id"
        Me.colkassen_id.FieldName = "kassen_id"
        Me.colkassen_id.Name = "colkassen_id"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridAusgabenAktuell
        Me.GridView2.Name = "GridView2"
        '
        'dbKassenbestand
        '
        Me.dbKassenbestand.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dbKassenbestand.AutoSize = True
        Me.dbKassenbestand.BackColor = System.Drawing.Color.Transparent
        Me.dbKassenbestand.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbKassenbestand.Location = New System.Drawing.Point(847, 5)
        Me.dbKassenbestand.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.dbKassenbestand.Name = "dbKassenbestand"
        Me.dbKassenbestand.Size = New System.Drawing.Size(195, 14)
        Me.dbKassenbestand.TabIndex = 42
        Me.dbKassenbestand.Text = "Kassenbestand: 0000,00 EUR"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.dbSumme)
        Me.GroupControl2.Controls.Add(Me.dbVATSum)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 298)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1161, 91)
        Me.GroupControl2.TabIndex = 44
        Me.GroupControl2.Text = "Summe"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(21, 48)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(98, 16)
        Me.LabelControl2.TabIndex = 28
        Me.LabelControl2.Text = "enthaltene Mwst."
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(493, 48)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(386, 24)
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = "Ausgabe / Gutschrift mit <F12> im Kassenbuch verbuchen."
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PositionHeaderPanel)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1161, 298)
        Me.GroupControl1.TabIndex = 43
        Me.GroupControl1.Text = "Einzelpositionen (Splitbuchung)"
        '
        'PositionHeaderPanel
        '
        Me.PositionHeaderPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PositionHeaderPanel.Appearance.Options.UseBackColor = True
        Me.PositionHeaderPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PositionHeaderPanel.Controls.Add(Me.LabelControl4)
        Me.PositionHeaderPanel.Controls.Add(Me.LabelControl3)
        Me.PositionHeaderPanel.Controls.Add(Me.dbBeschreibungAusgabe)
        Me.PositionHeaderPanel.Controls.Add(Me.dbDate)
        Me.PositionHeaderPanel.Location = New System.Drawing.Point(0, 29)
        Me.PositionHeaderPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.PositionHeaderPanel.Name = "PositionHeaderPanel"
        Me.PositionHeaderPanel.Size = New System.Drawing.Size(1062, 48)
        Me.PositionHeaderPanel.TabIndex = 28
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(551, 12)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(67, 16)
        Me.LabelControl4.TabIndex = 28
        Me.LabelControl4.Text = "Belegdatum"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(21, 12)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(76, 16)
        Me.LabelControl3.TabIndex = 28
        Me.LabelControl3.Text = "Beschreibung"
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.CreditListGrid)
        Me.PanelControl5.Location = New System.Drawing.Point(0, 79)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1062, 216)
        Me.PanelControl5.TabIndex = 26
        '
        'CreditListGrid
        '
        Me.CreditListGrid.ContextMenuStrip = Me.ContextMenuPosition
        Me.CreditListGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CreditListGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.CreditListGrid.Location = New System.Drawing.Point(2, 2)
        Me.CreditListGrid.MainView = Me.CreditListGridView
        Me.CreditListGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.CreditListGrid.Name = "CreditListGrid"
        Me.CreditListGrid.Size = New System.Drawing.Size(1058, 212)
        Me.CreditListGrid.TabIndex = 2
        Me.CreditListGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CreditListGridView, Me.GridView1})
        '
        'ContextMenuPosition
        '
        Me.ContextMenuPosition.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuPosition.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PositionDazuToolStripMenuItem, Me.PositionEditToolStripMenuItem, Me.ToolStripMenuItem1, Me.PositionDeleteToolStripMenuItem})
        Me.ContextMenuPosition.Name = "ContextMenuPosition"
        Me.ContextMenuPosition.Size = New System.Drawing.Size(255, 100)
        '
        'PositionDazuToolStripMenuItem
        '
        Me.PositionDazuToolStripMenuItem.Image = CType(resources.GetObject("PositionDazuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PositionDazuToolStripMenuItem.Name = "PositionDazuToolStripMenuItem"
        Me.PositionDazuToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.PositionDazuToolStripMenuItem.Size = New System.Drawing.Size(254, 30)
        Me.PositionDazuToolStripMenuItem.Text = "Position dazu"
        '
        'PositionEditToolStripMenuItem
        '
        Me.PositionEditToolStripMenuItem.Image = CType(resources.GetObject("PositionEditToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PositionEditToolStripMenuItem.Name = "PositionEditToolStripMenuItem"
        Me.PositionEditToolStripMenuItem.Size = New System.Drawing.Size(254, 30)
        Me.PositionEditToolStripMenuItem.Text = "Bearbeiten"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(251, 6)
        '
        'PositionDeleteToolStripMenuItem
        '
        Me.PositionDeleteToolStripMenuItem.Image = CType(resources.GetObject("PositionDeleteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PositionDeleteToolStripMenuItem.Name = "PositionDeleteToolStripMenuItem"
        Me.PositionDeleteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.PositionDeleteToolStripMenuItem.Size = New System.Drawing.Size(254, 30)
        Me.PositionDeleteToolStripMenuItem.Text = "Löschen"
        '
        'CreditListGridView
        '
        Me.CreditListGridView.ActiveFilterEnabled = False
        Me.CreditListGridView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CreditListGridView.GridControl = Me.CreditListGrid
        Me.CreditListGridView.Name = "CreditListGridView"
        Me.CreditListGridView.OptionsBehavior.Editable = False
        Me.CreditListGridView.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.CreditListGridView.OptionsDetail.ShowDetailTabs = False
        Me.CreditListGridView.OptionsFilter.AllowColumnMRUFilterList = False
        Me.CreditListGridView.OptionsFilter.AllowFilterEditor = False
        Me.CreditListGridView.OptionsFilter.AllowMRUFilterList = False
        Me.CreditListGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.CreditListGridView.OptionsView.ShowDetailButtons = False
        Me.CreditListGridView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.CreditListGridView.OptionsView.ShowGroupPanel = False
        Me.CreditListGridView.OptionsView.ShowIndicator = False
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.CreditListGrid
        Me.GridView1.Name = "GridView1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PanelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.aktDatum)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 153)
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1161, 74)
        Me.PanelControl1.TabIndex = 0
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.AutoScrollMinSize = New System.Drawing.Size(800, 500)
        Me.XtraScrollableControl1.Controls.Add(Me.GroupControl3)
        Me.XtraScrollableControl1.Controls.Add(Me.GroupControl2)
        Me.XtraScrollableControl1.Controls.Add(Me.GroupControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 227)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1161, 679)
        Me.XtraScrollableControl1.TabIndex = 48
        '
        'MdiAusgaben
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1161, 906)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.RibbonControlExpense)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MdiAusgaben"
        Me.Ribbon = Me.RibbonControlExpense
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = " Ausgaben"
        CType(Me.SkrauswahlBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AusgabeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBeschreibungAusgabe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbSumme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbVATSum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControlExpense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.GridAusgabenAktuell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAusgabenAktuellView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PositionHeaderPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PositionHeaderPanel.ResumeLayout(False)
        Me.PositionHeaderPanel.PerformLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.CreditListGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuPosition.ResumeLayout(False)
        CType(Me.CreditListGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents aktDatum As System.Windows.Forms.Label
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents SkrauswahlBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Skr_auswahlTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.skr_auswahlTableAdapter
    Friend WithEvents Sms_pro_creditDataSet As calrodex.sms_pro_creditDataSet
    Friend WithEvents AusgabeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AusgabeTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.ausgabeTableAdapter
    Friend WithEvents RibbonControlExpense As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPageExpense As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibPgGrpCommon As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarCloseE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibPgGrpStep1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibPgGrpStep3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarBook As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarNewExpense As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarCancel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarDeletePosition As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dbKassenbestand As System.Windows.Forms.Label
    Friend WithEvents dbBeschreibungAusgabe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dbVATSum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbSumme As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridAusgabenAktuell As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridAusgabenAktuellView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbelegnummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbeschreibung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsumme As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmwst1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkassen_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RBarAddArticle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibPgGrpStep2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents CreditListGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents CreditListGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents colbelegdatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PositionHeaderPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ContextMenuPosition As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PositionDazuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PositionEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PositionDeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RBarCreditVoucher As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
End Class
