<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgEingabeValue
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgEingabeValue))
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel = New DevExpress.XtraEditors.PanelControl()
        Me.Eingabe = New DevExpress.XtraEditors.SpinEdit()
        Me.QText = New DevExpress.XtraEditors.LabelControl()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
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
        Me.Ok_Button.Location = New System.Drawing.Point(52, 156)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 68)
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
        Me.Panel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(316, 138)
        Me.Panel.TabIndex = 0
        '
        'Eingabe
        '
        Me.Eingabe.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Eingabe.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Eingabe.Location = New System.Drawing.Point(86, 75)
        Me.Eingabe.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Eingabe.Name = "Eingabe"
        Me.Eingabe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.Eingabe.Properties.Mask.EditMask = "n0"
        Me.Eingabe.Properties.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.Eingabe.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Eingabe.Size = New System.Drawing.Size(150, 26)
        Me.Eingabe.TabIndex = 5
        '
        'QText
        '
        Me.QText.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.QText.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.QText.Location = New System.Drawing.Point(78, 28)
        Me.QText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.QText.Name = "QText"
        Me.QText.Size = New System.Drawing.Size(176, 19)
        Me.QText.TabIndex = 4
        Me.QText.Text = "Geben Sie die Anzahl ein"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(166, 156)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbruch"
        '
        'DlgEingabeValue
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(316, 242)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgEingabeValue"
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
    Friend WithEvents Eingabe As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
End Class
