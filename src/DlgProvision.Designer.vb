<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgProvision
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgProvision))
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.provFactorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.provAbsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.provSalery = New DevExpress.XtraEditors.TextEdit()
        Me.provPercentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.provKind = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProvisionsartluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.provModell = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProvisionsmodellluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.provFactor = New DevExpress.XtraEditors.SpinEdit()
        Me.provPercent = New DevExpress.XtraEditors.SpinEdit()
        Me.provAbs = New DevExpress.XtraEditors.TextEdit()
        Me.Provisionsmodell_luTableAdapter1 = New calrodex.sms_pro_systemDataSetTableAdapters.provisionsmodell_luTableAdapter()
        Me.Provisionsart_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.provisionsart_luTableAdapter()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.provSalery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provKind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvisionsartluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provModell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvisionsmodellluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.provFactor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provPercent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provAbs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdClose.Location = New System.Drawing.Point(422, 20)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(105, 64)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Abbruch"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdOK.Location = New System.Drawing.Point(308, 20)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(105, 64)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        '
        'provFactorLabel
        '
        Me.provFactorLabel.Location = New System.Drawing.Point(20, 90)
        Me.provFactorLabel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.provFactorLabel.Name = "provFactorLabel"
        Me.provFactorLabel.Size = New System.Drawing.Size(252, 19)
        Me.provFactorLabel.TabIndex = 33
        Me.provFactorLabel.Text = "Provisionsstufe ab (Faktor x Gehalt)"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.cmdOK)
        Me.PanelControl1.Controls.Add(Me.cmdClose)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 414)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(558, 106)
        Me.PanelControl1.TabIndex = 2
        '
        'provAbsLabel
        '
        Me.provAbsLabel.Location = New System.Drawing.Point(20, 129)
        Me.provAbsLabel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.provAbsLabel.Name = "provAbsLabel"
        Me.provAbsLabel.Size = New System.Drawing.Size(142, 19)
        Me.provAbsLabel.TabIndex = 33
        Me.provAbsLabel.Text = "Provisionsstufe ab €"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(20, 46)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(240, 19)
        Me.LabelControl3.TabIndex = 33
        Me.LabelControl3.Text = "Eingetragenes Brutto-Grundgehalt"
        '
        'provSalery
        '
        Me.provSalery.Location = New System.Drawing.Point(288, 42)
        Me.provSalery.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.provSalery.Name = "provSalery"
        Me.provSalery.Properties.Appearance.Options.UseTextOptions = True
        Me.provSalery.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.provSalery.Properties.DisplayFormat.FormatString = "c"
        Me.provSalery.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provSalery.Properties.EditFormat.FormatString = "c"
        Me.provSalery.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provSalery.Properties.NullText = "0,00"
        Me.provSalery.Properties.ReadOnly = True
        Me.provSalery.Size = New System.Drawing.Size(178, 26)
        Me.provSalery.TabIndex = 0
        '
        'provPercentLabel
        '
        Me.provPercentLabel.Location = New System.Drawing.Point(20, 168)
        Me.provPercentLabel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.provPercentLabel.Name = "provPercentLabel"
        Me.provPercentLabel.Size = New System.Drawing.Size(196, 19)
        Me.provPercentLabel.TabIndex = 33
        Me.provPercentLabel.Text = "Provisionzahlung in Prozent"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(20, 51)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(91, 19)
        Me.LabelControl5.TabIndex = 33
        Me.LabelControl5.Text = "Provisionsart"
        '
        'provKind
        '
        Me.provKind.Enabled = False
        Me.provKind.Location = New System.Drawing.Point(288, 46)
        Me.provKind.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.provKind.Name = "provKind"
        Me.provKind.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.provKind.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.provKind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.provKind.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.provKind.Properties.DataSource = Me.ProvisionsartluBindingSource
        Me.provKind.Properties.DisplayMember = "bezeichnung"
        Me.provKind.Properties.NullText = ""
        Me.provKind.Properties.ShowFooter = False
        Me.provKind.Properties.ShowHeader = False
        Me.provKind.Properties.ShowLines = False
        Me.provKind.Properties.ValueMember = "id"
        Me.provKind.Size = New System.Drawing.Size(178, 26)
        Me.provKind.TabIndex = 0
        '
        'ProvisionsartluBindingSource
        '
        Me.ProvisionsartluBindingSource.DataMember = "provisionsart_lu"
        Me.ProvisionsartluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'provModell
        '
        Me.provModell.Location = New System.Drawing.Point(20, 81)
        Me.provModell.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.provModell.Name = "provModell"
        Me.provModell.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.provModell.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.provModell.Properties.DataSource = Me.ProvisionsmodellluBindingSource
        Me.provModell.Properties.DisplayMember = "bezeichnung"
        Me.provModell.Properties.DropDownRows = 11
        Me.provModell.Properties.NullText = "[Provisionsmodell auswählen]"
        Me.provModell.Properties.ReadOnly = True
        Me.provModell.Properties.ValueMember = "id"
        Me.provModell.Size = New System.Drawing.Size(447, 26)
        Me.provModell.TabIndex = 1
        '
        'ProvisionsmodellluBindingSource
        '
        Me.ProvisionsmodellluBindingSource.DataMember = "provisionsmodell_lu"
        Me.ProvisionsmodellluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.provSalery)
        Me.GroupControl1.Controls.Add(Me.provModell)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Location = New System.Drawing.Point(30, 18)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(496, 135)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Basisdaten für Provisionsmodell"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.provFactor)
        Me.GroupControl2.Controls.Add(Me.provPercent)
        Me.GroupControl2.Controls.Add(Me.provAbs)
        Me.GroupControl2.Controls.Add(Me.provKind)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.provFactorLabel)
        Me.GroupControl2.Controls.Add(Me.provAbsLabel)
        Me.GroupControl2.Controls.Add(Me.provPercentLabel)
        Me.GroupControl2.Location = New System.Drawing.Point(30, 176)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(496, 206)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Einstellungen"
        '
        'provFactor
        '
        Me.provFactor.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.provFactor.Location = New System.Drawing.Point(288, 86)
        Me.provFactor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.provFactor.Name = "provFactor"
        Me.provFactor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.provFactor.Properties.DisplayFormat.FormatString = "#0.00"
        Me.provFactor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.provFactor.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.provFactor.Properties.MaxValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.provFactor.Size = New System.Drawing.Size(178, 26)
        Me.provFactor.TabIndex = 1
        '
        'provPercent
        '
        Me.provPercent.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.provPercent.Location = New System.Drawing.Point(288, 164)
        Me.provPercent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.provPercent.Name = "provPercent"
        Me.provPercent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.provPercent.Properties.DisplayFormat.FormatString = "#0.00""%"""
        Me.provPercent.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.provPercent.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.provPercent.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.provPercent.Size = New System.Drawing.Size(178, 26)
        Me.provPercent.TabIndex = 3
        '
        'provAbs
        '
        Me.provAbs.Location = New System.Drawing.Point(288, 124)
        Me.provAbs.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.provAbs.Name = "provAbs"
        Me.provAbs.Properties.Appearance.Options.UseTextOptions = True
        Me.provAbs.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.provAbs.Properties.DisplayFormat.FormatString = "c2"
        Me.provAbs.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.provAbs.Size = New System.Drawing.Size(178, 26)
        Me.provAbs.TabIndex = 2
        '
        'Provisionsmodell_luTableAdapter1
        '
        Me.Provisionsmodell_luTableAdapter1.ClearBeforeFill = True
        '
        'Provisionsart_luTableAdapter
        '
        Me.Provisionsart_luTableAdapter.ClearBeforeFill = True
        '
        'DlgProvision
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(558, 520)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgProvision"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Provision"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.provSalery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provKind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvisionsartluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provModell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvisionsmodellluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.provFactor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provPercent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provAbs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents provFactorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents provAbsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents provSalery As DevExpress.XtraEditors.TextEdit
    Friend WithEvents provPercentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents provKind As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents provModell As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Provisionsmodell_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.provisionsmodell_luTableAdapter
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents provAbs As DevExpress.XtraEditors.TextEdit
    Friend WithEvents provPercent As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents provFactor As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents ProvisionsmodellluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Provisionsmodell_luTableAdapter1 As calrodex.sms_pro_systemDataSetTableAdapters.provisionsmodell_luTableAdapter
    Friend WithEvents ProvisionsartluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Provisionsart_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.provisionsart_luTableAdapter
End Class
