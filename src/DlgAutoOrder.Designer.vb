<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgAutoOrder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgAutoOrder))
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OKButton = New DevExpress.XtraEditors.SimpleButton()
        Me.valueField = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Hinweistext = New DevExpress.XtraEditors.LabelControl()
        Me.boolField = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.valueField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.boolField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Image = CType(resources.GetObject("CloseButton.Image"), System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CloseButton.Location = New System.Drawing.Point(516, 250)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(105, 68)
        Me.CloseButton.TabIndex = 25
        Me.CloseButton.Text = "Schließen"
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Image = CType(resources.GetObject("OKButton.Image"), System.Drawing.Image)
        Me.OKButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OKButton.Location = New System.Drawing.Point(402, 250)
        Me.OKButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(105, 68)
        Me.OKButton.TabIndex = 24
        Me.OKButton.Text = "OK"
        '
        'valueField
        '
        Me.valueField.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.valueField.Location = New System.Drawing.Point(140, 141)
        Me.valueField.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.valueField.Name = "valueField"
        Me.valueField.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.valueField.Size = New System.Drawing.Size(154, 26)
        Me.valueField.TabIndex = 26
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 146)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(93, 19)
        Me.LabelControl1.TabIndex = 29
        Me.LabelControl1.Text = "Eingabewert:"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Hinweistext)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 16)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(609, 102)
        Me.GroupControl1.TabIndex = 30
        Me.GroupControl1.Text = "Hinweis"
        '
        'Hinweistext
        '
        Me.Hinweistext.Location = New System.Drawing.Point(16, 44)
        Me.Hinweistext.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Hinweistext.Name = "Hinweistext"
        Me.Hinweistext.Size = New System.Drawing.Size(308, 19)
        Me.Hinweistext.TabIndex = 0
        Me.Hinweistext.Text = "Bitte geben Sie den erforderlichen Wert ein."
        '
        'boolField
        '
        Me.boolField.Location = New System.Drawing.Point(132, 201)
        Me.boolField.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.boolField.Name = "boolField"
        Me.boolField.Properties.Caption = "Aufrunden auf Gebinde-Einheit"
        Me.boolField.Size = New System.Drawing.Size(375, 24)
        Me.boolField.TabIndex = 31
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(16, 204)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(64, 19)
        Me.LabelControl2.TabIndex = 29
        Me.LabelControl2.Text = "Gebinde:"
        '
        'DlgAutoOrder
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(639, 336)
        Me.Controls.Add(Me.boolField)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.valueField)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OKButton)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgAutoOrder"
        Me.Text = "Eingabe"
        CType(Me.valueField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.boolField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OKButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents valueField As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Hinweistext As DevExpress.XtraEditors.LabelControl
    Friend WithEvents boolField As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
