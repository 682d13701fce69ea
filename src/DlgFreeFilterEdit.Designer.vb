<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFreeFilterEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFreeFilterEdit))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.panelConstraint2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.edCritConstraint2 = New DevExpress.XtraEditors.TextEdit()
        Me.edCritConstraint1 = New DevExpress.XtraEditors.TextEdit()
        Me.edCritOperand = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.panelConstraint2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelConstraint2.SuspendLayout()
        CType(Me.edCritConstraint2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCritConstraint1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCritOperand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.panelConstraint2)
        Me.PanelControl1.Controls.Add(Me.edCritConstraint1)
        Me.PanelControl1.Controls.Add(Me.edCritOperand)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(494, 110)
        Me.PanelControl1.TabIndex = 7
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(8, 18)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(100, 19)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Tag = "25"
        Me.LabelControl2.Text = "Bedingung für"
        '
        'panelConstraint2
        '
        Me.panelConstraint2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelConstraint2.Controls.Add(Me.LabelControl1)
        Me.panelConstraint2.Controls.Add(Me.edCritConstraint2)
        Me.panelConstraint2.Location = New System.Drawing.Point(320, 42)
        Me.panelConstraint2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panelConstraint2.Name = "panelConstraint2"
        Me.panelConstraint2.Size = New System.Drawing.Size(172, 56)
        Me.panelConstraint2.TabIndex = 3
        Me.panelConstraint2.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(3, 14)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(27, 19)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Tag = "26"
        Me.LabelControl1.Text = "und"
        '
        'edCritConstraint2
        '
        Me.edCritConstraint2.Location = New System.Drawing.Point(42, 12)
        Me.edCritConstraint2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edCritConstraint2.Name = "edCritConstraint2"
        Me.edCritConstraint2.Size = New System.Drawing.Size(116, 26)
        Me.edCritConstraint2.TabIndex = 1
        '
        'edCritConstraint1
        '
        Me.edCritConstraint1.Location = New System.Drawing.Point(201, 54)
        Me.edCritConstraint1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edCritConstraint1.Name = "edCritConstraint1"
        Me.edCritConstraint1.Size = New System.Drawing.Size(116, 26)
        Me.edCritConstraint1.TabIndex = 1
        '
        'edCritOperand
        '
        Me.edCritOperand.Location = New System.Drawing.Point(8, 54)
        Me.edCritOperand.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edCritOperand.Name = "edCritOperand"
        Me.edCritOperand.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edCritOperand.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("größer als", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("größer oder gleich", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("gleich", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("kleiner", 3, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("kleiner oder gleich", 4, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("zwischen", 5, -1)})
        Me.edCritOperand.Size = New System.Drawing.Size(184, 26)
        Me.edCritOperand.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(372, 124)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Tag = "29"
        Me.Cancel_Button.Text = "Abbruch"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Ok_Button.Location = New System.Drawing.Point(258, 124)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 68)
        Me.Ok_Button.TabIndex = 5
        Me.Ok_Button.Tag = "28"
        Me.Ok_Button.Text = "OK"
        '
        'DlgFreeFilterEdit
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(495, 210)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgFreeFilterEdit"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "27"
        Me.Text = "Kriterium festlegen"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.panelConstraint2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelConstraint2.ResumeLayout(False)
        Me.panelConstraint2.PerformLayout()
        CType(Me.edCritConstraint2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCritConstraint1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCritOperand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents edCritOperand As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panelConstraint2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edCritConstraint2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents edCritConstraint1 As DevExpress.XtraEditors.TextEdit

End Class
