<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgEingabeCash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgEingabeCash))
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel = New DevExpress.XtraEditors.PanelControl()
        Me.QText = New DevExpress.XtraEditors.LabelControl()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Eingabe = New DevExpress.XtraEditors.SpinEdit()
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel.SuspendLayout()
        CType(Me.Eingabe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Ok_Button.Location = New System.Drawing.Point(74, 104)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(70, 45)
        Me.Ok_Button.TabIndex = 1
        Me.Ok_Button.Text = "OK"
        '
        'Panel
        '
        Me.Panel.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel.Controls.Add(Me.Eingabe)
        Me.Panel.Controls.Add(Me.QText)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(288, 92)
        Me.Panel.TabIndex = 0
        '
        'QText
        '
        Me.QText.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.QText.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.QText.Location = New System.Drawing.Point(54, 21)
        Me.QText.Name = "QText"
        Me.QText.Size = New System.Drawing.Size(176, 13)
        Me.QText.TabIndex = 4
        Me.QText.Text = "Geben Sie die Höhe des Betrages ein"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(150, 104)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(70, 45)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbruch"
        '
        'Eingabe
        '
        Me.Eingabe.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Eingabe.Location = New System.Drawing.Point(102, 47)
        Me.Eingabe.Name = "Eingabe"
        Me.Eingabe.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Eingabe.Properties.Appearance.BackColor = System.Drawing.Color.MistyRose
        Me.Eingabe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Eingabe.Properties.Appearance.Options.UseBackColor = True
        Me.Eingabe.Properties.Appearance.Options.UseFont = True
        Me.Eingabe.Properties.Appearance.Options.UseTextOptions = True
        Me.Eingabe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Eingabe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Eingabe.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.Eingabe.Properties.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Eingabe.Properties.Mask.EditMask = "c"
        Me.Eingabe.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Eingabe.Properties.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Eingabe.Size = New System.Drawing.Size(91, 20)
        Me.Eingabe.TabIndex = 6
        Me.Eingabe.TabStop = False
        '
        'DlgEingabeCash
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(288, 161)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgEingabeCash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Eingabe"
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        CType(Me.Eingabe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents QText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Eingabe As DevExpress.XtraEditors.SpinEdit
End Class
