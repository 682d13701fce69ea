<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFastCustomerTreat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFastCustomerTreat))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.wave = New DevExpress.XtraEditors.CheckEdit()
        Me.color = New DevExpress.XtraEditors.CheckEdit()
        Me.remark = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.QText = New DevExpress.XtraEditors.LabelControl()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.wave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.color.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.remark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.wave)
        Me.PanelControl1.Controls.Add(Me.color)
        Me.PanelControl1.Controls.Add(Me.remark)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.QText)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(824, 291)
        Me.PanelControl1.TabIndex = 3
        '
        'wave
        '
        Me.wave.Location = New System.Drawing.Point(134, 232)
        Me.wave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.wave.Name = "wave"
        Me.wave.Properties.Caption = "Dauerwälle/-glättung wie beim letzten Mal"
        Me.wave.Size = New System.Drawing.Size(357, 24)
        Me.wave.TabIndex = 6
        '
        'color
        '
        Me.color.Location = New System.Drawing.Point(134, 206)
        Me.color.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.color.Name = "color"
        Me.color.Properties.Caption = "Farbe (Rezeptur) wie beim letzten Mal"
        Me.color.Size = New System.Drawing.Size(332, 24)
        Me.color.TabIndex = 6
        '
        'remark
        '
        Me.remark.Location = New System.Drawing.Point(134, 30)
        Me.remark.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.remark.Name = "remark"
        Me.remark.Size = New System.Drawing.Size(658, 147)
        Me.remark.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(26, 237)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 19)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Welle"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(26, 208)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(39, 19)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Farbe"
        '
        'QText
        '
        Me.QText.Location = New System.Drawing.Point(26, 30)
        Me.QText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.QText.Name = "QText"
        Me.QText.Size = New System.Drawing.Size(80, 19)
        Me.QText.TabIndex = 3
        Me.QText.Text = "Bemerkung"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Ok_Button.Location = New System.Drawing.Point(586, 304)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 68)
        Me.Ok_Button.TabIndex = 36
        Me.Ok_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(700, 304)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 37
        Me.Cancel_Button.Text = "Schließen"
        '
        'DlgFastCustomerTreat
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(824, 390)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgFastCustomerTreat"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kurzinfo für Kundenkartei"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.wave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.color.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.remark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents remark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents color As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents wave As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

End Class
