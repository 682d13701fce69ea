<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgSendFeedback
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
        Me.components = New System.ComponentModel.Container()
        Dim BetreffLabel As System.Windows.Forms.Label
        Dim InhaltLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgSendFeedback))
        Me.EmailBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.edContent = New DevExpress.XtraEditors.MemoEdit()
        Me.edSubject = New DevExpress.XtraEditors.TextEdit()
        Me.EmailTableAdapter = New calrodex.sms_pro_templatesDataSetTableAdapters.EmailTableAdapter()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Send = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControlUpper = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.edDatabase = New DevExpress.XtraEditors.CheckEdit()
        Me.edAttachment = New DevExpress.XtraEditors.ListBoxControl()
        Me.RemoveAttachment = New DevExpress.XtraEditors.SimpleButton()
        Me.AddAttachment = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.edReportType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.edModule = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.edComputer = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.edVersion = New DevExpress.XtraEditors.TextEdit()
        Me.edOS = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.edName = New DevExpress.XtraEditors.TextEdit()
        Me.EmailadressbuchBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_pabDataSet = New calrodex.sms_pro_pabDataSet()
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.EmailadressbuchTableAdapter1 = New calrodex.sms_pro_pabDataSetTableAdapters.emailadressbuchTableAdapter()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ProgressPanel = New DevExpress.XtraEditors.PanelControl()
        Me.PanelCommandButton = New DevExpress.XtraEditors.PanelControl()
        BetreffLabel = New System.Windows.Forms.Label()
        InhaltLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        CType(Me.EmailBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlUpper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlUpper.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.edDatabase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.edReportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edModule.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.edComputer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edVersion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailadressbuchBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_pabDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressPanel.SuspendLayout()
        CType(Me.PanelCommandButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCommandButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'BetreffLabel
        '
        BetreffLabel.AutoSize = True
        BetreffLabel.BackColor = System.Drawing.Color.Transparent
        BetreffLabel.Location = New System.Drawing.Point(22, 129)
        BetreffLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        BetreffLabel.Name = "BetreffLabel"
        BetreffLabel.Size = New System.Drawing.Size(55, 19)
        BetreffLabel.TabIndex = 3
        BetreffLabel.Text = "Betreff"
        '
        'InhaltLabel
        '
        InhaltLabel.AutoSize = True
        InhaltLabel.BackColor = System.Drawing.Color.Transparent
        InhaltLabel.Location = New System.Drawing.Point(22, 174)
        InhaltLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        InhaltLabel.Name = "InhaltLabel"
        InhaltLabel.Size = New System.Drawing.Size(103, 19)
        InhaltLabel.TabIndex = 5
        InhaltLabel.Text = "Beschreibung"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.Location = New System.Drawing.Point(22, 90)
        Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(60, 19)
        Label1.TabIndex = 3
        Label1.Text = "Bereich"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.Location = New System.Drawing.Point(22, 51)
        Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(69, 19)
        Label3.TabIndex = 3
        Label3.Text = "Meldung"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.BackColor = System.Drawing.Color.Transparent
        Label4.Location = New System.Drawing.Point(24, 52)
        Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(76, 19)
        Label4.TabIndex = 3
        Label4.Text = "Ihr Name"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.BackColor = System.Drawing.Color.Transparent
        Label6.Location = New System.Drawing.Point(24, 130)
        Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(114, 19)
        Label6.TabIndex = 3
        Label6.Text = "Betriebssystem"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.BackColor = System.Drawing.Color.Transparent
        Label7.Location = New System.Drawing.Point(24, 170)
        Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(62, 19)
        Label7.TabIndex = 3
        Label7.Text = "Version"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.Location = New System.Drawing.Point(24, 92)
        Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(66, 19)
        Label8.TabIndex = 3
        Label8.Text = "Rechner"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.Location = New System.Drawing.Point(14, 15)
        Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(80, 19)
        Label2.TabIndex = 5
        Label2.Text = "Fortschritt"
        '
        'edContent
        '
        Me.edContent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.edContent.Location = New System.Drawing.Point(153, 170)
        Me.edContent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edContent.Name = "edContent"
        Me.edContent.Size = New System.Drawing.Size(812, 189)
        ToolTipTitleItem1.Text = "Hinweis"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Wenn Sie ein Problem beschreiben, dann schildern Sie uns bitte sehr genau, wie e" & _
            "s zu dem Problem gekommen ist, damit wir es nachvollziehen können."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.edContent.SuperTip = SuperToolTip1
        Me.edContent.TabIndex = 3
        '
        'edSubject
        '
        Me.edSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSubject.Location = New System.Drawing.Point(153, 124)
        Me.edSubject.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edSubject.Name = "edSubject"
        Me.edSubject.Size = New System.Drawing.Size(810, 26)
        Me.edSubject.TabIndex = 2
        '
        'EmailTableAdapter
        '
        Me.EmailTableAdapter.ClearBeforeFill = True
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(resources.GetObject("CloseButton.Image"), System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CloseButton.Location = New System.Drawing.Point(114, -2)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(105, 68)
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "Abbruch"
        '
        'Send
        '
        Me.Send.Image = CType(resources.GetObject("Send.Image"), System.Drawing.Image)
        Me.Send.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Send.Location = New System.Drawing.Point(0, -2)
        Me.Send.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Send.Name = "Send"
        Me.Send.Size = New System.Drawing.Size(105, 68)
        Me.Send.TabIndex = 1
        Me.Send.Text = "Senden"
        '
        'PanelControlUpper
        '
        Me.PanelControlUpper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControlUpper.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControlUpper.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControlUpper.Appearance.Options.UseBackColor = True
        Me.PanelControlUpper.Controls.Add(Me.GroupControl3)
        Me.PanelControlUpper.Controls.Add(Me.GroupControl2)
        Me.PanelControlUpper.Controls.Add(Me.GroupControl1)
        Me.PanelControlUpper.Location = New System.Drawing.Point(-2, 0)
        Me.PanelControlUpper.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControlUpper.Name = "PanelControlUpper"
        Me.PanelControlUpper.Size = New System.Drawing.Size(1024, 807)
        Me.PanelControlUpper.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.Controls.Add(Me.edDatabase)
        Me.GroupControl3.Controls.Add(Me.edAttachment)
        Me.GroupControl3.Controls.Add(Me.RemoveAttachment)
        Me.GroupControl3.Controls.Add(Me.AddAttachment)
        Me.GroupControl3.Location = New System.Drawing.Point(9, 609)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1008, 190)
        Me.GroupControl3.TabIndex = 2
        Me.GroupControl3.Text = "Anhang"
        '
        'edDatabase
        '
        Me.edDatabase.Location = New System.Drawing.Point(150, 150)
        Me.edDatabase.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edDatabase.Name = "edDatabase"
        Me.edDatabase.Properties.Caption = "Letzte Datensicherung mitschicken"
        Me.edDatabase.Size = New System.Drawing.Size(432, 24)
        Me.edDatabase.TabIndex = 1
        '
        'edAttachment
        '
        Me.edAttachment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edAttachment.Location = New System.Drawing.Point(153, 45)
        Me.edAttachment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edAttachment.Name = "edAttachment"
        Me.edAttachment.Size = New System.Drawing.Size(684, 100)
        Me.edAttachment.TabIndex = 0
        '
        'RemoveAttachment
        '
        Me.RemoveAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemoveAttachment.Image = CType(resources.GetObject("RemoveAttachment.Image"), System.Drawing.Image)
        Me.RemoveAttachment.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.RemoveAttachment.Location = New System.Drawing.Point(862, 114)
        Me.RemoveAttachment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RemoveAttachment.Name = "RemoveAttachment"
        Me.RemoveAttachment.Size = New System.Drawing.Size(105, 60)
        Me.RemoveAttachment.TabIndex = 7
        Me.RemoveAttachment.Text = "Entfernen"
        '
        'AddAttachment
        '
        Me.AddAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddAttachment.Image = CType(resources.GetObject("AddAttachment.Image"), System.Drawing.Image)
        Me.AddAttachment.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.AddAttachment.Location = New System.Drawing.Point(862, 45)
        Me.AddAttachment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AddAttachment.Name = "AddAttachment"
        Me.AddAttachment.Size = New System.Drawing.Size(105, 60)
        Me.AddAttachment.TabIndex = 6
        Me.AddAttachment.Text = "Hinzufügen"
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.edReportType)
        Me.GroupControl2.Controls.Add(Label3)
        Me.GroupControl2.Controls.Add(Me.edModule)
        Me.GroupControl2.Controls.Add(Label1)
        Me.GroupControl2.Controls.Add(Me.edSubject)
        Me.GroupControl2.Controls.Add(Me.edContent)
        Me.GroupControl2.Controls.Add(InhaltLabel)
        Me.GroupControl2.Controls.Add(BetreffLabel)
        Me.GroupControl2.Location = New System.Drawing.Point(9, 228)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1006, 375)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Thema"
        '
        'edReportType
        '
        Me.edReportType.EditValue = "Anfrage"
        Me.edReportType.Location = New System.Drawing.Point(153, 46)
        Me.edReportType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edReportType.Name = "edReportType"
        Me.edReportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edReportType.Properties.Items.AddRange(New Object() {"Anfrage", "Fehlermeldung", "Verbesserungsvorschlag"})
        Me.edReportType.Size = New System.Drawing.Size(416, 26)
        Me.edReportType.TabIndex = 0
        '
        'edModule
        '
        Me.edModule.EditValue = "Allgemein"
        Me.edModule.Location = New System.Drawing.Point(153, 86)
        Me.edModule.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edModule.Name = "edModule"
        Me.edModule.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edModule.Properties.Items.AddRange(New Object() {"Abschlüsse", "Allgemein", "Anmelden", "Artikeldaten", "Ausgaben", "Auswertungen", "Bonussystem", "Dienstleistungen", "Inventur", "Kasse", "Kassenbuch", "Kundenkartei", "Marketing", "Mitarbeiterzone", "Personal", "Terminkalender", "Warenbestellung"})
        Me.edModule.Size = New System.Drawing.Size(416, 26)
        Me.edModule.TabIndex = 1
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.edComputer)
        Me.GroupControl1.Controls.Add(Me.edVersion)
        Me.GroupControl1.Controls.Add(Me.edOS)
        Me.GroupControl1.Controls.Add(Me.edName)
        Me.GroupControl1.Controls.Add(Label8)
        Me.GroupControl1.Controls.Add(Label4)
        Me.GroupControl1.Controls.Add(Label6)
        Me.GroupControl1.Controls.Add(Label7)
        Me.GroupControl1.Location = New System.Drawing.Point(8, 8)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1010, 214)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Allgemeines"
        '
        'edComputer
        '
        Me.edComputer.EditValue = "PC"
        Me.edComputer.Location = New System.Drawing.Point(154, 87)
        Me.edComputer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edComputer.Name = "edComputer"
        Me.edComputer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edComputer.Properties.Items.AddRange(New Object() {"Notebook", "PC", "Apple iMac", "Apple Powerbook "})
        Me.edComputer.Size = New System.Drawing.Size(416, 26)
        Me.edComputer.TabIndex = 1
        '
        'edVersion
        '
        Me.edVersion.Location = New System.Drawing.Point(154, 165)
        Me.edVersion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edVersion.Name = "edVersion"
        Me.edVersion.Size = New System.Drawing.Size(416, 26)
        Me.edVersion.TabIndex = 3
        '
        'edOS
        '
        Me.edOS.EditValue = "Windows 7®"
        Me.edOS.Location = New System.Drawing.Point(154, 126)
        Me.edOS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edOS.Name = "edOS"
        Me.edOS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edOS.Properties.Items.AddRange(New Object() {"Windows XP®", "Windows Vista®", "Windows 7®", "Windows 8®", "Windows 10®"})
        Me.edOS.Size = New System.Drawing.Size(416, 26)
        Me.edOS.TabIndex = 2
        '
        'edName
        '
        Me.edName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edName.Location = New System.Drawing.Point(154, 48)
        Me.edName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edName.Name = "edName"
        Me.edName.Size = New System.Drawing.Size(822, 26)
        Me.edName.TabIndex = 0
        '
        'EmailadressbuchBindingSource1
        '
        Me.EmailadressbuchBindingSource1.DataMember = "emailadressbuch"
        Me.EmailadressbuchBindingSource1.DataSource = Me.Sms_pro_pabDataSet
        '
        'Sms_pro_pabDataSet
        '
        Me.Sms_pro_pabDataSet.DataSetName = "sms_pro_pabDataSet"
        Me.Sms_pro_pabDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmailadressbuchTableAdapter1
        '
        Me.EmailadressbuchTableAdapter1.ClearBeforeFill = True
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(147, 14)
        Me.ProgressBar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Size = New System.Drawing.Size(416, 28)
        Me.ProgressBar.TabIndex = 3
        '
        'ProgressPanel
        '
        Me.ProgressPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanel.Appearance.Options.UseBackColor = True
        Me.ProgressPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ProgressPanel.Controls.Add(Me.ProgressBar)
        Me.ProgressPanel.Controls.Add(Label2)
        Me.ProgressPanel.Location = New System.Drawing.Point(14, 834)
        Me.ProgressPanel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ProgressPanel.Name = "ProgressPanel"
        Me.ProgressPanel.Size = New System.Drawing.Size(576, 57)
        Me.ProgressPanel.TabIndex = 6
        Me.ProgressPanel.Visible = False
        '
        'PanelCommandButton
        '
        Me.PanelCommandButton.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelCommandButton.Appearance.Options.UseBackColor = True
        Me.PanelCommandButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCommandButton.Controls.Add(Me.CloseButton)
        Me.PanelCommandButton.Controls.Add(Me.Send)
        Me.PanelCommandButton.Location = New System.Drawing.Point(756, 819)
        Me.PanelCommandButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelCommandButton.Name = "PanelCommandButton"
        Me.PanelCommandButton.Size = New System.Drawing.Size(231, 70)
        Me.PanelCommandButton.TabIndex = 7
        '
        'DlgSendFeedback
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(1022, 902)
        Me.Controls.Add(Me.PanelCommandButton)
        Me.Controls.Add(Me.ProgressPanel)
        Me.Controls.Add(Me.PanelControlUpper)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgSendFeedback"
        Me.Text = "Feedback an Support senden"
        CType(Me.EmailBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlUpper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlUpper.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.edDatabase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.edReportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edModule.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.edComputer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edVersion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailadressbuchBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_pabDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressPanel.ResumeLayout(False)
        Me.ProgressPanel.PerformLayout()
        CType(Me.PanelCommandButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCommandButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents inhalt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailTableAdapter As calrodex.sms_pro_templatesDataSetTableAdapters.EmailTableAdapter
    Friend WithEvents EmailBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Send As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents edSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edContent As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelControlUpper As DevExpress.XtraEditors.PanelControl
    Friend WithEvents edAttachment As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents RemoveAttachment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddAttachment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents Sms_pro_pabDataSet As calrodex.sms_pro_pabDataSet
    Friend WithEvents EmailadressbuchBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents EmailadressbuchTableAdapter1 As calrodex.sms_pro_pabDataSetTableAdapters.emailadressbuchTableAdapter
    Friend WithEvents edModule As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents edReportType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents edName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edComputer As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents edOS As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents edVersion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edDatabase As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelCommandButton As DevExpress.XtraEditors.PanelControl

End Class
