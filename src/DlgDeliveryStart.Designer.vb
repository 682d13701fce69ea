<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDeliveryStart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDeliveryStart))
        Me.WareneingangLieferschein = New DevExpress.XtraEditors.TextEdit()
        Me.WareneingangLieferant = New DevExpress.XtraEditors.LookUpEdit()
        Me.LieferantBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet()
        Me.WareneingangDatum = New DevExpress.XtraEditors.DateEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.WareneingangMitarbeiter = New DevExpress.XtraEditors.LookUpEdit()
        Me.MitarbeiterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_employeeDataSet = New calrodex.sms_pro_employeeDataSet()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.MitarbeiterTableAdapter = New calrodex.sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        Me.LieferantTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.lieferantTableAdapter()
        CType(Me.WareneingangLieferschein.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WareneingangLieferant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LieferantBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WareneingangDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WareneingangDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WareneingangMitarbeiter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WareneingangLieferschein
        '
        Me.WareneingangLieferschein.Location = New System.Drawing.Point(184, 114)
        Me.WareneingangLieferschein.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WareneingangLieferschein.Name = "WareneingangLieferschein"
        Me.WareneingangLieferschein.Size = New System.Drawing.Size(302, 26)
        Me.WareneingangLieferschein.TabIndex = 2
        '
        'WareneingangLieferant
        '
        Me.WareneingangLieferant.Location = New System.Drawing.Point(184, 75)
        Me.WareneingangLieferant.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WareneingangLieferant.Name = "WareneingangLieferant"
        Me.WareneingangLieferant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WareneingangLieferant.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("firma", "firma", 30, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("plz", "plz", 19, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ort", "ort", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near])})
        Me.WareneingangLieferant.Properties.DataSource = Me.LieferantBindingSource
        Me.WareneingangLieferant.Properties.DisplayMember = "firma"
        Me.WareneingangLieferant.Properties.NullText = "[Bitte wählen]"
        Me.WareneingangLieferant.Properties.ShowFooter = False
        Me.WareneingangLieferant.Properties.ShowHeader = False
        Me.WareneingangLieferant.Properties.ValueMember = "id"
        Me.WareneingangLieferant.Size = New System.Drawing.Size(302, 26)
        Me.WareneingangLieferant.TabIndex = 1
        '
        'LieferantBindingSource
        '
        Me.LieferantBindingSource.DataMember = "lieferant"
        Me.LieferantBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'Sms_pro_artikelDataSet
        '
        Me.Sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_artikelDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'WareneingangDatum
        '
        Me.WareneingangDatum.EditValue = Nothing
        Me.WareneingangDatum.Location = New System.Drawing.Point(186, 38)
        Me.WareneingangDatum.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WareneingangDatum.Name = "WareneingangDatum"
        Me.WareneingangDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WareneingangDatum.Properties.DisplayFormat.FormatString = "D"
        Me.WareneingangDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WareneingangDatum.Properties.EditFormat.FormatString = "D"
        Me.WareneingangDatum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.WareneingangDatum.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.WareneingangDatum.Size = New System.Drawing.Size(300, 26)
        Me.WareneingangDatum.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(26, 118)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 19)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Lieferscheinnummer"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(26, 80)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 19)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Lieferant"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(26, 42)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(93, 19)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "Lieferdatum"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(478, 330)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Ok_Button.Location = New System.Drawing.Point(364, 330)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 68)
        Me.Ok_Button.TabIndex = 0
        Me.Ok_Button.Text = "OK"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(26, 64)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 19)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Mitarbeiter"
        '
        'WareneingangMitarbeiter
        '
        Me.WareneingangMitarbeiter.Location = New System.Drawing.Point(186, 60)
        Me.WareneingangMitarbeiter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WareneingangMitarbeiter.Name = "WareneingangMitarbeiter"
        Me.WareneingangMitarbeiter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WareneingangMitarbeiter.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("vorname", "vorname", 61, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nachname", "nachname", 55, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Near])})
        Me.WareneingangMitarbeiter.Properties.DataSource = Me.MitarbeiterBindingSource
        Me.WareneingangMitarbeiter.Properties.DisplayMember = "kuerzel"
        Me.WareneingangMitarbeiter.Properties.NullText = "[Bitte wählen]"
        Me.WareneingangMitarbeiter.Properties.ShowFooter = False
        Me.WareneingangMitarbeiter.Properties.ShowHeader = False
        Me.WareneingangMitarbeiter.Properties.ValueMember = "id"
        Me.WareneingangMitarbeiter.Size = New System.Drawing.Size(300, 26)
        Me.WareneingangMitarbeiter.TabIndex = 0
        '
        'MitarbeiterBindingSource
        '
        Me.MitarbeiterBindingSource.DataMember = "mitarbeiter"
        Me.MitarbeiterBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        '
        'Sms_pro_employeeDataSet
        '
        Me.Sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_employeeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GroupControl2)
        Me.PanelControl3.Controls.Add(Me.GroupControl1)
        Me.PanelControl3.Location = New System.Drawing.Point(2, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(600, 320)
        Me.PanelControl3.TabIndex = 40
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.WareneingangLieferschein)
        Me.GroupControl2.Controls.Add(Me.WareneingangDatum)
        Me.GroupControl2.Controls.Add(Me.WareneingangLieferant)
        Me.GroupControl2.Controls.Add(Me.Label26)
        Me.GroupControl2.Controls.Add(Me.Label8)
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 132)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(598, 174)
        Me.GroupControl2.TabIndex = 42
        Me.GroupControl2.Text = "Lieferscheindaten"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.WareneingangMitarbeiter)
        Me.GroupControl1.Controls.Add(Me.Label21)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 8)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(598, 116)
        Me.GroupControl1.TabIndex = 41
        Me.GroupControl1.Text = "Mitarbeiter, der die Lieferung ins Warenlager einbucht"
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'LieferantTableAdapter
        '
        Me.LieferantTableAdapter.ClearBeforeFill = True
        '
        'DlgDeliveryStart
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(602, 416)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgDeliveryStart"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Daten für Lieferung"
        CType(Me.WareneingangLieferschein.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WareneingangLieferant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LieferantBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WareneingangDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WareneingangDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WareneingangMitarbeiter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WareneingangDatum As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label3 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents WareneingangLieferschein As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WareneingangLieferant As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents WareneingangMitarbeiter As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_employeeDataSet As sms_pro_employeeDataSet
    Friend WithEvents MitarbeiterBindingSource As BindingSource
    Friend WithEvents MitarbeiterTableAdapter As sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter
    Friend WithEvents Sms_pro_artikelDataSet As sms_pro_artikelDataSet
    Friend WithEvents LieferantBindingSource As BindingSource
    Friend WithEvents LieferantTableAdapter As sms_pro_artikelDataSetTableAdapters.lieferantTableAdapter
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
End Class
