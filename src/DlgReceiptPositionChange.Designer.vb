<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgReceiptPositionChange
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgReceiptPositionChange))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.edPrice = New DevExpress.XtraEditors.TextEdit()
        Me.edAssistCombo = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.edStylistCombo = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.edAmount = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.edPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAssistCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStylistCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.edPrice)
        Me.PanelControl1.Controls.Add(Me.edAssistCombo)
        Me.PanelControl1.Controls.Add(Me.edStylistCombo)
        Me.PanelControl1.Controls.Add(Me.edAmount)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(324, 125)
        Me.PanelControl1.TabIndex = 0
        '
        'edPrice
        '
        Me.edPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.edPrice.Location = New System.Drawing.Point(97, 92)
        Me.edPrice.Name = "edPrice"
        Me.edPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.edPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPrice.Properties.Mask.EditMask = "c2"
        Me.edPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.edPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edPrice.Size = New System.Drawing.Size(90, 20)
        Me.edPrice.TabIndex = 3
        '
        'edAssistCombo
        '
        Me.edAssistCombo.Location = New System.Drawing.Point(97, 66)
        Me.edAssistCombo.Name = "edAssistCombo"
        Me.edAssistCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edAssistCombo.Size = New System.Drawing.Size(200, 20)
        Me.edAssistCombo.TabIndex = 2
        '
        'edStylistCombo
        '
        Me.edStylistCombo.Location = New System.Drawing.Point(97, 40)
        Me.edStylistCombo.Name = "edStylistCombo"
        Me.edStylistCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edStylistCombo.Size = New System.Drawing.Size(200, 20)
        Me.edStylistCombo.TabIndex = 2
        '
        'edAmount
        '
        Me.edAmount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edAmount.Location = New System.Drawing.Point(97, 14)
        Me.edAmount.Name = "edAmount"
        Me.edAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edAmount.Properties.Mask.EditMask = "n0"
        Me.edAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edAmount.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.edAmount.Size = New System.Drawing.Size(61, 20)
        Me.edAmount.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(17, 95)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Preis"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(17, 69)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Assistent"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(17, 43)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Stylist"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(17, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Anzahl"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(176, 131)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(70, 45)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Abbruch"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OK_Button.Location = New System.Drawing.Point(88, 131)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(70, 45)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        '
        'DlgReceiptPositionChange
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(324, 196)
        Me.ControlBox = False
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgReceiptPositionChange"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bearbeiten Position"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.edPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAssistCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStylistCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents edAmount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edAssistCombo As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents edStylistCombo As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents edPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
