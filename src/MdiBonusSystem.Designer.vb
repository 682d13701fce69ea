<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiBonusSystem
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Dim frame As ApplicationFrame = MdiParent
        If frame IsNot Nothing Then frame.disposeBonusSystem()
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
        Me.RibbonControlBonus = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RibbonPageBonus = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibGrpCommon = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpBonus = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibGrpPremium = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RBarSave = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarClose = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarNewBonusAction = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarDeleteBonusAction = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarBonusAssistent = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarDeleteBonus = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarNewPremiumAction = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarDeletePremiumAction = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarNewPremium = New DevExpress.XtraBars.BarButtonItem()
        Me.RBarDeletePremium = New DevExpress.XtraBars.BarButtonItem()
        Me.TabControlBonus = New DevExpress.XtraTab.XtraTabControl()
        Me.TabSettings = New DevExpress.XtraTab.XtraTabPage()
        Me.TabBonus = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPremium = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupBonusSystem = New DevExpress.XtraEditors.GroupControl()
        Me.edActivated = New DevExpress.XtraEditors.CheckEdit()
        Me.edIndividualBonus = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelStandardBonus = New DevExpress.XtraEditors.LabelControl()
        Me.edStandardBonus = New DevExpress.XtraEditors.SpinEdit()
        Me.edOnce = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelCredits = New DevExpress.XtraEditors.LabelControl()
        Me.edCredits = New DevExpress.XtraEditors.SpinEdit()
        Me.edExpiryOnOff = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelExpiryTime = New DevExpress.XtraEditors.LabelControl()
        Me.edExpiryTime = New DevExpress.XtraEditors.SpinEdit()
        Me.GroupPremiumSystem = New DevExpress.XtraEditors.GroupControl()
        Me.edPremiumActivated = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelMinCredits = New DevExpress.XtraEditors.LabelControl()
        Me.edMinCredits = New DevExpress.XtraEditors.SpinEdit()
        Me.edStandardPremiumActivated = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelBonusPointsPerEuro = New DevExpress.XtraEditors.LabelControl()
        Me.edBonusPointsPerEuro = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelStandardPremium = New DevExpress.XtraEditors.LabelControl()
        Me.edStandardPremium = New DevExpress.XtraEditors.SpinEdit()
        Me.BonusActionTree = New System.Windows.Forms.TreeView()
        Me.GroupBonusAction = New DevExpress.XtraEditors.GroupControl()
        Me.LabelBonusName = New DevExpress.XtraEditors.LabelControl()
        Me.edBonusName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelBonusDescription = New DevExpress.XtraEditors.LabelControl()
        Me.edBonusDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelBonusValidFrom = New DevExpress.XtraEditors.LabelControl()
        Me.edBonusValidFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelBonusValidTo = New DevExpress.XtraEditors.LabelControl()
        Me.edBonusValidTo = New DevExpress.XtraEditors.DateEdit()
        Me.BonusGrid = New DevExpress.XtraGrid.GridControl()
        Me.BonusGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PremiumActionTree = New System.Windows.Forms.TreeView()
        Me.GroupPremiumAction = New DevExpress.XtraEditors.GroupControl()
        Me.LabelPremiumName = New DevExpress.XtraEditors.LabelControl()
        Me.edPremiumName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPremiumDescription = New DevExpress.XtraEditors.LabelControl()
        Me.edPremiumDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelPremiumValidFrom = New DevExpress.XtraEditors.LabelControl()
        Me.edPremiumValidFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelPremiumValidTo = New DevExpress.XtraEditors.LabelControl()
        Me.edPremiumValidTo = New DevExpress.XtraEditors.DateEdit()
        Me.PremiumGrid = New DevExpress.XtraGrid.GridControl()
        Me.PremiumGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.GroupBonusSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edActivated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIndividualBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStandardBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOnce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edExpiryOnOff.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edExpiryTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPremiumSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPremiumActivated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMinCredits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStandardPremiumActivated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBonusPointsPerEuro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStandardPremium.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBonusAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBonusName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBonusDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBonusValidFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBonusValidTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BonusGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BonusGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPremiumAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPremiumName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPremiumDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPremiumValidFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPremiumValidTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PremiumGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PremiumGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControlBonus
        '
        Me.RibbonControlBonus.Name = "RibbonControlBonus"
        Me.RibbonControlBonus.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RBarSave, Me.RBarClose, Me.RBarNewBonusAction, Me.RBarDeleteBonusAction, Me.RBarBonusAssistent, Me.RBarDeleteBonus, Me.RBarNewPremiumAction, Me.RBarDeletePremiumAction, Me.RBarNewPremium, Me.RBarDeletePremium})
        Me.RibbonControlBonus.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageBonus})
        Me.RibbonControlBonus.SelectedPage = Me.RibbonPageBonus
        '
        'RibbonPageBonus
        '
        Me.RibbonPageBonus.Name = "RibbonPageBonus"
        Me.RibbonPageBonus.Text = "Bonussystem"
        Me.RibbonPageBonus.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibGrpCommon, Me.RibGrpBonus, Me.RibGrpPremium})
        '
        'RibGrpCommon
        '
        Me.RibGrpCommon.Name = "RibGrpCommon"
        Me.RibGrpCommon.Text = "Allgemein"
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarSave)
        Me.RibGrpCommon.ItemLinks.Add(Me.RBarClose)
        '
        'RibGrpBonus
        '
        Me.RibGrpBonus.Name = "RibGrpBonus"
        Me.RibGrpBonus.Text = "Bonusaktionen"
        Me.RibGrpBonus.ItemLinks.Add(Me.RBarNewBonusAction)
        Me.RibGrpBonus.ItemLinks.Add(Me.RBarDeleteBonusAction)
        Me.RibGrpBonus.ItemLinks.Add(Me.RBarBonusAssistent)
        Me.RibGrpBonus.ItemLinks.Add(Me.RBarDeleteBonus)
        '
        'RibGrpPremium
        '
        Me.RibGrpPremium.Name = "RibGrpPremium"
        Me.RibGrpPremium.Text = "Prämien"
        Me.RibGrpPremium.ItemLinks.Add(Me.RBarNewPremiumAction)
        Me.RibGrpPremium.ItemLinks.Add(Me.RBarDeletePremiumAction)
        Me.RibGrpPremium.ItemLinks.Add(Me.RBarNewPremium)
        Me.RibGrpPremium.ItemLinks.Add(Me.RBarDeletePremium)
        '
        'RBarSave
        '
        Me.RBarSave.Name = "RBarSave"
        Me.RBarSave.Caption = "Speichern"
        Me.RBarSave.Id = 1
        '
        'RBarClose
        '
        Me.RBarClose.Name = "RBarClose"
        Me.RBarClose.Caption = "Schließen"
        Me.RBarClose.Id = 2
        '
        'RBarNewBonusAction
        '
        Me.RBarNewBonusAction.Name = "RBarNewBonusAction"
        Me.RBarNewBonusAction.Caption = "Neue Bonusaktion"
        Me.RBarNewBonusAction.Id = 3
        '
        'RBarDeleteBonusAction
        '
        Me.RBarDeleteBonusAction.Name = "RBarDeleteBonusAction"
        Me.RBarDeleteBonusAction.Caption = "Bonusaktion löschen"
        Me.RBarDeleteBonusAction.Id = 4
        '
        'RBarBonusAssistent
        '
        Me.RBarBonusAssistent.Name = "RBarBonusAssistent"
        Me.RBarBonusAssistent.Caption = "Bonuspunkte zuordnen"
        Me.RBarBonusAssistent.Id = 5
        '
        'RBarDeleteBonus
        '
        Me.RBarDeleteBonus.Name = "RBarDeleteBonus"
        Me.RBarDeleteBonus.Caption = "Bonusregel löschen"
        Me.RBarDeleteBonus.Id = 6
        '
        'RBarNewPremiumAction
        '
        Me.RBarNewPremiumAction.Name = "RBarNewPremiumAction"
        Me.RBarNewPremiumAction.Caption = "Neue Prämienaktion"
        Me.RBarNewPremiumAction.Id = 7
        '
        'RBarDeletePremiumAction
        '
        Me.RBarDeletePremiumAction.Name = "RBarDeletePremiumAction"
        Me.RBarDeletePremiumAction.Caption = "Prämienaktion löschen"
        Me.RBarDeletePremiumAction.Id = 8
        '
        'RBarNewPremium
        '
        Me.RBarNewPremium.Name = "RBarNewPremium"
        Me.RBarNewPremium.Caption = "Neue Prämie"
        Me.RBarNewPremium.Id = 9
        '
        'RBarDeletePremium
        '
        Me.RBarDeletePremium.Name = "RBarDeletePremium"
        Me.RBarDeletePremium.Caption = "Prämie löschen"
        Me.RBarDeletePremium.Id = 10
        '
        'TabControlBonus
        '
        Me.TabControlBonus.Location = New System.Drawing.Point(0, 150)
        Me.TabControlBonus.Name = "TabControlBonus"
        Me.TabControlBonus.Size = New System.Drawing.Size(1000, 550)
        Me.TabControlBonus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlBonus.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabSettings, Me.TabBonus, Me.TabPremium})
        Me.TabControlBonus.SelectedTabPage = Me.TabSettings
        '
        'TabSettings
        '
        Me.TabSettings.Controls.Add(Me.GroupBonusSystem)
        Me.TabSettings.Controls.Add(Me.GroupPremiumSystem)
        Me.TabSettings.Name = "TabSettings"
        Me.TabSettings.Text = "Einstellungen"
        '
        'TabBonus
        '
        Me.TabBonus.Controls.Add(Me.BonusActionTree)
        Me.TabBonus.Controls.Add(Me.GroupBonusAction)
        Me.TabBonus.Controls.Add(Me.BonusGrid)
        Me.TabBonus.Name = "TabBonus"
        Me.TabBonus.Text = "Bonusaktionen"
        '
        'TabPremium
        '
        Me.TabPremium.Controls.Add(Me.PremiumActionTree)
        Me.TabPremium.Controls.Add(Me.GroupPremiumAction)
        Me.TabPremium.Controls.Add(Me.PremiumGrid)
        Me.TabPremium.Name = "TabPremium"
        Me.TabPremium.Text = "Prämien"
        '
        'GroupBonusSystem
        '
        Me.GroupBonusSystem.Controls.Add(Me.edActivated)
        Me.GroupBonusSystem.Controls.Add(Me.edIndividualBonus)
        Me.GroupBonusSystem.Controls.Add(Me.LabelStandardBonus)
        Me.GroupBonusSystem.Controls.Add(Me.edStandardBonus)
        Me.GroupBonusSystem.Controls.Add(Me.edOnce)
        Me.GroupBonusSystem.Controls.Add(Me.LabelCredits)
        Me.GroupBonusSystem.Controls.Add(Me.edCredits)
        Me.GroupBonusSystem.Controls.Add(Me.edExpiryOnOff)
        Me.GroupBonusSystem.Controls.Add(Me.LabelExpiryTime)
        Me.GroupBonusSystem.Controls.Add(Me.edExpiryTime)
        Me.GroupBonusSystem.Location = New System.Drawing.Point(12, 12)
        Me.GroupBonusSystem.Name = "GroupBonusSystem"
        Me.GroupBonusSystem.Size = New System.Drawing.Size(470, 300)
        Me.GroupBonusSystem.Text = "Bonuspunkte"
        '
        'edActivated
        '
        Me.edActivated.Location = New System.Drawing.Point(12, 32)
        Me.edActivated.Name = "edActivated"
        Me.edActivated.Size = New System.Drawing.Size(440, 22)
        Me.edActivated.Properties.Caption = "Bonussystem aktiv"
        '
        'edIndividualBonus
        '
        Me.edIndividualBonus.Location = New System.Drawing.Point(12, 60)
        Me.edIndividualBonus.Name = "edIndividualBonus"
        Me.edIndividualBonus.Size = New System.Drawing.Size(440, 22)
        Me.edIndividualBonus.Properties.Caption = "Punkte nach Bonusaktionen (einzelne Artikel und Dienstleistungen)"
        '
        'LabelStandardBonus
        '
        Me.LabelStandardBonus.Location = New System.Drawing.Point(12, 94)
        Me.LabelStandardBonus.Name = "LabelStandardBonus"
        Me.LabelStandardBonus.Size = New System.Drawing.Size(250, 20)
        Me.LabelStandardBonus.Text = "Rechnungsbetrag je Bonusschritt"
        '
        'edStandardBonus
        '
        Me.edStandardBonus.Location = New System.Drawing.Point(280, 91)
        Me.edStandardBonus.Name = "edStandardBonus"
        Me.edStandardBonus.Size = New System.Drawing.Size(120, 26)
        Me.edStandardBonus.Properties.MaxValue = 100000
        '
        'edOnce
        '
        Me.edOnce.Location = New System.Drawing.Point(12, 126)
        Me.edOnce.Name = "edOnce"
        Me.edOnce.Size = New System.Drawing.Size(440, 22)
        Me.edOnce.Properties.Caption = "Punkte nur einmal je Rechnung"
        '
        'LabelCredits
        '
        Me.LabelCredits.Location = New System.Drawing.Point(12, 160)
        Me.LabelCredits.Name = "LabelCredits"
        Me.LabelCredits.Size = New System.Drawing.Size(250, 20)
        Me.LabelCredits.Text = "Punkte je Rechnung"
        '
        'edCredits
        '
        Me.edCredits.Location = New System.Drawing.Point(280, 157)
        Me.edCredits.Name = "edCredits"
        Me.edCredits.Size = New System.Drawing.Size(120, 26)
        Me.edCredits.Properties.MaxValue = 100000
        '
        'edExpiryOnOff
        '
        Me.edExpiryOnOff.Location = New System.Drawing.Point(12, 192)
        Me.edExpiryOnOff.Name = "edExpiryOnOff"
        Me.edExpiryOnOff.Size = New System.Drawing.Size(440, 22)
        Me.edExpiryOnOff.Properties.Caption = "Punkte verfallen"
        '
        'LabelExpiryTime
        '
        Me.LabelExpiryTime.Location = New System.Drawing.Point(12, 226)
        Me.LabelExpiryTime.Name = "LabelExpiryTime"
        Me.LabelExpiryTime.Size = New System.Drawing.Size(250, 20)
        Me.LabelExpiryTime.Text = "Verfall nach Monaten"
        '
        'edExpiryTime
        '
        Me.edExpiryTime.Location = New System.Drawing.Point(280, 223)
        Me.edExpiryTime.Name = "edExpiryTime"
        Me.edExpiryTime.Size = New System.Drawing.Size(120, 26)
        Me.edExpiryTime.Properties.MaxValue = 1000
        '
        'GroupPremiumSystem
        '
        Me.GroupPremiumSystem.Controls.Add(Me.edPremiumActivated)
        Me.GroupPremiumSystem.Controls.Add(Me.LabelMinCredits)
        Me.GroupPremiumSystem.Controls.Add(Me.edMinCredits)
        Me.GroupPremiumSystem.Controls.Add(Me.edStandardPremiumActivated)
        Me.GroupPremiumSystem.Controls.Add(Me.LabelBonusPointsPerEuro)
        Me.GroupPremiumSystem.Controls.Add(Me.edBonusPointsPerEuro)
        Me.GroupPremiumSystem.Controls.Add(Me.LabelStandardPremium)
        Me.GroupPremiumSystem.Controls.Add(Me.edStandardPremium)
        Me.GroupPremiumSystem.Location = New System.Drawing.Point(500, 12)
        Me.GroupPremiumSystem.Name = "GroupPremiumSystem"
        Me.GroupPremiumSystem.Size = New System.Drawing.Size(470, 300)
        Me.GroupPremiumSystem.Text = "Prämien"
        '
        'edPremiumActivated
        '
        Me.edPremiumActivated.Location = New System.Drawing.Point(12, 32)
        Me.edPremiumActivated.Name = "edPremiumActivated"
        Me.edPremiumActivated.Size = New System.Drawing.Size(440, 22)
        Me.edPremiumActivated.Properties.Caption = "Prämiensystem aktiv"
        '
        'LabelMinCredits
        '
        Me.LabelMinCredits.Location = New System.Drawing.Point(12, 66)
        Me.LabelMinCredits.Name = "LabelMinCredits"
        Me.LabelMinCredits.Size = New System.Drawing.Size(250, 20)
        Me.LabelMinCredits.Text = "Mindestpunkte zum Einlösen"
        '
        'edMinCredits
        '
        Me.edMinCredits.Location = New System.Drawing.Point(280, 63)
        Me.edMinCredits.Name = "edMinCredits"
        Me.edMinCredits.Size = New System.Drawing.Size(120, 26)
        Me.edMinCredits.Properties.MaxValue = 100000
        '
        'edStandardPremiumActivated
        '
        Me.edStandardPremiumActivated.Location = New System.Drawing.Point(12, 98)
        Me.edStandardPremiumActivated.Name = "edStandardPremiumActivated"
        Me.edStandardPremiumActivated.Size = New System.Drawing.Size(440, 22)
        Me.edStandardPremiumActivated.Properties.Caption = "Standardprämie aktiv"
        '
        'LabelBonusPointsPerEuro
        '
        Me.LabelBonusPointsPerEuro.Location = New System.Drawing.Point(12, 132)
        Me.LabelBonusPointsPerEuro.Name = "LabelBonusPointsPerEuro"
        Me.LabelBonusPointsPerEuro.Size = New System.Drawing.Size(250, 20)
        Me.LabelBonusPointsPerEuro.Text = "Bonuspunkte je Euro Rabatt"
        '
        'edBonusPointsPerEuro
        '
        Me.edBonusPointsPerEuro.Location = New System.Drawing.Point(280, 129)
        Me.edBonusPointsPerEuro.Name = "edBonusPointsPerEuro"
        Me.edBonusPointsPerEuro.Size = New System.Drawing.Size(120, 26)
        Me.edBonusPointsPerEuro.Properties.MaxValue = 100000
        '
        'LabelStandardPremium
        '
        Me.LabelStandardPremium.Location = New System.Drawing.Point(12, 166)
        Me.LabelStandardPremium.Name = "LabelStandardPremium"
        Me.LabelStandardPremium.Size = New System.Drawing.Size(250, 20)
        Me.LabelStandardPremium.Text = "Standardprämie"
        '
        'edStandardPremium
        '
        Me.edStandardPremium.Location = New System.Drawing.Point(280, 163)
        Me.edStandardPremium.Name = "edStandardPremium"
        Me.edStandardPremium.Size = New System.Drawing.Size(120, 26)
        Me.edStandardPremium.Properties.MaxValue = 100000
        '
        'BonusActionTree
        '
        Me.BonusActionTree.Location = New System.Drawing.Point(12, 12)
        Me.BonusActionTree.Name = "BonusActionTree"
        Me.BonusActionTree.Size = New System.Drawing.Size(300, 480)
        Me.BonusActionTree.HideSelection = False
        Me.BonusActionTree.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        'GroupBonusAction
        '
        Me.GroupBonusAction.Controls.Add(Me.LabelBonusName)
        Me.GroupBonusAction.Controls.Add(Me.edBonusName)
        Me.GroupBonusAction.Controls.Add(Me.LabelBonusDescription)
        Me.GroupBonusAction.Controls.Add(Me.edBonusDescription)
        Me.GroupBonusAction.Controls.Add(Me.LabelBonusValidFrom)
        Me.GroupBonusAction.Controls.Add(Me.edBonusValidFrom)
        Me.GroupBonusAction.Controls.Add(Me.LabelBonusValidTo)
        Me.GroupBonusAction.Controls.Add(Me.edBonusValidTo)
        Me.GroupBonusAction.Location = New System.Drawing.Point(324, 12)
        Me.GroupBonusAction.Name = "GroupBonusAction"
        Me.GroupBonusAction.Size = New System.Drawing.Size(640, 170)
        Me.GroupBonusAction.Text = "Bonusaktion"
        '
        'LabelBonusName
        '
        Me.LabelBonusName.Location = New System.Drawing.Point(12, 34)
        Me.LabelBonusName.Name = "LabelBonusName"
        Me.LabelBonusName.Size = New System.Drawing.Size(120, 20)
        Me.LabelBonusName.Text = "Bezeichnung"
        '
        'edBonusName
        '
        Me.edBonusName.Location = New System.Drawing.Point(140, 31)
        Me.edBonusName.Name = "edBonusName"
        Me.edBonusName.Size = New System.Drawing.Size(480, 26)
        '
        'LabelBonusDescription
        '
        Me.LabelBonusDescription.Location = New System.Drawing.Point(12, 68)
        Me.LabelBonusDescription.Name = "LabelBonusDescription"
        Me.LabelBonusDescription.Size = New System.Drawing.Size(120, 20)
        Me.LabelBonusDescription.Text = "Beschreibung"
        '
        'edBonusDescription
        '
        Me.edBonusDescription.Location = New System.Drawing.Point(140, 65)
        Me.edBonusDescription.Name = "edBonusDescription"
        Me.edBonusDescription.Size = New System.Drawing.Size(480, 26)
        '
        'LabelBonusValidFrom
        '
        Me.LabelBonusValidFrom.Location = New System.Drawing.Point(12, 102)
        Me.LabelBonusValidFrom.Name = "LabelBonusValidFrom"
        Me.LabelBonusValidFrom.Size = New System.Drawing.Size(120, 20)
        Me.LabelBonusValidFrom.Text = "gültig ab"
        '
        'edBonusValidFrom
        '
        Me.edBonusValidFrom.Location = New System.Drawing.Point(140, 99)
        Me.edBonusValidFrom.Name = "edBonusValidFrom"
        Me.edBonusValidFrom.Size = New System.Drawing.Size(150, 26)
        '
        'LabelBonusValidTo
        '
        Me.LabelBonusValidTo.Location = New System.Drawing.Point(310, 102)
        Me.LabelBonusValidTo.Name = "LabelBonusValidTo"
        Me.LabelBonusValidTo.Size = New System.Drawing.Size(60, 20)
        Me.LabelBonusValidTo.Text = "bis"
        '
        'edBonusValidTo
        '
        Me.edBonusValidTo.Location = New System.Drawing.Point(370, 99)
        Me.edBonusValidTo.Name = "edBonusValidTo"
        Me.edBonusValidTo.Size = New System.Drawing.Size(150, 26)
        '
        'BonusGrid
        '
        Me.BonusGrid.Location = New System.Drawing.Point(324, 194)
        Me.BonusGrid.Name = "BonusGrid"
        Me.BonusGrid.Size = New System.Drawing.Size(640, 300)
        Me.BonusGrid.MainView = Me.BonusGridView
        Me.BonusGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'BonusGridView
        '
        Me.BonusGridView.Name = "BonusGridView"
        Me.BonusGridView.GridControl = Me.BonusGrid
        '
        'PremiumActionTree
        '
        Me.PremiumActionTree.Location = New System.Drawing.Point(12, 12)
        Me.PremiumActionTree.Name = "PremiumActionTree"
        Me.PremiumActionTree.Size = New System.Drawing.Size(300, 480)
        Me.PremiumActionTree.HideSelection = False
        Me.PremiumActionTree.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        'GroupPremiumAction
        '
        Me.GroupPremiumAction.Controls.Add(Me.LabelPremiumName)
        Me.GroupPremiumAction.Controls.Add(Me.edPremiumName)
        Me.GroupPremiumAction.Controls.Add(Me.LabelPremiumDescription)
        Me.GroupPremiumAction.Controls.Add(Me.edPremiumDescription)
        Me.GroupPremiumAction.Controls.Add(Me.LabelPremiumValidFrom)
        Me.GroupPremiumAction.Controls.Add(Me.edPremiumValidFrom)
        Me.GroupPremiumAction.Controls.Add(Me.LabelPremiumValidTo)
        Me.GroupPremiumAction.Controls.Add(Me.edPremiumValidTo)
        Me.GroupPremiumAction.Location = New System.Drawing.Point(324, 12)
        Me.GroupPremiumAction.Name = "GroupPremiumAction"
        Me.GroupPremiumAction.Size = New System.Drawing.Size(640, 170)
        Me.GroupPremiumAction.Text = "Prämienaktion"
        '
        'LabelPremiumName
        '
        Me.LabelPremiumName.Location = New System.Drawing.Point(12, 34)
        Me.LabelPremiumName.Name = "LabelPremiumName"
        Me.LabelPremiumName.Size = New System.Drawing.Size(120, 20)
        Me.LabelPremiumName.Text = "Bezeichnung"
        '
        'edPremiumName
        '
        Me.edPremiumName.Location = New System.Drawing.Point(140, 31)
        Me.edPremiumName.Name = "edPremiumName"
        Me.edPremiumName.Size = New System.Drawing.Size(480, 26)
        '
        'LabelPremiumDescription
        '
        Me.LabelPremiumDescription.Location = New System.Drawing.Point(12, 68)
        Me.LabelPremiumDescription.Name = "LabelPremiumDescription"
        Me.LabelPremiumDescription.Size = New System.Drawing.Size(120, 20)
        Me.LabelPremiumDescription.Text = "Beschreibung"
        '
        'edPremiumDescription
        '
        Me.edPremiumDescription.Location = New System.Drawing.Point(140, 65)
        Me.edPremiumDescription.Name = "edPremiumDescription"
        Me.edPremiumDescription.Size = New System.Drawing.Size(480, 26)
        '
        'LabelPremiumValidFrom
        '
        Me.LabelPremiumValidFrom.Location = New System.Drawing.Point(12, 102)
        Me.LabelPremiumValidFrom.Name = "LabelPremiumValidFrom"
        Me.LabelPremiumValidFrom.Size = New System.Drawing.Size(120, 20)
        Me.LabelPremiumValidFrom.Text = "gültig ab"
        '
        'edPremiumValidFrom
        '
        Me.edPremiumValidFrom.Location = New System.Drawing.Point(140, 99)
        Me.edPremiumValidFrom.Name = "edPremiumValidFrom"
        Me.edPremiumValidFrom.Size = New System.Drawing.Size(150, 26)
        '
        'LabelPremiumValidTo
        '
        Me.LabelPremiumValidTo.Location = New System.Drawing.Point(310, 102)
        Me.LabelPremiumValidTo.Name = "LabelPremiumValidTo"
        Me.LabelPremiumValidTo.Size = New System.Drawing.Size(60, 20)
        Me.LabelPremiumValidTo.Text = "bis"
        '
        'edPremiumValidTo
        '
        Me.edPremiumValidTo.Location = New System.Drawing.Point(370, 99)
        Me.edPremiumValidTo.Name = "edPremiumValidTo"
        Me.edPremiumValidTo.Size = New System.Drawing.Size(150, 26)
        '
        'PremiumGrid
        '
        Me.PremiumGrid.Location = New System.Drawing.Point(324, 194)
        Me.PremiumGrid.Name = "PremiumGrid"
        Me.PremiumGrid.Size = New System.Drawing.Size(640, 300)
        Me.PremiumGrid.MainView = Me.PremiumGridView
        Me.PremiumGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'PremiumGridView
        '
        Me.PremiumGridView.Name = "PremiumGridView"
        Me.PremiumGridView.GridControl = Me.PremiumGrid
        '
        'MdiBonusSystem
        '
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Ribbon = Me.RibbonControlBonus
        Me.Text = "Bonussystem"
        Me.Controls.Add(Me.TabControlBonus)
        Me.Controls.Add(Me.RibbonControlBonus)
        Me.Name = "MdiBonusSystem"
        CType(Me.GroupBonusSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edActivated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edIndividualBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStandardBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOnce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edExpiryOnOff.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edExpiryTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPremiumSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPremiumActivated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMinCredits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStandardPremiumActivated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBonusPointsPerEuro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStandardPremium.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBonusAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBonusName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBonusDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBonusValidFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBonusValidTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonusGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonusGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPremiumAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPremiumName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPremiumDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPremiumValidFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPremiumValidTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PremiumGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PremiumGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControlBonus As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPageBonus As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibGrpCommon As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibGrpBonus As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibGrpPremium As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RBarSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarNewBonusAction As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarDeleteBonusAction As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarBonusAssistent As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarDeleteBonus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarNewPremiumAction As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarDeletePremiumAction As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarNewPremium As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RBarDeletePremium As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TabControlBonus As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabSettings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabBonus As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPremium As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupBonusSystem As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edActivated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents edIndividualBonus As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelStandardBonus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edStandardBonus As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents edOnce As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelCredits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edCredits As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents edExpiryOnOff As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelExpiryTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edExpiryTime As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupPremiumSystem As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edPremiumActivated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelMinCredits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edMinCredits As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents edStandardPremiumActivated As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelBonusPointsPerEuro As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edBonusPointsPerEuro As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelStandardPremium As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edStandardPremium As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BonusActionTree As System.Windows.Forms.TreeView
    Friend WithEvents GroupBonusAction As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelBonusName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edBonusName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelBonusDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edBonusDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelBonusValidFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edBonusValidFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelBonusValidTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edBonusValidTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BonusGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents BonusGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PremiumActionTree As System.Windows.Forms.TreeView
    Friend WithEvents GroupPremiumAction As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelPremiumName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edPremiumName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPremiumDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edPremiumDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPremiumValidFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edPremiumValidFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelPremiumValidTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edPremiumValidTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PremiumGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents PremiumGridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
