<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgProvisionAssist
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgProvisionAssist))
        Me.ProvisionAssistControl = New DevExpress.XtraWizard.WizardControl()
        Me.PAStart = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.PAProvisionBase = New DevExpress.XtraWizard.WizardPage()
        Me.RadioProvisionSource = New DevExpress.XtraEditors.RadioGroup()
        Me.PAFinish = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.PAProductSales = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.provProductsEuroPercent = New DevExpress.XtraEditors.TextEdit()
        Me.provProductsEuro = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PATurnover = New DevExpress.XtraWizard.WizardPage()
        Me.provSalery = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.provDLFactor = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.provDLFactorPercent = New DevExpress.XtraEditors.TextEdit()
        Me.provDLFactorEuro = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.PATurnoverSteps = New DevExpress.XtraWizard.WizardPage()
        Me.ProvDLStepsPanel = New DevExpress.XtraEditors.PanelControl()
        Me.provDLFactorEuroInc = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.provDLFactorPercentInc = New DevExpress.XtraEditors.TextEdit()
        Me.provDLFactorCount = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.PAProductSalesSteps = New DevExpress.XtraWizard.WizardPage()
        Me.provProductsStepsPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.provProductsEuroPercentInc = New DevExpress.XtraEditors.TextEdit()
        Me.provProductsEuroInc = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.provProductsEuroCount = New DevExpress.XtraEditors.SpinEdit()
        CType(Me.ProvisionAssistControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProvisionAssistControl.SuspendLayout()
        Me.PAProvisionBase.SuspendLayout()
        CType(Me.RadioProvisionSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PAProductSales.SuspendLayout()
        CType(Me.provProductsEuroPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provProductsEuro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PATurnover.SuspendLayout()
        CType(Me.provSalery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provDLFactor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provDLFactorPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provDLFactorEuro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PATurnoverSteps.SuspendLayout()
        CType(Me.ProvDLStepsPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProvDLStepsPanel.SuspendLayout()
        CType(Me.provDLFactorEuroInc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provDLFactorPercentInc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provDLFactorCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PAProductSalesSteps.SuspendLayout()
        CType(Me.provProductsStepsPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.provProductsStepsPanel.SuspendLayout()
        CType(Me.provProductsEuroPercentInc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provProductsEuroInc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provProductsEuroCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProvisionAssistControl
        '
        Me.ProvisionAssistControl.CancelText = "Abbrechen"
        Me.ProvisionAssistControl.Controls.Add(Me.PAStart)
        Me.ProvisionAssistControl.Controls.Add(Me.PAProvisionBase)
        Me.ProvisionAssistControl.Controls.Add(Me.PAFinish)
        Me.ProvisionAssistControl.Controls.Add(Me.PAProductSales)
        Me.ProvisionAssistControl.Controls.Add(Me.PATurnover)
        Me.ProvisionAssistControl.Controls.Add(Me.PATurnoverSteps)
        Me.ProvisionAssistControl.Controls.Add(Me.PAProductSalesSteps)
        Me.ProvisionAssistControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProvisionAssistControl.FinishText = "Fertigstellen"
        Me.ProvisionAssistControl.HeaderImage = CType(resources.GetObject("ProvisionAssistControl.HeaderImage"), System.Drawing.Image)
        Me.ProvisionAssistControl.Image = CType(resources.GetObject("ProvisionAssistControl.Image"), System.Drawing.Image)
        Me.ProvisionAssistControl.ImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ProvisionAssistControl.ImageWidth = 143
        Me.ProvisionAssistControl.Location = New System.Drawing.Point(0, 0)
        Me.ProvisionAssistControl.Name = "ProvisionAssistControl"
        Me.ProvisionAssistControl.NextText = "&Weiter >"
        Me.ProvisionAssistControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.PAStart, Me.PAProvisionBase, Me.PAProductSales, Me.PAProductSalesSteps, Me.PATurnover, Me.PATurnoverSteps, Me.PAFinish})
        Me.ProvisionAssistControl.PreviousText = "< &Zurück"
        Me.ProvisionAssistControl.Size = New System.Drawing.Size(591, 417)
        '
        'PAStart
        '
        Me.PAStart.IntroductionText = resources.GetString("PAStart.IntroductionText")
        Me.PAStart.Name = "PAStart"
        Me.PAStart.ProceedText = "Um forzufahren bitte auf ""Weiter>"" klicken"
        Me.PAStart.Size = New System.Drawing.Size(416, 284)
        Me.PAStart.Text = "Festlegen der Mitarbeiterprovisionen"
        '
        'PAProvisionBase
        '
        Me.PAProvisionBase.Controls.Add(Me.RadioProvisionSource)
        Me.PAProvisionBase.DescriptionText = "Legen Sie fest, worauf Sie Provisionen erteilen möchten"
        Me.PAProvisionBase.Name = "PAProvisionBase"
        Me.PAProvisionBase.Size = New System.Drawing.Size(559, 272)
        Me.PAProvisionBase.Text = "Provisionsbasis"
        '
        'RadioProvisionSource
        '
        Me.RadioProvisionSource.EditValue = 1
        Me.RadioProvisionSource.Location = New System.Drawing.Point(28, 22)
        Me.RadioProvisionSource.Name = "RadioProvisionSource"
        Me.RadioProvisionSource.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioProvisionSource.Properties.Appearance.Options.UseBackColor = True
        Me.RadioProvisionSource.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioProvisionSource.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Provision NUR auf Verkauf"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Provision NUR auf Dienstleistung"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Provision auf Verkauf UND Dienstleistung (getrennt)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Provision auf Umsatz (=Summe aus Dienstleistung und Verkauf)")})
        Me.RadioProvisionSource.Size = New System.Drawing.Size(338, 93)
        Me.RadioProvisionSource.TabIndex = 37
        '
        'PAFinish
        '
        Me.PAFinish.FinishText = resources.GetString("PAFinish.FinishText")
        Me.PAFinish.Name = "PAFinish"
        Me.PAFinish.ProceedText = "Um den Assistenten zu beenden, klicken Sie bitte auf ""Fertigstellen"""
        Me.PAFinish.Size = New System.Drawing.Size(416, 284)
        Me.PAFinish.Text = "Assistenten abschließen"
        '
        'PAProductSales
        '
        Me.PAProductSales.Controls.Add(Me.LabelControl6)
        Me.PAProductSales.Controls.Add(Me.LabelControl10)
        Me.PAProductSales.Controls.Add(Me.LabelControl9)
        Me.PAProductSales.Controls.Add(Me.provProductsEuroPercent)
        Me.PAProductSales.Controls.Add(Me.provProductsEuro)
        Me.PAProductSales.Controls.Add(Me.LabelControl8)
        Me.PAProductSales.DescriptionText = "Legen Sie fest, ab welchem Umsatz Sie eine Provision zahlen möchten und wie sie h" & _
    "och ist"
        Me.PAProductSales.Name = "PAProductSales"
        Me.PAProductSales.Size = New System.Drawing.Size(559, 272)
        Me.PAProductSales.Text = "Produktverkauf - Mindestumsatz"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(31, 89)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(337, 13)
        Me.LabelControl6.TabIndex = 80
        Me.LabelControl6.Text = "Wieviel Prozent vom Mehrumsatz möchten Sie als Provision auszahlen?"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(31, 108)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl10.TabIndex = 50
        Me.LabelControl10.Text = "Provision in %"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(31, 40)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl9.TabIndex = 49
        Me.LabelControl9.Text = "Betrag"
        '
        'provProductsEuroPercent
        '
        Me.provProductsEuroPercent.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.provProductsEuroPercent.Location = New System.Drawing.Point(106, 105)
        Me.provProductsEuroPercent.Name = "provProductsEuroPercent"
        Me.provProductsEuroPercent.Properties.Appearance.Options.UseTextOptions = True
        Me.provProductsEuroPercent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.provProductsEuroPercent.Properties.DisplayFormat.FormatString = "n2"
        Me.provProductsEuroPercent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provProductsEuroPercent.Properties.EditFormat.FormatString = "n2"
        Me.provProductsEuroPercent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provProductsEuroPercent.Size = New System.Drawing.Size(57, 20)
        Me.provProductsEuroPercent.TabIndex = 45
        '
        'provProductsEuro
        '
        Me.provProductsEuro.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.provProductsEuro.Location = New System.Drawing.Point(106, 37)
        Me.provProductsEuro.Name = "provProductsEuro"
        Me.provProductsEuro.Properties.Appearance.Options.UseTextOptions = True
        Me.provProductsEuro.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.provProductsEuro.Properties.DisplayFormat.FormatString = "c2"
        Me.provProductsEuro.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provProductsEuro.Properties.EditFormat.FormatString = "c2"
        Me.provProductsEuro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provProductsEuro.Size = New System.Drawing.Size(96, 20)
        Me.provProductsEuro.TabIndex = 47
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Location = New System.Drawing.Point(31, 18)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(426, 13)
        Me.LabelControl8.TabIndex = 44
        Me.LabelControl8.Text = "Wieviel Brutton-Umsatz muss für den Erhalt einer Provision mindestens gemacht wer" & _
    "den?"
        '
        'PATurnover
        '
        Me.PATurnover.Controls.Add(Me.provSalery)
        Me.PATurnover.Controls.Add(Me.LabelControl2)
        Me.PATurnover.Controls.Add(Me.provDLFactor)
        Me.PATurnover.Controls.Add(Me.LabelControl17)
        Me.PATurnover.Controls.Add(Me.LabelControl34)
        Me.PATurnover.Controls.Add(Me.LabelControl24)
        Me.PATurnover.Controls.Add(Me.LabelControl3)
        Me.PATurnover.Controls.Add(Me.LabelControl21)
        Me.PATurnover.Controls.Add(Me.provDLFactorPercent)
        Me.PATurnover.Controls.Add(Me.provDLFactorEuro)
        Me.PATurnover.Controls.Add(Me.LabelControl1)
        Me.PATurnover.Controls.Add(Me.LabelControl23)
        Me.PATurnover.DescriptionText = "Legen Sie fest, ab welchem Umsatz Sie eine Provision zahlen möchten und wie hoch " & _
    "ist"
        Me.PATurnover.Name = "PATurnover"
        Me.PATurnover.Size = New System.Drawing.Size(559, 272)
        Me.PATurnover.Text = "Mindestumsatz"
        '
        'provSalery
        '
        Me.provSalery.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.provSalery.Location = New System.Drawing.Point(210, 17)
        Me.provSalery.Name = "provSalery"
        Me.provSalery.Properties.Appearance.Options.UseTextOptions = True
        Me.provSalery.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.provSalery.Properties.DisplayFormat.FormatString = "c"
        Me.provSalery.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provSalery.Properties.EditFormat.FormatString = "c"
        Me.provSalery.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provSalery.Properties.NullText = "0,00"
        Me.provSalery.Properties.ReadOnly = True
        Me.provSalery.Size = New System.Drawing.Size(119, 20)
        Me.provSalery.TabIndex = 93
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(31, 20)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(165, 13)
        Me.LabelControl2.TabIndex = 94
        Me.LabelControl2.Text = "Eingetragenes Brutto-Grundgehalt"
        '
        'provDLFactor
        '
        Me.provDLFactor.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.provDLFactor.Location = New System.Drawing.Point(76, 81)
        Me.provDLFactor.Name = "provDLFactor"
        Me.provDLFactor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.provDLFactor.Properties.DisplayFormat.FormatString = "n2"
        Me.provDLFactor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provDLFactor.Properties.EditFormat.FormatString = "n2"
        Me.provDLFactor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provDLFactor.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.provDLFactor.Size = New System.Drawing.Size(55, 20)
        Me.provDLFactor.TabIndex = 91
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(31, 151)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl17.TabIndex = 85
        Me.LabelControl17.Text = "Provision in %"
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(344, 84)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(104, 13)
        Me.LabelControl34.TabIndex = 89
        Me.LabelControl34.Text = "Mindestumsatz brutto"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(222, 84)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(8, 13)
        Me.LabelControl24.TabIndex = 83
        Me.LabelControl24.Text = "="
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(137, 84)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl3.TabIndex = 84
        Me.LabelControl3.Text = "x  Grundgehalt"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(31, 84)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl21.TabIndex = 84
        Me.LabelControl21.Text = "Faktor:"
        '
        'provDLFactorPercent
        '
        Me.provDLFactorPercent.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.provDLFactorPercent.Location = New System.Drawing.Point(106, 148)
        Me.provDLFactorPercent.Name = "provDLFactorPercent"
        Me.provDLFactorPercent.Properties.Appearance.Options.UseTextOptions = True
        Me.provDLFactorPercent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.provDLFactorPercent.Properties.DisplayFormat.FormatString = "n2"
        Me.provDLFactorPercent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provDLFactorPercent.Properties.EditFormat.FormatString = "n2"
        Me.provDLFactorPercent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provDLFactorPercent.Size = New System.Drawing.Size(55, 20)
        Me.provDLFactorPercent.TabIndex = 81
        '
        'provDLFactorEuro
        '
        Me.provDLFactorEuro.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.provDLFactorEuro.Location = New System.Drawing.Point(243, 81)
        Me.provDLFactorEuro.Name = "provDLFactorEuro"
        Me.provDLFactorEuro.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.provDLFactorEuro.Properties.Appearance.Options.UseBackColor = True
        Me.provDLFactorEuro.Properties.DisplayFormat.FormatString = "c2"
        Me.provDLFactorEuro.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provDLFactorEuro.Properties.EditFormat.FormatString = "c2"
        Me.provDLFactorEuro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provDLFactorEuro.Size = New System.Drawing.Size(95, 20)
        Me.provDLFactorEuro.TabIndex = 82
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(31, 129)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(337, 13)
        Me.LabelControl1.TabIndex = 79
        Me.LabelControl1.Text = "Wieviel Prozent vom Mehrumsatz möchten Sie als Provision auszahlen?"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Location = New System.Drawing.Point(31, 62)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(426, 13)
        Me.LabelControl23.TabIndex = 79
        Me.LabelControl23.Text = "Wieviel Brutton-Umsatz muss für den Erhalt einer Provision mindestens gemacht wer" & _
    "den?"
        '
        'PATurnoverSteps
        '
        Me.PATurnoverSteps.Controls.Add(Me.ProvDLStepsPanel)
        Me.PATurnoverSteps.Controls.Add(Me.provDLFactorCount)
        Me.PATurnoverSteps.Controls.Add(Me.LabelControl19)
        Me.PATurnoverSteps.DescriptionText = "Legen Sie hier Provisionssteigerungen fest"
        Me.PATurnoverSteps.Name = "PATurnoverSteps"
        Me.PATurnoverSteps.Size = New System.Drawing.Size(559, 272)
        Me.PATurnoverSteps.Text = "Provisionsstufen"
        '
        'ProvDLStepsPanel
        '
        Me.ProvDLStepsPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ProvDLStepsPanel.Controls.Add(Me.provDLFactorEuroInc)
        Me.ProvDLStepsPanel.Controls.Add(Me.LabelControl5)
        Me.ProvDLStepsPanel.Controls.Add(Me.LabelControl22)
        Me.ProvDLStepsPanel.Controls.Add(Me.LabelControl16)
        Me.ProvDLStepsPanel.Controls.Add(Me.provDLFactorPercentInc)
        Me.ProvDLStepsPanel.Location = New System.Drawing.Point(10, 34)
        Me.ProvDLStepsPanel.Name = "ProvDLStepsPanel"
        Me.ProvDLStepsPanel.Size = New System.Drawing.Size(358, 67)
        Me.ProvDLStepsPanel.TabIndex = 105
        Me.ProvDLStepsPanel.Visible = False
        '
        'provDLFactorEuroInc
        '
        Me.provDLFactorEuroInc.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.provDLFactorEuroInc.Location = New System.Drawing.Point(242, 6)
        Me.provDLFactorEuroInc.Name = "provDLFactorEuroInc"
        Me.provDLFactorEuroInc.Properties.Appearance.Options.UseTextOptions = True
        Me.provDLFactorEuroInc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.provDLFactorEuroInc.Properties.DisplayFormat.FormatString = "c2"
        Me.provDLFactorEuroInc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provDLFactorEuroInc.Properties.EditFormat.FormatString = "c2"
        Me.provDLFactorEuroInc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provDLFactorEuroInc.Size = New System.Drawing.Size(77, 20)
        Me.provDLFactorEuroInc.TabIndex = 104
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(18, 33)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(175, 13)
        Me.LabelControl5.TabIndex = 97
        Me.LabelControl5.Text = "erhöht sich die Provision um weitere "
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Location = New System.Drawing.Point(18, 7)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(216, 13)
        Me.LabelControl22.TabIndex = 97
        Me.LabelControl22.Text = "Bei Steigerung des Mehrumsatzes um jeweils "
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(323, 33)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl16.TabIndex = 99
        Me.LabelControl16.Text = "%"
        '
        'provDLFactorPercentInc
        '
        Me.provDLFactorPercentInc.EditValue = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.provDLFactorPercentInc.Location = New System.Drawing.Point(242, 32)
        Me.provDLFactorPercentInc.Name = "provDLFactorPercentInc"
        Me.provDLFactorPercentInc.Properties.Appearance.Options.UseTextOptions = True
        Me.provDLFactorPercentInc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.provDLFactorPercentInc.Properties.DisplayFormat.FormatString = "n2"
        Me.provDLFactorPercentInc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provDLFactorPercentInc.Properties.EditFormat.FormatString = "n2"
        Me.provDLFactorPercentInc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provDLFactorPercentInc.Size = New System.Drawing.Size(77, 20)
        Me.provDLFactorPercentInc.TabIndex = 98
        '
        'provDLFactorCount
        '
        Me.provDLFactorCount.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.provDLFactorCount.Location = New System.Drawing.Point(280, 14)
        Me.provDLFactorCount.Name = "provDLFactorCount"
        Me.provDLFactorCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.provDLFactorCount.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.provDLFactorCount.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.provDLFactorCount.Size = New System.Drawing.Size(49, 20)
        Me.provDLFactorCount.TabIndex = 103
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(30, 17)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(232, 13)
        Me.LabelControl19.TabIndex = 102
        Me.LabelControl19.Text = "Wie viele Provisionsstufen möchten Sie anlegen?"
        '
        'PAProductSalesSteps
        '
        Me.PAProductSalesSteps.Controls.Add(Me.provProductsStepsPanel)
        Me.PAProductSalesSteps.Controls.Add(Me.LabelControl25)
        Me.PAProductSalesSteps.Controls.Add(Me.provProductsEuroCount)
        Me.PAProductSalesSteps.DescriptionText = "Legen Sie die Provisionssteigerungen fest"
        Me.PAProductSalesSteps.Name = "PAProductSalesSteps"
        Me.PAProductSalesSteps.Size = New System.Drawing.Size(559, 272)
        Me.PAProductSalesSteps.Text = "Produktverkauf - Provisionsstufen"
        '
        'provProductsStepsPanel
        '
        Me.provProductsStepsPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.provProductsStepsPanel.Controls.Add(Me.LabelControl7)
        Me.provProductsStepsPanel.Controls.Add(Me.LabelControl18)
        Me.provProductsStepsPanel.Controls.Add(Me.LabelControl20)
        Me.provProductsStepsPanel.Controls.Add(Me.provProductsEuroPercentInc)
        Me.provProductsStepsPanel.Controls.Add(Me.provProductsEuroInc)
        Me.provProductsStepsPanel.Location = New System.Drawing.Point(20, 33)
        Me.provProductsStepsPanel.Name = "provProductsStepsPanel"
        Me.provProductsStepsPanel.Size = New System.Drawing.Size(389, 63)
        Me.provProductsStepsPanel.TabIndex = 110
        Me.provProductsStepsPanel.Visible = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Location = New System.Drawing.Point(15, 35)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(175, 13)
        Me.LabelControl7.TabIndex = 105
        Me.LabelControl7.Text = "erhöht sich die Provision um weitere "
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Location = New System.Drawing.Point(15, 11)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(216, 13)
        Me.LabelControl18.TabIndex = 106
        Me.LabelControl18.Text = "Bei Steigerung des Mehrumsatzes um jeweils "
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(339, 35)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(11, 13)
        Me.LabelControl20.TabIndex = 108
        Me.LabelControl20.Text = "%"
        '
        'provProductsEuroPercentInc
        '
        Me.provProductsEuroPercentInc.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.provProductsEuroPercentInc.Location = New System.Drawing.Point(239, 34)
        Me.provProductsEuroPercentInc.Name = "provProductsEuroPercentInc"
        Me.provProductsEuroPercentInc.Properties.Appearance.Options.UseTextOptions = True
        Me.provProductsEuroPercentInc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.provProductsEuroPercentInc.Properties.DisplayFormat.FormatString = "n2"
        Me.provProductsEuroPercentInc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provProductsEuroPercentInc.Properties.EditFormat.FormatString = "n2"
        Me.provProductsEuroPercentInc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provProductsEuroPercentInc.Size = New System.Drawing.Size(96, 20)
        Me.provProductsEuroPercentInc.TabIndex = 57
        '
        'provProductsEuroInc
        '
        Me.provProductsEuroInc.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.provProductsEuroInc.Location = New System.Drawing.Point(239, 8)
        Me.provProductsEuroInc.Name = "provProductsEuroInc"
        Me.provProductsEuroInc.Properties.Appearance.Options.UseTextOptions = True
        Me.provProductsEuroInc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.provProductsEuroInc.Properties.DisplayFormat.FormatString = "c2"
        Me.provProductsEuroInc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provProductsEuroInc.Properties.EditFormat.FormatString = "c2"
        Me.provProductsEuroInc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provProductsEuroInc.Size = New System.Drawing.Size(96, 20)
        Me.provProductsEuroInc.TabIndex = 58
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(35, 17)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(232, 13)
        Me.LabelControl25.TabIndex = 109
        Me.LabelControl25.Text = "Wie viele Provisionsstufen möchten Sie anlegen?"
        '
        'provProductsEuroCount
        '
        Me.provProductsEuroCount.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.provProductsEuroCount.Location = New System.Drawing.Point(306, 14)
        Me.provProductsEuroCount.Name = "provProductsEuroCount"
        Me.provProductsEuroCount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.provProductsEuroCount.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.provProductsEuroCount.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.provProductsEuroCount.Size = New System.Drawing.Size(49, 20)
        Me.provProductsEuroCount.TabIndex = 63
        '
        'DlgProvisionAssist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(591, 417)
        Me.Controls.Add(Me.ProvisionAssistControl)
        Me.Name = "DlgProvisionAssist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Assistent zur Festlegung von Mitarbeiterprovisionen"
        CType(Me.ProvisionAssistControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProvisionAssistControl.ResumeLayout(False)
        Me.PAProvisionBase.ResumeLayout(False)
        CType(Me.RadioProvisionSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PAProductSales.ResumeLayout(False)
        Me.PAProductSales.PerformLayout()
        CType(Me.provProductsEuroPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provProductsEuro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PATurnover.ResumeLayout(False)
        Me.PATurnover.PerformLayout()
        CType(Me.provSalery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provDLFactor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provDLFactorPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provDLFactorEuro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PATurnoverSteps.ResumeLayout(False)
        Me.PATurnoverSteps.PerformLayout()
        CType(Me.ProvDLStepsPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProvDLStepsPanel.ResumeLayout(False)
        Me.ProvDLStepsPanel.PerformLayout()
        CType(Me.provDLFactorEuroInc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provDLFactorPercentInc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provDLFactorCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PAProductSalesSteps.ResumeLayout(False)
        Me.PAProductSalesSteps.PerformLayout()
        CType(Me.provProductsStepsPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.provProductsStepsPanel.ResumeLayout(False)
        Me.provProductsStepsPanel.PerformLayout()
        CType(Me.provProductsEuroPercentInc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provProductsEuroInc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provProductsEuroCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProvisionAssistControl As DevExpress.XtraWizard.WizardControl
    Friend WithEvents PAStart As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents PAProvisionBase As DevExpress.XtraWizard.WizardPage
    Friend WithEvents PAFinish As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents RadioProvisionSource As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PAProductSales As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents provProductsEuroPercent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents provProductsEuro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PATurnover As DevExpress.XtraWizard.WizardPage
    Friend WithEvents provSalery As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents provDLFactor As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents provDLFactorPercent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents provDLFactorEuro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PATurnoverSteps As DevExpress.XtraWizard.WizardPage
    Friend WithEvents provDLFactorEuroInc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents provDLFactorCount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents provDLFactorPercentInc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PAProductSalesSteps As DevExpress.XtraWizard.WizardPage
    Friend WithEvents provProductsEuroCount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents provProductsEuroPercentInc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents provProductsEuroInc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents provProductsStepsPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ProvDLStepsPanel As DevExpress.XtraEditors.PanelControl
End Class
