<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgEditTask
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgEditTask))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.edResource = New DevExpress.XtraEditors.LookUpEdit
        Me.ResourceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_terminDataSet = New calrodex.sms_pro_terminDataSet
        Me.edID = New DevExpress.XtraEditors.TextEdit
        Me.edReminder = New DevExpress.XtraScheduler.UI.DurationEdit
        Me.edReminderOn = New DevExpress.XtraEditors.CheckEdit
        Me.edSubject = New DevExpress.XtraEditors.TextEdit
        Me.edTags = New DevExpress.XtraEditors.CheckedComboBoxEdit
        Me.edState = New DevExpress.XtraEditors.CheckEdit
        Me.edDescription = New DevExpress.XtraEditors.MemoEdit
        Me.edTimeStart = New DevExpress.XtraEditors.TimeEdit
        Me.edStart = New DevExpress.XtraEditors.DateEdit
        Me.edReminderLabel = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.edProject = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblStart = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton
        Me.ResourceTableAdapter = New calrodex.sms_pro_terminDataSetTableAdapters.resourceTableAdapter
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.edResource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResourceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_terminDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edReminder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edReminderOn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTags.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTimeStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edProject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.LightGoldenrodYellow
        Me.PanelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.edResource)
        Me.PanelControl1.Controls.Add(Me.edID)
        Me.PanelControl1.Controls.Add(Me.edReminder)
        Me.PanelControl1.Controls.Add(Me.edReminderOn)
        Me.PanelControl1.Controls.Add(Me.edSubject)
        Me.PanelControl1.Controls.Add(Me.edTags)
        Me.PanelControl1.Controls.Add(Me.edState)
        Me.PanelControl1.Controls.Add(Me.edDescription)
        Me.PanelControl1.Controls.Add(Me.edTimeStart)
        Me.PanelControl1.Controls.Add(Me.edStart)
        Me.PanelControl1.Controls.Add(Me.edReminderLabel)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.edProject)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.Label6)
        Me.PanelControl1.Controls.Add(Me.lblSubject)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.lblStart)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Location = New System.Drawing.Point(1, 0)
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(543, 277)
        Me.PanelControl1.TabIndex = 0
        '
        'edResource
        '
        Me.edResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edResource.Location = New System.Drawing.Point(111, 223)
        Me.edResource.Name = "edResource"
        Me.edResource.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edResource.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edResource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edResource.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("resource_id", "resource_id", 62, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("resource_name", "resource_name", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near])})
        Me.edResource.Properties.DataSource = Me.ResourceBindingSource
        Me.edResource.Properties.DisplayMember = "resource_name"
        Me.edResource.Properties.NullText = "[bitte wählen]"
        Me.edResource.Properties.ShowFooter = False
        Me.edResource.Properties.ShowHeader = False
        Me.edResource.Properties.ValueMember = "resource_id"
        Me.edResource.Size = New System.Drawing.Size(130, 20)
        Me.edResource.TabIndex = 7
        '
        'ResourceBindingSource
        '
        Me.ResourceBindingSource.DataMember = "resource"
        Me.ResourceBindingSource.DataSource = Me.Sms_pro_terminDataSet
        '
        'Sms_pro_terminDataSet
        '
        Me.Sms_pro_terminDataSet.DataSetName = "sms_pro_terminDataSet"
        Me.Sms_pro_terminDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'edID
        '
        Me.edID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edID.EditValue = 0
        Me.edID.Location = New System.Drawing.Point(479, 245)
        Me.edID.Name = "edID"
        Me.edID.Size = New System.Drawing.Size(36, 20)
        Me.edID.TabIndex = 23
        Me.edID.Visible = False
        '
        'edReminder
        '
        Me.edReminder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edReminder.Location = New System.Drawing.Point(129, 197)
        Me.edReminder.Name = "edReminder"
        Me.edReminder.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edReminder.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edReminder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edReminder.Properties.Items.AddRange(New Object() {System.TimeSpan.Parse("00:05:00"), System.TimeSpan.Parse("00:10:00"), System.TimeSpan.Parse("00:15:00"), System.TimeSpan.Parse("00:30:00"), System.TimeSpan.Parse("01:00:00"), System.TimeSpan.Parse("02:00:00"), System.TimeSpan.Parse("03:00:00"), System.TimeSpan.Parse("04:00:00"), System.TimeSpan.Parse("05:00:00"), System.TimeSpan.Parse("06:00:00"), System.TimeSpan.Parse("07:00:00"), System.TimeSpan.Parse("08:00:00")})
        Me.edReminder.Size = New System.Drawing.Size(78, 20)
        Me.edReminder.TabIndex = 6
        '
        'edReminderOn
        '
        Me.edReminderOn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edReminderOn.Location = New System.Drawing.Point(109, 197)
        Me.edReminderOn.Name = "edReminderOn"
        Me.edReminderOn.Properties.Caption = ""
        Me.edReminderOn.Size = New System.Drawing.Size(26, 19)
        Me.edReminderOn.TabIndex = 6
        '
        'edSubject
        '
        Me.edSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSubject.Location = New System.Drawing.Point(111, 13)
        Me.edSubject.Name = "edSubject"
        Me.edSubject.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edSubject.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edSubject.Size = New System.Drawing.Size(404, 20)
        Me.edSubject.TabIndex = 0
        '
        'edTags
        '
        Me.edTags.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edTags.Location = New System.Drawing.Point(111, 117)
        Me.edTags.Name = "edTags"
        Me.edTags.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edTags.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edTags.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTags.Size = New System.Drawing.Size(404, 20)
        Me.edTags.TabIndex = 2
        '
        'edState
        '
        Me.edState.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edState.Location = New System.Drawing.Point(109, 247)
        Me.edState.Name = "edState"
        Me.edState.Properties.Caption = "erledigt"
        Me.edState.Size = New System.Drawing.Size(75, 19)
        Me.edState.TabIndex = 8
        '
        'edDescription
        '
        Me.edDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDescription.Location = New System.Drawing.Point(111, 39)
        Me.edDescription.Name = "edDescription"
        Me.edDescription.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edDescription.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edDescription.Size = New System.Drawing.Size(404, 72)
        Me.edDescription.TabIndex = 1
        '
        'edTimeStart
        '
        Me.edTimeStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edTimeStart.EditValue = New Date(0)
        Me.edTimeStart.Location = New System.Drawing.Point(248, 170)
        Me.edTimeStart.Name = "edTimeStart"
        Me.edTimeStart.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edTimeStart.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edTimeStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTimeStart.Properties.Mask.EditMask = "t"
        Me.edTimeStart.Size = New System.Drawing.Size(96, 20)
        Me.edTimeStart.TabIndex = 5
        '
        'edStart
        '
        Me.edStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edStart.EditValue = New Date(2008, 11, 25, 0, 0, 0, 0)
        Me.edStart.Location = New System.Drawing.Point(111, 169)
        Me.edStart.Name = "edStart"
        Me.edStart.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edStart.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edStart.Size = New System.Drawing.Size(96, 20)
        Me.edStart.TabIndex = 4
        '
        'edReminderLabel
        '
        Me.edReminderLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edReminderLabel.BackColor = System.Drawing.Color.Transparent
        Me.edReminderLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.edReminderLabel.Location = New System.Drawing.Point(222, 197)
        Me.edReminderLabel.Name = "edReminderLabel"
        Me.edReminderLabel.Size = New System.Drawing.Size(84, 18)
        Me.edReminderLabel.TabIndex = 22
        Me.edReminderLabel.Text = "vorher"
        Me.edReminderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(21, 197)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 18)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Erinnerung"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edProject
        '
        Me.edProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.edProject.Location = New System.Drawing.Point(111, 143)
        Me.edProject.Name = "edProject"
        Me.edProject.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edProject.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edProject.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edProject.Properties.Sorted = True
        Me.edProject.Size = New System.Drawing.Size(233, 20)
        Me.edProject.TabIndex = 3
        Me.edProject.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(21, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 18)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Fällig am"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(21, 250)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 18)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Status"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5.Location = New System.Drawing.Point(21, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 18)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Stichworte"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(21, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 18)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Betreff"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubject
        '
        Me.lblSubject.BackColor = System.Drawing.Color.Transparent
        Me.lblSubject.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSubject.Location = New System.Drawing.Point(21, 41)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(84, 18)
        Me.lblSubject.TabIndex = 19
        Me.lblSubject.Text = "Notizen"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(21, 146)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 18)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Projekt"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Visible = False
        '
        'lblStart
        '
        Me.lblStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStart.BackColor = System.Drawing.Color.Transparent
        Me.lblStart.Location = New System.Drawing.Point(222, 172)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(32, 18)
        Me.lblStart.TabIndex = 21
        Me.lblStart.Text = "um"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(21, 226)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 18)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Mitarbeiter"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdClose.Location = New System.Drawing.Point(462, 289)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(70, 43)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Abbruch"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdOK.Location = New System.Drawing.Point(381, 289)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 43)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Übernehmen"
        '
        'ResourceTableAdapter
        '
        Me.ResourceTableAdapter.ClearBeforeFill = True
        '
        'DlgEditTask
        '
        Me.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(544, 344)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.LookAndFeel.SkinName = "Black"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MinimumSize = New System.Drawing.Size(530, 380)
        Me.Name = "DlgEditTask"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aufgabe bearbeiten"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.edResource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResourceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_terminDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edReminder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edReminderOn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTags.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTimeStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edProject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents edDescription As DevExpress.XtraEditors.MemoEdit
    Private WithEvents edTimeStart As DevExpress.XtraEditors.TimeEdit
    Private WithEvents edStart As DevExpress.XtraEditors.DateEdit
    Private WithEvents lblSubject As System.Windows.Forms.Label
    Private WithEvents lblStart As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents edState As DevExpress.XtraEditors.CheckEdit
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents edTags As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents edSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edReminderOn As DevExpress.XtraEditors.CheckEdit
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents edReminder As DevExpress.XtraScheduler.UI.DurationEdit
    Friend WithEvents edID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edResource As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_terminDataSet As calrodex.sms_pro_terminDataSet
    Friend WithEvents ResourceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ResourceTableAdapter As calrodex.sms_pro_terminDataSetTableAdapters.resourceTableAdapter
    Private WithEvents edReminderLabel As System.Windows.Forms.Label
    Friend WithEvents edProject As DevExpress.XtraEditors.ImageComboBoxEdit
    Private WithEvents Label8 As System.Windows.Forms.Label
End Class
