<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCoupon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCoupon))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.edContainsVat = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.edValidDateSpan = New DevExpress.XtraEditors.SpinEdit()
        Me.edValidDate = New DevExpress.XtraEditors.DateEdit()
        Me.edValidForCustomer = New DevExpress.XtraEditors.TextEdit()
        Me.cmdFindCustomer = New DevExpress.XtraEditors.SimpleButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.edCouponNumber = New DevExpress.XtraEditors.TextEdit()
        Me.edRemark = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Code = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CouponnamesluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_couponDataSet = New calrodex.sms_pro_couponDataSet()
        Me.edBillingValue = New DevExpress.XtraEditors.SpinEdit()
        Me.Coupon_names_luTableAdapter = New calrodex.sms_pro_couponDataSetTableAdapters.coupon_names_luTableAdapter()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.edContainsVat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.edValidDateSpan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edValidDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edValidDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edValidForCustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCouponNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CouponnamesluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_couponDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBillingValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.edContainsVat)
        Me.PanelControl2.Controls.Add(Me.GroupControl2)
        Me.PanelControl2.Controls.Add(Me.edCouponNumber)
        Me.PanelControl2.Controls.Add(Me.edRemark)
        Me.PanelControl2.Controls.Add(Me.Label3)
        Me.PanelControl2.Controls.Add(Me.Code)
        Me.PanelControl2.Controls.Add(Me.Label4)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Controls.Add(Me.Label2)
        Me.PanelControl2.Controls.Add(Me.LookUpEdit1)
        Me.PanelControl2.Controls.Add(Me.edBillingValue)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(476, 297)
        Me.PanelControl2.TabIndex = 0
        '
        'edContainsVat
        '
        Me.edContainsVat.EditValue = True
        Me.edContainsVat.Location = New System.Drawing.Point(119, 66)
        Me.edContainsVat.Name = "edContainsVat"
        Me.edContainsVat.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edContainsVat.Properties.Appearance.Options.UseBackColor = True
        Me.edContainsVat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.edContainsVat.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Einzweckgutschein inkl. MwSt"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Mehrzweckgutschein ohne MwSt")})
        Me.edContainsVat.Size = New System.Drawing.Size(305, 46)
        ToolTipTitleItem1.Text = "Gutscheinart"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.edContainsVat.SuperTip = SuperToolTip1
        Me.edContainsVat.TabIndex = 7
        Me.edContainsVat.Tag = "152"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.edValidDateSpan)
        Me.GroupControl2.Controls.Add(Me.edValidDate)
        Me.GroupControl2.Controls.Add(Me.edValidForCustomer)
        Me.GroupControl2.Controls.Add(Me.cmdFindCustomer)
        Me.GroupControl2.Controls.Add(Me.Label10)
        Me.GroupControl2.Controls.Add(Me.Label9)
        Me.GroupControl2.Controls.Add(Me.Label8)
        Me.GroupControl2.Controls.Add(Me.Label7)
        Me.GroupControl2.Location = New System.Drawing.Point(23, 121)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(444, 113)
        Me.GroupControl2.TabIndex = 5
        Me.GroupControl2.Text = "Gültigkeit"
        '
        'edValidDateSpan
        '
        Me.edValidDateSpan.EditValue = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.edValidDateSpan.Location = New System.Drawing.Point(109, 54)
        Me.edValidDateSpan.Name = "edValidDateSpan"
        Me.edValidDateSpan.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edValidDateSpan.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edValidDateSpan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edValidDateSpan.Properties.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.edValidDateSpan.Properties.Mask.EditMask = "n1"
        Me.edValidDateSpan.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edValidDateSpan.Properties.MaxValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.edValidDateSpan.Properties.MinValue = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.edValidDateSpan.Size = New System.Drawing.Size(39, 20)
        Me.edValidDateSpan.TabIndex = 2
        '
        'edValidDate
        '
        Me.edValidDate.EditValue = Nothing
        Me.edValidDate.Location = New System.Drawing.Point(109, 80)
        Me.edValidDate.Name = "edValidDate"
        Me.edValidDate.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edValidDate.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edValidDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edValidDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edValidDate.Size = New System.Drawing.Size(100, 20)
        Me.edValidDate.TabIndex = 5
        '
        'edValidForCustomer
        '
        Me.edValidForCustomer.Location = New System.Drawing.Point(109, 28)
        Me.edValidForCustomer.Name = "edValidForCustomer"
        Me.edValidForCustomer.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edValidForCustomer.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edValidForCustomer.Size = New System.Drawing.Size(289, 20)
        Me.edValidForCustomer.TabIndex = 0
        '
        'cmdFindCustomer
        '
        Me.cmdFindCustomer.Image = CType(resources.GetObject("cmdFindCustomer.Image"), System.Drawing.Image)
        Me.cmdFindCustomer.Location = New System.Drawing.Point(404, 27)
        Me.cmdFindCustomer.Name = "cmdFindCustomer"
        Me.cmdFindCustomer.Size = New System.Drawing.Size(25, 21)
        Me.cmdFindCustomer.TabIndex = 1
        Me.cmdFindCustomer.ToolTip = "Als Standardtext abspeichern"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(154, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Jahr(e)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(10, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Gültigkeitsdauer"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(10, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "= Verfallsdatum"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(10, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Einlösbar nur von"
        '
        'edCouponNumber
        '
        Me.edCouponNumber.EditValue = ""
        Me.edCouponNumber.Enabled = False
        Me.edCouponNumber.Location = New System.Drawing.Point(132, 254)
        Me.edCouponNumber.Name = "edCouponNumber"
        Me.edCouponNumber.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edCouponNumber.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edCouponNumber.Properties.MaxLength = 16
        Me.edCouponNumber.Size = New System.Drawing.Size(144, 20)
        Me.edCouponNumber.TabIndex = 6
        '
        'edRemark
        '
        Me.edRemark.Location = New System.Drawing.Point(124, 15)
        Me.edRemark.Name = "edRemark"
        Me.edRemark.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edRemark.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edRemark.Size = New System.Drawing.Size(292, 20)
        Me.edRemark.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(20, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Bezeichnung"
        '
        'Code
        '
        Me.Code.AutoSize = True
        Me.Code.BackColor = System.Drawing.Color.Transparent
        Me.Code.Font = New System.Drawing.Font("Code 128", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Code.Location = New System.Drawing.Point(295, 246)
        Me.Code.Name = "Code"
        Me.Code.Size = New System.Drawing.Size(116, 39)
        Me.Code.TabIndex = 3
        Me.Code.Text = "123456789"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(25, 257)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Gutscheinnummer"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(20, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Gutscheinwert"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(20, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Gutscheinart"
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(124, 15)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LookUpEdit1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 83, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 18, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far)})
        Me.LookUpEdit1.Properties.DataSource = Me.CouponnamesluBindingSource
        Me.LookUpEdit1.Properties.DisplayMember = "bezeichnung"
        Me.LookUpEdit1.Properties.ShowFooter = False
        Me.LookUpEdit1.Properties.ShowHeader = False
        Me.LookUpEdit1.Properties.ValueMember = "id"
        Me.LookUpEdit1.Size = New System.Drawing.Size(322, 20)
        Me.LookUpEdit1.TabIndex = 1
        '
        'CouponnamesluBindingSource
        '
        Me.CouponnamesluBindingSource.DataMember = "coupon_names_lu"
        Me.CouponnamesluBindingSource.DataSource = Me.Sms_pro_couponDataSet
        '
        'Sms_pro_couponDataSet
        '
        Me.Sms_pro_couponDataSet.DataSetName = "sms_pro_couponDataSet"
        Me.Sms_pro_couponDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'edBillingValue
        '
        Me.edBillingValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edBillingValue.Location = New System.Drawing.Point(124, 41)
        Me.edBillingValue.Name = "edBillingValue"
        Me.edBillingValue.Properties.Appearance.Options.UseTextOptions = True
        Me.edBillingValue.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edBillingValue.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edBillingValue.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.edBillingValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edBillingValue.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.edBillingValue.Properties.Mask.EditMask = "c"
        Me.edBillingValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edBillingValue.Properties.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.edBillingValue.Size = New System.Drawing.Size(87, 20)
        Me.edBillingValue.TabIndex = 2
        '
        'Coupon_names_luTableAdapter
        '
        Me.Coupon_names_luTableAdapter.ClearBeforeFill = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(392, 312)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(70, 45)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbruch"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdPrint.Location = New System.Drawing.Point(18, 312)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(70, 45)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "Drucken"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Ok_Button.Location = New System.Drawing.Point(246, 312)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(140, 45)
        Me.Ok_Button.TabIndex = 0
        Me.Ok_Button.Text = "Speichern + Übernehmen"
        '
        'DlgCoupon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(474, 369)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgCoupon"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gutscheinausgabe"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.edContainsVat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.edValidDateSpan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edValidDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edValidDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edValidForCustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCouponNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CouponnamesluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_couponDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBillingValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents edValidForCustomer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdFindCustomer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents edValidDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents edValidDateSpan As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Code As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents edCouponNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents edRemark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_couponDataSet As sms_pro_couponDataSet
    Friend WithEvents CouponnamesluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Coupon_names_luTableAdapter As sms_pro_couponDataSetTableAdapters.coupon_names_luTableAdapter
    Friend WithEvents edBillingValue As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents edContainsVat As DevExpress.XtraEditors.RadioGroup
End Class
