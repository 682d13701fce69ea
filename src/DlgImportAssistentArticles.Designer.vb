<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgImportAssistentArticles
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
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgImportAssistentArticles))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.ArticleImportWizardControl = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.SeparatorMode = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ImportFileView = New DevExpress.XtraEditors.ListBoxControl()
        Me.ImportWithTitle = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ColumnSeparator = New DevExpress.XtraEditors.TextEdit()
        Me.edImportFile = New DevExpress.XtraEditors.TextEdit()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.ProgressTitle = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBarArticle = New DevExpress.XtraEditors.ProgressBarControl()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.ListDatabase = New DevExpress.XtraEditors.ListBoxControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.assignmentGrid = New DevExpress.XtraGrid.GridControl()
        Me.assignmentGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.namecsv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.namedb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdUnassign = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAssign = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ListImport = New DevExpress.XtraEditors.ListBoxControl()
        Me.WizardPage3 = New DevExpress.XtraWizard.WizardPage()
        Me.ArticlePreview = New System.Windows.Forms.DataGridView()
        Me.interne_artikel_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bnc_nummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bestellnummer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bezeichnung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hersteller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lieferant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.einheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.preis_ek = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.preis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.warengruppe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.IdentArticle = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.IdentFieldRadio = New DevExpress.XtraEditors.RadioGroup()
        Me.ArticleGroupImportFlag = New DevExpress.XtraEditors.CheckEdit()
        Me.WizardPage0 = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.radioToDo = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.ArticleImportWizardControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ArticleImportWizardControl.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.SeparatorMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportFileView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportWithTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColumnSeparator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edImportFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CompletionWizardPage1.SuspendLayout()
        CType(Me.ProgressBarArticle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage2.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.ListDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.assignmentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.assignmentGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ListImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage3.SuspendLayout()
        CType(Me.ArticlePreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.IdentArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IdentArticle.SuspendLayout()
        CType(Me.IdentFieldRadio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGroupImportFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage0.SuspendLayout()
        CType(Me.radioToDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ArticleImportWizardControl
        '
        Me.ArticleImportWizardControl.CancelText = "&Abbrechen"
        Me.ArticleImportWizardControl.Controls.Add(Me.WelcomeWizardPage1)
        Me.ArticleImportWizardControl.Controls.Add(Me.WizardPage1)
        Me.ArticleImportWizardControl.Controls.Add(Me.CompletionWizardPage1)
        Me.ArticleImportWizardControl.Controls.Add(Me.WizardPage2)
        Me.ArticleImportWizardControl.Controls.Add(Me.WizardPage3)
        Me.ArticleImportWizardControl.Controls.Add(Me.WizardPage0)
        Me.ArticleImportWizardControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArticleImportWizardControl.FinishText = "Abschließen"
        Me.ArticleImportWizardControl.HeaderImage = CType(resources.GetObject("ArticleImportWizardControl.HeaderImage"), System.Drawing.Image)
        Me.ArticleImportWizardControl.HelpText = "&Hilfe"
        Me.ArticleImportWizardControl.Image = CType(resources.GetObject("ArticleImportWizardControl.Image"), System.Drawing.Image)
        Me.ArticleImportWizardControl.ImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ArticleImportWizardControl.ImageWidth = 173
        Me.ArticleImportWizardControl.Location = New System.Drawing.Point(0, 0)
        Me.ArticleImportWizardControl.Name = "ArticleImportWizardControl"
        Me.ArticleImportWizardControl.NextText = "&Weiter >"
        Me.ArticleImportWizardControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage0, Me.WizardPage1, Me.WizardPage2, Me.WizardPage3, Me.CompletionWizardPage1})
        Me.ArticleImportWizardControl.PreviousText = "< &Zurück"
        Me.ArticleImportWizardControl.Size = New System.Drawing.Size(615, 524)
        Me.ArticleImportWizardControl.Text = "Artikel Import Assistent"
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.IntroductionText = resources.GetString("WelcomeWizardPage1.IntroductionText")
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.ProceedText = "Zum Fortfahren, klicken Sie auf ""Weiter>"""
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(410, 391)
        Me.WelcomeWizardPage1.Text = "Einlesen von Artikeldaten"
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.SeparatorMode)
        Me.WizardPage1.Controls.Add(Me.ImportFileView)
        Me.WizardPage1.Controls.Add(Me.ImportWithTitle)
        Me.WizardPage1.Controls.Add(Me.SimpleButton1)
        Me.WizardPage1.Controls.Add(Me.LabelControl2)
        Me.WizardPage1.Controls.Add(Me.LabelControl1)
        Me.WizardPage1.Controls.Add(Me.ColumnSeparator)
        Me.WizardPage1.Controls.Add(Me.edImportFile)
        Me.WizardPage1.DescriptionText = "Wählen Sie die Datei aus, die Sie importieren möchen"
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(583, 379)
        Me.WizardPage1.Text = "Schritt2: Auswahl der Daten"
        '
        'SeparatorMode
        '
        Me.SeparatorMode.EditValue = 0
        Me.SeparatorMode.Location = New System.Drawing.Point(94, 43)
        Me.SeparatorMode.Name = "SeparatorMode"
        Me.SeparatorMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SeparatorMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Zeichen", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tabulator", 1, -1)})
        Me.SeparatorMode.Size = New System.Drawing.Size(76, 20)
        Me.SeparatorMode.TabIndex = 27
        '
        'ImportFileView
        '
        Me.ImportFileView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportFileView.HorizontalScrollbar = True
        Me.ImportFileView.Location = New System.Drawing.Point(23, 99)
        Me.ImportFileView.Name = "ImportFileView"
        Me.ImportFileView.Size = New System.Drawing.Size(530, 257)
        Me.ImportFileView.TabIndex = 26
        '
        'ImportWithTitle
        '
        Me.ImportWithTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ImportWithTitle.EditValue = True
        Me.ImportWithTitle.Location = New System.Drawing.Point(92, 72)
        Me.ImportWithTitle.Name = "ImportWithTitle"
        Me.ImportWithTitle.Properties.Caption = "Die Datei (siehe unten) hat Überschriftenzeile z.B. Artikelnummer, Preis, usw."
        Me.ImportWithTitle.Size = New System.Drawing.Size(452, 19)
        ToolTipTitleItem13.Text = "Hinweis"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Wenn die Daten aus der gewählen Datei in der ersten Zeile Feldnamen beinhaltet wi" & _
            "e z.B. ""Artikelnummer"" oder ""Name"", dann hat die Datei eine Überschriftenzeile."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Setzen Sie den Haken, wenn die erste Zeile Überschriften enthält."
        SuperToolTip5.Items.Add(ToolTipTitleItem13)
        SuperToolTip5.Items.Add(ToolTipItem12)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem14)
        Me.ImportWithTitle.SuperTip = SuperToolTip5
        Me.ImportWithTitle.TabIndex = 25
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(453, 14)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(92, 23)
        Me.SimpleButton1.TabIndex = 2
        Me.SimpleButton1.Text = "suchen ..."
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(24, 45)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Trennzeichen"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(24, 19)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Datei"
        '
        'ColumnSeparator
        '
        Me.ColumnSeparator.EditValue = ";"
        Me.ColumnSeparator.Location = New System.Drawing.Point(187, 43)
        Me.ColumnSeparator.Name = "ColumnSeparator"
        Me.ColumnSeparator.Size = New System.Drawing.Size(37, 20)
        ToolTipTitleItem10.Text = "Hinweis"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Die einzelnen Daten sind durch ein Trennzeichen voneinander getrennt. Meistens ist das Trennzeichen ein Semikolon (;):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "z.B. 12345;The Wash;00112355545;14,45"
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Tragen Sie das Trennzeichen der Datenspalten ein"
        SuperToolTip3.Items.Add(ToolTipTitleItem10)
        SuperToolTip3.Items.Add(ToolTipItem10)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem11)
        Me.ColumnSeparator.SuperTip = SuperToolTip3
        Me.ColumnSeparator.TabIndex = 0
        '
        'edImportFile
        '
        Me.edImportFile.Location = New System.Drawing.Point(94, 16)
        Me.edImportFile.Name = "edImportFile"
        Me.edImportFile.Size = New System.Drawing.Size(353, 20)
        ToolTipTitleItem4.Text = "Hinweis"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Klicken Sie auf ""Suchen..."" um die Datei, die Sie von Ihrem Lieferanten enrhalten" & _
            " haben, in die Artikelliste einzulesen."
        SuperToolTip1.Items.Add(ToolTipTitleItem4)
        SuperToolTip1.Items.Add(ToolTipItem4)
        Me.edImportFile.SuperTip = SuperToolTip1
        Me.edImportFile.TabIndex = 0
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.Controls.Add(Me.ProgressTitle)
        Me.CompletionWizardPage1.Controls.Add(Me.ProgressBarArticle)
        Me.CompletionWizardPage1.FinishText = "Sie haben alle Einstellungen erfolgreich vorgenommen und können nun den Import a" & _
            "bschließen, indem Sie die ""Abschließen"" Schaltfläche klicken."
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = "Um den Assistenten zu beenden, klicken Sie bitte auf ""Abschließen"""
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(410, 391)
        Me.CompletionWizardPage1.Text = "Import abschließen"
        '
        'ProgressTitle
        '
        Me.ProgressTitle.Location = New System.Drawing.Point(163, 152)
        Me.ProgressTitle.Name = "ProgressTitle"
        Me.ProgressTitle.Size = New System.Drawing.Size(151, 13)
        Me.ProgressTitle.TabIndex = 1
        Me.ProgressTitle.Text = "Daten lesen und analysieren ..."
        Me.ProgressTitle.Visible = False
        '
        'ProgressBarArticle
        '
        Me.ProgressBarArticle.EditValue = "0"
        Me.ProgressBarArticle.Location = New System.Drawing.Point(12, 127)
        Me.ProgressBarArticle.Name = "ProgressBarArticle"
        Me.ProgressBarArticle.Properties.ShowTitle = True
        Me.ProgressBarArticle.Size = New System.Drawing.Size(450, 19)
        Me.ProgressBarArticle.TabIndex = 0
        Me.ProgressBarArticle.Visible = False
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.GroupControl2)
        Me.WizardPage2.Controls.Add(Me.GroupControl3)
        Me.WizardPage2.Controls.Add(Me.cmdUnassign)
        Me.WizardPage2.Controls.Add(Me.cmdAssign)
        Me.WizardPage2.Controls.Add(Me.GroupControl1)
        Me.WizardPage2.DescriptionText = "Markieren Sie in den beiden Listen ""Import Datei"" und ""Datenfelder der Artikel""" & _
            " immer je ein Feld, das die gleichen Daten beinhaltet, und klicken dann auf ""Z" & _
            "uweisen""."
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(583, 379)
        Me.WizardPage2.Text = "Schritt 3: Datenfelder finden"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.ListDatabase)
        Me.GroupControl2.Location = New System.Drawing.Point(283, 10)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(187, 171)
        Me.GroupControl2.TabIndex = 26
        Me.GroupControl2.Text = "Datenfelder der Artikel"
        '
        'ListDatabase
        '
        Me.ListDatabase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListDatabase.Location = New System.Drawing.Point(2, 22)
        Me.ListDatabase.Name = "ListDatabase"
        Me.ListDatabase.Size = New System.Drawing.Size(183, 147)
        Me.ListDatabase.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.Controls.Add(Me.assignmentGrid)
        Me.GroupControl3.Location = New System.Drawing.Point(21, 193)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(447, 167)
        Me.GroupControl3.TabIndex = 27
        Me.GroupControl3.Text = "Zugewiesene Felder"
        '
        'assignmentGrid
        '
        Me.assignmentGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.assignmentGrid.Location = New System.Drawing.Point(2, 22)
        Me.assignmentGrid.MainView = Me.assignmentGridView
        Me.assignmentGrid.Name = "assignmentGrid"
        Me.assignmentGrid.Size = New System.Drawing.Size(443, 143)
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
        Me.namedb.Caption = "Datenfelder der Artikel"
        Me.namedb.Name = "namedb"
        Me.namedb.Visible = True
        Me.namedb.VisibleIndex = 1
        '
        'cmdUnassign
        '
        Me.cmdUnassign.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdUnassign.Image = CType(resources.GetObject("cmdUnassign.Image"), System.Drawing.Image)
        Me.cmdUnassign.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdUnassign.Location = New System.Drawing.Point(490, 315)
        Me.cmdUnassign.Name = "cmdUnassign"
        Me.cmdUnassign.Size = New System.Drawing.Size(73, 45)
        ToolTipTitleItem6.Text = "Nicht importieren"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Entfernt das Feld aus der Zuweisung, d.h. die Daten in dieser Spalte werden beim " & _
            "Import nicht berücksichtigt."
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem6)
        Me.cmdUnassign.SuperTip = SuperToolTip4
        Me.cmdUnassign.TabIndex = 24
        Me.cmdUnassign.Text = "Entfernen"
        '
        'cmdAssign
        '
        Me.cmdAssign.Image = CType(resources.GetObject("cmdAssign.Image"), System.Drawing.Image)
        Me.cmdAssign.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdAssign.Location = New System.Drawing.Point(208, 135)
        Me.cmdAssign.Name = "cmdAssign"
        Me.cmdAssign.Size = New System.Drawing.Size(70, 45)
        Me.cmdAssign.TabIndex = 24
        Me.cmdAssign.Text = "Zuweisen"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ListImport)
        Me.GroupControl1.Location = New System.Drawing.Point(19, 10)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(184, 171)
        Me.GroupControl1.TabIndex = 25
        Me.GroupControl1.Text = "Import Datei"
        '
        'ListImport
        '
        Me.ListImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListImport.Location = New System.Drawing.Point(2, 22)
        Me.ListImport.Name = "ListImport"
        Me.ListImport.Size = New System.Drawing.Size(180, 147)
        Me.ListImport.TabIndex = 0
        '
        'WizardPage3
        '
        Me.WizardPage3.Controls.Add(Me.ArticlePreview)
        Me.WizardPage3.Controls.Add(Me.PanelControl1)
        Me.WizardPage3.DescriptionText = "Folgende Daten werden importiert"
        Me.WizardPage3.Name = "WizardPage3"
        Me.WizardPage3.Size = New System.Drawing.Size(583, 379)
        Me.WizardPage3.Text = "Schritt 4: Datenkontrolle"
        '
        'ArticlePreview
        '
        Me.ArticlePreview.AllowUserToAddRows = False
        Me.ArticlePreview.AllowUserToDeleteRows = False
        Me.ArticlePreview.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ArticlePreview.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.interne_artikel_nr, Me.bnc_nummer, Me.bestellnummer, Me.bezeichnung, Me.hersteller, Me.lieferant, Me.einheit, Me.preis_ek, Me.preis, Me.warengruppe})
        Me.ArticlePreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArticlePreview.Location = New System.Drawing.Point(0, 0)
        Me.ArticlePreview.Name = "ArticlePreview"
        Me.ArticlePreview.ReadOnly = True
        Me.ArticlePreview.RowHeadersVisible = False
        Me.ArticlePreview.Size = New System.Drawing.Size(583, 280)
        Me.ArticlePreview.TabIndex = 5
        '
        'interne_artikel_nr
        '
        Me.interne_artikel_nr.HeaderText = "Art.Nr."
        Me.interne_artikel_nr.Name = "interne_artikel_nr"
        Me.interne_artikel_nr.ReadOnly = True
        '
        'bnc_nummer
        '
        Me.bnc_nummer.HeaderText = "Barcode"
        Me.bnc_nummer.Name = "bnc_nummer"
        Me.bnc_nummer.ReadOnly = True
        '
        'bestellnummer
        '
        Me.bestellnummer.HeaderText = "Bestnr"
        Me.bestellnummer.Name = "bestellnummer"
        Me.bestellnummer.ReadOnly = True
        '
        'bezeichnung
        '
        Me.bezeichnung.HeaderText = "Bezeichnung"
        Me.bezeichnung.Name = "bezeichnung"
        Me.bezeichnung.ReadOnly = True
        '
        'hersteller
        '
        Me.hersteller.HeaderText = "Hersteller"
        Me.hersteller.Name = "hersteller"
        Me.hersteller.ReadOnly = True
        '
        'lieferant
        '
        Me.lieferant.HeaderText = "Lieferant"
        Me.lieferant.Name = "lieferant"
        Me.lieferant.ReadOnly = True
        '
        'einheit
        '
        Me.einheit.HeaderText = "Verp.Größe"
        Me.einheit.Name = "einheit"
        Me.einheit.ReadOnly = True
        '
        'preis_ek
        '
        Me.preis_ek.HeaderText = "Preis EK"
        Me.preis_ek.Name = "preis_ek"
        Me.preis_ek.ReadOnly = True
        '
        'preis
        '
        Me.preis.HeaderText = "Preis VK"
        Me.preis.Name = "preis"
        Me.preis.ReadOnly = True
        '
        'warengruppe
        '
        Me.warengruppe.HeaderText = "Warengruppe"
        Me.warengruppe.Name = "warengruppe"
        Me.warengruppe.ReadOnly = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.IdentArticle)
        Me.PanelControl1.Controls.Add(Me.ArticleGroupImportFlag)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 280)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(583, 99)
        Me.PanelControl1.TabIndex = 6
        '
        'IdentArticle
        '
        Me.IdentArticle.Controls.Add(Me.LabelControl3)
        Me.IdentArticle.Controls.Add(Me.IdentFieldRadio)
        Me.IdentArticle.Location = New System.Drawing.Point(33, 34)
        Me.IdentArticle.Name = "IdentArticle"
        Me.IdentArticle.Size = New System.Drawing.Size(515, 42)
        Me.IdentArticle.TabIndex = 2
        Me.IdentArticle.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(154, 26)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Geben Sie an welcher Wert " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "den Artikel eindeutig identifiziert"
        '
        'IdentFieldRadio
        '
        Me.IdentFieldRadio.EditValue = 1
        Me.IdentFieldRadio.Location = New System.Drawing.Point(228, 1)
        Me.IdentFieldRadio.Name = "IdentFieldRadio"
        Me.IdentFieldRadio.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.IdentFieldRadio.Properties.Appearance.Options.UseBackColor = True
        Me.IdentFieldRadio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.IdentFieldRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Artikelnummer"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Barcode")})
        Me.IdentFieldRadio.Size = New System.Drawing.Size(192, 41)
        Me.IdentFieldRadio.TabIndex = 1
        '
        'ArticleGroupImportFlag
        '
        Me.ArticleGroupImportFlag.EditValue = True
        Me.ArticleGroupImportFlag.Location = New System.Drawing.Point(31, 10)
        Me.ArticleGroupImportFlag.Name = "ArticleGroupImportFlag"
        Me.ArticleGroupImportFlag.Properties.Caption = " Zuordnung der Artikel zu Warengruppen wird NICHT geändert"
        Me.ArticleGroupImportFlag.Size = New System.Drawing.Size(517, 19)
        ToolTipTitleItem1.Text = "ACHTUNG"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Ist dieses Kästchen ohne Haken, dann werden die" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Warengruppen-Zuordnungen bei Ihren Artikeln " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "verändert"
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.ArticleGroupImportFlag.SuperTip = SuperToolTip2
        Me.ArticleGroupImportFlag.TabIndex = 0
        '
        'WizardPage0
        '
        Me.WizardPage0.Controls.Add(Me.LabelControl4)
        Me.WizardPage0.Controls.Add(Me.radioToDo)
        Me.WizardPage0.DescriptionText = "Bitte wählen Sie aus, was Sie tun möchten"
        Me.WizardPage0.Name = "WizardPage0"
        Me.WizardPage0.Size = New System.Drawing.Size(583, 379)
        Me.WizardPage0.Text = "Schritt 1: Aktion festlegen"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(46, 19)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(374, 26)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "Sie können verschiedene Aktionen auswählen. Wenn Sie sich nicht sicher sind, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dann prüfen Sie zuerst, ob Änderunge" & _
            "n ggü. Ihren Artikeldaten vorliegen."
        '
        'radioToDo
        '
        Me.radioToDo.EditValue = 0
        Me.radioToDo.Location = New System.Drawing.Point(46, 68)
        Me.radioToDo.Name = "radioToDo"
        Me.radioToDo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.radioToDo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Auf Änderungen prüfen"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Nur geänderte Artikel einlesen"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Nur neue Artikel einfügen"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Geänderte Artikel einlesen und neue Artikel hinzufügen")})
        Me.radioToDo.Size = New System.Drawing.Size(360, 96)
        Me.radioToDo.TabIndex = 0
        '
        'DlgImportAssistentArticles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(615, 524)
        Me.Controls.Add(Me.ArticleImportWizardControl)
        Me.MinimumSize = New System.Drawing.Size(631, 560)
        Me.Name = "DlgImportAssistentArticles"
        Me.Text = "Artikel Import Assistent"
        CType(Me.ArticleImportWizardControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ArticleImportWizardControl.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        Me.WizardPage1.PerformLayout()
        CType(Me.SeparatorMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportFileView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportWithTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColumnSeparator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edImportFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CompletionWizardPage1.ResumeLayout(False)
        Me.CompletionWizardPage1.PerformLayout()
        CType(Me.ProgressBarArticle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage2.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.ListDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.assignmentGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.assignmentGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ListImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage3.ResumeLayout(False)
        CType(Me.ArticlePreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.IdentArticle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IdentArticle.ResumeLayout(False)
        Me.IdentArticle.PerformLayout()
        CType(Me.IdentFieldRadio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGroupImportFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage0.ResumeLayout(False)
        Me.WizardPage0.PerformLayout()
        CType(Me.radioToDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ArticleImportWizardControl As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edImportFile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColumnSeparator As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents WizardPage3 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents ArticlePreview As System.Windows.Forms.DataGridView
    Friend WithEvents ImportWithTitle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListDatabase As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents assignmentGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents assignmentGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents namecsv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents namedb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdAssign As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListImport As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ImportFileView As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ArticleGroupImportFlag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SeparatorMode As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents interne_artikel_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bnc_nummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bestellnummer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bezeichnung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hersteller As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lieferant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents einheit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents preis_ek As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents preis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents warengruppe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProgressBarArticle As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IdentArticle As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IdentFieldRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents WizardPage0 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents cmdUnassign As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents radioToDo As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
