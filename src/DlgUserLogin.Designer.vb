<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgUserLogin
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgUserLogin))
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pass = New System.Windows.Forms.TextBox()
        Me.PWPanel = New System.Windows.Forms.Panel()
        Me.PWPanelWdh = New System.Windows.Forms.Panel()
        Me.PassWdh = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MA = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.AdditionalText = New DevExpress.XtraEditors.LabelControl()
        Me.StdText = New DevExpress.XtraEditors.LabelControl()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.OK_Button = New DevExpress.XtraEditors.CheckButton()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PWPanel.SuspendLayout()
        Me.PWPanelWdh.SuspendLayout()
        CType(Me.MA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Passwort"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(38, 94)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Mitarbeiter"
        '
        'Pass
        '
        Me.Pass.Location = New System.Drawing.Point(171, 4)
        Me.Pass.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Pass.Name = "Pass"
        Me.Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass.ShortcutsEnabled = False
        Me.Pass.Size = New System.Drawing.Size(308, 27)
        Me.Pass.TabIndex = 0
        '
        'PWPanel
        '
        Me.PWPanel.BackColor = System.Drawing.Color.Transparent
        Me.PWPanel.Controls.Add(Me.Pass)
        Me.PWPanel.Controls.Add(Me.Label1)
        Me.PWPanel.Location = New System.Drawing.Point(38, 129)
        Me.PWPanel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PWPanel.Name = "PWPanel"
        Me.PWPanel.Size = New System.Drawing.Size(516, 36)
        Me.PWPanel.TabIndex = 1
        Me.PWPanel.Visible = False
        '
        'PWPanelWdh
        '
        Me.PWPanelWdh.BackColor = System.Drawing.Color.Transparent
        Me.PWPanelWdh.Controls.Add(Me.PassWdh)
        Me.PWPanelWdh.Controls.Add(Me.Label3)
        Me.PWPanelWdh.Location = New System.Drawing.Point(39, 172)
        Me.PWPanelWdh.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PWPanelWdh.Name = "PWPanelWdh"
        Me.PWPanelWdh.Size = New System.Drawing.Size(516, 50)
        Me.PWPanelWdh.TabIndex = 2
        Me.PWPanelWdh.Visible = False
        '
        'PassWdh
        '
        Me.PassWdh.Location = New System.Drawing.Point(170, 4)
        Me.PassWdh.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PassWdh.Name = "PassWdh"
        Me.PassWdh.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PassWdh.Size = New System.Drawing.Size(310, 27)
        Me.PassWdh.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Passwort wiederholen"
        '
        'MA
        '
        Me.MA.Location = New System.Drawing.Point(208, 90)
        Me.MA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MA.Name = "MA"
        Me.MA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MA.Size = New System.Drawing.Size(310, 26)
        ToolTipTitleItem1.Text = "Anmelden / Identifizieren"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Wählen Sie hier Ihren Namen aus oder scannen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sie Ihre Mitarbeiterkarte. Danach geben Si" & _
    "e Ihr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Passwort ein." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Drücken Sie 'O" & _
    "K' oder 'Enter' Taste zum" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Anmelden/Identifizieren."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.MA.SuperTip = SuperToolTip1
        Me.MA.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.AdditionalText)
        Me.PanelControl1.Controls.Add(Me.StdText)
        Me.PanelControl1.Controls.Add(Me.MA)
        Me.PanelControl1.Controls.Add(Me.PWPanelWdh)
        Me.PanelControl1.Controls.Add(Me.PWPanel)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 2)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(579, 230)
        Me.PanelControl1.TabIndex = 0
        '
        'AdditionalText
        '
        Me.AdditionalText.Location = New System.Drawing.Point(42, 22)
        Me.AdditionalText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AdditionalText.Name = "AdditionalText"
        Me.AdditionalText.Size = New System.Drawing.Size(0, 19)
        Me.AdditionalText.TabIndex = 5
        '
        'StdText
        '
        Me.StdText.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StdText.Location = New System.Drawing.Point(44, 51)
        Me.StdText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.StdText.Name = "StdText"
        Me.StdText.Size = New System.Drawing.Size(434, 21)
        Me.StdText.TabIndex = 5
        Me.StdText.Text = "Geben Sie Ihren Anmeldenamen und Passwort ein."
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(456, 246)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 64)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OK_Button.Location = New System.Drawing.Point(334, 246)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(112, 64)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "Anmelden"
        '
        'DlgUserLogin
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(579, 328)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgUserLogin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Anmelden"
        Me.PWPanel.ResumeLayout(False)
        Me.PWPanel.PerformLayout()
        Me.PWPanelWdh.ResumeLayout(False)
        Me.PWPanelWdh.PerformLayout()
        CType(Me.MA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MitarbeiterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MitarbeiterTableAdapter As calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PWPanel As System.Windows.Forms.Panel
    Friend WithEvents PWPanelWdh As System.Windows.Forms.Panel
    Friend WithEvents PassWdh As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MA As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StdText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AdditionalText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Pass As System.Windows.Forms.TextBox
End Class
