<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFormularColor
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
        Me.components = New System.ComponentModel.Container
        Dim TypLabel As System.Windows.Forms.Label
        Dim TechnikLabel As System.Windows.Forms.Label
        Dim WunschfarbeLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFormularColor))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl
        Me.dlgRemark = New DevExpress.XtraEditors.MemoEdit
        Me.dlgColorRequested = New DevExpress.XtraEditors.TextEdit
        Me.dlgPrice = New DevExpress.XtraEditors.TextEdit
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.dlgPreTreatment = New DevExpress.XtraEditors.TextEdit
        Me.dlgTime = New DevExpress.XtraEditors.SpinEdit
        Me.dlgAfterTreatment = New DevExpress.XtraEditors.TextEdit
        Me.dlgHeat = New DevExpress.XtraEditors.CheckEdit
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.colorUsageGrid = New DevExpress.XtraGrid.GridControl
        Me.ContextMenuColors = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.manufacturerPalette = New System.Windows.Forms.ToolStripMenuItem
        Me.stripPalette = New System.Windows.Forms.ToolStripMenuItem
        Me.FarbeHinzufügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FarbeEntfernenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.RezeptursammlungBearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.colorUsageGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.cmdManufacturerColors = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.cmdRemoveColor = New DevExpress.XtraEditors.SimpleButton
        Me.cmdGetColorTone = New DevExpress.XtraEditors.SimpleButton
        Me.cmdNewColor = New DevExpress.XtraEditors.SimpleButton
        Me.ContextMenuOnlyColors = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.dlgStartColorVolume = New DevExpress.XtraEditors.SpinEdit
        Me.dlgDate = New DevExpress.XtraEditors.DateEdit
        Me.dlgType = New DevExpress.XtraEditors.LookUpEdit
        Me.FarbtypluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_customerDataSet = New calrodex.sms_pro_customerDataSet
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.dlgMA = New DevExpress.XtraEditors.LookUpEdit
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet
        Me.dlgTechnique = New DevExpress.XtraEditors.LookUpEdit
        Me.FarbtechnikluBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton
        Me.Farbtechnik_luTableAdapter1 = New calrodex.sms_pro_customerDataSetTableAdapters.farbtechnik_luTableAdapter
        Me.Farbtyp_luTableAdapter = New calrodex.sms_pro_customerDataSetTableAdapters.farbtyp_luTableAdapter
        Me.ContextMenuManufacturersColors = New System.Windows.Forms.ContextMenuStrip(Me.components)
        TypLabel = New System.Windows.Forms.Label
        TechnikLabel = New System.Windows.Forms.Label
        WunschfarbeLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.dlgRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgColorRequested.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.dlgPreTreatment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgAfterTreatment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgHeat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.colorUsageGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuColors.SuspendLayout()
        CType(Me.colorUsageGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.dlgStartColorVolume.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FarbtypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgMA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgTechnique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FarbtechnikluBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TypLabel
        '
        TypLabel.AutoSize = True
        TypLabel.BackColor = System.Drawing.Color.Transparent
        TypLabel.Location = New System.Drawing.Point(410, 51)
        TypLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        TypLabel.Name = "TypLabel"
        TypLabel.Size = New System.Drawing.Size(108, 19)
        TypLabel.TabIndex = 45
        TypLabel.Text = "Colorationsart"
        '
        'TechnikLabel
        '
        TechnikLabel.AutoSize = True
        TechnikLabel.BackColor = System.Drawing.Color.Transparent
        TechnikLabel.Location = New System.Drawing.Point(410, 84)
        TechnikLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        TechnikLabel.Name = "TechnikLabel"
        TechnikLabel.Size = New System.Drawing.Size(64, 19)
        TechnikLabel.TabIndex = 46
        TechnikLabel.Text = "Technik"
        '
        'WunschfarbeLabel
        '
        WunschfarbeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        WunschfarbeLabel.AutoSize = True
        WunschfarbeLabel.Location = New System.Drawing.Point(558, 69)
        WunschfarbeLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        WunschfarbeLabel.Name = "WunschfarbeLabel"
        WunschfarbeLabel.Size = New System.Drawing.Size(100, 19)
        WunschfarbeLabel.TabIndex = 44
        WunschfarbeLabel.Text = "Wunschfarbe"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(21, 69)
        Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(91, 19)
        Label1.TabIndex = 45
        Label1.Text = "Kommentar"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(21, 52)
        Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(117, 19)
        Label2.TabIndex = 0
        Label2.Text = "Vorbehandlung"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(21, 86)
        Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(127, 19)
        Label3.TabIndex = 2
        Label3.Text = "Nachbehandlung"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(534, 51)
        Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(85, 19)
        Label4.TabIndex = 4
        Label4.Text = "Einwirkzeit"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(558, 82)
        Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(59, 19)
        Label5.TabIndex = 6
        Label5.Text = "Wärme"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(732, 51)
        Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(36, 19)
        Label6.TabIndex = 4
        Label6.Text = "min"
        '
        'Label7
        '
        Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Label7.Location = New System.Drawing.Point(558, 108)
        Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(52, 21)
        Label7.TabIndex = 45
        Label7.Text = "Preis"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.Location = New System.Drawing.Point(837, 51)
        Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(136, 19)
        Label8.TabIndex = 45
        Label8.Text = "Ausgangstonhöhe"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.GroupControl4)
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1101, 710)
        Me.PanelControl1.TabIndex = 13
        '
        'GroupControl4
        '
        Me.GroupControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl4.Controls.Add(Label1)
        Me.GroupControl4.Controls.Add(Me.dlgRemark)
        Me.GroupControl4.Controls.Add(WunschfarbeLabel)
        Me.GroupControl4.Controls.Add(Me.dlgColorRequested)
        Me.GroupControl4.Controls.Add(Label7)
        Me.GroupControl4.Controls.Add(Me.dlgPrice)
        Me.GroupControl4.Location = New System.Drawing.Point(3, 556)
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(1095, 150)
        Me.GroupControl4.TabIndex = 45
        Me.GroupControl4.Text = "Beschreibung"
        '
        'dlgRemark
        '
        Me.dlgRemark.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgRemark.Location = New System.Drawing.Point(162, 64)
        Me.dlgRemark.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgRemark.Name = "dlgRemark"
        Me.dlgRemark.Size = New System.Drawing.Size(350, 74)
        Me.dlgRemark.TabIndex = 0
        '
        'dlgColorRequested
        '
        Me.dlgColorRequested.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgColorRequested.Location = New System.Drawing.Point(722, 64)
        Me.dlgColorRequested.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgColorRequested.Name = "dlgColorRequested"
        Me.dlgColorRequested.Size = New System.Drawing.Size(256, 26)
        Me.dlgColorRequested.TabIndex = 1
        '
        'dlgPrice
        '
        Me.dlgPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgPrice.EditValue = 0
        Me.dlgPrice.Location = New System.Drawing.Point(722, 104)
        Me.dlgPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgPrice.Name = "dlgPrice"
        Me.dlgPrice.Properties.Appearance.BackColor = System.Drawing.Color.MistyRose
        Me.dlgPrice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dlgPrice.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.dlgPrice.Properties.Appearance.Options.UseBackColor = True
        Me.dlgPrice.Properties.Appearance.Options.UseFont = True
        Me.dlgPrice.Properties.Appearance.Options.UseForeColor = True
        Me.dlgPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.dlgPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dlgPrice.Properties.DisplayFormat.FormatString = "c2"
        Me.dlgPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dlgPrice.Properties.EditFormat.FormatString = "c2"
        Me.dlgPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dlgPrice.Properties.Mask.EditMask = "c2"
        Me.dlgPrice.Size = New System.Drawing.Size(106, 27)
        Me.dlgPrice.TabIndex = 3
        '
        'GroupControl3
        '
        Me.GroupControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.Controls.Add(Me.dlgPreTreatment)
        Me.GroupControl3.Controls.Add(Label2)
        Me.GroupControl3.Controls.Add(Label4)
        Me.GroupControl3.Controls.Add(Label5)
        Me.GroupControl3.Controls.Add(Me.dlgTime)
        Me.GroupControl3.Controls.Add(Me.dlgAfterTreatment)
        Me.GroupControl3.Controls.Add(Label6)
        Me.GroupControl3.Controls.Add(Me.dlgHeat)
        Me.GroupControl3.Controls.Add(Label3)
        Me.GroupControl3.Location = New System.Drawing.Point(3, 418)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1095, 129)
        Me.GroupControl3.TabIndex = 44
        Me.GroupControl3.Text = "Behandlung"
        '
        'dlgPreTreatment
        '
        Me.dlgPreTreatment.Location = New System.Drawing.Point(164, 46)
        Me.dlgPreTreatment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgPreTreatment.Name = "dlgPreTreatment"
        Me.dlgPreTreatment.Size = New System.Drawing.Size(256, 26)
        Me.dlgPreTreatment.TabIndex = 4
        '
        'dlgTime
        '
        Me.dlgTime.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dlgTime.Location = New System.Drawing.Point(633, 46)
        Me.dlgTime.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgTime.Name = "dlgTime"
        Me.dlgTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dlgTime.Size = New System.Drawing.Size(90, 26)
        Me.dlgTime.TabIndex = 6
        '
        'dlgAfterTreatment
        '
        Me.dlgAfterTreatment.Location = New System.Drawing.Point(164, 80)
        Me.dlgAfterTreatment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgAfterTreatment.Name = "dlgAfterTreatment"
        Me.dlgAfterTreatment.Size = New System.Drawing.Size(256, 26)
        Me.dlgAfterTreatment.TabIndex = 5
        '
        'dlgHeat
        '
        Me.dlgHeat.Location = New System.Drawing.Point(630, 80)
        Me.dlgHeat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgHeat.Name = "dlgHeat"
        Me.dlgHeat.Properties.Caption = "Ja/Nein"
        Me.dlgHeat.Size = New System.Drawing.Size(112, 24)
        Me.dlgHeat.TabIndex = 7
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.colorUsageGrid)
        Me.GroupControl2.Controls.Add(Me.PanelControl2)
        Me.GroupControl2.Location = New System.Drawing.Point(3, 134)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1095, 276)
        Me.GroupControl2.TabIndex = 43
        Me.GroupControl2.Text = "Farben / Mischungen"
        '
        'colorUsageGrid
        '
        Me.colorUsageGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.colorUsageGrid.ContextMenuStrip = Me.ContextMenuColors
        Me.colorUsageGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.colorUsageGrid.Location = New System.Drawing.Point(18, 68)
        Me.colorUsageGrid.MainView = Me.colorUsageGridView
        Me.colorUsageGrid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.colorUsageGrid.Name = "colorUsageGrid"
        Me.colorUsageGrid.Size = New System.Drawing.Size(880, 207)
        Me.colorUsageGrid.TabIndex = 2
        Me.colorUsageGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.colorUsageGridView, Me.GridView2})
        '
        'ContextMenuColors
        '
        Me.ContextMenuColors.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuColors.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.manufacturerPalette, Me.stripPalette, Me.FarbeHinzufügenToolStripMenuItem, Me.FarbeEntfernenToolStripMenuItem, Me.ToolStripMenuItem1, Me.RezeptursammlungBearbeitenToolStripMenuItem})
        Me.ContextMenuColors.Name = "ContextMenuColors"
        Me.ContextMenuColors.Size = New System.Drawing.Size(306, 160)
        '
        'manufacturerPalette
        '
        Me.manufacturerPalette.Image = CType(resources.GetObject("manufacturerPalette.Image"), System.Drawing.Image)
        Me.manufacturerPalette.Name = "manufacturerPalette"
        Me.manufacturerPalette.Size = New System.Drawing.Size(305, 30)
        Me.manufacturerPalette.Text = "Farbe aus Herstellerpalette"
        '
        'stripPalette
        '
        Me.stripPalette.Image = CType(resources.GetObject("stripPalette.Image"), System.Drawing.Image)
        Me.stripPalette.Name = "stripPalette"
        Me.stripPalette.Size = New System.Drawing.Size(305, 30)
        Me.stripPalette.Text = "Farbe aus den Favoriten"
        '
        'FarbeHinzufügenToolStripMenuItem
        '
        Me.FarbeHinzufügenToolStripMenuItem.Image = CType(resources.GetObject("FarbeHinzufügenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FarbeHinzufügenToolStripMenuItem.Name = "FarbeHinzufügenToolStripMenuItem"
        Me.FarbeHinzufügenToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.FarbeHinzufügenToolStripMenuItem.Text = "Farbe (leer) hinzufügen"
        '
        'FarbeEntfernenToolStripMenuItem
        '
        Me.FarbeEntfernenToolStripMenuItem.Image = CType(resources.GetObject("FarbeEntfernenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FarbeEntfernenToolStripMenuItem.Name = "FarbeEntfernenToolStripMenuItem"
        Me.FarbeEntfernenToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.FarbeEntfernenToolStripMenuItem.Text = "Farbe entfernen"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(302, 6)
        '
        'RezeptursammlungBearbeitenToolStripMenuItem
        '
        Me.RezeptursammlungBearbeitenToolStripMenuItem.Image = CType(resources.GetObject("RezeptursammlungBearbeitenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RezeptursammlungBearbeitenToolStripMenuItem.Name = "RezeptursammlungBearbeitenToolStripMenuItem"
        Me.RezeptursammlungBearbeitenToolStripMenuItem.Size = New System.Drawing.Size(305, 30)
        Me.RezeptursammlungBearbeitenToolStripMenuItem.Text = "Favoriten bearbeiten"
        '
        'colorUsageGridView
        '
        Me.colorUsageGridView.GridControl = Me.colorUsageGrid
        Me.colorUsageGridView.Name = "colorUsageGridView"
        Me.colorUsageGridView.OptionsView.ShowDetailButtons = False
        Me.colorUsageGridView.OptionsView.ShowGroupPanel = False
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.colorUsageGrid
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.cmdManufacturerColors)
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Controls.Add(Me.cmdRemoveColor)
        Me.PanelControl2.Controls.Add(Me.cmdGetColorTone)
        Me.PanelControl2.Controls.Add(Me.cmdNewColor)
        Me.PanelControl2.Location = New System.Drawing.Point(914, 69)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(164, 200)
        Me.PanelControl2.TabIndex = 1
        '
        'cmdManufacturerColors
        '
        Me.cmdManufacturerColors.Image = CType(resources.GetObject("cmdManufacturerColors.Image"), System.Drawing.Image)
        Me.cmdManufacturerColors.Location = New System.Drawing.Point(0, 2)
        Me.cmdManufacturerColors.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdManufacturerColors.Name = "cmdManufacturerColors"
        Me.cmdManufacturerColors.Size = New System.Drawing.Size(164, 34)
        Me.cmdManufacturerColors.TabIndex = 3
        Me.cmdManufacturerColors.Text = "vom Hersteller"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(0, 34)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(164, 34)
        Me.SimpleButton1.TabIndex = 3
        Me.SimpleButton1.Text = "aus Favoriten"
        '
        'cmdRemoveColor
        '
        Me.cmdRemoveColor.Image = CType(resources.GetObject("cmdRemoveColor.Image"), System.Drawing.Image)
        Me.cmdRemoveColor.Location = New System.Drawing.Point(0, 100)
        Me.cmdRemoveColor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdRemoveColor.Name = "cmdRemoveColor"
        Me.cmdRemoveColor.Size = New System.Drawing.Size(164, 34)
        ToolTipItem1.Text = "Lösche Farbton aus Tabelle"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdRemoveColor.SuperTip = SuperToolTip1
        Me.cmdRemoveColor.TabIndex = 1
        Me.cmdRemoveColor.Text = "Farbe löschen"
        '
        'cmdGetColorTone
        '
        Me.cmdGetColorTone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdGetColorTone.Image = CType(resources.GetObject("cmdGetColorTone.Image"), System.Drawing.Image)
        Me.cmdGetColorTone.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdGetColorTone.Location = New System.Drawing.Point(0, 165)
        Me.cmdGetColorTone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdGetColorTone.Name = "cmdGetColorTone"
        Me.cmdGetColorTone.Size = New System.Drawing.Size(164, 34)
        ToolTipItem2.Text = "Farbtonpalette erstellen/bearbeiten"
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdGetColorTone.SuperTip = SuperToolTip2
        Me.cmdGetColorTone.TabIndex = 2
        Me.cmdGetColorTone.Text = "Favoriten"
        '
        'cmdNewColor
        '
        Me.cmdNewColor.ContextMenuStrip = Me.ContextMenuOnlyColors
        Me.cmdNewColor.Image = CType(resources.GetObject("cmdNewColor.Image"), System.Drawing.Image)
        Me.cmdNewColor.Location = New System.Drawing.Point(0, 68)
        Me.cmdNewColor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdNewColor.Name = "cmdNewColor"
        Me.cmdNewColor.Size = New System.Drawing.Size(164, 34)
        ToolTipItem3.Text = "Normaler Klick erzeugt leere Zeile in der " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Farbtonliste" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "R" & _
            "echte Maustaste bietet Auswahl an " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Farbtonrezepten, die verwendet werden " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "können."
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmdNewColor.SuperTip = SuperToolTip3
        Me.cmdNewColor.TabIndex = 0
        Me.cmdNewColor.Text = "Neue Farbe"
        '
        'ContextMenuOnlyColors
        '
        Me.ContextMenuOnlyColors.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuOnlyColors.Name = "ContextMenuOnlyColors"
        Me.ContextMenuOnlyColors.Size = New System.Drawing.Size(74, 4)
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.dlgStartColorVolume)
        Me.GroupControl1.Controls.Add(Me.dlgDate)
        Me.GroupControl1.Controls.Add(Me.dlgType)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Label8)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(TypLabel)
        Me.GroupControl1.Controls.Add(TechnikLabel)
        Me.GroupControl1.Controls.Add(Me.dlgMA)
        Me.GroupControl1.Controls.Add(Me.dlgTechnique)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 8)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1095, 117)
        Me.GroupControl1.TabIndex = 42
        Me.GroupControl1.Text = "Allgemein"
        '
        'dlgStartColorVolume
        '
        Me.dlgStartColorVolume.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dlgStartColorVolume.Location = New System.Drawing.Point(842, 78)
        Me.dlgStartColorVolume.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgStartColorVolume.Name = "dlgStartColorVolume"
        Me.dlgStartColorVolume.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dlgStartColorVolume.Properties.Appearance.Options.UseFont = True
        Me.dlgStartColorVolume.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dlgStartColorVolume.Properties.DisplayFormat.FormatString = "#"
        Me.dlgStartColorVolume.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dlgStartColorVolume.Properties.EditFormat.FormatString = "#"
        Me.dlgStartColorVolume.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dlgStartColorVolume.Properties.Mask.EditMask = "n0"
        Me.dlgStartColorVolume.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.dlgStartColorVolume.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.dlgStartColorVolume.Size = New System.Drawing.Size(147, 27)
        ToolTipTitleItem1.Text = "Hinweis"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Stellen Sie die Ausgangstonhöhe des Haares" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ein." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ausgangsto" & _
            "nhöhe bestimmt das Farbergebnis" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "und schränkt die verfügbaren Farbrezepturen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ein."
        SuperToolTip4.Items.Add(ToolTipTitleItem1)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dlgStartColorVolume.SuperTip = SuperToolTip4
        Me.dlgStartColorVolume.TabIndex = 47
        '
        'dlgDate
        '
        Me.dlgDate.EditValue = Nothing
        Me.dlgDate.Location = New System.Drawing.Point(164, 45)
        Me.dlgDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgDate.Name = "dlgDate"
        Me.dlgDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dlgDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dlgDate.Size = New System.Drawing.Size(226, 26)
        Me.dlgDate.TabIndex = 0
        '
        'dlgType
        '
        Me.dlgType.Location = New System.Drawing.Point(538, 45)
        Me.dlgType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgType.Name = "dlgType"
        Me.dlgType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dlgType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.dlgType.Properties.DataSource = Me.FarbtypluBindingSource
        Me.dlgType.Properties.DisplayMember = "bezeichnung"
        Me.dlgType.Properties.NullText = "[bitte wählen]"
        Me.dlgType.Properties.ShowFooter = False
        Me.dlgType.Properties.ShowHeader = False
        Me.dlgType.Properties.ValueMember = "id"
        Me.dlgType.Size = New System.Drawing.Size(270, 26)
        ToolTipTitleItem2.Text = "Hinweis"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Wenn Sie einen neuen Eintrag anlegen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "möchten, dann klicken Sie auf ""..."""
        SuperToolTip5.Items.Add(ToolTipTitleItem2)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dlgType.SuperTip = SuperToolTip5
        Me.dlgType.TabIndex = 2
        '
        'FarbtypluBindingSource
        '
        Me.FarbtypluBindingSource.DataMember = "farbtyp_lu"
        Me.FarbtypluBindingSource.DataSource = Me.Sms_pro_customerDataSet
        '
        'Sms_pro_customerDataSet
        '
        Me.Sms_pro_customerDataSet.DataSetName = "sms_pro_customerDataSet"
        Me.Sms_pro_customerDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 82)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 19)
        Me.LabelControl1.TabIndex = 41
        Me.LabelControl1.Text = "Stylist"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(18, 50)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(135, 19)
        Me.LabelControl4.TabIndex = 40
        Me.LabelControl4.Text = "Behandlungsdatum"
        '
        'dlgMA
        '
        Me.dlgMA.Location = New System.Drawing.Point(164, 78)
        Me.dlgMA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgMA.Name = "dlgMA"
        Me.dlgMA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dlgMA.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "Vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "Nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dlgMA.Properties.DataSource = Me.MitarbeiterBindingSource
        Me.dlgMA.Properties.DisplayMember = "kuerzel"
        Me.dlgMA.Properties.NullText = "[bitte wählen]"
        Me.dlgMA.Properties.ShowFooter = False
        Me.dlgMA.Properties.ShowHeader = False
        Me.dlgMA.Properties.ValueMember = "id"
        Me.dlgMA.Size = New System.Drawing.Size(226, 26)
        Me.dlgMA.TabIndex = 1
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
        'dlgTechnique
        '
        Me.dlgTechnique.Location = New System.Drawing.Point(538, 78)
        Me.dlgTechnique.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgTechnique.Name = "dlgTechnique"
        Me.dlgTechnique.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dlgTechnique.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 66, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.dlgTechnique.Properties.DataSource = Me.FarbtechnikluBindingSource1
        Me.dlgTechnique.Properties.DisplayMember = "bezeichnung"
        Me.dlgTechnique.Properties.NullText = "[bitte wählen]"
        Me.dlgTechnique.Properties.ShowFooter = False
        Me.dlgTechnique.Properties.ShowHeader = False
        Me.dlgTechnique.Properties.ValueMember = "id"
        Me.dlgTechnique.Size = New System.Drawing.Size(270, 26)
        ToolTipTitleItem3.Text = "Hinweis"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Wenn Sie einen neuen Eintrag anlegen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "möchten, dann klicken Sie auf ""..."""
        SuperToolTip6.Items.Add(ToolTipTitleItem3)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.dlgTechnique.SuperTip = SuperToolTip6
        Me.dlgTechnique.TabIndex = 3
        '
        'FarbtechnikluBindingSource1
        '
        Me.FarbtechnikluBindingSource1.DataMember = "farbtechnik_lu"
        Me.FarbtechnikluBindingSource1.DataSource = Me.Sms_pro_customerDataSet
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdClose.Location = New System.Drawing.Point(978, 734)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(105, 64)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Abbrechen"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdOK.Location = New System.Drawing.Point(856, 734)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(112, 64)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Übernehmen"
        '
        'Farbtechnik_luTableAdapter1
        '
        Me.Farbtechnik_luTableAdapter1.ClearBeforeFill = True
        '
        'Farbtyp_luTableAdapter
        '
        Me.Farbtyp_luTableAdapter.ClearBeforeFill = True
        '
        'ContextMenuManufacturersColors
        '
        Me.ContextMenuManufacturersColors.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuManufacturersColors.Name = "ContextMenuManufacturersColors"
        Me.ContextMenuManufacturersColors.Size = New System.Drawing.Size(74, 4)
        '
        'DlgFormularColor
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(1101, 816)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimumSize = New System.Drawing.Size(750, 580)
        Me.Name = "DlgFormularColor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Farbbehandlung"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.dlgRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgColorRequested.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.dlgPreTreatment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgAfterTreatment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgHeat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.colorUsageGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuColors.ResumeLayout(False)
        CType(Me.colorUsageGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.dlgStartColorVolume.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FarbtypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_customerDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgMA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgTechnique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FarbtechnikluBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dlgMA As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents dlgRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dlgTechnique As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dlgType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dlgColorRequested As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dlgHeat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dlgTime As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dlgAfterTreatment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dlgPreTreatment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdNewColor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRemoveColor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdGetColorTone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuColors As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FarbeHinzufügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FarbeEntfernenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stripPalette As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dlgPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dlgStartColorVolume As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ContextMenuOnlyColors As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RezeptursammlungBearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colorUsageGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents colorUsageGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Sms_pro_customerDataSet As calrodex.sms_pro_customerDataSet
    Friend WithEvents FarbtechnikluBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Farbtechnik_luTableAdapter1 As calrodex.sms_pro_customerDataSetTableAdapters.farbtechnik_luTableAdapter
    Friend WithEvents FarbtypluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Farbtyp_luTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.farbtyp_luTableAdapter
    Friend WithEvents cmdManufacturerColors As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuManufacturersColors As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents manufacturerPalette As System.Windows.Forms.ToolStripMenuItem
End Class
