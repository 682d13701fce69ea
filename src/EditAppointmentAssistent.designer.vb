<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditAppointmentAssistent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditAppointmentAssistent))
        Me.AppointmentAssistent = New DevExpress.XtraWizard.WizardControl()
        Me.AppointmentAssistentPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.pictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.NewCustomer = New DevExpress.XtraEditors.CheckEdit()
        Me.VIP = New DevExpress.XtraEditors.CheckEdit()
        Me.Gender = New DevExpress.XtraEditors.RadioGroup()
        Me.ChristianName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Familyname = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerFound = New DevExpress.XtraEditors.CheckEdit()
        Me.edCustomerGrid = New DevExpress.XtraGrid.GridControl()
        Me.edCustomerGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.Tasks = New DevExpress.XtraEditors.ListBoxControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ShowAllCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.PlannedServices = New DevExpress.XtraEditors.CheckedListBoxControl()
        CType(Me.AppointmentAssistent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AppointmentAssistent.SuspendLayout()
        Me.AppointmentAssistentPage1.SuspendLayout()
        CType(Me.pictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.NewCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VIP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChristianName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Familyname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerFound.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCustomerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCustomerGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage2.SuspendLayout()
        CType(Me.Tasks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowAllCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlannedServices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AppointmentAssistent
        '
        Me.AppointmentAssistent.CancelText = "Abbruch"
        Me.AppointmentAssistent.Controls.Add(Me.AppointmentAssistentPage1)
        Me.AppointmentAssistent.Controls.Add(Me.WizardPage1)
        Me.AppointmentAssistent.Controls.Add(Me.CompletionWizardPage1)
        Me.AppointmentAssistent.Controls.Add(Me.WizardPage2)
        Me.AppointmentAssistent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AppointmentAssistent.FinishText = "Fertigstellen"
        Me.AppointmentAssistent.HeaderImage = CType(resources.GetObject("AppointmentAssistent.HeaderImage"), System.Drawing.Image)
        Me.AppointmentAssistent.Image = CType(resources.GetObject("AppointmentAssistent.Image"), System.Drawing.Image)
        Me.AppointmentAssistent.ImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.AppointmentAssistent.Location = New System.Drawing.Point(0, 0)
        Me.AppointmentAssistent.Name = "AppointmentAssistent"
        Me.AppointmentAssistent.NextText = "&Weiter >"
        Me.AppointmentAssistent.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.AppointmentAssistentPage1, Me.WizardPage1, Me.WizardPage2, Me.CompletionWizardPage1})
        Me.AppointmentAssistent.PreviousText = "< &Zurück"
        Me.AppointmentAssistent.Size = New System.Drawing.Size(892, 526)
        Me.AppointmentAssistent.Text = "Terminassistent"
        '
        'AppointmentAssistentPage1
        '
        Me.AppointmentAssistentPage1.Controls.Add(Me.pictureEdit2)
        Me.AppointmentAssistentPage1.IntroductionText = "Der Terminassistent unterstützt Sie bei der Planung eines neuen Termins." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.AppointmentAssistentPage1.Name = "AppointmentAssistentPage1"
        Me.AppointmentAssistentPage1.ProceedText = "Um Fortzufahren drücken Sie ""Weiter"""
        Me.AppointmentAssistentPage1.Size = New System.Drawing.Size(675, 393)
        Me.AppointmentAssistentPage1.Text = "Herzlich willkommen zum Terminassistenten"
        '
        'pictureEdit2
        '
        Me.pictureEdit2.EditValue = CType(resources.GetObject("pictureEdit2.EditValue"), Object)
        Me.pictureEdit2.Location = New System.Drawing.Point(170, 0)
        Me.pictureEdit2.Name = "pictureEdit2"
        Me.pictureEdit2.Properties.AllowFocused = False
        Me.pictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pictureEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.pictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pictureEdit2.Properties.PictureAlignment = System.Drawing.ContentAlignment.BottomRight
        Me.pictureEdit2.Properties.ShowMenu = False
        Me.pictureEdit2.Size = New System.Drawing.Size(628, 364)
        Me.pictureEdit2.TabIndex = 2
        '
        'WizardPage1
        '
        Me.WizardPage1.AllowNext = False
        Me.WizardPage1.Controls.Add(Me.GroupControl1)
        Me.WizardPage1.Controls.Add(Me.CustomerFound)
        Me.WizardPage1.Controls.Add(Me.edCustomerGrid)
        Me.WizardPage1.DescriptionText = "Geben Sie den Kundennamen ein bzw. wählen Sie einen Kundennamen aus der gefiltert" & _
    "en Liste aus."
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(860, 381)
        Me.WizardPage1.Text = "Kunde Festlegen"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.NewCustomer)
        Me.GroupControl1.Controls.Add(Me.VIP)
        Me.GroupControl1.Controls.Add(Me.Gender)
        Me.GroupControl1.Controls.Add(Me.ChristianName)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.Familyname)
        Me.GroupControl1.Location = New System.Drawing.Point(6, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(830, 59)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Filter zur Kundenauswahl"
        '
        'NewCustomer
        '
        Me.NewCustomer.EditValue = True
        Me.NewCustomer.Location = New System.Drawing.Point(674, 28)
        Me.NewCustomer.Name = "NewCustomer"
        Me.NewCustomer.Properties.Caption = "Kunde anlegen"
        Me.NewCustomer.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NewCustomer.Size = New System.Drawing.Size(93, 19)
        Me.NewCustomer.TabIndex = 17
        '
        'VIP
        '
        Me.VIP.Location = New System.Drawing.Point(784, 28)
        Me.VIP.Name = "VIP"
        Me.VIP.Properties.Caption = "VIP"
        Me.VIP.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.VIP.Size = New System.Drawing.Size(41, 19)
        Me.VIP.TabIndex = 17
        '
        'Gender
        '
        Me.Gender.EditValue = 2
        Me.Gender.Location = New System.Drawing.Point(5, 26)
        Me.Gender.Name = "Gender"
        Me.Gender.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Gender.Properties.Appearance.Options.UseBackColor = True
        Me.Gender.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Gender.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Frau"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Herr"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Familie/Kind")})
        Me.Gender.Properties.LookAndFeel.SkinName = "Black"
        Me.Gender.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Gender.Size = New System.Drawing.Size(150, 24)
        Me.Gender.TabIndex = 2
        '
        'ChristianName
        '
        Me.ChristianName.Location = New System.Drawing.Point(515, 27)
        Me.ChristianName.Name = "ChristianName"
        Me.ChristianName.Properties.LookAndFeel.SkinName = "Black"
        Me.ChristianName.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ChristianName.Size = New System.Drawing.Size(139, 20)
        Me.ChristianName.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(443, 28)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 18)
        Me.LabelControl1.TabIndex = 16
        Me.LabelControl1.Text = "Vorname"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(160, 28)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(88, 17)
        Me.LabelControl2.TabIndex = 16
        Me.LabelControl2.Text = "Nachname"
        '
        'Familyname
        '
        Me.Familyname.Location = New System.Drawing.Point(254, 27)
        Me.Familyname.Name = "Familyname"
        Me.Familyname.Properties.LookAndFeel.SkinName = "Black"
        Me.Familyname.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Familyname.Size = New System.Drawing.Size(183, 20)
        Me.Familyname.TabIndex = 0
        '
        'CustomerFound
        '
        Me.CustomerFound.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CustomerFound.Location = New System.Drawing.Point(694, 360)
        Me.CustomerFound.Name = "CustomerFound"
        Me.CustomerFound.Properties.Caption = "Name aus Kundenkartei"
        Me.CustomerFound.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CustomerFound.Properties.LookAndFeel.SkinName = "Black"
        Me.CustomerFound.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CustomerFound.Size = New System.Drawing.Size(142, 19)
        Me.CustomerFound.TabIndex = 17
        '
        'edCustomerGrid
        '
        Me.edCustomerGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edCustomerGrid.Location = New System.Drawing.Point(6, 68)
        Me.edCustomerGrid.LookAndFeel.SkinName = "Black"
        Me.edCustomerGrid.MainView = Me.edCustomerGridView
        Me.edCustomerGrid.Name = "edCustomerGrid"
        Me.edCustomerGrid.Size = New System.Drawing.Size(830, 280)
        Me.edCustomerGrid.TabIndex = 1
        Me.edCustomerGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.edCustomerGridView, Me.GridView1})
        '
        'edCustomerGridView
        '
        Me.edCustomerGridView.GridControl = Me.edCustomerGrid
        Me.edCustomerGridView.Name = "edCustomerGridView"
        Me.edCustomerGridView.OptionsBehavior.Editable = False
        Me.edCustomerGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.edCustomerGridView.OptionsView.ShowDetailButtons = False
        Me.edCustomerGridView.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.edCustomerGridView.OptionsView.ShowGroupPanel = False
        Me.edCustomerGridView.OptionsView.ShowIndicator = False
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.edCustomerGrid
        Me.GridView1.Name = "GridView1"
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.FinishText = resources.GetString("CompletionWizardPage1.FinishText")
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = "Schließen Sie den Assistenten furch Klick auf ""Fertigstellen"""
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(675, 393)
        Me.CompletionWizardPage1.Text = "Assistenten fertigstellen"
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.Tasks)
        Me.WizardPage2.Controls.Add(Me.LabelControl4)
        Me.WizardPage2.Controls.Add(Me.LabelControl3)
        Me.WizardPage2.Controls.Add(Me.ShowAllCheckEdit)
        Me.WizardPage2.Controls.Add(Me.PlannedServices)
        Me.WizardPage2.DescriptionText = ""
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(860, 381)
        Me.WizardPage2.Text = "Planung der Dienstleistungen"
        '
        'Tasks
        '
        Me.Tasks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tasks.Location = New System.Drawing.Point(352, 33)
        Me.Tasks.Name = "Tasks"
        Me.Tasks.Size = New System.Drawing.Size(505, 341)
        Me.Tasks.TabIndex = 23
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(3, 11)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(125, 13)
        Me.LabelControl4.TabIndex = 22
        Me.LabelControl4.Text = "Geplante Dienstleistungen"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(352, 11)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Tätigkeiten"
        '
        'ShowAllCheckEdit
        '
        Me.ShowAllCheckEdit.Location = New System.Drawing.Point(219, 8)
        Me.ShowAllCheckEdit.Name = "ShowAllCheckEdit"
        Me.ShowAllCheckEdit.Properties.Caption = "Alle anzeigen"
        Me.ShowAllCheckEdit.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ShowAllCheckEdit.Properties.LookAndFeel.SkinName = "Black"
        Me.ShowAllCheckEdit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ShowAllCheckEdit.Size = New System.Drawing.Size(96, 19)
        Me.ShowAllCheckEdit.TabIndex = 20
        '
        'PlannedServices
        '
        Me.PlannedServices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PlannedServices.CheckOnClick = True
        Me.PlannedServices.Location = New System.Drawing.Point(3, 33)
        Me.PlannedServices.Name = "PlannedServices"
        Me.PlannedServices.Size = New System.Drawing.Size(312, 341)
        Me.PlannedServices.TabIndex = 19
        '
        'EditAppointmentAssistent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(892, 526)
        Me.Controls.Add(Me.AppointmentAssistent)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "EditAppointmentAssistent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Terminassistent"
        CType(Me.AppointmentAssistent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AppointmentAssistent.ResumeLayout(False)
        Me.AppointmentAssistentPage1.ResumeLayout(False)
        CType(Me.pictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.NewCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChristianName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Familyname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerFound.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCustomerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCustomerGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage2.ResumeLayout(False)
        Me.WizardPage2.PerformLayout()
        CType(Me.Tasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowAllCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlannedServices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AppointmentAssistent As DevExpress.XtraWizard.WizardControl
    Friend WithEvents AppointmentAssistentPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents edCustomerGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents edCustomerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Tasks As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShowAllCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PlannedServices As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerFound As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChristianName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Familyname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Gender As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VIP As DevExpress.XtraEditors.CheckEdit
    Private WithEvents pictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents NewCustomer As DevExpress.XtraEditors.CheckEdit
End Class
