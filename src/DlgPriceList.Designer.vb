<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgPriceList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgPriceList))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.EditIt = New System.Windows.Forms.TextBox()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PriceList = New DevExpress.XtraEditors.ListBoxControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NeuePreislisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UmbenennenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoeschePreislisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreislisteluBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_serviceDataSet = New calrodex.sms_pro_serviceDataSet()
        Me.NewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.RemoveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QText = New DevExpress.XtraEditors.LabelControl()
        Me.NewPriceList = New DevExpress.XtraEditors.TextEdit()
        Me.HerstellerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_artikelDataSet = New calrodex.sms_pro_artikelDataSet()
        Me.HerstellerTableAdapter = New calrodex.sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter()
        Me.Preisliste_luTableAdapter = New calrodex.sms_pro_serviceDataSetTableAdapters.preisliste_luTableAdapter()
        Me.OKButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PriceList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PreislisteluBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewPriceList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HerstellerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.EditIt)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.PriceList)
        Me.PanelControl1.Controls.Add(Me.NewButton)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.RemoveButton)
        Me.PanelControl1.Controls.Add(Me.QText)
        Me.PanelControl1.Controls.Add(Me.NewPriceList)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(662, 358)
        Me.PanelControl1.TabIndex = 39
        '
        'EditIt
        '
        Me.EditIt.Location = New System.Drawing.Point(190, 232)
        Me.EditIt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.EditIt.Name = "EditIt"
        Me.EditIt.Size = New System.Drawing.Size(282, 27)
        Me.EditIt.TabIndex = 38
        Me.EditIt.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(21, 39)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(161, 19)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Vorhandene Preislisten"
        '
        'PriceList
        '
        Me.PriceList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.PriceList.DataSource = Me.PreislisteluBindingSource
        Me.PriceList.DisplayMember = "bezeichnung"
        Me.PriceList.ItemHeight = 16
        Me.PriceList.Location = New System.Drawing.Point(190, 39)
        Me.PriceList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PriceList.Name = "PriceList"
        Me.PriceList.Size = New System.Drawing.Size(284, 186)
        Me.PriceList.TabIndex = 5
        Me.PriceList.ValueMember = "id"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuePreislisteToolStripMenuItem, Me.UmbenennenToolStripMenuItem, Me.ToolStripMenuItem1, Me.LoeschePreislisteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(225, 100)
        '
        'NeuePreislisteToolStripMenuItem
        '
        Me.NeuePreislisteToolStripMenuItem.Name = "NeuePreislisteToolStripMenuItem"
        Me.NeuePreislisteToolStripMenuItem.Size = New System.Drawing.Size(224, 30)
        Me.NeuePreislisteToolStripMenuItem.Text = "Neue Preisliste"
        '
        'UmbenennenToolStripMenuItem
        '
        Me.UmbenennenToolStripMenuItem.Name = "UmbenennenToolStripMenuItem"
        Me.UmbenennenToolStripMenuItem.Size = New System.Drawing.Size(224, 30)
        Me.UmbenennenToolStripMenuItem.Text = "Umbenennen..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(221, 6)
        '
        'LoeschePreislisteToolStripMenuItem
        '
        Me.LoeschePreislisteToolStripMenuItem.Name = "LoeschePreislisteToolStripMenuItem"
        Me.LoeschePreislisteToolStripMenuItem.Size = New System.Drawing.Size(224, 30)
        Me.LoeschePreislisteToolStripMenuItem.Text = "Lösche Preisliste"
        '
        'PreislisteluBindingSource
        '
        Me.PreislisteluBindingSource.DataMember = "preisliste_lu"
        Me.PreislisteluBindingSource.DataSource = Me.Sms_pro_serviceDataSet
        '
        'Sms_pro_serviceDataSet
        '
        Me.Sms_pro_serviceDataSet.DataSetName = "sms_pro_serviceDataSet"
        Me.Sms_pro_serviceDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NewButton
        '
        Me.NewButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewButton.Enabled = False
        Me.NewButton.Image = CType(resources.GetObject("NewButton.Image"), System.Drawing.Image)
        Me.NewButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.NewButton.Location = New System.Drawing.Point(486, 266)
        Me.NewButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(144, 45)
        Me.NewButton.TabIndex = 37
        Me.NewButton.Text = "Neu"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.SimpleButton1.Location = New System.Drawing.Point(486, 96)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(144, 46)
        Me.SimpleButton1.TabIndex = 37
        Me.SimpleButton1.Text = "Umbenennen"
        '
        'RemoveButton
        '
        Me.RemoveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemoveButton.Image = CType(resources.GetObject("RemoveButton.Image"), System.Drawing.Image)
        Me.RemoveButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.RemoveButton.Location = New System.Drawing.Point(486, 40)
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
        Me.QText.Size = New System.Drawing.Size(103, 19)
        Me.QText.TabIndex = 4
        Me.QText.Text = "Neue Preisliste"
        '
        'NewPriceList
        '
        Me.NewPriceList.Location = New System.Drawing.Point(190, 272)
        Me.NewPriceList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NewPriceList.Name = "NewPriceList"
        Me.NewPriceList.Size = New System.Drawing.Size(284, 26)
        Me.NewPriceList.TabIndex = 3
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
        'HerstellerTableAdapter
        '
        Me.HerstellerTableAdapter.ClearBeforeFill = True
        '
        'Preisliste_luTableAdapter
        '
        Me.Preisliste_luTableAdapter.ClearBeforeFill = True
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Image = CType(resources.GetObject("OKButton.Image"), System.Drawing.Image)
        Me.OKButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OKButton.Location = New System.Drawing.Point(486, 378)
        Me.OKButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(144, 68)
        Me.OKButton.TabIndex = 37
        Me.OKButton.Text = "Fertig"
        '
        'DlgPriceList
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(662, 464)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.OKButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgPriceList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preislisten"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PriceList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PreislisteluBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_serviceDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewPriceList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HerstellerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_artikelDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents QText As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NewPriceList As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OKButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents NewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RemoveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Sms_pro_artikelDataSet As calrodex.sms_pro_artikelDataSet
    Friend WithEvents HerstellerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents HerstellerTableAdapter As calrodex.sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter
    Friend WithEvents Sms_pro_serviceDataSet As calrodex.sms_pro_serviceDataSet
    Friend WithEvents PreislisteluBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Preisliste_luTableAdapter As calrodex.sms_pro_serviceDataSetTableAdapters.preisliste_luTableAdapter
    Friend WithEvents EditIt As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NeuePreislisteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UmbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoeschePreislisteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
