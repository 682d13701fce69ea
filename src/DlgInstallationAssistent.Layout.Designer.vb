' Creates the controls the form's other partial files declare (plain layout: one wizard page per setup step).
Partial Class DlgInstallationAssistent
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Sms_pro_pabDataSet = New sms_pro_pabDataSet()
        Me.CompanyBindingSource = New System.Windows.Forms.BindingSource()
        Me.CompanyTableAdapter = New sms_pro_pabDataSetTableAdapters.companyTableAdapter()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.MiscPage = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.BonFreeFormatString = New DevExpress.XtraEditors.PanelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ShowBon = New DevExpress.XtraEditors.CheckEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BonReceiptFormat = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.BonReceiptNumberCount = New DevExpress.XtraEditors.SpinEdit()
        Me.StornoPW = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.DefaultEmployeeDiscountType = New DevExpress.XtraEditors.LookUpEdit()
        Me.DefaultEmployeeDiscountValue = New DevExpress.XtraEditors.TextEdit()
        Me.DefaultEmployeeDiscountValueL = New DevExpress.XtraEditors.LabelControl()
        Me.PersdiscountluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Pers_discount_luTableAdapter = New sms_pro_systemDataSetTableAdapters.pers_discount_luTableAdapter()
        Me.Testdruck = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelECControl = New DevExpress.XtraEditors.PanelControl()
        Me.SkinPage = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckedComboBoxEdit1 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.VScrollBar1 = New DevExpress.XtraEditors.VScrollBar()
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdEmtpy = New DevExpress.XtraEditors.SimpleButton()
        Me.donotshowagain = New DevExpress.XtraEditors.CheckEdit()
        Me.CAAccountFrame = New DevExpress.XtraEditors.LookUpEdit()
        Me.SkraccountframeluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Skr_accountframe_luTableAdapter = New sms_pro_systemDataSetTableAdapters.skr_accountframe_luTableAdapter()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.CaccPanelControl = New DevExpress.XtraEditors.PanelControl()
        Me.bestand = New DevExpress.XtraEditors.SpinEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BonFooterTextSize = New DevExpress.XtraEditors.SpinEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.BonHeaderTextSize = New DevExpress.XtraEditors.SpinEdit()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.InstallationAssistent = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomePage = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.CompanyPage = New DevExpress.XtraWizard.WizardPage()
        Me.LastPage = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.GroupControl23 = New DevExpress.XtraEditors.GroupControl()
        Me.CompHeadquarter = New DevExpress.XtraEditors.RadioGroup()
        Me.BezeichnungTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WwwTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StrasseTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PlzTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FaxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OrtTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TelefonTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LandLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.BundeslandLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupControl22 = New DevExpress.XtraEditors.GroupControl()
        Me.Inhaber_nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Inhaber_vornameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl21 = New DevExpress.XtraEditors.GroupControl()
        Me.SteuernummerTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BetriebsnummerTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmployeePage = New DevExpress.XtraWizard.WizardPage()
        Me.GridEmployees = New DevExpress.XtraGrid.GridControl()
        Me.GridViewEmployees = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.dbKuerzel = New DevExpress.XtraEditors.TextEdit()
        Me.dbNachname = New DevExpress.XtraEditors.TextEdit()
        Me.dbVorname = New DevExpress.XtraEditors.TextEdit()
        Me.dbGeburtsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dbEinstellungsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.PositionLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.CpickPanel = New DevExpress.XtraEditors.ColorEdit()
        Me.cmdInsertEmployee = New DevExpress.XtraEditors.SimpleButton()
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.PositionluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Position_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.position_luTableAdapter()
        Me.LandluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Land_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.land_luTableAdapter()
        Me.BundeslandluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Bundesland_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.bundesland_luTableAdapter()
        Me.PrinterPage = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.BonPrinter = New DevExpress.XtraEditors.GroupControl()
        Me.BonPrinterType = New DevExpress.XtraEditors.RadioGroup()
        Me.BonColumns = New DevExpress.XtraEditors.RadioGroup()
        Me.BonPrinterName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BonPaperSize = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BonExpertGrp = New DevExpress.XtraEditors.GroupControl()
        Me.BonPOSCpl = New DevExpress.XtraEditors.SpinEdit()
        Me.BonPOSFont = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.BonFontLabel = New System.Windows.Forms.Label()
        Me.PrinterPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.BonMarginLeft = New DevExpress.XtraEditors.SpinEdit()
        Me.BonMarginRight = New DevExpress.XtraEditors.SpinEdit()
        Me.BonMarginBottom = New DevExpress.XtraEditors.SpinEdit()
        Me.BonMarginTop = New DevExpress.XtraEditors.SpinEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.BonLogoLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.BonLogoPath = New System.Windows.Forms.Label()
        Me.PanelScale = New DevExpress.XtraEditors.PanelControl()
        Me.BonLogoScaleRate = New DevExpress.XtraEditors.SpinEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BonLogoScaleOnOff = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl12 = New DevExpress.XtraEditors.PanelControl()
        Me.BonLogoRight = New DevExpress.XtraEditors.CheckButton()
        Me.BonLogoMiddle = New DevExpress.XtraEditors.CheckButton()
        Me.BonLogoLeft = New DevExpress.XtraEditors.CheckButton()
        Me.BonLogoPic = New System.Windows.Forms.PictureBox()
        Me.BonHeader = New DevExpress.XtraEditors.GroupControl()
        Me.BonLogoHeaderSideBySide = New DevExpress.XtraEditors.CheckEdit()
        Me.BonIssueDate = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        Me.BonHeaderTextRight = New DevExpress.XtraEditors.CheckButton()
        Me.BonHeaderTextMiddle = New DevExpress.XtraEditors.CheckButton()
        Me.BonHeaderTextLeft = New DevExpress.XtraEditors.CheckButton()
        Me.BonHeaderText = New DevExpress.XtraEditors.MemoEdit()
        Me.BonReceiptPrefix = New DevExpress.XtraEditors.TextEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.BonFooterThankYou = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl13 = New DevExpress.XtraEditors.PanelControl()
        Me.BonFooterTextRight = New DevExpress.XtraEditors.CheckButton()
        Me.BonFooterTextMiddle = New DevExpress.XtraEditors.CheckButton()
        Me.BonFooterTextLeft = New DevExpress.XtraEditors.CheckButton()
        Me.BonFooterText = New DevExpress.XtraEditors.MemoEdit()
        Me.OpenFile_Dialog = New System.Windows.Forms.OpenFileDialog()
        Me.BondruckluBindingSource = New System.Windows.Forms.BindingSource()
        Me.Bondruck_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.bondruck_luTableAdapter()
        Me.ECCashPage = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl17 = New DevExpress.XtraEditors.GroupControl()
        Me.CCPaymentOnOff = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.CCSetupPanel = New DevExpress.XtraEditors.GroupControl()
        Me.CCManufacturer = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.CCDevice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.CCCurrencyID = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.CCConnection = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.CCProviderPanel = New DevExpress.XtraEditors.GroupControl()
        Me.CCTerminalID = New DevExpress.XtraEditors.TextEdit()
        Me.CCProvider = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CCPass = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.BackupPage = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.autoBackupToggle = New DevExpress.XtraEditors.CheckEdit()
        Me.backupIntervalPanel = New DevExpress.XtraEditors.PanelControl()
        Me.autoBackupInterval = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.CashAccountPage = New DevExpress.XtraWizard.WizardPage()
        Me.CACompany = New DevExpress.XtraEditors.LookUpEdit()
        Me.CADescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.CAAccount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.CAName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.CompanyBindingSource.DataMember = "company"
        Me.CompanyBindingSource.DataSource = Me.Sms_pro_pabDataSet
        Me.PersdiscountluBindingSource.DataMember = "pers_discount_lu"
        Me.PersdiscountluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.SkraccountframeluBindingSource.DataMember = "skr_accountframe_lu"
        Me.SkraccountframeluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.PositionluBindingSource.DataMember = "position_lu"
        Me.PositionluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.LandluBindingSource.DataMember = "land_lu"
        Me.LandluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.BundeslandluBindingSource.DataMember = "bundesland_lu"
        Me.BundeslandluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.BondruckluBindingSource.DataMember = "bondruck_lu"
        Me.BondruckluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        Me.Sms_pro_pabDataSet.DataSetName = "sms_pro_pabDataSet"
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.LandLookUpEdit.Properties.DataSource = Me.LandluBindingSource
        Me.LandLookUpEdit.Properties.DisplayMember = "bezeichnung"
        Me.LandLookUpEdit.Properties.ValueMember = "id"
        Me.BundeslandLookUpEdit.Properties.DataSource = Me.BundeslandluBindingSource
        Me.BundeslandLookUpEdit.Properties.DisplayMember = "bezeichnung"
        Me.BundeslandLookUpEdit.Properties.ValueMember = "id"
        Me.PositionLookUpEdit.Properties.DataSource = Me.PositionluBindingSource
        Me.PositionLookUpEdit.Properties.DisplayMember = "beschreibung"
        Me.PositionLookUpEdit.Properties.ValueMember = "id"
        Me.CAAccountFrame.Properties.DataSource = Me.SkraccountframeluBindingSource
        Me.CAAccountFrame.Properties.DisplayMember = "bezeichnung"
        Me.CAAccountFrame.Properties.ValueMember = "id"
        Me.CACompany.Properties.DataSource = Me.CompanyBindingSource
        Me.CACompany.Properties.DisplayMember = "bezeichnung"
        Me.CACompany.Properties.ValueMember = "UID"
        Me.DefaultEmployeeDiscountType.Properties.DataSource = Me.PersdiscountluBindingSource
        Me.DefaultEmployeeDiscountType.Properties.DisplayMember = "beschreibung"
        Me.DefaultEmployeeDiscountType.Properties.ValueMember = "id"
        Me.GridEmployees.MainView = Me.GridViewEmployees
        Me.GridEmployees.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewEmployees})
        Me.GridViewEmployees.GridControl = Me.GridEmployees
        Me.InstallationAssistent.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomePage, Me.CompanyPage, Me.EmployeePage, Me.PrinterPage, Me.PrinterPage2, Me.ECCashPage, Me.BackupPage, Me.CashAccountPage, Me.MiscPage, Me.SkinPage, Me.LastPage})
        Me.MiscPage.Name = "MiscPage"
        Me.MiscPage.Text = "Sonstiges"
        Me.MiscPage.AutoScroll = True
        Me.SkinPage.Name = "SkinPage"
        Me.SkinPage.Text = "Oberfläche"
        Me.SkinPage.AutoScroll = True
        Me.WelcomePage.Name = "WelcomePage"
        Me.WelcomePage.Text = "Willkommen"
        Me.WelcomePage.AutoScroll = True
        Me.CompanyPage.Name = "CompanyPage"
        Me.CompanyPage.Text = "Firma"
        Me.CompanyPage.AutoScroll = True
        Me.LastPage.Name = "LastPage"
        Me.LastPage.Text = "Fertig"
        Me.LastPage.AutoScroll = True
        Me.EmployeePage.Name = "EmployeePage"
        Me.EmployeePage.Text = "Mitarbeiter"
        Me.EmployeePage.AutoScroll = True
        Me.PrinterPage.Name = "PrinterPage"
        Me.PrinterPage.Text = "Bondrucker"
        Me.PrinterPage.AutoScroll = True
        Me.PrinterPage2.Name = "PrinterPage2"
        Me.PrinterPage2.Text = "Bondrucker 2"
        Me.PrinterPage2.AutoScroll = True
        Me.ECCashPage.Name = "ECCashPage"
        Me.ECCashPage.Text = "EC Kasse"
        Me.ECCashPage.AutoScroll = True
        Me.BackupPage.Name = "BackupPage"
        Me.BackupPage.Text = "Datensicherung"
        Me.BackupPage.AutoScroll = True
        Me.CashAccountPage.Name = "CashAccountPage"
        Me.CashAccountPage.Text = "Kasse Account"
        Me.CashAccountPage.AutoScroll = True
        '
        'GroupControl11
        '
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl11.Size = New System.Drawing.Size(1, 1)
        Me.WelcomePage.Controls.Add(Me.GroupControl11)
        '
        'BonFreeFormatString
        '
        Me.BonFreeFormatString.Name = "BonFreeFormatString"
        Me.BonFreeFormatString.Location = New System.Drawing.Point(0, 0)
        Me.BonFreeFormatString.Size = New System.Drawing.Size(1, 1)
        Me.MiscPage.Controls.Add(Me.BonFreeFormatString)
        '
        'TextEdit1
        '
        Me.TextEdit1.Name = "TextEdit1"
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Text = "Bearbeiten 1"
        Me.LabelControl11.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl11.Size = New System.Drawing.Size(150, 20)
        Me.MiscPage.Controls.Add(Me.LabelControl11)
        Me.TextEdit1.Location = New System.Drawing.Point(170, 10)
        Me.TextEdit1.Size = New System.Drawing.Size(260, 24)
        Me.MiscPage.Controls.Add(Me.TextEdit1)
        '
        'ShowBon
        '
        Me.ShowBon.Name = "ShowBon"
        Me.ShowBon.Properties.Caption = "Show Bon"
        Me.ShowBon.Location = New System.Drawing.Point(620, 10)
        Me.ShowBon.Size = New System.Drawing.Size(260, 22)
        Me.MiscPage.Controls.Add(Me.ShowBon)
        '
        'BonReceiptFormat
        '
        Me.BonReceiptFormat.Name = "BonReceiptFormat"
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Bon Receipt Format"
        Me.Label23.Location = New System.Drawing.Point(10, 45)
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.MiscPage.Controls.Add(Me.Label23)
        Me.BonReceiptFormat.Location = New System.Drawing.Point(170, 42)
        Me.BonReceiptFormat.Size = New System.Drawing.Size(260, 24)
        Me.MiscPage.Controls.Add(Me.BonReceiptFormat)
        '
        'BonReceiptNumberCount
        '
        Me.BonReceiptNumberCount.Name = "BonReceiptNumberCount"
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Bon Receipt Number Count"
        Me.Label9.Location = New System.Drawing.Point(460, 45)
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.MiscPage.Controls.Add(Me.Label9)
        Me.BonReceiptNumberCount.Location = New System.Drawing.Point(620, 42)
        Me.BonReceiptNumberCount.Size = New System.Drawing.Size(260, 24)
        Me.MiscPage.Controls.Add(Me.BonReceiptNumberCount)
        '
        'StornoPW
        '
        Me.StornoPW.Name = "StornoPW"
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Storno PW"
        Me.Label10.Location = New System.Drawing.Point(10, 77)
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.MiscPage.Controls.Add(Me.Label10)
        Me.StornoPW.Location = New System.Drawing.Point(170, 74)
        Me.StornoPW.Size = New System.Drawing.Size(260, 24)
        Me.MiscPage.Controls.Add(Me.StornoPW)
        '
        'DefaultEmployeeDiscountType
        '
        Me.DefaultEmployeeDiscountType.Name = "DefaultEmployeeDiscountType"
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Text = "Default Mitarbeiter Discount Type"
        Me.LabelControl28.Location = New System.Drawing.Point(460, 77)
        Me.LabelControl28.Size = New System.Drawing.Size(150, 20)
        Me.MiscPage.Controls.Add(Me.LabelControl28)
        Me.DefaultEmployeeDiscountType.Location = New System.Drawing.Point(620, 74)
        Me.DefaultEmployeeDiscountType.Size = New System.Drawing.Size(260, 24)
        Me.MiscPage.Controls.Add(Me.DefaultEmployeeDiscountType)
        '
        'DefaultEmployeeDiscountValue
        '
        Me.DefaultEmployeeDiscountValue.Name = "DefaultEmployeeDiscountValue"
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Text = "Default Mitarbeiter Discount Value"
        Me.LabelControl26.Location = New System.Drawing.Point(10, 109)
        Me.LabelControl26.Size = New System.Drawing.Size(150, 20)
        Me.MiscPage.Controls.Add(Me.LabelControl26)
        Me.DefaultEmployeeDiscountValue.Location = New System.Drawing.Point(170, 106)
        Me.DefaultEmployeeDiscountValue.Size = New System.Drawing.Size(260, 24)
        Me.MiscPage.Controls.Add(Me.DefaultEmployeeDiscountValue)
        '
        'DefaultEmployeeDiscountValueL
        '
        Me.DefaultEmployeeDiscountValueL.Name = "DefaultEmployeeDiscountValueL"
        Me.DefaultEmployeeDiscountValueL.Text = ""
        Me.DefaultEmployeeDiscountValueL.Location = New System.Drawing.Point(460, 106)
        Me.DefaultEmployeeDiscountValueL.Size = New System.Drawing.Size(420, 22)
        Me.MiscPage.Controls.Add(Me.DefaultEmployeeDiscountValueL)
        '
        'Testdruck
        '
        Me.Testdruck.Name = "Testdruck"
        Me.Testdruck.Text = "Testdruck"
        Me.Testdruck.Location = New System.Drawing.Point(10, 10)
        Me.Testdruck.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage.Controls.Add(Me.Testdruck)
        '
        'BonPrinter
        '
        Me.BonPrinter.Name = "BonPrinter"
        Me.BonPrinter.Location = New System.Drawing.Point(0, 0)
        Me.BonPrinter.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage.Controls.Add(Me.BonPrinter)
        '
        'BonPrinterType
        '
        Me.BonPrinterType.Name = "BonPrinterType"
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Text = "Bon Bondrucker Type"
        Me.LabelControl10.Location = New System.Drawing.Point(10, 51)
        Me.LabelControl10.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage.Controls.Add(Me.LabelControl10)
        Me.BonPrinterType.Location = New System.Drawing.Point(170, 48)
        Me.BonPrinterType.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage.Controls.Add(Me.BonPrinterType)
        '
        'BonColumns
        '
        Me.BonColumns.Name = "BonColumns"
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Text = "Bon Columns"
        Me.LabelControl27.Location = New System.Drawing.Point(460, 51)
        Me.LabelControl27.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage.Controls.Add(Me.LabelControl27)
        Me.BonColumns.Location = New System.Drawing.Point(620, 48)
        Me.BonColumns.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage.Controls.Add(Me.BonColumns)
        '
        'BonPrinterName
        '
        Me.BonPrinterName.Name = "BonPrinterName"
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Text = "Bon Bondrucker Name"
        Me.LabelControl12.Location = New System.Drawing.Point(10, 83)
        Me.LabelControl12.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage.Controls.Add(Me.LabelControl12)
        Me.BonPrinterName.Location = New System.Drawing.Point(170, 80)
        Me.BonPrinterName.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage.Controls.Add(Me.BonPrinterName)
        '
        'BonPaperSize
        '
        Me.BonPaperSize.Name = "BonPaperSize"
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Text = "Bon Paper Size"
        Me.LabelControl13.Location = New System.Drawing.Point(460, 83)
        Me.LabelControl13.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage.Controls.Add(Me.LabelControl13)
        Me.BonPaperSize.Location = New System.Drawing.Point(620, 80)
        Me.BonPaperSize.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage.Controls.Add(Me.BonPaperSize)
        '
        'BonExpertGrp
        '
        Me.BonExpertGrp.Name = "BonExpertGrp"
        Me.BonExpertGrp.Location = New System.Drawing.Point(0, 0)
        Me.BonExpertGrp.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage.Controls.Add(Me.BonExpertGrp)
        '
        'BonPOSCpl
        '
        Me.BonPOSCpl.Name = "BonPOSCpl"
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Bon POS Cpl"
        Me.Label1.Location = New System.Drawing.Point(10, 115)
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage.Controls.Add(Me.Label1)
        Me.BonPOSCpl.Location = New System.Drawing.Point(170, 112)
        Me.BonPOSCpl.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage.Controls.Add(Me.BonPOSCpl)
        '
        'BonPOSFont
        '
        Me.BonPOSFont.Name = "BonPOSFont"
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Bon POS Font"
        Me.Label2.Location = New System.Drawing.Point(460, 115)
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage.Controls.Add(Me.Label2)
        Me.BonPOSFont.Location = New System.Drawing.Point(620, 112)
        Me.BonPOSFont.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage.Controls.Add(Me.BonPOSFont)
        '
        'BonFontLabel
        '
        Me.BonFontLabel.Name = "BonFontLabel"
        Me.BonFontLabel.Text = ""
        Me.BonFontLabel.Location = New System.Drawing.Point(10, 144)
        Me.BonFontLabel.Size = New System.Drawing.Size(420, 22)
        Me.PrinterPage.Controls.Add(Me.BonFontLabel)
        '
        'PanelECControl
        '
        Me.PanelECControl.Name = "PanelECControl"
        Me.PanelECControl.Location = New System.Drawing.Point(0, 0)
        Me.PanelECControl.Size = New System.Drawing.Size(1, 1)
        Me.ECCashPage.Controls.Add(Me.PanelECControl)
        '
        'GroupControl17
        '
        Me.GroupControl17.Name = "GroupControl17"
        Me.GroupControl17.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl17.Size = New System.Drawing.Size(1, 1)
        Me.ECCashPage.Controls.Add(Me.GroupControl17)
        '
        'CCPaymentOnOff
        '
        Me.CCPaymentOnOff.Name = "CCPaymentOnOff"
        Me.CCPaymentOnOff.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "ein"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "aus")})
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "CC Payment On Off"
        Me.Label18.Location = New System.Drawing.Point(10, 13)
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.ECCashPage.Controls.Add(Me.Label18)
        Me.CCPaymentOnOff.Location = New System.Drawing.Point(170, 10)
        Me.CCPaymentOnOff.Size = New System.Drawing.Size(260, 24)
        Me.ECCashPage.Controls.Add(Me.CCPaymentOnOff)
        '
        'CCSetupPanel
        '
        Me.CCSetupPanel.Name = "CCSetupPanel"
        Me.CCSetupPanel.Location = New System.Drawing.Point(0, 0)
        Me.CCSetupPanel.Size = New System.Drawing.Size(1, 1)
        Me.ECCashPage.Controls.Add(Me.CCSetupPanel)
        '
        'CCManufacturer
        '
        Me.CCManufacturer.Name = "CCManufacturer"
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "CC Manufacturer"
        Me.Label19.Location = New System.Drawing.Point(460, 13)
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.ECCashPage.Controls.Add(Me.Label19)
        Me.CCManufacturer.Location = New System.Drawing.Point(620, 10)
        Me.CCManufacturer.Size = New System.Drawing.Size(260, 24)
        Me.ECCashPage.Controls.Add(Me.CCManufacturer)
        '
        'CCDevice
        '
        Me.CCDevice.Name = "CCDevice"
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "CC Device"
        Me.LabelControl1.Location = New System.Drawing.Point(10, 45)
        Me.LabelControl1.Size = New System.Drawing.Size(150, 20)
        Me.ECCashPage.Controls.Add(Me.LabelControl1)
        Me.CCDevice.Location = New System.Drawing.Point(170, 42)
        Me.CCDevice.Size = New System.Drawing.Size(260, 24)
        Me.ECCashPage.Controls.Add(Me.CCDevice)
        '
        'CCCurrencyID
        '
        Me.CCCurrencyID.Name = "CCCurrencyID"
        Me.CCCurrencyID.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("EURO", "0978", -1)})
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "CC Currency ID"
        Me.LabelControl7.Location = New System.Drawing.Point(460, 45)
        Me.LabelControl7.Size = New System.Drawing.Size(150, 20)
        Me.ECCashPage.Controls.Add(Me.LabelControl7)
        Me.CCCurrencyID.Location = New System.Drawing.Point(620, 42)
        Me.CCCurrencyID.Size = New System.Drawing.Size(260, 24)
        Me.ECCashPage.Controls.Add(Me.CCCurrencyID)
        '
        'CCConnection
        '
        Me.CCConnection.Name = "CCConnection"
        Me.CCConnection.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Manuelle Eingabe", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("USB", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Serielle Schnittstelle", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("LAN", 3, -1)})
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "CC Connection"
        Me.LabelControl6.Location = New System.Drawing.Point(10, 77)
        Me.LabelControl6.Size = New System.Drawing.Size(150, 20)
        Me.ECCashPage.Controls.Add(Me.LabelControl6)
        Me.CCConnection.Location = New System.Drawing.Point(170, 74)
        Me.CCConnection.Size = New System.Drawing.Size(260, 24)
        Me.ECCashPage.Controls.Add(Me.CCConnection)
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Text = "Simple Button 11"
        Me.SimpleButton11.Location = New System.Drawing.Point(10, 106)
        Me.SimpleButton11.Size = New System.Drawing.Size(130, 30)
        Me.ECCashPage.Controls.Add(Me.SimpleButton11)
        '
        'CCProviderPanel
        '
        Me.CCProviderPanel.Name = "CCProviderPanel"
        Me.CCProviderPanel.Location = New System.Drawing.Point(0, 0)
        Me.CCProviderPanel.Size = New System.Drawing.Size(1, 1)
        Me.ECCashPage.Controls.Add(Me.CCProviderPanel)
        '
        'CCTerminalID
        '
        Me.CCTerminalID.Name = "CCTerminalID"
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "CC Terminal ID"
        Me.LabelControl5.Location = New System.Drawing.Point(10, 147)
        Me.LabelControl5.Size = New System.Drawing.Size(150, 20)
        Me.ECCashPage.Controls.Add(Me.LabelControl5)
        Me.CCTerminalID.Location = New System.Drawing.Point(170, 144)
        Me.CCTerminalID.Size = New System.Drawing.Size(260, 24)
        Me.ECCashPage.Controls.Add(Me.CCTerminalID)
        '
        'CCProvider
        '
        Me.CCProvider.Name = "CCProvider"
        Me.CCProvider.Properties.Items.AddRange(New Object() {"TeleCash"})
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "CC Provider"
        Me.LabelControl2.Location = New System.Drawing.Point(460, 147)
        Me.LabelControl2.Size = New System.Drawing.Size(150, 20)
        Me.ECCashPage.Controls.Add(Me.LabelControl2)
        Me.CCProvider.Location = New System.Drawing.Point(620, 144)
        Me.CCProvider.Size = New System.Drawing.Size(260, 24)
        Me.ECCashPage.Controls.Add(Me.CCProvider)
        '
        'CCPass
        '
        Me.CCPass.Name = "CCPass"
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "CC Ausweis"
        Me.LabelControl3.Location = New System.Drawing.Point(10, 179)
        Me.LabelControl3.Size = New System.Drawing.Size(150, 20)
        Me.ECCashPage.Controls.Add(Me.LabelControl3)
        Me.CCPass.Location = New System.Drawing.Point(170, 176)
        Me.CCPass.Size = New System.Drawing.Size(260, 24)
        Me.ECCashPage.Controls.Add(Me.CCPass)
        '
        'GroupControl3
        '
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Size = New System.Drawing.Size(1, 1)
        Me.SkinPage.Controls.Add(Me.GroupControl3)
        '
        'CheckedComboBoxEdit1
        '
        Me.CheckedComboBoxEdit1.Name = "CheckedComboBoxEdit1"
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Checked Combo Box Bearbeiten 1"
        Me.Label7.Location = New System.Drawing.Point(10, 13)
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.SkinPage.Controls.Add(Me.Label7)
        Me.CheckedComboBoxEdit1.Location = New System.Drawing.Point(170, 10)
        Me.CheckedComboBoxEdit1.Size = New System.Drawing.Size(260, 24)
        Me.SkinPage.Controls.Add(Me.CheckedComboBoxEdit1)
        '
        'ButtonEdit1
        '
        Me.ButtonEdit1.Name = "ButtonEdit1"
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Bearbeiten 1"
        Me.Label14.Location = New System.Drawing.Point(460, 13)
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.SkinPage.Controls.Add(Me.Label14)
        Me.ButtonEdit1.Location = New System.Drawing.Point(620, 10)
        Me.ButtonEdit1.Size = New System.Drawing.Size(260, 24)
        Me.SkinPage.Controls.Add(Me.ButtonEdit1)
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Text = "Simple Button 1"
        Me.SimpleButton1.Location = New System.Drawing.Point(10, 42)
        Me.SimpleButton1.Size = New System.Drawing.Size(130, 30)
        Me.SkinPage.Controls.Add(Me.SimpleButton1)
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "V Scroll Bar 1"
        Me.Label30.Location = New System.Drawing.Point(10, 83)
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.SkinPage.Controls.Add(Me.Label30)
        Me.VScrollBar1.Location = New System.Drawing.Point(170, 80)
        Me.VScrollBar1.Size = New System.Drawing.Size(260, 24)
        Me.SkinPage.Controls.Add(Me.VScrollBar1)
        '
        'SpinEdit1
        '
        Me.SpinEdit1.Name = "SpinEdit1"
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Spin Bearbeiten 1"
        Me.Label29.Location = New System.Drawing.Point(460, 83)
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.SkinPage.Controls.Add(Me.Label29)
        Me.SpinEdit1.Location = New System.Drawing.Point(620, 80)
        Me.SpinEdit1.Size = New System.Drawing.Size(260, 24)
        Me.SkinPage.Controls.Add(Me.SpinEdit1)
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Bearbeiten 1"
        Me.CheckEdit1.Location = New System.Drawing.Point(170, 112)
        Me.CheckEdit1.Size = New System.Drawing.Size(260, 22)
        Me.SkinPage.Controls.Add(Me.CheckEdit1)
        '
        'cmdEmtpy
        '
        Me.cmdEmtpy.Name = "cmdEmtpy"
        Me.cmdEmtpy.Text = "Emtpy"
        Me.cmdEmtpy.Location = New System.Drawing.Point(10, 144)
        Me.cmdEmtpy.Size = New System.Drawing.Size(130, 30)
        Me.SkinPage.Controls.Add(Me.cmdEmtpy)
        '
        'SkinList
        '
        Me.SkinList = New DevExpress.XtraEditors.ListBoxControl()
        Me.SkinList.Name = "SkinList"
        Me.SkinList.Location = New System.Drawing.Point(10, 184)
        Me.SkinList.Size = New System.Drawing.Size(420, 200)
        Me.SkinPage.Controls.Add(Me.SkinList)
        '
        'donotshowagain
        '
        Me.donotshowagain.Name = "donotshowagain"
        Me.donotshowagain.Properties.Caption = "Donotshowagain"
        Me.donotshowagain.Location = New System.Drawing.Point(170, 10)
        Me.donotshowagain.Size = New System.Drawing.Size(260, 22)
        Me.LastPage.Controls.Add(Me.donotshowagain)
        '
        'CAAccountFrame
        '
        Me.CAAccountFrame.Name = "CAAccountFrame"
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "CA Account Frame"
        Me.Label11.Location = New System.Drawing.Point(10, 13)
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.CashAccountPage.Controls.Add(Me.Label11)
        Me.CAAccountFrame.Location = New System.Drawing.Point(170, 10)
        Me.CAAccountFrame.Size = New System.Drawing.Size(260, 24)
        Me.CashAccountPage.Controls.Add(Me.CAAccountFrame)
        '
        'CaccPanelControl
        '
        Me.CaccPanelControl.Name = "CaccPanelControl"
        Me.CaccPanelControl.Location = New System.Drawing.Point(0, 0)
        Me.CaccPanelControl.Size = New System.Drawing.Size(1, 1)
        Me.CashAccountPage.Controls.Add(Me.CaccPanelControl)
        '
        'bestand
        '
        Me.bestand.Name = "bestand"
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Bestand"
        Me.Label13.Location = New System.Drawing.Point(460, 13)
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.CashAccountPage.Controls.Add(Me.Label13)
        Me.bestand.Location = New System.Drawing.Point(620, 10)
        Me.bestand.Size = New System.Drawing.Size(260, 24)
        Me.CashAccountPage.Controls.Add(Me.bestand)
        '
        'CACompany
        '
        Me.CACompany.Name = "CACompany"
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "CA Firma"
        Me.Label17.Location = New System.Drawing.Point(10, 45)
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.CashAccountPage.Controls.Add(Me.Label17)
        Me.CACompany.Location = New System.Drawing.Point(170, 42)
        Me.CACompany.Size = New System.Drawing.Size(260, 24)
        Me.CashAccountPage.Controls.Add(Me.CACompany)
        '
        'CADescription
        '
        Me.CADescription.Name = "CADescription"
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "CA Description"
        Me.Label22.Location = New System.Drawing.Point(460, 45)
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.CashAccountPage.Controls.Add(Me.Label22)
        Me.CADescription.Location = New System.Drawing.Point(620, 42)
        Me.CADescription.Size = New System.Drawing.Size(260, 24)
        Me.CashAccountPage.Controls.Add(Me.CADescription)
        '
        'CAAccount
        '
        Me.CAAccount.Name = "CAAccount"
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "CA Account"
        Me.Label5.Location = New System.Drawing.Point(10, 77)
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.CashAccountPage.Controls.Add(Me.Label5)
        Me.CAAccount.Location = New System.Drawing.Point(170, 74)
        Me.CAAccount.Size = New System.Drawing.Size(260, 24)
        Me.CashAccountPage.Controls.Add(Me.CAAccount)
        '
        'CAName
        '
        Me.CAName.Name = "CAName"
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "CA Name"
        Me.Label8.Location = New System.Drawing.Point(460, 77)
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.CashAccountPage.Controls.Add(Me.Label8)
        Me.CAName.Location = New System.Drawing.Point(620, 74)
        Me.CAName.Size = New System.Drawing.Size(260, 24)
        Me.CashAccountPage.Controls.Add(Me.CAName)
        '
        'PanelControl1
        '
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage2.Controls.Add(Me.PanelControl1)
        '
        'BonFooterTextSize
        '
        Me.BonFooterTextSize.Name = "BonFooterTextSize"
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Bon Footer Text Size"
        Me.Label6.Location = New System.Drawing.Point(10, 13)
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage2.Controls.Add(Me.Label6)
        Me.BonFooterTextSize.Location = New System.Drawing.Point(170, 10)
        Me.BonFooterTextSize.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage2.Controls.Add(Me.BonFooterTextSize)
        '
        'PanelControl6
        '
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage2.Controls.Add(Me.PanelControl6)
        '
        'BonHeaderTextSize
        '
        Me.BonHeaderTextSize.Name = "BonHeaderTextSize"
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Bon Header Text Size"
        Me.LabelControl4.Location = New System.Drawing.Point(460, 13)
        Me.LabelControl4.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage2.Controls.Add(Me.LabelControl4)
        Me.BonHeaderTextSize.Location = New System.Drawing.Point(620, 10)
        Me.BonHeaderTextSize.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage2.Controls.Add(Me.BonHeaderTextSize)
        '
        'GroupControl12
        '
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl12.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage2.Controls.Add(Me.GroupControl12)
        '
        'BonMarginLeft
        '
        Me.BonMarginLeft.Name = "BonMarginLeft"
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Text = "Bon Margin Left"
        Me.LabelControl33.Location = New System.Drawing.Point(10, 45)
        Me.LabelControl33.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage2.Controls.Add(Me.LabelControl33)
        Me.BonMarginLeft.Location = New System.Drawing.Point(170, 42)
        Me.BonMarginLeft.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage2.Controls.Add(Me.BonMarginLeft)
        '
        'BonMarginRight
        '
        Me.BonMarginRight.Name = "BonMarginRight"
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Text = "Bon Margin Right"
        Me.LabelControl36.Location = New System.Drawing.Point(460, 45)
        Me.LabelControl36.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage2.Controls.Add(Me.LabelControl36)
        Me.BonMarginRight.Location = New System.Drawing.Point(620, 42)
        Me.BonMarginRight.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage2.Controls.Add(Me.BonMarginRight)
        '
        'BonMarginBottom
        '
        Me.BonMarginBottom.Name = "BonMarginBottom"
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Text = "Bon Margin Bottom"
        Me.LabelControl34.Location = New System.Drawing.Point(10, 77)
        Me.LabelControl34.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage2.Controls.Add(Me.LabelControl34)
        Me.BonMarginBottom.Location = New System.Drawing.Point(170, 74)
        Me.BonMarginBottom.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage2.Controls.Add(Me.BonMarginBottom)
        '
        'BonMarginTop
        '
        Me.BonMarginTop.Name = "BonMarginTop"
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Text = "Bon Margin Top"
        Me.LabelControl35.Location = New System.Drawing.Point(460, 77)
        Me.LabelControl35.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage2.Controls.Add(Me.LabelControl35)
        Me.BonMarginTop.Location = New System.Drawing.Point(620, 74)
        Me.BonMarginTop.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage2.Controls.Add(Me.BonMarginTop)
        '
        'GroupControl10
        '
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl10.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage2.Controls.Add(Me.GroupControl10)
        '
        'BonLogoLoad
        '
        Me.BonLogoLoad.Name = "BonLogoLoad"
        Me.BonLogoLoad.Text = "Bon Logo Load"
        Me.BonLogoLoad.Location = New System.Drawing.Point(10, 106)
        Me.BonLogoLoad.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage2.Controls.Add(Me.BonLogoLoad)
        '
        'BonLogoPath
        '
        Me.BonLogoPath.Name = "BonLogoPath"
        Me.BonLogoPath.Text = ""
        Me.BonLogoPath.Location = New System.Drawing.Point(10, 144)
        Me.BonLogoPath.Size = New System.Drawing.Size(420, 22)
        Me.PrinterPage2.Controls.Add(Me.BonLogoPath)
        '
        'PanelScale
        '
        Me.PanelScale.Name = "PanelScale"
        Me.PanelScale.Location = New System.Drawing.Point(0, 0)
        Me.PanelScale.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage2.Controls.Add(Me.PanelScale)
        '
        'BonLogoScaleRate
        '
        Me.BonLogoScaleRate.Name = "BonLogoScaleRate"
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Text = "Bon Logo Scale Rate"
        Me.LabelControl30.Location = New System.Drawing.Point(460, 147)
        Me.LabelControl30.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage2.Controls.Add(Me.LabelControl30)
        Me.BonLogoScaleRate.Location = New System.Drawing.Point(620, 144)
        Me.BonLogoScaleRate.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage2.Controls.Add(Me.BonLogoScaleRate)
        '
        'BonLogoScaleOnOff
        '
        Me.BonLogoScaleOnOff.Name = "BonLogoScaleOnOff"
        Me.BonLogoScaleOnOff.Properties.Caption = "Bon Logo Scale On Off"
        Me.BonLogoScaleOnOff.Location = New System.Drawing.Point(170, 176)
        Me.BonLogoScaleOnOff.Size = New System.Drawing.Size(260, 22)
        Me.PrinterPage2.Controls.Add(Me.BonLogoScaleOnOff)
        '
        'PanelControl12
        '
        Me.PanelControl12.Name = "PanelControl12"
        Me.PanelControl12.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl12.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage2.Controls.Add(Me.PanelControl12)
        '
        'BonLogoRight
        '
        Me.BonLogoRight.Name = "BonLogoRight"
        Me.BonLogoRight.Text = "Bon Logo Right"
        Me.BonLogoRight.Location = New System.Drawing.Point(10, 208)
        Me.BonLogoRight.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage2.Controls.Add(Me.BonLogoRight)
        '
        'BonLogoMiddle
        '
        Me.BonLogoMiddle.Name = "BonLogoMiddle"
        Me.BonLogoMiddle.Text = "Bon Logo Middle"
        Me.BonLogoMiddle.Location = New System.Drawing.Point(150, 208)
        Me.BonLogoMiddle.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage2.Controls.Add(Me.BonLogoMiddle)
        '
        'BonLogoLeft
        '
        Me.BonLogoLeft.Name = "BonLogoLeft"
        Me.BonLogoLeft.Text = "Bon Logo Left"
        Me.BonLogoLeft.Location = New System.Drawing.Point(290, 208)
        Me.BonLogoLeft.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage2.Controls.Add(Me.BonLogoLeft)
        '
        'BonLogoPic
        '
        Me.BonLogoPic.Name = "BonLogoPic"
        Me.BonLogoPic.Location = New System.Drawing.Point(10, 246)
        Me.BonLogoPic.Size = New System.Drawing.Size(150, 150)
        Me.PrinterPage2.Controls.Add(Me.BonLogoPic)
        '
        'BonHeader
        '
        Me.BonHeader.Name = "BonHeader"
        Me.BonHeader.Location = New System.Drawing.Point(0, 0)
        Me.BonHeader.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage2.Controls.Add(Me.BonHeader)
        '
        'BonLogoHeaderSideBySide
        '
        Me.BonLogoHeaderSideBySide.Name = "BonLogoHeaderSideBySide"
        Me.BonLogoHeaderSideBySide.Properties.Caption = "Bon Logo Header Side By Side"
        Me.BonLogoHeaderSideBySide.Location = New System.Drawing.Point(170, 404)
        Me.BonLogoHeaderSideBySide.Size = New System.Drawing.Size(260, 22)
        Me.PrinterPage2.Controls.Add(Me.BonLogoHeaderSideBySide)
        '
        'BonIssueDate
        '
        Me.BonIssueDate.Name = "BonIssueDate"
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "Bon Issue Date"
        Me.LabelControl8.Location = New System.Drawing.Point(460, 407)
        Me.LabelControl8.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage2.Controls.Add(Me.LabelControl8)
        Me.BonIssueDate.Location = New System.Drawing.Point(620, 404)
        Me.BonIssueDate.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage2.Controls.Add(Me.BonIssueDate)
        '
        'PanelControl11
        '
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl11.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage2.Controls.Add(Me.PanelControl11)
        '
        'BonHeaderTextRight
        '
        Me.BonHeaderTextRight.Name = "BonHeaderTextRight"
        Me.BonHeaderTextRight.Text = "Bon Header Text Right"
        Me.BonHeaderTextRight.Location = New System.Drawing.Point(10, 436)
        Me.BonHeaderTextRight.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage2.Controls.Add(Me.BonHeaderTextRight)
        '
        'BonHeaderTextMiddle
        '
        Me.BonHeaderTextMiddle.Name = "BonHeaderTextMiddle"
        Me.BonHeaderTextMiddle.Text = "Bon Header Text Middle"
        Me.BonHeaderTextMiddle.Location = New System.Drawing.Point(150, 436)
        Me.BonHeaderTextMiddle.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage2.Controls.Add(Me.BonHeaderTextMiddle)
        '
        'BonHeaderTextLeft
        '
        Me.BonHeaderTextLeft.Name = "BonHeaderTextLeft"
        Me.BonHeaderTextLeft.Text = "Bon Header Text Left"
        Me.BonHeaderTextLeft.Location = New System.Drawing.Point(290, 436)
        Me.BonHeaderTextLeft.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage2.Controls.Add(Me.BonHeaderTextLeft)
        '
        'BonHeaderText
        '
        Me.BonHeaderText.Name = "BonHeaderText"
        Me.BonHeaderText.Location = New System.Drawing.Point(10, 474)
        Me.BonHeaderText.Size = New System.Drawing.Size(400, 80)
        Me.PrinterPage2.Controls.Add(Me.BonHeaderText)
        '
        'BonReceiptPrefix
        '
        Me.BonReceiptPrefix.Name = "BonReceiptPrefix"
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Text = "Bon Receipt Prefix"
        Me.LabelControl32.Location = New System.Drawing.Point(10, 565)
        Me.LabelControl32.Size = New System.Drawing.Size(150, 20)
        Me.PrinterPage2.Controls.Add(Me.LabelControl32)
        Me.BonReceiptPrefix.Location = New System.Drawing.Point(170, 562)
        Me.BonReceiptPrefix.Size = New System.Drawing.Size(260, 24)
        Me.PrinterPage2.Controls.Add(Me.BonReceiptPrefix)
        '
        'GroupControl2
        '
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage2.Controls.Add(Me.GroupControl2)
        '
        'BonFooterThankYou
        '
        Me.BonFooterThankYou.Name = "BonFooterThankYou"
        Me.BonFooterThankYou.Properties.Caption = "Bon Footer Thank You"
        Me.BonFooterThankYou.Location = New System.Drawing.Point(620, 562)
        Me.BonFooterThankYou.Size = New System.Drawing.Size(260, 22)
        Me.PrinterPage2.Controls.Add(Me.BonFooterThankYou)
        '
        'PanelControl13
        '
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl13.Size = New System.Drawing.Size(1, 1)
        Me.PrinterPage2.Controls.Add(Me.PanelControl13)
        '
        'BonFooterTextRight
        '
        Me.BonFooterTextRight.Name = "BonFooterTextRight"
        Me.BonFooterTextRight.Text = "Bon Footer Text Right"
        Me.BonFooterTextRight.Location = New System.Drawing.Point(10, 594)
        Me.BonFooterTextRight.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage2.Controls.Add(Me.BonFooterTextRight)
        '
        'BonFooterTextMiddle
        '
        Me.BonFooterTextMiddle.Name = "BonFooterTextMiddle"
        Me.BonFooterTextMiddle.Text = "Bon Footer Text Middle"
        Me.BonFooterTextMiddle.Location = New System.Drawing.Point(150, 594)
        Me.BonFooterTextMiddle.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage2.Controls.Add(Me.BonFooterTextMiddle)
        '
        'BonFooterTextLeft
        '
        Me.BonFooterTextLeft.Name = "BonFooterTextLeft"
        Me.BonFooterTextLeft.Text = "Bon Footer Text Left"
        Me.BonFooterTextLeft.Location = New System.Drawing.Point(290, 594)
        Me.BonFooterTextLeft.Size = New System.Drawing.Size(130, 30)
        Me.PrinterPage2.Controls.Add(Me.BonFooterTextLeft)
        '
        'BonFooterText
        '
        Me.BonFooterText.Name = "BonFooterText"
        Me.BonFooterText.Location = New System.Drawing.Point(10, 632)
        Me.BonFooterText.Size = New System.Drawing.Size(400, 80)
        Me.PrinterPage2.Controls.Add(Me.BonFooterText)
        '
        'GroupControl23
        '
        Me.GroupControl23.Name = "GroupControl23"
        Me.GroupControl23.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl23.Size = New System.Drawing.Size(1, 1)
        Me.CompanyPage.Controls.Add(Me.GroupControl23)
        '
        'CompHeadquarter
        '
        Me.CompHeadquarter.Name = "CompHeadquarter"
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Text = "Comp Headquarter"
        Me.LabelControl31.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl31.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(Me.LabelControl31)
        Me.CompHeadquarter.Location = New System.Drawing.Point(170, 10)
        Me.CompHeadquarter.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.CompHeadquarter)
        '
        'BezeichnungTextEdit
        '
        Me.BezeichnungTextEdit.Name = "BezeichnungTextEdit"
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Text = "Bezeichnung"
        Me.LabelControl9.Location = New System.Drawing.Point(460, 13)
        Me.LabelControl9.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(Me.LabelControl9)
        Me.BezeichnungTextEdit.Location = New System.Drawing.Point(620, 10)
        Me.BezeichnungTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.BezeichnungTextEdit)
        '
        'WwwTextEdit
        '
        Me.WwwTextEdit.Name = "WwwTextEdit"
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Text = "Www"
        Me.LabelControl21.Location = New System.Drawing.Point(10, 45)
        Me.LabelControl21.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(Me.LabelControl21)
        Me.WwwTextEdit.Location = New System.Drawing.Point(170, 42)
        Me.WwwTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.WwwTextEdit)
        '
        'StrasseTextEdit
        '
        Me.StrasseTextEdit.Name = "StrasseTextEdit"
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Text = "Strasse"
        Me.LabelControl20.Location = New System.Drawing.Point(460, 45)
        Me.LabelControl20.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(Me.LabelControl20)
        Me.StrasseTextEdit.Location = New System.Drawing.Point(620, 42)
        Me.StrasseTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.StrasseTextEdit)
        '
        'EmailTextEdit
        '
        Me.EmailTextEdit.Name = "EmailTextEdit"
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Text = "E-Mail"
        Me.LabelControl52.Location = New System.Drawing.Point(10, 77)
        Me.LabelControl52.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(Me.LabelControl52)
        Me.EmailTextEdit.Location = New System.Drawing.Point(170, 74)
        Me.EmailTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.EmailTextEdit)
        '
        'PlzTextEdit
        '
        Me.PlzTextEdit.Name = "PlzTextEdit"
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Text = "Plz"
        Me.LabelControl54.Location = New System.Drawing.Point(460, 77)
        Me.LabelControl54.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(Me.LabelControl54)
        Me.PlzTextEdit.Location = New System.Drawing.Point(620, 74)
        Me.PlzTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.PlzTextEdit)
        '
        'FaxTextEdit
        '
        Me.FaxTextEdit.Name = "FaxTextEdit"
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Text = "Fax"
        Me.LabelControl53.Location = New System.Drawing.Point(10, 109)
        Me.LabelControl53.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(Me.LabelControl53)
        Me.FaxTextEdit.Location = New System.Drawing.Point(170, 106)
        Me.FaxTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.FaxTextEdit)
        '
        'OrtTextEdit
        '
        Me.OrtTextEdit.Name = "OrtTextEdit"
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Text = "Ort"
        Me.LabelControl51.Location = New System.Drawing.Point(460, 109)
        Me.LabelControl51.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(Me.LabelControl51)
        Me.OrtTextEdit.Location = New System.Drawing.Point(620, 106)
        Me.OrtTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.OrtTextEdit)
        '
        'TelefonTextEdit
        '
        Me.TelefonTextEdit.Name = "TelefonTextEdit"
        Dim TelefonLabel As New DevExpress.XtraEditors.LabelControl()
        TelefonLabel.Name = "TelefonLabel"
        TelefonLabel.Text = "Telefon"
        TelefonLabel.Location = New System.Drawing.Point(10, 141)
        TelefonLabel.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(TelefonLabel)
        Me.TelefonTextEdit.Location = New System.Drawing.Point(170, 138)
        Me.TelefonTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.TelefonTextEdit)
        '
        'LandLookUpEdit
        '
        Me.LandLookUpEdit.Name = "LandLookUpEdit"
        Dim LandLabel As New DevExpress.XtraEditors.LabelControl()
        LandLabel.Name = "LandLabel"
        LandLabel.Text = "Staat"
        LandLabel.Location = New System.Drawing.Point(460, 141)
        LandLabel.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(LandLabel)
        Me.LandLookUpEdit.Location = New System.Drawing.Point(620, 138)
        Me.LandLookUpEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.LandLookUpEdit)
        '
        'BundeslandLookUpEdit
        '
        Me.BundeslandLookUpEdit.Name = "BundeslandLookUpEdit"
        Dim BundeslandLabel As New DevExpress.XtraEditors.LabelControl()
        BundeslandLabel.Name = "BundeslandLabel"
        BundeslandLabel.Text = "Bundesland"
        BundeslandLabel.Location = New System.Drawing.Point(10, 173)
        BundeslandLabel.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(BundeslandLabel)
        Me.BundeslandLookUpEdit.Location = New System.Drawing.Point(170, 170)
        Me.BundeslandLookUpEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.BundeslandLookUpEdit)
        '
        'GroupControl22
        '
        Me.GroupControl22.Name = "GroupControl22"
        Me.GroupControl22.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl22.Size = New System.Drawing.Size(1, 1)
        Me.CompanyPage.Controls.Add(Me.GroupControl22)
        '
        'Inhaber_nameTextEdit
        '
        Me.Inhaber_nameTextEdit.Name = "Inhaber_nameTextEdit"
        Dim Inhaber_nameLabel As New DevExpress.XtraEditors.LabelControl()
        Inhaber_nameLabel.Name = "Inhaber_nameLabel"
        Inhaber_nameLabel.Text = "Inhaber Nachname"
        Inhaber_nameLabel.Location = New System.Drawing.Point(460, 173)
        Inhaber_nameLabel.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(Inhaber_nameLabel)
        Me.Inhaber_nameTextEdit.Location = New System.Drawing.Point(620, 170)
        Me.Inhaber_nameTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.Inhaber_nameTextEdit)
        '
        'Inhaber_vornameTextEdit
        '
        Me.Inhaber_vornameTextEdit.Name = "Inhaber_vornameTextEdit"
        Dim Inhaber_vornameLabel As New DevExpress.XtraEditors.LabelControl()
        Inhaber_vornameLabel.Name = "Inhaber_vornameLabel"
        Inhaber_vornameLabel.Text = "Inhaber Vorname"
        Inhaber_vornameLabel.Location = New System.Drawing.Point(10, 205)
        Inhaber_vornameLabel.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(Inhaber_vornameLabel)
        Me.Inhaber_vornameTextEdit.Location = New System.Drawing.Point(170, 202)
        Me.Inhaber_vornameTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.Inhaber_vornameTextEdit)
        '
        'GroupControl21
        '
        Me.GroupControl21.Name = "GroupControl21"
        Me.GroupControl21.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl21.Size = New System.Drawing.Size(1, 1)
        Me.CompanyPage.Controls.Add(Me.GroupControl21)
        '
        'SteuernummerTextEdit
        '
        Me.SteuernummerTextEdit.Name = "SteuernummerTextEdit"
        Dim SteuernummerLabel As New DevExpress.XtraEditors.LabelControl()
        SteuernummerLabel.Name = "SteuernummerLabel"
        SteuernummerLabel.Text = "Steuernummer"
        SteuernummerLabel.Location = New System.Drawing.Point(460, 205)
        SteuernummerLabel.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(SteuernummerLabel)
        Me.SteuernummerTextEdit.Location = New System.Drawing.Point(620, 202)
        Me.SteuernummerTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.SteuernummerTextEdit)
        '
        'BetriebsnummerTextEdit
        '
        Me.BetriebsnummerTextEdit.Name = "BetriebsnummerTextEdit"
        Dim BetriebsnummerLabel As New DevExpress.XtraEditors.LabelControl()
        BetriebsnummerLabel.Name = "BetriebsnummerLabel"
        BetriebsnummerLabel.Text = "Betriebsnummer"
        BetriebsnummerLabel.Location = New System.Drawing.Point(10, 237)
        BetriebsnummerLabel.Size = New System.Drawing.Size(150, 20)
        Me.CompanyPage.Controls.Add(BetriebsnummerLabel)
        Me.BetriebsnummerTextEdit.Location = New System.Drawing.Point(170, 234)
        Me.BetriebsnummerTextEdit.Size = New System.Drawing.Size(260, 24)
        Me.CompanyPage.Controls.Add(Me.BetriebsnummerTextEdit)
        '
        'GridEmployees
        '
        Me.GridEmployees.Name = "GridEmployees"
        Me.GridEmployees.Location = New System.Drawing.Point(10, 10)
        Me.GridEmployees.Size = New System.Drawing.Size(880, 260)
        Me.EmployeePage.Controls.Add(Me.GridEmployees)
        '
        'GroupControl1
        '
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Size = New System.Drawing.Size(1, 1)
        Me.EmployeePage.Controls.Add(Me.GroupControl1)
        '
        'dbKuerzel
        '
        Me.dbKuerzel.Name = "dbKuerzel"
        Me.dbKuerzel.Location = New System.Drawing.Point(170, 278)
        Me.dbKuerzel.Size = New System.Drawing.Size(260, 24)
        Me.EmployeePage.Controls.Add(Me.dbKuerzel)
        '
        'dbNachname
        '
        Me.dbNachname.Name = "dbNachname"
        Me.dbNachname.Location = New System.Drawing.Point(620, 278)
        Me.dbNachname.Size = New System.Drawing.Size(260, 24)
        Me.EmployeePage.Controls.Add(Me.dbNachname)
        '
        'dbVorname
        '
        Me.dbVorname.Name = "dbVorname"
        Me.dbVorname.Location = New System.Drawing.Point(170, 310)
        Me.dbVorname.Size = New System.Drawing.Size(260, 24)
        Me.EmployeePage.Controls.Add(Me.dbVorname)
        '
        'dbGeburtsdatum
        '
        Me.dbGeburtsdatum.Name = "dbGeburtsdatum"
        Me.dbGeburtsdatum.Location = New System.Drawing.Point(620, 310)
        Me.dbGeburtsdatum.Size = New System.Drawing.Size(260, 24)
        Me.EmployeePage.Controls.Add(Me.dbGeburtsdatum)
        '
        'dbEinstellungsdatum
        '
        Me.dbEinstellungsdatum.Name = "dbEinstellungsdatum"
        Me.dbEinstellungsdatum.Location = New System.Drawing.Point(170, 342)
        Me.dbEinstellungsdatum.Size = New System.Drawing.Size(260, 24)
        Me.EmployeePage.Controls.Add(Me.dbEinstellungsdatum)
        '
        'PositionLookUpEdit
        '
        Me.PositionLookUpEdit.Name = "PositionLookUpEdit"
        Me.PositionLookUpEdit.Location = New System.Drawing.Point(620, 342)
        Me.PositionLookUpEdit.Size = New System.Drawing.Size(260, 24)
        Me.EmployeePage.Controls.Add(Me.PositionLookUpEdit)
        '
        'CpickPanel
        '
        Me.CpickPanel.Name = "CpickPanel"
        Me.CpickPanel.Location = New System.Drawing.Point(170, 374)
        Me.CpickPanel.Size = New System.Drawing.Size(260, 24)
        Me.EmployeePage.Controls.Add(Me.CpickPanel)
        '
        'cmdInsertEmployee
        '
        Me.cmdInsertEmployee.Name = "cmdInsertEmployee"
        Me.cmdInsertEmployee.Text = "Einfügen Mitarbeiter"
        Me.cmdInsertEmployee.Location = New System.Drawing.Point(10, 406)
        Me.cmdInsertEmployee.Size = New System.Drawing.Size(130, 30)
        Me.EmployeePage.Controls.Add(Me.cmdInsertEmployee)
        '
        'GroupControl8
        '
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl8.Size = New System.Drawing.Size(1, 1)
        Me.BackupPage.Controls.Add(Me.GroupControl8)
        '
        'autoBackupToggle
        '
        Me.autoBackupToggle.Name = "autoBackupToggle"
        Me.autoBackupToggle.Properties.Caption = "Auto Datensicherung Toggle"
        Me.autoBackupToggle.Location = New System.Drawing.Point(170, 10)
        Me.autoBackupToggle.Size = New System.Drawing.Size(260, 22)
        Me.BackupPage.Controls.Add(Me.autoBackupToggle)
        '
        'backupIntervalPanel
        '
        Me.backupIntervalPanel.Name = "backupIntervalPanel"
        Me.backupIntervalPanel.Location = New System.Drawing.Point(0, 0)
        Me.backupIntervalPanel.Size = New System.Drawing.Size(1, 1)
        Me.BackupPage.Controls.Add(Me.backupIntervalPanel)
        '
        'autoBackupInterval
        '
        Me.autoBackupInterval.Name = "autoBackupInterval"
        Me.autoBackupInterval.Location = New System.Drawing.Point(620, 10)
        Me.autoBackupInterval.Size = New System.Drawing.Size(260, 24)
        Me.BackupPage.Controls.Add(Me.autoBackupInterval)
        Me.InstallationAssistent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstallationAssistent.Name = "InstallationAssistent"
        Me.Controls.Add(Me.InstallationAssistent)
        Me.ClientSize = New System.Drawing.Size(950, 700)
        Me.Name = "DlgInstallationAssistent"

    End Sub

End Class
