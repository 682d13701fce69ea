<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgTseSetup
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgTseSetup))
      Me.LoginDataGroup = New DevExpress.XtraEditors.GroupControl()
      Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
      Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
      Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
      Me.LabelControl90 = New DevExpress.XtraEditors.LabelControl()
      Me.LabelControl89 = New DevExpress.XtraEditors.LabelControl()
      Me.PukTseW = New DevExpress.XtraEditors.TextEdit()
      Me.PukTse = New DevExpress.XtraEditors.TextEdit()
      Me.PinTseW = New DevExpress.XtraEditors.TextEdit()
      Me.PinTse = New DevExpress.XtraEditors.TextEdit()
      Me.ClientTse = New DevExpress.XtraEditors.TextEdit()
      Me.MwstsatzBindingSource = New System.Windows.Forms.BindingSource(Me.components)
      Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
      Me.HeaderText = New DevExpress.XtraEditors.LabelControl()
      Me.GrpStandardPremium = New DevExpress.XtraEditors.GroupControl()
      Me.PanelControlStdPremium = New DevExpress.XtraEditors.PanelControl()
      Me.LabelControl88 = New DevExpress.XtraEditors.LabelControl()
      Me.LabelControl87 = New DevExpress.XtraEditors.LabelControl()
      Me.CmdSearchTse = New DevExpress.XtraEditors.SimpleButton()
      Me.CmdTestTse = New DevExpress.XtraEditors.SimpleButton()
      Me.DriveTse = New DevExpress.XtraEditors.TextEdit()
      Me.NameTse = New DevExpress.XtraEditors.TextEdit()
      Me.PremiumsystemstandardtypluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
      Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
      Me.Premiumsystemstandard_typ_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.premiumsystemstandard_typ_luTableAdapter()
      Me.Mwst_satzTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter()
      Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
      Me.CmdOk = New DevExpress.XtraEditors.SimpleButton()
      Me.TseDriveAuto = New DevExpress.XtraEditors.CheckEdit()
      CType(Me.LoginDataGroup, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.LoginDataGroup.SuspendLayout()
      CType(Me.PukTseW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PukTse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PinTseW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PinTse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.ClientTse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.GrpStandardPremium, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.GrpStandardPremium.SuspendLayout()
      CType(Me.PanelControlStdPremium, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelControlStdPremium.SuspendLayout()
      CType(Me.DriveTse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.NameTse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PremiumsystemstandardtypluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelControl1.SuspendLayout()
      CType(Me.TseDriveAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'LoginDataGroup
      '
      Me.LoginDataGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.LoginDataGroup.Controls.Add(Me.LabelControl2)
      Me.LoginDataGroup.Controls.Add(Me.LabelControl1)
      Me.LoginDataGroup.Controls.Add(Me.LabelControl3)
      Me.LoginDataGroup.Controls.Add(Me.LabelControl90)
      Me.LoginDataGroup.Controls.Add(Me.LabelControl89)
      Me.LoginDataGroup.Controls.Add(Me.PukTseW)
      Me.LoginDataGroup.Controls.Add(Me.PukTse)
      Me.LoginDataGroup.Controls.Add(Me.PinTseW)
      Me.LoginDataGroup.Controls.Add(Me.PinTse)
      Me.LoginDataGroup.Controls.Add(Me.ClientTse)
      Me.LoginDataGroup.Enabled = False
      Me.LoginDataGroup.Location = New System.Drawing.Point(0, 179)
      Me.LoginDataGroup.Name = "LoginDataGroup"
      Me.LoginDataGroup.Size = New System.Drawing.Size(483, 113)
      Me.LoginDataGroup.TabIndex = 2
      Me.LoginDataGroup.Text = "Anmeldedaten"
      '
      'LabelControl2
      '
      Me.LabelControl2.Location = New System.Drawing.Point(282, 56)
      Me.LabelControl2.Name = "LabelControl2"
      Me.LabelControl2.Size = New System.Drawing.Size(42, 13)
      Me.LabelControl2.TabIndex = 5
      Me.LabelControl2.Tag = "366"
      Me.LabelControl2.Text = "PIN Wdh"
      '
      'LabelControl1
      '
      Me.LabelControl1.Location = New System.Drawing.Point(49, 30)
      Me.LabelControl1.Name = "LabelControl1"
      Me.LabelControl1.Size = New System.Drawing.Size(50, 13)
      Me.LabelControl1.TabIndex = 1
      Me.LabelControl1.Tag = "185"
      Me.LabelControl1.Text = "Kunden ID"
      '
      'LabelControl3
      '
      Me.LabelControl3.Location = New System.Drawing.Point(48, 84)
      Me.LabelControl3.Name = "LabelControl3"
      Me.LabelControl3.Size = New System.Drawing.Size(99, 13)
      Me.LabelControl3.TabIndex = 7
      Me.LabelControl3.Tag = "366"
      Me.LabelControl3.Text = "Admin PUK (6-stellig)"
      '
      'LabelControl90
      '
      Me.LabelControl90.Location = New System.Drawing.Point(282, 82)
      Me.LabelControl90.Name = "LabelControl90"
      Me.LabelControl90.Size = New System.Drawing.Size(44, 13)
      Me.LabelControl90.TabIndex = 9
      Me.LabelControl90.Tag = "366"
      Me.LabelControl90.Text = "PUK Wdh"
      '
      'LabelControl89
      '
      Me.LabelControl89.Location = New System.Drawing.Point(48, 58)
      Me.LabelControl89.Name = "LabelControl89"
      Me.LabelControl89.Size = New System.Drawing.Size(97, 13)
      Me.LabelControl89.TabIndex = 3
      Me.LabelControl89.Tag = "366"
      Me.LabelControl89.Text = "Admin PIN (5-stellig)"
      '
      'PukTseW
      '
      Me.PukTseW.Location = New System.Drawing.Point(339, 79)
      Me.PukTseW.Name = "PukTseW"
      Me.PukTseW.Properties.MaxLength = 6
      Me.PukTseW.Size = New System.Drawing.Size(76, 20)
      Me.PukTseW.TabIndex = 10
      '
      'PukTse
      '
      Me.PukTse.Location = New System.Drawing.Point(161, 79)
      Me.PukTse.Name = "PukTse"
      Me.PukTse.Properties.MaxLength = 6
      Me.PukTse.Size = New System.Drawing.Size(90, 20)
      Me.PukTse.TabIndex = 8
      '
      'PinTseW
      '
      Me.PinTseW.Location = New System.Drawing.Point(339, 53)
      Me.PinTseW.Name = "PinTseW"
      Me.PinTseW.Properties.MaxLength = 5
      Me.PinTseW.Size = New System.Drawing.Size(76, 20)
      Me.PinTseW.TabIndex = 6
      '
      'PinTse
      '
      Me.PinTse.Location = New System.Drawing.Point(161, 53)
      Me.PinTse.Name = "PinTse"
      Me.PinTse.Properties.MaxLength = 5
      Me.PinTse.Size = New System.Drawing.Size(90, 20)
      Me.PinTse.TabIndex = 4
      '
      'ClientTse
      '
      Me.ClientTse.Enabled = False
      Me.ClientTse.Location = New System.Drawing.Point(161, 27)
      Me.ClientTse.Name = "ClientTse"
      Me.ClientTse.Properties.MaxLength = 25
      Me.ClientTse.Size = New System.Drawing.Size(138, 20)
      Me.ClientTse.TabIndex = 2
      '
      'MwstsatzBindingSource
      '
      Me.MwstsatzBindingSource.DataMember = "mwst_satz"
      Me.MwstsatzBindingSource.DataSource = Me.Sms_pro_systemDataSet
      '
      'Sms_pro_systemDataSet
      '
      Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
      Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
      '
      'HeaderText
      '
      Me.HeaderText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.HeaderText.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
      Me.HeaderText.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
      Me.HeaderText.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
      Me.HeaderText.Location = New System.Drawing.Point(3, 0)
      Me.HeaderText.Name = "HeaderText"
      Me.HeaderText.Size = New System.Drawing.Size(475, 60)
      Me.HeaderText.TabIndex = 2
      Me.HeaderText.Text = "Sie müssen zunächst die Technische Sicherheitseinrichtung (TSE) einrichten. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hierzu müssen Sie die TSE in einen freien USB Port einstecken."
      '
      'GrpStandardPremium
      '
      Me.GrpStandardPremium.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.GrpStandardPremium.Controls.Add(Me.PanelControlStdPremium)
      Me.GrpStandardPremium.Location = New System.Drawing.Point(0, 66)
      Me.GrpStandardPremium.Name = "GrpStandardPremium"
      Me.GrpStandardPremium.Size = New System.Drawing.Size(483, 107)
      Me.GrpStandardPremium.TabIndex = 1
      Me.GrpStandardPremium.Text = "Wo ist der TSE zu finden --> zunächst ""Suche TSE"""
      '
      'PanelControlStdPremium
      '
      Me.PanelControlStdPremium.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.PanelControlStdPremium.Appearance.Options.UseBackColor = True
      Me.PanelControlStdPremium.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
      Me.PanelControlStdPremium.Controls.Add(Me.TseDriveAuto)
      Me.PanelControlStdPremium.Controls.Add(Me.LabelControl88)
      Me.PanelControlStdPremium.Controls.Add(Me.LabelControl87)
      Me.PanelControlStdPremium.Controls.Add(Me.CmdSearchTse)
      Me.PanelControlStdPremium.Controls.Add(Me.CmdTestTse)
      Me.PanelControlStdPremium.Controls.Add(Me.DriveTse)
      Me.PanelControlStdPremium.Controls.Add(Me.NameTse)
      Me.PanelControlStdPremium.Location = New System.Drawing.Point(11, 25)
      Me.PanelControlStdPremium.Name = "PanelControlStdPremium"
      Me.PanelControlStdPremium.Size = New System.Drawing.Size(422, 77)
      Me.PanelControlStdPremium.TabIndex = 1
      '
      'LabelControl88
      '
      Me.LabelControl88.Location = New System.Drawing.Point(38, 34)
      Me.LabelControl88.Name = "LabelControl88"
      Me.LabelControl88.Size = New System.Drawing.Size(99, 13)
      Me.LabelControl88.TabIndex = 4
      Me.LabelControl88.Tag = "185"
      Me.LabelControl88.Text = "Laufwerksbuchstabe"
      '
      'LabelControl87
      '
      Me.LabelControl87.Location = New System.Drawing.Point(38, 4)
      Me.LabelControl87.Name = "LabelControl87"
      Me.LabelControl87.Size = New System.Drawing.Size(67, 13)
      Me.LabelControl87.TabIndex = 1
      Me.LabelControl87.Tag = "185"
      Me.LabelControl87.Text = "Hersteller TSE"
      '
      'CmdSearchTse
      '
      Me.CmdSearchTse.Location = New System.Drawing.Point(299, 3)
      Me.CmdSearchTse.Name = "CmdSearchTse"
      Me.CmdSearchTse.Size = New System.Drawing.Size(81, 20)
      Me.CmdSearchTse.TabIndex = 3
      Me.CmdSearchTse.Tag = "369"
      Me.CmdSearchTse.Text = "Suche TSE"
      '
      'CmdTestTse
      '
      Me.CmdTestTse.Location = New System.Drawing.Point(214, 29)
      Me.CmdTestTse.Name = "CmdTestTse"
      Me.CmdTestTse.Size = New System.Drawing.Size(48, 20)
      Me.CmdTestTse.TabIndex = 6
      Me.CmdTestTse.Tag = "368"
      Me.CmdTestTse.Text = "Test"
      '
      'DriveTse
      '
      Me.DriveTse.Location = New System.Drawing.Point(178, 29)
      Me.DriveTse.Name = "DriveTse"
      Me.DriveTse.Properties.AppearanceFocused.BackColor = System.Drawing.Color.LightSteelBlue
      Me.DriveTse.Properties.AppearanceFocused.Options.UseBackColor = True
      Me.DriveTse.Properties.MaxLength = 1
      Me.DriveTse.Size = New System.Drawing.Size(36, 20)
      Me.DriveTse.TabIndex = 5
      '
      'NameTse
      '
      Me.NameTse.Location = New System.Drawing.Point(178, 3)
      Me.NameTse.Name = "NameTse"
      Me.NameTse.Properties.MaxLength = 25
      Me.NameTse.Size = New System.Drawing.Size(126, 20)
      Me.NameTse.TabIndex = 2
      '
      'PremiumsystemstandardtypluBindingSource
      '
      Me.PremiumsystemstandardtypluBindingSource.DataMember = "premiumsystemstandard_typ_lu"
      Me.PremiumsystemstandardtypluBindingSource.DataSource = Me.Sms_pro_systemDataSet
      '
      'cmdClose
      '
      Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
      Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
      Me.cmdClose.Location = New System.Drawing.Point(397, 303)
      Me.cmdClose.Name = "cmdClose"
      Me.cmdClose.Size = New System.Drawing.Size(70, 43)
      Me.cmdClose.TabIndex = 4
      Me.cmdClose.Text = "Schließen"
      '
      'Premiumsystemstandard_typ_luTableAdapter
      '
      Me.Premiumsystemstandard_typ_luTableAdapter.ClearBeforeFill = True
      '
      'Mwst_satzTableAdapter
      '
      Me.Mwst_satzTableAdapter.ClearBeforeFill = True
      '
      'PanelControl1
      '
      Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.PanelControl1.Controls.Add(Me.GrpStandardPremium)
      Me.PanelControl1.Controls.Add(Me.HeaderText)
      Me.PanelControl1.Controls.Add(Me.LoginDataGroup)
      Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
      Me.PanelControl1.Name = "PanelControl1"
      Me.PanelControl1.Size = New System.Drawing.Size(483, 297)
      Me.PanelControl1.TabIndex = 5
      '
      'CmdOk
      '
      Me.CmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.CmdOk.Image = CType(resources.GetObject("CmdOk.Image"), System.Drawing.Image)
      Me.CmdOk.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
      Me.CmdOk.Location = New System.Drawing.Point(321, 303)
      Me.CmdOk.Name = "CmdOk"
      Me.CmdOk.Size = New System.Drawing.Size(70, 43)
      Me.CmdOk.TabIndex = 3
      Me.CmdOk.Text = "OK"
      '
      'TseDriveAuto
      '
      Me.TseDriveAuto.EditValue = True
      Me.TseDriveAuto.Location = New System.Drawing.Point(176, 55)
      Me.TseDriveAuto.Name = "TseDriveAuto"
      Me.TseDriveAuto.Properties.Caption = "autom. einstellen"
      Me.TseDriveAuto.Size = New System.Drawing.Size(122, 19)
      Me.TseDriveAuto.TabIndex = 7
      Me.TseDriveAuto.Tag = "365"
      '
      'DlgTseSetup
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
      Me.AutoSize = True
      Me.CancelButton = Me.cmdClose
      Me.ClientSize = New System.Drawing.Size(479, 358)
      Me.Controls.Add(Me.CmdOk)
      Me.Controls.Add(Me.PanelControl1)
      Me.Controls.Add(Me.cmdClose)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.Name = "DlgTseSetup"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
      Me.Text = "TSE einrichten"
      CType(Me.LoginDataGroup, System.ComponentModel.ISupportInitialize).EndInit()
      Me.LoginDataGroup.ResumeLayout(False)
      Me.LoginDataGroup.PerformLayout()
      CType(Me.PukTseW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PukTse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PinTseW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PinTse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.ClientTse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.MwstsatzBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.GrpStandardPremium, System.ComponentModel.ISupportInitialize).EndInit()
      Me.GrpStandardPremium.ResumeLayout(False)
      CType(Me.PanelControlStdPremium, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelControlStdPremium.ResumeLayout(False)
      Me.PanelControlStdPremium.PerformLayout()
      CType(Me.DriveTse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.NameTse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PremiumsystemstandardtypluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelControl1.ResumeLayout(False)
      CType(Me.TseDriveAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LoginDataGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HeaderText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrpStandardPremium As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControlStdPremium As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents PremiumsystemstandardtypluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Premiumsystemstandard_typ_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.premiumsystemstandard_typ_luTableAdapter
    Friend WithEvents MwstsatzBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Mwst_satzTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl88 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl87 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdSearchTse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdTestTse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DriveTse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameTse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl90 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl89 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PukTse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PinTse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClientTse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PukTseW As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PinTseW As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TseDriveAuto As DevExpress.XtraEditors.CheckEdit
End Class
