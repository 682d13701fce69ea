Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Partial Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents cmdBillParkList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDeleteParkList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabControlSources As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPageDL As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPageProd As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPagePark As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents offeneBonListe As GridControl
    Friend WithEvents GridView1 As GridView
    Friend WithEvents cmdOpenCustomerFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEmplXChange As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdStorno As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBonOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ParkListContainer As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DienstleistungsartAuswahl As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents WarengruppeAuswahl As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents dbSumme As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DLGrid As GridControl
    Friend WithEvents DLGridView As GridView
    Friend WithEvents ProductGrid As GridControl
    Friend WithEvents ProductGridView As GridView
    Friend WithEvents GenderImageList As System.Windows.Forms.ImageList
    Friend WithEvents DiscountAndBonusGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dbBonusToday As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbBonusTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbBonusActive As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dbBonusInactive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbBonusXChangePoints As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TabPagePremium As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PremiumActionList As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents edPremiums As GridControl
    Friend WithEvents PremiumsGridView As GridView
    Friend WithEvents PanelControlPremium As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DiscountBonusPointsSplitter As SplitContainerControl
    Friend WithEvents dbTakeHomeDiscountValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dbServiceDiscountValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdFindService As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdFindArticle As DevExpress.XtraEditors.SimpleButton
End Class
