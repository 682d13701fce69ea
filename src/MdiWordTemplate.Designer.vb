<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class MdiWordTemplate
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Dim mdi As ApplicationFrame = TryCast(Me.MdiParent, ApplicationFrame)
        If mdi IsNot Nothing Then mdi.disposeWordTemplate()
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiWordTemplate))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RBarClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarSave = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarNew = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarInsertAdress = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarInsertDate = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarInsertName = New DevExpress.XtraBars.BarButtonItem()
        Me.RibPageEMailTemplates = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibGrpCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpFunctions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibPgInsert = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.EmailTemplateGrid = New DevExpress.XtraGrid.GridControl()
        Me.WordBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_templatesDataSet = New calrodex.sms_pro_templatesDataSet()
        Me.EmailTemplateGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colbeschreibung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TemplateFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.changeFlag = New System.Windows.Forms.Label()
        Me.DescriptionHeader = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.Content = New DevExpress.XtraEditors.MemoEdit()
        Me.Subject = New DevExpress.XtraEditors.TextEdit()
        Me.Description = New DevExpress.XtraEditors.TextEdit()
        Me.WordTableAdapter = New calrodex.sms_pro_templatesDataSetTableAdapters.WordTableAdapter()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.EmailTemplateGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WordBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_templatesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailTemplateGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplateFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.Content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Subject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Description.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonText = Nothing
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.ExpandCollapseItem.Name = ""
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.RBarClose, Me.RBarSave, Me.RBarNew, Me.RBarDelete, Me.RBarInsertAdress, Me.RBarInsertDate, Me.RBarCopy, Me.RBarInsertName})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RibbonControl.MaxItemId = 8
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibPageEMailTemplates})
        Me.RibbonControl.SelectedPage = Me.RibPageEMailTemplates
        Me.RibbonControl.Size = New System.Drawing.Size(1450, 172)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        '
        'RBarClose
        '
        Me.RBarClose.Caption = "Schließen"
        Me.RBarClose.Id = 0
        Me.RBarClose.LargeGlyph = CType(resources.GetObject("RBarClose.LargeGlyph"), System.Drawing.Image)
        Me.RBarClose.Name = "RBarClose"
        '
        'RBarSave
        '
        Me.RBarSave.Caption = "Speichern"
        Me.RBarSave.Id = 1
        Me.RBarSave.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.RBarSave.LargeGlyph = CType(resources.GetObject("RBarSave.LargeGlyph"), System.Drawing.Image)
        Me.RBarSave.Name = "RBarSave"
        '
        'RBarNew
        '
        Me.RBarNew.Caption = "Neue Vorlage"
        Me.RBarNew.Glyph = CType(resources.GetObject("RBarNew.Glyph"), System.Drawing.Image)
        Me.RBarNew.Id = 2
        Me.RBarNew.Name = "RBarNew"
        '
        'RBarDelete
        '
        Me.RBarDelete.Caption = "Lösche Vorlage"
        Me.RBarDelete.Glyph = CType(resources.GetObject("RBarDelete.Glyph"), System.Drawing.Image)
        Me.RBarDelete.Id = 3
        Me.RBarDelete.Name = "RBarDelete"
        '
        'RBarInsertAdress
        '
        Me.RBarInsertAdress.Caption = "Anrede einfügen"
        Me.RBarInsertAdress.Glyph = CType(resources.GetObject("RBarInsertAdress.Glyph"), System.Drawing.Image)
        Me.RBarInsertAdress.Id = 4
        Me.RBarInsertAdress.Name = "RBarInsertAdress"
        '
        'RBarInsertDate
        '
        Me.RBarInsertDate.Caption = "Datumsfeld einfügen"
        Me.RBarInsertDate.Glyph = CType(resources.GetObject("RBarInsertDate.Glyph"), System.Drawing.Image)
        Me.RBarInsertDate.Id = 5
        Me.RBarInsertDate.Name = "RBarInsertDate"
        '
        'RBarCopy
        '
        Me.RBarCopy.Caption = "Vorlage kopieren"
        Me.RBarCopy.Glyph = CType(resources.GetObject("RBarCopy.Glyph"), System.Drawing.Image)
        Me.RBarCopy.Id = 6
        Me.RBarCopy.Name = "RBarCopy"
        '
        'RBarInsertName
        '
        Me.RBarInsertName.Caption = "Name komplett"
        Me.RBarInsertName.Glyph = CType(resources.GetObject("RBarInsertName.Glyph"), System.Drawing.Image)
        Me.RBarInsertName.Id = 7
        Me.RBarInsertName.Name = "RBarInsertName"
        '
        'RibPageEMailTemplates
        '
        Me.RibPageEMailTemplates.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibGrpCommon, Me.RibGrpFunctions, Me.RibPgInsert})
        Me.RibPageEMailTemplates.Name = "RibPageEMailTemplates"
        Me.RibPageEMailTemplates.Text = "Word Briefvorlagen"
        '
        'RibGrpCommon
        '
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarClose)
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarSave)
        Me.RibGrpCommon.Name = "RibGrpCommon"
        Me.RibGrpCommon.ShowCaptionButton = False
        Me.RibGrpCommon.Text = "Allgemein"
        '
        'RibGrpFunctions
        '
        Me.RibGrpFunctions.ItemLinks.Add(Me.RBarNew)
        Me.RibGrpFunctions.ItemLinks.Add(Me.RBarCopy)
        Me.RibGrpFunctions.ItemLinks.Add(Me.RBarDelete)
        Me.RibGrpFunctions.Name = "RibGrpFunctions"
        Me.RibGrpFunctions.ShowCaptionButton = False
        Me.RibGrpFunctions.Text = "Funktionen"
        '
        'RibPgInsert
        '
        Me.RibPgInsert.ItemLinks.Add(Me.RBarInsertAdress)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarInsertDate)
        Me.RibPgInsert.ItemLinks.Add(Me.RBarInsertName)
        Me.RibPgInsert.Name = "RibPgInsert"
        Me.RibPgInsert.ShowCaptionButton = False
        Me.RibPgInsert.Text = "Einfügen"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 930)
        Me.RibbonStatusBar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(1450, 35)
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.SplitContainerControl1)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 172)
        Me.ClientPanel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(1450, 758)
        Me.ClientPanel.TabIndex = 2
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.EmailTemplateGrid)
        Me.SplitContainerControl1.Panel1.ShowCaption = True
        Me.SplitContainerControl1.Panel1.Text = "E-Mail Vorlagen"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.TemplateFile)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl3)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl10)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl2)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl3)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.Content)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.Subject)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.Description)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1450, 758)
        Me.SplitContainerControl1.SplitterPosition = 281
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'EmailTemplateGrid
        '
        Me.EmailTemplateGrid.DataSource = Me.WordBindingSource
        Me.EmailTemplateGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmailTemplateGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EmailTemplateGrid.Location = New System.Drawing.Point(0, 0)
        Me.EmailTemplateGrid.MainView = Me.EmailTemplateGridView
        Me.EmailTemplateGrid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EmailTemplateGrid.Name = "EmailTemplateGrid"
        Me.EmailTemplateGrid.Size = New System.Drawing.Size(281, 758)
        Me.EmailTemplateGrid.TabIndex = 0
        Me.EmailTemplateGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.EmailTemplateGridView})
        '
        'WordBindingSource
        '
        Me.WordBindingSource.DataMember = "Word"
        Me.WordBindingSource.DataSource = Me.Sms_pro_templatesDataSet
        '
        'Sms_pro_templatesDataSet
        '
        Me.Sms_pro_templatesDataSet.DataSetName = "sms_pro_templatesDataSet"
        Me.Sms_pro_templatesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmailTemplateGridView
        '
        Me.EmailTemplateGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colbeschreibung, Me.coldatum})
        Me.EmailTemplateGridView.GridControl = Me.EmailTemplateGrid
        Me.EmailTemplateGridView.Name = "EmailTemplateGridView"
        Me.EmailTemplateGridView.OptionsBehavior.Editable = False
        Me.EmailTemplateGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.EmailTemplateGridView.OptionsView.ShowDetailButtons = False
        Me.EmailTemplateGridView.OptionsView.ShowGroupPanel = False
        Me.EmailTemplateGridView.OptionsView.ShowHorzLines = False
        Me.EmailTemplateGridView.OptionsView.ShowIndicator = False
        Me.EmailTemplateGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.coldatum, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colid
        '
        Me.colid.Caption = "id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        '
        'colbeschreibung
        '
        Me.colbeschreibung.Caption = "Vorlagenname"
        Me.colbeschreibung.FieldName = "beschreibung"
        Me.colbeschreibung.Name = "colbeschreibung"
        Me.colbeschreibung.Visible = True
        Me.colbeschreibung.VisibleIndex = 0
        '
        'coldatum
        '
        Me.coldatum.Caption = "Datum"
        Me.coldatum.DisplayFormat.FormatString = "d"
        Me.coldatum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coldatum.FieldName = "datum"
        Me.coldatum.Name = "coldatum"
        Me.coldatum.OptionsColumn.FixedWidth = True
        Me.coldatum.Visible = True
        Me.coldatum.VisibleIndex = 1
        Me.coldatum.Width = 70
        '
        'TemplateFile
        '
        Me.TemplateFile.Location = New System.Drawing.Point(165, 167)
        Me.TemplateFile.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TemplateFile.Name = "TemplateFile"
        Me.TemplateFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("TemplateFile.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Vorlage in Word öffnen und bearbeiten", Nothing, Nothing, False), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("TemplateFile.Properties.Buttons1"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Vorlage auf dem PC suchen", Nothing, Nothing, False)})
        Me.TemplateFile.Properties.MaxLength = 255
        Me.TemplateFile.Size = New System.Drawing.Size(822, 26)
        Me.TemplateFile.TabIndex = 40
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.DarkSlateGray
        Me.PanelControl3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelControl3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.changeFlag)
        Me.PanelControl3.Controls.Add(Me.DescriptionHeader)
        Me.PanelControl3.Controls.Add(Me.Label17)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl3.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1164, 88)
        Me.PanelControl3.TabIndex = 39
        '
        'changeFlag
        '
        Me.changeFlag.AutoSize = True
        Me.changeFlag.BackColor = System.Drawing.Color.Transparent
        Me.changeFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changeFlag.Location = New System.Drawing.Point(36, 26)
        Me.changeFlag.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.changeFlag.Name = "changeFlag"
        Me.changeFlag.Size = New System.Drawing.Size(23, 29)
        Me.changeFlag.TabIndex = 17
        Me.changeFlag.Text = "*"
        Me.changeFlag.Visible = False
        '
        'DescriptionHeader
        '
        Me.DescriptionHeader.AutoSize = True
        Me.DescriptionHeader.BackColor = System.Drawing.Color.Transparent
        Me.DescriptionHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionHeader.ForeColor = System.Drawing.Color.Black
        Me.DescriptionHeader.Location = New System.Drawing.Point(58, 23)
        Me.DescriptionHeader.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DescriptionHeader.Name = "DescriptionHeader"
        Me.DescriptionHeader.Size = New System.Drawing.Size(109, 29)
        Me.DescriptionHeader.TabIndex = 0
        Me.DescriptionHeader.Text = "Artname"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(1191, 26)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(291, 37)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Word Briefvorlagen"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(21, 172)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(92, 19)
        Me.LabelControl1.TabIndex = 37
        Me.LabelControl1.Text = "Brief-Vorlage"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(21, 210)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(84, 19)
        Me.LabelControl10.TabIndex = 37
        Me.LabelControl10.Text = "Brief-Betreff"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(21, 133)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(102, 19)
        Me.LabelControl2.TabIndex = 36
        Me.LabelControl2.Text = "Vorlagenname"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(21, 248)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 19)
        Me.LabelControl3.TabIndex = 38
        Me.LabelControl3.Text = "Brieftext"
        '
        'Content
        '
        Me.Content.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Content.Location = New System.Drawing.Point(165, 244)
        Me.Content.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Content.Name = "Content"
        Me.Content.Size = New System.Drawing.Size(822, 253)
        Me.Content.TabIndex = 35
        '
        'Subject
        '
        Me.Subject.Location = New System.Drawing.Point(165, 206)
        Me.Subject.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Subject.Name = "Subject"
        Me.Subject.Properties.MaxLength = 255
        Me.Subject.Size = New System.Drawing.Size(822, 26)
        Me.Subject.TabIndex = 34
        '
        'Description
        '
        Me.Description.Location = New System.Drawing.Point(165, 129)
        Me.Description.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Description.Name = "Description"
        Me.Description.Properties.MaxLength = 50
        Me.Description.Size = New System.Drawing.Size(585, 26)
        Me.Description.TabIndex = 33
        '
        'WordTableAdapter
        '
        Me.WordTableAdapter.ClearBeforeFill = True
        '
        'MdiWordTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1450, 965)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "MdiWordTemplate"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Word Briefvorlagen bearbeiten"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.EmailTemplateGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WordBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_templatesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailTemplateGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.Content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Subject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Description.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibPageEMailTemplates As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibGrpCommon As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RBarClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibGrpFunctions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents EmailTemplateGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents EmailTemplateGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Sms_pro_templatesDataSet As calrodex.sms_pro_templatesDataSet
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbeschreibung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Content As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Subject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Description As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RibPgInsert As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarInsertAdress As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarInsertDate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents changeFlag As System.Windows.Forms.Label
    Friend WithEvents DescriptionHeader As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RBarCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents coldatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WordBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WordTableAdapter As calrodex.sms_pro_templatesDataSetTableAdapters.WordTableAdapter
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TemplateFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents RBarInsertName As DevExpress.XtraBars.BarButtonItem
End Class
