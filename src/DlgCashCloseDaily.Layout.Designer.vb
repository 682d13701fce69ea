Partial Class DlgCashCloseDaily
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCashCloseDaily))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Me.BSum6 = New DevExpress.XtraEditors.TextEdit
        Me.BSum5 = New DevExpress.XtraEditors.TextEdit
        Me.CSum5 = New DevExpress.XtraEditors.TextEdit
        Me.CSum6 = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.CoinPanel = New DevExpress.XtraEditors.PanelControl
        Me.C6 = New DevExpress.XtraEditors.PanelControl
        Me.LC6 = New DevExpress.XtraEditors.LabelControl
        Me.CAmt6 = New DevExpress.XtraEditors.SpinEdit
        Me.C8 = New DevExpress.XtraEditors.PanelControl
        Me.LC8 = New DevExpress.XtraEditors.LabelControl
        Me.CAmt8 = New DevExpress.XtraEditors.SpinEdit
        Me.CSum8 = New DevExpress.XtraEditors.TextEdit
        Me.C4 = New DevExpress.XtraEditors.PanelControl
        Me.LC4 = New DevExpress.XtraEditors.LabelControl
        Me.CAmt4 = New DevExpress.XtraEditors.SpinEdit
        Me.CSum4 = New DevExpress.XtraEditors.TextEdit
        Me.C7 = New DevExpress.XtraEditors.PanelControl
        Me.LC7 = New DevExpress.XtraEditors.LabelControl
        Me.CAmt7 = New DevExpress.XtraEditors.SpinEdit
        Me.CSum7 = New DevExpress.XtraEditors.TextEdit
        Me.C5 = New DevExpress.XtraEditors.PanelControl
        Me.LC5 = New DevExpress.XtraEditors.LabelControl
        Me.CAmt5 = New DevExpress.XtraEditors.SpinEdit
        Me.C3 = New DevExpress.XtraEditors.PanelControl
        Me.LC3 = New DevExpress.XtraEditors.LabelControl
        Me.CAmt3 = New DevExpress.XtraEditors.SpinEdit
        Me.CSum3 = New DevExpress.XtraEditors.TextEdit
        Me.C2 = New DevExpress.XtraEditors.PanelControl
        Me.LC2 = New DevExpress.XtraEditors.LabelControl
        Me.CAmt2 = New DevExpress.XtraEditors.SpinEdit
        Me.CSum2 = New DevExpress.XtraEditors.TextEdit
        Me.C1 = New DevExpress.XtraEditors.PanelControl
        Me.LC1 = New DevExpress.XtraEditors.LabelControl
        Me.CAmt1 = New DevExpress.XtraEditors.SpinEdit
        Me.CSum1 = New DevExpress.XtraEditors.TextEdit
        Me.BillPanel = New DevExpress.XtraEditors.PanelControl
        Me.B6 = New DevExpress.XtraEditors.PanelControl
        Me.LB6 = New DevExpress.XtraEditors.LabelControl
        Me.BAmt6 = New DevExpress.XtraEditors.SpinEdit
        Me.B8 = New DevExpress.XtraEditors.PanelControl
        Me.LB8 = New DevExpress.XtraEditors.LabelControl
        Me.BAmt8 = New DevExpress.XtraEditors.SpinEdit
        Me.BSum8 = New DevExpress.XtraEditors.TextEdit
        Me.B4 = New DevExpress.XtraEditors.PanelControl
        Me.LB4 = New DevExpress.XtraEditors.LabelControl
        Me.BAmt4 = New DevExpress.XtraEditors.SpinEdit
        Me.BSum4 = New DevExpress.XtraEditors.TextEdit
        Me.B7 = New DevExpress.XtraEditors.PanelControl
        Me.LB7 = New DevExpress.XtraEditors.LabelControl
        Me.BAmt7 = New DevExpress.XtraEditors.SpinEdit
        Me.BSum7 = New DevExpress.XtraEditors.TextEdit
        Me.B5 = New DevExpress.XtraEditors.PanelControl
        Me.LB5 = New DevExpress.XtraEditors.LabelControl
        Me.BAmt5 = New DevExpress.XtraEditors.SpinEdit
        Me.B3 = New DevExpress.XtraEditors.PanelControl
        Me.LB3 = New DevExpress.XtraEditors.LabelControl
        Me.BAmt3 = New DevExpress.XtraEditors.SpinEdit
        Me.BSum3 = New DevExpress.XtraEditors.TextEdit
        Me.B2 = New DevExpress.XtraEditors.PanelControl
        Me.LB2 = New DevExpress.XtraEditors.LabelControl
        Me.BAmt2 = New DevExpress.XtraEditors.SpinEdit
        Me.BSum2 = New DevExpress.XtraEditors.TextEdit
        Me.B1 = New DevExpress.XtraEditors.PanelControl
        Me.LB1 = New DevExpress.XtraEditors.LabelControl
        Me.BSum1 = New DevExpress.XtraEditors.TextEdit
        Me.BAmt1 = New DevExpress.XtraEditors.SpinEdit
        Me.SignalPanel = New DevExpress.XtraEditors.PanelControl
        Me.warning = New System.Windows.Forms.PictureBox
        Me.difference_bar = New DevExpress.XtraEditors.TextEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Summe_bar = New DevExpress.XtraEditors.TextEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupIncome = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl
        Me.ShowDailyIncomes = New DevExpress.XtraEditors.SimpleButton
        Me.k_summe = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.k_startbestand = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.k_gegeben = New DevExpress.XtraEditors.TextEdit
        Me.k_ausgegeben = New DevExpress.XtraEditors.TextEdit
        Me.Cancel = New DevExpress.XtraEditors.SimpleButton
        Me.OK = New DevExpress.XtraEditors.SimpleButton
        Me.BookDeficit = New DevExpress.XtraEditors.SimpleButton
        Me.Print = New DevExpress.XtraEditors.SimpleButton
        CType(Me.BSum6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSum5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSum5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSum6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.CoinPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CoinPanel.SuspendLayout()
        CType(Me.C6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C6.SuspendLayout()
        CType(Me.CAmt6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C8.SuspendLayout()
        CType(Me.CAmt8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSum8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C4.SuspendLayout()
        CType(Me.CAmt4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSum4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C7.SuspendLayout()
        CType(Me.CAmt7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSum7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C5.SuspendLayout()
        CType(Me.CAmt5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C3.SuspendLayout()
        CType(Me.CAmt3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSum3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C2.SuspendLayout()
        CType(Me.CAmt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSum2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1.SuspendLayout()
        CType(Me.CAmt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BillPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BillPanel.SuspendLayout()
        CType(Me.B6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.B6.SuspendLayout()
        CType(Me.BAmt6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.B8.SuspendLayout()
        CType(Me.BAmt8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSum8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.B4.SuspendLayout()
        CType(Me.BAmt4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSum4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.B7.SuspendLayout()
        CType(Me.BAmt7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSum7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.B5.SuspendLayout()
        CType(Me.BAmt5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.B3.SuspendLayout()
        CType(Me.BAmt3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSum3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.B2.SuspendLayout()
        CType(Me.BAmt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSum2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.B1.SuspendLayout()
        CType(Me.BSum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BAmt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignalPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SignalPanel.SuspendLayout()
        CType(Me.warning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.difference_bar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Summe_bar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupIncome.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.k_summe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_startbestand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_gegeben.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.k_ausgegeben.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BSum6
        '
        Me.BSum6.EditValue = 0
        Me.BSum6.Enabled = False
        Me.BSum6.Location = New System.Drawing.Point(169, 1)
        Me.BSum6.Margin = New System.Windows.Forms.Padding(4)
        Me.BSum6.Name = "BSum6"
        Me.BSum6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BSum6.Properties.Appearance.Options.UseFont = True
        Me.BSum6.Properties.Appearance.Options.UseTextOptions = True
        Me.BSum6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BSum6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSum6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSum6.Properties.DisplayFormat.FormatString = "c2"
        Me.BSum6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSum6.Properties.ReadOnly = True
        Me.BSum6.Size = New System.Drawing.Size(99, 27)
        Me.BSum6.TabIndex = 2
        '
        'BSum5
        '
        Me.BSum5.EditValue = 0
        Me.BSum5.Enabled = False
        Me.BSum5.Location = New System.Drawing.Point(169, 1)
        Me.BSum5.Margin = New System.Windows.Forms.Padding(4)
        Me.BSum5.Name = "BSum5"
        Me.BSum5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BSum5.Properties.Appearance.Options.UseFont = True
        Me.BSum5.Properties.Appearance.Options.UseTextOptions = True
        Me.BSum5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BSum5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSum5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSum5.Properties.DisplayFormat.FormatString = "c2"
        Me.BSum5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSum5.Properties.ReadOnly = True
        Me.BSum5.Size = New System.Drawing.Size(99, 27)
        Me.BSum5.TabIndex = 2
        '
        'CSum5
        '
        Me.CSum5.EditValue = 0
        Me.CSum5.Enabled = False
        Me.CSum5.Location = New System.Drawing.Point(169, 1)
        Me.CSum5.Margin = New System.Windows.Forms.Padding(4)
        Me.CSum5.Name = "CSum5"
        Me.CSum5.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CSum5.Properties.Appearance.Options.UseFont = True
        Me.CSum5.Properties.Appearance.Options.UseTextOptions = True
        Me.CSum5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CSum5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.CSum5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.CSum5.Properties.DisplayFormat.FormatString = "c2"
        Me.CSum5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CSum5.Properties.ReadOnly = True
        Me.CSum5.Size = New System.Drawing.Size(99, 27)
        Me.CSum5.TabIndex = 2
        '
        'CSum6
        '
        Me.CSum6.EditValue = 0
        Me.CSum6.Enabled = False
        Me.CSum6.Location = New System.Drawing.Point(169, 1)
        Me.CSum6.Margin = New System.Windows.Forms.Padding(4)
        Me.CSum6.Name = "CSum6"
        Me.CSum6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CSum6.Properties.Appearance.Options.UseFont = True
        Me.CSum6.Properties.Appearance.Options.UseTextOptions = True
        Me.CSum6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CSum6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.CSum6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.CSum6.Properties.DisplayFormat.FormatString = "c2"
        Me.CSum6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CSum6.Properties.ReadOnly = True
        Me.CSum6.Size = New System.Drawing.Size(99, 27)
        Me.CSum6.TabIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupIncome)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(692, 670)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.CoinPanel)
        Me.GroupControl2.Controls.Add(Me.BillPanel)
        Me.GroupControl2.Controls.Add(Me.SignalPanel)
        Me.GroupControl2.Location = New System.Drawing.Point(30, 210)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(639, 436)
        Me.GroupControl2.TabIndex = 12
        Me.GroupControl2.Text = "Zählhilfe für Bargeld"
        '
        'CoinPanel
        '
        Me.CoinPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CoinPanel.Controls.Add(Me.C6)
        Me.CoinPanel.Controls.Add(Me.C8)
        Me.CoinPanel.Controls.Add(Me.C4)
        Me.CoinPanel.Controls.Add(Me.C7)
        Me.CoinPanel.Controls.Add(Me.C5)
        Me.CoinPanel.Controls.Add(Me.C3)
        Me.CoinPanel.Controls.Add(Me.C2)
        Me.CoinPanel.Controls.Add(Me.C1)
        Me.CoinPanel.Location = New System.Drawing.Point(336, 36)
        Me.CoinPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.CoinPanel.Name = "CoinPanel"
        Me.CoinPanel.Size = New System.Drawing.Size(296, 310)
        Me.CoinPanel.TabIndex = 1
        '
        'C6
        '
        Me.C6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.C6.Controls.Add(Me.LC6)
        Me.C6.Controls.Add(Me.CAmt6)
        Me.C6.Controls.Add(Me.CSum6)
        Me.C6.Location = New System.Drawing.Point(0, 194)
        Me.C6.Margin = New System.Windows.Forms.Padding(4)
        Me.C6.Name = "C6"
        Me.C6.Size = New System.Drawing.Size(281, 31)
        Me.C6.TabIndex = 5
        '
        'LC6
        '
        Me.LC6.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LC6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LC6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LC6.Location = New System.Drawing.Point(0, 5)
        Me.LC6.Margin = New System.Windows.Forms.Padding(4)
        Me.LC6.Name = "LC6"
        Me.LC6.Size = New System.Drawing.Size(62, 20)
        Me.LC6.TabIndex = 0
        Me.LC6.Text = "5Ct"
        '
        'CAmt6
        '
        Me.CAmt6.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CAmt6.Location = New System.Drawing.Point(81, 4)
        Me.CAmt6.Margin = New System.Windows.Forms.Padding(4)
        Me.CAmt6.Name = "CAmt6"
        Me.CAmt6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.CAmt6.Properties.DisplayFormat.FormatString = "###0"
        Me.CAmt6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt6.Properties.EditFormat.FormatString = "###0"
        Me.CAmt6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt6.Properties.Mask.EditMask = "###0"
        Me.CAmt6.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CAmt6.Size = New System.Drawing.Size(61, 22)
        Me.CAmt6.TabIndex = 1
        '
        'C8
        '
        Me.C8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.C8.Controls.Add(Me.LC8)
        Me.C8.Controls.Add(Me.CAmt8)
        Me.C8.Controls.Add(Me.CSum8)
        Me.C8.Location = New System.Drawing.Point(0, 271)
        Me.C8.Margin = New System.Windows.Forms.Padding(4)
        Me.C8.Name = "C8"
        Me.C8.Size = New System.Drawing.Size(281, 31)
        Me.C8.TabIndex = 7
        '
        'LC8
        '
        Me.LC8.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LC8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LC8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LC8.Location = New System.Drawing.Point(0, 5)
        Me.LC8.Margin = New System.Windows.Forms.Padding(4)
        Me.LC8.Name = "LC8"
        Me.LC8.Size = New System.Drawing.Size(62, 20)
        Me.LC8.TabIndex = 0
        Me.LC8.Text = "1Ct"
        '
        'CAmt8
        '
        Me.CAmt8.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CAmt8.Location = New System.Drawing.Point(81, 4)
        Me.CAmt8.Margin = New System.Windows.Forms.Padding(4)
        Me.CAmt8.Name = "CAmt8"
        Me.CAmt8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.CAmt8.Properties.DisplayFormat.FormatString = "###0"
        Me.CAmt8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt8.Properties.EditFormat.FormatString = "###0"
        Me.CAmt8.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt8.Properties.Mask.EditMask = "###0"
        Me.CAmt8.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CAmt8.Size = New System.Drawing.Size(61, 22)
        Me.CAmt8.TabIndex = 1
        '
        'CSum8
        '
        Me.CSum8.EditValue = 0
        Me.CSum8.Enabled = False
        Me.CSum8.Location = New System.Drawing.Point(169, 1)
        Me.CSum8.Margin = New System.Windows.Forms.Padding(4)
        Me.CSum8.Name = "CSum8"
        Me.CSum8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CSum8.Properties.Appearance.Options.UseFont = True
        Me.CSum8.Properties.Appearance.Options.UseTextOptions = True
        Me.CSum8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CSum8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.CSum8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.CSum8.Properties.DisplayFormat.FormatString = "c2"
        Me.CSum8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CSum8.Properties.ReadOnly = True
        Me.CSum8.Size = New System.Drawing.Size(99, 27)
        Me.CSum8.TabIndex = 2
        '
        'C4
        '
        Me.C4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.C4.Controls.Add(Me.LC4)
        Me.C4.Controls.Add(Me.CAmt4)
        Me.C4.Controls.Add(Me.CSum4)
        Me.C4.Location = New System.Drawing.Point(0, 116)
        Me.C4.Margin = New System.Windows.Forms.Padding(4)
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(281, 31)
        Me.C4.TabIndex = 3
        '
        'LC4
        '
        Me.LC4.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LC4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LC4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LC4.Location = New System.Drawing.Point(0, 5)
        Me.LC4.Margin = New System.Windows.Forms.Padding(4)
        Me.LC4.Name = "LC4"
        Me.LC4.Size = New System.Drawing.Size(62, 20)
        Me.LC4.TabIndex = 0
        Me.LC4.Text = "20Ct"
        '
        'CAmt4
        '
        Me.CAmt4.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CAmt4.Location = New System.Drawing.Point(81, 4)
        Me.CAmt4.Margin = New System.Windows.Forms.Padding(4)
        Me.CAmt4.Name = "CAmt4"
        Me.CAmt4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.CAmt4.Properties.DisplayFormat.FormatString = "###0"
        Me.CAmt4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt4.Properties.EditFormat.FormatString = "###0"
        Me.CAmt4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt4.Properties.Mask.EditMask = "###0"
        Me.CAmt4.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CAmt4.Size = New System.Drawing.Size(61, 22)
        Me.CAmt4.TabIndex = 1
        '
        'CSum4
        '
        Me.CSum4.EditValue = 0
        Me.CSum4.Enabled = False
        Me.CSum4.Location = New System.Drawing.Point(169, 1)
        Me.CSum4.Margin = New System.Windows.Forms.Padding(4)
        Me.CSum4.Name = "CSum4"
        Me.CSum4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CSum4.Properties.Appearance.Options.UseFont = True
        Me.CSum4.Properties.Appearance.Options.UseTextOptions = True
        Me.CSum4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CSum4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.CSum4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.CSum4.Properties.DisplayFormat.FormatString = "c2"
        Me.CSum4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CSum4.Properties.ReadOnly = True
        Me.CSum4.Size = New System.Drawing.Size(99, 27)
        Me.CSum4.TabIndex = 2
        '
        'C7
        '
        Me.C7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.C7.Controls.Add(Me.LC7)
        Me.C7.Controls.Add(Me.CAmt7)
        Me.C7.Controls.Add(Me.CSum7)
        Me.C7.Location = New System.Drawing.Point(0, 232)
        Me.C7.Margin = New System.Windows.Forms.Padding(4)
        Me.C7.Name = "C7"
        Me.C7.Size = New System.Drawing.Size(281, 31)
        Me.C7.TabIndex = 6
        '
        'LC7
        '
        Me.LC7.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LC7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LC7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LC7.Location = New System.Drawing.Point(0, 5)
        Me.LC7.Margin = New System.Windows.Forms.Padding(4)
        Me.LC7.Name = "LC7"
        Me.LC7.Size = New System.Drawing.Size(62, 20)
        Me.LC7.TabIndex = 0
        Me.LC7.Text = "2Ct"
        '
        'CAmt7
        '
        Me.CAmt7.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CAmt7.Location = New System.Drawing.Point(81, 4)
        Me.CAmt7.Margin = New System.Windows.Forms.Padding(4)
        Me.CAmt7.Name = "CAmt7"
        Me.CAmt7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.CAmt7.Properties.DisplayFormat.FormatString = "###0"
        Me.CAmt7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt7.Properties.EditFormat.FormatString = "###0"
        Me.CAmt7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt7.Properties.Mask.EditMask = "###0"
        Me.CAmt7.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CAmt7.Size = New System.Drawing.Size(61, 22)
        Me.CAmt7.TabIndex = 1
        '
        'CSum7
        '
        Me.CSum7.EditValue = 0
        Me.CSum7.Enabled = False
        Me.CSum7.Location = New System.Drawing.Point(169, 1)
        Me.CSum7.Margin = New System.Windows.Forms.Padding(4)
        Me.CSum7.Name = "CSum7"
        Me.CSum7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CSum7.Properties.Appearance.Options.UseFont = True
        Me.CSum7.Properties.Appearance.Options.UseTextOptions = True
        Me.CSum7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CSum7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.CSum7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.CSum7.Properties.DisplayFormat.FormatString = "c2"
        Me.CSum7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CSum7.Properties.ReadOnly = True
        Me.CSum7.Size = New System.Drawing.Size(99, 27)
        Me.CSum7.TabIndex = 2
        '
        'C5
        '
        Me.C5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.C5.Controls.Add(Me.LC5)
        Me.C5.Controls.Add(Me.CAmt5)
        Me.C5.Controls.Add(Me.CSum5)
        Me.C5.Location = New System.Drawing.Point(0, 155)
        Me.C5.Margin = New System.Windows.Forms.Padding(4)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(281, 31)
        Me.C5.TabIndex = 4
        '
        'LC5
        '
        Me.LC5.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LC5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LC5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LC5.Location = New System.Drawing.Point(0, 5)
        Me.LC5.Margin = New System.Windows.Forms.Padding(4)
        Me.LC5.Name = "LC5"
        Me.LC5.Size = New System.Drawing.Size(62, 20)
        Me.LC5.TabIndex = 0
        Me.LC5.Text = "10Ct"
        '
        'CAmt5
        '
        Me.CAmt5.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CAmt5.Location = New System.Drawing.Point(81, 4)
        Me.CAmt5.Margin = New System.Windows.Forms.Padding(4)
        Me.CAmt5.Name = "CAmt5"
        Me.CAmt5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.CAmt5.Properties.DisplayFormat.FormatString = "###0"
        Me.CAmt5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt5.Properties.EditFormat.FormatString = "###0"
        Me.CAmt5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt5.Properties.Mask.EditMask = "###0"
        Me.CAmt5.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CAmt5.Size = New System.Drawing.Size(61, 22)
        Me.CAmt5.TabIndex = 1
        '
        'C3
        '
        Me.C3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.C3.Controls.Add(Me.LC3)
        Me.C3.Controls.Add(Me.CAmt3)
        Me.C3.Controls.Add(Me.CSum3)
        Me.C3.Location = New System.Drawing.Point(0, 78)
        Me.C3.Margin = New System.Windows.Forms.Padding(4)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(281, 31)
        Me.C3.TabIndex = 2
        '
        'LC3
        '
        Me.LC3.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LC3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LC3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LC3.Location = New System.Drawing.Point(0, 5)
        Me.LC3.Margin = New System.Windows.Forms.Padding(4)
        Me.LC3.Name = "LC3"
        Me.LC3.Size = New System.Drawing.Size(62, 20)
        Me.LC3.TabIndex = 0
        Me.LC3.Text = "50Ct"
        '
        'CAmt3
        '
        Me.CAmt3.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CAmt3.Location = New System.Drawing.Point(81, 4)
        Me.CAmt3.Margin = New System.Windows.Forms.Padding(4)
        Me.CAmt3.Name = "CAmt3"
        Me.CAmt3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.CAmt3.Properties.DisplayFormat.FormatString = "###0"
        Me.CAmt3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt3.Properties.EditFormat.FormatString = "###0"
        Me.CAmt3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt3.Properties.Mask.EditMask = "###0"
        Me.CAmt3.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CAmt3.Size = New System.Drawing.Size(61, 22)
        Me.CAmt3.TabIndex = 1
        '
        'CSum3
        '
        Me.CSum3.EditValue = 0
        Me.CSum3.Enabled = False
        Me.CSum3.Location = New System.Drawing.Point(169, 1)
        Me.CSum3.Margin = New System.Windows.Forms.Padding(4)
        Me.CSum3.Name = "CSum3"
        Me.CSum3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CSum3.Properties.Appearance.Options.UseFont = True
        Me.CSum3.Properties.Appearance.Options.UseTextOptions = True
        Me.CSum3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CSum3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.CSum3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.CSum3.Properties.DisplayFormat.FormatString = "c2"
        Me.CSum3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CSum3.Properties.ReadOnly = True
        Me.CSum3.Size = New System.Drawing.Size(99, 27)
        Me.CSum3.TabIndex = 2
        '
        'C2
        '
        Me.C2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.C2.Controls.Add(Me.LC2)
        Me.C2.Controls.Add(Me.CAmt2)
        Me.C2.Controls.Add(Me.CSum2)
        Me.C2.Location = New System.Drawing.Point(0, 39)
        Me.C2.Margin = New System.Windows.Forms.Padding(4)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(281, 31)
        Me.C2.TabIndex = 1
        '
        'LC2
        '
        Me.LC2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LC2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LC2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LC2.Location = New System.Drawing.Point(0, 5)
        Me.LC2.Margin = New System.Windows.Forms.Padding(4)
        Me.LC2.Name = "LC2"
        Me.LC2.Size = New System.Drawing.Size(62, 20)
        Me.LC2.TabIndex = 0
        Me.LC2.Text = "1€"
        '
        'CAmt2
        '
        Me.CAmt2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CAmt2.Location = New System.Drawing.Point(81, 4)
        Me.CAmt2.Margin = New System.Windows.Forms.Padding(4)
        Me.CAmt2.Name = "CAmt2"
        Me.CAmt2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.CAmt2.Properties.DisplayFormat.FormatString = "###0"
        Me.CAmt2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt2.Properties.EditFormat.FormatString = "###0"
        Me.CAmt2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt2.Properties.Mask.EditMask = "###0"
        Me.CAmt2.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CAmt2.Size = New System.Drawing.Size(61, 22)
        Me.CAmt2.TabIndex = 1
        '
        'CSum2
        '
        Me.CSum2.EditValue = 0
        Me.CSum2.Enabled = False
        Me.CSum2.Location = New System.Drawing.Point(169, 1)
        Me.CSum2.Margin = New System.Windows.Forms.Padding(4)
        Me.CSum2.Name = "CSum2"
        Me.CSum2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CSum2.Properties.Appearance.Options.UseFont = True
        Me.CSum2.Properties.Appearance.Options.UseTextOptions = True
        Me.CSum2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CSum2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.CSum2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.CSum2.Properties.DisplayFormat.FormatString = "c2"
        Me.CSum2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CSum2.Properties.ReadOnly = True
        Me.CSum2.Size = New System.Drawing.Size(99, 27)
        Me.CSum2.TabIndex = 2
        '
        'C1
        '
        Me.C1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.C1.Controls.Add(Me.LC1)
        Me.C1.Controls.Add(Me.CAmt1)
        Me.C1.Controls.Add(Me.CSum1)
        Me.C1.Location = New System.Drawing.Point(0, 0)
        Me.C1.Margin = New System.Windows.Forms.Padding(4)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(281, 31)
        Me.C1.TabIndex = 0
        '
        'LC1
        '
        Me.LC1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LC1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LC1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LC1.Location = New System.Drawing.Point(0, 5)
        Me.LC1.Margin = New System.Windows.Forms.Padding(4)
        Me.LC1.Name = "LC1"
        Me.LC1.Size = New System.Drawing.Size(62, 20)
        Me.LC1.TabIndex = 0
        Me.LC1.Text = "2€"
        '
        'CAmt1
        '
        Me.CAmt1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CAmt1.Location = New System.Drawing.Point(81, 4)
        Me.CAmt1.Margin = New System.Windows.Forms.Padding(4)
        Me.CAmt1.Name = "CAmt1"
        Me.CAmt1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.CAmt1.Properties.DisplayFormat.FormatString = "###0"
        Me.CAmt1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt1.Properties.EditFormat.FormatString = "###0"
        Me.CAmt1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CAmt1.Properties.Mask.EditMask = "###0"
        Me.CAmt1.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CAmt1.Size = New System.Drawing.Size(61, 22)
        Me.CAmt1.TabIndex = 1
        '
        'CSum1
        '
        Me.CSum1.EditValue = 0
        Me.CSum1.Enabled = False
        Me.CSum1.Location = New System.Drawing.Point(169, 1)
        Me.CSum1.Margin = New System.Windows.Forms.Padding(4)
        Me.CSum1.Name = "CSum1"
        Me.CSum1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CSum1.Properties.Appearance.Options.UseFont = True
        Me.CSum1.Properties.Appearance.Options.UseTextOptions = True
        Me.CSum1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CSum1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.CSum1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.CSum1.Properties.DisplayFormat.FormatString = "c2"
        Me.CSum1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CSum1.Properties.ReadOnly = True
        Me.CSum1.Size = New System.Drawing.Size(99, 27)
        Me.CSum1.TabIndex = 2
        '
        'BillPanel
        '
        Me.BillPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BillPanel.Controls.Add(Me.B6)
        Me.BillPanel.Controls.Add(Me.B8)
        Me.BillPanel.Controls.Add(Me.B4)
        Me.BillPanel.Controls.Add(Me.B7)
        Me.BillPanel.Controls.Add(Me.B5)
        Me.BillPanel.Controls.Add(Me.B3)
        Me.BillPanel.Controls.Add(Me.B2)
        Me.BillPanel.Controls.Add(Me.B1)
        Me.BillPanel.Location = New System.Drawing.Point(19, 36)
        Me.BillPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.BillPanel.Name = "BillPanel"
        Me.BillPanel.Size = New System.Drawing.Size(296, 310)
        Me.BillPanel.TabIndex = 0
        '
        'B6
        '
        Me.B6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.B6.Controls.Add(Me.LB6)
        Me.B6.Controls.Add(Me.BAmt6)
        Me.B6.Controls.Add(Me.BSum6)
        Me.B6.Location = New System.Drawing.Point(0, 194)
        Me.B6.Margin = New System.Windows.Forms.Padding(4)
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(281, 31)
        Me.B6.TabIndex = 5
        '
        'LB6
        '
        Me.LB6.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LB6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LB6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LB6.Location = New System.Drawing.Point(0, 5)
        Me.LB6.Margin = New System.Windows.Forms.Padding(4)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(62, 20)
        Me.LB6.TabIndex = 0
        Me.LB6.Text = "10€"
        '
        'BAmt6
        '
        Me.BAmt6.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BAmt6.Location = New System.Drawing.Point(81, 4)
        Me.BAmt6.Margin = New System.Windows.Forms.Padding(4)
        Me.BAmt6.Name = "BAmt6"
        Me.BAmt6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BAmt6.Properties.DisplayFormat.FormatString = "###0"
        Me.BAmt6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt6.Properties.EditFormat.FormatString = "###0"
        Me.BAmt6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt6.Properties.Mask.EditMask = "###0"
        Me.BAmt6.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.BAmt6.Size = New System.Drawing.Size(61, 22)
        Me.BAmt6.TabIndex = 1
        '
        'B8
        '
        Me.B8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.B8.Controls.Add(Me.LB8)
        Me.B8.Controls.Add(Me.BAmt8)
        Me.B8.Controls.Add(Me.BSum8)
        Me.B8.Location = New System.Drawing.Point(0, 271)
        Me.B8.Margin = New System.Windows.Forms.Padding(4)
        Me.B8.Name = "B8"
        Me.B8.Size = New System.Drawing.Size(281, 31)
        Me.B8.TabIndex = 7
        Me.B8.Visible = False
        '
        'LB8
        '
        Me.LB8.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LB8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LB8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LB8.Location = New System.Drawing.Point(0, 5)
        Me.LB8.Margin = New System.Windows.Forms.Padding(4)
        Me.LB8.Name = "LB8"
        Me.LB8.Size = New System.Drawing.Size(62, 20)
        Me.LB8.TabIndex = 0
        Me.LB8.Text = "0€"
        '
        'BAmt8
        '
        Me.BAmt8.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BAmt8.Location = New System.Drawing.Point(81, 4)
        Me.BAmt8.Margin = New System.Windows.Forms.Padding(4)
        Me.BAmt8.Name = "BAmt8"
        Me.BAmt8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BAmt8.Properties.DisplayFormat.FormatString = "###0"
        Me.BAmt8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt8.Properties.EditFormat.FormatString = "###0"
        Me.BAmt8.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt8.Properties.Mask.EditMask = "###0"
        Me.BAmt8.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.BAmt8.Size = New System.Drawing.Size(61, 22)
        Me.BAmt8.TabIndex = 1
        '
        'BSum8
        '
        Me.BSum8.EditValue = 0
        Me.BSum8.Enabled = False
        Me.BSum8.Location = New System.Drawing.Point(169, 1)
        Me.BSum8.Margin = New System.Windows.Forms.Padding(4)
        Me.BSum8.Name = "BSum8"
        Me.BSum8.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BSum8.Properties.Appearance.Options.UseFont = True
        Me.BSum8.Properties.Appearance.Options.UseTextOptions = True
        Me.BSum8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BSum8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSum8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSum8.Properties.DisplayFormat.FormatString = "c2"
        Me.BSum8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSum8.Properties.ReadOnly = True
        Me.BSum8.Size = New System.Drawing.Size(99, 27)
        Me.BSum8.TabIndex = 2
        '
        'B4
        '
        Me.B4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.B4.Controls.Add(Me.LB4)
        Me.B4.Controls.Add(Me.BAmt4)
        Me.B4.Controls.Add(Me.BSum4)
        Me.B4.Location = New System.Drawing.Point(0, 116)
        Me.B4.Margin = New System.Windows.Forms.Padding(4)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(281, 31)
        Me.B4.TabIndex = 3
        '
        'LB4
        '
        Me.LB4.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LB4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LB4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LB4.Location = New System.Drawing.Point(0, 5)
        Me.LB4.Margin = New System.Windows.Forms.Padding(4)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(62, 20)
        Me.LB4.TabIndex = 0
        Me.LB4.Text = "50€"
        '
        'BAmt4
        '
        Me.BAmt4.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BAmt4.Location = New System.Drawing.Point(81, 4)
        Me.BAmt4.Margin = New System.Windows.Forms.Padding(4)
        Me.BAmt4.Name = "BAmt4"
        Me.BAmt4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BAmt4.Properties.DisplayFormat.FormatString = "###0"
        Me.BAmt4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt4.Properties.EditFormat.FormatString = "###0"
        Me.BAmt4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt4.Properties.Mask.EditMask = "###0"
        Me.BAmt4.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.BAmt4.Size = New System.Drawing.Size(61, 22)
        Me.BAmt4.TabIndex = 1
        '
        'BSum4
        '
        Me.BSum4.EditValue = 0
        Me.BSum4.Enabled = False
        Me.BSum4.Location = New System.Drawing.Point(169, 1)
        Me.BSum4.Margin = New System.Windows.Forms.Padding(4)
        Me.BSum4.Name = "BSum4"
        Me.BSum4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BSum4.Properties.Appearance.Options.UseFont = True
        Me.BSum4.Properties.Appearance.Options.UseTextOptions = True
        Me.BSum4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BSum4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSum4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSum4.Properties.DisplayFormat.FormatString = "c2"
        Me.BSum4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSum4.Properties.ReadOnly = True
        Me.BSum4.Size = New System.Drawing.Size(99, 27)
        Me.BSum4.TabIndex = 2
        '
        'B7
        '
        Me.B7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.B7.Controls.Add(Me.LB7)
        Me.B7.Controls.Add(Me.BAmt7)
        Me.B7.Controls.Add(Me.BSum7)
        Me.B7.Location = New System.Drawing.Point(0, 232)
        Me.B7.Margin = New System.Windows.Forms.Padding(4)
        Me.B7.Name = "B7"
        Me.B7.Size = New System.Drawing.Size(281, 31)
        Me.B7.TabIndex = 6
        '
        'LB7
        '
        Me.LB7.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LB7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LB7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LB7.Location = New System.Drawing.Point(0, 5)
        Me.LB7.Margin = New System.Windows.Forms.Padding(4)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(62, 20)
        Me.LB7.TabIndex = 0
        Me.LB7.Text = "5€"
        '
        'BAmt7
        '
        Me.BAmt7.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BAmt7.Location = New System.Drawing.Point(81, 4)
        Me.BAmt7.Margin = New System.Windows.Forms.Padding(4)
        Me.BAmt7.Name = "BAmt7"
        Me.BAmt7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BAmt7.Properties.DisplayFormat.FormatString = "###0"
        Me.BAmt7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt7.Properties.EditFormat.FormatString = "###0"
        Me.BAmt7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt7.Properties.Mask.EditMask = "###0"
        Me.BAmt7.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.BAmt7.Size = New System.Drawing.Size(61, 22)
        Me.BAmt7.TabIndex = 1
        '
        'BSum7
        '
        Me.BSum7.EditValue = 0
        Me.BSum7.Enabled = False
        Me.BSum7.Location = New System.Drawing.Point(169, 1)
        Me.BSum7.Margin = New System.Windows.Forms.Padding(4)
        Me.BSum7.Name = "BSum7"
        Me.BSum7.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BSum7.Properties.Appearance.Options.UseFont = True
        Me.BSum7.Properties.Appearance.Options.UseTextOptions = True
        Me.BSum7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BSum7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSum7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSum7.Properties.DisplayFormat.FormatString = "c2"
        Me.BSum7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSum7.Properties.ReadOnly = True
        Me.BSum7.Size = New System.Drawing.Size(99, 27)
        Me.BSum7.TabIndex = 2
        '
        'B5
        '
        Me.B5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.B5.Controls.Add(Me.LB5)
        Me.B5.Controls.Add(Me.BAmt5)
        Me.B5.Controls.Add(Me.BSum5)
        Me.B5.Location = New System.Drawing.Point(0, 155)
        Me.B5.Margin = New System.Windows.Forms.Padding(4)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(281, 31)
        Me.B5.TabIndex = 4
        '
        'LB5
        '
        Me.LB5.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LB5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LB5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LB5.Location = New System.Drawing.Point(0, 5)
        Me.LB5.Margin = New System.Windows.Forms.Padding(4)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(62, 20)
        Me.LB5.TabIndex = 0
        Me.LB5.Text = "20€"
        '
        'BAmt5
        '
        Me.BAmt5.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BAmt5.Location = New System.Drawing.Point(81, 4)
        Me.BAmt5.Margin = New System.Windows.Forms.Padding(4)
        Me.BAmt5.Name = "BAmt5"
        Me.BAmt5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BAmt5.Properties.DisplayFormat.FormatString = "###0"
        Me.BAmt5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt5.Properties.EditFormat.FormatString = "###0"
        Me.BAmt5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt5.Properties.Mask.EditMask = "###0"
        Me.BAmt5.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.BAmt5.Size = New System.Drawing.Size(61, 22)
        Me.BAmt5.TabIndex = 1
        '
        'B3
        '
        Me.B3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.B3.Controls.Add(Me.LB3)
        Me.B3.Controls.Add(Me.BAmt3)
        Me.B3.Controls.Add(Me.BSum3)
        Me.B3.Location = New System.Drawing.Point(0, 78)
        Me.B3.Margin = New System.Windows.Forms.Padding(4)
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(281, 31)
        Me.B3.TabIndex = 2
        '
        'LB3
        '
        Me.LB3.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LB3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LB3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LB3.Location = New System.Drawing.Point(0, 5)
        Me.LB3.Margin = New System.Windows.Forms.Padding(4)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(62, 20)
        Me.LB3.TabIndex = 0
        Me.LB3.Text = "100€"
        '
        'BAmt3
        '
        Me.BAmt3.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BAmt3.Location = New System.Drawing.Point(81, 4)
        Me.BAmt3.Margin = New System.Windows.Forms.Padding(4)
        Me.BAmt3.Name = "BAmt3"
        Me.BAmt3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BAmt3.Properties.DisplayFormat.FormatString = "###0"
        Me.BAmt3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt3.Properties.EditFormat.FormatString = "###0"
        Me.BAmt3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt3.Properties.Mask.EditMask = "###0"
        Me.BAmt3.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.BAmt3.Size = New System.Drawing.Size(61, 22)
        Me.BAmt3.TabIndex = 1
        '
        'BSum3
        '
        Me.BSum3.EditValue = 0
        Me.BSum3.Enabled = False
        Me.BSum3.Location = New System.Drawing.Point(169, 1)
        Me.BSum3.Margin = New System.Windows.Forms.Padding(4)
        Me.BSum3.Name = "BSum3"
        Me.BSum3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BSum3.Properties.Appearance.Options.UseFont = True
        Me.BSum3.Properties.Appearance.Options.UseTextOptions = True
        Me.BSum3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BSum3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSum3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSum3.Properties.DisplayFormat.FormatString = "c2"
        Me.BSum3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSum3.Properties.ReadOnly = True
        Me.BSum3.Size = New System.Drawing.Size(99, 27)
        Me.BSum3.TabIndex = 2
        '
        'B2
        '
        Me.B2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.B2.Controls.Add(Me.LB2)
        Me.B2.Controls.Add(Me.BAmt2)
        Me.B2.Controls.Add(Me.BSum2)
        Me.B2.Location = New System.Drawing.Point(0, 39)
        Me.B2.Margin = New System.Windows.Forms.Padding(4)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(281, 31)
        Me.B2.TabIndex = 1
        '
        'LB2
        '
        Me.LB2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LB2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LB2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LB2.Location = New System.Drawing.Point(0, 5)
        Me.LB2.Margin = New System.Windows.Forms.Padding(4)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(62, 20)
        Me.LB2.TabIndex = 0
        Me.LB2.Text = "200€"
        '
        'BAmt2
        '
        Me.BAmt2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BAmt2.Location = New System.Drawing.Point(81, 4)
        Me.BAmt2.Margin = New System.Windows.Forms.Padding(4)
        Me.BAmt2.Name = "BAmt2"
        Me.BAmt2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BAmt2.Properties.DisplayFormat.FormatString = "###0"
        Me.BAmt2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt2.Properties.EditFormat.FormatString = "###0"
        Me.BAmt2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt2.Properties.Mask.EditMask = "###0"
        Me.BAmt2.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.BAmt2.Size = New System.Drawing.Size(61, 22)
        Me.BAmt2.TabIndex = 1
        '
        'BSum2
        '
        Me.BSum2.EditValue = 0
        Me.BSum2.Enabled = False
        Me.BSum2.Location = New System.Drawing.Point(169, 1)
        Me.BSum2.Margin = New System.Windows.Forms.Padding(4)
        Me.BSum2.Name = "BSum2"
        Me.BSum2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BSum2.Properties.Appearance.Options.UseFont = True
        Me.BSum2.Properties.Appearance.Options.UseTextOptions = True
        Me.BSum2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BSum2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSum2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSum2.Properties.DisplayFormat.FormatString = "c2"
        Me.BSum2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSum2.Properties.ReadOnly = True
        Me.BSum2.Size = New System.Drawing.Size(99, 27)
        Me.BSum2.TabIndex = 2
        '
        'B1
        '
        Me.B1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.B1.Controls.Add(Me.LB1)
        Me.B1.Controls.Add(Me.BSum1)
        Me.B1.Controls.Add(Me.BAmt1)
        Me.B1.Location = New System.Drawing.Point(0, 0)
        Me.B1.Margin = New System.Windows.Forms.Padding(4)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(281, 31)
        Me.B1.TabIndex = 0
        '
        'LB1
        '
        Me.LB1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LB1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LB1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LB1.Location = New System.Drawing.Point(0, 6)
        Me.LB1.Margin = New System.Windows.Forms.Padding(4)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(62, 20)
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "500€"
        '
        'BSum1
        '
        Me.BSum1.EditValue = 0
        Me.BSum1.Enabled = False
        Me.BSum1.Location = New System.Drawing.Point(169, 1)
        Me.BSum1.Margin = New System.Windows.Forms.Padding(4)
        Me.BSum1.Name = "BSum1"
        Me.BSum1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BSum1.Properties.Appearance.Options.UseFont = True
        Me.BSum1.Properties.Appearance.Options.UseTextOptions = True
        Me.BSum1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BSum1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSum1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSum1.Properties.DisplayFormat.FormatString = "c2"
        Me.BSum1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSum1.Properties.ReadOnly = True
        Me.BSum1.Size = New System.Drawing.Size(99, 27)
        Me.BSum1.TabIndex = 2
        '
        'BAmt1
        '
        Me.BAmt1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BAmt1.Location = New System.Drawing.Point(81, 4)
        Me.BAmt1.Margin = New System.Windows.Forms.Padding(4)
        Me.BAmt1.Name = "BAmt1"
        Me.BAmt1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.BAmt1.Properties.DisplayFormat.FormatString = "###0"
        Me.BAmt1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt1.Properties.EditFormat.FormatString = "###0"
        Me.BAmt1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BAmt1.Properties.Mask.EditMask = "###0"
        Me.BAmt1.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.BAmt1.Size = New System.Drawing.Size(61, 22)
        Me.BAmt1.TabIndex = 1
        '
        'SignalPanel
        '
        Me.SignalPanel.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.SignalPanel.Appearance.Options.UseBackColor = True
        Me.SignalPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SignalPanel.Controls.Add(Me.warning)
        Me.SignalPanel.Controls.Add(Me.difference_bar)
        Me.SignalPanel.Controls.Add(Me.Label3)
        Me.SignalPanel.Controls.Add(Me.Summe_bar)
        Me.SignalPanel.Controls.Add(Me.Label2)
        Me.SignalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SignalPanel.Location = New System.Drawing.Point(2, 354)
        Me.SignalPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SignalPanel.LookAndFeel.UseWindowsXPTheme = True
        Me.SignalPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.SignalPanel.Name = "SignalPanel"
        Me.SignalPanel.Size = New System.Drawing.Size(635, 80)
        Me.SignalPanel.TabIndex = 0
        '
        'warning
        '
        Me.warning.Image = CType(resources.GetObject("warning.Image"), System.Drawing.Image)
        Me.warning.Location = New System.Drawing.Point(16, 19)
        Me.warning.Margin = New System.Windows.Forms.Padding(4)
        Me.warning.Name = "warning"
        Me.warning.Size = New System.Drawing.Size(51, 44)
        Me.warning.TabIndex = 10
        Me.warning.TabStop = False
        Me.warning.Visible = False
        '
        'difference_bar
        '
        Me.difference_bar.EditValue = 0
        Me.difference_bar.Location = New System.Drawing.Point(429, 44)
        Me.difference_bar.Margin = New System.Windows.Forms.Padding(4)
        Me.difference_bar.Name = "difference_bar"
        Me.difference_bar.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.difference_bar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.difference_bar.Properties.Appearance.Options.UseBackColor = True
        Me.difference_bar.Properties.Appearance.Options.UseFont = True
        Me.difference_bar.Properties.Appearance.Options.UseTextOptions = True
        Me.difference_bar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.difference_bar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.difference_bar.Properties.DisplayFormat.FormatString = "c2"
        Me.difference_bar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.difference_bar.Properties.EditFormat.FormatString = "c2"
        Me.difference_bar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.difference_bar.Properties.Mask.EditMask = "c"
        Me.difference_bar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.difference_bar.Size = New System.Drawing.Size(166, 25)
        Me.difference_bar.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(196, 46)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Differenz"
        '
        'Summe_bar
        '
        Me.Summe_bar.EditValue = 0
        Me.Summe_bar.Location = New System.Drawing.Point(449, 10)
        Me.Summe_bar.Margin = New System.Windows.Forms.Padding(4)
        Me.Summe_bar.Name = "Summe_bar"
        Me.Summe_bar.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.Summe_bar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Summe_bar.Properties.Appearance.Options.UseBackColor = True
        Me.Summe_bar.Properties.Appearance.Options.UseFont = True
        Me.Summe_bar.Properties.Appearance.Options.UseTextOptions = True
        Me.Summe_bar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Summe_bar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Summe_bar.Properties.DisplayFormat.FormatString = "c2"
        Me.Summe_bar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Summe_bar.Properties.EditFormat.FormatString = "c2"
        Me.Summe_bar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Summe_bar.Properties.Mask.EditMask = "c"
        Me.Summe_bar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Summe_bar.Size = New System.Drawing.Size(146, 29)
        Me.Summe_bar.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(196, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(236, 25)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Gezählter Kasseninhalt"
        '
        'GroupIncome
        '
        Me.GroupIncome.Controls.Add(Me.PanelControl7)
        Me.GroupIncome.Controls.Add(Me.LabelControl23)
        Me.GroupIncome.Controls.Add(Me.k_startbestand)
        Me.GroupIncome.Controls.Add(Me.LabelControl1)
        Me.GroupIncome.Controls.Add(Me.LabelControl2)
        Me.GroupIncome.Controls.Add(Me.k_gegeben)
        Me.GroupIncome.Controls.Add(Me.k_ausgegeben)
        Me.GroupIncome.Location = New System.Drawing.Point(30, 15)
        Me.GroupIncome.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupIncome.Name = "GroupIncome"
        Me.GroupIncome.Size = New System.Drawing.Size(639, 172)
        Me.GroupIncome.TabIndex = 11
        Me.GroupIncome.Text = "Tageseinnahmen"
        '
        'PanelControl7
        '
        Me.PanelControl7.Appearance.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PanelControl7.Appearance.Options.UseBackColor = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.ShowDailyIncomes)
        Me.PanelControl7.Controls.Add(Me.k_summe)
        Me.PanelControl7.Controls.Add(Me.Label1)
        Me.PanelControl7.Location = New System.Drawing.Point(0, 128)
        Me.PanelControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl7.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl7.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(639, 45)
        Me.PanelControl7.TabIndex = 13
        '
        'ShowDailyIncomes
        '
        Me.ShowDailyIncomes.Image = CType(resources.GetObject("ShowDailyIncomes.Image"), System.Drawing.Image)
        Me.ShowDailyIncomes.Location = New System.Drawing.Point(449, 8)
        Me.ShowDailyIncomes.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowDailyIncomes.Name = "ShowDailyIncomes"
        Me.ShowDailyIncomes.Size = New System.Drawing.Size(176, 29)
        Me.ShowDailyIncomes.TabIndex = 1
        Me.ShowDailyIncomes.Text = "Zeige Tageseinnahmen"
        '
        'k_summe
        '
        Me.k_summe.EditValue = 0
        Me.k_summe.Location = New System.Drawing.Point(258, 6)
        Me.k_summe.Margin = New System.Windows.Forms.Padding(4)
        Me.k_summe.Name = "k_summe"
        Me.k_summe.Properties.Appearance.BackColor = System.Drawing.SystemColors.ControlDark
        Me.k_summe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.k_summe.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.k_summe.Properties.Appearance.Options.UseBackColor = True
        Me.k_summe.Properties.Appearance.Options.UseFont = True
        Me.k_summe.Properties.Appearance.Options.UseForeColor = True
        Me.k_summe.Properties.Appearance.Options.UseTextOptions = True
        Me.k_summe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_summe.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.k_summe.Properties.DisplayFormat.FormatString = "c2"
        Me.k_summe.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.k_summe.Properties.EditFormat.FormatString = "c2"
        Me.k_summe.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.k_summe.Properties.Mask.EditMask = "c"
        Me.k_summe.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_summe.Properties.ReadOnly = True
        Me.k_summe.Size = New System.Drawing.Size(165, 29)
        Me.k_summe.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(66, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kasseninhalt Soll"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl23.Location = New System.Drawing.Point(74, 92)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(132, 21)
        Me.LabelControl23.TabIndex = 9
        Me.LabelControl23.Text = "BAR Ausgaben ./."
        '
        'k_startbestand
        '
        Me.k_startbestand.EditValue = 0
        Me.k_startbestand.Location = New System.Drawing.Point(258, 34)
        Me.k_startbestand.Margin = New System.Windows.Forms.Padding(4)
        Me.k_startbestand.Name = "k_startbestand"
        Me.k_startbestand.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.k_startbestand.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_startbestand.Properties.Appearance.Options.UseBackColor = True
        Me.k_startbestand.Properties.Appearance.Options.UseFont = True
        Me.k_startbestand.Properties.Appearance.Options.UseTextOptions = True
        Me.k_startbestand.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_startbestand.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.k_startbestand.Properties.DisplayFormat.FormatString = "c2"
        Me.k_startbestand.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.k_startbestand.Properties.EditFormat.FormatString = "c2"
        Me.k_startbestand.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.k_startbestand.Properties.Mask.EditMask = "c"
        Me.k_startbestand.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_startbestand.Properties.ReadOnly = True
        Me.k_startbestand.Size = New System.Drawing.Size(165, 27)
        Me.k_startbestand.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Location = New System.Drawing.Point(74, 66)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(136, 21)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "BAR Einnahmen"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl2.Location = New System.Drawing.Point(74, 41)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(163, 21)
        Me.LabelControl2.TabIndex = 9
        Me.LabelControl2.Text = "Kasseninhalt morgens"
        '
        'k_gegeben
        '
        Me.k_gegeben.EditValue = 0
        Me.k_gegeben.Location = New System.Drawing.Point(258, 60)
        Me.k_gegeben.Margin = New System.Windows.Forms.Padding(4)
        Me.k_gegeben.Name = "k_gegeben"
        Me.k_gegeben.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.k_gegeben.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.k_gegeben.Properties.Appearance.Options.UseBackColor = True
        Me.k_gegeben.Properties.Appearance.Options.UseFont = True
        Me.k_gegeben.Properties.Appearance.Options.UseTextOptions = True
        Me.k_gegeben.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_gegeben.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.k_gegeben.Properties.DisplayFormat.FormatString = "c2"
        Me.k_gegeben.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.k_gegeben.Properties.EditFormat.FormatString = "c2"
        Me.k_gegeben.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.k_gegeben.Properties.Mask.EditMask = "c"
        Me.k_gegeben.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_gegeben.Properties.ReadOnly = True
        Me.k_gegeben.ShowToolTips = False
        Me.k_gegeben.Size = New System.Drawing.Size(165, 27)
        Me.k_gegeben.TabIndex = 1
        '
        'k_ausgegeben
        '
        Me.k_ausgegeben.EditValue = 0
        Me.k_ausgegeben.Location = New System.Drawing.Point(258, 88)
        Me.k_ausgegeben.Margin = New System.Windows.Forms.Padding(4)
        Me.k_ausgegeben.Name = "k_ausgegeben"
        Me.k_ausgegeben.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.k_ausgegeben.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.k_ausgegeben.Properties.Appearance.Options.UseBackColor = True
        Me.k_ausgegeben.Properties.Appearance.Options.UseFont = True
        Me.k_ausgegeben.Properties.Appearance.Options.UseTextOptions = True
        Me.k_ausgegeben.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.k_ausgegeben.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.k_ausgegeben.Properties.DisplayFormat.FormatString = "c2"
        Me.k_ausgegeben.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.k_ausgegeben.Properties.EditFormat.FormatString = "c2"
        Me.k_ausgegeben.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.k_ausgegeben.Properties.Mask.EditMask = "c"
        Me.k_ausgegeben.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.k_ausgegeben.Properties.ReadOnly = True
        Me.k_ausgegeben.ShowToolTips = False
        Me.k_ausgegeben.Size = New System.Drawing.Size(165, 27)
        Me.k_ausgegeben.TabIndex = 2
        '
        'Cancel
        '
        Me.Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel.Location = New System.Drawing.Point(448, 684)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(88, 56)
        Me.Cancel.TabIndex = 1
        Me.Cancel.Text = "Abbruch"
        '
        'OK
        '
        Me.OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.OK.Appearance.Options.UseFont = True
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OK.Location = New System.Drawing.Point(542, 684)
        Me.OK.Margin = New System.Windows.Forms.Padding(4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(134, 56)
        Me.OK.TabIndex = 2
        Me.OK.Text = "Abschluss"
        '
        'BookDeficit
        '
        Me.BookDeficit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BookDeficit.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BookDeficit.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BookDeficit.Appearance.Options.UseBackColor = True
        Me.BookDeficit.Appearance.Options.UseFont = True
        Me.BookDeficit.Image = CType(resources.GetObject("BookDeficit.Image"), System.Drawing.Image)
        Me.BookDeficit.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BookDeficit.Location = New System.Drawing.Point(125, 684)
        Me.BookDeficit.Margin = New System.Windows.Forms.Padding(4)
        Me.BookDeficit.Name = "BookDeficit"
        Me.BookDeficit.Size = New System.Drawing.Size(148, 56)
        ToolTipTitleItem1.Text = "Hinweis"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Wenn Sie hier klicken, wird die negative Differenz als Fehlbetrag in Ausgaben geb" & _
            "ucht, ohne dass Sie den Dialog verlassen müssen."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Dies ist kein Ersatz für die Kontrolle der Kasse!"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BookDeficit.SuperTip = SuperToolTip1
        Me.BookDeficit.TabIndex = 10
        Me.BookDeficit.Text = "Fehlbetrag buchen"
        Me.BookDeficit.Visible = False
        '
        'Print
        '
        Me.Print.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Print.Image = CType(resources.GetObject("Print.Image"), System.Drawing.Image)
        Me.Print.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Print.Location = New System.Drawing.Point(26, 684)
        Me.Print.Margin = New System.Windows.Forms.Padding(4)
        Me.Print.Name = "Print"
        Me.Print.Size = New System.Drawing.Size(88, 56)
        Me.Print.TabIndex = 1
        Me.Print.Text = "Drucken"
        '
        'DlgCashCloseDaily
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(691, 755)
        Me.Controls.Add(Me.BookDeficit)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Print)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgCashCloseDaily"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tagesabschluss"
        CType(Me.BSum6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSum5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSum5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSum6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.CoinPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CoinPanel.ResumeLayout(False)
        CType(Me.C6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C6.ResumeLayout(False)
        CType(Me.CAmt6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C8.ResumeLayout(False)
        CType(Me.CAmt8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSum8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C4.ResumeLayout(False)
        CType(Me.CAmt4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSum4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C7.ResumeLayout(False)
        CType(Me.CAmt7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSum7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C5.ResumeLayout(False)
        CType(Me.CAmt5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C3.ResumeLayout(False)
        CType(Me.CAmt3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSum3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C2.ResumeLayout(False)
        CType(Me.CAmt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSum2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1.ResumeLayout(False)
        CType(Me.CAmt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BillPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BillPanel.ResumeLayout(False)
        CType(Me.B6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.B6.ResumeLayout(False)
        CType(Me.BAmt6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.B8.ResumeLayout(False)
        CType(Me.BAmt8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSum8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.B4.ResumeLayout(False)
        CType(Me.BAmt4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSum4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.B7.ResumeLayout(False)
        CType(Me.BAmt7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSum7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.B5.ResumeLayout(False)
        CType(Me.BAmt5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.B3.ResumeLayout(False)
        CType(Me.BAmt3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSum3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.B2.ResumeLayout(False)
        CType(Me.BAmt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSum2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.B1.ResumeLayout(False)
        CType(Me.BSum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BAmt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignalPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SignalPanel.ResumeLayout(False)
        Me.SignalPanel.PerformLayout()
        CType(Me.warning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.difference_bar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Summe_bar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupIncome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupIncome.ResumeLayout(False)
        Me.GroupIncome.PerformLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.k_summe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_startbestand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_gegeben.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.k_ausgegeben.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
