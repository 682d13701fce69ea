<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgContactEdit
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgContactEdit))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dlgDecription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dlgDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.dlgContentEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.dlgComment = New DevExpress.XtraEditors.MemoEdit()
        Me.dlgContactKind = New DevExpress.XtraEditors.LookUpEdit()
        Me.KontaktartluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.Kontaktart_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.kontaktart_luTableAdapter()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.dlgDecription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgContentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgComment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dlgContactKind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KontaktartluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(30, 148)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(41, 19)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Inhalt"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(30, 110)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(94, 19)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Beschreibung"
        '
        'dlgDecription
        '
        Me.dlgDecription.Location = New System.Drawing.Point(148, 105)
        Me.dlgDecription.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgDecription.Name = "dlgDecription"
        Me.dlgDecription.Size = New System.Drawing.Size(552, 26)
        Me.dlgDecription.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(30, 32)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(72, 19)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Kontaktart"
        '
        'dlgDate
        '
        Me.dlgDate.EditValue = Nothing
        Me.dlgDate.Location = New System.Drawing.Point(148, 66)
        Me.dlgDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgDate.Name = "dlgDate"
        Me.dlgDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dlgDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dlgDate.Size = New System.Drawing.Size(225, 26)
        Me.dlgDate.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(30, 70)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(47, 19)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Datum"
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Location = New System.Drawing.Point(30, 446)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(82, 19)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Kommentar"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdOK.Location = New System.Drawing.Point(474, 597)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(112, 64)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "Übernehmen"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdClose.Location = New System.Drawing.Point(596, 597)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(105, 64)
        Me.cmdClose.TabIndex = 31
        Me.cmdClose.Text = "Schließen"
        '
        'dlgContentEdit
        '
        Me.dlgContentEdit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgContentEdit.Location = New System.Drawing.Point(148, 146)
        Me.dlgContentEdit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgContentEdit.Name = "dlgContentEdit"
        Me.dlgContentEdit.Properties.AcceptsTab = True
        Me.dlgContentEdit.Size = New System.Drawing.Size(554, 298)
        Me.dlgContentEdit.TabIndex = 32
        '
        'dlgComment
        '
        Me.dlgComment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dlgComment.Location = New System.Drawing.Point(147, 453)
        Me.dlgComment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgComment.Name = "dlgComment"
        Me.dlgComment.Size = New System.Drawing.Size(555, 100)
        Me.dlgComment.TabIndex = 33
        '
        'dlgContactKind
        '
        Me.dlgContactKind.Location = New System.Drawing.Point(148, 27)
        Me.dlgContactKind.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dlgContactKind.Name = "dlgContactKind"
        Me.dlgContactKind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dlgContactKind.Properties.DataSource = Me.KontaktartluBindingSource
        Me.dlgContactKind.Properties.DisplayMember = "beschreibung"
        Me.dlgContactKind.Properties.ValueMember = "id"
        Me.dlgContactKind.Size = New System.Drawing.Size(225, 26)
        Me.dlgContactKind.TabIndex = 34
        '
        'KontaktartluBindingSource
        '
        Me.KontaktartluBindingSource.DataMember = "kontaktart_lu"
        Me.KontaktartluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Kontaktart_luTableAdapter
        '
        Me.Kontaktart_luTableAdapter.ClearBeforeFill = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.dlgContactKind)
        Me.PanelControl1.Controls.Add(Me.dlgComment)
        Me.PanelControl1.Controls.Add(Me.dlgContentEdit)
        Me.PanelControl1.Controls.Add(Me.dlgDate)
        Me.PanelControl1.Controls.Add(Me.dlgDecription)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(738, 574)
        Me.PanelControl1.TabIndex = 35
        '
        'DlgContactEdit
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(736, 681)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgContactEdit"
        Me.Text = "Kontaktinformationen ändern"
        CType(Me.dlgDecription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgContentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgComment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dlgContactKind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KontaktartluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgDecription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dlgContentEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dlgComment As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dlgContactKind As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents KontaktartluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Kontaktart_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.kontaktart_luTableAdapter
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
