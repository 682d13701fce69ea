<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgBonusSystemAssistent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgBonusSystemAssistent))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.edCompanyUID = New DevExpress.XtraEditors.LookUpEdit()
        Me.CompanyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_pabDataSet = New calrodex.sms_pro_pabDataSet()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.edWhatToDo = New DevExpress.XtraEditors.RadioGroup()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.GroupStandardBonus = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.dbStandardBonus = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.edIndividualBonus = New DevExpress.XtraEditors.RadioGroup()
        Me.WizardPage3 = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.dbBAValidTo = New DevExpress.XtraEditors.DateEdit()
        Me.dbBAValidFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.dbBADescription = New DevExpress.XtraEditors.TextEdit()
        Me.dbBAName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.WizardPage4 = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.WizardPage5 = New DevExpress.XtraWizard.WizardPage()
        Me.CompanyTableAdapter = New calrodex.sms_pro_pabDataSetTableAdapters.companyTableAdapter()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.edCompanyUID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_pabDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edWhatToDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage2.SuspendLayout()
        CType(Me.GroupStandardBonus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupStandardBonus.SuspendLayout()
        CType(Me.dbStandardBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIndividualBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage3.SuspendLayout()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        CType(Me.dbBAValidTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBAValidTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBAValidFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBAValidFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl11.SuspendLayout()
        CType(Me.dbBADescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbBAName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.AllowPagePadding = False
        Me.WizardControl1.CancelText = "Abbruch"
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Controls.Add(Me.WizardPage3)
        Me.WizardControl1.Controls.Add(Me.WizardPage4)
        Me.WizardControl1.Controls.Add(Me.WizardPage5)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = "&Fertigstellen"
        Me.WizardControl1.HeaderImage = CType(resources.GetObject("WizardControl1.HeaderImage"), System.Drawing.Image)
        Me.WizardControl1.HelpText = "&Hilfe"
        Me.WizardControl1.Image = CType(resources.GetObject("WizardControl1.Image"), System.Drawing.Image)
        Me.WizardControl1.ImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextText = "&Weiter >"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage1, Me.WizardPage2, Me.WizardPage3, Me.WizardPage4, Me.WizardPage5, Me.CompletionWizardPage1})
        Me.WizardControl1.PreviousText = "< &Zurück"
        Me.WizardControl1.Size = New System.Drawing.Size(1044, 788)
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.IntroductionText = "Dieser Assistent hilft Ihnen " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. Bonussystem I" & _
    "hres Salons einzurichten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Treuepunktaktionen fes" & _
    "tzulegen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Pr" & Global.Microsoft.VisualBasic.ChrW(228) & "mien zum Einl" & Global.Microsoft.VisualBasic.ChrW(246) & "sen von Treuepunkten festzulegen"
        Me.WelcomeWizardPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.ProceedText = "Um fortzufahren, klicken Sie auf ""Weiter >"""
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(859, 638)
        Me.WelcomeWizardPage1.Text = "Willkommen beim Bonussystem-Assistenten"
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.edCompanyUID)
        Me.WizardPage1.Controls.Add(Me.LabelControl1)
        Me.WizardPage1.Controls.Add(Me.edWhatToDo)
        Me.WizardPage1.DescriptionText = "Bitte geben Sie, was Sie tun m" & Global.Microsoft.VisualBasic.ChrW(246) & "chten"
        Me.WizardPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(1044, 653)
        Me.WizardPage1.Text = "Start"
        '
        'edCompanyUID
        '
        Me.edCompanyUID.Location = New System.Drawing.Point(417, 218)
        Me.edCompanyUID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edCompanyUID.Name = "edCompanyUID"
        Me.edCompanyUID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edCompanyUID.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("plz", "plz", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ort", "ort", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("strasse", 100, "strasse"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UID", "UID", 28, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.edCompanyUID.Properties.DataSource = Me.CompanyBindingSource
        Me.edCompanyUID.Properties.DisplayMember = "bezeichnung"
        Me.edCompanyUID.Properties.ShowFooter = False
        Me.edCompanyUID.Properties.ShowHeader = False
        Me.edCompanyUID.Properties.ValueMember = "UID"
        Me.edCompanyUID.Size = New System.Drawing.Size(432, 26)
        Me.edCompanyUID.TabIndex = 4
        '
        'CompanyBindingSource
        '
        Me.CompanyBindingSource.DataMember = "company"
        Me.CompanyBindingSource.DataSource = Me.Sms_pro_pabDataSet
        '
        'Sms_pro_pabDataSet
        '
        Me.Sms_pro_pabDataSet.DataSetName = "sms_pro_pabDataSet"
        Me.Sms_pro_pabDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(75, 222)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(278, 19)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "F" & Global.Microsoft.VisualBasic.ChrW(252) & "r welche Filiale m" & Global.Microsoft.VisualBasic.ChrW(246) & "chten Sie das tun?"
        '
        'edWhatToDo
        '
        Me.edWhatToDo.Location = New System.Drawing.Point(68, 45)
        Me.edWhatToDo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edWhatToDo.Name = "edWhatToDo"
        Me.edWhatToDo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edWhatToDo.Properties.Appearance.Options.UseBackColor = True
        Me.edWhatToDo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.edWhatToDo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Ich m" & Global.Microsoft.VisualBasic.ChrW(246) & "chte festlegen, wof" & Global.Microsoft.VisualBasic.ChrW(252) & "r meine Kunden Treuepunkte erh" & Global.Microsoft.VisualBasic.ChrW(228) & "lten sollen"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Ich m" & Global.Microsoft.VisualBasic.ChrW(246) & "chte Pr" & Global.Microsoft.VisualBasic.ChrW(228) & "mien f" & Global.Microsoft.VisualBasic.ChrW(252) & "r das Einl" & Global.Microsoft.VisualBasic.ChrW(246) & "sen von Treuepunkten festlegen"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "beides")})
        Me.edWhatToDo.Size = New System.Drawing.Size(782, 124)
        Me.edWhatToDo.TabIndex = 2
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(859, 638)
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.GroupStandardBonus)
        Me.WizardPage2.Controls.Add(Me.LabelControl4)
        Me.WizardPage2.Controls.Add(Me.edIndividualBonus)
        Me.WizardPage2.DescriptionText = "Wir legen nun die Treuepunkte fest"
        Me.WizardPage2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(1044, 653)
        Me.WizardPage2.Text = "Treuepunkte"
        '
        'GroupStandardBonus
        '
        Me.GroupStandardBonus.Controls.Add(Me.LabelControl6)
        Me.GroupStandardBonus.Controls.Add(Me.dbStandardBonus)
        Me.GroupStandardBonus.Controls.Add(Me.LabelControl5)
        Me.GroupStandardBonus.Location = New System.Drawing.Point(70, 272)
        Me.GroupStandardBonus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupStandardBonus.Name = "GroupStandardBonus"
        Me.GroupStandardBonus.Size = New System.Drawing.Size(586, 122)
        Me.GroupStandardBonus.TabIndex = 5
        Me.GroupStandardBonus.Text = "Standardbonus"
        Me.GroupStandardBonus.Visible = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(490, 62)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(52, 19)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "Umsatz"
        '
        'dbStandardBonus
        '
        Me.dbStandardBonus.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbStandardBonus.Location = New System.Drawing.Point(344, 57)
        Me.dbStandardBonus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbStandardBonus.Name = "dbStandardBonus"
        Me.dbStandardBonus.Properties.AppearanceFocused.BackColor = System.Drawing.Color.PeachPuff
        Me.dbStandardBonus.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbStandardBonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbStandardBonus.Properties.Mask.EditMask = "c2"
        Me.dbStandardBonus.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dbStandardBonus.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.dbStandardBonus.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dbStandardBonus.Size = New System.Drawing.Size(132, 26)
        Me.dbStandardBonus.TabIndex = 0
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(20, 62)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(315, 20)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Der Kunde erh" & Global.Microsoft.VisualBasic.ChrW(228) & "lt 1 Treuepunkt je "
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(70, 50)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(322, 19)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Ich m" & Global.Microsoft.VisualBasic.ChrW(246) & "chte meine Treuepunkte vergeben f" & Global.Microsoft.VisualBasic.ChrW(252) & "r:"
        '
        'edIndividualBonus
        '
        Me.edIndividualBonus.Location = New System.Drawing.Point(70, 98)
        Me.edIndividualBonus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edIndividualBonus.Name = "edIndividualBonus"
        Me.edIndividualBonus.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edIndividualBonus.Properties.Appearance.Options.UseBackColor = True
        Me.edIndividualBonus.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.edIndividualBonus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Gesamtbetrag auf Kassenbon, ohne Ausnahmen und ohne spezielle Aktionen"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Bestimmte Produkte und Dienstleistungen")})
        Me.edIndividualBonus.Size = New System.Drawing.Size(772, 82)
        Me.edIndividualBonus.TabIndex = 2
        '
        'WizardPage3
        '
        Me.WizardPage3.Controls.Add(Me.LabelControl7)
        Me.WizardPage3.Controls.Add(Me.LabelControl3)
        Me.WizardPage3.Controls.Add(Me.GroupControl12)
        Me.WizardPage3.Controls.Add(Me.GroupControl11)
        Me.WizardPage3.Controls.Add(Me.LabelControl2)
        Me.WizardPage3.DescriptionText = "Benennung der Treuepunkte-Aktion und Festlegung der G" & Global.Microsoft.VisualBasic.ChrW(252) & "ltigkeitsdauer"
        Me.WizardPage3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage3.Name = "WizardPage3"
        Me.WizardPage3.Size = New System.Drawing.Size(1044, 653)
        Me.WizardPage3.Text = "Treuepunkte"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(72, 98)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(398, 19)
        Me.LabelControl7.TabIndex = 7
        Me.LabelControl7.Text = "Ich m" & Global.Microsoft.VisualBasic.ChrW(246) & "chte, dass die Treuepunkte-Aktion wie folgt hei" & Global.Microsoft.VisualBasic.ChrW(223) & "t"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(70, 320)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(560, 38)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Text = "Die G" & Global.Microsoft.VisualBasic.ChrW(252) & "ltigkeitsdauer lege ich nun wie folgt fest (wenn ich ""g" & Global.Microsoft.VisualBasic.ChrW(252) & "ltig bis"" leer lasse," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dann hei" & Global.Microsoft.VisualBasic.ChrW(223) & "t das, dass die Aktion solange gelten soll, bis ich sie l" & Global.Microsoft.VisualBasic.ChrW(246) & "sche)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupControl12
        '
        Me.GroupControl12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl12.Controls.Add(Me.dbBAValidTo)
        Me.GroupControl12.Controls.Add(Me.dbBAValidFrom)
        Me.GroupControl12.Controls.Add(Me.LabelControl36)
        Me.GroupControl12.Controls.Add(Me.LabelControl37)
        Me.GroupControl12.Location = New System.Drawing.Point(66, 380)
        Me.GroupControl12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(912, 130)
        Me.GroupControl12.TabIndex = 6
        Me.GroupControl12.Text = "G" & Global.Microsoft.VisualBasic.ChrW(252) & "ltigkeit"
        '
        'dbBAValidTo
        '
        Me.dbBAValidTo.EditValue = Nothing
        Me.dbBAValidTo.Location = New System.Drawing.Point(240, 84)
        Me.dbBAValidTo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbBAValidTo.Name = "dbBAValidTo"
        Me.dbBAValidTo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.PeachPuff
        Me.dbBAValidTo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBAValidTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dbBAValidTo.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbBAValidTo.Size = New System.Drawing.Size(222, 26)
        Me.dbBAValidTo.TabIndex = 1
        '
        'dbBAValidFrom
        '
        Me.dbBAValidFrom.EditValue = Nothing
        Me.dbBAValidFrom.Location = New System.Drawing.Point(240, 45)
        Me.dbBAValidFrom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbBAValidFrom.Name = "dbBAValidFrom"
        Me.dbBAValidFrom.Properties.AppearanceFocused.BackColor = System.Drawing.Color.PeachPuff
        Me.dbBAValidFrom.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBAValidFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dbBAValidFrom.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dbBAValidFrom.Size = New System.Drawing.Size(222, 26)
        Me.dbBAValidFrom.TabIndex = 0
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(38, 88)
        Me.LabelControl36.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(65, 19)
        Me.LabelControl36.TabIndex = 0
        Me.LabelControl36.Text = "g" & Global.Microsoft.VisualBasic.ChrW(252) & "ltig bis"
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(38, 50)
        Me.LabelControl37.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(122, 19)
        Me.LabelControl37.TabIndex = 0
        Me.LabelControl37.Text = "Aktion g" & Global.Microsoft.VisualBasic.ChrW(252) & "ltig von"
        '
        'GroupControl11
        '
        Me.GroupControl11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl11.Controls.Add(Me.dbBADescription)
        Me.GroupControl11.Controls.Add(Me.dbBAName)
        Me.GroupControl11.Controls.Add(Me.LabelControl34)
        Me.GroupControl11.Controls.Add(Me.LabelControl35)
        Me.GroupControl11.Location = New System.Drawing.Point(66, 140)
        Me.GroupControl11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(408, 134)
        Me.GroupControl11.TabIndex = 5
        Me.GroupControl11.Text = "Allgemein"
        '
        'dbBADescription
        '
        Me.dbBADescription.Location = New System.Drawing.Point(240, 82)
        Me.dbBADescription.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbBADescription.Name = "dbBADescription"
        Me.dbBADescription.Properties.AppearanceFocused.BackColor = System.Drawing.Color.PeachPuff
        Me.dbBADescription.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBADescription.Size = New System.Drawing.Size(648, 26)
        Me.dbBADescription.TabIndex = 1
        '
        'dbBAName
        '
        Me.dbBAName.Location = New System.Drawing.Point(240, 44)
        Me.dbBAName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dbBAName.Name = "dbBAName"
        Me.dbBAName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.PeachPuff
        Me.dbBAName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dbBAName.Size = New System.Drawing.Size(326, 26)
        Me.dbBAName.TabIndex = 0
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(39, 87)
        Me.LabelControl34.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(192, 19)
        Me.LabelControl34.TabIndex = 0
        Me.LabelControl34.Text = "Beschreibung / Kommentar"
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(39, 48)
        Me.LabelControl35.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(41, 19)
        Me.LabelControl35.TabIndex = 0
        Me.LabelControl35.Text = "Name"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(72, 26)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(649, 38)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Zuerst m" & Global.Microsoft.VisualBasic.ChrW(252) & "ssen wir eine sogenannte Treupunkte-Aktion definieren. Eine Treuepunkte-Aktion " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hat einen Namen und eine G" & Global.Microsoft.VisualBasic.ChrW(252) & "ltigkeitsdaue" & _
    "r."
        '
        'WizardPage4
        '
        Me.WizardPage4.Controls.Add(Me.LabelControl8)
        Me.WizardPage4.DescriptionText = "Festlegung der individuellen Artikel, f" & Global.Microsoft.VisualBasic.ChrW(252) & "r die der Kunde Treuepunkte erhalten soll"
        Me.WizardPage4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage4.Name = "WizardPage4"
        Me.WizardPage4.Size = New System.Drawing.Size(1044, 653)
        Me.WizardPage4.Text = "Treuepunkte"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(76, 72)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(874, 190)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = resources.GetString("LabelControl8.Text")
        '
        'WizardPage5
        '
        Me.WizardPage5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WizardPage5.Name = "WizardPage5"
        Me.WizardPage5.Size = New System.Drawing.Size(1044, 653)
        '
        'CompanyTableAdapter
        '
        Me.CompanyTableAdapter.ClearBeforeFill = True
        '
        'DlgBonusSystemAssistent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1044, 788)
        Me.Controls.Add(Me.WizardControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgBonusSystemAssistent"
        Me.Text = "Assitent f" & Global.Microsoft.VisualBasic.ChrW(252) & "r Bonussystem"
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        Me.WizardPage1.PerformLayout()
        CType(Me.edCompanyUID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_pabDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edWhatToDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage2.ResumeLayout(False)
        Me.WizardPage2.PerformLayout()
        CType(Me.GroupStandardBonus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupStandardBonus.ResumeLayout(False)
        Me.GroupStandardBonus.PerformLayout()
        CType(Me.dbStandardBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edIndividualBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage3.ResumeLayout(False)
        Me.WizardPage3.PerformLayout()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        Me.GroupControl12.PerformLayout()
        CType(Me.dbBAValidTo.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBAValidTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBAValidFrom.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBAValidFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl11.ResumeLayout(False)
        Me.GroupControl11.PerformLayout()
        CType(Me.dbBADescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbBAName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage4.ResumeLayout(False)
        Me.WizardPage4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents edCompanyUID As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edWhatToDo As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Sms_pro_pabDataSet As calrodex.sms_pro_pabDataSet
    Friend WithEvents CompanyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CompanyTableAdapter As calrodex.sms_pro_pabDataSetTableAdapters.companyTableAdapter
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edIndividualBonus As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents WizardPage3 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GroupStandardBonus As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbStandardBonus As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl12 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dbBAValidTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dbBAValidFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl11 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dbBADescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dbBAName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WizardPage4 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WizardPage5 As DevExpress.XtraWizard.WizardPage
End Class
