<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgPlanningDetail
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgPlanningDetail))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.edComment = New DevExpress.XtraEditors.TextEdit()
        Me.edDuration = New DevExpress.XtraEditors.SpinEdit()
        Me.edAppLabel = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_terminDataSet = New calrodex.sms_pro_terminDataSet()
        Me.edWho = New DevExpress.XtraEditors.LookUpEdit()
        Me.ServicetaskperformluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.edTyp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ServicetasktypBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.CheckButton()
        Me.Service_task_typTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.service_task_typTableAdapter()
        Me.LabelsTableAdapter = New calrodex.sms_pro_terminDataSetTableAdapters.labelsTableAdapter()
        Me.Service_task_perform_luTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.service_task_perform_luTableAdapter()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.edComment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDuration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAppLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_terminDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edWho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServicetaskperformluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServicetasktypBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.edComment)
        Me.PanelControl1.Controls.Add(Me.edDuration)
        Me.PanelControl1.Controls.Add(Me.edAppLabel)
        Me.PanelControl1.Controls.Add(Me.edWho)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.edTyp)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(930, 254)
        Me.PanelControl1.TabIndex = 0
        '
        'edComment
        '
        Me.edComment.Location = New System.Drawing.Point(243, 202)
        Me.edComment.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edComment.Name = "edComment"
        Me.edComment.Properties.MaxLength = 80
        Me.edComment.Size = New System.Drawing.Size(624, 26)
        Me.edComment.TabIndex = 4
        '
        'edDuration
        '
        Me.edDuration.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edDuration.Location = New System.Drawing.Point(579, 124)
        Me.edDuration.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edDuration.Name = "edDuration"
        Me.edDuration.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDuration.Size = New System.Drawing.Size(100, 26)
        Me.edDuration.TabIndex = 2
        '
        'edAppLabel
        '
        Me.edAppLabel.Location = New System.Drawing.Point(243, 86)
        Me.edAppLabel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edAppLabel.Name = "edAppLabel"
        ToolTipTitleItem1.Text = "Tätigkeit auswählen"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Wählen Sie die Tätigkeit aus, die Sie der Dienstleistung hinzufügen bzw. die Sie " & _
    "ändern wollen."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        ToolTipTitleItem2.Text = "Tätigkeiten erweitern"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Erweitern oder ändern Sie Ihre Tätigkeiten, in dem Sie hier klicken. Sie können u" & _
    ".a. die Farbe einer Tätigkeit im Terminkalender dadurch bestimmen."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.edAppLabel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, False), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, SuperToolTip2, False)})
        Me.edAppLabel.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("anzeigename", "Bezeichnung", 73, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.edAppLabel.Properties.DataSource = Me.LabelsBindingSource
        Me.edAppLabel.Properties.DisplayMember = "anzeigename"
        Me.edAppLabel.Properties.DropDownRows = 10
        Me.edAppLabel.Properties.NullText = "[bitte auswählen...]"
        Me.edAppLabel.Properties.ShowFooter = False
        Me.edAppLabel.Properties.ShowHeader = False
        Me.edAppLabel.Properties.ShowLines = False
        Me.edAppLabel.Properties.ValueMember = "id"
        Me.edAppLabel.Size = New System.Drawing.Size(308, 26)
        Me.edAppLabel.TabIndex = 0
        '
        'LabelsBindingSource
        '
        Me.LabelsBindingSource.DataMember = "labels"
        Me.LabelsBindingSource.DataSource = Me.Sms_pro_terminDataSet
        '
        'Sms_pro_terminDataSet
        '
        Me.Sms_pro_terminDataSet.DataSetName = "sms_pro_terminDataSet"
        Me.Sms_pro_terminDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'edWho
        '
        Me.edWho.Location = New System.Drawing.Point(243, 164)
        Me.edWho.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edWho.Name = "edWho"
        Me.edWho.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edWho.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.edWho.Properties.DataSource = Me.ServicetaskperformluBindingSource
        Me.edWho.Properties.DisplayMember = "bezeichnung"
        Me.edWho.Properties.NullText = "[bitte auswählen...]"
        Me.edWho.Properties.ShowFooter = False
        Me.edWho.Properties.ShowHeader = False
        Me.edWho.Properties.ShowLines = False
        Me.edWho.Properties.ValueMember = "id"
        Me.edWho.Size = New System.Drawing.Size(214, 26)
        Me.edWho.TabIndex = 3
        '
        'ServicetaskperformluBindingSource
        '
        Me.ServicetaskperformluBindingSource.DataMember = "service_task_perform_lu"
        Me.ServicetaskperformluBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(34, 207)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(182, 19)
        Me.LabelControl7.TabIndex = 3
        Me.LabelControl7.Text = "Beschreibung/Kommentar"
        '
        'edTyp
        '
        Me.edTyp.Location = New System.Drawing.Point(243, 124)
        Me.edTyp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.edTyp.Name = "edTyp"
        Me.edTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.edTyp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "id", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("bezeichnung", "bezeichnung", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.edTyp.Properties.DataSource = Me.ServicetasktypBindingSource
        Me.edTyp.Properties.DisplayMember = "bezeichnung"
        Me.edTyp.Properties.NullText = "[bitte auswählen...]"
        Me.edTyp.Properties.ShowFooter = False
        Me.edTyp.Properties.ShowHeader = False
        Me.edTyp.Properties.ShowLines = False
        Me.edTyp.Properties.ValueMember = "id"
        Me.edTyp.Size = New System.Drawing.Size(308, 26)
        Me.edTyp.TabIndex = 1
        '
        'ServicetasktypBindingSource
        '
        Me.ServicetasktypBindingSource.DataMember = "service_task_typ"
        Me.ServicetasktypBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(688, 130)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(27, 19)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "min"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(34, 90)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(198, 19)
        Me.LabelControl6.TabIndex = 3
        Me.LabelControl6.Text = "Darstellung der Tätigkeit als"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(34, 170)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(128, 19)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "Ausführung durch"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(34, 130)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(47, 19)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Dauer "
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl1.Location = New System.Drawing.Point(34, 18)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(144, 29)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Plan-Tätigkeit"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdClose.Location = New System.Drawing.Point(810, 279)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(105, 64)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Abbruch"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Image = CType(resources.GetObject("cmdOK.Image"), System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdOK.Location = New System.Drawing.Point(696, 279)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(105, 64)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'Service_task_typTableAdapter
        '
        Me.Service_task_typTableAdapter.ClearBeforeFill = True
        '
        'LabelsTableAdapter
        '
        Me.LabelsTableAdapter.ClearBeforeFill = True
        '
        'Service_task_perform_luTableAdapter
        '
        Me.Service_task_perform_luTableAdapter.ClearBeforeFill = True
        '
        'DlgPlanningDetail
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(933, 362)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgPlanningDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vorgaben für Terminplanung"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.edComment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDuration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAppLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_terminDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edWho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServicetaskperformluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServicetasktypBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edTyp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents ServicetasktypBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Service_task_typTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.service_task_typTableAdapter
    Friend WithEvents edDuration As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edWho As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents edAppLabel As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Sms_pro_terminDataSet As calrodex.sms_pro_terminDataSet
    Friend WithEvents LabelsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LabelsTableAdapter As calrodex.sms_pro_terminDataSetTableAdapters.labelsTableAdapter
    Friend WithEvents edComment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServicetaskperformluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Service_task_perform_luTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.service_task_perform_luTableAdapter
End Class
