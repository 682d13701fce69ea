<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgGetYearMonth
    Inherits DevExpress.XtraEditors.XtraForm

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.components = New System.ComponentModel.Container()
        Dim Label6 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgGetYearMonth))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.edCashAccount = New DevExpress.XtraEditors.LookUpEdit()
        Me.KasseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet = New calrodex.sms_pro_creditDataSet()
        Me.edYear = New DevExpress.XtraEditors.SpinEdit()
        Me.QText = New DevExpress.XtraEditors.LabelControl()
        Me.edMonth = New DevExpress.XtraScheduler.UI.MonthEdit()
        Me.Ok_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.KasseTableAdapter = New calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter()
        Label6 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.edCashAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.BackColor = System.Drawing.Color.Transparent
        Label6.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Label6.Location = New System.Drawing.Point(64, 60)
        Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(135, 21)
        Label6.TabIndex = 46
        Label6.Text = "Abrechnungsjahr"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Label1.Location = New System.Drawing.Point(64, 99)
        Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(56, 21)
        Label1.TabIndex = 46
        Label1.Text = "Monat"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Label2.Location = New System.Drawing.Point(64, 138)
        Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(54, 21)
        Label2.TabIndex = 46
        Label2.Text = "Kasse"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.edCashAccount)
        Me.PanelControl1.Controls.Add(Me.edYear)
        Me.PanelControl1.Controls.Add(Label2)
        Me.PanelControl1.Controls.Add(Label1)
        Me.PanelControl1.Controls.Add(Label6)
        Me.PanelControl1.Controls.Add(Me.QText)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 2)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(536, 198)
        Me.PanelControl1.TabIndex = 0
        '
        'edCashAccount
        '
        Me.edCashAccount.Location = New System.Drawing.Point(207, 134)
        Me.edCashAccount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edCashAccount.Name = "edCashAccount"
        Me.edCashAccount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edCashAccount.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "beschreibung", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.edCashAccount.Properties.DataSource = Me.KasseBindingSource
        Me.edCashAccount.Properties.DisplayMember = "bezeichnung"
        Me.edCashAccount.Properties.ShowFooter = False
        Me.edCashAccount.Properties.ShowHeader = False
        Me.edCashAccount.Properties.ValueMember = "id"
        Me.edCashAccount.Size = New System.Drawing.Size(290, 26)
        Me.edCashAccount.TabIndex = 47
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
        'edYear
        '
        Me.edYear.EditValue = New Decimal(New Integer() {2008, 0, 0, 0})
        Me.edYear.Location = New System.Drawing.Point(207, 56)
        Me.edYear.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edYear.Name = "edYear"
        Me.edYear.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.edYear.Properties.Appearance.Options.UseFont = True
        Me.edYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edYear.Properties.DisplayFormat.FormatString = "Y"
        Me.edYear.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.edYear.Properties.EditFormat.FormatString = "Y"
        Me.edYear.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.edYear.Properties.IsFloatValue = False
        Me.edYear.Properties.Mask.EditMask = "d4"
        Me.edYear.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.edYear.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.edYear.Size = New System.Drawing.Size(98, 27)
        Me.edYear.TabIndex = 45
        '
        'QText
        '
        Me.QText.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.QText.Location = New System.Drawing.Point(69, 16)
        Me.QText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.QText.Name = "QText"
        Me.QText.Size = New System.Drawing.Size(366, 21)
        Me.QText.TabIndex = 4
        Me.QText.Text = "Geben Sie Abrechnungsjahr und Monat ein"
        '
        'edMonth
        '
        Me.edMonth.Location = New System.Drawing.Point(207, 96)
        Me.edMonth.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edMonth.Name = "edMonth"
        Me.edMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edMonth.Size = New System.Drawing.Size(148, 26)
        Me.edMonth.TabIndex = 47
        '
        'Ok_Button
        '
        Me.Ok_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ok_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Ok_Button.Image = CType(resources.GetObject("Ok_Button.Image"), System.Drawing.Image)
        Me.Ok_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Ok_Button.Location = New System.Drawing.Point(300, 216)
        Me.Ok_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ok_Button.Name = "Ok_Button"
        Me.Ok_Button.Size = New System.Drawing.Size(105, 68)
        Me.Ok_Button.TabIndex = 1
        Me.Ok_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(414, 216)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(105, 68)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Schließen"
        '
        'KasseTableAdapter
        '
        Me.KasseTableAdapter.ClearBeforeFill = True
        '
        'DlgGetYearMonth
        '
        Me.AcceptButton = Me.Ok_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(537, 302)
        Me.Controls.Add(Me.edMonth)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Ok_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgGetYearMonth"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Eingabe"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.edCashAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KasseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Ok_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents QText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edMonth As DevExpress.XtraScheduler.UI.MonthEdit
    Friend WithEvents edYear As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents edCashAccount As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_creditDataSet As calrodex.sms_pro_creditDataSet
    Friend WithEvents KasseBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KasseTableAdapter As calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter

End Class
