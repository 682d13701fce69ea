<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgBonusPointAssistent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgBonusPointAssistent))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.assistPath = New DevExpress.XtraEditors.RadioGroup()
        Me.CompletionWizardPage = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.articleGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.WarengruppeluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet()
        Me.WizardPage3 = New DevExpress.XtraWizard.WizardPage()
        Me.articleChoice = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.WizardPage4 = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.serviceGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.DienstleistungtypluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_serviceDataSet = New calrodex.sms_pro_serviceDataSet()
        Me.WizardPage5 = New DevExpress.XtraWizard.WizardPage()
        Me.serviceChoice = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.WizardPage6 = New DevExpress.XtraWizard.WizardPage()
        Me.PanelControlBonusPoints = New DevExpress.XtraEditors.PanelControl()
        Me.dbBCredits = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioKindOfBonusCalc = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelControlPointsForEuro = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.dbBValue = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.WizardPage7 = New DevExpress.XtraWizard.WizardPage()
        Me.PanelControlServiceBonusPoints = New DevExpress.XtraEditors.PanelControl()
        Me.dbSCredits = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioServiceKindOfBonusCalc = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelControlServicePointsForEuro = New DevExpress.XtraEditors.PanelControl()
        Me.LabelStandardBonusPanel = New DevExpress.XtraEditors.LabelControl()
        Me.dbSValue = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.Warengruppe_luTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter()
        Me.Dienstleistung_typ_luTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.assistPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage2.SuspendLayout()
        CType(Me.articleGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarengruppeluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage3.SuspendLayout()
        CType(Me.articleChoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage4.SuspendLayout()
        CType(Me.serviceGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DienstleistungtypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage5.SuspendLayout()
        CType(Me.serviceChoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage6.SuspendLayout()
        CType(Me.PanelControlBonusPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBonusPoints.SuspendLayout()
        CType(Me.dbBCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioKindOfBonusCalc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlPointsForEuro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlPointsForEuro.SuspendLayout()
        CType(Me.dbBValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage7.SuspendLayout()
        CType(Me.PanelControlServiceBonusPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlServiceBonusPoints.SuspendLayout()
        CType(Me.dbSCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioServiceKindOfBonusCalc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlServicePointsForEuro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlServicePointsForEuro.SuspendLayout()
        CType(Me.dbSValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.AllowPagePadding = False
        Me.WizardControl1.CancelText = "Abbruch"
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Controls.Add(Me.WizardPage3)
        Me.WizardControl1.Controls.Add(Me.WizardPage4)
        Me.WizardControl1.Controls.Add(Me.WizardPage5)
        Me.WizardControl1.Controls.Add(Me.WizardPage6)
        Me.WizardControl1.Controls.Add(Me.WizardPage7)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = "&Fertigstellen"
        Me.WizardControl1.HeaderImage = CType(resources.GetObject("WizardControl1.HeaderImage"), System.Drawing.Image)
        Me.WizardControl1.HelpText = "&Hilfe"
        Me.WizardControl1.Image = CType(resources.GetObject("WizardControl1.Image"), System.Drawing.Image)
        Me.WizardControl1.ImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextText = "&Weiter >"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage, Me.WizardPage1, Me.WizardPage2, Me.WizardPage3, Me.WizardPage6, Me.WizardPage4, Me.WizardPage5, Me.WizardPage7, Me.CompletionWizardPage})
        Me.WizardControl1.PreviousText = "< &Zurück"
        Me.WizardControl1.Size = New System.Drawing.Size(1140, 788)
        '
        'WelcomeWizardPage
        '
        Me.WelcomeWizardPage.IntroductionText = resources.GetString("WelcomeWizardPage.IntroductionText")
        Me.WelcomeWizardPage.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WelcomeWizardPage.Name = "WelcomeWizardPage"
        Me.WelcomeWizardPage.ProceedText = "Um fortzufahren, klicken Sie auf ""Weiter >"""
        Me.WelcomeWizardPage.Size = New System.Drawing.Size(955, 638)
        Me.WelcomeWizardPage.Text = "Assistent für Treuepunkte"
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.LabelControl1)
        Me.WizardPage1.Controls.Add(Me.assistPath)
        Me.WizardPage1.DescriptionText = "Legen Sie fest, ob Sie Bonuspunkte für Dienstleistungen oder Take-home Produkte " & _
    " festlegen möchten"
        Me.WizardPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(1140, 653)
        Me.WizardPage1.Text = "Start"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(75, 45)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(272, 19)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Ich möchte Treuepunkte festlegen für:"
        '
        'assistPath
        '
        Me.assistPath.Location = New System.Drawing.Point(75, 94)
        Me.assistPath.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.assistPath.Name = "assistPath"
        Me.assistPath.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.assistPath.Properties.Appearance.Options.UseBackColor = True
        Me.assistPath.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.assistPath.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "eine Warengruppe von Take-Home Produkten"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "für eine Auswahl von Take-Home Produkten"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "für eine Gruppe von Diestleistungen"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "für eine Auswahl von Dienstleistungen")})
        Me.assistPath.Size = New System.Drawing.Size(736, 165)
        Me.assistPath.TabIndex = 0
        '
        'CompletionWizardPage
        '
        Me.CompletionWizardPage.FinishText = resources.GetString("CompletionWizardPage.FinishText")
        Me.CompletionWizardPage.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CompletionWizardPage.Name = "CompletionWizardPage"
        Me.CompletionWizardPage.ProceedText = "Um den Assistenten zu schließen, klicken Sie auf ""Fertigstellen"""
        Me.CompletionWizardPage.Size = New System.Drawing.Size(955, 638)
        Me.CompletionWizardPage.Text = "Assistenten Fertigstellen"
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.LabelControl2)
        Me.WizardPage2.Controls.Add(Me.articleGroup)
        Me.WizardPage2.DescriptionText = "Wählen Sie die Warengruppe der Artikel aus"
        Me.WizardPage2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(1140, 653)
        Me.WizardPage2.Text = "Warengruppe auswählen"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(66, 57)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(566, 19)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Ich möchte für alle Produkte der folgenden Warengruppe Treuepunkte festlegen"
        '
        'articleGroup
        '
        Me.articleGroup.Location = New System.Drawing.Point(66, 106)
        Me.articleGroup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.articleGroup.Name = "articleGroup"
        Me.articleGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.articleGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.articleGroup.Properties.DataSource = Me.WarengruppeluBindingSource
        Me.articleGroup.Properties.DisplayMember = "bezeichnung"
        Me.articleGroup.Properties.NullText = "[bitte wählen...]"
        Me.articleGroup.Properties.ShowFooter = False
        Me.articleGroup.Properties.ShowHeader = False
        Me.articleGroup.Properties.ValueMember = "id"
        Me.articleGroup.Size = New System.Drawing.Size(472, 26)
        Me.articleGroup.TabIndex = 0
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
        'WizardPage3
        '
        Me.WizardPage3.Controls.Add(Me.articleChoice)
        Me.WizardPage3.Controls.Add(Me.LabelControl4)
        Me.WizardPage3.DescriptionText = "Stellen Sie eine Auswahl an Take-Home Produkten zusammen, für die Sie Treuepunkte" & _
    " festlegen möchten"
        Me.WizardPage3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage3.Name = "WizardPage3"
        Me.WizardPage3.Size = New System.Drawing.Size(1140, 653)
        Me.WizardPage3.Text = "Artikel auswählen"
        '
        'articleChoice
        '
        Me.articleChoice.Location = New System.Drawing.Point(64, 76)
        Me.articleChoice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.articleChoice.Name = "articleChoice"
        Me.articleChoice.Size = New System.Drawing.Size(944, 501)
        Me.articleChoice.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(66, 33)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(730, 19)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "Ich möchte für alle Artikel der Tabelle, die ich mit dem Häckchen markiert habe, " & _
    "Treuepunkte festlegen"
        '
        'WizardPage4
        '
        Me.WizardPage4.Controls.Add(Me.LabelControl9)
        Me.WizardPage4.Controls.Add(Me.serviceGroup)
        Me.WizardPage4.DescriptionText = "Wählen Sie die Gruppe der Dienstleistungen aus"
        Me.WizardPage4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage4.Name = "WizardPage4"
        Me.WizardPage4.Size = New System.Drawing.Size(1140, 653)
        Me.WizardPage4.Text = "Dienstleistungsgruppe auswählen"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(69, 56)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(627, 19)
        Me.LabelControl9.TabIndex = 9
        Me.LabelControl9.Text = "Ich möchte für alle Produkte der folgenden Dienstleistungsgruppe Treuepunkte fest" & _
    "legen"
        '
        'serviceGroup
        '
        Me.serviceGroup.Location = New System.Drawing.Point(69, 105)
        Me.serviceGroup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.serviceGroup.Name = "serviceGroup"
        Me.serviceGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.serviceGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.serviceGroup.Properties.DataSource = Me.DienstleistungtypluBindingSource
        Me.serviceGroup.Properties.DisplayMember = "bezeichnung"
        Me.serviceGroup.Properties.NullText = "[bitte wählen...]"
        Me.serviceGroup.Properties.ShowFooter = False
        Me.serviceGroup.Properties.ShowHeader = False
        Me.serviceGroup.Properties.ValueMember = "id"
        Me.serviceGroup.Size = New System.Drawing.Size(472, 26)
        Me.serviceGroup.TabIndex = 7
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
        'WizardPage5
        '
        Me.WizardPage5.Controls.Add(Me.serviceChoice)
        Me.WizardPage5.Controls.Add(Me.LabelControl10)
        Me.WizardPage5.DescriptionText = "Stellen Sie eine Auswahl an Dienstleistungen zusammen, für die Sie Treuepunkte fe" & _
    "stlegen möchten"
        Me.WizardPage5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage5.Name = "WizardPage5"
        Me.WizardPage5.Size = New System.Drawing.Size(1140, 653)
        Me.WizardPage5.Text = "Dienstleistung auswählen"
        '
        'serviceChoice
        '
        Me.serviceChoice.Location = New System.Drawing.Point(68, 74)
        Me.serviceChoice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.serviceChoice.Name = "serviceChoice"
        Me.serviceChoice.Size = New System.Drawing.Size(944, 508)
        Me.serviceChoice.TabIndex = 4
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(69, 30)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(730, 19)
        Me.LabelControl10.TabIndex = 3
        Me.LabelControl10.Text = "Ich möchte für alle Artikel der Tabelle, die ich mit dem Häckchen markiert habe, " & _
    "Treuepunkte festlegen"
        '
        'WizardPage6
        '
        Me.WizardPage6.Controls.Add(Me.PanelControlBonusPoints)
        Me.WizardPage6.Controls.Add(Me.RadioKindOfBonusCalc)
        Me.WizardPage6.Controls.Add(Me.PanelControlPointsForEuro)
        Me.WizardPage6.Controls.Add(Me.LabelControl3)
        Me.WizardPage6.DescriptionText = "Legen Sie fest, wie die Treuepunkte ermittelt werden"
        Me.WizardPage6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage6.Name = "WizardPage6"
        Me.WizardPage6.Size = New System.Drawing.Size(1140, 653)
        Me.WizardPage6.Text = "Punkteermittlung"
        '
        'PanelControlBonusPoints
        '
        Me.PanelControlBonusPoints.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBonusPoints.Appearance.Options.UseBackColor = True
        Me.PanelControlBonusPoints.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBonusPoints.Controls.Add(Me.dbBCredits)
        Me.PanelControlBonusPoints.Controls.Add(Me.LabelControl40)
        Me.PanelControlBonusPoints.Location = New System.Drawing.Point(70, 184)
        Me.PanelControlBonusPoints.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControlBonusPoints.Name = "PanelControlBonusPoints"
        Me.PanelControlBonusPoints.Size = New System.Drawing.Size(590, 42)
        Me.PanelControlBonusPoints.TabIndex = 10
        Me.PanelControlBonusPoints.Visible = False
        '
        'dbBCredits
        '
        Me.dbBCredits.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbBCredits.Location = New System.Drawing.Point(261, 8)
        Me.dbBCredits.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbBCredits.Name = "dbBCredits"
        Me.dbBCredits.Properties.AppearanceFocused.BackColor = System.Drawing.Color.PeachPuff
        Me.dbBCredits.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBCredits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbBCredits.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.dbBCredits.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbBCredits.Size = New System.Drawing.Size(117, 26)
        Me.dbBCredits.TabIndex = 0
        '
        'LabelControl40
        '
        Me.LabelControl40.Location = New System.Drawing.Point(0, 12)
        Me.LabelControl40.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(89, 19)
        Me.LabelControl40.TabIndex = 2
        Me.LabelControl40.Text = "Treuepunkte"
        '
        'RadioKindOfBonusCalc
        '
        Me.RadioKindOfBonusCalc.Location = New System.Drawing.Point(70, 92)
        Me.RadioKindOfBonusCalc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RadioKindOfBonusCalc.Name = "RadioKindOfBonusCalc"
        Me.RadioKindOfBonusCalc.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioKindOfBonusCalc.Properties.Appearance.Options.UseBackColor = True
        Me.RadioKindOfBonusCalc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioKindOfBonusCalc.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Für jedes Produkt in der Warengruppe bekommt der Kunde die folgenden Treuepunkte"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Die Treuepunkte berechnen sich aus dem Produktverkaufspreis")})
        Me.RadioKindOfBonusCalc.Size = New System.Drawing.Size(768, 75)
        Me.RadioKindOfBonusCalc.TabIndex = 9
        '
        'PanelControlPointsForEuro
        '
        Me.PanelControlPointsForEuro.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlPointsForEuro.Appearance.Options.UseBackColor = True
        Me.PanelControlPointsForEuro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlPointsForEuro.Controls.Add(Me.LabelControl11)
        Me.PanelControlPointsForEuro.Controls.Add(Me.dbBValue)
        Me.PanelControlPointsForEuro.Controls.Add(Me.LabelControl52)
        Me.PanelControlPointsForEuro.Controls.Add(Me.LabelControl39)
        Me.PanelControlPointsForEuro.Location = New System.Drawing.Point(70, 226)
        Me.PanelControlPointsForEuro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControlPointsForEuro.Name = "PanelControlPointsForEuro"
        Me.PanelControlPointsForEuro.Size = New System.Drawing.Size(896, 132)
        Me.PanelControlPointsForEuro.TabIndex = 8
        Me.PanelControlPointsForEuro.Visible = False
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(0, 81)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(596, 38)
        Me.LabelControl11.TabIndex = 6
        Me.LabelControl11.Text = "* 1 Punkt für vollendete 10,- bedeutet z.B., dass bei 38,- Umsatz 3 Punkte vergeb" & _
    "en " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   werden und bei 40,- Umsatz erst 4 P" & _
    "unkte"
        '
        'dbBValue
        '
        Me.dbBValue.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbBValue.Location = New System.Drawing.Point(261, 2)
        Me.dbBValue.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbBValue.Name = "dbBValue"
        Me.dbBValue.Properties.AppearanceFocused.BackColor = System.Drawing.Color.PeachPuff
        Me.dbBValue.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbBValue.Properties.Mask.EditMask = "c0"
        Me.dbBValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbBValue.Properties.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.dbBValue.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbBValue.Size = New System.Drawing.Size(117, 26)
        Me.dbBValue.TabIndex = 0
        '
        'LabelControl52
        '
        Me.LabelControl52.Location = New System.Drawing.Point(387, 6)
        Me.LabelControl52.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(199, 19)
        Me.LabelControl52.TabIndex = 2
        Me.LabelControl52.Text = "Verkaufspreis des Produktes"
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(0, 6)
        Me.LabelControl39.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(206, 19)
        Me.LabelControl39.TabIndex = 2
        Me.LabelControl39.Text = "1 Treuepunkt für vollendete*"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(70, 56)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(569, 19)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Text = "Ich möchte, dass die Treuepunkte wie folgt automatisch ermittelt werden sollen:"
        '
        'WizardPage7
        '
        Me.WizardPage7.Controls.Add(Me.PanelControlServiceBonusPoints)
        Me.WizardPage7.Controls.Add(Me.RadioServiceKindOfBonusCalc)
        Me.WizardPage7.Controls.Add(Me.PanelControlServicePointsForEuro)
        Me.WizardPage7.Controls.Add(Me.LabelControl8)
        Me.WizardPage7.DescriptionText = "Legen Sie fest, wie die Treuepunkte ermittelt werden"
        Me.WizardPage7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage7.Name = "WizardPage7"
        Me.WizardPage7.Size = New System.Drawing.Size(1140, 653)
        Me.WizardPage7.Text = "Punkteermittlung"
        '
        'PanelControlServiceBonusPoints
        '
        Me.PanelControlServiceBonusPoints.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlServiceBonusPoints.Appearance.Options.UseBackColor = True
        Me.PanelControlServiceBonusPoints.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlServiceBonusPoints.Controls.Add(Me.dbSCredits)
        Me.PanelControlServiceBonusPoints.Controls.Add(Me.LabelControl5)
        Me.PanelControlServiceBonusPoints.Location = New System.Drawing.Point(74, 174)
        Me.PanelControlServiceBonusPoints.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControlServiceBonusPoints.Name = "PanelControlServiceBonusPoints"
        Me.PanelControlServiceBonusPoints.Size = New System.Drawing.Size(590, 42)
        Me.PanelControlServiceBonusPoints.TabIndex = 16
        Me.PanelControlServiceBonusPoints.Visible = False
        '
        'dbSCredits
        '
        Me.dbSCredits.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbSCredits.Location = New System.Drawing.Point(261, 8)
        Me.dbSCredits.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbSCredits.Name = "dbSCredits"
        Me.dbSCredits.Properties.AppearanceFocused.BackColor = System.Drawing.Color.PeachPuff
        Me.dbSCredits.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbSCredits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbSCredits.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.dbSCredits.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbSCredits.Size = New System.Drawing.Size(117, 26)
        Me.dbSCredits.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(0, 12)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(89, 19)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "Treuepunkte"
        '
        'RadioServiceKindOfBonusCalc
        '
        Me.RadioServiceKindOfBonusCalc.Location = New System.Drawing.Point(74, 81)
        Me.RadioServiceKindOfBonusCalc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RadioServiceKindOfBonusCalc.Name = "RadioServiceKindOfBonusCalc"
        Me.RadioServiceKindOfBonusCalc.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioServiceKindOfBonusCalc.Properties.Appearance.Options.UseBackColor = True
        Me.RadioServiceKindOfBonusCalc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioServiceKindOfBonusCalc.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Für jedes Produkt in der Dienstleistungsgruppe bekommt der Kunde die folgenden Treu" & _
        "epunkte"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Die Treuepunkte berechnen sich aus dem Verkaufspreis der Dienstleistung")})
        Me.RadioServiceKindOfBonusCalc.Size = New System.Drawing.Size(768, 75)
        Me.RadioServiceKindOfBonusCalc.TabIndex = 15
        '
        'PanelControlServicePointsForEuro
        '
        Me.PanelControlServicePointsForEuro.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlServicePointsForEuro.Appearance.Options.UseBackColor = True
        Me.PanelControlServicePointsForEuro.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlServicePointsForEuro.Controls.Add(Me.LabelStandardBonusPanel)
        Me.PanelControlServicePointsForEuro.Controls.Add(Me.dbSValue)
        Me.PanelControlServicePointsForEuro.Controls.Add(Me.LabelControl6)
        Me.PanelControlServicePointsForEuro.Controls.Add(Me.LabelControl7)
        Me.PanelControlServicePointsForEuro.Location = New System.Drawing.Point(74, 216)
        Me.PanelControlServicePointsForEuro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControlServicePointsForEuro.Name = "PanelControlServicePointsForEuro"
        Me.PanelControlServicePointsForEuro.Size = New System.Drawing.Size(896, 138)
        Me.PanelControlServicePointsForEuro.TabIndex = 14
        Me.PanelControlServicePointsForEuro.Visible = False
        '
        'LabelStandardBonusPanel
        '
        Me.LabelStandardBonusPanel.Location = New System.Drawing.Point(0, 81)
        Me.LabelStandardBonusPanel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelStandardBonusPanel.Name = "LabelStandardBonusPanel"
        Me.LabelStandardBonusPanel.Size = New System.Drawing.Size(596, 38)
        Me.LabelStandardBonusPanel.TabIndex = 5
        Me.LabelStandardBonusPanel.Text = "* 1 Punkt für vollendete 10,- bedeutet z.B., dass bei 38,- Umsatz 3 Punkte vergeb" & _
    "en " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   werden und bei 40,- Umsatz erst 4 P" & _
    "unkte"
        '
        'dbSValue
        '
        Me.dbSValue.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbSValue.Location = New System.Drawing.Point(261, 2)
        Me.dbSValue.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbSValue.Name = "dbSValue"
        Me.dbSValue.Properties.AppearanceFocused.BackColor = System.Drawing.Color.PeachPuff
        Me.dbSValue.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbSValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbSValue.Properties.Mask.EditMask = "c0"
        Me.dbSValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbSValue.Properties.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.dbSValue.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbSValue.Size = New System.Drawing.Size(117, 26)
        Me.dbSValue.TabIndex = 0
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(387, 6)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(227, 19)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Verkaufspreis der Dienstleistung"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(0, 6)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(206, 19)
        Me.LabelControl7.TabIndex = 2
        Me.LabelControl7.Text = "1 Treuepunkt für vollendete*"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(74, 45)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(446, 19)
        Me.LabelControl8.TabIndex = 13
        Me.LabelControl8.Text = "Die Treuepunkte sollen wie folgt automatisch ermittelt werden:"
        '
        'Warengruppe_luTableAdapter
        '
        Me.Warengruppe_luTableAdapter.ClearBeforeFill = True
        '
        'Dienstleistung_typ_luTableAdapter
        '
        Me.Dienstleistung_typ_luTableAdapter.ClearBeforeFill = True
        '
        'DlgBonusPointAssistent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1140, 788)
        Me.Controls.Add(Me.WizardControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgBonusPointAssistent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Assistent für Treuepunkte-Definition"
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        Me.WizardPage1.PerformLayout()
        CType(Me.assistPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage2.ResumeLayout(False)
        Me.WizardPage2.PerformLayout()
        CType(Me.articleGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarengruppeluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage3.ResumeLayout(False)
        Me.WizardPage3.PerformLayout()
        CType(Me.articleChoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage4.ResumeLayout(False)
        Me.WizardPage4.PerformLayout()
        CType(Me.serviceGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DienstleistungtypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage5.ResumeLayout(False)
        Me.WizardPage5.PerformLayout()
        CType(Me.serviceChoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage6.ResumeLayout(False)
        Me.WizardPage6.PerformLayout()
        CType(Me.PanelControlBonusPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBonusPoints.ResumeLayout(False)
        Me.PanelControlBonusPoints.PerformLayout()
        CType(Me.dbBCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioKindOfBonusCalc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlPointsForEuro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlPointsForEuro.ResumeLayout(False)
        Me.PanelControlPointsForEuro.PerformLayout()
        CType(Me.dbBValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage7.ResumeLayout(False)
        Me.WizardPage7.PerformLayout()
        CType(Me.PanelControlServiceBonusPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlServiceBonusPoints.ResumeLayout(False)
        Me.PanelControlServiceBonusPoints.PerformLayout()
        CType(Me.dbSCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioServiceKindOfBonusCalc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlServicePointsForEuro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlServicePointsForEuro.ResumeLayout(False)
        Me.PanelControlServicePointsForEuro.PerformLayout()
        CType(Me.dbSValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents assistPath As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents articleGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    Friend WithEvents WarengruppeluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Warengruppe_luTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter
    Friend WithEvents WizardPage3 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents articleChoice As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents WizardPage4 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents serviceGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_serviceDataSet As calrodex.sms_pro_serviceDataSet
    Friend WithEvents DienstleistungtypluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Dienstleistung_typ_luTableAdapter As calrodex.sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter
    Friend WithEvents WizardPage5 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents serviceChoice As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WizardPage6 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents PanelControlBonusPoints As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dbBCredits As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioKindOfBonusCalc As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControlPointsForEuro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dbBValue As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WizardPage7 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents PanelControlServiceBonusPoints As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dbSCredits As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioServiceKindOfBonusCalc As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControlServicePointsForEuro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dbSValue As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelStandardBonusPanel As DevExpress.XtraEditors.LabelControl
End Class
