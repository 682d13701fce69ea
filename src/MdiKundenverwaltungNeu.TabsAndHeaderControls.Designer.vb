Partial Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    Friend WithEvents SplitCustomer As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents changeDS As System.Windows.Forms.Label
    Friend WithEvents strRegister As System.Windows.Forms.TextBox
    Friend WithEvents strRegisterbuchstabe As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents strNachnameGross As System.Windows.Forms.Label
    Friend WithEvents TabControlKunde As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageVisits As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageAddress As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageColoration As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageQuestionaire As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageFoto As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageContact As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents KundeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_customerDataSet As calrodex.sms_pro_customerDataSet
    Friend WithEvents sms_pro_employeeDataSet As calrodex.sms_pro_employeeDataSet
    Friend WithEvents KundeTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.kundeTableAdapter
    Friend WithEvents ContextMenuKunde As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BriefInWordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EMailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenKarteikarteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents Mitarbeiter_LU_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KontakteTableAdapter As calrodex.sms_pro_customerDataSetTableAdapters.kontakteTableAdapter
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents HinweisFragebogen As System.Windows.Forms.Label
    Friend WithEvents FragebogenPanel As System.Windows.Forms.Panel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IdKundeBarCode As System.Windows.Forms.Label
    Friend WithEvents Bild As System.Windows.Forms.PictureBox
    Friend WithEvents cmdGotoNextAppointment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dbStammkunde As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dbMarkiert As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dbMailinglist As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEditContact As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDelContact As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSendReplay As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNewTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEditTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDelTreatment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl9 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents currentTreatmentPositions As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraScrollableControl10 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents currentRemark As DevExpress.XtraEditors.LabelControl
End Class
