<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgRtfEditOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgRtfEditOptions))
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.RTFDocFormat = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.PageOrientation = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.BonMarginLeft = New DevExpress.XtraEditors.SpinEdit()
        Me.BonMarginRight = New DevExpress.XtraEditors.SpinEdit()
        Me.BonMarginBottom = New DevExpress.XtraEditors.SpinEdit()
        Me.BonMarginTop = New DevExpress.XtraEditors.SpinEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.printdoc = New System.Drawing.Printing.PrintDocument()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.RTFDocFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageOrientation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl12.SuspendLayout()
        CType(Me.BonMarginLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BonMarginRight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BonMarginBottom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BonMarginTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdClose.Location = New System.Drawing.Point(483, 360)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(105, 64)
        Me.cmdClose.TabIndex = 33
        Me.cmdClose.Text = "Abbruch"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdOK.Location = New System.Drawing.Point(362, 360)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(112, 64)
        Me.cmdOK.TabIndex = 32
        Me.cmdOK.Text = "Übernehmen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.RTFDocFormat)
        Me.PanelControl1.Controls.Add(Me.PageOrientation)
        Me.PanelControl1.Controls.Add(Me.GroupControl12)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Location = New System.Drawing.Point(-2, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(609, 339)
        Me.PanelControl1.TabIndex = 34
        '
        'RTFDocFormat
        '
        Me.RTFDocFormat.Location = New System.Drawing.Point(216, 230)
        Me.RTFDocFormat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RTFDocFormat.Name = "RTFDocFormat"
        Me.RTFDocFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RTFDocFormat.Size = New System.Drawing.Size(230, 26)
        Me.RTFDocFormat.TabIndex = 8
        '
        'PageOrientation
        '
        Me.PageOrientation.EditValue = False
        Me.PageOrientation.Location = New System.Drawing.Point(214, 273)
        Me.PageOrientation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PageOrientation.Name = "PageOrientation"
        Me.PageOrientation.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PageOrientation.Properties.Appearance.Options.UseBackColor = True
        Me.PageOrientation.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Hochformat"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Querformat")})
        Me.PageOrientation.Size = New System.Drawing.Size(364, 40)
        Me.PageOrientation.TabIndex = 6
        '
        'GroupControl12
        '
        Me.GroupControl12.Controls.Add(Me.BonMarginLeft)
        Me.GroupControl12.Controls.Add(Me.BonMarginRight)
        Me.GroupControl12.Controls.Add(Me.BonMarginBottom)
        Me.GroupControl12.Controls.Add(Me.BonMarginTop)
        Me.GroupControl12.Controls.Add(Me.Label11)
        Me.GroupControl12.Controls.Add(Me.Label13)
        Me.GroupControl12.Controls.Add(Me.Label17)
        Me.GroupControl12.Controls.Add(Me.Label22)
        Me.GroupControl12.Location = New System.Drawing.Point(24, 18)
        Me.GroupControl12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl12.Name = "GroupControl12"
        Me.GroupControl12.Size = New System.Drawing.Size(558, 194)
        Me.GroupControl12.TabIndex = 5
        Me.GroupControl12.Text = "Seitenränder in mm"
        '
        'BonMarginLeft
        '
        Me.BonMarginLeft.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BonMarginLeft.Location = New System.Drawing.Point(75, 90)
        Me.BonMarginLeft.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BonMarginLeft.Name = "BonMarginLeft"
        Me.BonMarginLeft.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonMarginLeft.Size = New System.Drawing.Size(112, 26)
        Me.BonMarginLeft.TabIndex = 1
        '
        'BonMarginRight
        '
        Me.BonMarginRight.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BonMarginRight.Location = New System.Drawing.Point(326, 90)
        Me.BonMarginRight.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BonMarginRight.Name = "BonMarginRight"
        Me.BonMarginRight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonMarginRight.Size = New System.Drawing.Size(112, 26)
        Me.BonMarginRight.TabIndex = 2
        '
        'BonMarginBottom
        '
        Me.BonMarginBottom.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BonMarginBottom.Location = New System.Drawing.Point(196, 122)
        Me.BonMarginBottom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BonMarginBottom.Name = "BonMarginBottom"
        Me.BonMarginBottom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonMarginBottom.Size = New System.Drawing.Size(112, 26)
        Me.BonMarginBottom.TabIndex = 3
        '
        'BonMarginTop
        '
        Me.BonMarginTop.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BonMarginTop.Location = New System.Drawing.Point(196, 58)
        Me.BonMarginTop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BonMarginTop.Name = "BonMarginTop"
        Me.BonMarginTop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BonMarginTop.Size = New System.Drawing.Size(112, 26)
        Me.BonMarginTop.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(447, 94)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 19)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "rechts"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(231, 156)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 19)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "unten"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(231, 36)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 19)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "oben"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(26, 94)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 19)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "links"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(26, 234)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 19)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Dokumentformat"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(26, 282)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 19)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Dokumentausrichtung"
        '
        'printdoc
        '
        '
        'DlgRtfEditOptions
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(606, 442)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgRtfEditOptions"
        Me.Text = "Seiteneinstellungen"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.RTFDocFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageOrientation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl12.ResumeLayout(False)
        Me.GroupControl12.PerformLayout()
        CType(Me.BonMarginLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonMarginRight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonMarginBottom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BonMarginTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl12 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BonMarginLeft As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BonMarginRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BonMarginBottom As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BonMarginTop As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PageOrientation As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RTFDocFormat As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents printdoc As System.Drawing.Printing.PrintDocument
End Class
