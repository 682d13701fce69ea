<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgPremiumExchange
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgPremiumExchange))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.edPremiums = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.edXchangeAsDiscount = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.edAddPrice = New DevExpress.XtraEditors.TextEdit()
        Me.edXchangedCredits = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.edBonusCredits = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.edLabelCustomerName = New DevExpress.XtraEditors.LabelControl()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.edPremiums, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXchangeAsDiscount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.edAddPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edXchangedCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBonusCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(999, 657)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.edPremiums)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.edXchangeAsDiscount)
        Me.GroupControl2.Location = New System.Drawing.Point(16, 206)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(963, 432)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Prämien"
        '
        'edPremiums
        '
        Me.edPremiums.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edPremiums.Location = New System.Drawing.Point(0, 128)
        Me.edPremiums.MainView = Me.GridView1
        Me.edPremiums.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edPremiums.Name = "edPremiums"
        Me.edPremiums.Size = New System.Drawing.Size(963, 303)
        Me.edPremiums.TabIndex = 1
        Me.edPremiums.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.edPremiums
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(42, 99)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(141, 19)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "Verfügbare Prämien"
        '
        'edXchangeAsDiscount
        '
        Me.edXchangeAsDiscount.Location = New System.Drawing.Point(39, 50)
        Me.edXchangeAsDiscount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edXchangeAsDiscount.Name = "edXchangeAsDiscount"
        Me.edXchangeAsDiscount.Properties.Caption = "Als Rabatt einlösen"
        Me.edXchangeAsDiscount.Size = New System.Drawing.Size(406, 24)
        Me.edXchangeAsDiscount.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.edAddPrice)
        Me.GroupControl1.Controls.Add(Me.edXchangedCredits)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.edBonusCredits)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.edLabelCustomerName)
        Me.GroupControl1.Location = New System.Drawing.Point(16, 14)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(964, 180)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Kundendaten"
        '
        'edAddPrice
        '
        Me.edAddPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.edAddPrice.Location = New System.Drawing.Point(608, 132)
        Me.edAddPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edAddPrice.Name = "edAddPrice"
        Me.edAddPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.edAddPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAddPrice.Properties.Mask.EditMask = "c2"
        Me.edAddPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.edAddPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edAddPrice.Size = New System.Drawing.Size(150, 26)
        Me.edAddPrice.TabIndex = 2
        '
        'edXchangedCredits
        '
        Me.edXchangedCredits.Location = New System.Drawing.Point(228, 132)
        Me.edXchangedCredits.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edXchangedCredits.Name = "edXchangedCredits"
        Me.edXchangedCredits.Properties.Appearance.Options.UseTextOptions = True
        Me.edXchangedCredits.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edXchangedCredits.Size = New System.Drawing.Size(150, 26)
        Me.edXchangedCredits.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(488, 136)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(73, 19)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Zuzahlung"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(39, 136)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(125, 19)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Eingelöste Punkte"
        '
        'edBonusCredits
        '
        Me.edBonusCredits.Location = New System.Drawing.Point(228, 93)
        Me.edBonusCredits.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edBonusCredits.Name = "edBonusCredits"
        Me.edBonusCredits.Properties.ReadOnly = True
        Me.edBonusCredits.Size = New System.Drawing.Size(150, 26)
        Me.edBonusCredits.TabIndex = 2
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
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdClose.Location = New System.Drawing.Point(879, 676)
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
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdOK.Location = New System.Drawing.Point(758, 676)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(112, 64)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "Übernehmen"
        '
        'DlgPremiumExchange
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(1002, 759)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgPremiumExchange"
        Me.Text = "Prämie einlösen"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.edPremiums, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXchangeAsDiscount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.edAddPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edXchangedCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBonusCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edXchangedCredits As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edBonusCredits As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edLabelCustomerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edPremiums As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edXchangeAsDiscount As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents edAddPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
