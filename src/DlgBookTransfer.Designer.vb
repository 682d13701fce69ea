<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgBookTransfer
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgBookTransfer))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.notifyIcon = New DevExpress.XtraEditors.PictureEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.edRemark = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.edSum = New DevExpress.XtraEditors.SpinEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.edAccountButton = New DevExpress.XtraEditors.CheckButton()
        Me.edAccount = New DevExpress.XtraEditors.TextEdit()
        Me.edCash = New DevExpress.XtraEditors.LookUpEdit()
        Me.KasseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.edAccountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.edCashLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.imgNotifications = New System.Windows.Forms.ImageList(Me.components)
        Me.KasseTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.notifyIcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.edRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.edAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCash.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.notifyIcon)
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(754, 302)
        Me.PanelControl1.TabIndex = 3
        '
        'notifyIcon
        '
        Me.notifyIcon.Location = New System.Drawing.Point(27, 16)
        Me.notifyIcon.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.notifyIcon.Name = "notifyIcon"
        Me.notifyIcon.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.notifyIcon.Properties.Appearance.Options.UseBackColor = True
        Me.notifyIcon.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.notifyIcon.Properties.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
        Me.notifyIcon.Size = New System.Drawing.Size(60, 60)
        Me.notifyIcon.TabIndex = 2
        '
        'GroupControl3
        '
        Me.GroupControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.Controls.Add(Me.edRemark)
        Me.GroupControl3.Controls.Add(Me.LabelControl2)
        Me.GroupControl3.Controls.Add(Me.Label2)
        Me.GroupControl3.Controls.Add(Me.edSum)
        Me.GroupControl3.Location = New System.Drawing.Point(96, 156)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(628, 130)
        Me.GroupControl3.TabIndex = 1
        Me.GroupControl3.Text = "Buchungseintrag"
        '
        'edRemark
        '
        Me.edRemark.EditValue = ""
        Me.edRemark.Location = New System.Drawing.Point(153, 45)
        Me.edRemark.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edRemark.Name = "edRemark"
        Me.edRemark.Size = New System.Drawing.Size(434, 26)
        Me.edRemark.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(34, 56)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(94, 19)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Beschreibung"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 96)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Transferbetrag"
        '
        'edSum
        '
        Me.edSum.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edSum.Location = New System.Drawing.Point(153, 84)
        Me.edSum.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edSum.Name = "edSum"
        Me.edSum.Properties.Appearance.BackColor = System.Drawing.Color.MistyRose
        Me.edSum.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.edSum.Properties.Appearance.Options.UseBackColor = True
        Me.edSum.Properties.Appearance.Options.UseFont = True
        Me.edSum.Properties.Appearance.Options.UseTextOptions = True
        Me.edSum.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Far]
        Me.edSum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSum.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.edSum.Properties.Mask.EditMask = "c"
        Me.edSum.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.edSum.Size = New System.Drawing.Size(168, 27)
        Me.edSum.TabIndex = 1
        Me.edSum.TabStop = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.edAccountButton)
        Me.GroupControl2.Controls.Add(Me.edAccount)
        Me.GroupControl2.Controls.Add(Me.edCash)
        Me.GroupControl2.Controls.Add(Me.edAccountLabel)
        Me.GroupControl2.Controls.Add(Me.edCashLabel)
        Me.GroupControl2.Controls.Add(Me.Label7)
        Me.GroupControl2.Location = New System.Drawing.Point(96, 16)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(628, 129)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Buchungskonto"
        '
        'edAccountButton
        '
        Me.edAccountButton.Image = CType(resources.GetObject("edAccountButton.Image"), System.Drawing.Image)
        Me.edAccountButton.Location = New System.Drawing.Point(297, 44)
        Me.edAccountButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edAccountButton.Name = "edAccountButton"
        Me.edAccountButton.Size = New System.Drawing.Size(34, 30)
        Me.edAccountButton.TabIndex = 7
        '
        'edAccount
        '
        Me.edAccount.Location = New System.Drawing.Point(153, 44)
        Me.edAccount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edAccount.Name = "edAccount"
        Me.edAccount.Properties.MaxLength = 5
        Me.edAccount.Size = New System.Drawing.Size(146, 26)
        Me.edAccount.TabIndex = 4
        Me.edAccount.TabStop = False
        '
        'edCash
        '
        Me.edCash.Location = New System.Drawing.Point(153, 86)
        Me.edCash.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edCash.Name = "edCash"
        Me.edCash.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edCash.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.edCash.Properties.DataSource = Me.KasseBindingSource
        Me.edCash.Properties.DisplayMember = "bezeichnung"
        Me.edCash.Properties.ValueMember = "id"
        Me.edCash.Size = New System.Drawing.Size(297, 26)
        Me.edCash.TabIndex = 6
        '
        'KasseBindingSource
        '
        Me.KasseBindingSource.DataMember = "kasse"
        Me.KasseBindingSource.DataSource = Me.Sms_pro_creditDataSet
        '
        'Sms_pro_creditDataSet
        '
        Me.Sms_pro_creditDataSet.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'edAccountLabel
        '
        Me.edAccountLabel.Location = New System.Drawing.Point(348, 54)
        Me.edAccountLabel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edAccountLabel.Name = "edAccountLabel"
        Me.edAccountLabel.Size = New System.Drawing.Size(134, 19)
        Me.edAccountLabel.TabIndex = 5
        Me.edAccountLabel.Text = "Bezeichnung Konto"
        '
        'edCashLabel
        '
        Me.edCashLabel.AutoSize = True
        Me.edCashLabel.BackColor = System.Drawing.Color.Transparent
        Me.edCashLabel.Location = New System.Drawing.Point(30, 99)
        Me.edCashLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.edCashLabel.Name = "edCashLabel"
        Me.edCashLabel.Size = New System.Drawing.Size(48, 19)
        Me.edCashLabel.TabIndex = 3
        Me.edCashLabel.Text = "Kasse"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(30, 56)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 19)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "DATEV Konto"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OK_Button.Location = New System.Drawing.Point(504, 320)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(105, 68)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(618, 320)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "Abbruch"
        '
        'imgNotifications
        '
        Me.imgNotifications.ImageStream = CType(resources.GetObject("imgNotifications.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNotifications.TransparentColor = System.Drawing.Color.Transparent
        Me.imgNotifications.Images.SetKeyName(0, "moneyFromBank.png")
        Me.imgNotifications.Images.SetKeyName(1, "moneyToBank.png")
        Me.imgNotifications.Images.SetKeyName(2, "moneyFromCash.png")
        Me.imgNotifications.Images.SetKeyName(3, "moneyToCash.png")
        '
        'KasseTableAdapter
        '
        Me.KasseTableAdapter.ClearBeforeFill = True
        '
        'DlgBookTransfer
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(754, 405)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgBookTransfer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sammelkonto buchen"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.notifyIcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.edRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.edAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCash.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents edSum As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents edAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edRemark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents imgNotifications As System.Windows.Forms.ImageList
    Friend WithEvents notifyIcon As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents edCash As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents edCashLabel As System.Windows.Forms.Label
    Friend WithEvents Sms_pro_creditDataSet As sms_pro_creditDataSet
    Friend WithEvents KasseBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KasseTableAdapter As sms_pro_creditDataSetTableAdapters.kasseTableAdapter
    Friend WithEvents edAccountButton As DevExpress.XtraEditors.CheckButton
    Friend WithEvents edAccount As DevExpress.XtraEditors.TextEdit
End Class
