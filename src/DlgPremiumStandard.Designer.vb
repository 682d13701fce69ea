Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgPremiumStandard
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgPremiumStandard))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.VATvalue = New DevExpress.XtraEditors.LookUpEdit()
        Me.MwstsatzBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.VATLabel = New System.Windows.Forms.Label()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.edBonusCredits = New DevExpress.XtraEditors.TextEdit()
        Me.edXchangedCredits = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.edLabelCustomerName = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderText = New DevExpress.XtraEditors.LabelControl()
        Me.GrpStandardPremium = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControlStdPremium = New DevExpress.XtraEditors.PanelControl()
        Me.edStandardPremium = New DevExpress.XtraEditors.LookUpEdit()
        Me.PremiumsystemstandardtypluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.edPointsPerEuro = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        Me.Premiumsystemstandard_typ_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.premiumsystemstandard_typ_luTableAdapter()
        Me.Mwst_satzTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.VATvalue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBonusCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXchangedCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpStandardPremium, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStandardPremium.SuspendLayout()
        CType(Me.PanelControlStdPremium, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlStdPremium.SuspendLayout()
        CType(Me.edStandardPremium.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PremiumsystemstandardtypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPointsPerEuro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.VATvalue)
        Me.GroupControl1.Controls.Add(Me.VATLabel)
        Me.GroupControl1.Controls.Add(Me.SimpleButton1)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.edBonusCredits)
        Me.GroupControl1.Controls.Add(Me.edXchangedCredits)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.edLabelCustomerName)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 231)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(717, 218)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Kundendaten"
        '
        'VATvalue
        '
        Me.VATvalue.Location = New System.Drawing.Point(252, 171)
        Me.VATvalue.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.VATvalue.Name = "VATvalue"
        Me.VATvalue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VATvalue.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.VATvalue.Properties.DataSource = Me.MwstsatzBindingSource
        Me.VATvalue.Properties.DisplayMember = "bezeichnung"
        Me.VATvalue.Properties.DropDownRows = 3
        Me.VATvalue.Properties.NullText = ""
        Me.VATvalue.Properties.ShowFooter = False
        Me.VATvalue.Properties.ShowHeader = False
        Me.VATvalue.Properties.ValueMember = "id_intern"
        Me.VATvalue.Size = New System.Drawing.Size(116, 26)
        Me.VATvalue.TabIndex = 2
        '
        'MwstsatzBindingSource
        '
        Me.MwstsatzBindingSource.DataMember = "mwst_satz"
        Me.MwstsatzBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VATLabel
        '
        Me.VATLabel.AutoSize = True
        Me.VATLabel.BackColor = System.Drawing.Color.Transparent
        Me.VATLabel.Location = New System.Drawing.Point(38, 176)
        Me.VATLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.VATLabel.Name = "VATLabel"
        Me.VATLabel.Size = New System.Drawing.Size(54, 19)
        Me.VATLabel.TabIndex = 5
        Me.VATLabel.Text = "MWST"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(552, 128)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(52, 34)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = "alle"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(376, 136)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(152, 19)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Treuepunkte einlösen"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(39, 136)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(155, 19)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Ich möchte insgesamt"
        '
        'edBonusCredits
        '
        Me.edBonusCredits.Location = New System.Drawing.Point(252, 93)
        Me.edBonusCredits.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edBonusCredits.Name = "edBonusCredits"
        Me.edBonusCredits.Properties.Appearance.Options.UseTextOptions = True
        Me.edBonusCredits.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edBonusCredits.Properties.ReadOnly = True
        Me.edBonusCredits.Size = New System.Drawing.Size(116, 26)
        Me.edBonusCredits.TabIndex = 3
        '
        'edXchangedCredits
        '
        Me.edXchangedCredits.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.edXchangedCredits.Location = New System.Drawing.Point(252, 132)
        Me.edXchangedCredits.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edXchangedCredits.Name = "edXchangedCredits"
        Me.edXchangedCredits.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.edXchangedCredits.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edXchangedCredits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edXchangedCredits.Properties.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.edXchangedCredits.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.edXchangedCredits.Size = New System.Drawing.Size(116, 26)
        Me.edXchangedCredits.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(39, 98)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(129, 19)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Treuepunktekonto"
        '
        'edLabelCustomerName
        '
        Me.edLabelCustomerName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.edLabelCustomerName.Location = New System.Drawing.Point(39, 57)
        Me.edLabelCustomerName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edLabelCustomerName.Name = "edLabelCustomerName"
        Me.edLabelCustomerName.Size = New System.Drawing.Size(171, 21)
        Me.edLabelCustomerName.TabIndex = 0
        Me.edLabelCustomerName.Text = "Vorname Nachname"
        '
        'HeaderText
        '
        Me.HeaderText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderText.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.HeaderText.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HeaderText.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HeaderText.Location = New System.Drawing.Point(4, 0)
        Me.HeaderText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.HeaderText.Name = "HeaderText"
        Me.HeaderText.Size = New System.Drawing.Size(705, 90)
        Me.HeaderText.TabIndex = 2
        Me.HeaderText.Text = "Derzeit ist nur eine Standardprämie einlösbar, da es keine " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "passenden Prämienaktionen gibt."
        '
        'GrpStandardPremium
        '
        Me.GrpStandardPremium.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpStandardPremium.Controls.Add(Me.PanelControlStdPremium)
        Me.GrpStandardPremium.Location = New System.Drawing.Point(0, 99)
        Me.GrpStandardPremium.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpStandardPremium.Name = "GrpStandardPremium"
        Me.GrpStandardPremium.Size = New System.Drawing.Size(717, 123)
        Me.GrpStandardPremium.TabIndex = 1
        Me.GrpStandardPremium.Text = "Folgende Prämienart ist als Gutschrift verfügbar"
        '
        'PanelControlStdPremium
        '
        Me.PanelControlStdPremium.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlStdPremium.Appearance.Options.UseBackColor = True
        Me.PanelControlStdPremium.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlStdPremium.Controls.Add(Me.edStandardPremium)
        Me.PanelControlStdPremium.Controls.Add(Me.LabelControl49)
        Me.PanelControlStdPremium.Controls.Add(Me.LabelControl48)
        Me.PanelControlStdPremium.Controls.Add(Me.edPointsPerEuro)
        Me.PanelControlStdPremium.Controls.Add(Me.LabelControl51)
        Me.PanelControlStdPremium.Location = New System.Drawing.Point(16, 38)
        Me.PanelControlStdPremium.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControlStdPremium.Name = "PanelControlStdPremium"
        Me.PanelControlStdPremium.Size = New System.Drawing.Size(633, 76)
        Me.PanelControlStdPremium.TabIndex = 1
        '
        'edStandardPremium
        '
        Me.edStandardPremium.Location = New System.Drawing.Point(236, 4)
        Me.edStandardPremium.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edStandardPremium.Name = "edStandardPremium"
        Me.edStandardPremium.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.edStandardPremium.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edStandardPremium.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edStandardPremium.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.edStandardPremium.Properties.DataSource = Me.PremiumsystemstandardtypluBindingSource
        Me.edStandardPremium.Properties.DisplayMember = "bezeichnung"
        Me.edStandardPremium.Properties.ReadOnly = True
        Me.edStandardPremium.Properties.ShowFooter = False
        Me.edStandardPremium.Properties.ShowHeader = False
        Me.edStandardPremium.Properties.ValueMember = "id"
        Me.edStandardPremium.Size = New System.Drawing.Size(372, 26)
        ToolTipTitleItem1.Text = "49"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "50"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.edStandardPremium.SuperTip = SuperToolTip1
        Me.edStandardPremium.TabIndex = 0
        '
        'PremiumsystemstandardtypluBindingSource
        '
        Me.PremiumsystemstandardtypluBindingSource.DataMember = "premiumsystemstandard_typ_lu"
        Me.PremiumsystemstandardtypluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'LabelControl49
        '
        Me.LabelControl49.Location = New System.Drawing.Point(336, 48)
        Me.LabelControl49.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(101, 19)
        Me.LabelControl49.TabIndex = 1
        Me.LabelControl49.Text = "Treuepunkt(e)"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl48.Location = New System.Drawing.Point(4, 6)
        Me.LabelControl48.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(201, 27)
        Me.LabelControl48.TabIndex = 3
        Me.LabelControl48.Text = "Einlösbar für"
        '
        'edPointsPerEuro
        '
        Me.edPointsPerEuro.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.edPointsPerEuro.Location = New System.Drawing.Point(236, 44)
        Me.edPointsPerEuro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edPointsPerEuro.Name = "edPointsPerEuro"
        Me.edPointsPerEuro.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.edPointsPerEuro.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edPointsPerEuro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPointsPerEuro.Properties.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.edPointsPerEuro.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.edPointsPerEuro.Properties.ReadOnly = True
        Me.edPointsPerEuro.Size = New System.Drawing.Size(92, 26)
        Me.edPointsPerEuro.TabIndex = 1
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl51.Location = New System.Drawing.Point(26, 45)
        Me.LabelControl51.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(180, 27)
        Me.LabelControl51.TabIndex = 3
        Me.LabelControl51.Text = "1,-€ Gutschrift für je"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdClose.Location = New System.Drawing.Point(588, 484)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(105, 64)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "Schließen"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdOK.Location = New System.Drawing.Point(466, 484)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(112, 64)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "Übernehmen"
        '
        'Premiumsystemstandard_typ_luTableAdapter
        '
        Me.Premiumsystemstandard_typ_luTableAdapter.ClearBeforeFill = True
        '
        'Mwst_satzTableAdapter
        '
        Me.Mwst_satzTableAdapter.ClearBeforeFill = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GrpStandardPremium)
        Me.PanelControl1.Controls.Add(Me.HeaderText)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(717, 468)
        Me.PanelControl1.TabIndex = 5
        '
        'DlgPremiumStandard
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(711, 567)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgPremiumStandard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Standard Prämie einlösen"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.VATvalue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBonusCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXchangedCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpStandardPremium, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStandardPremium.ResumeLayout(False)
        CType(Me.PanelControlStdPremium, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlStdPremium.ResumeLayout(False)
        Me.PanelControlStdPremium.PerformLayout()
        CType(Me.edStandardPremium.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PremiumsystemstandardtypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPointsPerEuro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edBonusCredits As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edLabelCustomerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrpStandardPremium As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControlStdPremium As DevExpress.XtraEditors.PanelControl
    Friend WithEvents edStandardPremium As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edPointsPerEuro As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents edXchangedCredits As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents PremiumsystemstandardtypluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Premiumsystemstandard_typ_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.premiumsystemstandard_typ_luTableAdapter
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VATvalue As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents VATLabel As System.Windows.Forms.Label
    Friend WithEvents MwstsatzBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Mwst_satzTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
