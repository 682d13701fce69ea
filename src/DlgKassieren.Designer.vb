<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgKassieren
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgKassieren))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.l_kredit = New System.Windows.Forms.Label()
        Me.l_gutschein = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.kontoPanel = New DevExpress.XtraEditors.PanelControl()
        Me.maskForIban = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.k_accountOwner = New DevExpress.XtraEditors.TextEdit()
        Me.k_iban = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tip = New DevExpress.XtraEditors.SimpleButton()
        Me.passend = New DevExpress.XtraEditors.SimpleButton()
        Me.rest = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdFindCoupon = New DevExpress.XtraEditors.SimpleButton()
        Me.l_given = New System.Windows.Forms.Label()
        Me.k_zahlweise = New DevExpress.XtraEditors.LookUpEdit()
        Me.ZahlungsartBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.EC = New DevExpress.XtraEditors.CheckButton()
        Me.BAR = New DevExpress.XtraEditors.CheckButton()
        Me.k_gegeben_EC = New DevExpress.XtraEditors.TextEdit()
        Me.k_gegeben = New DevExpress.XtraEditors.TextEdit()
        Me.k_kredit = New DevExpress.XtraEditors.TextEdit()
        Me.k_gutschein = New DevExpress.XtraEditors.TextEdit()
        Me.k_Summe = New DevExpress.XtraEditors.TextEdit()
        Me.l_gegeben_EC = New System.Windows.Forms.Label()
        Me.l_gegeben = New System.Windows.Forms.Label()
        Me.BackPanel = New DevExpress.XtraEditors.PanelControl()
        Me.Wait = New DevExpress.XtraEditors.SimpleButton()
        Me.k_zurueck = New DevExpress.XtraEditors.TextEdit()
        Me.OK = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel = New DevExpress.XtraEditors.SimpleButton()
        Me.ZahlungsartTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.zahlungsartTableAdapter()
        Me.k_toPay = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.kontoPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.kontoPanel.SuspendLayout()
        CType(Me.maskForIban.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_accountOwner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_iban.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_zahlweise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZahlungsartBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_gegeben_EC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_gegeben.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_kredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_gutschein.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_Summe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackPanel.SuspendLayout()
        CType(Me.k_zurueck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_toPay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(123, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 17)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Zahlungsart"
        '
        'l_kredit
        '
        Me.l_kredit.AutoSize = True
        Me.l_kredit.BackColor = System.Drawing.Color.Transparent
        Me.l_kredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_kredit.Location = New System.Drawing.Point(29, 246)
        Me.l_kredit.Name = "l_kredit"
        Me.l_kredit.Size = New System.Drawing.Size(45, 17)
        Me.l_kredit.TabIndex = 0
        Me.l_kredit.Text = "Kredit"
        '
        'l_gutschein
        '
        Me.l_gutschein.AutoSize = True
        Me.l_gutschein.BackColor = System.Drawing.Color.Transparent
        Me.l_gutschein.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_gutschein.Location = New System.Drawing.Point(30, 152)
        Me.l_gutschein.Name = "l_gutschein"
        Me.l_gutschein.Size = New System.Drawing.Size(72, 17)
        Me.l_gutschein.TabIndex = 0
        Me.l_gutschein.Text = "Gutschein"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 204)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Zu bezahlen"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(24, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 20)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Zurück"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.Silver
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.k_toPay)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.kontoPanel)
        Me.PanelControl1.Controls.Add(Me.tip)
        Me.PanelControl1.Controls.Add(Me.passend)
        Me.PanelControl1.Controls.Add(Me.rest)
        Me.PanelControl1.Controls.Add(Me.cmdFindCoupon)
        Me.PanelControl1.Controls.Add(Me.l_given)
        Me.PanelControl1.Controls.Add(Me.k_zahlweise)
        Me.PanelControl1.Controls.Add(Me.EC)
        Me.PanelControl1.Controls.Add(Me.BAR)
        Me.PanelControl1.Controls.Add(Me.k_gegeben_EC)
        Me.PanelControl1.Controls.Add(Me.Label11)
        Me.PanelControl1.Controls.Add(Me.k_gegeben)
        Me.PanelControl1.Controls.Add(Me.k_kredit)
        Me.PanelControl1.Controls.Add(Me.k_gutschein)
        Me.PanelControl1.Controls.Add(Me.k_Summe)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.l_gutschein)
        Me.PanelControl1.Controls.Add(Me.l_gegeben_EC)
        Me.PanelControl1.Controls.Add(Me.l_kredit)
        Me.PanelControl1.Controls.Add(Me.l_gegeben)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(416, 407)
        Me.PanelControl1.TabIndex = 1
        '
        'kontoPanel
        '
        Me.kontoPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.kontoPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.kontoPanel.Appearance.Options.UseBackColor = True
        Me.kontoPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.kontoPanel.Controls.Add(Me.maskForIban)
        Me.kontoPanel.Controls.Add(Me.k_accountOwner)
        Me.kontoPanel.Controls.Add(Me.k_iban)
        Me.kontoPanel.Controls.Add(Me.Label2)
        Me.kontoPanel.Controls.Add(Me.Label3)
        Me.kontoPanel.Location = New System.Drawing.Point(0, 329)
        Me.kontoPanel.Name = "kontoPanel"
        Me.kontoPanel.Size = New System.Drawing.Size(416, 55)
        Me.kontoPanel.TabIndex = 11
        Me.kontoPanel.Visible = False
        '
        'maskForIban
        '
        Me.maskForIban.Location = New System.Drawing.Point(90, 29)
        Me.maskForIban.Name = "maskForIban"
        Me.maskForIban.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.maskForIban.Properties.Items.AddRange(New Object() {"", "DE", "CH", "AT", "Inter"})
        Me.maskForIban.Size = New System.Drawing.Size(55, 20)
        Me.maskForIban.TabIndex = 1
        '
        'k_accountOwner
        '
        Me.k_accountOwner.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_accountOwner.Location = New System.Drawing.Point(151, 0)
        Me.k_accountOwner.Name = "k_accountOwner"
        Me.k_accountOwner.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_accountOwner.Properties.Appearance.Options.UseFont = True
        Me.k_accountOwner.Size = New System.Drawing.Size(229, 23)
        Me.k_accountOwner.TabIndex = 0
        '
        'k_iban
        '
        Me.k_iban.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_iban.EditValue = "DE__ ____ ____ ____ ____ __"
        Me.k_iban.Location = New System.Drawing.Point(151, 29)
        Me.k_iban.Name = "k_iban"
        Me.k_iban.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_iban.Properties.Appearance.Options.UseFont = True
        Me.k_iban.Properties.Appearance.Options.UseTextOptions = True
        Me.k_iban.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_iban.Properties.Mask.EditMask = "[A-Z][A-Z]\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d\d\d \d\d"
        Me.k_iban.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.k_iban.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.k_iban.ShowToolTips = False
        Me.k_iban.Size = New System.Drawing.Size(228, 23)
        Me.k_iban.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Kontoinhaber"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "IBAN"
        '
        'tip
        '
        Me.tip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tip.Location = New System.Drawing.Point(382, 301)
        Me.tip.Name = "tip"
        Me.tip.Size = New System.Drawing.Size(23, 23)
        ToolTipTitleItem1.Text = "TIP"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Trinkgeld mit EC:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- hier klicken" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- EC Summe abändern"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.tip.SuperTip = SuperToolTip1
        Me.tip.TabIndex = 10
        Me.tip.Text = "Tip"
        Me.tip.Visible = False
        '
        'passend
        '
        Me.passend.Location = New System.Drawing.Point(151, 272)
        Me.passend.Name = "passend"
        Me.passend.Size = New System.Drawing.Size(56, 23)
        Me.passend.TabIndex = 6
        Me.passend.Text = "passend"
        '
        'rest
        '
        Me.rest.Location = New System.Drawing.Point(151, 301)
        Me.rest.Name = "rest"
        Me.rest.Size = New System.Drawing.Size(56, 23)
        Me.rest.TabIndex = 8
        Me.rest.Text = "Rest"
        '
        'cmdFindCoupon
        '
        Me.cmdFindCoupon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFindCoupon.Image = CType(resources.GetObject("cmdFindCoupon.Image"), System.Drawing.Image)
        Me.cmdFindCoupon.Location = New System.Drawing.Point(383, 149)
        Me.cmdFindCoupon.Name = "cmdFindCoupon"
        Me.cmdFindCoupon.Size = New System.Drawing.Size(23, 23)
        Me.cmdFindCoupon.TabIndex = 4
        '
        'l_given
        '
        Me.l_given.AutoSize = True
        Me.l_given.BackColor = System.Drawing.Color.Transparent
        Me.l_given.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_given.Location = New System.Drawing.Point(29, 304)
        Me.l_given.Name = "l_given"
        Me.l_given.Size = New System.Drawing.Size(67, 17)
        Me.l_given.TabIndex = 10
        Me.l_given.Text = "Gegeben"
        Me.l_given.Visible = False
        '
        'k_zahlweise
        '
        Me.k_zahlweise.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_zahlweise.EditValue = 1
        Me.k_zahlweise.Location = New System.Drawing.Point(214, 58)
        Me.k_zahlweise.Name = "k_zahlweise"
        Me.k_zahlweise.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.k_zahlweise.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("zahlungsart", "zahlungsart", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.k_zahlweise.Properties.DataSource = Me.ZahlungsartBindingSource
        Me.k_zahlweise.Properties.DisplayMember = "zahlungsart"
        Me.k_zahlweise.Properties.ShowFooter = False
        Me.k_zahlweise.Properties.ShowHeader = False
        Me.k_zahlweise.Properties.ValueMember = "id"
        Me.k_zahlweise.Size = New System.Drawing.Size(168, 20)
        Me.k_zahlweise.TabIndex = 2
        '
        'ZahlungsartBindingSource
        '
        Me.ZahlungsartBindingSource.DataMember = "zahlungsart"
        Me.ZahlungsartBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EC
        '
        Me.EC.AllowAllUnchecked = True
        Me.EC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EC.Image = CType(resources.GetObject("EC.Image"), System.Drawing.Image)
        Me.EC.Location = New System.Drawing.Point(176, 12)
        Me.EC.Name = "EC"
        Me.EC.Size = New System.Drawing.Size(93, 40)
        ToolTipTitleItem2.Text = "Hinweis"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Hiermit stellen Sie auf die Zahlungsart EC um. Es wird automatisch die Summe als " & _
    "EC-Betrag eingetragen."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.EC.SuperTip = SuperToolTip2
        Me.EC.TabIndex = 0
        Me.EC.TabStop = False
        Me.EC.Text = "EC (F11)"
        '
        'BAR
        '
        Me.BAR.AllowAllUnchecked = True
        Me.BAR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BAR.Image = CType(resources.GetObject("BAR.Image"), System.Drawing.Image)
        Me.BAR.Location = New System.Drawing.Point(280, 12)
        Me.BAR.Name = "BAR"
        Me.BAR.Size = New System.Drawing.Size(101, 40)
        ToolTipTitleItem3.Text = "Hinweis"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Hiermit stellen Sie auf die Zahlungsart ""BAR"" um. Mit der Schaltfläche ""passend"" " & _
    "wird die Summe automatisch als BAR-Betrag eingetragen."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BAR.SuperTip = SuperToolTip3
        Me.BAR.TabIndex = 1
        Me.BAR.TabStop = False
        Me.BAR.Text = "BAR (F12)"
        '
        'k_gegeben_EC
        '
        Me.k_gegeben_EC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_gegeben_EC.EditValue = 0
        Me.k_gegeben_EC.Location = New System.Drawing.Point(213, 301)
        Me.k_gegeben_EC.Name = "k_gegeben_EC"
        Me.k_gegeben_EC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_gegeben_EC.Properties.Appearance.Options.UseFont = True
        Me.k_gegeben_EC.Properties.Appearance.Options.UseTextOptions = True
        Me.k_gegeben_EC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_gegeben_EC.Properties.Mask.EditMask = "c2"
        Me.k_gegeben_EC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_gegeben_EC.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.k_gegeben_EC.ShowToolTips = False
        Me.k_gegeben_EC.Size = New System.Drawing.Size(169, 23)
        Me.k_gegeben_EC.TabIndex = 9
        '
        'k_gegeben
        '
        Me.k_gegeben.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_gegeben.EditValue = 0
        Me.k_gegeben.Location = New System.Drawing.Point(213, 272)
        Me.k_gegeben.Name = "k_gegeben"
        Me.k_gegeben.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_gegeben.Properties.Appearance.Options.UseFont = True
        Me.k_gegeben.Properties.Appearance.Options.UseTextOptions = True
        Me.k_gegeben.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_gegeben.Properties.Mask.EditMask = "c2"
        Me.k_gegeben.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_gegeben.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.k_gegeben.Properties.MaxLength = 6
        Me.k_gegeben.ShowToolTips = False
        Me.k_gegeben.Size = New System.Drawing.Size(169, 23)
        Me.k_gegeben.TabIndex = 7
        '
        'k_kredit
        '
        Me.k_kredit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_kredit.EditValue = 0
        Me.k_kredit.Location = New System.Drawing.Point(213, 243)
        Me.k_kredit.Name = "k_kredit"
        Me.k_kredit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_kredit.Properties.Appearance.Options.UseFont = True
        Me.k_kredit.Properties.Appearance.Options.UseTextOptions = True
        Me.k_kredit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_kredit.Properties.Mask.EditMask = "c2"
        Me.k_kredit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_kredit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.k_kredit.Properties.MaxLength = 6
        Me.k_kredit.ShowToolTips = False
        Me.k_kredit.Size = New System.Drawing.Size(169, 23)
        Me.k_kredit.TabIndex = 5
        '
        'k_gutschein
        '
        Me.k_gutschein.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_gutschein.EditValue = 0
        Me.k_gutschein.Location = New System.Drawing.Point(214, 149)
        Me.k_gutschein.Name = "k_gutschein"
        Me.k_gutschein.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_gutschein.Properties.Appearance.Options.UseFont = True
        Me.k_gutschein.Properties.Appearance.Options.UseTextOptions = True
        Me.k_gutschein.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_gutschein.Properties.Mask.EditMask = "c2"
        Me.k_gutschein.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_gutschein.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.k_gutschein.Properties.MaxLength = 6
        Me.k_gutschein.Properties.Tag = 0
        Me.k_gutschein.ShowToolTips = False
        Me.k_gutschein.Size = New System.Drawing.Size(169, 23)
        ToolTipTitleItem4.Text = "Hinweis"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Leeres Feld ist nicht erlaubt."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.k_gutschein.SuperTip = SuperToolTip4
        Me.k_gutschein.TabIndex = 3
        '
        'k_Summe
        '
        Me.k_Summe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_Summe.EditValue = 0
        Me.k_Summe.Location = New System.Drawing.Point(139, 112)
        Me.k_Summe.Name = "k_Summe"
        Me.k_Summe.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.k_Summe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_Summe.Properties.Appearance.Options.UseBackColor = True
        Me.k_Summe.Properties.Appearance.Options.UseFont = True
        Me.k_Summe.Properties.Appearance.Options.UseTextOptions = True
        Me.k_Summe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_Summe.Properties.Mask.EditMask = "c2"
        Me.k_Summe.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_Summe.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.k_Summe.Properties.ReadOnly = True
        Me.k_Summe.Size = New System.Drawing.Size(244, 31)
        Me.k_Summe.TabIndex = 9
        '
        'l_gegeben_EC
        '
        Me.l_gegeben_EC.AutoSize = True
        Me.l_gegeben_EC.BackColor = System.Drawing.Color.Transparent
        Me.l_gegeben_EC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_gegeben_EC.Location = New System.Drawing.Point(29, 304)
        Me.l_gegeben_EC.Name = "l_gegeben_EC"
        Me.l_gegeben_EC.Size = New System.Drawing.Size(89, 17)
        Me.l_gegeben_EC.TabIndex = 0
        Me.l_gegeben_EC.Text = "Gegeben EC"
        '
        'l_gegeben
        '
        Me.l_gegeben.AutoSize = True
        Me.l_gegeben.BackColor = System.Drawing.Color.Transparent
        Me.l_gegeben.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_gegeben.Location = New System.Drawing.Point(29, 275)
        Me.l_gegeben.Name = "l_gegeben"
        Me.l_gegeben.Size = New System.Drawing.Size(93, 17)
        Me.l_gegeben.TabIndex = 0
        Me.l_gegeben.Text = "Gegeben Bar"
        '
        'BackPanel
        '
        Me.BackPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackPanel.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.BackPanel.Appearance.Options.UseBackColor = True
        Me.BackPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BackPanel.Controls.Add(Me.Wait)
        Me.BackPanel.Controls.Add(Me.Label9)
        Me.BackPanel.Controls.Add(Me.k_zurueck)
        Me.BackPanel.Location = New System.Drawing.Point(0, 404)
        Me.BackPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BackPanel.LookAndFeel.UseWindowsXPTheme = True
        Me.BackPanel.Name = "BackPanel"
        Me.BackPanel.Size = New System.Drawing.Size(416, 39)
        Me.BackPanel.TabIndex = 0
        '
        'Wait
        '
        Me.Wait.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.Wait.Appearance.BorderColor = System.Drawing.Color.LightGreen
        Me.Wait.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Wait.Appearance.Options.UseBackColor = True
        Me.Wait.Appearance.Options.UseBorderColor = True
        Me.Wait.Appearance.Options.UseFont = True
        Me.Wait.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Wait.Location = New System.Drawing.Point(28, 7)
        Me.Wait.Name = "Wait"
        Me.Wait.Size = New System.Drawing.Size(294, 25)
        Me.Wait.TabIndex = 1
        Me.Wait.Text = "warte auf Kundeneingabe ..."
        Me.Wait.Visible = False
        '
        'k_zurueck
        '
        Me.k_zurueck.EditValue = 0
        Me.k_zurueck.Location = New System.Drawing.Point(168, 8)
        Me.k_zurueck.Name = "k_zurueck"
        Me.k_zurueck.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.k_zurueck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.k_zurueck.Properties.Appearance.Options.UseBackColor = True
        Me.k_zurueck.Properties.Appearance.Options.UseFont = True
        Me.k_zurueck.Properties.Appearance.Options.UseTextOptions = True
        Me.k_zurueck.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_zurueck.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.k_zurueck.Properties.Mask.EditMask = "c"
        Me.k_zurueck.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_zurueck.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.k_zurueck.Properties.ReadOnly = True
        Me.k_zurueck.ShowToolTips = False
        Me.k_zurueck.Size = New System.Drawing.Size(153, 24)
        Me.k_zurueck.TabIndex = 0
        '
        'OK
        '
        Me.OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.OK.Appearance.Options.UseFont = True
        Me.OK.Enabled = False
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.OK.Location = New System.Drawing.Point(250, 456)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(129, 45)
        Me.OK.TabIndex = 3
        Me.OK.Text = "Bezahlt"
        '
        'Cancel
        '
        Me.Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.Cancel.Location = New System.Drawing.Point(174, 456)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(70, 45)
        Me.Cancel.TabIndex = 2
        Me.Cancel.Text = "Abbruch"
        '
        'ZahlungsartTableAdapter
        '
        Me.ZahlungsartTableAdapter.ClearBeforeFill = True
        '
        'k_toPay
        '
        Me.k_toPay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.k_toPay.EditValue = 0
        Me.k_toPay.Location = New System.Drawing.Point(139, 188)
        Me.k_toPay.Name = "k_toPay"
        Me.k_toPay.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.k_toPay.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_toPay.Properties.Appearance.Options.UseBackColor = True
        Me.k_toPay.Properties.Appearance.Options.UseFont = True
        Me.k_toPay.Properties.Appearance.Options.UseTextOptions = True
        Me.k_toPay.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_toPay.Properties.Mask.EditMask = "c2"
        Me.k_toPay.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_toPay.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.k_toPay.Properties.ReadOnly = True
        Me.k_toPay.Size = New System.Drawing.Size(243, 49)
        Me.k_toPay.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(29, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Summe"
        '
        'DlgKassieren
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(416, 513)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.BackPanel)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgKassieren"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kassieren"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.kontoPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.kontoPanel.ResumeLayout(False)
        Me.kontoPanel.PerformLayout()
        CType(Me.maskForIban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_accountOwner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_iban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_zahlweise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZahlungsartBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_gegeben_EC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_gegeben.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_kredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_gutschein.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_Summe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackPanel.ResumeLayout(False)
        Me.BackPanel.PerformLayout()
        CType(Me.k_zurueck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_toPay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_kredit As System.Windows.Forms.Label
    Friend WithEvents l_gutschein As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Sms_pro_creditDataSet As calrodex.sms_pro_creditDataSet
    Friend WithEvents ZahlungsartBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ZahlungsartTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.zahlungsartTableAdapter
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents k_Summe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents k_gutschein As DevExpress.XtraEditors.TextEdit
    Friend WithEvents k_gegeben As DevExpress.XtraEditors.TextEdit
    Friend WithEvents k_kredit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents l_gegeben As System.Windows.Forms.Label
    Friend WithEvents k_gegeben_EC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents l_gegeben_EC As System.Windows.Forms.Label
    Friend WithEvents BackPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents k_zurueck As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EC As DevExpress.XtraEditors.CheckButton
    Friend WithEvents BAR As DevExpress.XtraEditors.CheckButton
    Friend WithEvents k_zahlweise As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents l_given As System.Windows.Forms.Label
    Friend WithEvents Wait As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdFindCoupon As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tip As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents passend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents kontoPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents k_accountOwner As DevExpress.XtraEditors.TextEdit
    Friend WithEvents k_iban As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents maskForIban As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents k_toPay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
