<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCopyService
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCopyService))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PriceListToNameCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.edPricelist = New DevExpress.XtraEditors.LookUpEdit()
        Me.PreislisteluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_serviceDataSet = New calrodex.sms_pro_serviceDataSet()
        Me.edVariant = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.edName = New DevExpress.XtraEditors.TextEdit()
        Me.edPrice = New DevExpress.XtraEditors.SpinEdit()
        Me.Preisliste_luTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.preisliste_luTableAdapter()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PriceListToNameCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPricelist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreislisteluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edVariant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(645, 351)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbruch"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OK_Button.Location = New System.Drawing.Point(531, 351)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(105, 68)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.PriceListToNameCheck)
        Me.PanelControl1.Controls.Add(Me.edPricelist)
        Me.PanelControl1.Controls.Add(Me.edVariant)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.edName)
        Me.PanelControl1.Controls.Add(Me.edPrice)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(768, 336)
        Me.PanelControl1.TabIndex = 0
        '
        'PriceListToNameCheck
        '
        Me.PriceListToNameCheck.Location = New System.Drawing.Point(492, 240)
        Me.PriceListToNameCheck.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PriceListToNameCheck.Name = "PriceListToNameCheck"
        Me.PriceListToNameCheck.Properties.Caption = "In Beschreibung übernehmen"
        Me.PriceListToNameCheck.Size = New System.Drawing.Size(243, 24)
        Me.PriceListToNameCheck.TabIndex = 15
        Me.PriceListToNameCheck.Tag = "102"
        '
        'edPricelist
        '
        Me.edPricelist.Location = New System.Drawing.Point(225, 238)
        Me.edPricelist.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edPricelist.Name = "edPricelist"
        Me.edPricelist.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.edPricelist.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edPricelist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edPricelist.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "Bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.edPricelist.Properties.DataSource = Me.PreislisteluBindingSource
        Me.edPricelist.Properties.DisplayMember = "bezeichnung"
        Me.edPricelist.Properties.DropDownRows = 8
        Me.edPricelist.Properties.NullText = ""
        Me.edPricelist.Properties.PopupSizeable = False
        Me.edPricelist.Properties.PopupWidth = 250
        Me.edPricelist.Properties.ShowFooter = False
        Me.edPricelist.Properties.ShowHeader = False
        Me.edPricelist.Properties.ValueMember = "id"
        Me.edPricelist.Size = New System.Drawing.Size(258, 26)
        ToolTipTitleItem1.Text = "69"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "70"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.edPricelist.SuperTip = SuperToolTip1
        Me.edPricelist.TabIndex = 14
        '
        'PreislisteluBindingSource
        '
        Me.PreislisteluBindingSource.DataMember = "preisliste_lu"
        Me.PreislisteluBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'Sms_pro_serviceDataSet
        '
        Me.Sms_pro_serviceDataSet.DataSetName = "sms_pro_serviceDataSet"
        Me.Sms_pro_serviceDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'edVariant
        '
        Me.edVariant.EditValue = 0
        Me.edVariant.Location = New System.Drawing.Point(225, 9)
        Me.edVariant.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edVariant.Name = "edVariant"
        Me.edVariant.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edVariant.Properties.Appearance.Options.UseBackColor = True
        Me.edVariant.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.edVariant.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "keine Variante"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "&kurz"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "&mittel"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "&lang")})
        Me.edVariant.Size = New System.Drawing.Size(148, 142)
        Me.edVariant.TabIndex = 0
        Me.edVariant.Tag = "101"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(32, 240)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(172, 26)
        Me.LabelControl2.TabIndex = 13
        Me.LabelControl2.Tag = "6"
        Me.LabelControl2.Text = "Preisliste"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(32, 201)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(172, 26)
        Me.LabelControl9.TabIndex = 13
        Me.LabelControl9.Tag = "7"
        Me.LabelControl9.Text = "Preis"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(32, 18)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(172, 26)
        Me.LabelControl1.TabIndex = 13
        Me.LabelControl1.Tag = "100"
        Me.LabelControl1.Text = "Variante erzeugen"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(32, 162)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(172, 26)
        Me.LabelControl4.TabIndex = 13
        Me.LabelControl4.Tag = "5"
        Me.LabelControl4.Text = "Beschreibung"
        '
        'edName
        '
        Me.edName.Location = New System.Drawing.Point(225, 160)
        Me.edName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edName.Name = "edName"
        Me.edName.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.edName.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edName.Properties.MaxLength = 100
        Me.edName.Size = New System.Drawing.Size(489, 26)
        Me.edName.TabIndex = 1
        '
        'edPrice
        '
        Me.edPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edPrice.Location = New System.Drawing.Point(225, 200)
        Me.edPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edPrice.Name = "edPrice"
        Me.edPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.edPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
        Me.edPrice.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Bisque
        Me.edPrice.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPrice.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.edPrice.Properties.Mask.EditMask = "c"
        Me.edPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edPrice.Size = New System.Drawing.Size(148, 26)
        Me.edPrice.TabIndex = 2
        Me.edPrice.TabStop = False
        '
        'Preisliste_luTableAdapter
        '
        Me.Preisliste_luTableAdapter.ClearBeforeFill = True
        '
        'DlgCopyService
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(768, 436)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgCopyService"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Tag = "90"
        Me.Text = "Kopiere Dienstleistung"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PriceListToNameCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPricelist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreislisteluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edVariant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edVariant As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents edPrice As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edPricelist As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_serviceDataSet As calrodex.sms_pro_serviceDataSet
    Friend WithEvents PreislisteluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Preisliste_luTableAdapter As calrodex.sms_pro_serviceDataSetTableAdapters.preisliste_luTableAdapter
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceListToNameCheck As DevExpress.XtraEditors.CheckEdit
End Class
