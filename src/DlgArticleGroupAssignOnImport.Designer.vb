<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgArticleGroupAssignOnImport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgArticleGroupAssignOnImport))
        Me.edDescription = New DevExpress.XtraEditors.LabelControl()
        Me.edGroupList = New DevExpress.XtraEditors.LookUpEdit()
        Me.WarengruppeluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet()
        Me.Warengruppe_luTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter()
        Me.edArtGroupChooser = New DevExpress.XtraEditors.RadioGroup()
        Me.edName = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.edOriginal = New DevExpress.XtraEditors.TextEdit()
        Me.Once_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.AllButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.edGroupList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarengruppeluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edArtGroupChooser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.edOriginal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'edDescription
        '
        Me.edDescription.Location = New System.Drawing.Point(44, 18)
        Me.edDescription.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edDescription.Name = "edDescription"
        Me.edDescription.Size = New System.Drawing.Size(31, 19)
        Me.edDescription.TabIndex = 0
        Me.edDescription.Text = "Text"
        '
        'edGroupList
        '
        Me.edGroupList.Location = New System.Drawing.Point(400, 147)
        Me.edGroupList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edGroupList.Name = "edGroupList"
        Me.edGroupList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edGroupList.Properties.DataSource = Me.WarengruppeluBindingSource
        Me.edGroupList.Properties.DisplayMember = "bezeichnung"
        Me.edGroupList.Properties.NullText = "bitte auswählen ..."
        Me.edGroupList.Properties.ValueMember = "id"
        Me.edGroupList.Size = New System.Drawing.Size(333, 26)
        Me.edGroupList.TabIndex = 1
        '
        'WarengruppeluBindingSource
        '
        Me.WarengruppeluBindingSource.DataMember = "warengruppe_lu"
        Me.WarengruppeluBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'Sms_pro_artikelDataSet
        '
        Me.Sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_artikelDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Warengruppe_luTableAdapter
        '
        Me.Warengruppe_luTableAdapter.ClearBeforeFill = True
        '
        'edArtGroupChooser
        '
        Me.edArtGroupChooser.EditValue = 0
        Me.edArtGroupChooser.Location = New System.Drawing.Point(44, 99)
        Me.edArtGroupChooser.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edArtGroupChooser.Name = "edArtGroupChooser"
        Me.edArtGroupChooser.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.edArtGroupChooser.Properties.Appearance.Options.UseBackColor = True
        Me.edArtGroupChooser.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.edArtGroupChooser.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Original Warengruppe aus Import"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Warengruppe auswählen"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Neue Warengruppe")})
        Me.edArtGroupChooser.Size = New System.Drawing.Size(348, 130)
        Me.edArtGroupChooser.TabIndex = 2
        '
        'edName
        '
        Me.edName.Location = New System.Drawing.Point(400, 186)
        Me.edName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edName.Name = "edName"
        Me.edName.Size = New System.Drawing.Size(333, 26)
        Me.edName.TabIndex = 3
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.edOriginal)
        Me.PanelControl1.Controls.Add(Me.edName)
        Me.PanelControl1.Controls.Add(Me.edArtGroupChooser)
        Me.PanelControl1.Controls.Add(Me.edGroupList)
        Me.PanelControl1.Controls.Add(Me.edDescription)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(766, 250)
        Me.PanelControl1.TabIndex = 4
        '
        'edOriginal
        '
        Me.edOriginal.Location = New System.Drawing.Point(400, 108)
        Me.edOriginal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edOriginal.Name = "edOriginal"
        Me.edOriginal.Size = New System.Drawing.Size(333, 26)
        Me.edOriginal.TabIndex = 3
        '
        'Once_Button
        '
        Me.Once_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Once_Button.Image = CType(resources.GetObject("Once_Button.Image"), System.Drawing.Image)
        Me.Once_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Once_Button.Location = New System.Drawing.Point(432, 268)
        Me.Once_Button.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Once_Button.Name = "Once_Button"
        Me.Once_Button.Size = New System.Drawing.Size(141, 68)
        Me.Once_Button.TabIndex = 40
        Me.Once_Button.Text = "Nur dieses Mal"
        '
        'AllButton
        '
        Me.AllButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AllButton.Image = CType(resources.GetObject("AllButton.Image"), System.Drawing.Image)
        Me.AllButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.AllButton.Location = New System.Drawing.Point(582, 270)
        Me.AllButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AllButton.Name = "AllButton"
        Me.AllButton.Size = New System.Drawing.Size(153, 68)
        Me.AllButton.TabIndex = 40
        Me.AllButton.Text = "Für alle weiteren"
        '
        'DlgArticleGroupAssignOnImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(768, 354)
        Me.Controls.Add(Me.AllButton)
        Me.Controls.Add(Me.Once_Button)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgArticleGroupAssignOnImport"
        Me.Text = "Zuordnung einer Warengruppe"
        CType(Me.edGroupList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarengruppeluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edArtGroupChooser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.edOriginal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents edDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edGroupList As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    Friend WithEvents WarengruppeluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Warengruppe_luTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter
    Friend WithEvents edArtGroupChooser As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents edName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Once_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents edOriginal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AllButton As DevExpress.XtraEditors.SimpleButton
End Class
