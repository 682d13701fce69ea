<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgTreatmentEdit
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgTreatmentEdit))
    Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Me.Sms_pro_customerDataSet = New calrodex.sms_pro_customerDataSet()
    Me.dlgDescription = New DevExpress.XtraEditors.MemoEdit()
    Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
    Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
    Me.dlgDate = New DevExpress.XtraEditors.DateEdit()
    Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
    Me.BehandlungartikelBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.Behandlung_artikelTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.behandlung_artikelTableAdapter()
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
    Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
    Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
    Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
    Me.dlgAssist = New DevExpress.XtraEditors.LookUpEdit()
    Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
    Me.dlgDiscount = New DevExpress.XtraEditors.TextEdit()
    Me.dlgCredit = New DevExpress.XtraEditors.TextEdit()
    Me.dlgSum = New DevExpress.XtraEditors.TextEdit()
    Me.dlgDetails = New DevExpress.XtraGrid.GridControl()
    Me.dlgDetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
    Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
    Me.dlgBonusCredits = New DevExpress.XtraEditors.TextEdit()
    Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
    Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
    Me.dlgMA = New DevExpress.XtraEditors.LookUpEdit()
    CType(Me.Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dlgDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dlgDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dlgDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BehandlungartikelBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dlgAssist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dlgDiscount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dlgCredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dlgSum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dlgDetails, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dlgDetailView, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl1.SuspendLayout()
    CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupControl2.SuspendLayout()
    CType(Me.dlgBonusCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupControl1.SuspendLayout()
    CType(Me.dlgMA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Sms_pro_customerDataSet
    '
    Me.Sms_pro_customerDataSet.DataSetName = "sms_pro_customerDataSet"
    Me.Sms_pro_customerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'dlgDescription
    '
    Me.dlgDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.dlgDescription.Location = New System.Drawing.Point(122, 170)
    Me.dlgDescription.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.dlgDescription.Name = "dlgDescription"
    Me.dlgDescription.Properties.AcceptsTab = True
    Me.dlgDescription.Size = New System.Drawing.Size(712, 154)
    Me.dlgDescription.TabIndex = 3
    '
    'cmdClose
    '
    Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
    Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
    Me.cmdClose.Location = New System.Drawing.Point(729, 836)
    Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.cmdClose.Name = "cmdClose"
    Me.cmdClose.Size = New System.Drawing.Size(105, 64)
    Me.cmdClose.TabIndex = 2
    Me.cmdClose.Text = "Abbruch"
    '
    'cmdOK
    '
    Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
    Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
    Me.cmdOK.Location = New System.Drawing.Point(608, 836)
    Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(112, 64)
    Me.cmdOK.TabIndex = 1
    Me.cmdOK.Text = "Übernehmen"
    '
    'dlgDate
    '
    Me.dlgDate.EditValue = Nothing
    Me.dlgDate.Location = New System.Drawing.Point(122, 51)
    Me.dlgDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.dlgDate.Name = "dlgDate"
    ToolTipTitleItem7.Text = "59"
    ToolTipItem8.LeftIndent = 6
    ToolTipItem8.Text = "60"
    ToolTipTitleItem8.LeftIndent = 6
    ToolTipTitleItem8.Text = "61"
    SuperToolTip2.Items.Add(ToolTipTitleItem7)
    SuperToolTip2.Items.Add(ToolTipItem8)
    SuperToolTip2.Items.Add(ToolTipTitleItem8)
    Me.dlgDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip2, True)})
    Me.dlgDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.dlgDate.Size = New System.Drawing.Size(261, 26)
    Me.dlgDate.TabIndex = 0
    '
    'LabelControl4
    '
    Me.LabelControl4.Location = New System.Drawing.Point(26, 57)
    Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.LabelControl4.Name = "LabelControl4"
    Me.LabelControl4.Size = New System.Drawing.Size(47, 19)
    Me.LabelControl4.TabIndex = 37
    Me.LabelControl4.Text = "Datum"
    '
    'LabelControl2
    '
    Me.LabelControl2.Location = New System.Drawing.Point(27, 172)
    Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.LabelControl2.Name = "LabelControl2"
    Me.LabelControl2.Size = New System.Drawing.Size(48, 19)
    Me.LabelControl2.TabIndex = 35
    Me.LabelControl2.Text = "Bericht"
    '
    'BehandlungartikelBindingSource
    '
    Me.BehandlungartikelBindingSource.DataMember = "behandlung_artikel"
    Me.BehandlungartikelBindingSource.DataSource = Me.Sms_pro_customerDataSet
    '
    'Behandlung_artikelTableAdapter
    '
    Me.Behandlung_artikelTableAdapter.ClearBeforeFill = True
    '
    'LabelControl1
    '
    Me.LabelControl1.Location = New System.Drawing.Point(27, 96)
    Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(42, 19)
    Me.LabelControl1.TabIndex = 37
    Me.LabelControl1.Text = "Stylist"
    '
    'MitarbeiterBindingSource
    '
    Me.MitarbeiterBindingSource.DataMember = "mitarbeiter"
    Me.MitarbeiterBindingSource.DataSource = Me.Sms_pro_employeeDataSet
    '
    'Sms_pro_employeeDataSet
    '
    Me.Sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
    Me.Sms_pro_employeeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'LabelControl3
    '
    Me.LabelControl3.Location = New System.Drawing.Point(27, 135)
    Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.LabelControl3.Name = "LabelControl3"
    Me.LabelControl3.Size = New System.Drawing.Size(63, 19)
    Me.LabelControl3.TabIndex = 37
    Me.LabelControl3.Text = "Assistent"
    '
    'MitarbeiterTableAdapter
    '
    Me.MitarbeiterTableAdapter.ClearBeforeFill = True
    '
    'dlgAssist
    '
    Me.dlgAssist.Location = New System.Drawing.Point(122, 129)
    Me.dlgAssist.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.dlgAssist.Name = "dlgAssist"
    ToolTipTitleItem9.Text = "59"
    ToolTipItem9.LeftIndent = 6
    ToolTipItem9.Text = "60"
    ToolTipTitleItem10.LeftIndent = 6
    ToolTipTitleItem10.Text = "61"
    SuperToolTip3.Items.Add(ToolTipTitleItem9)
    SuperToolTip3.Items.Add(ToolTipItem9)
    SuperToolTip3.Items.Add(ToolTipTitleItem10)
    Me.dlgAssist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)), SerializableAppearanceObject2, "", Nothing, SuperToolTip3, True)})
    Me.dlgAssist.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
    Me.dlgAssist.Properties.DataSource = Me.MitarbeiterBindingSource
    Me.dlgAssist.Properties.DisplayMember = "kuerzel"
    Me.dlgAssist.Properties.ValueMember = "id"
    Me.dlgAssist.Size = New System.Drawing.Size(261, 26)
    Me.dlgAssist.TabIndex = 2
    '
    'LabelControl5
    '
    Me.LabelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.LabelControl5.Location = New System.Drawing.Point(24, 285)
    Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.LabelControl5.Name = "LabelControl5"
    Me.LabelControl5.Size = New System.Drawing.Size(54, 19)
    Me.LabelControl5.TabIndex = 37
    Me.LabelControl5.Text = "Summe"
    '
    'LabelControl6
    '
    Me.LabelControl6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.LabelControl6.Location = New System.Drawing.Point(24, 324)
    Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.LabelControl6.Name = "LabelControl6"
    Me.LabelControl6.Size = New System.Drawing.Size(45, 19)
    Me.LabelControl6.TabIndex = 37
    Me.LabelControl6.Text = "Rabatt"
    '
    'LabelControl7
    '
    Me.LabelControl7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.LabelControl7.Location = New System.Drawing.Point(24, 363)
    Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.LabelControl7.Name = "LabelControl7"
    Me.LabelControl7.Size = New System.Drawing.Size(41, 19)
    Me.LabelControl7.TabIndex = 37
    Me.LabelControl7.Text = "Kredit"
    '
    'dlgDiscount
    '
    Me.dlgDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.dlgDiscount.EditValue = "0,00 €"
    Me.dlgDiscount.Location = New System.Drawing.Point(141, 328)
    Me.dlgDiscount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.dlgDiscount.Name = "dlgDiscount"
    Me.dlgDiscount.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.dlgDiscount.Properties.Appearance.Options.UseTextOptions = True
    Me.dlgDiscount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.dlgDiscount.Properties.Mask.EditMask = "c2"
    Me.dlgDiscount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.dlgDiscount.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.dlgDiscount.Size = New System.Drawing.Size(130, 26)
    Me.dlgDiscount.TabIndex = 2
    Me.dlgDiscount.Tag = ""
    '
    'dlgCredit
    '
    Me.dlgCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.dlgCredit.EditValue = "0,00 €"
    Me.dlgCredit.Location = New System.Drawing.Point(141, 368)
    Me.dlgCredit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.dlgCredit.Name = "dlgCredit"
    Me.dlgCredit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.dlgCredit.Properties.Appearance.Options.UseTextOptions = True
    Me.dlgCredit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.dlgCredit.Properties.Mask.EditMask = "c2"
    Me.dlgCredit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.dlgCredit.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.dlgCredit.Size = New System.Drawing.Size(130, 26)
    Me.dlgCredit.TabIndex = 3
    Me.dlgCredit.Tag = ""
    '
    'dlgSum
    '
    Me.dlgSum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.dlgSum.EditValue = "0,00 €"
    Me.dlgSum.Location = New System.Drawing.Point(141, 290)
    Me.dlgSum.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.dlgSum.Name = "dlgSum"
    Me.dlgSum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.dlgSum.Properties.Appearance.Options.UseTextOptions = True
    Me.dlgSum.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.dlgSum.Properties.Mask.EditMask = "c2"
    Me.dlgSum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.dlgSum.Properties.Mask.UseMaskAsDisplayFormat = True
    Me.dlgSum.Size = New System.Drawing.Size(130, 26)
    Me.dlgSum.TabIndex = 1
    Me.dlgSum.Tag = ""
    '
    'dlgDetails
    '
    Me.dlgDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.dlgDetails.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.dlgDetails.EmbeddedNavigator.TextStringFormat = "{0} von {1}"
    Me.dlgDetails.Location = New System.Drawing.Point(141, 58)
    Me.dlgDetails.MainView = Me.dlgDetailView
    Me.dlgDetails.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.dlgDetails.Name = "dlgDetails"
    Me.dlgDetails.Size = New System.Drawing.Size(694, 222)
    Me.dlgDetails.TabIndex = 0
    Me.dlgDetails.UseEmbeddedNavigator = True
    Me.dlgDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dlgDetailView})
    '
    'dlgDetailView
    '
    Me.dlgDetailView.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
    Me.dlgDetailView.Appearance.EvenRow.Options.UseBackColor = True
    Me.dlgDetailView.Appearance.OddRow.BackColor = System.Drawing.Color.White
    Me.dlgDetailView.Appearance.OddRow.Options.UseBackColor = True
    Me.dlgDetailView.GridControl = Me.dlgDetails
    Me.dlgDetailView.Name = "dlgDetailView"
    Me.dlgDetailView.OptionsNavigation.AutoFocusNewRow = True
    Me.dlgDetailView.OptionsNavigation.EnterMoveNextColumn = True
    Me.dlgDetailView.OptionsView.AutoCalcPreviewLineCount = True
    Me.dlgDetailView.OptionsView.EnableAppearanceEvenRow = True
    Me.dlgDetailView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
    Me.dlgDetailView.OptionsView.ShowFooter = True
    Me.dlgDetailView.OptionsView.ShowGroupPanel = False
    '
    'PanelControl1
    '
    Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.PanelControl1.Controls.Add(Me.GroupControl2)
    Me.PanelControl1.Controls.Add(Me.GroupControl1)
    Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
    Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.PanelControl1.Name = "PanelControl1"
    Me.PanelControl1.Size = New System.Drawing.Size(867, 816)
    Me.PanelControl1.TabIndex = 0
    '
    'GroupControl2
    '
    Me.GroupControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupControl2.Controls.Add(Me.dlgBonusCredits)
    Me.GroupControl2.Controls.Add(Me.dlgDetails)
    Me.GroupControl2.Controls.Add(Me.LabelControl8)
    Me.GroupControl2.Controls.Add(Me.dlgSum)
    Me.GroupControl2.Controls.Add(Me.LabelControl5)
    Me.GroupControl2.Controls.Add(Me.dlgCredit)
    Me.GroupControl2.Controls.Add(Me.LabelControl6)
    Me.GroupControl2.Controls.Add(Me.LabelControl9)
    Me.GroupControl2.Controls.Add(Me.dlgDiscount)
    Me.GroupControl2.Controls.Add(Me.LabelControl7)
    Me.GroupControl2.Location = New System.Drawing.Point(0, 363)
    Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.GroupControl2.Name = "GroupControl2"
    Me.GroupControl2.Size = New System.Drawing.Size(862, 447)
    Me.GroupControl2.TabIndex = 2
    Me.GroupControl2.Text = "Umsatz"
    '
    'dlgBonusCredits
    '
    Me.dlgBonusCredits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.dlgBonusCredits.Location = New System.Drawing.Point(140, 406)
    Me.dlgBonusCredits.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.dlgBonusCredits.Name = "dlgBonusCredits"
    Me.dlgBonusCredits.Properties.Appearance.Options.UseTextOptions = True
    Me.dlgBonusCredits.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.dlgBonusCredits.Size = New System.Drawing.Size(132, 26)
    Me.dlgBonusCredits.TabIndex = 38
    '
    'LabelControl8
    '
    Me.LabelControl8.Location = New System.Drawing.Point(24, 58)
    Me.LabelControl8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.LabelControl8.Name = "LabelControl8"
    Me.LabelControl8.Size = New System.Drawing.Size(73, 19)
    Me.LabelControl8.TabIndex = 35
    Me.LabelControl8.Text = "Positionen"
    '
    'LabelControl9
    '
    Me.LabelControl9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.LabelControl9.Location = New System.Drawing.Point(22, 402)
    Me.LabelControl9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.LabelControl9.Name = "LabelControl9"
    Me.LabelControl9.Size = New System.Drawing.Size(89, 19)
    Me.LabelControl9.TabIndex = 37
    Me.LabelControl9.Text = "Treuepunkte"
    '
    'GroupControl1
    '
    Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupControl1.Controls.Add(Me.dlgMA)
    Me.GroupControl1.Controls.Add(Me.dlgAssist)
    Me.GroupControl1.Controls.Add(Me.dlgDate)
    Me.GroupControl1.Controls.Add(Me.LabelControl2)
    Me.GroupControl1.Controls.Add(Me.dlgDescription)
    Me.GroupControl1.Controls.Add(Me.LabelControl4)
    Me.GroupControl1.Controls.Add(Me.LabelControl3)
    Me.GroupControl1.Controls.Add(Me.LabelControl1)
    Me.GroupControl1.Location = New System.Drawing.Point(0, 8)
    Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.GroupControl1.Name = "GroupControl1"
    Me.GroupControl1.Size = New System.Drawing.Size(864, 346)
    Me.GroupControl1.TabIndex = 0
    Me.GroupControl1.Text = "Allgemein"
    '
    'dlgMA
    '
    Me.dlgMA.Location = New System.Drawing.Point(122, 90)
    Me.dlgMA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.dlgMA.Name = "dlgMA"
    ToolTipTitleItem11.Text = "59"
    ToolTipItem10.LeftIndent = 6
    ToolTipItem10.Text = "60"
    ToolTipTitleItem12.LeftIndent = 6
    ToolTipTitleItem12.Text = "61"
    SuperToolTip4.Items.Add(ToolTipTitleItem11)
    SuperToolTip4.Items.Add(ToolTipItem10)
    SuperToolTip4.Items.Add(ToolTipTitleItem12)
    Me.dlgMA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)), SerializableAppearanceObject3, "", Nothing, SuperToolTip4, True)})
    Me.dlgMA.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "Vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "Nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
    Me.dlgMA.Properties.DataSource = Me.MitarbeiterBindingSource
    Me.dlgMA.Properties.DisplayMember = "kuerzel"
    Me.dlgMA.Properties.NullText = "[bitte wählen]"
    Me.dlgMA.Properties.ShowFooter = False
    Me.dlgMA.Properties.ShowHeader = False
    Me.dlgMA.Properties.ValueMember = "id"
    Me.dlgMA.Size = New System.Drawing.Size(261, 26)
    Me.dlgMA.TabIndex = 38
    '
    'DlgTreatmentEdit
    '
    Me.AcceptButton = Me.cmdOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.AutoSize = True
    Me.CancelButton = Me.cmdClose
    Me.ClientSize = New System.Drawing.Size(866, 918)
    Me.Controls.Add(Me.PanelControl1)
    Me.Controls.Add(Me.cmdClose)
    Me.Controls.Add(Me.cmdOK)
    Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
    Me.Name = "DlgTreatmentEdit"
    Me.Text = "Besuchsbericht"
    CType(Me.Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dlgDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dlgDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dlgDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BehandlungartikelBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dlgAssist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dlgDiscount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dlgCredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dlgSum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dlgDetails, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dlgDetailView, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl1.ResumeLayout(False)
    CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupControl2.ResumeLayout(False)
    Me.GroupControl2.PerformLayout()
    CType(Me.dlgBonusCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupControl1.ResumeLayout(False)
    Me.GroupControl1.PerformLayout()
    CType(Me.dlgMA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Sms_pro_customerDataSet As calrodex.sms_pro_customerDataSet
  Friend WithEvents dlgDescription As DevExpress.XtraEditors.MemoEdit
  Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
  Friend WithEvents dlgDate As DevExpress.XtraEditors.DateEdit
  Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents BehandlungartikelBindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents Behandlung_artikelTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.behandlung_artikelTableAdapter
  Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
  Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
  Friend WithEvents dlgAssist As DevExpress.XtraEditors.LookUpEdit
  Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents dlgDiscount As DevExpress.XtraEditors.TextEdit
  Friend WithEvents dlgCredit As DevExpress.XtraEditors.TextEdit
  Friend WithEvents dlgSum As DevExpress.XtraEditors.TextEdit
  Private WithEvents dlgDetails As DevExpress.XtraGrid.GridControl
  Private WithEvents dlgDetailView As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
  Friend WithEvents dlgBonusCredits As DevExpress.XtraEditors.TextEdit
  Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents dlgMA As DevExpress.XtraEditors.LookUpEdit
End Class
