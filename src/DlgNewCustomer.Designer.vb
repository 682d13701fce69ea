<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgNewCustomer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgNewCustomer))
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.dlgAnrede = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dlgSex = New DevExpress.XtraEditors.LookUpEdit()
        Me.GeschlechtluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.dlgPhone = New DevExpress.XtraEditors.TextEdit()
        Me.dlgName = New DevExpress.XtraEditors.TextEdit()
        Me.dlgChristianName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.explanationLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Geschlecht_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.geschlecht_luTableAdapter()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dlgAnrede.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgSex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeschlechtluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgChristianName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdClose.Location = New System.Drawing.Point(280, 263)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(70, 43)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Abbruch"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdOK.Location = New System.Drawing.Point(184, 263)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(90, 43)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Kunde Anlegen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.explanationLabel)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(360, 254)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.dlgAnrede)
        Me.PanelControl2.Controls.Add(Me.dlgSex)
        Me.PanelControl2.Controls.Add(Me.dlgPhone)
        Me.PanelControl2.Controls.Add(Me.dlgName)
        Me.PanelControl2.Controls.Add(Me.dlgChristianName)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 91)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(361, 160)
        Me.PanelControl2.TabIndex = 0
        '
        'dlgAnrede
        '
        Me.dlgAnrede.Location = New System.Drawing.Point(93, 40)
        Me.dlgAnrede.Name = "dlgAnrede"
        Me.dlgAnrede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dlgAnrede.Properties.Items.AddRange(New Object() {"Frau", "Herr", "Familie", "Herr Doktor", "Herr Professor", "Herr Direktor", "Frau Doktor", "Frau Professor", "Frau Direktor"})
        Me.dlgAnrede.Size = New System.Drawing.Size(114, 20)
        Me.dlgAnrede.TabIndex = 1
        Me.dlgAnrede.Tag = "anrede"
        '
        'dlgSex
        '
        Me.dlgSex.Location = New System.Drawing.Point(93, 14)
        Me.dlgSex.Name = "dlgSex"
        Me.dlgSex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dlgSex.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 27, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("beschreibung", "beschreibung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.dlgSex.Properties.DataSource = Me.GeschlechtluBindingSource
        Me.dlgSex.Properties.DisplayMember = "beschreibung"
        Me.dlgSex.Properties.DropDownRows = 5
        Me.dlgSex.Properties.NullText = "[Bitte wählen]"
        Me.dlgSex.Properties.ShowFooter = False
        Me.dlgSex.Properties.ShowHeader = False
        Me.dlgSex.Properties.ValueMember = "id"
        Me.dlgSex.Size = New System.Drawing.Size(114, 20)
        Me.dlgSex.TabIndex = 0
        '
        'GeschlechtluBindingSource
        '
        Me.GeschlechtluBindingSource.DataMember = "geschlecht_lu"
        Me.GeschlechtluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dlgPhone
        '
        Me.dlgPhone.Location = New System.Drawing.Point(93, 118)
        Me.dlgPhone.Name = "dlgPhone"
        Me.dlgPhone.Size = New System.Drawing.Size(161, 20)
        Me.dlgPhone.TabIndex = 4
        '
        'dlgName
        '
        Me.dlgName.Location = New System.Drawing.Point(93, 92)
        Me.dlgName.Name = "dlgName"
        Me.dlgName.Size = New System.Drawing.Size(161, 20)
        Me.dlgName.TabIndex = 3
        '
        'dlgChristianName
        '
        Me.dlgChristianName.Location = New System.Drawing.Point(93, 66)
        Me.dlgChristianName.Name = "dlgChristianName"
        Me.dlgChristianName.Size = New System.Drawing.Size(161, 20)
        Me.dlgChristianName.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(22, 121)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Telefon*"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(22, 43)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Anrede"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(22, 95)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Nachname*"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(22, 17)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Geschlecht"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(22, 69)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Vorname"
        '
        'explanationLabel
        '
        Me.explanationLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.explanationLabel.Location = New System.Drawing.Point(20, 10)
        Me.explanationLabel.Name = "explanationLabel"
        Me.explanationLabel.Size = New System.Drawing.Size(293, 64)
        Me.explanationLabel.TabIndex = 1
        Me.explanationLabel.Text = "Der Kunde existiert noch nicht in der Datenbank." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wenn de" & _
    "r Kunde angelegt werden soll, dann geben " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sie mind. Nachname und" & _
    " Telefonnummer an und" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bestätigen Sie mit ""Kunde Anle" & _
    "gen""."
        '
        'Geschlecht_luTableAdapter
        '
        Me.Geschlecht_luTableAdapter.ClearBeforeFill = True
        '
        'DlgNewCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(359, 318)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgNewCustomer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Neuer Kunde"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dlgAnrede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgSex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeschlechtluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgChristianName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dlgPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dlgName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dlgChristianName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgSex As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents GeschlechtluBindingSource As BindingSource
    Friend WithEvents Geschlecht_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.geschlecht_luTableAdapter
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Protected WithEvents explanationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgAnrede As DevExpress.XtraEditors.ComboBoxEdit
End Class
