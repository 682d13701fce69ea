<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgManufacturer
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgManufacturer))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.EditIt = New System.Windows.Forms.TextBox()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ManufacturerList = New DevExpress.XtraEditors.ListBoxControl()
        Me.HerstellerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet()
        Me.NewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RemoveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QText = New DevExpress.XtraEditors.LabelControl()
        Me.NewManufacturer = New DevExpress.XtraEditors.TextEdit()
        Me.OKButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HerstellerTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NeuePreislisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UmbenennenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoeschePreislisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ManufacturerList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HerstellerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewManufacturer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.EditIt)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.ManufacturerList)
        Me.PanelControl1.Controls.Add(Me.NewButton)
        Me.PanelControl1.Controls.Add(Me.RemoveButton)
        Me.PanelControl1.Controls.Add(Me.QText)
        Me.PanelControl1.Controls.Add(Me.NewManufacturer)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(648, 358)
        Me.PanelControl1.TabIndex = 39
        '
        'EditIt
        '
        Me.EditIt.Location = New System.Drawing.Point(190, 232)
        Me.EditIt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EditIt.Name = "EditIt"
        Me.EditIt.Size = New System.Drawing.Size(282, 27)
        Me.EditIt.TabIndex = 39
        Me.EditIt.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(483, 96)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(144, 46)
        Me.SimpleButton1.TabIndex = 38
        Me.SimpleButton1.Text = "Umbenennen"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(21, 39)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(157, 19)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Vorhandene Hersteller"
        '
        'ManufacturerList
        '
        Me.ManufacturerList.DataSource = Me.HerstellerBindingSource
        Me.ManufacturerList.DisplayMember = "herstellername"
        Me.ManufacturerList.ItemHeight = 16
        Me.ManufacturerList.Location = New System.Drawing.Point(190, 39)
        Me.ManufacturerList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ManufacturerList.Name = "ManufacturerList"
        Me.ManufacturerList.Size = New System.Drawing.Size(284, 186)
        Me.ManufacturerList.TabIndex = 5
        Me.ManufacturerList.ValueMember = "id"
        '
        'HerstellerBindingSource
        '
        Me.HerstellerBindingSource.DataMember = "hersteller"
        Me.HerstellerBindingSource.DataSource = Me.Sms_pro_artikelDataSet
        '
        'Sms_pro_artikelDataSet
        '
        Me.Sms_pro_artikelDataSet.DataSetName = "sms_pro_artikelDataSet"
        Me.Sms_pro_artikelDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NewButton
        '
        Me.NewButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewButton.Enabled = False
        Me.NewButton.Image = CType(resources.GetObject("NewButton.Image"), System.Drawing.Image)
        Me.NewButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.NewButton.Location = New System.Drawing.Point(483, 266)
        Me.NewButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(144, 45)
        Me.NewButton.TabIndex = 37
        Me.NewButton.Text = "Neu"
        '
        'RemoveButton
        '
        Me.RemoveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemoveButton.Image = CType(resources.GetObject("RemoveButton.Image"), System.Drawing.Image)
        Me.RemoveButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RemoveButton.Location = New System.Drawing.Point(483, 40)
        Me.RemoveButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(144, 46)
        Me.RemoveButton.TabIndex = 37
        Me.RemoveButton.Text = "Löschen"
        '
        'QText
        '
        Me.QText.Location = New System.Drawing.Point(21, 276)
        Me.QText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.QText.Name = "QText"
        Me.QText.Size = New System.Drawing.Size(114, 19)
        Me.QText.TabIndex = 4
        Me.QText.Text = "Neuer Hersteller"
        '
        'NewManufacturer
        '
        Me.NewManufacturer.Location = New System.Drawing.Point(190, 272)
        Me.NewManufacturer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NewManufacturer.Name = "NewManufacturer"
        Me.NewManufacturer.Size = New System.Drawing.Size(284, 26)
        Me.NewManufacturer.TabIndex = 3
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Image = CType(resources.GetObject("OKButton.Image"), System.Drawing.Image)
        Me.OKButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.OKButton.Location = New System.Drawing.Point(483, 378)
        Me.OKButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(144, 68)
        Me.OKButton.TabIndex = 37
        Me.OKButton.Text = "Fertig"
        '
        'HerstellerTableAdapter
        '
        Me.HerstellerTableAdapter.ClearBeforeFill = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuePreislisteToolStripMenuItem, Me.UmbenennenToolStripMenuItem, Me.ToolStripMenuItem1, Me.LoeschePreislisteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(231, 100)
        '
        'NeuePreislisteToolStripMenuItem
        '
        Me.NeuePreislisteToolStripMenuItem.Name = "NeuePreislisteToolStripMenuItem"
        Me.NeuePreislisteToolStripMenuItem.Size = New System.Drawing.Size(230, 30)
        Me.NeuePreislisteToolStripMenuItem.Text = "Neuer Hersteller"
        '
        'UmbenennenToolStripMenuItem
        '
        Me.UmbenennenToolStripMenuItem.Name = "UmbenennenToolStripMenuItem"
        Me.UmbenennenToolStripMenuItem.Size = New System.Drawing.Size(230, 30)
        Me.UmbenennenToolStripMenuItem.Text = "Umbenennen..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(227, 6)
        '
        'LoeschePreislisteToolStripMenuItem
        '
        Me.LoeschePreislisteToolStripMenuItem.Name = "LoeschePreislisteToolStripMenuItem"
        Me.LoeschePreislisteToolStripMenuItem.Size = New System.Drawing.Size(230, 30)
        Me.LoeschePreislisteToolStripMenuItem.Text = "Lösche Hersteller"
        '
        'DlgManufacturer
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(645, 464)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.OKButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgManufacturer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Herstellerliste"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ManufacturerList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HerstellerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewManufacturer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents QText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NewManufacturer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OKButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ManufacturerList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents NewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RemoveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    Friend WithEvents HerstellerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents HerstellerTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditIt As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NeuePreislisteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UmbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoeschePreislisteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
