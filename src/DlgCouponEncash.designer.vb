<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCouponEncash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCouponEncash))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.edEncashValue = New DevExpress.XtraEditors.SpinEdit()
        Me.edRemainingValue = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Code = New System.Windows.Forms.Label()
        Me.labelCouponNumber = New System.Windows.Forms.Label()
        Me.edBillingValue = New DevExpress.XtraEditors.TextEdit()
        Me.edValidDate = New DevExpress.XtraEditors.DateEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.edValidForCustomer = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.edCouponNumber = New DevExpress.XtraEditors.TextEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.edEncashValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edRemainingValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.edBillingValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edValidDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edValidDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edValidForCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCouponNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.GroupControl2)
        Me.PanelControl2.Controls.Add(Me.GroupControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(467, 269)
        Me.PanelControl2.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.edEncashValue)
        Me.GroupControl2.Controls.Add(Me.edRemainingValue)
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 143)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(466, 126)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Gutscheinwert"
        '
        'edEncashValue
        '
        Me.edEncashValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edEncashValue.Location = New System.Drawing.Point(153, 36)
        Me.edEncashValue.Name = "edEncashValue"
        Me.edEncashValue.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edEncashValue.Properties.Appearance.Options.UseFont = True
        Me.edEncashValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEncashValue.Properties.Mask.EditMask = "c2"
        Me.edEncashValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edEncashValue.Size = New System.Drawing.Size(176, 42)
        Me.edEncashValue.TabIndex = 0
        '
        'edRemainingValue
        '
        Me.edRemainingValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edRemainingValue.Enabled = False
        Me.edRemainingValue.Location = New System.Drawing.Point(153, 95)
        Me.edRemainingValue.Name = "edRemainingValue"
        Me.edRemainingValue.Properties.Appearance.Options.UseTextOptions = True
        Me.edRemainingValue.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edRemainingValue.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.edRemainingValue.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edRemainingValue.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.edRemainingValue.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edRemainingValue.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edRemainingValue.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edRemainingValue.Properties.Mask.EditMask = "c"
        Me.edRemainingValue.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.edRemainingValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edRemainingValue.Properties.MaxLength = 6
        Me.edRemainingValue.Size = New System.Drawing.Size(87, 20)
        Me.edRemainingValue.TabIndex = 1
        Me.edRemainingValue.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Einlösebetrag"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Restwert"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.Code)
        Me.GroupControl1.Controls.Add(Me.labelCouponNumber)
        Me.GroupControl1.Controls.Add(Me.edBillingValue)
        Me.GroupControl1.Controls.Add(Me.edValidDate)
        Me.GroupControl1.Controls.Add(Me.Label3)
        Me.GroupControl1.Controls.Add(Me.edValidForCustomer)
        Me.GroupControl1.Controls.Add(Me.Label8)
        Me.GroupControl1.Controls.Add(Me.edCouponNumber)
        Me.GroupControl1.Controls.Add(Me.Label7)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(466, 144)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Gutschein Information"
        '
        'Code
        '
        Me.Code.AutoSize = True
        Me.Code.BackColor = System.Drawing.Color.Transparent
        Me.Code.Font = New System.Drawing.Font("Code 128", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Code.Location = New System.Drawing.Point(410, 97)
        Me.Code.Name = "Code"
        Me.Code.Size = New System.Drawing.Size(32, 11)
        Me.Code.TabIndex = 4
        Me.Code.Text = "123456789"
        Me.Code.Visible = False
        '
        'labelCouponNumber
        '
        Me.labelCouponNumber.AutoSize = True
        Me.labelCouponNumber.BackColor = System.Drawing.Color.Transparent
        Me.labelCouponNumber.Location = New System.Drawing.Point(13, 40)
        Me.labelCouponNumber.Name = "labelCouponNumber"
        Me.labelCouponNumber.Size = New System.Drawing.Size(92, 13)
        Me.labelCouponNumber.TabIndex = 3
        Me.labelCouponNumber.Text = "Gutscheinnummer"
        '
        'edBillingValue
        '
        Me.edBillingValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edBillingValue.Enabled = False
        Me.edBillingValue.Location = New System.Drawing.Point(153, 111)
        Me.edBillingValue.Name = "edBillingValue"
        Me.edBillingValue.Properties.Appearance.Options.UseTextOptions = True
        Me.edBillingValue.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edBillingValue.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.edBillingValue.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBillingValue.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.edBillingValue.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBillingValue.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edBillingValue.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edBillingValue.Properties.Mask.EditMask = "c"
        Me.edBillingValue.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.edBillingValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edBillingValue.Properties.MaxLength = 6
        Me.edBillingValue.Size = New System.Drawing.Size(87, 20)
        Me.edBillingValue.TabIndex = 1
        Me.edBillingValue.TabStop = False
        '
        'edValidDate
        '
        Me.edValidDate.EditValue = Nothing
        Me.edValidDate.Enabled = False
        Me.edValidDate.Location = New System.Drawing.Point(153, 85)
        Me.edValidDate.Name = "edValidDate"
        Me.edValidDate.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.edValidDate.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edValidDate.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.edValidDate.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edValidDate.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edValidDate.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edValidDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edValidDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edValidDate.Size = New System.Drawing.Size(144, 20)
        Me.edValidDate.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Gutscheinwert"
        '
        'edValidForCustomer
        '
        Me.edValidForCustomer.Enabled = False
        Me.edValidForCustomer.Location = New System.Drawing.Point(153, 59)
        Me.edValidForCustomer.Name = "edValidForCustomer"
        Me.edValidForCustomer.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.edValidForCustomer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edValidForCustomer.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.edValidForCustomer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edValidForCustomer.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edValidForCustomer.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edValidForCustomer.Size = New System.Drawing.Size(289, 20)
        Me.edValidForCustomer.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(13, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Gültig bis"
        '
        'edCouponNumber
        '
        Me.edCouponNumber.Enabled = False
        Me.edCouponNumber.Location = New System.Drawing.Point(153, 33)
        Me.edCouponNumber.Name = "edCouponNumber"
        Me.edCouponNumber.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.edCouponNumber.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCouponNumber.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.edCouponNumber.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCouponNumber.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edCouponNumber.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edCouponNumber.Properties.MaxLength = 16
        Me.edCouponNumber.Size = New System.Drawing.Size(289, 20)
        Me.edCouponNumber.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(13, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Gültig für"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(383, 284)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(70, 45)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Abbruch"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdPrint.Location = New System.Drawing.Point(9, 284)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(70, 45)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "Drucken"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.Ok_Button.Location = New System.Drawing.Point(237, 284)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(140, 45)
        Me.Ok_Button.TabIndex = 1
        Me.Ok_Button.Text = "Speichern + Übernehmen"
        '
        'DlgCouponEncash
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(465, 341)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgCouponEncash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gutschein-Einlösung"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.edEncashValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edRemainingValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.edBillingValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edValidDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edValidDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edValidForCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCouponNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents edValidForCustomer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents edValidDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents labelCouponNumber As System.Windows.Forms.Label
    Friend WithEvents edCouponNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edRemainingValue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edEncashValue As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents edBillingValue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Code As System.Windows.Forms.Label
End Class
